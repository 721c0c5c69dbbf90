Imports PercepMapPlus

''' <summary>
''' The rules the map jobs rest on: the checks of the rows, the conflict marks, label wrapping and
''' the old .pmt format.
''' </summary>
Partial Public Class MapTests

    <Test>
    Public Sub EachFaultInTheRowsGivesItsMessageAndNoMap()
        ' Keys are the exact texts expected. In Town, Rows(1) is ID 2, so a lead of 2 points to
        ' itself and a lead of 9 matches no ID. The row in a message is the zero-based table
        ' index: Rows(1) is reported as row 1 and Rows(2) as row 2.
        Dim faults As New Dictionary(Of String, Action(Of DataTable)) From {
            {"Perception Description Empty for row: 1", Sub(t) t.Rows(1)("Percep") = DBNull.Value},
            {"Leads To? column Empty for row: 2", Sub(t) t.Rows(2)("Option1") = DBNull.Value},
            {"Lead (2) cannot be same with identifier (2).", Sub(t) t.Rows(1)("Option1") = "2"},
            {"Identifier (2) has invalid Lead To.", Sub(t) t.Rows(1)("Option1") = "9"},
            {"You cannot use | character for perception", Sub(t) t.Rows(1)("Percep") = "Wages|lag"},
            {"You cannot use "" character for perception", Sub(t) t.Rows(1)("Percep") = "Wages ""lag"""},
            {"You cannot use | character for lead", Sub(t) t.Rows(1)("Option1") = "3|"},
            {"You cannot use "" character for lead", Sub(t) t.Rows(1)("Option1") = "3"""},
            {"You cannot use  '  character for lead", Sub(t) t.Rows(1)("Option1") = "3'"}}
        ' Refilling for every fault means only one fault is present at a time. Deleting the map
        ' first means its absence afterwards shows that no map was written for that fault.
        For Each fault In faults
            Fill(Town)
            OnUi(Sub() fault.Value.Invoke(main.DataSet1.Tables(0)))
            File.Delete(MapFile)
            Assert.That(Run(Sub() main.btnView.PerformClick()), [Is].EqualTo({fault.Key}))
            Assert.That(File.Exists(MapFile), [Is].False, fault.Key)
        Next

        ' Emptying the Not Sure cell of Rows(1) gives its message only when that column is chosen,
        ' and the test expects RadioButton1 to stay checked afterwards.
        Fill(Town)
        OnUi(Sub() main.DataSet1.Tables(0).Rows(1)("Option2") = DBNull.Value)
        Assert.That(Run(Sub() main.RadioButton2.PerformClick()), [Is].EqualTo({"Not Sure? column Empty for row: 1"}))
        Assert.That(OnUi(Function() main.RadioButton1.Checked), [Is].True)

        ' The Not Sure cell is still empty here, yet no message comes, because the Leads To column
        ' is still chosen. The apostrophe that is refused in a lead is accepted in a perception.
        OnUi(Sub() main.DataSet1.Tables(0).Rows(1)("Percep") = "Wages don't keep up")
        Assert.That(Run(Sub() main.btnView.PerformClick()), [Is].Empty)
        Assert.That(File.Exists(MapFile), "a ' is allowed in a perception")
    End Sub

    <Test>
    Public Sub ConflictNeedsExactlyTwoMarkedRows()
        ' Town marks Rows(3) and Rows(4) (IDs 4 and 5); unmarking one leaves a single marked row.
        OnUi(Sub() main.DataSet1.Tables(0).Rows(3)("Conflict") = "False")
        Assert.That(Run(Sub() main.btnAnalysis.PerformClick()), [Is].EqualTo({"You cannot select only one conflict node"}))
        Assert.That(OnUi(Function() main.txtConflict.Text), [Is].EqualTo("0"))
        ' Without conflict points a score is leads in less one, plus four on the loop 1-2-3. IDs 1
        ' and 2 have one lead in each, so 0 + 4. ID 3 has three (from 2, 4 and 6), so 2 + 4 = 6.
        ' IDs 4 and 5 have none and ID 6 has one, so all three get 0.
        Assert.That(Scores(), [Is].EqualTo({"4", "4", "6", "0", "0", "0"}), "no conflict points")

        ' Marking Rows(0) as well as Rows(3) and Rows(4) makes three marked rows, which gets the
        ' other message and still counts no conflicts.
        OnUi(Sub()
                 main.DataSet1.Tables(0).Rows(3)("Conflict") = "True"
                 main.DataSet1.Tables(0).Rows(0)("Conflict") = "True"
             End Sub)
        Assert.That(Run(Sub() main.btnAnalysis.PerformClick()), [Is].EqualTo({"You cannot select more than 2 conflict node"}))
        Assert.That(OnUi(Function() main.txtConflict.Text), [Is].EqualTo("0"))
    End Sub

    <Test>
    Public Sub FontNamesOfSeveralWordsAreDrawnAndAGraphDotCannotReadGivesItsMessages()
        ' Times New Roman, a font name with spaces, is expected to draw a map. The shape Double
        ' Circle is expected to give both messages and no file. Turning on IDs only redraws and
        ' may repeat the messages, hence Distinct.
        Try
            OnUi(Sub() main.cmbFont.Text = "Times New Roman")
            Assert.That(Run(Sub() main.btnMap.PerformClick()), [Is].Empty)
            Assert.That(File.Exists(MapFile))
            OnUi(Sub() main.cmbShape.Text = "Double Circle")
            File.Delete(MapFile)
            Assert.That(Run(Sub() main.btnMap.PerformClick()), [Is].EqualTo({"DOT Format Error", "Unable to generate to PNG"}))
            Assert.That(Run(Sub() main.CheckBox1.Checked = True).Distinct(), [Is].EqualTo({"DOT Format Error", "Unable to generate to PNG"}))
            Assert.That(File.Exists(MapFile), [Is].False)
        Finally
            ' This runs even when an assertion fails, putting back the font, shape and IDs-only
            ' setting that the other map tests draw with.
            OnUi(Sub()
                     main.cmbFont.Text = "Arial"
                     main.cmbShape.Text = "Ellipse"
                     main.CheckBox1.Checked = False
                 End Sub)
        End Try
    End Sub

    <Test>
    Public Sub LongDescriptionsAreWrappedOnTheMap()
        ' Two rows leading to each other give a small map whose height is the baseline for one
        ' line of text per node.
        Fill({New String() {"1", "Prices", "2", "", ""}, New String() {"2", "Wages", "1", "", ""}})
        Assert.That(Run(Sub() main.btnMap.PerformClick()), [Is].Empty)
        Dim oneLine As Size = New Bitmap(MapFile).Size
        Fill({New String() {"1", "Prices rise every month in every shop in town", "2", "", ""}, New String() {"2", "Wages", "1", "", ""}})
        Assert.That(Run(Sub() main.btnMap.PerformClick()), [Is].Empty)
        Dim wrapped As Size = New Bitmap(MapFile).Size
        ' Being more than 10 pixels taller is taken as the long description being broken onto a
        ' second line rather than drawn wider.
        Assert.That(wrapped.Height, [Is].GreaterThan(oneLine.Height + 10), "a second line")
    End Sub

    <Test>
    Public Sub FileOfTheOldFormatIsConvertedWithItsMessage()
        Dim file As String = Path.Combine(Path.GetTempPath(), "MapTests old.pmt")
        ' The old format numbers from 0, and the test expects every ID and lead to move up by one,
        ' an empty conflict to become False and the last line to be the comment. For example,
        ' 2|Third|0|1|True opens as 3|Third|1|2|True.
        IO.File.WriteAllLines(file, {"Old title", "0|First|1||", "1|Second|2||True", "2|Third|0|1|True", "old comment"})
        Dim opening As IAsyncResult = Begin(Sub() main.OpenToolStripMenuItem.PerformClick())
        AnswerFileDialog(file)
        ' Opening stops at a message box about the old format, which must be answered before the
        ' open can finish.
        Assert.That(AnswerMessageBox("OK"), Does.StartWith("This Perception Mapping saved file is created in the previous version"))
        Finish(opening)
        Assert.That(Table(), [Is].EqualTo({"1|First|2||False", "2|Second|3||True", "3|Third|1|2|True"}))
        Assert.That(OnUi(Function() main.txtComment.Text), [Is].EqualTo("old comment"))
        IO.File.Delete(file)
    End Sub

End Class
