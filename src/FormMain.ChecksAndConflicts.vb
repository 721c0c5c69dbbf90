Imports System.IO.IsolatedStorage
Imports System.Management
Imports System.Windows.Forms.SendKeys
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Imports System
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports word = Microsoft.Office.Interop.Word

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the perception table in two passes, first for empty required cells and then for
    ''' forbidden characters and unresolved leads, before counting nodes and drawing the graph.
    ''' Whether a lead comes from option1 or option2 depends on which radio button is checked
    ''' throughout.
    ''' </summary>
    Friend Sub ViewPerceptionMapping()
        chkGraph = True
        Dim GetPipePosition, GetQuotationPosition, GetApostrophePosition As Integer
        Dim validData As Boolean
        Dim Num As String
        Try
            ' Num counts rows from zero, so the first row of the table is reported as row 0 in the
            ' messages below.
            Num = 0
            ' The lead column is read once, as the selection may switch back to option1 below.
            Dim notSure As Boolean = RadioButton2.Checked
            If DataSet1.Tables(0).Rows.Count > 0 Then
                ' This pass does not stop at the first empty cell, so one message appears for each
                ' empty required cell, and the panel holding the missing data is brought forward
                ' each time.
                For Each row As DataRow In DataSet1.Tables(0).Rows
                    If row("ID") Is DBNull.Value Then
                        MsgBox("Identifier Empty for row: " + Num, MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        PnlInput.BringToFront()
                        chkGraph = False
                        Call CLearlistbox()
                    Else
                        If row("Percep") Is DBNull.Value Then
                            MsgBox("Perception Description Empty for row: " + Num, MsgBoxStyle.Exclamation, "PercepMap+ V3")
                            PnlInput.BringToFront()
                            chkGraph = False
                            Call CLearlistbox()
                        Else
                            ' Only the lead column selected by the radio buttons has to be filled;
                            ' the other lead column may stay empty.
                            If RadioButton1.Checked And Not notSure Then
                                If row("option1") Is DBNull.Value Then
                                    MsgBox("Leads To? column Empty for row: " + Num, MsgBoxStyle.Exclamation, "PercepMap+ V3")
                                    PnlLead.BringToFront()
                                    chkGraph = False
                                    Call CLearlistbox()
                                End If
                            ElseIf notSure Then
                                If row("option2") Is DBNull.Value Then
                                    MsgBox("Not Sure? column Empty for row: " + Num, MsgBoxStyle.Exclamation, "PercepMap+ V3")
                                    PnlLead.BringToFront()
                                    ' After an empty option2 cell the selection switches back to
                                    ' option1, so the next call checks option1; the rows after it
                                    ' in this pass are still checked for option2.
                                    RadioButton1.Checked = True
                                    chkGraph = False
                                    Call CLearlistbox()
                                End If
                            End If
                        End If
                    End If
                    Num = Num + 1
                Next
            End If
        Catch ex As Exception
            ' An exception here only shows its message; chkGraph keeps whatever value it had when
            ' the exception was raised.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try


        validData = True

        If chkGraph = True Then
            If DataSet1.Tables(0).Rows.Count > 0 Then
                ' Each row is checked fully before the pass stops, so every problem with that row
                ' is reported, but rows after the first invalid one are not checked.
                For Each Row As DataRow In DataSet1.Tables(0).Rows
                    identifier = Row("ID")
                    perception = Row("Percep")


                    If RadioButton1.Checked Then
                        lead = Row("option1")
                    ElseIf RadioButton2.Checked Then
                        lead = Row("option2")
                    End If

                    GetPipePosition = identifier.IndexOf("|")
                    GetQuotationPosition = identifier.IndexOf(Chr(34))
                    GetApostrophePosition = identifier.IndexOf("'")

                    ' A row may not lead to itself. For example, ID A with lead A is rejected,
                    ' while A leading to B passes.
                    If identifier = lead Then
                        MsgBox("Lead (" + identifier + ") cannot be same with identifier (" + lead + ").", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        validData = False
                    End If
                    If GetPipePosition >= 0 Then
                        MsgBox("You cannot use | character for identifier", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        validData = False
                    End If
                    If GetQuotationPosition >= 0 Then
                        MsgBox("You cannot use "" character for identifier", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        validData = False
                    End If
                    If GetApostrophePosition >= 0 Then
                        MsgBox("You cannot use  '  character for identifier", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        validData = False
                    End If

                    ' Descriptions may contain a single quote; only the pipe and the double quote
                    ' are refused here, unlike identifiers and leads.
                    GetPipePosition = perception.IndexOf("|")
                    GetQuotationPosition = perception.IndexOf(Chr(34))

                    If GetPipePosition >= 0 Then
                        MsgBox("You cannot use | character for perception", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        validData = False
                    End If
                    If GetQuotationPosition >= 0 Then
                        MsgBox("You cannot use "" character for perception", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        validData = False
                    End If


                    GetPipePosition = lead.IndexOf("|")
                    GetQuotationPosition = lead.IndexOf(Chr(34))
                    GetApostrophePosition = lead.IndexOf("'")

                    If GetPipePosition >= 0 Then
                        MsgBox("You cannot use | character for lead", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        validData = False
                    End If
                    If GetQuotationPosition >= 0 Then
                        MsgBox("You cannot use "" character for lead", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        validData = False
                    End If
                    If GetApostrophePosition >= 0 Then
                        MsgBox("You cannot use  '  character for lead", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        validData = False
                    End If


                    ' validData is never reset to True inside the loop, so it is read once per row
                    ' and the procedure leaves on the first row that set it to False.
                    If validData = False Then
                        PnlInput.BringToFront()
                        Exit Sub

                    End If

                Next

                Dim validLeads As Boolean = True
                ' For every row j, searches all rows k for an identifier equal to row j's lead.
                ' validLeads is cleared before each comparison and the inner loop exits on the
                ' first match, so it is True after the inner loop only if some identifier matched.
                ' With rows A→B and B→C, row B's lead C has no matching ID and is rejected.
                For Me.j = 0 To DataSet1.Tables(0).Rows.Count - 1
                    For Me.k = 0 To DataSet1.Tables(0).Rows.Count - 1

                        validLeads = False
                        If RadioButton1.Checked Then
                            If (DataSet1.Tables(0).Rows(Me.j).Item("Option1") = (DataSet1.Tables(0).Rows(Me.k).Item("ID")).ToString) Then
                                validLeads = True
                                Exit For
                            End If
                        ElseIf RadioButton2.Checked Then
                            If (DataSet1.Tables(0).Rows(Me.j).Item("Option2") = (DataSet1.Tables(0).Rows(Me.k).Item("ID")).ToString) Then
                                validLeads = True
                                Exit For
                            End If
                        End If
                    Next
                    If validLeads = False Then
                        ' The row number here is j + 1, so it counts from 1, unlike the zero-based
                        ' count in the empty-cell messages.
                        MsgBox("Identifier (" & (Me.j + 1) & ") has invalid Lead To.", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                        PnlLead.BringToFront()
                        RadioButton1.Checked = True
                        Exit Sub
                    End If
                Next

            End If

            ' By this point every row has passed all checks, so the row count is the number of
            ' nodes shown.
            txtNodes.Text = DataSet1.Tables(0).Rows.Count.ToString


            CalculateNodePerception()

            ' IsOnlyID chooses between the two drawing calls; both receive the same "dot" graph
            ' type string.
            If IsOnlyID = False Then
                CreateGraph("dot")
            Else
                CreateGraphWithoutDesc("dot")
            End If

            Dim tempStoreString, tempStoreScore As String

            tempStoreString = ""
            tempStoreScore = ""

            Dim Identifier2 As ArrayList
            Dim ScoreIdentifier As ArrayList

            Identifier2 = New ArrayList
            ScoreIdentifier = New ArrayList

            ScoreIdentifier = Identifier2
            For out As Integer = 0 To ScoreIdentifier.Count - 1
                For i As Integer = out + 1 To ScoreIdentifier.Count - 1


                    If CombineScoreArray(out) < CombineScoreArray(i) Then
                        tempStoreString = Identifier2(out)
                        ScoreIdentifier(out) = ScoreIdentifier(i)
                        ScoreIdentifier(i) = tempStoreString

                        tempStoreScore = CombineScoreArray(out)
                        CombineScoreArray(out) = CombineScoreArray(i)
                        CombineScoreArray(i) = tempStoreScore

                    End If
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Collects the identifiers of rows whose conflict cell is True. Exactly two must be marked:
    ''' one, or more than two, clears the list and shows the lead panel. With none marked, the list
    ''' simply stays empty. GetConflictArray reads the first two entries, so any case other than two
    ''' makes its indexing raise, which its Catch block reports.
    ''' </summary>
    Private Sub CheckConflictNodes()

        Try
            ConflictNodes.Clear()
            Dim counter As Integer = 0

            For Each row As DataRow In DataSet1.Tables(0).Rows
                ' Rows whose conflict cell is empty are skipped before the comparison with True.
                If Not row("conflict") Is DBNull.Value Then
                    If row("conflict") = True Then
                        ConflictNodes.Add(row("ID"))
                        counter = counter + 1
                    End If
                End If
            Next
            If counter = 1 Then
                MsgBox("You cannot select only one conflict node", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                ConflictNodes.Clear()
                PnlLead.BringToFront()
            ElseIf counter > 2 Then
                MsgBox("You cannot select more than 2 conflict node", MsgBoxStyle.Exclamation, "PercepMap+ V3")
                ConflictNodes.Clear()
                PnlLead.BringToFront()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try

    End Sub
    ''' <summary>
    ''' Follows the lead chain from each of the two conflict identifiers, joins each chain to the
    ''' other at the first identifier they share, and lists the shorter joined path, or both paths
    ''' when they are equally long, as comma-separated text in ListBox3. It needs CheckConflictNodes
    ''' to have left exactly two identifiers in ConflictNodes.
    ''' </summary>
    Private Sub GetConflictArray()

        Dim position As Integer
        position = 0
        Dim ID As String
        ID = ""

        ListConflictArray1.Clear()
        ListConflictArray2.Clear()
        ConflictArray1.Clear()
        ConflictArray2.Clear()

        Dim isContain As Boolean
        Dim StringStartArray2, StringStartArray1, StringUnionArray2, StringUnionArray1 As String
        Try
            'get first conflict identifier got some lead
            ID = ConflictNodes(0)
            ListConflictArray1.Add(ID)

            ' Each pass of the For loop finds the row of the current identifier and moves to its
            ' lead. The walk stops only when a lead is already in the chain, so for A→B, B→C, C→B
            ' the chain becomes A, B, C.
            While Not Loop_Check_Conflict
                For position = 0 To DataSet1.Tables(0).Rows.Count - 1
                    If ID = DataSet1.Tables(0).Rows(position).Item("ID") Then
                        If RadioButton1.Checked = True Then
                            ID = DataSet1.Tables(0).Rows(position).Item("Option1")
                        ElseIf RadioButton2.Checked = True Then
                            ID = DataSet1.Tables(0).Rows(position).Item("Option2")
                        End If
                        If Not ListConflictArray1.Contains(ID) Then
                            ListConflictArray1.Add(ID)

                        Else
                            GoTo SecondChain
                        End If
                    End If
                Next
            End While
SecondChain:
            'get second conflict identifier got some lead

            ID = ConflictNodes(1)
            ' The second chain is built in the same way from the second conflict identifier,
            ' independently of the first.
            ListConflictArray2.Add(ID)

            While Not Loop_Check_Conflict
                For position = 0 To DataSet1.Tables(0).Rows.Count - 1
                    If ID = DataSet1.Tables(0).Rows(position).Item("ID") Then
                        If RadioButton1.Checked = True Then
                            ID = DataSet1.Tables(0).Rows(position).Item("Option1")
                        ElseIf RadioButton2.Checked = True Then
                            ID = DataSet1.Tables(0).Rows(position).Item("Option2")
                        End If
                        If Not ListConflictArray2.Contains(ID) Then
                            ListConflictArray2.Add(ID)

                        Else
                            GoTo JoinChains
                        End If
                    End If
                Next
            End While
JoinChains:
            'for array 1

            Dim out As Integer = 0
            Dim out1 As Integer = 0
            isContain = True

            ' Copies the first chain up to and including the first identifier that also occurs in
            ' the second chain, and records in out the index of the entry just before that
            ' identifier in the second chain. For example, with chains A, B, C, D and E, F, C, D,
            ' the meeting point is C at index 2, so ConflictArray1 gets A, B, C and out becomes 1.
            For Each StringStartArray1 In ListConflictArray1
                position = 0
                For Each StringUnionArray2 In ListConflictArray2
                    If StringStartArray1 = StringUnionArray2 Then
                        ConflictArray1.Add(StringStartArray1)
                        out = position - 1
                        isContain = False
                        Exit For
                    End If
                    position = position + 1
                Next
                ' isContain is only cleared when a meeting point is found, and the loop then exits
                ' at once, so it never needs resetting inside the loop.
                If isContain Then
                    ConflictArray1.Add(StringStartArray1)
                Else
                    Exit For
                End If

            Next

            ' Appends the part of the second chain that leads up to the meeting point. Continuing
            ' the example, out = 1 adds E and F, giving A, B, C, E, F. If the second chain starts
            ' at the meeting point, out is -1 and nothing is added.
            For position = 0 To out
                ConflictArray1.Add(ListConflictArray2(position))
            Next

            'for array 2
            isContain = True

            ' Same join seen from the second chain. In the example this gives E, F, C, then A and
            ' B from the first chain.
            For Each StringStartArray2 In ListConflictArray2
                position = 0
                For Each StringUnionArray1 In ListConflictArray1
                    If StringStartArray2 = StringUnionArray1 Then
                        ConflictArray2.Add(StringStartArray2)
                        out1 = position - 1
                        isContain = False
                        Exit For

                    End If
                    position = position + 1
                Next
                If isContain Then
                    ConflictArray2.Add(StringStartArray2)
                Else
                    Exit For
                End If
            Next
            For position = 0 To out1
                ConflictArray2.Add(ListConflictArray1(position))
            Next


            Dim StrID As String
            Dim ID1 As String
            SelectedConflictArray.Clear()
            StrID = ""
            ID1 = ""

            ' The shorter joined path is kept. On a tie, as in the example where both paths have
            ' five entries, both are added to SelectedConflictArray and ListBox3, the first path
            ' before the second.
            If ConflictArray1.Count > ConflictArray2.Count Then
                If ConflictArray2.Count > 0 Then
                    StrID = ConflictArray2(0)
                    SelectedConflictArray.Add(ConflictArray2(0))
                    For i = 1 To ConflictArray2.Count - 1
                        ID1 = ConflictArray2(i)
                        SelectedConflictArray.Add(ID1)
                        ' Identifiers are joined with commas, so a path A, B, C appears in the
                        ' list box as "A,B,C".
                        StrID = StrID + "," + ID1
                    Next
                    ListBox3.Items.Add(StrID)
                End If
            ElseIf ConflictArray2.Count > ConflictArray1.Count Then
                If ConflictArray1.Count > 0 Then
                    StrID = ConflictArray1(0)
                    SelectedConflictArray.Add(ConflictArray1(0))
                    For i = 1 To ConflictArray1.Count - 1
                        ID1 = ConflictArray1(i)
                        SelectedConflictArray.Add(ID1)
                        StrID = StrID + "," + ID1
                    Next
                    ListBox3.Items.Add(StrID)
                End If
            Else
                If ConflictArray1.Count > 0 Then
                    StrID = ConflictArray1(0)
                    SelectedConflictArray.Add(ConflictArray1(0))
                    For i = 1 To ConflictArray1.Count - 1
                        ID1 = ConflictArray1(i)
                        SelectedConflictArray.Add(ID1)
                        StrID = StrID + "," + ID1
                    Next
                    ListBox3.Items.Add(StrID)
                End If
                ' StrID is cleared so the second path's text does not start with the first one's.
                StrID = ""
                If ConflictArray2.Count > 0 Then
                    StrID = ConflictArray2(0)
                    SelectedConflictArray.Add(ConflictArray2(0))
                    For i = 1 To ConflictArray2.Count - 1
                        ID1 = ConflictArray2(i)
                        SelectedConflictArray.Add(ID1)
                        StrID = StrID + "," + ID1
                    Next
                    ListBox3.Items.Add(StrID)
                End If
            End If


        Catch ex As Exception
            ' Any exception, including indexing ConflictNodes when fewer than two conflict
            ' identifiers were kept, is shown as a message, and the lists keep whatever was added
            ' before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try
    End Sub

End Class
