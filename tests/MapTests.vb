Imports System.Drawing.Printing
Imports System.Reflection
Imports PercepMapPlus

''' <summary>
''' The perception map and what rests on it, through FormMain's own buttons, on six perceptions:
''' the loop 1-2-3-1, the collector 3 (led to by 2, 4 and 6) and the conflicting rows 4 and 5.
''' </summary>
<TestFixture>
Partial Public Class MapTests

    ' ID, perception, leads to, not sure, conflict
    Private Shared ReadOnly Town As String()() = {
        New String() {"1", "Prices rise every month", "2", "3", ""},
        New String() {"2", "Wages lag behind", "3", "4", ""},
        New String() {"3", "People spend less", "1", "1", ""},
        New String() {"4", "Shops close", "3", "1", "True"},
        New String() {"5", "Jobs are lost in town", "6", "4", "True"},
        New String() {"6", "Tax income falls", "3", "5", ""}}

    ''' <summary>
    ''' The map buttons write the drawn map here. Tests delete it before drawing, so its presence
    ''' proves a map was drawn; they also read its size and pixels.
    ''' </summary>
    Private Shared ReadOnly MapFile As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "PercepMapPIC.PNG")

    ''' <summary>
    ''' This is set in SetUp from ProgramHost.Main, and every test works on that one main screen.
    ''' </summary>
    Private main As FormMain

    ''' <summary>
    ''' Each test starts from the six Town rows and no map file, whatever the previous test left.
    ''' </summary>
    <SetUp>
    Public Sub NewProjectWithTheTown()
        main = ProgramHost.Main
        Fill(Town)
        File.Delete(MapFile)
    End Sub

    ''' <summary>
    ''' Choosing RadioButton1 first puts the map back on the Leads To column before the project is
    ''' cleared, since some tests switch to Not Sure.
    ''' </summary>
    <TearDown>
    Public Sub BackToANewProject()
        OnUi(Sub()
                 main.RadioButton1.Checked = True
                 main.btnNew.PerformClick()
             End Sub)
    End Sub

    ''' <summary>
    ''' Fill clears the project with btnNew, then adds the rows in Town's column order. An empty
    ''' string becomes DBNull, like an untyped cell, which is what the empty Leads To and Not Sure
    ''' checks look for and what Table shows as an empty field.
    ''' </summary>
    Private Sub Fill(ByVal rows As String()())
        OnUi(Sub()
                 main.btnNew.PerformClick()
                 Dim table As DataTable = main.DataSet1.Tables("Table1")
                 For Each r As String() In rows
                     table.Rows.Add(r(0), r(1), r(2), If(r(3) = "", CObj(DBNull.Value), r(3)), If(r(4) = "", CObj(DBNull.Value), r(4)))
                 Next
             End Sub)
    End Sub

    ''' <summary>Runs work on the UI thread, answers every message box with its first button and returns the messages.</summary>
    Private Shared Function Run(ByVal work As Action) As List(Of String)
        ' Message boxes are answered from this thread while the work runs on the UI thread. The
        ' loop polls every 50 ms for a visible form whose type is named MessageBoxForm, reads its
        ' text from the private msgbox_text field and clicks its first button. The list therefore
        ' holds the messages in the order they came.
        Dim messages As New List(Of String)
        Dim pending As IAsyncResult = Begin(work)
        Do Until pending.IsCompleted
            Dim box As Form = OnUi(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm"))
            If box IsNot Nothing Then
                messages.Add(OnUi(Function()
                                      Dim text As String = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                      AllControls(box).OfType(Of Button)().First().PerformClick()
                                      Return text
                                  End Function))
            End If
            Threading.Thread.Sleep(50)
        Loop
        Finish(pending)
        Return messages
    End Function

    ''' <summary>The colours (ARGB) of the drawn map's pixels.</summary>
    Private Shared Function Colours() As HashSet(Of Integer)
        ' Every pixel is read once, and the Using releases the file so that the next draw can
        ' overwrite it.
        Using map As New Bitmap(MapFile)
            Return New HashSet(Of Integer)(From x In Enumerable.Range(0, map.Width) From y In Enumerable.Range(0, map.Height) Select map.GetPixel(x, y).ToArgb())
        End Using
    End Function

    Private Function Items(ByVal list As ListBox) As String()
        Return OnUi(Function() list.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray())
    End Function

    ''' <summary>
    ''' Table joins a row's fields with |, as in a .pmt line. DBNull gives an empty field, so the
    ''' first Town row reads 1|Prices rise every month|2|3|.
    ''' </summary>
    Private Function Table() As String()
        Return OnUi(Function() main.DataSet1.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
    End Function

    ''' <summary>
    ''' Scores reads the Score column of DataSet2, one value per perception in table order, and is
    ''' called after the analysis, map and strategy jobs.
    ''' </summary>
    Private Function Scores() As String()
        Return OnUi(Function() main.DataSet2.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) r("Score").ToString()).ToArray())
    End Function

    <Test>
    Public Sub LeadsAreHiddenUntilShowAllAndNotSureIsAColumnOfItsOwn()
        ' Typing a lead in the third column of the Leads grid writes Option1 of the same DataSet1
        ' row.
        OnUi(Sub()
                 main.btnLeads.PerformClick()
                 main.DataGridView2.CurrentCell = main.DataGridView2.Rows(1).Cells(2)
                 main.DataGridView2.BeginEdit(True)
                 main.DataGridView2.EditingControl.Text = "6"
                 main.DataGridView2.EndEdit()
             End Sub)
        Assert.That(OnUi(Function() main.DataSet1.Tables(0).Rows(1)("Option1")), [Is].EqualTo("6"))
        Dim lead As Func(Of Color) = Function() OnUi(Function() main.DataGridView2.Rows(1).Cells(2).Style.BackColor)
        Assert.That(lead(), [Is].EqualTo(Color.Black), "hidden once typed")

        ' GlassButton1 toggles between Show All and Hide All. When shown, the lead cell takes the
        ' back colour of its row's ID cell.
        OnUi(Sub() main.GlassButton1.PerformClick())
        Assert.That({OnUi(Function() main.GlassButton1.Text), lead().Name}, [Is].EqualTo({"Hide All", OnUi(Function() main.DataGridView2.Rows(1).Cells(0).Style.BackColor.Name)}))
        OnUi(Sub() main.GlassButton1.PerformClick())
        Assert.That({OnUi(Function() main.GlassButton1.Text), lead().Name}, [Is].EqualTo({"Show All", "Black"}))

        ' GlassButton2 toggles the Not Sure column, and it is clicked twice so the column ends as
        ' it began.
        Dim shown As Boolean = OnUi(Function() main.Option2DataGridViewTextBoxColumn.Visible)
        OnUi(Sub() main.GlassButton2.PerformClick())
        Assert.That(OnUi(Function() main.Option2DataGridViewTextBoxColumn.Visible), [Is].EqualTo(Not shown))
        OnUi(Sub() main.GlassButton2.PerformClick())
    End Sub

    <Test>
    Public Sub MapIsDrawnFromEitherLeadColumnWithOrWithoutDescriptions()
        Assert.That(Run(Sub() main.btnMap.PerformClick()), [Is].Empty)
        Dim full As Size = New Bitmap(MapFile).Size
        Assert.That({Color.Red.ToArgb(), Color.Lime.ToArgb()}, [Is].SubsetOf(Colours()), "the strongest, the others")

        ' IDs only replaces the descriptions with IDs, so the map is narrower; unchecking redraws
        ' it with descriptions.
        Assert.That(Run(Sub() main.CheckBox1.Checked = True), [Is].Empty)
        Assert.That(IsOnlyID, [Is].True)
        Dim onlyIds As Size = New Bitmap(MapFile).Size
        Assert.That(onlyIds.Width, [Is].LessThan(full.Width))
        Assert.That(Run(Sub() main.CheckBox1.Checked = False), [Is].Empty)

        ' With the Not Sure column, the leads 1→3, 2→4, 3→1, 4→1, 5→4 and 6→5 give leads in of 2,
        ' 0, 1, 2, 1, 0 and the loop 1-3. IDs 1 and 3 get leads in less one plus four, 5 and 4.
        ' IDs 4 and 5, on the conflict path 5→4, get leads in plus two, 4 and 3. IDs 2 and 6 get
        ' 0.
        OnUi(Sub() main.cmbShape.Text = "Box")
        Assert.That(Run(Sub() main.RadioButton2.PerformClick()), [Is].Empty)
        Assert.That(Scores(), [Is].EqualTo({"5", "0", "4", "4", "3", "0"}))
        Dim bands As HashSet(Of Integer) = Colours()
        Assert.That({Color.SkyBlue.ToArgb(), Color.Yellow.ToArgb(), Color.Orange.ToArgb(), Color.Red.ToArgb()}, [Is].SubsetOf(bands))
        Assert.That(bands, Has.No.Member(Color.Lime.ToArgb()), "no score in the second quarter")
        OnUi(Sub() main.cmbShape.Text = "Ellipse")
    End Sub

    <Test>
    Public Sub AnalysisCountsNodesLoopsCollectorsAndConflicts()
        ' The expected results are six nodes, the one loop listed from 3, the collector 3 (three
        ' leads in) and the two marked conflict rows. ListBox3 holds one path starting at each
        ' marked row.
        Assert.That(Run(Sub() main.btnAnalysis.PerformClick()), [Is].Empty)
        Assert.That(OnUi(Function() {main.txtNodes.Text, main.txtLoop.Text, main.txtCollect.Text, main.txtConflict.Text}), [Is].EqualTo({"6", "1", "1", "2"}))
        Assert.That(Items(main.ListBox2), [Is].EqualTo({"3,1,2"}))
        Assert.That(Items(main.Listbox1), [Is].EqualTo({"3"}))
        Assert.That(Items(main.ListBox3), [Is].EqualTo({"4,3,5,6", "5,6,3,4"}))
    End Sub

    <Test>
    Public Sub StrategyShowsTheScoresSortedAndTheStrongestPerception()
        OnUi(Sub() main.txttitle.Text = "Town economy")
        ' Traced by the rule below, IDs 1 and 2 have one lead in, so 0 + 4 for the loop. ID 3 is
        ' on the conflict path with three leads in, so 3 + 2 + 4 = 9; plus two takes the place of
        ' less one. IDs 4 and 5 have none, so 3, and ID 6 has one, so 1 + 2 = 3.
        Assert.That(Run(Sub() main.btnStrategy.PerformClick()), [Is].Empty)
        ' Leads in less one (none: 0), conflict path: leads in plus two (none: 3), loop: plus four.
        Assert.That(Scores(), [Is].EqualTo({"4", "4", "9", "3", "3", "3"}))
        ' The first column of the strategy grid must be in descending order, and lblPercep must
        ' name ID 3, the highest score.
        Dim shown As String() = OnUi(Function() main.DataGridView3.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
        Assert.That(shown.Select(Function(t) CInt(t)), [Is].Ordered.Descending)
        Assert.That(OnUi(Function() {main.lblTitle.Text, main.lblPercep.Text}), [Is].EqualTo({"Town economy", "People spend less"}))
    End Sub

    <Test>
    Public Sub SavedProjectOpensBackIntoTheSameRows()
        Dim file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".pmt")
        OnUi(Sub()
                 main.txttitle.Text = "Town economy"
                 main.txtComment.Text = ""
             End Sub)
        ' Saving waits on the file dialog, so it is started with Begin and the dialog is answered
        ' from this thread.
        Dim saving As IAsyncResult = Begin(Sub() main.btnSave.PerformClick())
        AnswerFileDialog(file)
        Finish(saving)
        Dim lines As String() = IO.File.ReadAllLines(file)
        ' The file has eight lines: the title, six rows and the comment. An empty comment is saved
        ' as [NO COMMENT] and an empty conflict as an empty field.
        Assert.That({lines(0), lines(1), lines(4), lines(7), lines.Length.ToString()}, [Is].EqualTo({"Town economy", "1|Prices rise every month|2|3|", "4|Shops close|3|1|True", "[NO COMMENT]", "8"}))

        OnUi(Sub() main.btnNew.PerformClick())
        Dim opening As IAsyncResult = Begin(Sub() main.btnOpen.PerformClick())
        AnswerFileDialog(file)
        Finish(opening)
        Dim rows As String() = Table()
        ' Opened back, an empty conflict reads False, and the window title ends with the file's
        ' path.
        Assert.That({rows(0), rows(4), rows.Length.ToString()}, [Is].EqualTo({"1|Prices rise every month|2|3|False", "5|Jobs are lost in town|6|4|True", "6"}))
        Assert.That(OnUi(Function() {main.txttitle.Text, main.Text}), [Is].EqualTo({"Town economy", "PercepMap+ V3 : Main Screen - " & file}))
        IO.File.Delete(file)
    End Sub

    <Test>
    Public Sub ChartWindowShowsTheMapAndKeepsIdsOnlyInStepWithTheMainScreen()
        Assert.That(Run(Sub() main.btnMap.PerformClick()), [Is].Empty)
        Dim legend As Boolean = OnUi(Function() main.pnlLegend.Visible)
        OnUi(Sub() main.btnLegend.PerformClick())
        Assert.That(OnUi(Function() main.pnlLegend.Visible), [Is].EqualTo(Not legend))
        OnUi(Sub() main.btnLegend.PerformClick())

        ' The click that shows the chart only completes once the chart is closed, so Begin is used
        ' and Finish comes after Close.
        Dim showing As IAsyncResult = Begin(Sub() main.btnResize.PerformClick())
        Dim chart As FormChart = WaitForForm(Of FormChart)()
        Assert.That(OnUi(Function() chart.CheckBox1.Checked), [Is].False)
        File.Delete(MapFile)
        ' Checking IDs only on the chart also checks it on the main screen and redraws the map
        ' file.
        Assert.That(Run(Sub() chart.CheckBox1.Checked = True), [Is].Empty)
        Assert.That(OnUi(Function() main.CheckBox1.Checked), [Is].True)
        Assert.That(File.Exists(MapFile), "redrawn with IDs only")
        Dim chartLegend As Boolean = OnUi(Function() chart.pnlLegend.Visible)
        OnUi(Sub() chart.btnLegend.PerformClick())
        Assert.That(OnUi(Function() chart.pnlLegend.Visible), [Is].EqualTo(Not chartLegend))
        OnUi(Sub() chart.Close())
        Finish(showing)

        ' Reopened, the chart takes the main screen's IDs-only state, and unchecking it on the
        ' chart unchecks the main screen's.
        showing = Begin(Sub() main.btnResize.PerformClick())
        chart = WaitForForm(Of FormChart)()
        Assert.That(OnUi(Function() chart.CheckBox1.Checked), [Is].True)
        Assert.That(Run(Sub() chart.CheckBox1.Checked = False), [Is].Empty)
        Assert.That(OnUi(Function() main.CheckBox1.Checked), [Is].False)
        OnUi(Sub() chart.Close())
        Finish(showing)
    End Sub

    <Test>
    Public Sub PrintDrawsTheMapOnOneLandscapePageAfterYes()
        Assert.That(Run(Sub() main.btnMap.PerformClick()), [Is].Empty)
        ' A PreviewPrintController renders pages to images instead of a printer, and the previous
        ' controller is put back in Finally.
        Dim preview As New PreviewPrintController
        Dim standard As PrintController = OnUi(Function() main.PrintGraphicControl.PrintController)
        OnUi(Sub() main.PrintGraphicControl.PrintController = preview)
        Try
            Dim declining As IAsyncResult = Begin(Sub() main.PrintToolStripMenuItem.PerformClick())
            ' Answering No prints nothing, so no preview page is made.
            Assert.That(AnswerMessageBox("No"), [Is].EqualTo("Do you want to print the perception map?"))
            Finish(declining)
            Assert.That(OnUi(Function() preview.GetPreviewPageInfo()), [Is].Empty)

            Dim printing As IAsyncResult = Begin(Sub() main.btnPrint.PerformClick())
            AnswerMessageBox("Yes")
            Finish(printing)
            Dim pages As PreviewPageInfo() = OnUi(Function() preview.GetPreviewPageInfo())
            Assert.That(pages.Length, [Is].EqualTo(1))
            Assert.That(OnUi(Function() main.PrintGraphicControl.DefaultPageSettings.Landscape), [Is].True)
            Dim page As Bitmap = CType(pages(0).Image, Bitmap)
            ' Every fourth pixel in each direction, a sixteenth of the page, is checked for pure
            ' red, the colour of the strongest perception.
            Dim red = From x In Enumerable.Range(0, page.Width \ 4) From y In Enumerable.Range(0, page.Height \ 4) Where page.GetPixel(x * 4, y * 4).ToArgb() = Color.Red.ToArgb()
            Assert.That(red.Any(), "the strongest perception is on the page")
        Finally
            OnUi(Sub() main.PrintGraphicControl.PrintController = standard)
        End Try
    End Sub

End Class
