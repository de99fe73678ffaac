''' <summary>
''' Keeps a list of slices in step with the slice data held on Form1, where each list item's Tag
''' carries a slice ID, then "¬", then the slice's details and a "#SliceParams#" section of
''' "x|y|w|h". Clicking an item makes it Form1's active slice. Drag and drop reorders items, and
''' deleting rebuilds Form1.SliceAreas, SliceDetails and sliceCount from the remaining tags in list
''' order. The align buttons move the other selected slices to line up with the active slice. The
''' export button writes each selected slice into a folder the user picks.
''' </summary>
Public Class wndSliceLayout
    Public selectedOrder As String = ""


    Private Sub lstSlices_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstSlices.DragDrop
        If lstSlices.SelectedItems.Count = 0 Then Exit Sub
        'The ID it's being moved to
        Dim dropIndex As Integer
        'Used for selected items in a loop
        Dim selLVI As ListViewItem
        Dim i As Integer
        'Convert mouse location (as in screen pixels) 
        'to location in listview
        Dim p As Point = lstSlices.PointToClient(New Point(e.X, e.Y))
        ' GetItemAt gives the item under the drop point, or Nothing when the drop lands on empty
        ' space below the items.
        selLVI = lstSlices.GetItemAt(p.X, p.Y)
        If selLVI Is Nothing Then Exit Sub
        dropIndex = selLVI.Index
        ' A VB array's bound is its upper index, so this has one spare slot that is never filled.
        ' The snapshot is taken so the move loop works from a fixed list while items are inserted
        ' and removed.
        Dim arr(lstSlices.SelectedItems.Count) As System.Windows.Forms.ListViewItem
        For i = 0 To lstSlices.SelectedItems.Count - 1
            'Copy the ListViewItem to the array
            arr(i) = lstSlices.SelectedItems(i)
        Next
        For i = 0 To lstSlices.SelectedItems.Count - 1
            'Get the next listviewItem
            selLVI = arr(i)
            Dim itemIndex As Integer = dropIndex
            ' Dropping onto one of the dragged items stops the whole move, including any items not
            ' yet moved.
            If itemIndex = selLVI.Index Then Exit Sub
            ' Moving down inserts after the target, since removing the original shifts the list up
            ' by one. With A,B,C,D and A dropped on C (index 2), the clone goes in at 3, then A is
            ' removed, giving B,C,A,D. Moving up inserts at the drop index plus i, so several
            ' moved items keep their order. With D dropped on B (index 1), the result is A,D,B,C.
            If selLVI.Index < itemIndex Then
                itemIndex = itemIndex + 1
            Else
                itemIndex = dropIndex + i
            End If
            'Copy the selected item
            Dim insertitem As ListViewItem = selLVI.Clone
            'insert in new spot
            lstSlices.Items.Insert(itemIndex, insertitem)
            lstSlices.Items.Remove(selLVI)
        Next
    End Sub

    Private Sub lstSlices_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstSlices.DragEnter
        Dim f As Integer
        ' Move is allowed only when the data carries the SelectedListViewItemCollection format
        ' that ItemDrag sends. Otherwise Effect stays unset and the drop is refused.
        For f = 0 To e.Data.GetFormats().Length - 1
            If e.Data.GetFormats()(f).Equals("System.Windows.Forms.ListView+SelectedListViewItemCollection") Then
                e.Effect = DragDropEffects.Move
            End If
        Next
    End Sub

    Private Sub lstSlices_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstSlices.ItemDrag
        lstSlices.DoDragDrop(lstSlices.SelectedItems, DragDropEffects.Move)
    End Sub

    Private Sub lstSlices_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstSlices.MouseClick
        Try
            'Retrieve selected SliceID
            Dim sliceProps() As String
            ' The first "¬" part of the Tag is the slice ID. With nothing selected,
            ' SelectedItems(0) throws and the empty Catch makes the click do nothing.
            sliceProps = Split(lstSlices.SelectedItems(0).Tag, "¬")
            Form1.activeSlice = CInt(sliceProps(0))
            updateProperties(Form1.activeSlice)
            Form1.PictureBox1.Invalidate()
        Catch

        End Try
    End Sub

    Private Sub btnDeleteSlice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSlice.Click
        Try
            Dim response As Integer
            Dim sliceProps() As String

            'Retrieve selected SliceID
            sliceProps = Split(lstSlices.SelectedItems(0).Tag, "¬")
            Form1.activeSlice = CInt(sliceProps(0))
            response = MsgBox("Are you sure you want to delete the active slice '" & lstSlices.SelectedItems(0).Text & "' ?", MsgBoxStyle.YesNo, "WebSlicer - Delete Slice")
            If response = vbYes Then
                ' After removal, the slice arrays are rebuilt from scratch, so each slice's array
                ' index follows its position in the list, including any reordering by drag.
                lstSlices.SelectedItems(0).Remove()
                'Clear the slices
                ReDim Form1.SliceAreas(-1)
                ReDim Form1.SliceDetails(-1)
                Form1.sliceCount = 0
                Form1.activeSlice = 0
                'Load up all the slices again
                Dim sliceLoop As Integer
                Dim sliceInfo As String
                Dim lineDetails() As String
                Dim sliceParts() As String
                Dim tagDetails() As String
                For sliceLoop = 0 To lstSlices.Items.Count - 1
                    tagDetails = Split(lstSlices.Items(sliceLoop).Tag, "¬")
                    sliceInfo = tagDetails(1)
                    ' Items whose detail part is blank get no array entry and are not counted.
                    If Trim(sliceInfo) <> "" Then
                        lineDetails = Split(sliceInfo, "#SliceParams#")
                        ' sliceCount is raised before the resize, so the first slice lands at
                        ' index 1 and index 0 stays default.
                        Form1.sliceCount = Form1.sliceCount + 1
                        ReDim Preserve Form1.SliceAreas(Form1.sliceCount)
                        ReDim Preserve Form1.SliceDetails(Form1.sliceCount)
                        Form1.SliceDetails(Form1.sliceCount) = lineDetails(0)
                        ' The fields are strings converted implicitly to numbers. Width and height
                        ' are stored one less than in the tag, so "100" becomes 99. A non-numeric
                        ' field throws into the empty Catch, leaving the rebuild part done.
                        sliceParts = Split(lineDetails(1), "|")
                        Form1.SliceAreas(Form1.sliceCount).X = sliceParts(0)
                        Form1.SliceAreas(Form1.sliceCount).Y = sliceParts(1)
                        Form1.SliceAreas(Form1.sliceCount).Width = sliceParts(2) - 1
                        Form1.SliceAreas(Form1.sliceCount).Height = sliceParts(3) - 1
                    End If
                Next
                Form1.PictureBox1.Invalidate()
                updateSliceList()

            End If
        Catch

        End Try

    End Sub

    Private Sub btnAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlignLeft.Click
        Dim LoopCnt As Integer
        Dim locX As Integer
        If lstSlices.SelectedItems.Count < 2 Then
            MsgBox("You must select more than 1 slice", vbExclamation, "Web Slicer")
        End If
        locX = Form1.activeSlice
        ' With no active slice nothing moves. The loop starts at 1, so the first selected item is
        ' not moved.
        If locX <> 0 Then
            For LoopCnt = 1 To lstSlices.SelectedItems.Count - 1
                Form1.SliceAreas(getSliceID(lstSlices.SelectedItems(LoopCnt).Text)).X = Form1.SliceAreas(locX).X
            Next
            updateSliceList()
            Form1.PictureBox1.Invalidate()
        End If
    End Sub

    Private Sub btnAlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlignRight.Click
        Dim LoopCnt As Integer
        Dim locX As Integer
        Dim sliceIdx As Integer
        If lstSlices.SelectedItems.Count < 2 Then
            MsgBox("You must select more than 1 slice", vbExclamation, "Web Slicer")
            Exit Sub
        End If
        sliceIdx = Form1.activeSlice
        ' The target is the active slice's right edge. Each other slice gets X = edge minus its
        ' own width, so right edges match. For example, X 10 and Width 50 give edge 60, so a slice
        ' 20 wide moves to X 40.
        locX = Form1.SliceAreas(sliceIdx).X + Form1.SliceAreas(sliceIdx).Width
        If sliceIdx <> 0 Then
            For LoopCnt = 1 To lstSlices.SelectedItems.Count - 1
                Form1.SliceAreas(getSliceID(lstSlices.SelectedItems(LoopCnt).Text)).X = (locX - Form1.SliceAreas(getSliceID(lstSlices.SelectedItems(LoopCnt).Text)).Width)
            Next
            updateSliceList()
            Form1.PictureBox1.Invalidate()
        End If
    End Sub

    Private Sub btnAlignBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlignBottom.Click
        Dim LoopCnt As Integer
        Dim locY As Integer
        Dim sliceIdx As Integer
        If lstSlices.SelectedItems.Count < 2 Then
            MsgBox("You must select more than 1 slice", vbExclamation, "Web Slicer")
            Exit Sub
        End If
        sliceIdx = Form1.activeSlice
        ' Same as right alignment, using Y and Height. An edge of 60 puts a slice 15 high at Y 45,
        ' so bottom edges match.
        locY = Form1.SliceAreas(sliceIdx).Y + Form1.SliceAreas(sliceIdx).Height
        If sliceIdx <> 0 Then
            For LoopCnt = 1 To lstSlices.SelectedItems.Count - 1
                Form1.SliceAreas(getSliceID(lstSlices.SelectedItems(LoopCnt).Text)).Y = (locY - Form1.SliceAreas(getSliceID(lstSlices.SelectedItems(LoopCnt).Text)).Height)
            Next
            updateSliceList()
            Form1.PictureBox1.Invalidate()
        End If
    End Sub

    Private Sub btnAlignTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlignTop.Click
        Dim LoopCnt As Integer
        Dim locY As Integer
        Dim sliceIdx As Integer
        If lstSlices.SelectedItems.Count < 2 Then
            MsgBox("You must select more than 1 slice", vbExclamation, "Web Slicer")
            Exit Sub
        End If
        sliceIdx = Form1.activeSlice
        ' Each other selected slice takes the active slice's Y, so top edges match. As with the
        ' other alignments, the first selected item is skipped.
        locY = Form1.SliceAreas(sliceIdx).Y
        If sliceIdx <> 0 Then
            For LoopCnt = 1 To lstSlices.SelectedItems.Count - 1
                Form1.SliceAreas(getSliceID(lstSlices.SelectedItems(LoopCnt).Text)).Y = locY
            Next
            updateSliceList()
            Form1.PictureBox1.Invalidate()
        End If
    End Sub

    Private Sub btnDivideSlice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDivideSlice.Click
        DivideSlice.Show()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim Result As DialogResult
        Dim fPath As String
        ' Cancel ends the export. Any other result uses the chosen folder for every selected
        ' slice, each looked up by the text shown in the list.
        Result = Form1.FolderBrowserDialog1.ShowDialog
        If Result = DialogResult.Cancel Then Exit Sub
        fPath = Form1.FolderBrowserDialog1.SelectedPath
        Dim LoopC As Integer
        For LoopC = 0 To lstSlices.SelectedItems.Count - 1
            exportSlices(getSliceID(lstSlices.SelectedItems(LoopC).Text), fPath, 0)
        Next
    End Sub


End Class
