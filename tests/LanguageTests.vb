''' <summary>
''' The main screen's layout and texts come from FormMain.resx, the Danish texts from the da
''' satellite assembly built from FormMain.da.resx; Language > Danish and Language > English apply
''' them through FormMain's own handlers.
''' </summary>
<TestFixture>
Public Class LanguageTests

    <Test>
    Public Sub DanishThenEnglishSwitchesMenusButtonsAndGridHeaders()
        Dim main As PercepMapPlus.FormMain = ProgramHost.Main
        Dim texts As Func(Of String()) = Function() OnUi(Function() New String() {
            main.FileToolStripMenuItem.Text, main.btnMap.Text, main.GroupBox1.Text,
            main.DataGridView1.Columns(0).HeaderText, CStr(main.DanishToolStripMenuItem.Checked)})
        Try
            OnUi(Sub() main.DanishToolStripMenuItem.PerformClick())
            Assert.That(texts(), [Is].EqualTo({"&Filer", "Kort", "Samlere", "Identifikator", "True"}))
        Finally
            OnUi(Sub() main.EnglishToolStripMenuItem.PerformClick())
            ' The handlers un-maximise and re-maximise the window; the window manager answers a
            ' moment later and activates it, which would take the focus from a dialog opened next.
            Threading.Thread.Sleep(1500)
        End Try
        Assert.That(texts(), [Is].EqualTo({"&File", "Map", "Collectors", "Identifier", "False"}))
    End Sub

    <Test>
    Public Sub SixPanelsShareOneAreaAndEachButtonBringsItsOwnToFront()
        Dim main As PercepMapPlus.FormMain = ProgramHost.Main
        OnUi(Sub()
                 Dim panels As Control() = {main.PnlHome, main.PnlInput, main.PnlLead, main.PnlMap, main.PnlAnalysis, main.PnlStrategy}
                 Assert.That(panels.Select(Function(p) p.Bounds).Distinct().Count(), [Is].EqualTo(1))
                 Assert.That(main.PnlInput.Top, [Is].GreaterThanOrEqualTo(main.AlphaGradientPanel3.Bottom))
                 Assert.That(main.PnlInput.Bottom, [Is].LessThanOrEqualTo(main.AlphaGradientPanel1.ClientSize.Height))
                 main.btnLeads.PerformClick()
                 Assert.That(main.AlphaGradientPanel1.Controls.GetChildIndex(main.PnlLead), [Is].EqualTo(0))
                 main.btnHome.PerformClick()
                 Assert.That(main.AlphaGradientPanel1.Controls.GetChildIndex(main.PnlHome), [Is].EqualTo(0))
                 main.btnInput.PerformClick()
             End Sub)
    End Sub

    <Test>
    Public Sub JapaneseAndChineseAreDisabledAsOnTheTrialScreen()
        Dim main As PercepMapPlus.FormMain = ProgramHost.Main
        Assert.That(OnUi(Function() main.JapaneseToolStripMenuItem.Enabled OrElse main.ChineseToolStripMenuItem.Enabled), [Is].False)
    End Sub

End Class
