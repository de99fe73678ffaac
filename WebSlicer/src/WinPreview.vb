''' <summary>
''' Shows a slice as it will be exported; slicePreview(True) sizes and fills it.
''' </summary>
Public Class WinPreview

End Class
