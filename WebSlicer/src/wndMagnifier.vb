''' <summary>
''' The Magnifier panel: drawMagnificationWindow fills picMagnified, and the pointer position shows beside it.
''' </summary>
Public Class wndMagnifier

End Class
