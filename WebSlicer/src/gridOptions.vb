''' <summary>
''' Covers the whole open image with a grid of new slices, named and formatted as a newly drawn
''' slice is.
''' </summary>
Public Class gridOptions
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        If IsNothing(winImage.PictureBox1.Image) Then Exit Sub

        Dim imgWidth As Integer = winImage.PictureBox1.Image.Width
        Dim imgHeight As Integer = winImage.PictureBox1.Image.Height
        Dim rows As Integer = numRows.Value
        Dim columns As Integer = numColumns.Value
        Dim sliceValue As String = "100"

        If preferences.cboDefaultSliceFormat.Text = "Jpeg" Then sliceValue = preferences.cboDefaultJpegCompression.Text
        If preferences.cboDefaultSliceFormat.Text = "GIF" Then sliceValue = preferences.cboDefaultGIFColors.Text
        If preferences.cboDefaultSliceFormat.Text = "PNG 8Bit" Then sliceValue = "256"

        For I As Integer = 0 To rows - 1
            For G As Integer = 0 To columns - 1
                Dim left As Integer = imgWidth * G \ columns
                Dim top As Integer = imgHeight * I \ rows
                Form1.sliceCount = Form1.sliceCount + 1
                ReDim Preserve Form1.SliceAreas(Form1.sliceCount)
                ReDim Preserve Form1.SliceDetails(Form1.sliceCount)
                ' The new slice becomes the active one, as a drawn slice does, so verifyName checks every other slice.
                Form1.activeSlice = Form1.sliceCount
                ' Stored sizes are one less than the pixel size, as for every slice.
                Form1.SliceAreas(Form1.sliceCount) = New Rectangle(left, top, imgWidth * (G + 1) \ columns - left - 1, imgHeight * (I + 1) \ rows - top - 1)
                Form1.SliceDetails(Form1.sliceCount) = verifyName("Slice_" & CStr(Form1.sliceCount)) & "|" & preferences.cboDefaultSliceFormat.Text & "|" & sliceValue
            Next
        Next

        updateSliceList()
        Form1.PictureBox1.Invalidate()
        Form1.saveState = False
        Me.Close()
    End Sub
End Class
