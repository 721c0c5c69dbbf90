Imports System.Reflection
Imports PercepMapPlus

''' <summary>
''' The Idea Manager, the Help menu (manual, demo video, About with the licence) and Exit, each
''' through the menu item a user clicks.
''' </summary>
<TestFixture>
Public Class SmallFormsTests

    <Test>
    Public Sub IdeaManagerSendsCheckedIdeasToInputNumberedFromOne()
        ' ProgramHost.Main starts the program only once, so every test here works on one shared
        ' FormMain and has to leave it usable for the tests after it.
        Dim main As FormMain = ProgramHost.Main
        ' OnUi waits for the click handler to return, which works here only because the Idea
        ' Manager opens without blocking; the dialogs further down are opened through Begin
        ' instead.
        OnUi(Sub() main.IdeaManagerToolStripMenuItem.PerformClick())
        Dim idea As frmIdea = WaitForForm(Of frmIdea)()
        Try
            ' Adding, checking and sending all run in one UI call, so no other UI message can come
            ' between them.
            OnUi(Sub()
                     For Each text As String In {"Lower prices", "Faster delivery", "A new shop"}
                         idea.txtIdea.Text = text
                         idea.btnAdd.PerformClick()
                     Next
                     ' Only items 0 and 2 are checked, so "Faster delivery" stays out, and the
                     ' expected rows show that IDs count the sent ideas from 1 rather than keeping
                     ' their list positions (the third idea gets ID 2).
                     idea.lstIdeas.SetItemChecked(0, True)
                     idea.lstIdeas.SetItemChecked(2, True)
                     idea.btnSend.PerformClick()
                 End Sub)
            ' The expected spot is worked out from the main form's current width, e.g. a main form
            ' 1024 wide puts the idea form at (724, 100).
            Assert.That(OnUi(Function() idea.Location), [Is].EqualTo(OnUi(Function() New Point(main.Size.Width - 300, 100))))
            ' Each row of Table1 is turned into an "ID Percep" string, so the whole table can be
            ' checked in one comparison.
            Dim rows As String() = OnUi(Function() main.DataSet1.Tables("Table1").Rows.Cast(Of DataRow)().Select(Function(r) r("ID").ToString() & " " & r("Percep").ToString()).ToArray())
            Assert.That(rows, [Is].EqualTo({"1 Lower prices", "2 A new shop"}))
            ' Child index 0 is the top of the z-order, so this shows that the input panel was
            ' brought to the front.
            Assert.That(OnUi(Function() main.PnlInput.Parent.Controls.GetChildIndex(main.PnlInput)), [Is].EqualTo(0))
        Finally
            ' This runs even when an assertion fails, so the idea form never stays open over the
            ' shared main screen.
            OnUi(Sub()
                     idea.Close()
                     main.btnNew.PerformClick()
                 End Sub)
        End Try
    End Sub

    <Test>
    Public Sub SoftwareManualStartsTheHelpViewerOnTheManual()
        Dim main As FormMain = ProgramHost.Main
        ' A random temp directory keeps this run's viewer script and record file apart; Finally
        ' deletes it with all its contents.
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Dim viewer As String = Path.Combine(dir, "viewer")
        Dim record As String = Path.Combine(dir, "argument")
        ' The script writes its first argument to a .part file and then renames it, so File.Exists
        ' turns true only when the record is complete and the test never reads half of it.
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & record & ".part' && mv '" & record & ".part' '" & record & "'" & vbLf)
        ' Waiting for chmod makes sure the script can be run before the menu click tries to start
        ' it.
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        ' The old value is kept so Finally can put it back; if it was Nothing, setting Nothing
        ' removes the variable again.
        Dim saved As String = Environment.GetEnvironmentVariable("MONO_HELP_VIEWER")
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Try
            OnUi(Sub() main.SoftwareManualToolStripMenuItem.PerformClick())
            WaitUntil(Function() File.Exists(record))
            ' The expected argument is the manual under "resources" next to the assembly that
            ' defines FormMain.
            Dim manual As String = Path.Combine(Path.GetDirectoryName(GetType(FormMain).Assembly.Location), "resources", "PercepMap Manual.pdf")
            Assert.That(File.ReadAllText(record), [Is].EqualTo(manual))
            ' The manual must really be a PDF, which starts with the "%PDF-" signature.
            Assert.That(File.ReadAllText(manual), Does.StartWith("%PDF-"))
        Finally
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", saved)
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Test>
    Public Sub DemoVideoShowsTheTutorialMovie()
        Dim main As FormMain = ProgramHost.Main
        OnUi(Sub() main.DemoVideoToolStripMenuItem.PerformClick())
        Dim demo As FormDemo = WaitForForm(Of FormDemo)()
        Try
            ' The movie path is compared as the exact string built from DirectoryPath with
            ' backslashes, not as a file that is looked up.
            Assert.That(OnUi(Function() demo.logoShock.Movie), [Is].EqualTo(PercepMapPlus.My.Application.Info.DirectoryPath & "\resources\swf\PMPVideo.swf"))
            Assert.That(OnUi(Function() demo.logoShock.Text), [Is].EqualTo("PMPVideo.swf"))
        Finally
            OnUi(Sub() demo.Close())
        End Try
    End Sub

    <Test>
    Public Sub AboutLicenceLinkOpensTheLicenceAndOkClosesIt()
        Dim main As FormMain = ProgramHost.Main
        ' About is shown modally, so a blocking OnUi would not return; Begin leaves the UI thread
        ' free, and the call stays pending in shown until About closes.
        Dim shown As IAsyncResult = Begin(Sub() main.AboutPercepMapPlusToolStripMenuItem.PerformClick())
        Dim about As FormAbout = WaitForForm(Of FormAbout)()
        ' The licence form also blocks, so the link is clicked through Begin as well.
        Dim licence As IAsyncResult = Begin(Sub() ClickLink(about.LinkLabel2))
        Dim eula As FormEULA = WaitForForm(Of FormEULA)()
        Assert.That(OnUi(Function() eula.txtLicence.ReadOnly), [Is].True)
        Assert.That(OnUi(Function() eula.txtLicence.Text), Does.StartWith("END USER LICENCE AGREEMENT"))
        ' OK is clicked only once Mono treats the licence form as the active one, because
        ' otherwise the click is ignored.
        WaitUntilClickable(eula.btnOK)
        OnUi(Sub() eula.btnOK.PerformClick())
        ' Finish returns only when the link handler has ended, which shows that OK closed the
        ' licence form and gave About back its control.
        Finish(licence)
        Assert.That(OnUi(Function() eula.Visible), [Is].False)
        WaitUntilClickable(about.Button1)
        Begin(Sub() about.Button1.PerformClick())
        Finish(shown)
        Assert.That(OnUi(Function() about.Visible), [Is].False)
    End Sub

    <Test>
    Public Sub AboutReportsTheProgramsItCannotStart()
        Dim main As FormMain = ProgramHost.Main
        Dim shown As IAsyncResult = Begin(Sub() main.AboutPercepMapPlusToolStripMenuItem.PerformClick())
        Dim about As FormAbout = WaitForForm(Of FormAbout)()
        Try
            ' Each of the two actions must lead to a message box with some text; the exact wording
            ' is not checked.
            Dim vendor As IAsyncResult = Begin(Sub() ClickLink(about.LinkLabel1))
            Assert.That(AnswerMessageBox("OK"), [Is].Not.Empty)
            Finish(vendor)
            Dim sysInfo As IAsyncResult = Begin(Sub() about.btnActive.PerformClick())
            Assert.That(AnswerMessageBox("OK"), [Is].Not.Empty)
            Finish(sysInfo)
        Finally
            ' Closing About in Finally keeps the modal form from staying open over the shared main
            ' screen when an assertion fails.
            WaitUntilClickable(about.Button1)
            Begin(Sub() about.Button1.PerformClick())
            Finish(shown)
        End Try
        Assert.That(OnUi(Function() about.Visible), [Is].False)
    End Sub

    <Test>
    Public Sub ExitAnsweredNoKeepsTheProgramRunning()
        Dim main As FormMain = ProgramHost.Main
        Dim fromMenu As IAsyncResult = Begin(Sub() main.ExitToolStripMenuItem.PerformClick())
        Assert.That(AnswerMessageBox("No"), [Is].EqualTo("Do you want to exit?"))
        Finish(fromMenu)
        ' Close takes the same closing path as the window's close box, so the question must come
        ' from the closing itself and not only from the menu item.
        Dim fromCloseBox As IAsyncResult = Begin(Sub() main.Close())
        Assert.That(AnswerMessageBox("No"), [Is].EqualTo("Do you want to exit?"))
        Finish(fromCloseBox)
        ' Closing a form that is not modal would dispose it, so a form that is still visible and
        ' not disposed shows that No cancelled the close.
        Assert.That(OnUi(Function() main.Visible AndAlso Not main.IsDisposed), [Is].True)
    End Sub

    ''' <summary>Raises a link label's LinkClicked as a click on its first link does.</summary>
    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        ' OnLinkClicked is protected, so reflection finds it with the NonPublic and Instance
        ' flags; calling it with the first link raises LinkClicked just as a real click does.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

End Class
