Imports ImageManipulation
Imports Microsoft.Win32
Imports System.Security.Principal
Public Class evalForm
    ''' <summary>
    ''' Days of trial remaining, starting at 30; evalForm_Load recalculates it from the stored
    ''' install code and never lets it go below zero.
    ''' </summary>
    Public appDaysLeft As Integer = 30
    Public purchaseUrl As String = "http://www.garbevo.example"
    ''' <summary>
    ''' Digits of this key are added one at a time to the character values in checkSerialNumber; a
    ''' non-digit character adds 0 through Val.
    ''' </summary>
    Public encryptionKey As String = ""
    Public appRunMode As String = "trial"
    ''' <summary>
    ''' Text placed in front of the first dash-separated group of the expected serial.
    ''' </summary>
    Public appPartIdent As String = ""
    ''' <summary>
    ''' Reads the saved registration values back into the text boxes, rebuilds the expected serial
    ''' from username and company, and compares it with the saved serial text; it returns True only
    ''' on an exact match.
    ''' </summary>
    Public Function checkSerialNumber() As Boolean
        '------------------------------------------------------------------------------------------------
        '
        ' Calculate the serial number using the vendor encryption key
        '
        '------------------------------------------------------------------------------------------------
        Dim hexData As String, regName As String, regCompany As String, regSerial As String, strBlegh As String, encValue As String, i As Integer, j As Integer, encCount As String, encString As String, encKey As String = "", intEncStr As Integer, intEncKey As Integer, trialCode As String, regKey As Microsoft.Win32.RegistryKey

        ' Creating the subkey path first means the OpenSubKey call that follows always finds a key
        ' to read.
        regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
        regKey.CreateSubKey("GarbeVo").CreateSubKey(Me.lblAppName.Text)
        regKey.Close()

        regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\GarbeVo\" & Me.lblAppName.Text, True)
        If Not regKey Is Nothing Then
            Me.txtUsername.Text = regKey.GetValue("Username", "")
            Me.txtCompany.Text = regKey.GetValue("Company", "")
            Me.txtSerial.Text = regKey.GetValue("Serial", "")
        End If

        ' The default company text is filled in before the serial is derived, so it becomes part
        ' of the serial input.
        If Me.txtCompany.Text = "" Then Me.txtCompany.Text = "Home User License"
        'Check the Credentails against the encryption key
        If Me.txtSerial.Text <> "" Then
            ' Check the serial number - encryption is NOT very strong :-|
            encCount = ""
            i = 1
            j = 1
            intEncKey = 0
            ' Takes characters from company and username in turn, starting with company because
            ' intEncKey is 0, and skips spaces; for username "Al" and company "Bo" the result is
            ' "BAol". When one source runs out, its turns pass without adding anything.
            Do While i < Len(Me.txtUsername.Text) + 1 Or j < Len(Me.txtCompany.Text) + 1
                If intEncKey Mod 2 = 1 Then
                    If i <= Len(Me.txtUsername.Text) + 1 Then
                        If Mid(Me.txtUsername.Text, i, 1) <> " " Then
                            encCount &= Mid(Me.txtUsername.Text, i, 1)
                        End If
                        i += 1
                    End If
                Else
                    If j <= Len(Me.txtCompany.Text) + 1 Then
                        If Mid(Me.txtCompany.Text, j, 1) <> " " Then
                            encCount &= Mid(Me.txtCompany.Text, j, 1)
                        End If
                        j += 1
                    End If
                End If
                intEncKey += 1
            Loop
            ' End of the Switching of letters
            strBlegh = ""
            intEncStr = 0
            intEncKey = 0
            i = 1
            ' Each uppercased character becomes its code minus 32, plus the next key digit while i
            ' is below the key's length. The number is appended as text, so 'B' (66 - 32 = 34)
            ' with key digit 3 adds "37".
            For j = 1 To Len(encCount)
                intEncStr = Asc(Mid(UCase(encCount), j, 1)) - 32
                If i < Len(encryptionKey) Then
                    intEncStr += Val(Mid(encryptionKey, i, 1))
                    i += 1
                End If
                strBlegh &= intEncStr
            Next
            ' End of Encryption
            encString = ""
            ' The serial is the prefix followed by five-character slices of the digit string
            ' joined by dashes; Mid yields shorter or empty slices when the digit string is short.
            encString = appPartIdent
            encString &= Mid(strBlegh, 1, 5) & "-"
            encString &= Mid(strBlegh, 6, 5) & "-"
            encString &= Mid(strBlegh, 11, 5) & "-"
            encString &= Mid(strBlegh, 16, 5) & "-"
            encString &= Mid(strBlegh, 20, 5) & "-"
            encString &= Mid(strBlegh, 25, 5)
            If encString = Me.txtSerial.Text Then
                appRunMode = "Registered"
                Return True
            End If
        Else
            ' An empty serial switches to trial mode, and the function then ends without returning
            ' True.
            appRunMode = "Trial"
        End If
    End Function

    Private Sub evalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim encKey As String, lmDay As Integer, lmMonth As Integer, lmYear As Integer, instDate As DateTime, regKey As Microsoft.Win32.RegistryKey, arrDetails As String()
        ' Evaluate how many days remaining
        encKey = ""

        ' The install code stored under LMCode encodes the first-run date; if it is absent, a new
        ' one is made from today.
        regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\GarbeVo\" & Me.lblAppName.Text, True)
        If Not regKey Is Nothing Then
            encKey = regKey.GetValue("LMCode", "")
        End If
        If encKey = "" Or regKey Is Nothing Then
            ' Create new key and new license code
            regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
            regKey.CreateSubKey("GarbeVo").CreateSubKey(Me.lblAppName.Text)
            ' Code layout: day letter, four random letters, month letter, four random letters,
            ' then the year minus 1977. Day 5 gives Chr(70), "F".
            encKey = Chr(65 + Date.Today.Day) & "-"
            For i As Integer = 1 To 4
                encKey &= Chr(Rnd(16) + 65)
            Next
            encKey &= "-" & Chr(65 + Date.Today.Month) & "-"
            For i As Integer = 1 To 4
                encKey &= Chr(Rnd(16) + 65)
            Next
            encKey &= "-" & CStr(Date.Today.Year - 1977)
            regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\GarbeVo\" & Me.lblAppName.Text, True)
            regKey.SetValue("LMCode", encKey)
            regKey.Close()
            encKey = encKey
        End If

        ' The five dash-separated parts are split back out, and parts 0, 2 and 4 reverse the
        ' offsets used above to rebuild the install date.
        arrDetails = Split(encKey, "-")
        lmDay = Asc(arrDetails(0)) - 65
        lmMonth = Asc(arrDetails(2)) - 65
        lmYear = arrDetails(4) + 1977
        instDate = New Date(lmYear, lmMonth, lmDay)
        ' Whole days since install are subtracted from 30; at zero Continue is disabled, leaving
        ' Activate, Purchase or Exit.
        appDaysLeft = 30 - Now.Subtract(instDate).Days
        If appDaysLeft <= 0 Then
            appDaysLeft = 0
            Me.btnContinue.Enabled = False
        End If
        Me.daysLeft.Value = appDaysLeft
        Me.lblDaysLeft.Text = Me.daysLeft.Value
    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        Dim regKey As Microsoft.Win32.RegistryKey
        ' The entered values are saved first because checkSerialNumber reloads them from the
        ' registry into the text boxes before checking.
        regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\GarbeVo\" & Me.lblAppName.Text, True)
        regKey.SetValue("Username", Me.txtUsername.Text)
        If Me.txtCompany.Text = "" Then Me.txtCompany.Text = "Home User Licence"
        regKey.SetValue("Company", Me.txtCompany.Text)
        regKey.SetValue("Serial", Me.txtSerial.Text)
        If checkSerialNumber() Then
            MsgBox("Registration details accepted. Thanks for purchasing")
            Me.Close()
        Else
            MsgBox("Registration details are invalid", vbOKOnly, "Evaluation")
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Ends the whole application, whereas Continue only closes this form.
        Application.Exit()
    End Sub

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        ' Opens purchaseUrl with the system's default handler.
        Process.Start(purchaseUrl)
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        Me.Close()
    End Sub
End Class
