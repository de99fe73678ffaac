Public Class DivideSlice

    Private Sub numColumns_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numColumns.ValueChanged
        Try
            If Form1.SliceAreas(Form1.activeSlice).Width Mod (numColumns.Value) <> 0 Then

                lblWarning.Text = "Number of columns cannot be divided equally."
            ElseIf Form1.SliceAreas(Form1.activeSlice).Height Mod (numRows.Value) <> 0 Then
                lblWarning.Text = "Number of rows cannot be divided equally."
            Else
                lblWarning.Text = ""

            End If

        Catch

        End Try

    End Sub

    Private Sub numRows_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numRows.ValueChanged
        Try
            If Form1.SliceAreas(Form1.activeSlice).Width Mod (numColumns.Value) <> 0 Then

                lblWarning.Text = "Number of columns cannot be divided equally."
            ElseIf Form1.SliceAreas(Form1.activeSlice).Height Mod (numRows.Value) <> 0 Then
                lblWarning.Text = "Number of rows cannot be divided equally."
            Else
                lblWarning.Text = ""

            End If

        Catch

        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Close the form
        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Divides the selected slice

        If IsNothing(Form1.activeSlice) Then Exit Sub
        If Form1.activeSlice = 0 Then Exit Sub
        Dim sourceWidth As Integer = Form1.SliceAreas(Form1.activeSlice).Width
        Dim destWidth As Integer
        Dim destHeight As Integer
        Dim sourceX As Integer
        Dim sourceY As Integer
        Dim sourceHeight As Integer = Form1.SliceAreas(Form1.activeSlice).Height
        Dim I As Integer
        Dim G As Integer
        Dim rows As Integer
        Dim columns As Integer
        Dim sliceName As String
        Dim prefix() As String
        Dim sliceLoop As Integer
        Dim lineDetails() As String
        Dim parts() As String
        Dim sliceInfo As String

        ' Decimal division rounded into an Integer; for example 100 / 3 - 1 = 32.33 gives 32, and
        ' each step below then moves 33 pixels.
        destWidth = ((sourceWidth / Me.numColumns.Value) - 1)
        destHeight = ((sourceHeight / Me.numRows.Value) - 1)


        columns = numColumns.Value
        rows = numRows.Value

        ' An extra pass lets a leftover strip be picked up; the bounds and size checks inside the
        ' loop stop it when nothing is left.
        If columns Mod Form1.SliceAreas(Form1.activeSlice).Width <> 0 Then
            columns = columns + 1
        End If

        If rows Mod Form1.SliceAreas(Form1.activeSlice).Height <> 0 Then
            rows = rows + 1
        End If

        sliceName = ""

        ' SliceDetails entries hold "name|format|setting", and field 0 is the base name for the
        ' new pieces.
        prefix = Split(Form1.SliceDetails(Form1.activeSlice), "|")

        sliceName = prefix(0)

        sourceX = Form1.SliceAreas(Form1.activeSlice).X
        sourceY = Form1.SliceAreas(Form1.activeSlice).Y

        ' Exit For inside this loop only ends the current row; the next row still runs.
        For I = 1 To rows
            For G = 1 To columns
                ' Clamps the last piece of a row to the width that is left.
                If sourceWidth < destWidth Then
                    destWidth = sourceWidth - 1 'make sure the destination slice is not larger than the original slice
                End If

                If sourceHeight < destHeight Then
                    destHeight = sourceHeight - 1 'make sure the destination slice is not larger than the original slice
                End If


                If sourceX > Form1.SliceAreas(Form1.activeSlice).X + Form1.SliceAreas(Form1.activeSlice).Width Or sourceY > Form1.SliceAreas(Form1.activeSlice).Y + Form1.SliceAreas(Form1.activeSlice).Height Then Exit For

                'make sure the next slice will be large enough    

                If destWidth <= 0 Or destHeight <= 0 Then
                    Exit For
                End If

                ' SliceAreas and SliceDetails must grow together so the same index means the same
                ' slice.
                Form1.sliceCount = Form1.sliceCount + 1
                ReDim Preserve Form1.SliceAreas(Form1.sliceCount)
                ReDim Preserve Form1.SliceDetails(Form1.sliceCount)
                Form1.SliceAreas(Form1.sliceCount).X = sourceX
                Form1.SliceAreas(Form1.sliceCount).Y = sourceY
                Form1.SliceAreas(Form1.sliceCount).Width = destWidth
                Form1.SliceAreas(Form1.sliceCount).Height = destHeight

                'This is the name of the new slice - we need a unique name
                If preferences.cboDefaultSliceFormat.Text = "Jpeg" Or preferences.cboDefaultSliceFormat.Text = "PNG 8Bit" Or preferences.cboDefaultSliceFormat.Text = "PNG24Bit" Then
                    ' The suffix is not unique on its own (row 1 column 2 and row 2 column 1 both
                    ' give _2), so the name goes through verifyName. Jpeg and PNG store the
                    ' compression setting as the third field.
                    Form1.SliceDetails(Form1.sliceCount) = verifyName(sliceName & "_" & G + I - 1) & "|" & preferences.cboDefaultSliceFormat.Text & "|" & preferences.cboDefaultJpegCompression.Text
                Else
                    Form1.SliceDetails(Form1.sliceCount) = verifyName(sliceName & "_" & G + I - 1) & "|" & preferences.cboDefaultSliceFormat.Text & "|" & preferences.cboDefaultGIFColors.Text
                End If

                sourceX = sourceX + (destWidth + 1)  'move across to the start of the next division
                sourceWidth = sourceWidth - (destWidth + 1)
            Next G
            sourceY = sourceY + (destHeight + 1) 'move down to the next level
            sourceHeight = sourceHeight - (destHeight + 1)
            ' Resets to the full width and the left edge for the next row.
            sourceWidth = Form1.SliceAreas(Form1.activeSlice).Width
            destWidth = ((sourceWidth / Me.numColumns.Value) - 1)
            sourceX = Form1.SliceAreas(Form1.activeSlice).X

        Next I

        Form1.PictureBox1.Invalidate()
        ' The rebuild below reads only the list, so the new slices must be in it by then.
        updateSliceList() 'repopulate the slice list


        'Remove the original slice from the listbox
        Try

            ' Takes the selected item to be the original slice.
            Form1.WndSliceLayout1.lstSlices.SelectedItems(0).Remove()

            'I have actually removed the slice from the list that will be saved when this tool / tab closes
            'so remove the slice from the collection that will be used to save the slices when the page closes
            ReDim Form1.SliceAreas(-1)
            ReDim Form1.SliceDetails(-1)
            Form1.sliceCount = 0
            ' 0 means no selection, which makes this tool exit early.
            Form1.activeSlice = 0

            For sliceLoop = 0 To Form1.WndSliceLayout1.lstSlices.Items.Count - 1
                ' Tags hold "…¬details#SliceParams#X|Y|W|H"; items with blank details are skipped.
                parts = Split(Form1.WndSliceLayout1.lstSlices.Items(sliceLoop).Tag, "¬")
                sliceInfo = parts(1)
                If Trim(sliceInfo) <> "" Then
                    lineDetails = Split(sliceInfo, "#SliceParams#")
                    Form1.sliceCount = Form1.sliceCount + 1
                    ReDim Preserve Form1.SliceAreas(Form1.sliceCount)
                    ReDim Preserve Form1.SliceDetails(Form1.sliceCount)
                    Form1.SliceDetails(Form1.sliceCount) = lineDetails(0)
                    parts = Split(lineDetails(1), "|")

                    Form1.SliceAreas(Form1.sliceCount).X = parts(0)
                    Form1.SliceAreas(Form1.sliceCount).Y = parts(1)
                    Form1.SliceAreas(Form1.sliceCount).Width = parts(2) - 1
                    Form1.SliceAreas(Form1.sliceCount).Height = parts(3) - 1

                End If

            Next

            Form1.PictureBox1.Invalidate() 'remove the slice from the screen (face the listbox)
            updateSliceList() 'repopulate the slice list
        Catch

        End Try

        ' Runs even when the rebuild above fails.
        Form1.PictureBox1.Invalidate() 'remove the slice from the screen (facing the layer picturebox)
        updateSliceList() 'repopulate the slice list


        Me.Close()
    End Sub
End Class
