''' <summary>
''' Tests the slice layout panel and the layout file: the panel's ListView drives selecting,
''' deleting, aligning, reordering and dividing slices held in Main.SliceAreas and
''' Main.SliceDetails, arrays used from index 1 with slot 0 empty. Most tests add slices, pick rows
''' with SelectOnly, press a panel button or raise a control event, then check both arrays and the
''' list. Prompts are answered through Answering, and its returned text is compared with the
''' captions expected.
''' </summary>
Public Class LayoutTests
    Private Shared ReadOnly Property List As ListView
        Get
            Return Main.WndSliceLayout1.lstSlices
        End Get
    End Property

    ''' <summary>
    ''' Selects exactly the rows at the given indexes and clears the rest; called with no arguments
    ''' it leaves none selected.
    ''' </summary>
    Private Shared Sub SelectOnly(ParamArray indexes() As Integer)
        For Each item As ListViewItem In List.Items
            item.Selected = indexes.Contains(item.Index)
        Next
    End Sub

    <Fact>
    Public Sub LayoutPanel_ClickedRow_BecomesTheActiveSlice()
        OpenFreshImage()
        AddSlice("a|Jpeg|85", 0, 0, 9, 9)
        AddSlice("b|GIF|64", 20, 20, 9, 9)
        SelectOnly(0)
        ' Row 0 is selected before the click, so slice 1, named a, is the one expected to become
        ' active and fill the properties panel.
        Raise(List, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal(1, Main.activeSlice)
        Assert.Equal("a", Main.WndSliceProperties1.txtSliceName.Text)
    End Sub

    <Fact>
    Public Sub LayoutPanel_Delete_AnsweredYes_RemovesOnlyTheSelectedSlice()
        OpenFreshImage()
        AddSlice("a|Jpeg|85", 0, 0, 9, 9)
        AddSlice("b|Jpeg|85", 20, 20, 9, 9)
        AddSlice("c|Jpeg|85", 40, 40, 19, 14)
        SelectOnly(1)
        Dim answered As String = Answering(DialogResult.Yes, Sub() Main.WndSliceLayout1.btnDeleteSlice.PerformClick())

        Assert.Equal("WebSlicer - Delete Slice;", answered)
        Assert.Equal(2, Main.sliceCount)
        ' Deleting slice 2 moves c down from index 3 to 2 with its record and rectangle unchanged,
        ' and the count falls to 2.
        Assert.Equal("c|Jpeg|85", Main.SliceDetails(2))
        Assert.Equal(New Rectangle(40, 40, 19, 14), Main.SliceAreas(2))
        Assert.Equal(2, List.Items.Count)
    End Sub

    <Fact>
    Public Sub LayoutPanel_AlignButtons_LineTheSelectedSlicesUpWithTheActiveOne()
        OpenFreshImage()
        AddSlice("a|Jpeg|85", 10, 10, 20, 20)
        AddSlice("b|Jpeg|85", 40, 30, 10, 10)
        ' Slice 1, at 10,10 with stored size 20 by 20, is the reference; slice 2 starts at 40,30
        ' with stored size 10 by 10.
        Main.activeSlice = 1
        Dim found As New List(Of Point)
        Dim answered As String = Answering(DialogResult.OK,
            Sub()
                For Each button As ToolStripButton In {Main.WndSliceLayout1.btnAlignLeft, Main.WndSliceLayout1.btnAlignTop, Main.WndSliceLayout1.btnAlignRight, Main.WndSliceLayout1.btnAlignBottom}
                    SelectOnly(0, 1)
                    button.PerformClick()
                    ' Each button acts on where the previous one left slice 2: left gives x 10,
                    ' top gives y 10, right gives x 30 - 10 = 20 from slice 1's Right of 10 + 20,
                    ' and bottom gives y 20 the same way.
                    found.Add(Main.SliceAreas(2).Location)
                Next
            End Sub)

        ' An empty answer shows that no prompt appeared while slices were selected.
        Assert.Equal("", answered)
        Assert.Equal({New Point(10, 30), New Point(10, 10), New Point(20, 10), New Point(20, 20)}, found)
        Assert.Equal(New Rectangle(10, 10, 20, 20), Main.SliceAreas(1))
    End Sub

    <Fact>
    Public Sub LayoutPanel_AlignWithNoSliceSelected_OnlyWarns()
        OpenFreshImage()
        AddSlice("a|Jpeg|85", 10, 10, 20, 20)
        SelectOnly()
        Dim answered As String = Answering(DialogResult.OK,
            Sub()
                Main.WndSliceLayout1.btnAlignRight.PerformClick()
                Main.WndSliceLayout1.btnAlignTop.PerformClick()
                Main.WndSliceLayout1.btnAlignBottom.PerformClick()
            End Sub)

        ' Each of the three presses with nothing selected raises one prompt and moves nothing.
        Assert.Equal("Web Slicer;Web Slicer;Web Slicer;", answered)
        Assert.Equal(New Rectangle(10, 10, 20, 20), Main.SliceAreas(1))
    End Sub

    <Fact>
    Public Sub LayoutPanel_DraggedRow_MovesDownTheList()
        OpenFreshImage()
        AddSlice("a|Jpeg|85", 0, 0, 9, 9)
        AddSlice("b|Jpeg|85", 20, 20, 9, 9)
        AddSlice("c|Jpeg|85", 40, 40, 9, 9)
        SelectOnly(0)
        ' The drop point is two pixels inside the third row, turned into screen coordinates
        ' because DragEventArgs carries screen positions.
        Dim target As Point = List.PointToScreen(List.Items(2).Bounds.Location + New Size(2, 2))
        Dim data As New DataObject(List.SelectedItems)
        Raise(List, "OnDragDrop", New DragEventArgs(data, 0, target.X, target.Y, DragDropEffects.Move, DragDropEffects.Move))

        Assert.Equal({"b", "c", "a"}, List.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
    End Sub

    <Fact>
    Public Sub DivideSlice_PiecesSitSideBySideWithUniqueNames_OtherSlicesKeepTheirSize()
        OpenFreshImage()
        AddSlice("other|Jpeg|85", 0, 60, 29, 9)
        AddSlice("hdr|Jpeg|85", 10, 10, 59, 39)
        Main.WndSliceLayout1.btnDivideSlice.PerformClick()
        Forms.DivideSlice.numRows.Value = 2
        Forms.DivideSlice.numColumns.Value = 2
        Forms.DivideSlice.Button1.PerformClick()

        ' The divided slice is replaced by its four pieces, so 1 + 4 = 5 slices remain and hdr is
        ' no longer among the names.
        Assert.Equal(5, Main.sliceCount)
        Assert.Equal(New Rectangle(0, 60, 29, 9), Main.SliceAreas(1))
        Dim pieces() As Rectangle = Main.SliceAreas.Skip(2).ToArray()
        Assert.Equal(New Rectangle(10, 10, 28, 18), pieces(0))
        ' Rectangle.Right is X plus the stored width, which is the last pixel column, so Right + 1
        ' is the first column of the next piece: the pieces abut with no gap or overlap.
        Assert.Equal(pieces(0).Right + 1, pieces(1).X)
        Assert.Equal(pieces(0).Bottom + 1, pieces(2).Y)
        Assert.Equal(pieces(2).Right + 1, pieces(3).X)
        Dim names = Main.SliceDetails.Skip(1).Select(Function(d) d.Split("|"c)(0))
        Assert.Equal(5, names.Distinct().Count())
        Assert.DoesNotContain("hdr", names)
    End Sub

    <Fact>
    Public Sub SliceFile_SavedThenOpened_GivesBackEverySlice()
        OpenFreshImage()
        AddSlice("top|Jpeg|70", 0, 0, 99, 19)
        AddSlice("side|GIF|32", 5, 20, 29, 59)
        Main.saveState = False
        Module1.sliceFilename = Path.Combine(NewFolder(), "page.slice")
        Module1.saveSliceLayout()

        Assert.True(Main.saveState)
        ' One line per slice in index order: name|format|value#SliceParams#x|y|width|height, with
        ' stored sizes.
        Assert.Equal({"top|Jpeg|70#SliceParams#0|0|99|19", "side|GIF|32#SliceParams#5|20|29|59"}, IO.File.ReadAllLines(Module1.sliceFilename))
        Dim file As String = Module1.sliceFilename
        Module1.ClearAllSlices(1)
        ' Slices and file name are cleared so that everything checked below comes from loading the
        ' file.
        Module1.sliceFilename = ""
        Module1.loadSliceLayout(file)

        Assert.Equal(2, Main.sliceCount)
        Assert.Equal({Nothing, "top|Jpeg|70", "side|GIF|32"}, Main.SliceDetails)
        Assert.Equal({Rectangle.Empty, New Rectangle(0, 0, 99, 19), New Rectangle(5, 20, 29, 59)}, Main.SliceAreas)
        Assert.Equal(2, List.Items.Count)
        Assert.Equal("Web Slicer - " & file, Main.Text)
    End Sub

    <Fact>
    Public Sub NewLayout_AnsweredYes_RemovesAllSlices()
        OpenFreshImage()
        AddSlice("a|Jpeg|85", 0, 0, 9, 9)
        Dim answered As String = Answering(DialogResult.Yes, Sub() Main.NewSliceLayoutToolStripMenuItem.PerformClick())
        Assert.Equal("Web Slicer;", answered)
        Assert.Equal(0, Main.sliceCount)
        Assert.Equal(0, List.Items.Count)
    End Sub

    <Fact>
    Public Sub Close_WithAnUnsavedLayout_AsksFirst_AndCancelKeepsTheWindowOpen()
        OpenFreshImage()
        Main.btnNewSlice.PerformClick()
        Drag(10, 10, 40, 30)
        Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        ' Raising OnFormClosing directly lets the test read Cancel from the same event args the
        ' handler sets.
        Dim answered As String = Answering(DialogResult.Cancel, Sub() Raise(Main, "OnFormClosing", closing))
        Assert.Equal("Web Slicer;", answered)
        Assert.True(closing.Cancel)
        Assert.False(Main.saveState)

        ' Yes, then the save dialog cancelled: nothing is saved, so the window stays open.
        closing = New FormClosingEventArgs(CloseReason.UserClosing, False)
        answered = Answering(DialogResult.Yes, Sub() Raise(Main, "OnFormClosing", closing))
        Assert.Equal("Web Slicer;Save slice layout;", answered)
        Assert.True(closing.Cancel)
        Assert.False(Main.saveState)
    End Sub
End Class
