''' <summary>
''' Lets the user edit the active slice and writes each change back into Form1's shared state, where
''' activeSlice 0 means nothing is selected. SliceAreas(activeSlice) holds the slice's rectangle.
''' SliceDetails(activeSlice) is a pipe-delimited string whose fields are name, type and
''' compression. Each edit splits that string, replaces one field and rejoins it. The handlers then
''' call updateProperties, invalidate PictureBox1 so it repaints, and clear saveState; name and
''' geometry edits also call updateSliceList.
''' </summary>
Public Class wndSliceProperties

    Private Sub txtSliceName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSliceName.TextChanged


        ' An empty box is ignored, so clearing the name leaves the stored name as it was.
        If Form1.activeSlice <> 0 AndAlso txtSliceName.Text <> "" Then


            Dim tmpSplit As String() = Split(Form1.SliceDetails(Form1.activeSlice), "|")

            ' The typed text passes through verifyName before it is stored as field 0.
            tmpSplit(0) = verifyName(txtSliceName.Text)

            Dim tmpItemText As String = ""
            ' The rejoin skips empty fields and puts a pipe after each kept one. For example,
            ' "a|Jpeg|80|" renamed to "b" splits with a trailing empty element, which is dropped,
            ' giving "b|Jpeg|80|".
            For i As Integer = 0 To UBound(tmpSplit)
                If tmpSplit(i) <> "" Then
                    tmpItemText = tmpItemText & tmpSplit(i) & "|"
                End If
            Next

            Form1.SliceDetails(Form1.activeSlice) = tmpItemText


            ' updateProperties runs before updateSliceList, so the list is rebuilt after the
            ' properties have been refreshed.
            updateProperties(Form1.activeSlice)
            updateSliceList()
            Form1.PictureBox1.Invalidate()
            Form1.saveState = False

        End If

    End Sub

    'Sets the X area for the slice
    Private Sub numSliceX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSliceX.ValueChanged
        ' An exception anywhere in this sequence is swallowed, and the steps after it are skipped.
        Try

            If Form1.activeSlice <> 0 Then
                Form1.SliceAreas(Form1.activeSlice).X = numSliceX.Value


                ' The new X is checked by verifySliceLocation before the properties, the preview
                ' and the list are refreshed.
                verifySliceLocation(Form1.activeSlice)
                updateProperties(Form1.activeSlice)
                Form1.PictureBox1.Invalidate()
                Form1.saveState = False
                updateSliceList()
            End If
        Catch
        End Try
    End Sub


    'Sets the Y area for the slice
    Private Sub numSliceY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSliceY.ValueChanged

        Try

            If Form1.activeSlice <> 0 Then
                ' This follows the same order as the X handler, but for the Y coordinate.
                Form1.SliceAreas(Form1.activeSlice).Y = numSliceY.Value
                verifySliceLocation(Form1.activeSlice)
                updateProperties(Form1.activeSlice)
                Form1.PictureBox1.Invalidate()
                Form1.saveState = False
                updateSliceList()

            End If
        Catch
        End Try
    End Sub

    'Sets the Width area for the slice
    Private Sub numSliceWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSliceWidth.ValueChanged


        Try
            If Form1.activeSlice <> 0 Then
                ' The stored width is one less than the shown value, so entering 100 stores 99.
                Form1.SliceAreas(Form1.activeSlice).Width = numSliceWidth.Value - 1
                verifySliceLocation(Form1.activeSlice)
                updateProperties(Form1.activeSlice)
                Form1.PictureBox1.Invalidate()
                Form1.saveState = False
                updateSliceList()

            End If
        Catch
        End Try

    End Sub


    'Sets the height area for the slice
    Private Sub numSliceHeight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSliceHeight.ValueChanged


        Try
            If Form1.activeSlice <> 0 Then
                ' As with width, the stored height is one less than the shown value, so entering
                ' 50 stores 49.
                Form1.SliceAreas(Form1.activeSlice).Height = numSliceHeight.Value - 1

                verifySliceLocation(Form1.activeSlice)
                updateProperties(Form1.activeSlice)
                Form1.PictureBox1.Invalidate()
                Form1.saveState = False
                updateSliceList()

            End If
        Catch
        End Try

    End Sub

    Private Sub cboSliceType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSliceType.SelectedIndexChanged


        If Form1.activeSlice <> 0 AndAlso cboSliceType.Text <> "" Then

            Dim tmpSplit As String() = Split(Form1.SliceDetails(Form1.activeSlice), "|")

            ' Field 1 holds the type text exactly as it appears in the combo box.
            tmpSplit(1) = cboSliceType.Text

            Dim tmpItemText As String = ""
            For i As Integer = 0 To UBound(tmpSplit)
                If tmpSplit(i) <> "" Then
                    tmpItemText = tmpItemText & tmpSplit(i) & "|"
                End If
            Next

            Form1.SliceDetails(Form1.activeSlice) = tmpItemText

            updateProperties(Form1.activeSlice)
            Form1.PictureBox1.Invalidate()
            Form1.saveState = False
            ' Compression is disabled by default and enabled again only for the two types below
            ' that have a setting.
            cboSliceCompression.Enabled = False


            If cboSliceType.Text = "Jpeg" Then
                cboSliceCompression.Enabled = True
                lblCompressLevel.Text = "Jpeg Compression:"
                ' The slice starts from the JPEG default in preferences, and
                ' setCompression("jpeg") then configures the combo for that type.
                cboSliceCompression.Text = preferences.cboDefaultJpegCompression.Text
                setCompression("jpeg")

            End If

            If cboSliceType.Text = "GIF" Then
                cboSliceCompression.Enabled = True
                lblCompressLevel.Text = "GIF Max Colours:"
                ' For GIF the setting is a maximum colour count, which comes from the GIF default
                ' in preferences.
                cboSliceCompression.Text = preferences.cboDefaultGIFColors.Text
                setCompression("gif")
            End If

        End If

    End Sub

    Private Sub btnPreviewSlice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' This opens the same preview as LinkLabel1_LinkClicked, passing True.
        slicePreview(True)

    End Sub

    Private Sub cboSliceCompression_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSliceCompression.SelectedIndexChanged
        Try
            If Form1.activeSlice <> 0 AndAlso Me.cboSliceCompression.Text <> "" Then
                Dim tmpSplit As String() = Split(Form1.SliceDetails(Form1.activeSlice), "|")
                ' CInt rejects non-numeric text by throwing, which the Catch swallows, so
                ' SliceDetails is left unchanged. Fractions are rounded before the number is
                ' stored back as text, so "85.6" becomes "86".
                tmpSplit(2) = CInt(Me.cboSliceCompression.Text)

                Dim tmpItemText As String = ""
                For i As Integer = 0 To UBound(tmpSplit)
                    If tmpSplit(i) <> "" Then
                        tmpItemText = tmpItemText & tmpSplit(i) & "|"
                    End If
                Next
                Form1.SliceDetails(Form1.activeSlice) = tmpItemText

                updateProperties(Form1.activeSlice)

                Form1.PictureBox1.Invalidate()
                Form1.saveState = False
            End If
        Catch
        End Try

    End Sub

    Private Sub cboSliceCompression_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSliceCompression.SelectedValueChanged

    End Sub

    ''' <summary>
    ''' TextUpdate fires while the user types, whereas SelectedIndexChanged fires on a pick from the
    ''' list. Both apply the same update to field 2.
    ''' </summary>
    Private Sub cboSliceCompression_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSliceCompression.TextUpdate
        Try
            If Form1.activeSlice <> 0 AndAlso Me.cboSliceCompression.Text <> "" Then

                Dim tmpSplit As String() = Split(Form1.SliceDetails(Form1.activeSlice), "|")
                ' Each keystroke is parsed, so a partial entry such as "-" throws and nothing is
                ' written.
                tmpSplit(2) = CInt(Me.cboSliceCompression.Text)

                Dim tmpItemText As String
                tmpItemText = ""
                For i As Integer = 0 To UBound(tmpSplit)
                    If tmpSplit(i) <> "" Then
                        tmpItemText = tmpItemText & tmpSplit(i) & "|"
                    End If
                Next

                Form1.SliceDetails(Form1.activeSlice) = tmpItemText

                updateProperties(Form1.activeSlice)

                Form1.PictureBox1.Invalidate()

                Form1.saveState = False
            End If
        Catch

        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The link triggers the same preview as the button handler.
        slicePreview(True)
    End Sub
End Class
