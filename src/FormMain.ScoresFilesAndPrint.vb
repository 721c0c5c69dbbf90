Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Drawing.Bitmap
Imports System.Drawing.Point
Imports System.Drawing.Rectangle
Imports System.Drawing.Size
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub CalculateNodePerception()
        Dim n As Integer
        Dim temp_str As String
        Dim result_str As String
        Dim firstmember As String
        Dim listedLoopNodes As System.Collections.ArrayList
        Dim quarter As Decimal


        'Clear Value

        CLearlistbox()
        ' All result lists are emptied first because every step below only appends. A second run
        ' without this would double every count and put the score lists out of line with the rows.
        LoopNodes.Clear()
        ConflictNodes.Clear()
        ScoreArray.Clear()
        ElementScoreArray.Clear()
        LoopScoreArray.Clear()
        CombineScoreArray.Clear()
        CollectorArray.Clear()
        ConflictArray2.Clear()
        ConflictArray1.Clear()
        SelectedConflictArray.Clear()
        ' Anything these calls leave in SelectedConflictArray is read by the scoring loop. They
        ' must therefore run after the clears and before that loop.
        CheckConflictNodes()
        If ConflictNodes.Count <> 0 Then
            GetConflictArray()
        End If
        Try


            'Calculate score for each node
            For j = 0 To DataSet1.Tables(0).Rows.Count - 1
                ' Counts how many rows lead to row j, which is row j's number of incoming links
                ' under the chosen lead column. count is not declared here and is only reset at
                ' the end of each pass, so it must be zero on entry.
                For k = 0 To DataSet1.Tables(0).Rows.Count - 1
                    If RadioButton1.Checked = True Then
                        ' The ID and Option1 cells are compared late-bound as objects, so an ID
                        ' matches whatever lead cell holds the same value.
                        If DataSet1.Tables(0).Rows(j).Item("ID") = DataSet1.Tables(0).Rows(k).Item("Option1") Then
                            count += 1
                        End If
                    ElseIf RadioButton2.Checked = True Then
                        If DataSet1.Tables(0).Rows(j).Item("ID") = DataSet1.Tables(0).Rows(k).Item("Option2") Then
                            count += 1
                        End If
                    End If
                Next
                ' A row with two or more incoming links is a collector. Its ID is kept for the
                ' collector list built below.
                If count = 2 Or count > 2 Then
                    CollectorArray.Add(DataSet1.Tables(0).Rows(j).Item("ID"))
                End If
                firstmember = CStr(DataSet1.Tables(0).Rows(j).Item("ID"))

                ' Scoring rule: a conflict row scores 3 with no incoming links and incoming+2
                ' otherwise. Any other row scores 0 with none and incoming-1 otherwise. For
                ' example, three incoming links give 5 for a conflict row and 2 for any other.
                ' ScoreArray gets exactly one entry per row, in row order.
                If SelectedConflictArray.Contains(firstmember) Then
                    If count = 0 Then
                        count = count + 3
                        ScoreArray.Add(count)
                    Else
                        count = count + 2
                        ScoreArray.Add(count)
                    End If
                Else
                    If count = 0 Then
                        ScoreArray.Add(count)
                    Else
                        ScoreArray.Add(count - 1)
                    End If
                End If
                count = 0

            Next

            'Calculate score from matrix for each node
            'Make sure the list doesn't contain the same loop trace and not collect value if time lost.
            'Get value for each node to get value matrix
            For j = 0 To DataSet1.Tables(0).Rows.Count - 1
                ' Second pass: from each row j, leads are followed one hop at a time. The visited
                ' list ElementScoreArray is seeded with j's own target.
                If RadioButton1.Checked = True Then
                    Me.walk_str = CStr(DataSet1.Tables(0).Rows(j).Item("Option1"))
                    ElementScoreArray.Add(Me.walk_str)

                ElseIf RadioButton2.Checked = True Then
                    Me.walk_str = CStr(DataSet1.Tables(0).Rows(j).Item("Option2"))
                    ElementScoreArray.Add(Me.walk_str)

                End If


                ' Loop_Check is not changed in this method, so the walk ends only through an Exit
                ' Do. That happens when a hop leads back to row j or when it reaches a target
                ' already visited.
                Do While Loop_Check = False
                    For k = 0 To DataSet1.Tables(0).Rows.Count - 1
                        ' Finds the row whose ID is the current position in the walk.
                        If Me.walk_str = DataSet1.Tables(0).Rows(k).Item("ID") Then

                            If RadioButton1.Checked = True Then
                                ' The current row leads straight back to row j, so j lies on a
                                ' loop. Row j gets 4 loop points, and the current position, which
                                ' is j's predecessor on the loop, is recorded once in LoopNodes.
                                If DataSet1.Tables(0).Rows(j).Item("ID") = DataSet1.Tables(0).Rows(k).Item("Option1") Then
                                    LoopScoreArray.Add(4)
                                    If LoopNodes.Contains(Me.walk_str) = False Then
                                        LoopNodes.Add(Me.walk_str)
                                    End If
                                    ElementScoreArray.Clear()
                                    Exit Do

                                ElseIf ElementScoreArray.Contains(DataSet1.Tables(0).Rows(k).Item("Option1")) = False Then
                                    ElementScoreArray.Add(DataSet1.Tables(0).Rows(k).Item("Option1"))
                                    Me.walk_str = CStr(DataSet1.Tables(0).Rows(k).Item("Option1"))

                                Else
                                    LoopScoreArray.Add(0)
                                    ElementScoreArray.Clear()
                                    Exit Do
                                End If

                            ElseIf RadioButton2.Checked = True Then

                                If DataSet1.Tables(0).Rows(j).Item("ID") = DataSet1.Tables(0).Rows(k).Item("Option2") Then
                                    LoopScoreArray.Add(4)
                                    If LoopNodes.Contains(Me.walk_str) = False Then
                                        LoopNodes.Add(Me.walk_str)
                                    End If
                                    ElementScoreArray.Clear()
                                    Exit Do

                                ElseIf ElementScoreArray.Contains(DataSet1.Tables(0).Rows(k).Item("Option2")) = False Then

                                    ElementScoreArray.Add(DataSet1.Tables(0).Rows(k).Item("Option2"))
                                    Me.walk_str = CStr(DataSet1.Tables(0).Rows(k).Item("Option2"))
                                Else

                                    LoopScoreArray.Add(0)
                                    ElementScoreArray.Clear()
                                    Exit Do
                                End If
                            End If

                        End If
                    Next
                Loop

            Next

            ' Each row's combined score is its degree score plus its loop score. Both lists hold
            ' one entry per row in row order, so index m always means row m of DataSet1.
            For m = 0 To LoopScoreArray.Count - 1
                CombineScoreArray.Add(ScoreArray(m) + LoopScoreArray(m))

            Next

            ' Collector IDs are joined with commas into one list entry; for example, IDs 2, 5 and
            ' 7 give "2,5,7". With no collectors nothing is added.
            If CollectorArray.Count > 0 Then
                result_str = CollectorArray(0)
                For i = 1 To CollectorArray.Count - 1
                    result_str = result_str & "," & CollectorArray(i)
                Next
                Listbox1.Items.Add(result_str)
            End If

            temp_str = ""
            result_str = ""
            ' listedLoopNodes holds every ID already printed as part of a loop. A loop with several
            ' members in LoopNodes is therefore listed only once.
            listedLoopNodes = New System.Collections.ArrayList
            ' Example: the loop 1→2→3→1 puts 3, 1 and 2 in LoopNodes. Starting at 3, the walk adds
            ' 1 and then 2, and stops when the next target is 3 again, giving "3,1,2". After that,
            ' 1 and 2 are skipped because they are already in listedLoopNodes.
            For i = 0 To LoopNodes.Count - 1
                temp_str = CStr(LoopNodes(i))
                If listedLoopNodes.Contains(temp_str) = False Then
                    listedLoopNodes.Add(temp_str)
                    result_str = temp_str
                    Do While Loop_Check = False
                        For j = 0 To DataSet1.Tables(0).Rows.Count - 1
                            If temp_str = DataSet1.Tables(0).Rows(j).Item("ID") Then
                                If RadioButton1.Checked = True Then
                                    temp_str = CStr(DataSet1.Tables(0).Rows(j).Item("Option1"))
                                ElseIf RadioButton2.Checked = True Then
                                    temp_str = CStr(DataSet1.Tables(0).Rows(j).Item("Option2"))
                                End If
                                ' Reaching the starting loop node again closes the loop. The walk
                                ' ends before the start is written a second time.
                                If temp_str = LoopNodes(i) Then
                                    Exit Do
                                End If
                                listedLoopNodes.Add(temp_str)
                                result_str = result_str + "," + temp_str
                            End If
                        Next
                    Loop
                    ListBox2.Items.Add(result_str)
                End If
            Next


            ' DataSet2 is refilled with one row per combined score. Each score is paired with the
            ' Percep text of the DataSet1 row at the same index.
            DataSet2.Clear()
            For m = 0 To CombineScoreArray.Count - 1
                Dim DataTable As DataTable = DataSet2.Tables("Table1")
                Dim DataRow As DataRow
                ' instantiate the record 
                DataRow = DataTable.NewRow()
                ' set the values 
                DataRow.Item("Score") = CombineScoreArray(m)
                DataRow.Item("Perception") = DataSet1.Tables(0).Rows(m).Item("Percep")
                ' add the row to the table 
                DataTable.Rows.Add(DataRow)
            Next

            ' After a descending sort on the grid's first column, the second cell of the first row
            ' is shown as the strongest perception. The labels stay unchanged when DataSet2 has no
            ' rows.
            DataGridView3.Sort(DataGridView3.Columns(0), ListSortDirection.Descending)
            If DataSet2.Tables(0).Rows.Count = 0 Then
            Else
                lblTitle.Text = txttitle.Text
                lblPercep.Text = DataGridView3.Rows(0).Cells(1).Value
            End If
            Dim value_array(), n1 As Integer

            ' value_array is given upper bound n1, so it holds one more element than there are
            ' scores, and that extra slot stays 0.
            n1 = CombineScoreArray.Count
            ReDim Preserve value_array(n1)

            For m = 0 To CombineScoreArray.Count - 1
                value_array(m) = CombineScoreArray(m)
            Next

            ' Sorts ascending. Scores here are never negative, so the extra 0 sorts to the front
            ' and the largest score ends up at index n1.
            System.Array.Sort(value_array)

            Dim g As Integer
            ' After the For loop above, m holds CombineScoreArray.Count, which equals n1, so
            ' value_array(m) is the highest score. The loop that follows sets i to that score, or
            ' leaves it at 0 when the highest score is 0.
            g = value_array(m) - 1
            i = 0
            For n = 0 To g
                i = i + 1
            Next
            ' Builds band limits from the highest score: one quarter, one half and three quarters
            ' of it, then one below the top and the top itself. For example, a top score of 8
            ' gives 2, 4, 6, 7 and 8. quarter is Decimal, so a top of 6 gives quarters of 1.5, 3
            ' and 4.5. With no rows at all, every limit is 0 except scoreLimits(3), which is -1.
            quarter = i / 4
            ReDim Preserve scoreLimits(4)
            scoreLimits(0) = quarter
            scoreLimits(1) = 2 * quarter
            scoreLimits(2) = 3 * quarter
            scoreLimits(3) = value_array(m) - 1
            scoreLimits(4) = value_array(m)
            ' Summary counts: the loops shown in ListBox2, the entries of ListBox3, and the
            ' collector IDs found above.
            txtLoop.Text = ListBox2.Items.Count.ToString
            txtConflict.Text = ListBox3.Items.Count.ToString
            txtCollect.Text = CollectorArray.Count.ToString

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try

    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        PnlHome.BringToFront()
        ViewMovie()
    End Sub

    Private Sub btnInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInput.Click
        ' Each navigation button brings its panel to the front. The map, analysis and strategy
        ' buttons then also call ViewPerceptionMapping each time they are clicked.
        PnlInput.BringToFront()
    End Sub

    Private Sub btnLeads_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeads.Click
        PnlLead.BringToFront()
    End Sub

    Private Sub btnMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMap.Click
        PnlMap.BringToFront()
        ViewPerceptionMapping()

    End Sub

    Private Sub btnAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalysis.Click
        PnlAnalysis.BringToFront()
        ViewPerceptionMapping()
    End Sub

    Private Sub btnStrategy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStrategy.Click
        PnlStrategy.BringToFront()
        ViewPerceptionMapping()
    End Sub


    ''' <summary>
    ''' Empties the collector list (Listbox1), the loop list (ListBox2) and ListBox3, whose count is
    ''' shown as conflicts.
    ''' </summary>
    Private Sub CLearlistbox()
        Listbox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
    End Sub

    Private Sub ViewMovie()


        ' DoEvents lets pending window messages run first. The startup path then has its last
        ' three characters cut off, so, for example, C:\App\bin becomes C:\App\.
        System.Windows.Forms.Application.DoEvents()
        Dim path As String
        path = System.Windows.Forms.Application.StartupPath
        path = path.Substring(0, path.Length - 3)


    End Sub

    ''' <summary>
    ''' Resets the form to an empty project. It clears all rows, the three result lists and the file
    ''' name, and puts placeholder text in the title box.
    ''' </summary>
    Private Sub NewProject()
        DataSet1.Clear()
        Listbox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        txttitle.Text = "Type your project title here"
        PnlInput.BringToFront()
        Me.Text = "PercepMap+ V3 : Main Screen "
        FileName = ""

    End Sub

    ''' <summary>
    ''' Reads a .pmt file in the layout SaveFile writes. The first line is the title, the last line
    ''' is the comment, and each line between them is ID|Percep|Option1|Option2|Conflict. DataSet1
    ''' is cleared only after the dialog returns OK, so cancelling keeps the current project.
    ''' </summary>
    Private Sub OpenFile()
        Dim percep_str As String = ""
        Dim option1_selected_str As String = ""
        Dim id_str As String = ""
        Dim option2_selected_str As String = ""
        Dim isOldFormat As Boolean
        Dim strArr() As String
        Dim OpenFileDialog1 As New OpenFileDialog

        Dim ArrLine As String
        Dim number As Integer
        Dim strLine As String
        Dim r As StreamReader
        Dim lines As System.Collections.ArrayList
        Dim conflict_str As String

        OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
        OpenFileDialog1.Filter = "Text files (*.pmt)|*.pmt"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        conflict_str = CStr(False)
        FileName = ""

        Try
            lines = New System.Collections.ArrayList
            lines.Clear()
            isOldFormat = False
            Dim lineCount As Integer = 0
            Dim txttitleCount As Integer = 0
            Dim i As Integer = 0
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' As in OpenSelectedTrends, the new-row line is hidden while the rows go in.
                DataGridView1.AllowUserToAddRows = False
                DataSet1.Clear()
                FileName = OpenFileDialog1.FileName
                r = File.OpenText(FileName)

                'Read Textfile line by line
                Do While r.Peek() <> -1
                    ' All lines are buffered first because the comment is the last line, and that
                    ' is only known once the whole file has been read.
                    strLine = r.ReadLine()
                    'Add array list
                    lines.Add(strLine)
                    lineCount = lineCount + 1
                Loop
                r.close()

                ' A one-line file makes the title and the comment the same line and adds no rows.
                ' An empty file makes lines(0) throw, and the Catch reports it.
                txttitle.Text = lines(0)
                txtComment.Text = lines(lineCount - 1)

                'Split line array
                For i = 1 To lines.Count - 2
                    ArrLine = lines(i)
                    ' Every data line must split into at least five fields. With fewer, strArr(3)
                    ' or strArr(4) throws.
                    strArr = ArrLine.Split("|")
                    ' The first field is compared with the number 0, so it is converted to a
                    ' number and a non-numeric ID throws. Once a zero ID is seen, isOldFormat stays
                    ' true for every later line of the file.
                    If strArr(0) = 0 Then
                        MsgBox("This Perception Mapping saved file is created in the previous version of Perception Mapping.The data may not compatible with the new version. Please check back all your Perception ID and Lead To in this saved file before saving in new format.")
                        isOldFormat = True
                    End If
                    ' In conversion mode the ID becomes the line's position, with the first data
                    ' line as 1, and each non-empty lead is raised by one. For example, the first
                    ' line "0|A|2||" becomes ID 1 leading to 3, which matches the old ID 2 on the
                    ' third line being renumbered to 3.
                    If isOldFormat = True Then
                        id_str = i.ToString
                        percep_str = strArr(1)
                        number = Convert.ToInt32(strArr(2)) + 1
                        option1_selected_str = number.ToString
                        If strArr(3) = "" Then
                            option2_selected_str = ""
                        Else
                            number = Convert.ToInt32(strArr(3)) + 1
                            option2_selected_str = number.ToString
                        End If
                    Else
                        id_str = strArr(0)
                        percep_str = strArr(1)
                        option1_selected_str = strArr(2)

                        If strArr(3) = "" Then
                            option2_selected_str = ""
                        Else
                            option2_selected_str = strArr(3)
                        End If
                    End If

                    ' An empty conflict field is stored as the text of False, so every loaded row
                    ' has a conflict value.
                    conflict_str = strArr(4)
                    If conflict_str = "" Then
                        conflict_str = CStr(False)
                    End If
                    'Add record on memory

                    Dim DataTable As DataTable = DataSet1.Tables("Table1")
                    Dim DataRow As DataRow
                    ' instantiate the record 
                    DataRow = DataTable.NewRow()
                    ' set the values 
                    DataRow.Item("ID") = id_str
                    DataRow.Item("Percep") = percep_str
                    DataRow.Item("Option1") = option1_selected_str
                    DataRow.Item("Option2") = option2_selected_str
                    DataRow.Item("Conflict") = conflict_str
                    ' add the row to the table 
                    DataTable.Rows.Add(DataRow)
                Next
                DataGridView1.AllowUserToAddRows = True

                PnlInput.BringToFront()
                Me.Text = "PercepMap+ V3 : Main Screen - " + FileName

            End If

            isOldFormat = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")

        End Try

    End Sub

    ''' <summary>
    ''' Writes the project in the layout OpenFile reads: a title line, one pipe-joined line per row,
    ''' then the comment line. Save and Save As both call this, so the dialog appears every time.
    ''' </summary>
    Private Sub SaveFile()
        Dim str_id, str_percep, str_option1_selected, str_option2_selected, str_conflict, str_comment, str_title As String


        Dim SaveFileDialog1 As New SaveFileDialog


        SaveFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
        SaveFileDialog1.Filter = "Text files (*.pmt)|*.pmt"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.RestoreDirectory = True

        ' FileName is cleared before the dialog, so the dialog opens with no preset name and
        ' FileName stays empty if the user cancels.
        FileName = ""
        str_title = txttitle.Text
        str_comment = txtComment.Text
        ' An empty comment is replaced with a placeholder, so the last line, which OpenFile reads
        ' back as the comment, is never blank.
        If str_comment = "" Then
            str_comment = "[NO COMMENT]"
        End If

        Try


            SaveFileDialog1.FileName = FileName


            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

                FileName = SaveFileDialog1.FileName

                'Open File for write
                FileOpen(1, FileName, OpenMode.Output)

                PrintLine(1, str_title) ' Write string to file.
                If DataSet1.Tables(0).Rows.Count <> 0 Then

                    ' Write string to file.
                    'Write DB to File
                    For Each Row As DataRow In DataSet1.Tables(0).Rows

                        ' Fields are joined with |, so perception text must not contain | or a
                        ' line break. Otherwise OpenFile will not split the line back into the
                        ' same five fields.
                        PrintLine(1, "" & Row("ID") & "|" & Row("Percep") & "|" & Row("Option1") & "|" & Row("Option2") & "|" & Row("Conflict").ToString)

                    Next


                End If
                PrintLine(1, str_comment) ' Write string to file.

                FileClose(1)
                Me.Text = "PercepMap+ V3 : Main Screen - " + FileName
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")

        End Try
        Exit Sub

    End Sub

    ''' <summary>
    ''' Gets the image of region rc through GetRegionImage into hImage, then shows FormViewer
    ''' modally. The call returns only after the viewer closes.
    ''' </summary>
    Friend Sub ScreenCapture()

        ' The Edit menu has closed by now; under X the window beneath it repaints only when the
        ' pending messages run, so they run first and the shot does not keep the menu.
        Application.DoEvents()
        hImage = GetRegionImage(rc)
        Dim viewer As New FormViewer
        viewer.ShowDialog()

    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            If MsgBoxResult.Yes = MsgBox("Do you want to print the perception map?", vbYesNo + MsgBoxStyle.Question, "PercepMap+ V3") Then
                ' The page handler is attached each time printing is confirmed, just before Print
                ' starts the job, once the one an earlier job attached is removed.
                RemoveHandler PrintGraphicControl.PrintPage, AddressOf GraphicPrint
                AddHandler PrintGraphicControl.PrintPage, AddressOf GraphicPrint
                ' Mono sizes the printed page from the default page settings when the job starts,
                ' before QueryPageSettings runs, so the orientation is set there too.
                PrintGraphicControl.DefaultPageSettings.Landscape = True
                PrintGraphicControl.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try
    End Sub
    Private Sub GraphicPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) ' printing
        ' Prints PercepMapPIC.PNG from the temp folder, stretched to the page's visible area. The
        ' file must already exist, or FromFile throws and the Catch in the caller reports it.
        ' Setting HasMorePages to False keeps the job to a single page. Mono's printer graphics
        ' have no visible area, so there the page inside its margins is used.
        Dim area As RectangleF = e.Graphics.VisibleClipBounds
        If area.IsEmpty Then area = e.MarginBounds
        e.Graphics.DrawImage(System.Drawing.Image.FromFile(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "PercepMapPIC.PNG")), area)
        e.HasMorePages = False

    End Sub

    Private Sub PrintGraphicControl_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintGraphicControl.QueryPageSettings
        ' Every page is switched to landscape before it is printed.
        e.PageSettings.Landscape = True
    End Sub


    Private Sub CloseForm()

        ' MsgBoxStyle.Question adds the question icon to the prompt. On Yes, End stops the program
        ' at once, so no form closing events run.
        If MsgBoxResult.Yes = MsgBox("Do you want to exit?", vbYesNo + MsgBoxStyle.Question, "PercepMap+ V3") Then
            chkexit = True
            End
        Else
            chkexit = False
        End If

    End Sub


    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Try

            NewProject()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")

        End Try
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try

            OpenFile()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")

        End Try
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Try

            SaveFile()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")

        End Try
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Try

            SaveFile()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")

        End Try
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Try
            If MsgBoxResult.Yes = MsgBox("Do you want to print the perception map?", vbYesNo + MsgBoxStyle.Question, "PercepMap+ V3") Then
                RemoveHandler PrintGraphicControl.PrintPage, AddressOf GraphicPrint
                AddHandler PrintGraphicControl.PrintPage, AddressOf GraphicPrint
                PrintGraphicControl.DefaultPageSettings.Landscape = True
                PrintGraphicControl.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Try

            CloseForm()
            ' chkexit is set by CloseForm. Only a No answer reaches this check, because Yes has
            ' already ended the program.
            If chkexit = False Then
                Exit Sub
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub CaptureMapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaptureMapToolStripMenuItem.Click
        Try

            ScreenCapture()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")

        End Try
    End Sub

    Private Sub SoftwareManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoftwareManualToolStripMenuItem.Click
        Dim pdfName As String
        Try
            ' The manual is looked for as a PDF in a resources folder under the program's
            ' directory. If opening it fails, the message box shows the error.
            pdfName = My.Application.Info.DirectoryPath & "\resources\PercepMap Manual.pdf"
            Call System.Windows.Forms.Help.ShowHelp(Me.Parent, pdfName)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")

        End Try
    End Sub

End Class
