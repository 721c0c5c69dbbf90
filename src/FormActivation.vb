Imports System.IO
Imports System.Management
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D

''' <summary>
''' Trial gate shown at startup. On load it records the current time in the registry, checks for a
''' clock set backwards and counts trial days, then sets lock and the message text that
''' btnGo_Click_1 and btnTry depend on.
''' </summary>
Public Class FormActivation
    Dim oledbconn As OleDb.OleDbConnection

    Sub New()
        ' A "/u=<path>" argument makes the form hand the path to msiexec as an install package and
        ' end the process before any controls are built. Other arguments fall through to
        ' InitializeComponent.
        Dim args() As String = System.Environment.GetCommandLineArgs()
        For Each s As String In args
            ' Split always returns at least one element, so index 0 is safe even when there is no
            ' "=" here.
            If s.Split("=")(0).ToLower = "/u" And s.Contains("=") Then
                ' Only the text between the first and second "=" is taken as the path.
                Dim msiPath As String = s.Split("=")(1)
                Dim exePath = System.Environment.GetFolderPath(Environment.SpecialFolder.System)
                Dim infoStartMsiexec As New ProcessStartInfo(exePath & "\msiexec.exe", "/i """ & msiPath & """")
                Dim p As Process = Process.Start(infoStartMsiexec)
                Me.Close()
                Application.Exit()
                End
            End If
        Next
        InitializeComponent()
    End Sub

    Private Sub FormActivation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub FormActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.logoShock.Movie = My.Application.Info.DirectoryPath & "\resources\swf\logo.swf"
            Me.Label2.AutoSize = False
            Me.Label2.Size = New Size(353, 42)

            '------------------- code trial------------------
            InstallCurrentDate()
            ' InstallCurrentDate must run first, because it creates the mphost key that
            ' CheckAvailable and check_Trial open without a null check. Any exception they throw
            ' is caught by this Try.
            CheckAvailable()
            Panel5.Visible = True
            '------------------ end coding trial-------------

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub InstallCurrentDate()

        ' The time is encrypted before the registry is touched, so the same value is written to
        ' dp1 on every path below.
        Dim encrpCurrDate As String = RijndaelSimple.Encrypt(DateTime.Now.ToString, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)

        Try
            Dim rkMediaSk As Microsoft.Win32.RegistryKey
            ' The registry values have three roles: dp1 holds the encrypted time of the last run,
            ' dp2 holds the "Expired" flag, and dp3 holds the encrypted first-run time.
            rkMediaSk = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Microsoft\\mphost", True)

            If rkMediaSk Is Nothing Then
                ' The parent is opened writable so the subkey can be created, and the key is then
                ' reopened to get a writable handle to it.
                rkMediaSk = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Microsoft", True)
                rkMediaSk.CreateSubKey("mphost")
            End If

            rkMediaSk = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Microsoft\\mphost", True)

            ' A missing value converts to an empty string in this comparison, so the first run
            ' takes the Else branch and stores the time.
            If rkMediaSk.GetValue("dp1") <> "" Then
                Dim decCurrDate As String = RijndaelSimple.Decrypt(rkMediaSk.GetValue("dp1"), passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
                Dim nCurrDate As DateTime = DateTime.Parse(decCurrDate)
                Dim diff As TimeSpan = DateTime.Now.Subtract(nCurrDate)
                ' Only the sign of the minutes component of the elapsed span is tested. When it is
                ' negative, the last run is treated as later than now: dp1 is left unchanged and
                ' dp2 is flagged.
                If diff.Minutes < 0 Then
                    rkMediaSk.SetValue("dp2", "Expired")
                Else
                    rkMediaSk.SetValue("dp1", encrpCurrDate)
                End If
            Else
                rkMediaSk.SetValue("dp1", encrpCurrDate)
            End If

            rkMediaSk.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")
        End Try
    End Sub


    Private Sub CheckAvailable()
        Dim rkMediaSk As Microsoft.Win32.RegistryKey
        rkMediaSk = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Microsoft\\mphost", True)
        ' As in InstallCurrentDate, a missing dp2 compares equal to "" and goes straight to the
        ' trial-day count.
        If rkMediaSk.GetValue("dp2") <> "" Then
            If (rkMediaSk.GetValue("dp2") = "Expired") Then
                ' dp1 still holds the later time, because InstallCurrentDate does not overwrite it
                ' when the clock is behind. The form stays locked until the clock passes that time
                ' again. dp2 is not cleared here, so this check repeats on every load once the
                ' flag is set.
                Dim decCurrDate As String = RijndaelSimple.Decrypt(rkMediaSk.GetValue("dp1"), passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
                Dim nCurrDate1 As DateTime = DateTime.Parse(decCurrDate)
                Dim nCurrDate2 As DateTime = DateTime.Now
                Dim diff As TimeSpan = nCurrDate2.Subtract(nCurrDate1)

                If diff.Minutes < 0 Then
                    Label2.Text = "You have modified the windows date. Please change back to the original windows date. Thanks."
                    ' Setting lock makes btnGo_Click_1 return without opening the splash, and
                    ' btnTry is disabled as well.
                    lock = True
                    btnTry.Enabled = False
                Else
                    check_Trial()
                End If
            Else
                check_Trial()
            End If
        Else
            check_Trial()
        End If
        rkMediaSk.Close()
    End Sub

    Private Sub check_Trial()

        Dim rkMedia As Microsoft.Win32.RegistryKey
        rkMedia = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Microsoft\\mphost", True)
        Dim encrpCurrDate As String = RijndaelSimple.Encrypt(DateTime.Now.ToString, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)

        Dim d As Integer
        ' With no install time stored, this run becomes day one: dp3 gets the current time and the
        ' full ten days are reported.
        If rkMedia.GetValue("dp3") <> "" Then
            '1st dp
            Dim decInstallDate As String = RijndaelSimple.Decrypt(rkMedia.GetValue("dp3"), passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
            Dim objectInstallDate As DateTime = DateTime.Parse(decInstallDate)

            'current dp
            Dim decCurrDate As String = RijndaelSimple.Decrypt(rkMedia.GetValue("dp1"), passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
            Dim nCurrDate As DateTime = DateTime.Parse(decCurrDate)

            'substraction of current date - installdate
            Dim diff As TimeSpan = nCurrDate.Subtract(objectInstallDate)
            ' Day one is counted as a used day. For example, diff.Days = 12 gives 13 > 10, so it
            ' reports expired for 3 days. diff.Days = 10 gives 11 > 10 and reports expired for 1
            ' day.
            If (diff.Days + 1) > 10 Then
                d = diff.Days + 1 - 10
                Label2.Text = "Your trial version period has expired for " & d & " days"
                lock = True
                btnTry.Enabled = False
            Else
                ' Here 10 - diff.Days is used rather than the +1 form. For example, diff.Days = 4
                ' reports 6 days and diff.Days = 9 reports 1 day.
                d = 10 - diff.Days
                Label2.Text = "Your still have " & d & " days to use trial version software"
                lock = False
            End If
        Else
            rkMedia.SetValue("dp3", encrpCurrDate)
            Label2.Text = "You still have 10 days to use trial version software"
            lock = False
        End If
        rkMedia.Close()
    End Sub


    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        getSerialKey()
        getMACAdd()
        getProcessorNo()
        getIPAddressPC()
        ' The joined fields are read after the four get calls run. They are separated by "|" with
        ' a fixed suffix, and the result is encrypted into cipherText with the same Rijndael
        ' settings as the registry dates.
        CombineText = (HddNo & "|" & MacAdd & "|" & IPAdd & "|" & ProcNo & "|" & PCName & "|" & ".Perception_Mapping")
        cipherText = RijndaelSimple.Encrypt(CombineText, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)

    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' End stops the process at once, without raising FormClosing or closing other forms.
        If vbYes = MsgBox("Do you want to Exit?", vbYesNo + MsgBoxStyle.Question, "PercepMap+ V3") Then
            End
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btnUnlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FS_Form As FormSplash
        ' lock comes from CheckAvailable or check_Trial during load.
        If lock Then
            Exit Sub
        End If
        If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = False And RadioButton4.Checked = False Then
            MsgBox("Please select the default language to use:", MsgBoxStyle.Information, "PercepMap+ V3")
            Exit Sub
        End If

        If RadioButton1.Checked Then
            ' The first button selects the default language with an empty suffix, so
            ' parameterLanguage becomes "parameterDesc". The third gives "parameterDescJAP".
            Language = ""
            parameterLanguage = "parameterDesc" & Language
        ElseIf RadioButton2.Checked Then
            Language = "GER"
            parameterLanguage = "parameterDesc" & Language
        ElseIf RadioButton3.Checked Then
            Language = "JAP"
            parameterLanguage = "parameterDesc" & Language
        ElseIf RadioButton4.Checked Then
            Language = "CHI"
            parameterLanguage = "parameterDesc" & Language
        End If

        FS_Form = New FormSplash
        ' This hides whichever form is active. ShowDialog then blocks until the splash closes.
        Form.ActiveForm.Hide()
        FS_Form.ShowDialog()
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnback1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub SaveEncryptHdd()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If vbYes = MsgBox("Do you want to Exit?", vbYesNo + MsgBoxStyle.Question, "PercepMap+ V3") Then
            End
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Try
            Dim path As String = My.Application.Info.DirectoryPath & "\resources\PercepMap Manual.pdf"
            ' The manual path is built from the application folder, and a failure to open it is
            ' reported in a message box rather than thrown.
            Help.ShowHelp(Me.Parent, path)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try
    End Sub

    ''' <summary>
    ''' This is the handler attached to btnGo in this file. Unlike btnGo_Click, it maps the second
    ''' button to "DA", clears lock, and disposes the splash after it closes.
    ''' </summary>
    Private Sub btnGo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        Dim FS_Form As FormSplash
        If lock Then
            Exit Sub
        End If
        If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = False And RadioButton4.Checked = False Then
            MsgBox("Please select the default language to use:", MsgBoxStyle.Information, "PercepMap+ V3")
            Exit Sub
        End If

        If RadioButton1.Checked Then
            Language = ""
            parameterLanguage = "parameterDesc" & Language
        ElseIf RadioButton2.Checked Then
            Language = "DA"
            parameterLanguage = "parameterDesc" & Language
        ElseIf RadioButton3.Checked Then
            Language = "JAP"
            parameterLanguage = "parameterDesc" & Language
        ElseIf RadioButton4.Checked Then
            Language = "CHI"
            parameterLanguage = "parameterDesc" & Language
        End If
        lock = False
        FS_Form = New FormSplash
        Form.ActiveForm.Hide()
        FS_Form.ShowDialog()
        FS_Form.Dispose()
    End Sub

    Private Sub GlassButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton1.Click
        If vbYes = MsgBox("Do you want to Exit?", vbYesNo + MsgBoxStyle.Question, "PercepMap+ V3") Then
            End
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btnback1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnSubmit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnCopy_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnBack_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnUnlock_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If vbYes = MsgBox("Do you want to Exit?", vbYesNo + MsgBoxStyle.Question, "PercepMap+ V3") Then
            End
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btnActive_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If vbYes = MsgBox("Do you want to Exit?", vbYesNo + MsgBoxStyle.Question, "PercepMap+ V3") Then
            End
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btnTry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTry.Click
        ' This swaps back to Panel5, the panel Load already made visible. btnTry is disabled
        ' whenever the trial is locked, so this cannot run then.
        Panel6.Visible = False
        Panel5.Visible = True
    End Sub
End Class
