Imports System.Reflection
Imports System.Threading
Imports PercepMapPlus

''' <summary>
''' Starts the program once, through its own Main, on a UI thread of its own, passes the trial
''' screen as a user does (Go, English, Go), and answers the dialogs the program opens.
''' </summary>
Public Module ProgramHost

    Private uiThread As Thread
    Private marshal As Control
    Private ReadOnly started As New ManualResetEventSlim(False)
    Private ReadOnly Timeout As TimeSpan = TimeSpan.FromSeconds(30)

    ''' <summary>The main screen, started on first use.</summary>
    Public ReadOnly Property Main As FormMain
        Get
            Start()
            Return OnUi(Function() PercepMapPlus.My.MyProject.Forms.FormMain)
        End Get
    End Property

    Private Sub Start()
        SyncLock started
            If uiThread Is Nothing Then
                uiThread = New Thread(AddressOf RunProgram)
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.IsBackground = True
                uiThread.Start()
                If Not started.Wait(Timeout) Then Throw New TimeoutException("UI thread did not start")
                Dim activation As FormActivation = WaitForForm(Of FormActivation)()
                OnUi(Sub() activation.btnTry.PerformClick())
                Begin(Sub() activation.btnGo.PerformClick())
                WaitUntil(Function() OnUi(Function() PercepMapPlus.My.MyProject.Forms.FormMain.Visible))
            End If
        End SyncLock
    End Sub

    Private Sub RunProgram()
        marshal = New Control()
        marshal.CreateControl()
        Dim h As IntPtr = marshal.Handle
        started.Set()
        PercepMapPlus.My.MyApplication.Main(New String() {})
    End Sub

    ''' <summary>Runs work on the UI thread and waits for it.</summary>
    Public Sub OnUi(ByVal work As Action)
        marshal.Invoke(work)
    End Sub

    Public Function OnUi(Of T)(ByVal work As Func(Of T)) As T
        Return CType(marshal.Invoke(work), T)
    End Function

    ''' <summary>Starts work on the UI thread without waiting, for work that opens a modal dialog.</summary>
    Public Function Begin(ByVal work As Action) As IAsyncResult
        Return marshal.BeginInvoke(work)
    End Function

    ''' <summary>Waits for work started by Begin to end.</summary>
    Public Sub Finish(ByVal pending As IAsyncResult)
        If Not pending.AsyncWaitHandle.WaitOne(Timeout) Then Throw New TimeoutException("UI work did not end")
        marshal.EndInvoke(pending)
    End Sub

    Public Sub WaitUntil(ByVal condition As Func(Of Boolean))
        Dim limit As DateTime = DateTime.Now.Add(Timeout)
        Do Until condition()
            If DateTime.Now > limit Then Throw New TimeoutException("condition not met")
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>Waits for an open form that matches.</summary>
    Public Function WaitForForm(ByVal match As Func(Of Form, Boolean)) As Form
        Dim found As Form = Nothing
        WaitUntil(Function()
                      found = OnUi(Function() Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso match(f)))
                      Return found IsNot Nothing
                  End Function)
        Return found
    End Function

    Public Function WaitForForm(Of T As Form)() As T
        Return CType(WaitForForm(Function(f) TypeOf f Is T), T)
    End Function

    ''' <summary>Waits for a message box, clicks the button with the given text and returns its message.</summary>
    Public Function AnswerMessageBox(ByVal button As String) As String
        Dim box As Form = WaitForForm(Function(f) f.GetType().Name = "MessageBoxForm")
        Return OnUi(Function()
                        Dim text As String = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                        ClickButton(box, button)
                        Return text
                    End Function)
    End Function

    ''' <summary>Waits for a file dialog, types the file name and clicks its accept button (Cancel for Nothing).</summary>
    Public Sub AnswerFileDialog(ByVal fileName As String)
        Dim dialog As Form = WaitForForm(Function(f) f.GetType().FullName.Contains("FileDialog") OrElse AllControls(f).Any(Function(c) c.GetType().Name = "MWFFileView"))
        OnUi(Sub()
                 If fileName Is Nothing Then ClickButton(dialog, "Cancel") : Return
                 Dim nameBox As ComboBox = AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                 nameBox.Text = fileName
                 Dim accept As Button = AllControls(dialog).OfType(Of Button)().First(Function(b) {"open", "save"}.Contains(b.Text.Replace("&", "").ToLower()))
                 accept.PerformClick()
             End Sub)
    End Sub

    ''' <summary>
    ''' Waits until a user could click the button: Mono ignores a click while it keeps the form
    ''' disabled around another dialog, and will not close a form while another modal form is
    ''' still the active one, as it is until the window manager focuses the new dialog.
    ''' </summary>
    Public Sub WaitUntilClickable(ByVal button As Button)
        WaitUntil(Function() OnUi(Function() button.CanSelect AndAlso (Form.ActiveForm Is Nothing OrElse Form.ActiveForm Is button.FindForm() OrElse Not Form.ActiveForm.Modal)))
    End Sub

    Public Sub ClickButton(ByVal owner As Control, ByVal text As String)
        AllControls(owner).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "").Trim() = text).PerformClick()
    End Sub

    Public Function AllControls(ByVal owner As Control) As IEnumerable(Of Control)
        Return owner.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

End Module
