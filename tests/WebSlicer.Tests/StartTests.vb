Imports Microsoft.Win32

Public Class StartTests
    ''' <summary>
    ''' Writes a one-bar layout file giving Bar1 a width, so each case can tell which file start-up
    ''' loaded.
    ''' </summary>
    Private Shared Sub WriteLayout(file As String, bar1Width As Integer)
        IO.File.WriteAllText(file, "<layout><bar name=""Bar1"" width=""" & bar1Width & """ height=""545"" visible=""true"" /></layout>")
    End Sub

    <Theory>
    <InlineData(False, 300)>
    <InlineData(True, 250)>
    Public Sub Start_TrialDialogShowsDaysLeft_ContinueLoadsPanelLayoutAndSettings(savedLayout As Boolean, bar1Width As Integer)
        OpenFreshImage()
        Dim appFolder As String = NewFolder()
        Dim dataFolder As String = NewFolder()
        WriteLayout(Path.Combine(appFolder, "ui_layout.dnb"), 300)
        ' The panel layout kept from the last run, where Form1_FormClosing saves it.
        If savedLayout Then WriteLayout(dataFolder & "\ui_layout_15.dnb", 250)
        ' Emptying the compression list and the format selection first shows that start-up fills
        ' them: 100 items and a format chosen.
        Forms.preferences.cboDefaultJpegCompression.Items.Clear()
        Forms.preferences.cboDefaultSliceFormat.SelectedIndex = -1

        Dim dialogs As String = StartProgram(appFolder, dataFolder)

        Assert.Equal("Evaluation Version;", dialogs)
        ' Start-up shows the Evaluation Version dialog alone, with the days left between 1 and 30
        ' copied into its label.
        Assert.InRange(Forms.evalForm.appDaysLeft, 1, 30)
        Assert.Equal(CStr(Forms.evalForm.appDaysLeft), Forms.evalForm.lblDaysLeft.Text)
        Assert.Equal(bar1Width, Main.Bar1.Width)
        Assert.Equal(100, Forms.preferences.cboDefaultJpegCompression.Items.Count)
        Assert.NotEqual("", Forms.preferences.cboDefaultSliceFormat.Text)
    End Sub

    <Fact>
    Public Sub Activate_WithAWrongSerial_IsRefused()
        OpenFreshImage()
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\GarbeVo\Web Slicer", True)
        ' The registry values are read first and written back before any assertion, so a failing
        ' check still leaves them as they were.
        Dim kept() As Object = {key.GetValue("Username", ""), key.GetValue("Company", ""), key.GetValue("Serial", "")}
        Dim dialog As evalForm = Forms.evalForm
        dialog.Show()
        dialog.txtUsername.Text = "Test User"
        dialog.txtCompany.Text = "Test Company"
        dialog.txtSerial.Text = "WS12345-12345-12345-12345-12345-12345"

        Dim answered As String = Answering(DialogResult.OK, Sub() dialog.btnActivate.PerformClick())
        ' After the refused activation, checkSerialNumber must still reject the entered serial and
        ' the run mode must not be Registered.
        Dim accepted As Boolean = dialog.checkSerialNumber()
        Dim mode As String = dialog.appRunMode
        dialog.btnContinue.PerformClick()
        key.SetValue("Username", kept(0))
        key.SetValue("Company", kept(1))
        key.SetValue("Serial", kept(2))

        Assert.Equal("Evaluation;", answered)
        Assert.False(accepted)
        Assert.NotEqual("Registered", mode)
    End Sub

    <Fact>
    Public Sub Settings_SavedToTheRegistry_AreLoadedAtTheNextStart()
        OpenFreshImage()
        Dim prefs As preferences = Forms.preferences
        Module1.loadSettings()
        ' The current settings and window bounds are kept so they can be saved back at the end.
        Dim kept() As String = {prefs.cboDefaultSliceFormat.Text, prefs.cboDefaultGIFColors.Text, prefs.cboDefaultJpegCompression.Text, prefs.cboDrawingMode.Text}
        Dim keptBounds As Rectangle = Main.Bounds

        prefs.cboDefaultSliceFormat.Text = "PNG 8Bit"
        prefs.cboDefaultGIFColors.Text = "64"
        prefs.cboDefaultJpegCompression.Text = "42"
        prefs.cboDrawingMode.Text = "Keep New Slice tool after drawing slice"
        Main.Bounds = New Rectangle(31, 41, 701, 551)
        Module1.saveSettings()
        prefs.cboDefaultSliceFormat.Text = "Jpeg"
        prefs.cboDefaultGIFColors.Text = "16"
        prefs.cboDefaultJpegCompression.Text = "85"
        ' The values are changed again before loading, so what loadSettings brings back can only
        ' come from what saveSettings wrote.
        prefs.cboDrawingMode.Text = "Revert to Pointer after drawing slice"
        Main.Bounds = New Rectangle(0, 0, 300, 300)
        Module1.loadSettings()
        Dim loaded() As String = {prefs.cboDefaultSliceFormat.Text, prefs.cboDefaultGIFColors.Text, prefs.cboDefaultJpegCompression.Text, prefs.cboDrawingMode.Text}
        Dim loadedBounds As Rectangle = Main.Bounds

        prefs.cboDefaultSliceFormat.Text = kept(0)
        prefs.cboDefaultGIFColors.Text = kept(1)
        prefs.cboDefaultJpegCompression.Text = kept(2)
        prefs.cboDrawingMode.Text = kept(3)
        Main.Bounds = keptBounds
        ' Saving the kept values restores the registry before the assertions run.
        Module1.saveSettings()
        Assert.Equal({"PNG 8Bit", "64", "42", "Keep New Slice tool after drawing slice"}, loaded)
        Assert.Equal(New Rectangle(31, 41, 701, 551), loadedBounds)
    End Sub

    <Fact>
    Public Sub Preferences_CloseOnlyHides_AndTheDrawingModeCanKeepTheNewSliceTool()
        OpenFreshImage()
        Main.PreferencesToolStripMenuItem.PerformClick()
        Dim prefs As preferences = Forms.preferences
        Assert.True(prefs.Visible)
        prefs.cboDrawingMode.Text = "Keep New Slice tool after drawing slice"
        ' Closing must hide the form without disposing it, since its combo boxes are read through
        ' the default instance.
        prefs.btnClose.PerformClick()
        Assert.False(prefs.Visible)
        Assert.False(prefs.IsDisposed)

        Main.btnNewSlice.PerformClick()
        Drag(10, 10, 30, 30)
        ' With the keep mode chosen, both drags draw a slice and the New Slice tool stays checked.
        Drag(50, 10, 70, 30)

        Assert.Equal(2, Main.sliceCount)
        Assert.Equal(CheckState.Checked, Main.btnNewSlice.CheckState)
    End Sub

    <Fact>
    Public Sub About_OpensFromHelpAndCloses_UserGuideIsBesideTheProgram()
        OpenFreshImage()
        Main.AboutWebSlicerToolStripMenuItem.PerformClick()
        Dim box As about = Forms.about
        Assert.True(box.Visible)
        box.Button1.PerformClick()
        Assert.False(box.Visible)
        ' The user guide is expected in the help folder beside the test binaries.
        Assert.True(File.Exists(Path.Combine(BinFolder, "help", "Web Slicer User Guide.chm")))
    End Sub
End Class
