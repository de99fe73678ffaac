''' <summary>
''' The other half of the debug window: the current slice, and the PSD layers being composited.
''' </summary>
Public Class winSlice

End Class
