Imports Microsoft.Win32
Imports PercepMapPlus

''' <summary>
''' The trial screen: the days left, the expired trial and its Exit button.
''' </summary>
<TestFixture>
Public Class TrialTests

    ''' <summary>
    ''' Each call builds and shows a new trial form, so it reads whatever install date was stored
    ''' just before it.
    ''' </summary>
    Private Shared Function OpenTrial() As FormActivation
        Return OnUi(Function()
                        Dim trial As New FormActivation
                        trial.Show()
                        Return trial
                    End Function)
    End Function

    Private Shared Sub SetInstallDate(ByVal installed As DateTime)
        Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Microsoft\\mphost", True)
            ' The date is stored encrypted with the program's own shared constants, in the same
            ' form the trial screen reads back.
            key.SetValue("dp3", RijndaelSimple.Encrypt(installed.ToString, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize))
        End Using
    End Sub

    <Test>
    Public Sub TrialEndsAfterTenDays()
        Dim main As FormMain = ProgramHost.Main
        Try
            ' Eleven days is past the ten-day trial, while three days leaves 10 - 3 = 7, the "7
            ' days" the label must show.
            SetInstallDate(DateTime.Now.AddDays(-11))
            Dim expired As FormActivation = OpenTrial()
            Assert.That(OnUi(Function() expired.Label2.Text), Does.Contain("expired"))
            Assert.That(OnUi(Function() expired.btnTry.Enabled), [Is].False)
            ' An expired trial must set lock, and a running trial must clear it again.
            Assert.That(lock, [Is].True)
            OnUi(Sub() expired.Close())

            SetInstallDate(DateTime.Now.AddDays(-3))
            Dim running As FormActivation = OpenTrial()
            Assert.That(OnUi(Function() running.Label2.Text), Does.Contain("7 days"))
            Assert.That(lock, [Is].False)
            OnUi(Sub() running.Close())
        Finally
            ' Putting today's date back gives later tests and the shared program a fresh trial,
            ' even when an assertion fails.
            SetInstallDate(DateTime.Now)
        End Try
    End Sub

    <Test>
    Public Sub ExitAsksBeforeItEnds()
        Dim main As FormMain = ProgramHost.Main
        Dim trial As FormActivation = OpenTrial()
        ' Exit asks through a message box, so the click goes through Begin; answering No must
        ' leave the trial form open.
        Dim pending As IAsyncResult = Begin(Sub() trial.btnExit.PerformClick())
        Assert.That(AnswerMessageBox("No"), [Is].EqualTo("Do you want to Exit?"))
        Finish(pending)
        Assert.That(OnUi(Function() trial.Visible), [Is].True)
        OnUi(Sub() trial.Close())
    End Sub

End Class
