Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar.SuperGrid

Public Class ImageTests
    <Fact>
    Public Sub OpenImage_ShowsItAt100PercentInBothPictureBoxes()
        ' Called with a size, OpenFreshImage returns the path of the image it opened, which the
        ' Tag must then hold.
        Dim file As String = OpenFreshImage(120, 90)
        Dim shown As Bitmap = Main.PictureBox1.Image
        Assert.Equal(New Size(120, 90), Main.PictureBox1.Size)
        Assert.Equal(New Size(120, 90), Forms.winImage.PictureBox1.Image.Size)
        Assert.Equal(file, Main.PictureBox1.Tag)
        Using original As New Bitmap(file)
            ' One sample pixel compares the shown image with the file decoded again from disk.
            Assert.Equal(original.GetPixel(70, 40), shown.GetPixel(70, 40))
        End Using
    End Sub

    <Fact>
    Public Sub DroppedFile_IsOpened()
        Dim file As String = Path.Combine(NewFolder(), "dropped.png")
        Using bmp As New Bitmap(33, 22)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        OpenFreshImage()
        ' A DROPFILES block: offset of the names, point, non-client flag, wide names; then the names.
        Dim names() As Byte = Text.Encoding.Unicode.GetBytes(file & ChrW(0) & ChrW(0))
        ' The header takes 20 bytes, which is why the first field, the offset of the names, is 20.
        Dim drop As IntPtr = Marshal.AllocHGlobal(20 + names.Length)
        Marshal.Copy(BitConverter.GetBytes(20), 0, drop, 4)
        Marshal.Copy(New Byte(11) {}, 0, drop + 4, 12)
        ' A nonzero wide flag at offset 16 marks the names as UTF-16.
        Marshal.Copy(BitConverter.GetBytes(1), 0, drop + 16, 4)
        Marshal.Copy(names, 0, drop + 20, names.Length)
        Dim m As Message = Message.Create(Main.Handle, Form1.WM_DROPFILES, drop, IntPtr.Zero)

        ' Returning True from PreFilterMessage means the message was handled here rather than
        ' passed on.
        Assert.True(Main.PreFilterMessage(m))
        Assert.Equal(file, Main.PictureBox1.Tag)
        Assert.Equal(New Size(33, 22), Main.PictureBox1.Size)
    End Sub

    <Fact>
    Public Sub OpenImage_WithALinkedSliceFile_AnsweredYes_LoadsTheLayout()
        Dim file As String = OpenFreshImage()
        ' Each line of the layout file is name|format|value, then #SliceParams#, then
        ' x|y|width|height; the file is named after the image plus .slice.
        IO.File.WriteAllText(file & ".slice", "top|GIF|32#SliceParams#5|6|29|19" & vbLf)
        Module1.ClearAllSlices(1)

        Dim answered As String = Answering(DialogResult.Yes, Sub() Module1.loadImage(file))

        Assert.Equal("Web Slicer - Slice File linked;", answered)
        Assert.Equal(1, Main.sliceCount)
        Assert.Equal("top|GIF|32", Main.SliceDetails(1))
        Assert.Equal(file & ".slice", Module1.sliceFilename)
    End Sub

    <Fact>
    Public Sub LayeredPsd_ListsItsLayers_HidingOneRedrawsTheImage_ClickingOneShowsIt()
        OpenFreshImage()
        Dim file As String = Path.Combine(NewFolder(), "layers.psd")
        IO.File.Copy(Path.Combine(BinFolder, "data", "layers.psd"), file)
        Module1.loadImage(file)
        Dim rows As GridRowCollection = Main.SuperGridControl1.PrimaryGrid.Rows
        Assert.Equal(2, rows.Count)
        Assert.Equal("Red", rows(0).Cells("Layer Title").Value)
        ' Pixel 12,7 is red while the Red layer is visible and white once its Visible cell is
        ' cleared, so the shown image is rebuilt from the grid.
        Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), DirectCast(Main.PictureBox1.Image, Bitmap).GetPixel(12, 7).ToArgb())

        rows(0).Cells("Visible").Value = False
        Assert.Equal(Color.White.ToArgb(), DirectCast(Main.PictureBox1.Image, Bitmap).GetPixel(12, 7).ToArgb())

        Raise(Main.SuperGridControl1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 60, 40, 0))
        Assert.Equal(New Size(15, 10), Main.imageProcessor.Copy2PictureBox().Size)
    End Sub

    <Fact>
    Public Sub LayeredPsd_LayerNamedWithAPath_KeepsItsLayerFileInTheTempFolder()
        OpenFreshImage()
        Dim file As String = Path.Combine(NewFolder(), "path.psd")
        IO.File.Copy(Path.Combine(BinFolder, "data", "layer-path.psd"), file)
        Module1.loadImage(file)

        Assert.Equal("../escaped", Main.SuperGridControl1.PrimaryGrid.Rows(0).Cells("Layer Title").Value)
        ' The layer name contains ../, yet the expected layer file keeps the slash out, as
        ' 1-.._escaped.png, and so stays in the temp folder.
        Assert.True(IO.File.Exists(Path.Combine(Path.GetTempPath(), "1-.._escaped.png")))
        Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), DirectCast(Main.PictureBox1.Image, Bitmap).GetPixel(3, 3).ToArgb())
    End Sub

    <Fact>
    Public Sub OpenImage_DialogCancelled_KeepsTheOpenImage()
        Dim file As String = OpenFreshImage()
        ' FileName points the open dialog at a second, 40 by 30 image; cancelling must leave the
        ' first one, 100 by 80, shown.
        Main.OpenFileDialog1.FileName = OpenFreshImage(40, 30)
        Module1.loadImage(file)

        Answering(DialogResult.Cancel, Sub() Main.btnOpenImage.PerformClick())

        Assert.Equal(file, Main.PictureBox1.Tag)
        Assert.Equal(New Size(100, 80), Main.PictureBox1.Size)
    End Sub

    <Fact>
    Public Sub Zoom_InOutAndReset_ScaleThePictureAndLockNewSliceWhileZoomed()
        OpenFreshImage(100, 80)
        Main.mnuZoomIn.PerformClick()
        Main.mnuZoomIn.PerformClick()
        ' Each zoom step adds 100%: two steps from 100 by 80 give 300 by 240, one step back gives
        ' 200 by 160, and New Slice is disabled until the reset.
        Assert.Equal(New Size(300, 240), Main.PictureBox1.Size)
        Assert.Equal("300%", Main.txtZoomFactor.Text)
        Assert.False(Main.btnNewSlice.Enabled)
        Main.mnuZoomOut.PerformClick()
        Assert.Equal(New Size(200, 160), Main.PictureBox1.Size)
        Main.btnZoomReset.PerformClick()
        Assert.Equal(New Size(100, 80), Main.PictureBox1.Size)
        Assert.True(Main.btnNewSlice.Enabled)
    End Sub

    <Fact>
    Public Sub Magnifier_AtZoom200_ShowsThePlaceUnderThePointer()
        OpenFreshImage(100, 80)
        Main.mnuZoomIn.PerformClick()
        ' At 200% the pointer at 120,60 is over image pixel 60,30, while the X label keeps the
        ' picture box coordinate, 120.
        Mouse("Move", 120, 60)
        Using g As Graphics = Graphics.FromImage(New Bitmap(200, 160))
            Raise(Main.PictureBox1, "OnPaint", New PaintEventArgs(g, New Rectangle(0, 0, 200, 160)))
        End Using

        Dim magnified As Bitmap = Main.WndMagnifier1.picMagnified.Image
        Dim expected As Color = DirectCast(Forms.winImage.PictureBox1.Image, Bitmap).GetPixel(60, 30)
        Assert.Equal("120", Main.WndMagnifier1.lblCurrentX.Text)
        ' The centre of the magnified view, 75,75, may differ from the source pixel by up to 6 in
        ' each checked channel.
        Assert.InRange(CInt(magnified.GetPixel(75, 75).R), expected.R - 6, expected.R + 6)
        Assert.InRange(CInt(magnified.GetPixel(75, 75).G), expected.G - 6, expected.G + 6)
    End Sub
End Class
