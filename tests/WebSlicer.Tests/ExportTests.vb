''' <summary>
''' Tests that exporting writes one file per slice, named after the slice and in its format, at one
''' pixel more than its stored size in each direction, and that the preview writes a temp file and
''' opens WinPreview. Each test opens a fresh image, adds name|format|value records with AddSlice,
''' exports into a new folder and reads the files back with GDI+ or as raw bytes.
''' </summary>
Public Class ExportTests
    ''' <summary>
    ''' Counts distinct ARGB values by reading each pixel with GetPixel, so the palette tests can
    ''' bound how many colours a written file really holds.
    ''' </summary>
    Private Shared Function Colours(file As String) As Integer
        Using bmp As New Bitmap(file)
            Dim found As New HashSet(Of Integer)
            For x As Integer = 0 To bmp.Width - 1
                For y As Integer = 0 To bmp.Height - 1
                    found.Add(bmp.GetPixel(x, y).ToArgb())
                Next
            Next
            Return found.Count
        End Using
    End Function

    <Fact>
    Public Sub ExportAll_AnsweredNo_WritesEverySliceInsideTheChosenFolder()
        OpenFreshImage()
        AddSlice("photo|Jpeg|80", 0, 0, 19, 19)
        AddSlice("icon|GIF|16", 20, 0, 19, 19)
        AddSlice("logo|PNG 8Bit|256", 40, 0, 19, 19)
        AddSlice("band|PNG 24Bit|100", 60, 0, 19, 19)
        Dim folder As String = NewFolder()

        ' With 1 as the last argument the export asks one question first, and answering No is
        ' expected to write the slices straight into folder.
        Dim answered As String = Answering(DialogResult.No, Sub() Module1.exportSlices(1, folder, 1))

        Assert.Equal("Web Slicer;", answered)
        ' Stored sizes of 19 give four 20-pixel slices side by side; the names are sorted so the
        ' check does not depend on the order of writing.
        Assert.Equal({"band.png", "icon.gif", "logo.png", "photo.jpg"}, Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
    End Sub

    <Fact>
    Public Sub ExportJpeg_UsesTheSliceQuality()
        OpenFreshImage()
        AddSlice("q|Jpeg|10", 0, 0, 59, 49)
        Dim low As String = NewFolder()
        Module1.exportSlices(1, low, 0)
        ' Rewriting the record changes nothing but the quality, so the size comparison below
        ' measures quality alone.
        Main.SliceDetails(1) = "q|Jpeg|95"
        Dim high As String = NewFolder()
        Module1.exportSlices(1, high, 0)

        Using bmp As New Bitmap(Path.Combine(low, "q.jpg"))
            Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, bmp.RawFormat.Guid)
            ' Stored 59 by 49 exports as 60 by 50.
            Assert.Equal(New Size(60, 50), bmp.Size)
        End Using
        Assert.True(New FileInfo(Path.Combine(low, "q.jpg")).Length < New FileInfo(Path.Combine(high, "q.jpg")).Length)
    End Sub

    <Fact>
    Public Sub ExportGif_KeepsToTheSliceColourCount()
        OpenFreshImage()
        AddSlice("g|GIF|16", 10, 10, 49, 39)
        Dim folder As String = NewFolder()
        Module1.exportSlices(1, folder, 0)
        Dim file As String = Path.Combine(folder, "g.gif")

        Using bmp As New Bitmap(file)
            Assert.Equal(Imaging.ImageFormat.Gif.Guid, bmp.RawFormat.Guid)
            Assert.Equal(New Size(50, 40), bmp.Size)
        End Using
        ' At least two colours shows the slice was not flattened to one; at most 16 is the value
        ' in the GIF|16 record.
        Assert.InRange(Colours(file), 2, 16)
    End Sub

    <Fact>
    Public Sub ExportPng8Bit_WritesAPalettedPng()
        OpenFreshImage()
        AddSlice("p8|PNG 8Bit|256", 10, 10, 49, 39)
        Dim folder As String = NewFolder()
        Module1.exportSlices(1, folder, 0)
        Dim file As String = Path.Combine(folder, "p8.png")

        Dim header() As Byte = IO.File.ReadAllBytes(file)
        ' Bytes 1 to 3 of a PNG signature spell PNG; byte 25 is the IHDR colour type (8 signature
        ' + 4 length + 4 type + 4 width + 4 height + 1 bit depth), and 3 means indexed colour.
        Assert.Equal("PNG", Text.Encoding.ASCII.GetString(header, 1, 3))
        Assert.Equal(3, header(25))
        Assert.InRange(Colours(file), 2, 256)
    End Sub

    <Fact>
    Public Sub ExportPng24Bit_KeepsEveryPixel()
        OpenFreshImage()
        AddSlice("p24|PNG 24Bit|100", 10, 10, 29, 19)
        Dim folder As String = NewFolder()
        Module1.exportSlices(1, folder, 0)

        Dim source As Bitmap = Forms.winImage.PictureBox1.Image
        Using bmp As New Bitmap(Path.Combine(folder, "p24.png"))
            Assert.Equal(New Size(30, 20), bmp.Size)
            For x As Integer = 0 To 29
                For y As Integer = 0 To 19
                    ' The slice starts at 10,10, so file pixel (x, y) must equal source pixel (10
                    ' + x, 10 + y) exactly.
                    Assert.Equal(source.GetPixel(10 + x, 10 + y).ToArgb(), bmp.GetPixel(x, y).ToArgb())
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SlicePreview_Png8Bit_IsAPngFile_SizeShownAndPreviewWindowOpened()
        OpenFreshImage()
        AddSlice("p|PNG 8Bit|256", 10, 10, 59, 39)
        Threading.slicePreview(False)
        Dim temp() As Byte = IO.File.ReadAllBytes(Main.appDataPath & "\temp.png")
        Assert.Equal("PNG", Text.Encoding.ASCII.GetString(temp, 1, 3))
        ' The label shows the temp file length in kilobytes, bytes divided by 1024, to two
        ' decimals.
        Assert.Equal("Size: " & FormatNumber(temp.Length / 1024, 2) & " Kb", Main.WndSliceProperties1.lblFileSize.Text)

        Dim link As LinkLabel = Main.WndSliceProperties1.LinkLabel1
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))

        Dim preview As WinPreview = Forms.WinPreview
        Assert.True(preview.Visible)
        Assert.Equal(New Size(60, 40), preview.PictureBox1.Image.Size)
        Assert.Equal("WebSlicer - p - PNG 8Bit - 60 x 40", preview.Text)
        preview.Close()
    End Sub
End Class
