Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared setup: the program's default form instances, started once behind the trial dialog, a
''' fresh image per test, raised control events and answers to modal dialogs.
''' </summary>
Module Ui
    Private started As Boolean
    Private root As String

    ReadOnly Property Forms As WebSlicer.My.MyProject.MyForms
        Get
            Return WebSlicer.My.MyProject.Forms
        End Get
    End Property

    ReadOnly Property Main As Form1
        Get
            Return Forms.Form1
        End Get
    End Property

    ReadOnly Property BinFolder As String
        Get
            Return Path.GetDirectoryName(GetType(Ui).Assembly.Location)
        End Get
    End Property

    ''' <summary>A new folder under one that each run starts empty.</summary>
    Function NewFolder() As String
        If root Is Nothing Then
            root = Path.Combine(Path.GetTempPath(), "webslicer-tests")
            If Directory.Exists(root) Then Directory.Delete(root, True)
        End If
        Dim folder As String = Path.Combine(root, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Runs Form1_Load as the program's start does, answering the trial dialog with Continue.</summary>
    Function StartProgram(appFolder As String, dataFolder As String) As String
        Main.apppath = appFolder
        Main.appDataPath = dataFolder
        Dim answered As String = Answering(DialogResult.None, Sub() Raise(Main, "OnLoad", EventArgs.Empty))
        Assert.True(Forms.evalForm.btnContinue.Enabled, "The trial has ended: the tests start behind its Continue button.")
        Return answered
    End Function

    ''' <summary>Clears the slices and the layout file, sets the default preferences and opens a new image.</summary>
    Function OpenFreshImage(Optional width As Integer = 100, Optional height As Integer = 80) As String
        If Not started Then
            StartProgram(BinFolder, NewFolder())
            ' On screen the slice list has a window; without one it keeps no selection.
            Dim listWindow As IntPtr = Main.WndSliceLayout1.lstSlices.Handle
            started = True
        End If
        Module1.ClearAllSlices(1)
        Module1.updateSliceList()
        Module1.sliceFilename = ""
        Module1.zoomFactor = 1
        Main.btnNewSlice.Enabled = True
        Main.btnPointer.PerformClick()
        Main.saveState = True
        Main.SliceMouseDown = False
        Forms.preferences.cboDefaultSliceFormat.Text = "Jpeg"
        Forms.preferences.cboDefaultJpegCompression.Text = "85"
        Forms.preferences.cboDefaultGIFColors.Text = "256"
        Forms.preferences.cboDrawingMode.Text = "Revert to Pointer after drawing slice"
        Dim file As String = Path.Combine(NewFolder(), "picture.png")
        Using bmp As New Bitmap(width, height)
            For x As Integer = 0 To width - 1
                For y As Integer = 0 To height - 1
                    bmp.SetPixel(x, y, Color.FromArgb(x * 255 \ width, y * 255 \ height, (x * 7 + y * 13) Mod 256))
                Next
            Next
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Module1.loadImage(file)
        Return file
    End Function

    ''' <summary>Adds a slice as the program stores it: the record and the area with its stored size.</summary>
    Sub AddSlice(record As String, x As Integer, y As Integer, storedWidth As Integer, storedHeight As Integer)
        Main.sliceCount += 1
        ReDim Preserve Main.SliceAreas(Main.sliceCount)
        ReDim Preserve Main.SliceDetails(Main.sliceCount)
        Main.SliceAreas(Main.sliceCount) = New Rectangle(x, y, storedWidth, storedHeight)
        Main.SliceDetails(Main.sliceCount) = record
        Main.activeSlice = Main.sliceCount
        Module1.updateSliceList()
    End Sub

    Sub Raise(target As Object, method As String, e As EventArgs)
        Dim m As MethodInfo = target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing)
        Try
            m.Invoke(target, {e})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>Raises a mouse event of Form1's PictureBox1, so Form1's own handlers run.</summary>
    Sub Mouse(action As String, x As Integer, y As Integer)
        Raise(Main.PictureBox1, "OnMouse" & action, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    Sub Drag(x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
        Mouse("Down", x1, y1)
        Mouse("Move", x1, y1)
        Mouse("Move", x2, y2)
        Mouse("Up", x2, y2)
    End Sub

    ''' <summary>
    ''' Runs act; every modal window it opens is answered: message boxes with reply, the trial dialog
    ''' with its Continue button (closed if the trial has ended). Returns the captions answered.
    ''' </summary>
    Function Answering(reply As DialogResult, act As Action) As String
        Dim captions As String = ""
        Dim answered As New List(Of Form)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        If f.Modal AndAlso Not answered.Contains(f) Then
                            answered.Add(f)
                            captions &= f.Text & ";"
                            Dim trial As evalForm = TryCast(f, evalForm)
                            If trial Is Nothing Then
                                f.DialogResult = reply
                            ElseIf trial.btnContinue.Enabled Then
                                trial.btnContinue.PerformClick()
                            Else
                                f.Close()
                            End If
                        End If
                    Next
                End Sub
            timer.Start()
            act()
        End Using
        Return captions
    End Function
End Module
