Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Startup runs in a fixed order: activation check, then lock check, then splash, then UI
    ''' defaults and the language setup.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The main form is hidden while the activation dialog runs modally, so the code below
        ' waits until that dialog closes.
        If LoadCheck = False Then
            Me.Hide()
            Dim activate As New FormActivation
            activate.ShowDialog()
            activate.Dispose()
            ' Mono keeps this form disabled when the dialog ends by being hidden (its Go button), not closed.
            Me.Enabled = True
        End If


        ' The lock flag is tested only after activation has had its chance to change it. When it
        ' is set, the form never gets its defaults or language.
        If lock = True Then
            Application.Exit()
        Else
            Dim splash As New FormSplash
            splash.ShowDialog()
            splash.Dispose()

            ' Each combo takes its first item as the default, so each needs at least one item at
            ' design time.
            cmbFont.Text = cmbFont.Items(0).ToString()
            cmbSize.Text = cmbSize.Items(0).ToString()
            cmbShape.Text = cmbShape.Items(0).ToString()
            txttitle.Focus()

            ' Only "" (English) and "DA" (Danish) are handled. Any other value leaves the headers
            ' at their design-time text and neither menu item checked.
            Select Case Language

                Case ""
                    ApplyLocale("")

                    LangString = ""
                    ' Yields "parameterDesc" for English and "parameterDescDA" for Danish.
                    parameterLanguage = "parameterDesc" & Language
                    EnglishToolStripMenuItem.Checked = True
                    DataGridView1.Columns(0).HeaderText = "Identifier"
                    DataGridView1.Columns(1).HeaderText = "Perception Description"
                    DataGridView2.Columns(0).HeaderText = "Identifier (locked)"
                    DataGridView2.Columns(1).HeaderText = "Perception Description (locked)"
                    DataGridView2.Columns(2).HeaderText = "Leads To?"
                    ' Column 3 of DataGridView2 keeps its design-time header in both languages.
                    DataGridView2.Columns(4).HeaderText = "Conflicting Nodes"
                    DataGridView3.Columns(0).HeaderText = "Score"
                    DataGridView3.Columns(1).HeaderText = "Perception"
                    DataGridView4.Columns(0).HeaderText = "Identifier"
                    DataGridView4.Columns(1).HeaderText = "Perception Description"
                Case "DA"
                    ApplyLocale("da")

                    LangString = "da"
                    parameterLanguage = "parameterDesc" & Language
                    DanishToolStripMenuItem.Checked = True
                    DataGridView1.Columns(0).HeaderText = "Identifikator"
                    DataGridView1.Columns(1).HeaderText = "Beskrivelse af opfattelse"
                    DataGridView2.Columns(0).HeaderText = "Identifikator"
                    DataGridView2.Columns(1).HeaderText = "Beskrivelse af opfattelse"
                    DataGridView2.Columns(2).HeaderText = "Fører til?"
                    DataGridView2.Columns(4).HeaderText = "Opfattelser i konflikt"
                    DataGridView3.Columns(0).HeaderText = "Point"
                    DataGridView3.Columns(1).HeaderText = "Opfattelse"
                    DataGridView4.Columns(0).HeaderText = "Identifikator"
                    DataGridView4.Columns(1).HeaderText = "Beskrivelse af opfattelse"
            End Select

        End If


    End Sub


    ''' <summary>
    ''' Builds a DOT digraph from every table row and renders it to PNG through the WinGraphviz
    ''' object named by graphtype. It then shows the image in WebBrowser1. Each node gets a wrapped
    ''' description label coloured by its score, each row gives one edge, and loop and conflict
    ''' nodes get special shapes.
    ''' </summary>
    Private Sub CreateGraph(ByVal graphtype As String)

        Dim grBuild                             'The image is returned from the build process
        Dim fileName                            'file path to the generated image

        Dim strNodes As String = ""             'to write Nodes
        Dim strEdges As String = ""            'to write Lead
        Dim strLeads As String = ""
        Dim strColours As String = ""

        Dim shape As String
        Dim fontname As String
        Dim fontsize As String

        Dim gr As String = ""

        Dim nodeLabel As String = ""          'label line of each node

        ' Shape names are lowercased to match DOT's lowercase shape keywords. Font and size are
        ' placed into the node defaults as typed, the font in quotes, as a name may hold spaces.
        shape = cmbShape.Text.ToLower
        fontname = cmbFont.Text
        fontsize = cmbSize.Text

        ''''''''''''''''''''''''' For Combine Complete Perception  ''''''''''''''''''''''''''''  

        Dim wrappedText As String = ""
        ' A single space, used both to split the perception into words and to join them back.
        Dim space As String = " "

        ' also "Perception" column may have what kind of data (e.g. if a perception is spread on many line or there is no proper space between two words)

        Dim perceptArr() As String
        Dim word As String = ""
        Dim newwordstring As String = ""
        Dim newmaxstring As String = ""

        '''''''''''''''''''''''''''

        Dim strLoopNodes As String = ""     'string for looping nodes
        Dim strConflictNodes As String = ""             'for command the appearance of conflictnodes


        ' Must restart at 0 so that row k reads CombineScoreArray(k).
        i = 0       'denotes the current grid row

        For Each MyRow As DataRow In DataSet1.Tables(0).Rows

            Try
                identifier = MyRow.Item("ID")           'C1 Column of Datagrid1
                perception = MyRow.Item("Percep")   '"Percep........ Column of Datagrid1


                'column store identifier2 to make leads in sensible
                If RadioButton1.Checked Then
                    ' The radio buttons choose whether the edges come from the option1 or the
                    ' option2 column.
                    lead = MyRow.Item("option1")        'Column Option1 of Datagrid1
                ElseIf RadioButton2.Checked Then
                    lead = MyRow.Item("option2")        'Column Option2 of Datagrid1
                End If

            Catch ex As Exception
                ' A failed read shows a message, but the loop still carries on building this row.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")

            End Try


            ''''''''''''''''''''''''''  ''''''''Here begins the code for Complete Perception

            If perception.Length < 8 Then
                ' Text under 8 characters goes into the label as it is, without wrapping.
                wrappedText = perception

            Else
                ' Words are added back one at a time, each followed by a space. As soon as the
                ' pending chunk passes 20 characters, it moves to newmaxstring followed by a
                ' literal backslash-n, which DOT treats as a line break in labels.
                perceptArr = perception.Split(space)
                For Each word In perceptArr
                    newwordstring += word & space


                    ' For "the quick brown fox jumps on", the chunk is 20 characters at "fox "
                    ' (not over 20), so it is flushed only after "jumps ", at 26 characters.
                    If Len(newwordstring) > 20 Then
                        newmaxstring += newwordstring & "\n"
                        newwordstring = ""

                    End If


                Next

                ' If the leftover tail is shorter than 8 characters, the final two-character "\n"
                ' is cut so the tail joins the line above. In the example, "on " (3 characters)
                ' ends up on the same line as "jumps". newmaxstring cannot be empty here, because
                ' a text of 8 or more characters that was never flushed leaves a tail of at least
                ' 9.
                If Len(newwordstring) < 8 Then
                    newmaxstring = newmaxstring.Substring(0, newmaxstring.Length - 2)   ' this one will remove the last "\n" from the entire string
                End If

                wrappedText = newmaxstring & newwordstring

            End If

            ''''''''''''''''''    Here ends the code for Complete Perception

            ' Define dynamic color
            Dim colour As String = ""
            Dim score As String
            ' Scores are read by position, so a table with more rows than scores runs past the end
            ' of the list.
            score = CombineScoreArray(i)

            ' With thresholds 2, 4, 6, 8, 10, a score of 5 fails <=2 and <=4 and matches <=6, so
            ' it becomes yellow. Only a score exactly equal to scoreLimits(4) becomes red.
            If score <= scoreLimits(0) Then
                colour = "skyblue"
            ElseIf score <= scoreLimits(1) Then
                colour = "green"
            ElseIf score <= scoreLimits(2) Then
                colour = "yellow"
            ElseIf score <= scoreLimits(3) Then
                colour = "orange"
            ElseIf score = scoreLimits(4) Then

                colour = "red"
            End If

            ' The label reads "ID. wrapped text (score)", and the node colour is the one picked
            ' above. Node statements are joined with no separator, which DOT accepts.
            nodeLabel = identifier & "[label = """ & identifier & ". " & wrappedText & " (" & score & ") """ & ", color = " & colour & "]"
            strNodes += nodeLabel

            ' Each row gives exactly one edge, from its ID to the chosen lead.
            strLeads = identifier & "->" & lead & ";"
            strEdges += strLeads

            ' Every node's colour is stated again as a separate statement, placed between the loop
            ' shapes and the conflict shapes in the final DOT text.
            strColours += identifier & "[color = " & colour & "] ;"

            ' The wrapping buffers are built with +=, so they must be cleared. Otherwise the next
            ' row's label would start with this row's text.
            wrappedText = ""
            newmaxstring = ""
            newwordstring = ""
            word = ""

            identifier = ""
            perception = ""
            lead = ""
            strLeads = ""
            i += 1


        Next


        ''''''''''''''''''''''''''Status of Loop Nodes

        'Then execute a loop for number of rows
        ' Each entry becomes "ID[shape =doubleoctagon] ;".
        For Each Value As String In LoopNodes

            strLoopNodes += Value & "[shape =doubleoctagon] ;"

        Next

        ''''''''''''''''''''''''''''''''Status of Conflict Nodes

        ' For conflictnodes appearance

        For Each Value As String In ConflictNodes

            strConflictNodes += Value & "[shape =tripleoctagon] ;"


        Next

        '''''' Setup the graph...

        gr = "digraph G {" & "node [shape = " & shape & ", fontname =""" & fontname & """, fontsize = " & fontsize & ", style = filled]; " _
            & strNodes & strEdges & strLoopNodes & strColours & strConflictNodes & "}"


        Dim obj
        ' The ProgID is built at run time, so a graphtype of "DOT" creates "Wingraphviz.DOT"
        ' through late-bound COM.
        obj = CreateObject("Wingraphviz." & graphtype)
        If obj Is Nothing Then
            MsgBox("Unable to load the object Wingraphviz.dot")

        End If

        Try         'try block
            ' Validation only shows a message; rendering is still attempted afterwards.
            If Not obj.Validate(gr) Then
                MsgBox("DOT Format Error")

            End If

        Catch msg As Exception
            MsgBox(msg.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try ' end of try block


        ' ToPNG returns an image object whose save method reports success as a Boolean.
        grBuild = obj.ToPNG(gr)
        If grBuild Is Nothing Then
            MsgBox("Unable to generate to PNG")
            Exit Sub
        End If

        ' The same file name is used on every render, so each graph overwrites the last one.
        fileName = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "PercepMapPIC.PNG")      'default location of generated images
        ' The browser is given an HTML img tag that points at the saved file, rather than the
        ' image data itself.
        If grBuild.save(fileName) Then
            'The image has been saved, load the web browser to show it
            WebBrowser1.DocumentText = "<img src=""" & fileName & """ >"
        Else
            MsgBox("Unable to save image at " + fileName, MsgBoxStyle.OkOnly)

        End If

        ' Releases the late-bound COM references once the image has been handed to the browser.
        grBuild = Nothing
        obj = Nothing


    End Sub

    ''' <summary>
    ''' Follows the same steps as CreateGraph, except the word-wrapping step is left out.
    ''' wrappedText stays "" for every row, so each label shows only the ID and the score.
    ''' </summary>
    Private Sub CreateGraphWithoutDesc(ByVal graphtype As String)

        Dim grBuild                             'The image is returned from the build process
        Dim fileName                            'file path to the generated image

        Dim strNodes As String = ""             'to write Nodes
        Dim strEdges As String = ""            'to write Lead
        Dim strLeads As String = ""
        Dim strColours As String = ""

        Dim shape As String
        Dim fontname As String
        Dim fontsize As String

        Dim gr As String = ""

        Dim nodeLabel As String = ""          'label line of each node

        shape = cmbShape.Text.ToLower
        fontname = cmbFont.Text
        fontsize = cmbSize.Text

        ''''''''''''''''''''''''' For Combine Complete Perception  ''''''''''''''''''''''''''''  

        Dim wrappedText As String = ""
        ' These wrapping variables are declared and reset each row but never filled in this
        ' method.
        Dim space As String = " "
        Dim perceptArr() As String
        Dim word As String = ""
        Dim newwordstring As String = ""
        Dim newmaxstring As String = ""

        '''''''''''''''''''''''''''

        Dim strLoopNodes As String = ""     'string for looping nodes
        Dim strConflictNodes As String = ""             'for command the appearance of conflictnodes


        ' Restarts the row position so scores line up with rows, as in CreateGraph.
        i = 0       'denotes the current grid row

        For Each MyRow As DataRow In DataSet1.Tables(0).Rows

            Try
                identifier = MyRow.Item("ID")           'C1 Column of Datagrid1
                perception = MyRow.Item("Percep")   '"Percep........ Column of Datagrid1


                'column store identifier2 to make leads in sensible
                If RadioButton1.Checked Then
                    ' Edge targets come from option1 or option2 according to the checked radio
                    ' button.
                    lead = MyRow.Item("option1")        'Column Option1 of Datagrid1
                ElseIf RadioButton2.Checked Then
                    lead = MyRow.Item("option2")        'Column Option2 of Datagrid1
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")

            End Try


            ' Define dynamic color
            Dim colour As String = ""
            Dim score As String
            ' Uses the same positional score lookup and the same five-threshold colour cascade as
            ' CreateGraph.
            score = CombineScoreArray(i)

            If score <= scoreLimits(0) Then
                colour = "skyblue"
            ElseIf score <= scoreLimits(1) Then
                colour = "green"
            ElseIf score <= scoreLimits(2) Then
                colour = "yellow"
            ElseIf score <= scoreLimits(3) Then
                colour = "orange"
            ElseIf score = scoreLimits(4) Then

                colour = "red"
            End If

            ' Because wrappedText is empty, a node with ID 3 and score 5 gets the label "3.  (5)
            ' ".
            nodeLabel = identifier & "[label = """ & identifier & ". " & wrappedText & " (" & score & ") """ & ", color = " & colour & "]"
            strNodes += nodeLabel

            strLeads = identifier & "->" & lead & ";"
            strEdges += strLeads

            strColours += identifier & "[color = " & colour & "] ;"

            wrappedText = ""
            newmaxstring = ""
            newwordstring = ""
            word = ""

            identifier = ""
            perception = ""
            lead = ""
            strLeads = ""
            ' Moves on to the next score for the next row.
            i += 1

        Next


        ''''''''''''''''''''''''''Status of Loop Nodes

        'Then execute a loop for number of rows
        ' Loop and conflict shapes are added exactly as in CreateGraph, so the conflict shape
        ' again wins when a node is in both lists.
        For Each Value As String In LoopNodes

            strLoopNodes += Value & "[shape =doubleoctagon] ;"

        Next

        ''''''''''''''''''''''''''''''''Status of Conflict Nodes

        ' For conflictnodes appearance

        For Each Value As String In ConflictNodes

            strConflictNodes += Value & "[shape =tripleoctagon] ;"


        Next

        '''''' Setup the graph...

        gr = "digraph G {" & "node [shape = " & shape & ", fontname =""" & fontname & """, fontsize = " & fontsize & ", style = filled]; " _
            & strNodes & strEdges & strLoopNodes & strColours & strConflictNodes & "}"


        Dim obj
        ' Creates the WinGraphviz COM object from the graphtype argument.
        obj = CreateObject("Wingraphviz." & graphtype)
        If obj Is Nothing Then
            MsgBox("Unable to load the object Wingraphviz.dot")

        End If

        Try         'try block
            If Not obj.Validate(gr) Then
                MsgBox("DOT Format Error")

            End If

        Catch msg As Exception
            MsgBox(msg.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try ' end of try block


        ' Renders the DOT text to a PNG image object.
        grBuild = obj.ToPNG(gr)
        If grBuild Is Nothing Then
            MsgBox("Unable to generate to PNG")
            Exit Sub
        End If

        ' Writes to the same temp file as CreateGraph, so the two methods overwrite each other's
        ' output.
        fileName = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "PercepMapPIC.PNG")      'default location of generated images
        If grBuild.save(fileName) Then
            'The image has been saved, load the web browser to show it
            WebBrowser1.DocumentText = "<img src=""" & fileName & """ >"
        Else
            MsgBox("Unable to save image at " + fileName, MsgBoxStyle.OkOnly)

        End If

        grBuild = Nothing
        obj = Nothing


    End Sub

End Class
