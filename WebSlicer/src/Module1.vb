Imports DevComponents.DotNetBar.SuperGrid

''' <summary>
''' Holds the shared state and helpers behind the slicing editor. It loads an image: a PSD is split
''' into per-layer PNG files in the temp folder and recomposited from the visible rows of the layer
''' grid. It keeps slices as two parallel 1-based arrays on Form1 and reads, writes, lists, edits
''' and exports them. Each slice is a SliceDetails string "name|type|compression" plus a SliceAreas
''' rectangle whose Width and Height are one less than the pixel size, so export, the list and the
''' properties panel add 1 while the .slice file stores the raw values. The unscaled image in
''' winImage.PictureBox1 is the source for zooming, magnifying, cropping and compositing. Loading
''' must come first, because getlayerslist writes the temp files that drawPSDImage reads back by
''' layer index and name.
''' </summary>
Module Module1
    ''' <summary>
    ''' Path of the .slice file the current layout came from or was last saved to; while it is
    ''' empty, saveSliceLayout asks for a name, otherwise it overwrites this file without asking.
    ''' </summary>
    Public sliceFilename As String = ""
    ''' <summary>
    ''' Integer scale that drawMagnificationWindow uses to turn picture-box coordinates into image
    ''' pixels; inside ZoomImage the parameter ZoomFactor has the same name case-insensitively and
    ''' so hides it there.
    ''' </summary>
    Public zoomFactor As Integer = 1
    ''' <summary>
    ''' Temp PNG paths of extracted PSD layers; it starts with two empty slots and getlayerslist
    ''' grows it by one per layer.
    ''' </summary>
    Public tempfiles(1) As String

    ''' <summary>
    ''' Reads preferences and window bounds from the current user's registry key, then fills any
    ''' combo box that is still empty with a fallback (Jpeg, quality 85, 256 colours,
    ''' revert-to-pointer mode).
    ''' </summary>
    Sub loadSettings()
        Dim regkey As Microsoft.Win32.RegistryKey
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\GarbeVo\Web Slicer", True)

        ' A missing key leaves the controls and form bounds untouched, so only the fallbacks below
        ' apply.
        If regkey Is Nothing = False Then
            preferences.cboDefaultSliceFormat.Text = regkey.GetValue("DefaultSliceFormat", "")
            preferences.cboDefaultGIFColors.Text = regkey.GetValue("DefaultGifColours", "")
            preferences.cboDefaultJpegCompression.Text = regkey.GetValue("DefaultJpegCompression", "")
            preferences.cboDrawingMode.Text = regkey.GetValue("DrawingMode", "")
            ' The bounds fall back to 10,10 and 600x500 only for values absent from an existing
            ' key.
            Form1.Top = regkey.GetValue("FormTop", 10)
            Form1.Left = regkey.GetValue("FormLeft", 10)
            Form1.Width = regkey.GetValue("FormWidth", 600)
            Form1.Height = regkey.GetValue("FormHeight", 500)
        End If

        ' Runs whether or not the key existed, so a stored empty string also gets the fallback.
        If preferences.cboDefaultSliceFormat.Text = "" Then
            preferences.cboDefaultSliceFormat.Text = "Jpeg"
        End If
        If preferences.cboDefaultJpegCompression.Text = "" Then
            preferences.cboDefaultJpegCompression.Text = "85"
        End If
        If preferences.cboDefaultGIFColors.Text = "" Then
            preferences.cboDefaultGIFColors.Text = "256"
        End If
        If preferences.cboDrawingMode.Text = "" Then
            preferences.cboDrawingMode.Text = "Revert to Pointer after drawing slice"
        End If
    End Sub

    ''' <summary>
    ''' Writes the same values loadSettings reads; CreateSubKey opens the key or creates it on first
    ''' save.
    ''' </summary>
    Sub saveSettings()
        Dim regkey As Microsoft.Win32.RegistryKey
        regkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\GarbeVo\Web Slicer")

        regkey.SetValue("FormTop", Form1.Top)
        regkey.SetValue("FormLeft", Form1.Left)
        regkey.SetValue("FormWidth", Form1.Width)
        regkey.SetValue("FormHeight", Form1.Height)
        regkey.SetValue("DefaultSliceFormat", preferences.cboDefaultSliceFormat.Text)
        regkey.SetValue("DefaultGifColours", preferences.cboDefaultGIFColors.Text)
        regkey.SetValue("DefaultJpegCompression", preferences.cboDefaultJpegCompression.Text)
        regkey.SetValue("DrawingMode", preferences.cboDrawingMode.Text)
        regkey = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds the layer grid from the PSD: each named layer is rendered alone, saved in the temp
    ''' folder, recorded in tempfiles and added as a row carrying its thumbnail, then the composite
    ''' is redrawn.
    ''' </summary>
    Sub getlayerslist()
        Form1.SuperGridControl1.PrimaryGrid.Rows.Clear()

        Dim layerName As String
        Dim currentLayer As GridPanel
        Dim tmppath As String = System.IO.Path.GetTempPath()
        currentLayer = Form1.SuperGridControl1.PrimaryGrid

        ' Walks from the highest layer index down, so the grid's first row holds the highest
        ' index; drawPSDImage depends on this order.
        For i As Integer = Form1.imageProcessor.PSDGetLayerCount() - 1 To 0 Step -1
            ' Layers with an empty name get no row and no temp file, so they never appear in the
            ' composite.
            If winImage.AxImageViewer1.PSDGetLayerName(i) <> "" Then
                ' Separators in the layer name become "_", so the layer file stays in the temp folder.
                layerName = winImage.AxImageViewer1.PSDGetLayerName(i).Replace("\", "_").Replace("/", "_")
                winImage.AxImageViewer1.PSDShowLayerImage(i)
                ' Index 3 named "Logo/Top" is saved as "3-Logo_Top" in the temp folder; that path
                ' plus ".png" is what tempfiles records and what drawPSDImage loads.
                winImage.AxImageViewer1.Save(tmppath & i & "-" & layerName, "png")
                ' Growing and then writing UBound-1 fills the previous last slot: from UBound 1,
                ' the first layer lands in slot 1 and the new slot 2 stays empty until the next
                ' layer.
                ReDim Preserve tempfiles(UBound(tempfiles) + 1)
                tempfiles(UBound(tempfiles) - 1) = tmppath & i & "-" & layerName & ".png"

                If layerName = "" Then layerName = "Untitled Layer"
                ' The row shows the unreplaced layer name; the layer index in Tag is what
                ' drawPSDImage uses to find the file and the offset.
                Dim layerrow As New GridRow(True, winImage.AxImageViewer1.PSDGetLayerName(i), winImage.AxImageViewer1.Copy2PictureBox())
                layerrow.Tag = i
                currentLayer.Rows.Add(layerrow)
            End If
        Next
        drawPSDImage()
    End Sub


    ''' <summary>
    ''' Rebuilds the flattened image: each visible layer's temp PNG is drawn at that layer's
    ''' left/top offset onto a transparent ARGB canvas the size of the current image, which then
    ''' becomes the image of both picture boxes.
    ''' </summary>
    Sub drawPSDImage()
        Dim graphic As Graphics
        Dim tmppath As String = System.IO.Path.GetTempPath()
        Dim bmpLayout As Bitmap

        bmpLayout = New Bitmap(winImage.PictureBox1.Image.Width, winImage.PictureBox1.Image.Height, Imaging.PixelFormat.Format32bppArgb)
        ' The previous composite is kept until the new one is shown and is disposed at the end, so
        ' no box ever holds a disposed image.
        Dim oldComposite As Image = winSlice.psdComposite.Image
        winSlice.psdComposite.Image = bmpLayout

        winSlice.psdTemp.Image = Nothing
        graphic = Graphics.FromImage(winSlice.psdComposite.Image)
        graphic.CompositingMode = Drawing2D.CompositingMode.SourceOver

        Dim currentrow As GridRow
        ' Iterates rows from last to first, which is lowest layer index first; with SourceOver,
        ' each later higher-index layer is painted over the earlier ones.
        For f As Integer = Form1.SuperGridControl1.PrimaryGrid.Rows.Count To 1 Step -1
            currentrow = Form1.SuperGridControl1.PrimaryGrid.Rows(f - 1)

            If CBool(currentrow.Cells("Visible").Value) = True Then
                Dim lyrNumber As String = CStr(currentrow.Tag)
                ' Rebuilds the file name with the same separator replacement getlayerslist used;
                ' the name must match the one the layer was saved under, and a missing file makes
                ' Load throw.
                Dim lyrName As String = Form1.imageProcessor.PSDGetLayerName(lyrNumber).Replace("\", "_").Replace("/", "_") & ".png"
                winSlice.psdTemp.Load(tmppath & lyrNumber & "-" & lyrName)
                winSlice.psdTemp.Update()
                graphic.DrawImage(winSlice.psdTemp.Image, New Point(winImage.AxImageViewer1.PSDGetLayerLeft(lyrNumber), winImage.AxImageViewer1.PSDGetLayerTop(lyrNumber)))
            End If
        Next
        Form1.PictureBox1.Image = winSlice.psdComposite.Image
        ' The picture box is sized to the composite at 1x, whatever zoom was in effect.
        Form1.PictureBox1.Height = winSlice.psdComposite.Image.Height
        Form1.PictureBox1.Width = winSlice.psdComposite.Image.Width
        winImage.PictureBox1.Image = Form1.PictureBox1.Image
        graphic.Dispose()
        If Not IsNothing(oldComposite) Then oldComposite.Dispose()

    End Sub


    ''' <summary>
    ''' Dialog-driven load: a PSD goes to both image components and is split into layers, while any
    ''' other file is loaded straight into the picture boxes and the layer grid is emptied.
    ''' Afterwards a matching .slice file may be offered, and the image's folder becomes the start
    ''' folder of the save and slice-open dialogs.
    ''' </summary>
    Sub loadImage()
        If Form1.OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        Dim imgFilename As String = Form1.OpenFileDialog1.FileName

        If imgFilename = Nothing Then
            Exit Sub

        Else
            If LCase(imgFilename).EndsWith(".psd") Then
                ' The viewer renders, saves and names the layers and gives their offsets; the
                ' processor gives the layer count and the names drawPSDImage reads.
                Form1.imageProcessor.FileName = imgFilename
                Form1.imageProcessor.View = 12
                Form1.imageProcessor.SetBackgroundColor(RGB(255, 255, 255))
                winImage.AxImageViewer1.FileName = imgFilename
                Form1.PictureBox1.Image = Form1.imageProcessor.Copy2PictureBox
                winImage.PictureBox1.Image = Form1.imageProcessor.Copy2PictureBox
                Form1.PictureBox1.Width = winImage.PictureBox1.Image.Width
                Form1.PictureBox1.Height = winImage.PictureBox1.Image.Height
                Form1.SuperGridControl1.PrimaryGrid.Rows.Clear()
                getlayerslist()
            Else
                winImage.PictureBox1.Load(imgFilename)
                Form1.PictureBox1.Image = winImage.PictureBox1.Image
                Form1.PictureBox1.Width = Form1.PictureBox1.Image.Width
                Form1.PictureBox1.Height = Form1.PictureBox1.Image.Height
                Form1.SuperGridControl1.PrimaryGrid.Rows.Clear()
                ' Clearing the processor's file name marks the current image as not a PSD.
                Form1.imageProcessor.FileName = ""
            End If
            ' The full image path kept in Tag is what saveSliceLayout uses to suggest "<image
            ' name>.slice".
            Form1.PictureBox1.Tag = imgFilename
            ' The sidecar file is the image path plus ".slice", so "C:\web\home.psd" pairs with
            ' "C:\web\home.psd.slice".
            If System.IO.File.Exists(imgFilename & ".slice") = True Then
                Dim response As Integer = MsgBox("A Slice Layout file for the selected image exists, would you like to load the slice layout?", vbYesNo, "Web Slicer - Slice File linked")

                If response = vbYes Then
                    loadSliceLayout(imgFilename & ".slice")
                End If
            End If

            ' Keeps everything up to and including the last backslash: "C:\web\home.psd" gives
            ' "C:\web\", and a path with no backslash gives "".
            imgFilename = Mid(imgFilename, 1, InStrRev(imgFilename, "\"))
            Form1.SaveFileDialog1.InitialDirectory = imgFilename
            Form1.OpenFileDialog2.InitialDirectory = imgFilename
        End If
    End Sub

    ''' <summary>
    ''' Same load as the dialog version for a given path, but it first rejects anything not ending
    ''' in .psd, .jpg, .tif, .bmp or .png (case-insensitive), and for a PSD it sets no view mode or
    ''' background colour.
    ''' </summary>
    Sub loadImage(ByVal filename As String)

        ' In VB an empty string equals Nothing, so both an empty and a Nothing path do nothing.
        If filename = Nothing Then

        Else
            If LCase(filename).EndsWith(".psd") = False And LCase(filename).EndsWith(".jpg") = False And LCase(filename).EndsWith(".tif") = False And LCase(filename).EndsWith(".bmp") = False And LCase(filename).EndsWith(".png") = False Then
                MsgBox("Unsupported file format")
                Exit Sub
            End If

            If LCase(filename).EndsWith(".psd") Then
                Form1.imageProcessor.FileName = filename
                winImage.AxImageViewer1.FileName = filename
                Form1.PictureBox1.Image = Form1.imageProcessor.Copy2PictureBox
                winImage.PictureBox1.Image = Form1.imageProcessor.Copy2PictureBox
                Form1.PictureBox1.Width = winImage.PictureBox1.Image.Width
                Form1.PictureBox1.Height = winImage.PictureBox1.Image.Height
                Form1.SuperGridControl1.PrimaryGrid.Rows.Clear()
                getlayerslist()
            Else
                winImage.PictureBox1.Load(filename)
                Form1.PictureBox1.Image = winImage.PictureBox1.Image
                Form1.PictureBox1.Width = Form1.PictureBox1.Image.Width
                Form1.PictureBox1.Height = Form1.PictureBox1.Image.Height
                Form1.SuperGridControl1.PrimaryGrid.Rows.Clear()
                Form1.imageProcessor.FileName = ""
            End If
            Form1.PictureBox1.Tag = filename
            If System.IO.File.Exists(filename & ".slice") = True Then
                Dim response As Integer = MsgBox("A Slice Layout file for the selected image exists, would you like to load the slice layout?", vbYesNo, "Web Slicer - Slice File linked")

                If response = vbYes Then
                    loadSliceLayout(filename & ".slice")
                End If
            End If

            filename = Mid(filename, 1, InStrRev(filename, "\"))
            Form1.SaveFileDialog1.InitialDirectory = filename
            Form1.OpenFileDialog2.InitialDirectory = filename
        End If
    End Sub

    ''' <summary>
    ''' Replaces all slices with those read from a .slice file, where each non-blank line is
    ''' "details#SliceParams#X|Y|W|H" and becomes indexes 1..n of the parallel arrays; sliceFilename
    ''' is set first so later saves go back to this file.
    ''' </summary>
    Sub loadSliceLayout(Optional ByVal fname As String = "")
        Dim currentLine As String
        Dim linesArray() As String
        Dim reader As System.IO.StreamReader

        If fname = "" Then
            Form1.OpenFileDialog2.FileName = ""
            Form1.OpenFileDialog2.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so the current layout and sliceFilename
            ' stay.
            If Form1.OpenFileDialog2.FileName = "" Then
                Exit Sub
            End If
            sliceFilename = Form1.OpenFileDialog2.FileName
        Else
            sliceFilename = fname
        End If

        reader = New System.IO.StreamReader(sliceFilename)
        currentLine = reader.ReadToEnd()
        reader.Close()
        ' Lines are split on line feed only; blank lines and a final empty entry are skipped below
        ' by the Trim test.
        linesArray = Split(currentLine, Chr(10))

        ' The arrays are emptied before parsing, so an early exit or a throw part way leaves only
        ' the slices read so far.
        Form1.SliceAreas = New Rectangle(-1) {}
        Form1.SliceDetails = New String(-1) {}
        Form1.sliceCount = 0
        Form1.activeSlice = 0

        ' A text with no line feed splits into one element and is reported as empty, with the
        ' slices already cleared.
        If UBound(linesArray) = 0 Then
            MsgBox("Slice Layout file contained not slices")
            Exit Sub
        End If

        For Each sLine As String In linesArray
            If Trim(sLine) <> "" Then
                ' A non-blank line without the marker has no lineDetails(1), and a non-number
                ' among the coordinates makes CInt fail; either one throws with a partial layout
                ' loaded.
                Dim lineDetails() As String = Split(sLine, "#SliceParams#")
                Form1.sliceCount += 1

                ' ReDim to sliceCount leaves slot 0 unused, so slice k sits at index k in both
                ' arrays.
                ReDim Preserve Form1.SliceAreas(Form1.sliceCount)
                ReDim Preserve Form1.SliceDetails(Form1.sliceCount)
                Form1.SliceDetails(Form1.sliceCount) = lineDetails(0)
                Dim tmpstr As String() = Split(lineDetails(1), "|")

                ' Values are stored as written: "hero|Jpeg|85#SliceParams#0|0|99|49" is a 100x50
                ' slice at the origin, because Width and Height hold size minus one.
                Form1.SliceAreas(Form1.sliceCount).X = CInt(tmpstr(0))
                Form1.SliceAreas(Form1.sliceCount).Y = CInt(tmpstr(1))
                Form1.SliceAreas(Form1.sliceCount).Width = CInt(tmpstr(2))
                Form1.SliceAreas(Form1.sliceCount).Height = CInt(tmpstr(3))
            End If
        Next

        Form1.PictureBox1.Invalidate()

        updateSliceList()
        Form1.Text = "Web Slicer - " & sliceFilename
    End Sub

    ''' <summary>
    ''' Writes one line for each slot 1..UBound whose details are non-empty, in the format
    ''' loadSliceLayout reads, then marks the state saved; it asks for a file name only when none is
    ''' linked yet.
    ''' </summary>
    Sub saveSliceLayout()
        If IsNothing(winImage.PictureBox1.Image) Then
            Exit Sub
        End If

        Dim writer As System.IO.StreamWriter

        If sliceFilename = "" Then
            ' Takes the last path segment of the image path in Tag, so "C:\web\home.psd" suggests
            ' "home.psd.slice".
            Dim tmpstr() As String = Split(Form1.PictureBox1.Tag, "\")
            Form1.SaveFileDialog1.FileName = tmpstr(UBound(tmpstr)) & ".slice"
            Dim response As DialogResult = Form1.SaveFileDialog1.ShowDialog()
            If response = DialogResult.Cancel Then
                Exit Sub
            Else
                sliceFilename = Form1.SaveFileDialog1.FileName
            End If
        End If

        ' The StreamWriter overwrites any existing file.
        writer = New System.IO.StreamWriter(sliceFilename)

        For f As Integer = 1 To UBound(Form1.SliceAreas)
            ' Slots with empty details are left out, so the slices that remain are numbered
            ' consecutively on the next load.
            If Form1.SliceDetails(f) <> "" Then
                writer.WriteLine(Form1.SliceDetails(f) & "#SliceParams#" & Form1.SliceAreas(f).X & "|" & Form1.SliceAreas(f).Y & "|" & Form1.SliceAreas(f).Width & "|" & Form1.SliceAreas(f).Height)
            End If
        Next

        writer.Close()
        Form1.saveState = True
    End Sub

    ''' <summary>
    ''' Crops one slice from the unscaled image and saves it in its own format under exportPath;
    ''' with recursive = 1 it then calls itself for the next index until it passes sliceCount, and
    ''' offers to open the folder.
    ''' </summary>
    Sub exportSlices(Optional ByVal sliceNum As Integer = 0, Optional ByVal exportPath As String = "", Optional ByVal recursive As Integer = 0)
        ' No export happens while a slice is being dragged, so a half-moved rectangle is never
        ' written.
        If Form1.SliceMouseDown = True Then
            Exit Sub
        End If

        ' Only the first call asks for a folder; recursive calls pass it on.
        If exportPath = "" Then
            Dim response As DialogResult = Form1.FolderBrowserDialog1.ShowDialog()
            If response = DialogResult.Cancel Then
                Exit Sub
            Else
                exportPath = Form1.FolderBrowserDialog1.SelectedPath
            End If
        End If

        ' sliceProps holds the name, the format and the compression value, in that order.
        Dim sliceProps() As String = Split(Form1.SliceDetails(sliceNum), "|")
        Dim layoutGF As Graphics

        winSlice.PictureBox1.BackColor = Color.Transparent
        winSlice.PictureBox1.BackgroundImage = Nothing

        layoutGF = winSlice.PictureBox1.CreateGraphics
        layoutGF.Dispose()
        ' The crop size adds 1 because the stored Width and Height are one less than the pixel
        ' size.
        winSlice.PictureBox1.Image = ImageProcessing.CropBitmap(winImage.PictureBox1.Image, Form1.SliceAreas(sliceNum).X, Form1.SliceAreas(sliceNum).Y, Form1.SliceAreas(sliceNum).Width + 1, Form1.SliceAreas(sliceNum).Height + 1)

        ' Format strings must match exactly; any other value writes no file for this slice, but
        ' recursion still continues.
        If sliceProps(1) = "Jpeg" Then
            ' For Jpeg, the third field, such as "85", is passed as the quality.
            ImageProcessing.SaveJpeg(slicePath(exportPath, sliceProps(0), ".jpg"), winSlice.PictureBox1.Image, CLng(sliceProps(2)))
        End If

        If sliceProps(1) = "GIF" Then
            Dim img As Bitmap
            ' The colour count is reduced by one before it reaches the quantizer: "256" gives 255
            ' and "16" gives 15.
            Dim oq As New ImageManipulation.OctreeQuantizer(CInt(CDbl(sliceProps(2)) - 1), 8)
            img = oq.Quantize(winSlice.PictureBox1.Image)
            img.Save(slicePath(exportPath, sliceProps(0), ".gif"), Imaging.ImageFormat.Gif)
            img.Dispose()
        End If

        If sliceProps(1) = "PNG 8Bit" Then
            Dim img As Bitmap
            Dim oq As New ImageManipulation.OctreeQuantizer(255, 8)
            img = oq.Quantize(winSlice.PictureBox1.Image)
            img.Save(slicePath(exportPath, sliceProps(0), ".png"), Imaging.ImageFormat.Png)
            img.Dispose()
        End If

        If sliceProps(1) = "PNG 24Bit" Then
            winSlice.PictureBox1.Image.Save(slicePath(exportPath, sliceProps(0), ".png"), Imaging.ImageFormat.Png)
        End If

        ' Each exported slice adds one nested call, so the recursion depth equals the number of
        ' slices.
        If recursive = 1 Then
            sliceNum += 1

            If sliceNum > Form1.sliceCount Then
                Dim response As Integer = MsgBox("Slices exported successfully. Open export folder?", vbYesNo, "Web Slicer")

                If response = vbYes Then
                    Process.Start(exportPath)
                End If
            Else
                exportSlices(sliceNum, exportPath, 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds folder\name+ext as a full path and throws IOException unless it still lies inside
    ''' folder: "C:\out" with "..\a" and ".jpg" resolves to "C:\a.jpg", which does not start with
    ''' "C:\out\".
    ''' </summary>
    Private Function slicePath(ByVal folder As String, ByVal name As String, ByVal ext As String) As String
        ' Ending the base with exactly one separator stops a sibling folder such as "C:\output"
        ' from matching "C:\out".
        Dim baseDir As String = System.IO.Path.GetFullPath(folder).TrimEnd(System.IO.Path.DirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
        Dim target As String = System.IO.Path.GetFullPath(folder & System.IO.Path.DirectorySeparatorChar & name & ext)
        If Not target.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) Then
            Throw New System.IO.IOException("Slice name does not form a file name inside the export folder: " & name)
        End If
        Return target
    End Function

    ''' <summary>
    ''' Loads slice slc into the properties panel, or disables the panel for 0; an empty compression
    ''' field shows the default from preferences, and the size shown is the stored size plus one,
    ''' capped to the picture box.
    ''' </summary>
    Sub updateProperties(ByVal slc As Integer)
        If slc = 0 Then
            Form1.WndSliceProperties1.TableLayoutPanel1.Enabled = False
        Else
            Form1.WndSliceProperties1.TableLayoutPanel1.Enabled = True
            Dim sliceProps() As String = Split(Form1.SliceDetails(slc), "|")

            With Form1.WndSliceProperties1
                .txtSliceName.Text = sliceProps(0)
                .cboSliceType.Text = sliceProps(1)

                ' PNG 8Bit matches none of these branches, so the compression box keeps its
                ' previous text and enabled state.
                If sliceProps(1) = "PNG 24Bit" Then
                    .cboSliceCompression.Text = 100
                    .cboSliceCompression.Enabled = False
                End If

                If sliceProps(1) = "Jpeg" Then
                    If sliceProps(2) = "" Then sliceProps(2) = preferences.cboDefaultJpegCompression.Text
                    .cboSliceCompression.Text = sliceProps(2)
                    .cboSliceCompression.Enabled = True
                End If

                If sliceProps(1) = "GIF" Then
                    If sliceProps(2) = "" Then sliceProps(2) = preferences.cboDefaultGIFColors.Text
                    .cboSliceCompression.Text = sliceProps(2)
                    .cboSliceCompression.Enabled = True
                End If

                ' Negative positions show as 0, but the stored rectangle does not change.
                .numSliceX.Value = Math.Max(Form1.SliceAreas(slc).X, 0)
                .numSliceY.Value = Math.Max(Form1.SliceAreas(slc).Y, 0)
                ' Unlike X and Y, a width or height below 1 is written back into SliceAreas.
                If Form1.SliceAreas(slc).Width < 1 Then Form1.SliceAreas(slc).Width = 1
                If Form1.SliceAreas(slc).Height < 1 Then Form1.SliceAreas(slc).Height = 1
                .numSliceWidth.Value = Math.Min(Form1.SliceAreas(slc).Width + 1, Form1.PictureBox1.Width)
                .numSliceHeight.Value = Math.Min(Form1.SliceAreas(slc).Height + 1, Form1.PictureBox1.Height)
            End With
            Form1.WndSliceProperties1.Update()
        End If
    End Sub

    ''' <summary>
    ''' Matches on "name|", so "logo" does not match "logo2|Jpeg|85"; the first match wins, and when
    ''' none matches the function ends without Return and yields 0.
    ''' </summary>
    Function getSliceID(ByVal selected As String) As Integer
        For i As Integer = 1 To Form1.sliceCount
            If Form1.SliceDetails(i).StartsWith(selected & "|") Then
                Return i
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns nm, or nm with "_" and the smallest free number added, so that no slice other than the
    ''' active one has that name.
    ''' </summary>
    Function verifyName(nm As String) As String
        ' newName is rebuilt from nm each round, so with "btn" and "btn_1" taken the result is
        ' "btn_2", never "btn_1_1".
        Dim newName As String = nm
        Dim suffix As Integer = 0
        Dim taken As Boolean = True
        Do While taken
            taken = False
            For i As Integer = 1 To UBound(Form1.SliceDetails)
                ' Appending "|" before splitting makes element 0 exist even for an empty or
                ' Nothing entry.
                If i <> Form1.activeSlice AndAlso Split(Form1.SliceDetails(i) & "|", "|")(0) = newName Then taken = True
            Next
            If taken Then
                suffix += 1
                newName = nm & "_" & suffix
            End If
        Loop
        Return newName
    End Function

    ''' <summary>
    ''' Refills the slice list from the arrays, skipping empty rectangles, and reselects the item
    ''' for activeSlice; each item's Tag holds "index¬details#SliceParams#X|Y|W|H" with W and H
    ''' already plus one.
    ''' </summary>
    Sub updateSliceList()
        If IsNothing(Form1.SliceAreas) Then
            Exit Sub
        End If

        Form1.WndSliceLayout1.lstSlices.Items.Clear()

        For f As Integer = 1 To UBound(Form1.SliceAreas)
            ' Comparing with Nothing tests against an all-zero Rectangle, so a slot left at its
            ' default value is skipped.
            If Form1.SliceAreas(f) <> Nothing Then
                Dim sliceDetails() As String = Split(Form1.SliceDetails(f), "|")
                Dim lvItem As ListViewItem

                lvItem = Form1.WndSliceLayout1.lstSlices.Items.Add(sliceDetails(0))
                lvItem.SubItems.Add(sliceDetails(1))
                ' Sizes are shown in pixels, which is the stored value plus one.
                lvItem.SubItems.Add(Form1.SliceAreas(f).Width + 1)
                lvItem.SubItems.Add(Form1.SliceAreas(f).Height + 1)
                lvItem.Tag = f & "¬" & Form1.SliceDetails(f) & "#SliceParams#" & Form1.SliceAreas(f).X & "|" & Form1.SliceAreas(f).Y & "|" & Form1.SliceAreas(f).Width + 1 & "|" & Form1.SliceAreas(f).Height + 1
            End If

        Next

        Dim slct As String
        For f As Integer = 0 To Form1.WndSliceLayout1.lstSlices.Items.Count - 1
            slct = Form1.WndSliceLayout1.lstSlices.Items(f).Tag

            ' Matches on "¬" plus the full details string, and Exit For stops at the first item
            ' built from the active slot's details.
            If slct.Contains("¬" & Form1.SliceDetails(Form1.activeSlice)) Then
                Form1.WndSliceLayout1.lstSlices.Items(f).Selected = True
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' With dontask = 0 it asks first, then clears and refreshes the list and canvas; any other
    ''' value clears silently and leaves refreshing to the caller.
    ''' </summary>
    Sub ClearAllSlices(Optional ByVal dontask As Integer = 0)
        If dontask = 0 Then
            Dim response As Integer = MsgBox("Are you sure you want to remove all slices?", MsgBoxStyle.YesNo, "Web Slicer")

            If response = vbYes Then
                Form1.SliceAreas = New Rectangle(-1) {}
                Form1.SliceDetails = New String(-1) {}
                Form1.sliceCount = 0
                Form1.activeSlice = 0
                updateSliceList()
                Form1.PictureBox1.Invalidate()
            End If
        Else
            Form1.SliceAreas = New Rectangle(-1) {}
            Form1.SliceDetails = New String(-1) {}
            Form1.sliceCount = 0
            Form1.activeSlice = 0
        End If
    End Sub

    ''' <summary>
    ''' FileInfo.Length throws FileNotFoundException when the file is missing.
    ''' </summary>
    Function GetFileSize(ByVal MyFilePath As String) As Long
        Dim MyFileSize As New System.IO.FileInfo(MyFilePath)
        GetFileSize = MyFileSize.Length
    End Function

    ''' <summary>
    ''' FileInfo.Delete does nothing when the file is missing.
    ''' </summary>
    Sub DeleteFile(ByVal MyFilePath As String)
        Dim DelFile As New System.IO.FileInfo(MyFilePath)
        DelFile.Delete()
    End Sub

    ''' <summary>
    ''' Refills the compression choices: "jpeg" gives qualities 100 down to 1 and "gif" gives five
    ''' colour counts; any other value, including different letter case, leaves the list empty.
    ''' </summary>
    Sub setCompression(ByVal ftype As String)
        Form1.WndSliceProperties1.cboSliceCompression.Items.Clear()

        If ftype = "jpeg" Then
            For x As Integer = 100 To 1 Step -1
                Form1.WndSliceProperties1.cboSliceCompression.Items.Add(CStr(x))
            Next
        End If

        If ftype = "gif" Then
            Form1.WndSliceProperties1.cboSliceCompression.Items.Add("16")
            Form1.WndSliceProperties1.cboSliceCompression.Items.Add("32")
            Form1.WndSliceProperties1.cboSliceCompression.Items.Add("64")
            Form1.WndSliceProperties1.cboSliceCompression.Items.Add("128")
            Form1.WndSliceProperties1.cboSliceCompression.Items.Add("256")
        End If
    End Sub
    ''' <summary>
    ''' Always scales the unscaled image in winImage.PictureBox1 rather than the displayed one, so
    ''' repeated zooms never compound.
    ''' </summary>
    Sub ZoomImage(ByVal Image As Image, ByVal ZoomFactor As Double)
        If IsNothing(winImage.PictureBox1.Image) Then
            ZoomFactor = 1
            Exit Sub
        End If

        ' ZoomFactor 1.5 shows "150%" and turns a 400x300 image into 600x450.
        Form1.txtZoomFactor.Text = CStr(ZoomFactor * 100) & "%"
        Dim OriginalImage As Image = winImage.PictureBox1.Image
        Dim ZoomImage As New Bitmap( _
           System.Convert.ToInt32(OriginalImage.Width * _
              ZoomFactor), _
           System.Convert.ToInt32(OriginalImage.Height * _
              ZoomFactor))
        Dim G As Graphics = Graphics.FromImage(ZoomImage)
        Dim oRect As New Rectangle( _
           0, 0, OriginalImage.Width, _
           OriginalImage.Height)
        Dim zRect As New Rectangle( _
           0, 0, System.Convert.ToInt32( _
              OriginalImage.Width * ZoomFactor), _
           System.Convert.ToInt32( _
              OriginalImage.Height * ZoomFactor))

        ' Nearest neighbour keeps each source pixel a solid block instead of blending it with its
        ' neighbours.
        G.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor

        G.DrawImage(OriginalImage, zRect, oRect, _
           GraphicsUnit.Pixel)
        G.Dispose()
        Dim OldImage As Image = Form1.PictureBox1.Image
        Form1.PictureBox1.Image = Nothing

        Form1.PictureBox1.Image = ZoomImage
        ' The original is shared with winImage.PictureBox1, so only an earlier zoomed copy is
        ' disposed.
        If Not IsNothing(OldImage) AndAlso OldImage IsNot OriginalImage Then OldImage.Dispose()
        Form1.PictureBox1.Width = ZoomImage.Width
        Form1.PictureBox1.Height = ZoomImage.Height

    End Sub

    ''' <summary>
    ''' Draws a 20x20 pixel area around the cursor into the magnifier at 150x150 (7.5x) and marks
    ''' the centre in cyan: each flag equal to -1 (VB True) draws one guide line, and all four at 0
    ''' draw a small centre box.
    ''' </summary>
    Sub drawMagnificationWindow(ByVal drawRight As Integer, ByVal drawLeft As Integer, ByVal drawUp As Integer, ByVal drawDown As Integer, ByVal locx As Integer, ByVal locy As Integer)
        Dim ZoomImage As New Bitmap(150, 150)
        Dim G As Graphics = Graphics.FromImage(ZoomImage)
        Dim oRect As New Rectangle(0, 0, 150, 150)
        ' Cursor coordinates are divided by zoomFactor to get image pixels, then shifted back 10
        ' to centre the area, so locx 200 at zoomFactor 2 starts the area at image x 90.
        Dim zRect As New Rectangle(locx / zoomFactor - 10, locy / zoomFactor - 10, 20, 20)

        G.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
        G.DrawImage(winImage.PictureBox1.Image, oRect, zRect, GraphicsUnit.Pixel)

        Dim myPen As New Pen(Color.Cyan)
        If drawRight = -1 Then
            ' Lines at 72 and 78 sit on either side of the centre at 75 in the 150-pixel view.
            G.DrawLine(myPen, 78, 0, 78, 150)
        End If
        If drawLeft = -1 Then
            G.DrawLine(myPen, 72, 0, 72, 150)
        End If
        If drawUp = -1 Then
            G.DrawLine(myPen, 0, 72, 150, 72)
        End If
        If drawDown = -1 Then
            G.DrawLine(myPen, 0, 78, 150, 78)
        End If
        If drawUp = 0 And drawDown = 0 And drawLeft = 0 And drawRight = 0 Then
            G.DrawRectangle(myPen, New Rectangle(72, 72, 6, 6))
        End If

        myPen.Dispose()
        G.Dispose()

        ' The previous bitmap is disposed only after it is replaced, so the box never shows a
        ' disposed image.
        Dim OldImage As Image = Form1.WndMagnifier1.picMagnified.Image
        Form1.WndMagnifier1.picMagnified.Image = ZoomImage
        If Not IsNothing(OldImage) Then OldImage.Dispose()
    End Sub

    ''' <summary>
    ''' Moves slice f fully inside the picture box without resizing it; the largest X is box width
    ''' minus Width minus 1, so a 500-wide box with Width 99 (100 pixels) allows X up to 400.
    ''' </summary>
    Sub verifySliceLocation(ByVal f As Integer)
        If Form1.SliceAreas(f).X < 0 Then
            Form1.SliceAreas(f).X = 0
        End If
        If Form1.SliceAreas(f).Y < 0 Then
            Form1.SliceAreas(f).Y = 0
        End If
        ' The right and bottom limits are checked after the zero limits, so a slice wider than the
        ' box ends up with a negative X.
        If Form1.SliceAreas(f).X > Form1.PictureBox1.Width - Form1.SliceAreas(f).Width - 1 Then
            Form1.SliceAreas(f).X = Form1.PictureBox1.Width - Form1.SliceAreas(f).Width - 1
        End If
        If Form1.SliceAreas(f).Y > Form1.PictureBox1.Height - Form1.SliceAreas(f).Height - 1 Then
            Form1.SliceAreas(f).Y = Form1.PictureBox1.Height - Form1.SliceAreas(f).Height - 1
        End If
    End Sub

End Module
