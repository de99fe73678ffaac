''' <summary>
''' Duplicates the active slice into a new slice placed one pixel beyond it (above, below, left or
''' right), then makes the copy the active slice. Each direction handler adds a slot to Form1's
''' shared SliceAreas and SliceDetails arrays, copies the active rectangle, and offsets it by its
''' own size plus one. It then clamps the copy to the image, renames it and refreshes the display.
''' The dialog stays open after a copy, so a second click duplicates the copy and gives a name
''' ending "_copy_copy".
''' </summary>
Public Class DuplicateSlice
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnAbove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbove.Click
        Dim SliceDetailSplit() As String
        Form1.sliceCount = Form1.sliceCount + 1
        ' sliceCount is used as the upper bound, so the new slice lives at index sliceCount;
        ' Preserve keeps every existing rectangle and detail string.
        ReDim Preserve Form1.SliceAreas(Form1.sliceCount)
        ReDim Preserve Form1.SliceDetails(Form1.sliceCount)
        With Form1.SliceAreas(Form1.sliceCount)
            ' The source is read through activeSlice, which must still point at the original here;
            ' it moves to the copy only after the details are copied too.
            .X = Form1.SliceAreas(Form1.activeSlice).X
            .Y = Form1.SliceAreas(Form1.activeSlice).Y
            .Width = Form1.SliceAreas(Form1.activeSlice).Width
            .Height = Form1.SliceAreas(Form1.activeSlice).Height
            ' Moving by the height plus one leaves a one-pixel gap: Y=100, Height=40 gives Y=59,
            ' covering rows 59 to 98.
            .Y = .Y - .Height - 1
            ' Both statements after Then run only when the copy would start above the image; e.g.
            ' Y=30, Height=40 gives -11, clamped to 0, so the copy then overlaps the original.
            If .Y < 0 Then .Y = 0 : MsgBox("Insufficient space above slice. Repositioning and sizing will be required.")
        End With
        ' The first field gets "_copy" added; every other field is kept as it is.
        SliceDetailSplit = Split(Form1.SliceDetails(Form1.activeSlice), "|")
        SliceDetailSplit(0) = SliceDetailSplit(0) + "_copy"
        Form1.SliceDetails(Form1.sliceCount) = Join(SliceDetailSplit, "|")
        Form1.activeSlice = Form1.sliceCount
        updateSliceList()
        Form1.PictureBox1.Invalidate()
    End Sub

    Private Sub btnBelow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBelow.Click
        Dim SliceDetailSplit() As String
        Form1.sliceCount = Form1.sliceCount + 1
        ReDim Preserve Form1.SliceAreas(Form1.sliceCount)
        ReDim Preserve Form1.SliceDetails(Form1.sliceCount)
        With Form1.SliceAreas(Form1.sliceCount)
            .X = Form1.SliceAreas(Form1.activeSlice).X
            .Y = Form1.SliceAreas(Form1.activeSlice).Y
            .Width = Form1.SliceAreas(Form1.activeSlice).Width
            .Height = Form1.SliceAreas(Form1.activeSlice).Height
            .Y = .Y + .Height + 1
            ' The bottom edge is checked against the image shown in winImage: image height 200,
            ' Y=100, Height=60 gives 161, whose bottom 221 overflows, so Y becomes 200-60-2=138.
            If .Y + .Height > winImage.PictureBox1.Image.Height Then .Y = winImage.PictureBox1.Image.Height - .Height - 2 : MsgBox("Insufficient space below slice. Repositioning and sizing will be required.")
        End With
        SliceDetailSplit = Split(Form1.SliceDetails(Form1.activeSlice), "|")
        SliceDetailSplit(0) = SliceDetailSplit(0) + "_copy"
        Form1.SliceDetails(Form1.sliceCount) = Join(SliceDetailSplit, "|")
        Form1.activeSlice = Form1.sliceCount
        updateSliceList()
        Form1.PictureBox1.Invalidate()
    End Sub

    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        Dim SliceDetailSplit() As String
        Form1.sliceCount = Form1.sliceCount + 1
        ReDim Preserve Form1.SliceAreas(Form1.sliceCount)
        ReDim Preserve Form1.SliceDetails(Form1.sliceCount)
        With Form1.SliceAreas(Form1.sliceCount)
            .X = Form1.SliceAreas(Form1.activeSlice).X
            .Y = Form1.SliceAreas(Form1.activeSlice).Y
            .Width = Form1.SliceAreas(Form1.activeSlice).Width
            .Height = Form1.SliceAreas(Form1.activeSlice).Height
            .X = .X - .Width - 1
            ' As with the top edge, a copy that would start left of the image is pinned to X=0 and
            ' may overlap the original.
            If .X < 0 Then .X = 0 : MsgBox("Insufficient space to the left of slice. Repositioning and sizing will be required.")
        End With
        SliceDetailSplit = Split(Form1.SliceDetails(Form1.activeSlice), "|")
        SliceDetailSplit(0) = SliceDetailSplit(0) + "_copy"
        Form1.SliceDetails(Form1.sliceCount) = Join(SliceDetailSplit, "|")
        Form1.activeSlice = Form1.sliceCount
        updateSliceList()
        Form1.PictureBox1.Invalidate()
    End Sub

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        Dim SliceDetailSplit() As String
        Form1.sliceCount = Form1.sliceCount + 1
        ReDim Preserve Form1.SliceAreas(Form1.sliceCount)
        ReDim Preserve Form1.SliceDetails(Form1.sliceCount)
        With Form1.SliceAreas(Form1.sliceCount)
            .X = Form1.SliceAreas(Form1.activeSlice).X
            .Y = Form1.SliceAreas(Form1.activeSlice).Y
            .Width = Form1.SliceAreas(Form1.activeSlice).Width
            .Height = Form1.SliceAreas(Form1.activeSlice).Height
            .X = .X + .Width + 1
            ' The right edge is clamped the same way as the bottom, leaving two pixels of margin
            ' inside the image width.
            If .X + .Width > winImage.PictureBox1.Image.Width Then .X = winImage.PictureBox1.Image.Width - .Width - 2 : MsgBox("Insufficient space to the right of slice. Repositioning and sizing will be required.")
        End With
        SliceDetailSplit = Split(Form1.SliceDetails(Form1.activeSlice), "|")
        SliceDetailSplit(0) = SliceDetailSplit(0) + "_copy"
        Form1.SliceDetails(Form1.sliceCount) = Join(SliceDetailSplit, "|")
        ' Making the copy active means the next duplicate or edit acts on the copy, not the
        ' original.
        Form1.activeSlice = Form1.sliceCount
        updateSliceList()
        ' Invalidate only queues a repaint of Form1's picture box rather than drawing at once.
        Form1.PictureBox1.Invalidate()
    End Sub
End Class
