' Crops the active slice's area out of the main image into the slice window and encodes it in the
' format named in that slice's details. The result goes to a temporary file in the app data
' folder, and its size appears in the properties panel. When showOutput is True, the file is also
' shown in the preview window, which is sized and titled from the slice, and then deleted. The
' SliceThread field is bound to this same routine.
Imports ImageManipulation

Module Threading
        Public SliceThread As New System.Threading.Thread(AddressOf slicePreview)
        Public Sub slicePreview(Optional showOutput As Boolean = False)
            ' A missing active slice or slice index 0 both mean there is nothing to preview.
            If IsNothing(Form1.activeSlice) Then Exit Sub
            If Form1.activeSlice = 0 Then Exit Sub
            ' Width and height are each passed one larger than the stored area, so a 99 x 49 area
            ' gives a 100 x 50 crop.
            winSlice.PictureBox1.Image = CropBitmap(winImage.PictureBox1.Image, Form1.SliceAreas(Form1.activeSlice).X, Form1.SliceAreas(Form1.activeSlice).Y, Form1.SliceAreas(Form1.activeSlice).Width + 1, Form1.SliceAreas(Form1.activeSlice).Height + 1)
            Dim newImagePath As String = ""
            ' Field 0 is used in the preview title, field 1 picks the format, and field 2 feeds
            ' the encoder.
            Dim spltValues As String() = Split(Form1.SliceDetails(Form1.activeSlice), "|")

            ' If no format below matches, this placeholder stays and newImagePath remains empty.
            Form1.WndSliceProperties1.lblFileSize.Text = "Size:  -- Kb"
            If spltValues(1) = "Jpeg" Then
                SaveJpeg(Form1.appDataPath & "\temp.jpg", winSlice.PictureBox1.Image, spltValues(2))
                Form1.WndSliceProperties1.lblFileSize.Text = "Size: " & FormatNumber(GetFileSize(Form1.appDataPath & "\temp.jpg") / 1024, 2) & " Kb"
                newImagePath = Form1.appDataPath & "\temp.jpg"
            End If
            If spltValues(1) = "GIF" Then
                ' Field 2 is converted implicitly, so "256" passes 255, the same value the 8-bit
                ' PNG case uses.
                Dim quantizer As New OctreeQuantizer(spltValues(2) - 1, 8)
                Dim bmpOutput As Bitmap = quantizer.Quantize(winSlice.PictureBox1.Image)
                bmpOutput.Save(Form1.appDataPath & "\temp.gif", Imaging.ImageFormat.Gif)
                bmpOutput.Dispose()
                Form1.WndSliceProperties1.lblFileSize.Text = "Size: " & FormatNumber(GetFileSize(Form1.appDataPath & "\temp.gif") / 1024, 2) & " Kb"
                newImagePath = Form1.appDataPath & "\temp.gif"
            End If
            If spltValues(1) = "PNG 8Bit" Then
                Dim quantizer As New OctreeQuantizer(255, 8)
                Dim bmpOutput As Bitmap = quantizer.Quantize(winSlice.PictureBox1.Image)
                bmpOutput.Save(Form1.appDataPath & "\temp.png", Imaging.ImageFormat.Png)
                bmpOutput.Dispose()
                Form1.WndSliceProperties1.lblFileSize.Text = "Size: " & FormatNumber(GetFileSize(Form1.appDataPath & "\temp.png") / 1024, 2) & " Kb"
                newImagePath = Form1.appDataPath & "\temp.png"
            End If
            If spltValues(1) = "PNG 24Bit" Then
                ' The 24-bit case saves the cropped bitmap directly, with no quantizer.
                winSlice.PictureBox1.Image.Save(Form1.appDataPath & "\temp.png", Imaging.ImageFormat.Png)
                Form1.WndSliceProperties1.lblFileSize.Text = "Size: " & FormatNumber(GetFileSize(Form1.appDataPath & "\temp.png") / 1024, 2) & " Kb"
                newImagePath = Form1.appDataPath & "\temp.png"
            End If

            If showOutput = True Then
                WinPreview.PictureBox1.Load(newImagePath)
                WinPreview.ClientSize = New System.Drawing.Size(Form1.SliceAreas(Form1.activeSlice).Width + 1, Form1.SliceAreas(Form1.activeSlice).Height + 1)
                WinPreview.Text = "WebSlicer - " & spltValues(0) & " - " & spltValues(1) & " - " & Form1.SliceAreas(Form1.activeSlice).Width + 1 & " x " & Form1.SliceAreas(Form1.activeSlice).Height + 1
                WinPreview.Show()
                ' Without showOutput, the temporary file is left in place.
                DeleteFile(newImagePath)
            End If

        End Sub


End Module
