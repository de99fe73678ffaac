''' <summary>
''' Tests drawing, selecting, moving, editing, duplicating and tiling slices on a fresh image,
''' driving Main's picture box through simulated mouse events and the properties panel. Each test
''' checks the SliceAreas rectangle, whose width and height are one less than the slice's pixel
''' size, and the name|format|value record in SliceDetails.
''' </summary>
Public Class SliceTests
    <Fact>
    Public Sub DrawSlice_WithTheNewSliceTool_StoresTheDraggedRectangleAndRevertsToPointer()
        OpenFreshImage()
        Main.btnNewSlice.PerformClick()
        ' A drag from 50,40 back to 20,10 is stored from its top-left corner, 20,10, with size 50
        ' - 20 = 30 by 40 - 10 = 30.
        Mouse("Down", 50, 40)
        Mouse("Move", 50, 40)
        Mouse("Move", 20, 10)
        Assert.Equal("Create New Slice - Click and Drag to specify position and size", Main.statActiveRect.Text)
        Mouse("Up", 20, 10)

        Assert.Equal(1, Main.sliceCount)
        Assert.Equal(New Rectangle(20, 10, 30, 30), Main.SliceAreas(1))
        Assert.Equal("Slice_1", Main.WndSliceLayout1.lstSlices.Items(0).Text)
        Assert.Equal(CheckState.Checked, Main.btnPointer.CheckState)
        Assert.False(Main.drawNew)
        Assert.False(Main.saveState)
    End Sub

    <Fact>
    Public Sub ClickSlice_SelectsItAndShowsItsProperties()
        OpenFreshImage()
        AddSlice("left|Jpeg|70", 5, 5, 20, 20)
        AddSlice("right|GIF|32", 50, 5, 20, 20)
        Raise(Main.PictureBox1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Assert.Equal(1, Main.activeSlice)
        Assert.Equal("left", Main.WndSliceProperties1.txtSliceName.Text)
        Raise(Main.PictureBox1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 90, 70, 0))
        ' 90,70 lies outside both slices, so the active index falls to 0.
        Assert.Equal(0, Main.activeSlice)
    End Sub

    <Fact>
    Public Sub DragInsideSlice_MovesIt_DragRightEdge_ResizesIt()
        OpenFreshImage()
        AddSlice("s|Jpeg|85", 10, 10, 40, 30)
        ' Grabbing inside at 30,25 and releasing at 40,30 moves the slice by 10,5 to 20,15 without
        ' resizing it.
        Drag(30, 25, 40, 30)
        Assert.Equal(New Rectangle(20, 15, 40, 30), Main.SliceAreas(1))
        ' The right edge is now at 20 + 40 = 60; a grab at 58 counts as the edge, and releasing at
        ' 75 keeps the left at 20 with width 75 - 20 = 55.
        Drag(58, 30, 75, 30)
        Assert.Equal(New Rectangle(20, 15, 55, 30), Main.SliceAreas(1))
    End Sub

    <Fact>
    Public Sub StatusHints_ShowInTheStatusBarAndClearAwayFromTheSlice()
        OpenFreshImage()
        AddSlice("s|Jpeg|85", 10, 10, 40, 30)
        Assert.Contains(Main.statActiveRect, Main.StatusStrip1.Items.Cast(Of ToolStripItem)())
        ' y 12 is two pixels below the top edge at 10, near enough for the resize hint.
        Mouse("Move", 30, 12)
        Assert.Equal("Drag top edge to resize current slice", Main.statActiveRect.Text)
        Mouse("Move", 30, 25)
        Assert.Equal("Drag to move current slice", Main.statActiveRect.Text)
        Mouse("Move", 90, 70)
        Assert.Equal("", Main.statActiveRect.Text)
    End Sub

    <Fact>
    Public Sub SliceProperties_EditsTheActiveSlice_ARenameToATakenNameIsMadeUnique()
        OpenFreshImage()
        AddSlice("logo|Jpeg|85", 0, 0, 9, 9)
        AddSlice("menu|Jpeg|85", 10, 10, 40, 30)
        Module1.updateProperties(2)
        With Main.WndSliceProperties1
            .numSliceX.Value = 20
            .numSliceY.Value = 25
            .numSliceWidth.Value = 30
            .numSliceHeight.Value = 20
            .cboSliceCompression.SelectedItem = "50"
            ' Pixel sizes of 30 by 20 are stored as 29 by 19.
            Assert.Equal(New Rectangle(20, 25, 29, 19), Main.SliceAreas(2))
            Assert.Equal("menu|Jpeg|50|", Main.SliceDetails(2))
            .cboSliceType.SelectedItem = "PNG 24Bit"
            Assert.StartsWith("menu|PNG 24Bit|", Main.SliceDetails(2))
            ' Renaming to the name slice 1 already holds gives logo_1, and slice 1 keeps its
            ' record.
            .txtSliceName.Text = "logo"
            Assert.StartsWith("logo_1|", Main.SliceDetails(2))
            Assert.Equal("logo|Jpeg|85", Main.SliceDetails(1))
        End With
    End Sub

    <Theory>
    <InlineData("Jpeg", "Slice_1|Jpeg|85")>
    <InlineData("GIF", "Slice_1|GIF|256")>
    <InlineData("PNG 8Bit", "Slice_1|PNG 8Bit|256")>
    <InlineData("PNG 24Bit", "Slice_1|PNG 24Bit|100")>
    Public Sub SliceRecord_IsNameFormatValue_AndThePanelsReadItsFields(format As String, record As String)
        OpenFreshImage()
        Forms.preferences.cboDefaultSliceFormat.Text = format
        Main.btnNewSlice.PerformClick()
        Drag(10, 10, 40, 30)
        Assert.Equal(record, Main.SliceDetails(1))
        Module1.updateProperties(1)

        Assert.Equal(format, Main.WndSliceLayout1.lstSlices.Items(0).SubItems(1).Text)
        Assert.Equal("Slice_1", Main.WndSliceProperties1.txtSliceName.Text)
        Assert.Equal(format, Main.WndSliceProperties1.cboSliceType.Text)
        Assert.Equal(1, Module1.getSliceID("Slice_1"))
    End Sub

    <Fact>
    Public Sub StoredSize_IsOneLessThanThePixelSize_InListPropertiesAndExport()
        OpenFreshImage()
        Main.btnNewSlice.PerformClick()
        Drag(10, 10, 50, 40)
        Module1.updateProperties(1)
        Dim folder As String = NewFolder()
        Module1.exportSlices(1, folder, 0)

        ' A drag from 10,10 to 50,40 stores 40 by 30, while list, properties and export all show
        ' the pixel size 41 by 31.
        Assert.Equal(New Size(40, 30), Main.SliceAreas(1).Size)
        Assert.Equal("41", Main.WndSliceLayout1.lstSlices.Items(0).SubItems(2).Text)
        Assert.Equal("31", Main.WndSliceLayout1.lstSlices.Items(0).SubItems(3).Text)
        Assert.Equal(41D, Main.WndSliceProperties1.numSliceWidth.Value)
        Using exported As New Bitmap(Path.Combine(folder, "Slice_1.jpg"))
            Assert.Equal(New Size(41, 31), exported.Size)
        End Using
        Main.WndSliceProperties1.numSliceWidth.Value = 20
        Assert.Equal(19, Main.SliceAreas(1).Width)
    End Sub

    <Theory>
    <InlineData("btnAbove", 40, 24)>
    <InlineData("btnBelow", 40, 56)>
    <InlineData("btnLeft", 19, 40)>
    <InlineData("btnRight", 61, 40)>
    Public Sub DuplicateSlice_EachButtonPlacesACopyKeepingEveryField(button As String, x As Integer, y As Integer)
        OpenFreshImage()
        AddSlice("Slice_1|Jpeg|85", 40, 40, 20, 15)
        Main.btnDuplicateSlice.PerformClick()
        ' The button is reached by reflection as a non-public property, named by the theory data.
        DirectCast(GetType(DuplicateSlice).GetProperty(button, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Forms.DuplicateSlice), Button).PerformClick()
        Forms.DuplicateSlice.btnCancel.PerformClick()

        Assert.Equal(2, Main.sliceCount)
        Assert.Equal("Slice_1_copy|Jpeg|85", Main.SliceDetails(2))
        Assert.Equal(New Rectangle(x, y, 20, 15), Main.SliceAreas(2))
        Assert.Equal(2, Main.activeSlice)
    End Sub

    <Fact>
    Public Sub DuplicateBelow_At200Percent_StaysInsideTheImage()
        OpenFreshImage(100, 100)
        ' The stored bottom at 60 + 29 = 89 leaves too little room below in a 100-pixel image, so
        ' Below is expected to prompt and the copy must still end within 0 to 99.
        AddSlice("s|Jpeg|85", 10, 60, 20, 29)
        Main.mnuZoomIn.PerformClick()
        Main.btnDuplicateSlice.PerformClick()

        Dim answered As String = Answering(DialogResult.OK, Sub() Forms.DuplicateSlice.btnBelow.PerformClick())
        Forms.DuplicateSlice.btnCancel.PerformClick()

        Assert.NotEqual("", answered)
        Assert.InRange(Main.SliceAreas(2).Bottom, 0, 99)
    End Sub

    <Fact>
    Public Sub GridOfSlices_TilesTheWholeImageWithUniquelyNamedSlices()
        OpenFreshImage(100, 80)
        AddSlice("Slice_2|Jpeg|85", 0, 0, 9, 9)
        Main.btnGridLayout.PerformClick()
        Forms.gridOptions.numRows.Value = 2
        Forms.gridOptions.numColumns.Value = 3
        Forms.gridOptions.btnCreate.PerformClick()

        Assert.Equal(7, Main.sliceCount)
        ' At 100 by 80 with 2 rows and 3 columns, edges fall at 100 * G \ 3 = 0, 33, 66 and 80 * I
        ' \ 2 = 0, 40; the last column stores 100 - 66 - 1 = 33 wide, the others 32, and every row
        ' 39.
        Assert.Equal(New Rectangle(0, 0, 32, 39), Main.SliceAreas(2))
        Assert.Equal(New Rectangle(33, 0, 32, 39), Main.SliceAreas(3))
        Assert.Equal(New Rectangle(66, 40, 33, 39), Main.SliceAreas(7))
        ' Slice 1 already holds Slice_2, the name the first grid slice would take, so it becomes
        ' Slice_2_1.
        Assert.Equal("Slice_2_1|Jpeg|85", Main.SliceDetails(2))
        Assert.Equal(7, Main.SliceDetails.Skip(1).Select(Function(d) d.Split("|"c)(0)).Distinct().Count())
        Assert.False(Main.saveState)
    End Sub
End Class
