''' <summary>
''' Half of the debug window: the viewer that reads PSD layers, and the open image at 100%.
''' </summary>
Public Class winImage

End Class
