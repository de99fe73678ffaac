' Main window of an image slicer: the user opens an image, draws rectangles (slices) over it, and
' gives each slice a name, an output format and a quality or colour setting. A drag runs through
' three handlers: MouseDown records the anchor point and sets SliceMouseDown; MouseMove creates,
' resizes or moves the active slice in SliceAreas; MouseUp clears every drag flag and refreshes
' the slice list. Paint draws the slices, scaled by zoomFactor, over the picture. Slice geometry
' and details live in two parallel 1-based arrays, with sliceCount and activeSlice indexing into
' them. The form also accepts files dropped from the shell, zooms from 1 to 5 with editing only at
' 1, and on close offers to save, stores settings and the UI layout, and deletes temp files.
Imports System.IO
Imports DevComponents.DotNetBar.SuperGrid

Public Class Form1
    Inherits System.Windows.Forms.Form
    Implements System.Windows.Forms.IMessageFilter

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The message filter lets PreFilterMessage see WM_DROPFILES before normal dispatch, and
        ' DragAcceptFiles tells the shell that this window takes dropped files. Reading Me.Handle
        ' here forces the window handle to exist before it is registered.
        Application.AddMessageFilter(Me)
        DragAcceptFiles(Me.Handle, True)

    End Sub

    ''' <summary>
    ''' During a top or left resize, holds the edge that must stay fixed (the slice's Bottom or
    ''' Right). MouseUp resets it to 0.
    ''' </summary>
    Public drawTemp As Integer = 0

    ''' <summary>
    ''' Anchor of the current drag, set on MouseDown. RectangleFromPoints pairs it with the live
    ''' mouse position while a new slice is being drawn.
    ''' </summary>
    Private m_Start As Point

    ''' <summary>
    ''' Builds a rectangle from two opposite corners, whatever direction the drag went. For example,
    ''' (50,40) and (20,70) give left 20, top 40, width 30, height 30. Width and height are never
    ''' negative.
    ''' </summary>
    Private Function RectangleFromPoints(ByVal p1 As Point, ByVal p2 As Point) As Rectangle
        Dim left As Integer
        If p1.X <= p2.X Then
            left = p1.X
        Else
            left = p2.X
        End If

        Dim top As Integer
        If p1.Y <= p2.Y Then
            top = p1.Y
        Else
            top = p2.Y
        End If

        Return New Rectangle(left, top, Math.Abs(p1.X - p2.X), Math.Abs(p1.Y - p2.Y))
    End Function

    Private Sub PictureBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        ' With no image loaded there are no slices to pick, so the click is ignored.
        If IsNothing(PictureBox1.Image) Then
            Exit Sub
        End If

        activeSlice = 0
        ' Hit-tests in zoomed screen coordinates, with all edges inclusive. The lowest-numbered
        ' slice that contains the point wins. If nothing is hit, activeSlice stays 0 and the
        ' properties panel is not updated.
        For i As Integer = 1 To sliceCount
            If e.Location.X >= (SliceAreas(i).X * zoomFactor) _
                And e.Location.X <= ((SliceAreas(i).X * zoomFactor) + (SliceAreas(i).Width * zoomFactor)) _
                And e.Location.Y >= (SliceAreas(i).Y * zoomFactor) _
                And e.Location.Y <= ((SliceAreas(i).Y * zoomFactor) + (SliceAreas(i).Height * zoomFactor)) Then
                activeSlice = i
                updateProperties(activeSlice)
                Exit For
            End If
        Next

        PictureBox1.Invalidate()
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        If IsNothing(PictureBox1.Image) Then
            Exit Sub
        End If

        ' Ends the drag: every mode flag, the move offsets and drawTemp are cleared, so the next
        ' MouseDown starts clean.
        SliceMouseDown = False
        drawNew = False
        drawingNew = False
        Me.Cursor = Cursors.Default
        LeftSet = False
        TopSet = False
        drawDown = False
        drawUp = False
        drawLeft = False
        drawRight = False
        drawTemp = 0
        statActiveRect.Text = ""
        slicePreview(False)
        updateSliceList()

        ' The revert preference is checked first. When it unchecks New Slice, the next test leaves
        ' drawNew False; otherwise drawNew is turned back on so the next drag creates another
        ' slice.
        If preferences.cboDrawingMode.Text = "Revert to Pointer after drawing slice" Then
            btnNewSlice.CheckState = CheckState.Unchecked
            btnPointer.CheckState = CheckState.Checked
            drawNew = False
        End If

        If btnNewSlice.CheckState = CheckState.Checked Then
            drawNew = True
        End If
    End Sub

    'Picturebox1 - Paint
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        If IsNothing(PictureBox1.Image) Then
            Exit Sub
        End If

        ' Fill colours are translucent (alpha 65) and outline colours nearly opaque (alpha 200).
        ' The brush and pen are recoloured for each slice rather than recreated.
        Dim sb As New SolidBrush(Color.FromArgb(65, Color.Yellow))
        Dim sb2 As New SolidBrush(Color.FromArgb(200, Color.Black))
        Dim p As New Pen(Color.FromArgb(200, Color.Yellow), 1)
        Dim sub1 As Integer = 0

        Dim fnt As New Font("Arial", 7)
        Dim slicetype As String = ""

        ' Slices are numbered from 1, so slot 0 of both arrays is never drawn.
        For i As Integer = 1 To sliceCount
            ' Slots still holding an empty Rectangle, or no details yet (a message box shown while a
            ' slice is being added can let a paint in), are skipped.
            If SliceAreas(i) <> Nothing And SliceDetails(i) <> Nothing Then
                ' The format is found by searching for a pipe-delimited token in the details
                ' string. The active slice is then drawn green whatever its format.
                If InStr(SliceDetails(i), "|Jpeg|") <> 0 Then
                    sb.Color = Color.FromArgb(65, Color.DarkMagenta)
                    p.Color = Color.FromArgb(200, Color.DarkMagenta)
                    slicetype = "Jpeg"
                End If

                If InStr(SliceDetails(i), "|GIF|") <> 0 Then
                    sb.Color = Color.FromArgb(65, Color.Cyan)
                    p.Color = Color.FromArgb(200, Color.Cyan)
                    slicetype = "GIF"
                End If

                If InStr(SliceDetails(i), "|PNG 8Bit|") <> 0 Then
                    sb.Color = Color.FromArgb(65, Color.Aquamarine)
                    p.Color = Color.FromArgb(200, Color.Aquamarine)
                    slicetype = "PNG8"
                End If

                If InStr(SliceDetails(i), "|PNG 24Bit|") <> 0 Then
                    sb.Color = Color.FromArgb(65, Color.Coral)
                    p.Color = Color.FromArgb(200, Color.Coral)
                    slicetype = "PNG24"
                End If

                If activeSlice = i Then
                    sb.Color = Color.FromArgb(65, Color.Green)
                    p.Color = Color.FromArgb(200, Color.Green)

                    ' The eight-by-eight resize handles are drawn only at zoom 1, which is also
                    ' the only zoom at which MouseMove edits slices. Each handle is centred on the
                    ' middle of one edge. For a slice at X 10 with width 40, the top handle's left
                    ' side is 10 + 20 - 4 = 26.
                    If zoomFactor = 1 Then
                        e.Graphics.DrawRectangle(p, New Rectangle(SliceAreas(i).X * zoomFactor - 4, SliceAreas(i).Y * zoomFactor + (((SliceAreas(i).Height * zoomFactor)) / 2) - 4, 8, 8))
                        e.Graphics.DrawRectangle(p, New Rectangle(SliceAreas(i).Width * zoomFactor + SliceAreas(i).X * zoomFactor - 4, SliceAreas(i).Y * zoomFactor + (((SliceAreas(i).Height * zoomFactor)) / 2) - 4, 8, 8))
                        e.Graphics.DrawRectangle(p, New Rectangle(SliceAreas(i).X * zoomFactor + (((SliceAreas(i).Width * zoomFactor)) / 2) - 4, SliceAreas(i).Y * zoomFactor - 4, 8, 8))
                        e.Graphics.DrawRectangle(p, New Rectangle(SliceAreas(i).X * zoomFactor + (((SliceAreas(i).Width * zoomFactor)) / 2) - 4, ((SliceAreas(i).Height * zoomFactor)) + SliceAreas(i).Y * zoomFactor - 4, 8, 8))
                    End If
                End If

                ' The label is the slice name, meaning the text before the first pipe, followed by
                ' the format name chosen above.
                e.Graphics.DrawString(Mid(SliceDetails(i), 1, InStr(SliceDetails(i), "|") - 1) & " - " & slicetype, fnt, sb2, New Point(SliceAreas(i).X * zoomFactor + 2, SliceAreas(i).Y * zoomFactor + 2))

                ' At zoom 1, one pixel is taken off the size, so the outline covers exactly the
                ' slice's pixels.
                If zoomFactor = 1 Then
                    sub1 = 1
                Else
                    sub1 = 0
                End If

                ' The extra zoomFactor added to the size and the (zoomFactor - 1) taken off the
                ' position widen the box around the scaled pixels. At zoom 1 with width 20: x = X
                ' and width = (20-1)*1 + 1 = 20. At zoom 2 with X 10 and width 20: x = 19 and
                ' width = 20*2 + 2 = 42.
                e.Graphics.FillRectangle(sb, SliceAreas(i).X * zoomFactor - (zoomFactor - 1), SliceAreas(i).Y * zoomFactor - (zoomFactor - 1), (SliceAreas(i).Width - sub1) * zoomFactor + ((zoomFactor * 2) - zoomFactor), (SliceAreas(i).Height - sub1) * zoomFactor + ((zoomFactor * 2) - zoomFactor))
                e.Graphics.DrawRectangle(p, SliceAreas(i).X * zoomFactor - (zoomFactor - 1), SliceAreas(i).Y * zoomFactor - (zoomFactor - 1), (SliceAreas(i).Width - sub1) * zoomFactor + ((zoomFactor * 2) - zoomFactor), (SliceAreas(i).Height - sub1) * zoomFactor + ((zoomFactor * 2) - zoomFactor))
            End If
        Next

        sb.Dispose()
        sb2.Dispose()
        p.Dispose()
        fnt.Dispose()
        ' The magnifier is drawn last, from the resize flags and the cursor position that
        ' MouseMove stored.
        drawMagnificationWindow(drawRight, drawLeft, drawUp, drawDown, mouseX, mouseY)

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        drawNew = True
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown

        If IsNothing(PictureBox1.Image) Then
            Exit Sub
        End If

        ' The start point is in picture-box coordinates. Slice coordinates match it only at zoom
        ' 1.
        m_Start = e.Location
        If btnNewSlice.CheckState = CheckState.Checked Then
            Me.Cursor = Cursors.Cross
        End If

        SliceMouseDown = True
    End Sub


    ''' <summary>
    ''' Resize modes. Each one latches once the button is down inside its edge band, and stays on
    ''' until MouseUp. That way a fast drag keeps resizing even after the cursor leaves the
    ''' five-pixel band.
    ''' </summary>
    Public drawDown As Boolean = False
    Public drawUp As Boolean = False
    Public drawLeft As Boolean = False
    Public drawRight As Boolean = False
    ''' <summary>
    ''' Last cursor position over the picture box, passed to drawMagnificationWindow when the box is
    ''' painted.
    ''' </summary>
    Public mouseX As Integer
    Public mouseY As Integer

    Private Sub PictureBox1_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If IsNothing(PictureBox1.Image) Then
            Exit Sub
        End If

        ' Form-relative values. The move code captures its grab offset from these same values, so
        ' Me.Left and Me.Top cancel out: the new X is the starting X plus the distance the mouse
        ' has moved since the drag began.
        Dim ctrlMouseX As Integer = e.Location.X - Me.Left
        Dim ctrlMouseY As Integer = e.Location.Y - Me.Top

        WndMagnifier1.lblCurrentX.Text = e.Location.X
        WndMagnifier1.lblCurrentY.Text = e.Location.Y

        mouseX = e.Location.X
        mouseY = e.Location.Y

        ' The coordinate labels and mouseX/mouseY are still updated when zoomed, but all slice
        ' editing below runs only at zoom 1.
        If zoomFactor <> 1 Then
            Exit Sub
        End If

        If SliceMouseDown = False Then
            If drawNew Or drawingNew Then
                Me.Cursor = Cursors.Cross
            Else
                Me.Cursor = Cursors.Default
            End If
        End If

        If SliceMouseDown = True Then

            ' The first move of a drag in New Slice mode adds the slice. Waiting for a move means
            ' a plain click creates nothing.
            If drawNew = True Then
                'Drawing a new slice
                sliceCount = sliceCount + 1
                ' Both arrays grow together, so index sliceCount refers to the same slice in each.
                ReDim Preserve SliceAreas(sliceCount)
                ReDim Preserve SliceDetails(sliceCount)

                ' The details string has the form name|format|setting. If the default-format text
                ' matches none of the four choices, the details stay Nothing and Paint skips the
                ' slice.
                If preferences.cboDefaultSliceFormat.Text = "Jpeg" Then
                    SliceDetails(sliceCount) = "Slice_" + CStr(sliceCount) + "|Jpeg|" + preferences.cboDefaultJpegCompression.Text
                End If

                If preferences.cboDefaultSliceFormat.Text = "GIF" Then
                    SliceDetails(sliceCount) = "Slice_" + CStr(sliceCount) + "|GIF|" + preferences.cboDefaultGIFColors.Text
                End If

                If preferences.cboDefaultSliceFormat.Text = "PNG 8Bit" Then
                    SliceDetails(sliceCount) = "Slice_" + CStr(sliceCount) + "|PNG 8Bit|256"
                End If

                If preferences.cboDefaultSliceFormat.Text = "PNG 24Bit" Then
                    SliceDetails(sliceCount) = "Slice_" + CStr(sliceCount) + "|PNG 24Bit|100"
                End If

                statActiveRect.Text = "Create New Slice - Click and Drag to specify position and size"
                activeSlice = sliceCount
                ' drawNew is turned off at once so that one drag adds only one slice. drawingNew
                ' then routes the rest of the drag to sizing that slice.
                drawNew = False
                drawingNew = True
            End If


            If drawingNew = True Then
                'If drawing new slice, draw rectangle and exit sub
                SliceAreas(sliceCount) = RectangleFromPoints(m_Start, e.Location)
                statActiveRect.Text = "Create New Slice - Click and Drag to specify position and size"
                Me.Cursor = Cursors.Cross
                activeSlice = sliceCount
                PictureBox1.Invalidate()
                saveState = False
                ' Leaving here keeps the edge and move tests from acting on the slice while it is
                ' still being drawn.
                Exit Sub
            Else
                PictureBox1.Invalidate()
            End If

        End If

        ' Set True by any branch below that finds the cursor in a band. If none does, the status
        ' text is cleared.
        inside = False

        ' The bands are tested in a fixed order: top, bottom, right, left, then the interior for
        ' moving. The Else chain lets only one mode act per move. Each edge band is five pixels
        ' deep and leaves out the five-pixel corners.
        If activeSlice <> 0 Then
            'If inside active slice do this...
            If e.Location.X >= (SliceAreas(activeSlice).X * zoomFactor) + 5 _
                And e.Location.X <= ((SliceAreas(activeSlice).X * zoomFactor) + (SliceAreas(activeSlice).Width * zoomFactor)) - 5 _
                And e.Location.Y >= ((SliceAreas(activeSlice).Y) * zoomFactor) _
                And e.Location.Y <= ((SliceAreas(activeSlice).Y) * zoomFactor) + 5 _
                And drawDown = False Then

                statActiveRect.Text = "Drag top edge to resize current slice"
                Me.Cursor = Cursors.SizeNS
                inside = True
                ' The bottom edge is saved so a top resize keeps it fixed.
                drawTemp = SliceAreas(activeSlice).Bottom
                ' Read as (activeSlice = 0) = False, that is, a slice is selected.
                If SliceMouseDown = True And activeSlice = 0 = False Then
                    drawUp = True
                End If
            End If

            If drawUp = True Then
                If e.Location.Y >= 0 Then
                    ' Bottom stays at drawTemp: for Y 100 and height 50 (bottom 150), dragging to
                    ' y 90 gives height 60 at Y 90.
                    SliceAreas(activeSlice).Height = drawTemp - e.Location.Y
                    SliceAreas(activeSlice).Y = e.Location.Y
                End If
                saveState = False
            Else

                If e.Location.X >= ((SliceAreas(activeSlice).X * zoomFactor)) + 5 _
                    And e.Location.X <= ((SliceAreas(activeSlice).X * zoomFactor) + (SliceAreas(activeSlice).Width * zoomFactor) - 5) _
                    And e.Location.Y >= ((SliceAreas(activeSlice).Y * zoomFactor) + (SliceAreas(activeSlice).Height * zoomFactor) - 5) _
                    And e.Location.Y <= ((SliceAreas(activeSlice).Y * zoomFactor) + (SliceAreas(activeSlice).Height * zoomFactor)) _
                    And drawUp = False Then

                    statActiveRect.Text = "Drag bottom edge to resize current slice"
                    Me.Cursor = Cursors.SizeNS
                    inside = True
                    If SliceMouseDown = True And activeSlice = 0 = False Then
                        drawDown = True
                    End If
                End If

                If drawDown = True Then
                    ' The bottom edge follows the cursor only while the cursor is within the
                    ' picture box height.
                    If e.Location.Y <= PictureBox1.Height Then
                        SliceAreas(activeSlice).Height = e.Location.Y - SliceAreas(activeSlice).Y
                    End If
                    saveState = False
                Else
                    'drawing right
                    If e.Location.X >= ((SliceAreas(activeSlice).X * zoomFactor) + (SliceAreas(activeSlice).Width * zoomFactor) - 5) _
                        And e.Location.X <= ((SliceAreas(activeSlice).X * zoomFactor) + (SliceAreas(activeSlice).Width * zoomFactor)) _
                        And e.Location.Y >= ((SliceAreas(activeSlice).Y * zoomFactor) + 5) _
                        And e.Location.Y <= ((SliceAreas(activeSlice).Y * zoomFactor) + (SliceAreas(activeSlice).Height * zoomFactor) - 5) _
                        And drawLeft = False Then

                        statActiveRect.Text = "Drag right edge to resize current slice"
                        Me.Cursor = Cursors.SizeWE
                        inside = True
                        If SliceMouseDown = True And activeSlice = 0 = False Then
                            drawRight = True
                        End If
                    End If

                    If drawRight = True Then
                        If e.Location.X <= PictureBox1.Width Then
                            ' Width is measured from the fixed left edge to the cursor.
                            SliceAreas(activeSlice).Width = e.Location.X - SliceAreas(activeSlice).X
                        End If
                        saveState = False
                    Else
                        'drawing left
                        If e.Location.X >= (SliceAreas(activeSlice).X * zoomFactor) _
                            And e.Location.X <= ((SliceAreas(activeSlice).X * zoomFactor) + 5) _
                            And e.Location.Y >= ((SliceAreas(activeSlice).Y * zoomFactor) + 5) _
                            And e.Location.Y <= ((SliceAreas(activeSlice).Y * zoomFactor) + (SliceAreas(activeSlice).Height * zoomFactor)) - 5 _
                            And drawRight = False Then

                            statActiveRect.Text = "Drag left edge to resize current slice"
                            Me.Cursor = Cursors.SizeWE
                            inside = True
                            ' The right edge is saved so a left resize keeps it fixed.
                            drawTemp = SliceAreas(activeSlice).Right
                            If SliceMouseDown = True And activeSlice = 0 = False Then
                                drawLeft = True
                            End If
                        End If

                        If drawLeft = True Then
                            If e.Location.X >= 0 Then
                                ' For X 100 and width 50 (right 150), dragging to x 80 gives width
                                ' 70 at X 80.
                                SliceAreas(activeSlice).Width = drawTemp - e.Location.X
                                SliceAreas(activeSlice).X = e.Location.X
                            End If
                            saveState = False
                        Else
                            ' Moving works only while the cursor is in the slice's inner area, at
                            ' least five pixels inside every edge.
                            If e.Location.X >= ((SliceAreas(activeSlice).X * zoomFactor) + 5) _
                                And e.Location.X <= ((SliceAreas(activeSlice).X * zoomFactor) + (SliceAreas(activeSlice).Width * zoomFactor) - 5) _
                                And e.Location.Y >= ((SliceAreas(activeSlice).Y * zoomFactor) + 5) _
                                And e.Location.Y <= ((SliceAreas(activeSlice).Y * zoomFactor) + (SliceAreas(activeSlice).Height * zoomFactor) - 5) Then
                                inside = True
                                statActiveRect.Text = "Drag to move current slice"
                                If SliceMouseDown = True And activeSlice = 0 = False Then
                                    Me.Cursor = Cursors.SizeAll
                                    ' The grab offset is taken once per drag, so the slice keeps
                                    ' its position relative to the cursor instead of jumping its
                                    ' corner to the pointer.
                                    If TopSet = False Then
                                        offtop = ctrlMouseY - SliceAreas(activeSlice).Y
                                        TopSet = True
                                    End If
                                    If LeftSet = False Then
                                        offleft = ctrlMouseX - SliceAreas(activeSlice).X
                                        LeftSet = True
                                    End If

                                    SliceAreas(activeSlice).X = ctrlMouseX - offleft
                                    SliceAreas(activeSlice).Y = ctrlMouseY - offtop

                                    ' Keeps the slice inside the picture box. With a box width of
                                    ' 400 and slice width 100, X is held between 0 and 299.
                                    If SliceAreas(activeSlice).X < 0 Then
                                        SliceAreas(activeSlice).X = 0
                                    End If

                                    If SliceAreas(activeSlice).Y < 0 Then
                                        SliceAreas(activeSlice).Y = 0
                                    End If

                                    If SliceAreas(activeSlice).X > PictureBox1.Width - SliceAreas(activeSlice).Width - 1 Then
                                        SliceAreas(activeSlice).X = PictureBox1.Width - SliceAreas(activeSlice).Width - 1
                                    End If

                                    If SliceAreas(activeSlice).Y > PictureBox1.Height - SliceAreas(activeSlice).Height - 1 Then
                                        SliceAreas(activeSlice).Y = PictureBox1.Height - SliceAreas(activeSlice).Height - 1
                                    End If
                                    saveState = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Refresh repaints the status strip at once, so stale edge hints do not stay visible.
        If inside = False Then
            statActiveRect.Text = ""
            StatusStrip1.Refresh()
        End If

        PictureBox1.Invalidate()
        ' Pushes the active slice to the properties panel on every move, so the panel follows live
        ' resizing.
        updateProperties(activeSlice)

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim msg As MsgBoxResult

        ' Cancel keeps the form open and Yes saves first; a save that does not complete keeps it open
        ' too. Otherwise the layout counts as saved afterwards, so the prompt is not shown again if
        ' closing is raised once more.
        If saveState = False Then
            msg = MsgBox("Your Slice Layout is unsaved, do you want to save first?", MsgBoxStyle.YesNoCancel, "Web Slicer")
            If msg = MsgBoxResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
            If msg = MsgBoxResult.Yes Then
                saveSliceLayout()
                If saveState = False Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            saveState = True
        End If

        ' The UI layout goes to the per-user file that Form1_Load looks for first.
        saveSettings()
        DotNetBarManager1.SaveDefinition(appDataPath & "\ui_layout_15.dnb")

        ' Empty entries and files that no longer exist are skipped, so closing does not fail on
        ' them.
        For Each tempfile As String In tempfiles
            If Not IsNothing(tempfile) Then
                If File.Exists(tempfile) = True Then
                    File.Delete(tempfile)
                End If
            End If
        Next

        ' Application.Exit raises this event again. On Windows the nested Exit returns at once; Mono's
        ' has no such guard and would recurse, so it is called only once here.
        If Not exitingApp Then
            exitingApp = True
            Application.Exit()
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Check product serial
        evalForm.lblAppName.Text = "Web Slicer"
        evalForm.purchaseUrl = "http://www.vendor.example/products/web-slicer"
        evalForm.encryptionKey = "ENCRYPTION_KEY_PLACEHOLDER"
        evalForm.appPartIdent = "WS"

        Dim proceed As Boolean

        ' When the serial check fails, the evaluation dialog is shown modally before the rest of
        ' the form is set up.
        proceed = evalForm.checkSerialNumber()

        If proceed = False Then
            evalForm.ShowDialog()
        End If


        ' A saved per-user layout takes priority. Otherwise the default layout file in the
        ' application folder is loaded.
        If FileIO.FileSystem.FileExists(appDataPath & "\ui_layout_15.dnb") = True Then
            DotNetBarManager1.LoadDefinition(appDataPath & "\ui_layout_15.dnb")
        Else
            DotNetBarManager1.LoadDefinition(apppath & IO.Path.DirectorySeparatorChar & "ui_layout.dnb")
        End If

        wndMagnifier.Text = "Magnifier"
        wndSliceLayout.Text = "Slice Layout"
        wndSliceProperties.Text = "Slice Properties"

        preferences.cboDefaultJpegCompression.Items.Clear()
        ' The compression list is filled from 100 down to 1, highest first, before loadSettings
        ' runs.
        For i As Integer = 100 To 1 Step -1
            preferences.cboDefaultJpegCompression.Items.Add(CStr(i))
        Next

        loadSettings()

        wndMagnifier.Text = "Magnifier"
        wndSliceLayout.Text = "Slice Layout"
        wndSliceProperties.Text = "Slice Properties"
        Bar1.Text = "PSD Layers"

        SuperGridControl1.PrimaryGrid.RowHighlightType = DevComponents.DotNetBar.SuperGrid.RowHighlightType.Full
        imageProcessor.SetBackgroundColor(RGB(255, 255, 255))
    End Sub

    Private Sub OpenImageToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenImageToolStripMenuItem3.Click
        loadImage()
    End Sub

    Private Sub btnOpenImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenImage.Click
        loadImage()
    End Sub

    Private Sub btnOpenSliceLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenSliceLayout.Click
        loadSliceLayout("")
    End Sub

    Private Sub OpenSliceLayoutToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSliceLayoutToolStripMenuItem3.Click
        loadSliceLayout("")
    End Sub

    Private Sub btnSaveLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLayout.Click
        Call saveSliceLayout()
    End Sub

    Private Sub SaveSliceLayoutToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSliceLayoutToolStripMenuItem3.Click
        saveSliceLayout()
    End Sub

    Private Sub ExportSlicesToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportSlicesToolStripMenuItem3.Click
        exportSlices(1, "", 1)
    End Sub

    Private Sub btnExportSlices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportSlices.Click
        exportSlices(1, "", 1)
    End Sub

    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        Application.Exit()
    End Sub

    Private Sub btnPointer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPointer.Click
        drawNew = False
        ' Pointer and New Slice act as a pair of exclusive tools. drawNew follows whichever is
        ' checked.
        btnPointer.CheckState = CheckState.Checked
        btnNewSlice.CheckState = CheckState.Unchecked
    End Sub

    Private Sub btnNewSlice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewSlice.Click
        drawNew = True
        btnPointer.CheckState = CheckState.Unchecked
        btnNewSlice.CheckState = CheckState.Checked
    End Sub

    Private Sub btnDuplicateSlice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicateSlice.Click
        If IsNothing(activeSlice) = True Then
            MsgBox("Please select a slice first")
            Exit Sub
        End If

        ' 0 means no slice is selected.
        If activeSlice = 0 Then
            MsgBox("Please select a slice first")
            Exit Sub
        End If

        DuplicateSlice.Show()
    End Sub

    Private Sub timerSliceState_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerSliceState.Tick
        ' The title shows the layout's file name, with a trailing asterisk while saveState marks
        ' unsaved changes.
        If sliceFilename <> "" Then
            If saveState = False Then
                Me.Text = "Web Slicer - " & sliceFilename & " *"
            Else
                Me.Text = "Web Slicer - " & sliceFilename
            End If
        Else
            Me.Text = "Web Slicer"
        End If
    End Sub

    Private Sub NewSliceLayoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewSliceLayoutToolStripMenuItem.Click
        ClearAllSlices(0)
    End Sub

    Private Sub DebugWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebugWindowToolStripMenuItem.Click
        winSlice.Show()
        winImage.Show()
    End Sub

    Private Sub SaveSliceLayoutAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSliceLayoutAsToolStripMenuItem.Click
        ' Clearing sliceFilename before the save is the only difference between this and plain
        ' Save, which keeps the name.
        sliceFilename = ""
        saveSliceLayout()
    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        preferences.Show()
    End Sub

    Private Sub WebSlicerWEBSITEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebSlicerWEBSITEToolStripMenuItem.Click
        Dim url As String = "http://www.vendor.example/products/web-slicer"
        System.Diagnostics.Process.Start(url)
    End Sub

    Private Sub AboutWebSlicerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutWebSlicerToolStripMenuItem.Click
        about.Show()
    End Sub

    Private Sub btnGridLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridLayout.Click
        gridOptions.Show()
    End Sub

    Private Sub mnuZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoomIn.Click
        ' Zoom is limited to 1 through 5.
        zoomFactor = zoomFactor + 1
        If zoomFactor > 5 Then
            zoomFactor = 5
        End If
        ZoomImage(PictureBox1.Image, zoomFactor)

        ' Slices cannot be drawn or edited while zoomed, because MouseMove stops early, so the New
        ' Slice tool is disabled and Pointer is selected.
        btnNewSlice.Enabled = False
        btnPointer.CheckState = CheckState.Checked
        btnNewSlice.CheckState = CheckState.Unchecked

    End Sub

    Private Sub mnuZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoomOut.Click
        zoomFactor = zoomFactor - 1
        If zoomFactor < 1 Then
            zoomFactor = 1
        End If
        ZoomImage(PictureBox1.Image, zoomFactor)

        ' New Slice is re-enabled only on returning to zoom 1.
        If zoomFactor = 1 Then
            btnNewSlice.Enabled = True
            btnPointer.CheckState = CheckState.Checked
            btnNewSlice.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Shell message posted to a window that registered with DragAcceptFiles when files are dropped
    ''' on it.
    ''' </summary>
    Public Const WM_DROPFILES As Integer = &H233
    Private Declare Function DragAcceptFiles Lib "shell32.dll" (ByVal hwnd As IntPtr, ByVal accept As Boolean) As Long
    Private Declare Function DragQueryFile Lib "shell32.dll" (ByVal hdrop As IntPtr, ByVal ifile As Integer, ByVal fname As System.Text.StringBuilder, ByVal fnsize As Integer) As Integer
    Private Declare Sub DragFinish Lib "Shell32.dll" (ByVal hdrop As IntPtr)

    Public Sub HandleDroppedFiles(ByVal file As String)
        ' Empty names are ignored, so only real paths reach loadImage.
        If Len(file) > 0 Then
            loadImage(file)
        End If
    End Sub

    Public Function PreFilterMessage(ByRef m As System.Windows.Forms.Message) As Boolean Implements System.Windows.Forms.IMessageFilter.PreFilterMessage
        Dim i As Integer
        If m.Msg = WM_DROPFILES Then
            ' Asking for index -1 returns the number of dropped files instead of a name.
            Dim iFiles As Integer = DragQueryFile(m.WParam, -1, Nothing, 0)
            For i = 0 To iFiles
                Dim fname As New System.Text.StringBuilder(256)
                DragQueryFile(m.WParam, i, fname, 256)
                HandleDroppedFiles(fname.ToString())
            Next
            ' Frees the drop handle once every name has been read.
            DragFinish(m.WParam)
            ' Returning True marks the drop as handled, so it is not sent on to the form.
            Return True
        End If
        Return False
    End Function

    Private Sub UserGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserGuideToolStripMenuItem.Click
        Dim url As String = apppath + "\help\Web Slicer User Guide.chm"
        System.Diagnostics.Process.Start(url)
    End Sub

    Private Sub btnZoomReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomReset.Click
        zoomFactor = 1
        ZoomImage(PictureBox1.Image, zoomFactor)

        If zoomFactor = 1 Then
            btnNewSlice.Enabled = True
            btnPointer.CheckState = CheckState.Checked
            btnNewSlice.CheckState = CheckState.Unchecked
        End If

    End Sub


    Private Sub LayerList_AfterCheck(ByVal sender As Object, ByVal e As DevComponents.AdvTree.AdvTreeCellEventArgs)
        ' The layer composite is redrawn only when one has already been built.
        If IsNothing(winSlice.psdComposite.Image) = False Then
            drawPSDImage()
        End If
    End Sub

    Public layersUpdated As Boolean = False
    ''' <summary>
    ''' Keeps FormClosing from calling Application.Exit a second time.
    ''' </summary>
    Private exitingApp As Boolean = False
    ''' <summary>
    ''' True when the layout has no unsaved changes. Any slice edit sets it False, and the title
    ''' timer and close prompt read it.
    ''' </summary>
    Public saveState As Boolean = True
    Public sb As New System.Text.StringBuilder(256)
    ''' <summary>
    ''' Show whether the grab offsets for the current move drag have been captured. MouseUp clears
    ''' both.
    ''' </summary>
    Private LeftSet As Boolean
    Private TopSet As Boolean
    Private offtop As Integer
    Private offleft As Integer


    Public appDataPath As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
    Public apppath As String = Application.StartupPath

    ''' <summary>
    ''' Parallel arrays indexed 1 to sliceCount, with slot 0 unused. SliceAreas holds unzoomed pixel
    ''' rectangles. SliceDetails holds name|format|setting.
    ''' </summary>
    Public SliceAreas() As Rectangle
    Public SliceDetails() As String
    ''' <summary>
    ''' Index of the selected slice. 0 means none is selected.
    ''' </summary>
    Public activeSlice As Integer = 0
    Public inside As Boolean = False
    Public defaultFormat As String = "Jpeg"
    Public defaultCompression As Integer = 85
    Public SliceMouseDown As Boolean = False
    ''' <summary>
    ''' drawNew arms creation of a new slice on the next drag. drawingNew is on while that new slice
    ''' is being sized.
    ''' </summary>
    Public drawNew As Boolean = False
    Public sliceCount As Integer = 0
    Public drawingNew As Boolean = False

    Private Sub SuperGridControl1_CellClick(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperGrid.GridCellClickEventArgs) Handles SuperGridControl1.CellClick
        Dim MyRow As GridRow = CType(e.GridPanel.ActiveRow, GridRow)

        ' Each grid row's Tag holds the layer index, which is converted to Short before being
        ' passed to the processor.
        imageProcessor.PSDShowLayerImage(CShort(MyRow.Tag))
    End Sub

    Private Sub SuperGridControl1_CellValueChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperGrid.GridCellValueChangedEventArgs) Handles SuperGridControl1.CellValueChanged
        ' Flags the layers as changed and repaints, then rebuilds the composite when one exists.
        layersUpdated = True
        PictureBox1.Invalidate()

        If IsNothing(winSlice.psdComposite.Image) = False Then
            drawPSDImage()
        End If
    End Sub

End Class
