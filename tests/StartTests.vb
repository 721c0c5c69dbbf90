''' <summary>
''' Checks that the shared start-up reaches the main screen, with its title set and lock left False.
''' </summary>
<TestFixture>
Public Class StartTests

    <Test>
    Public Sub TrialScreenLeadsToTheMainScreen()
        Dim main As PercepMapPlus.FormMain = ProgramHost.Main
        Assert.That(OnUi(Function() main.Text), Does.StartWith("PercepMap+ V3 : Main Screen"))
        Assert.That(PercepMapPlus.ModGlobal.lock, [Is].False)
    End Sub

End Class
