Imports Microsoft.Office.Interop
Imports System.Management
Imports System.Drawing.Drawing2D


Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FormClosing reads this flag only after CloseForm has run, and cancels the close when it is
    ''' False, so the window stays open.
    ''' </summary>
    Public chkexit As Boolean = True
    ''' <summary>
    ''' The command line is scanned before InitializeComponent, so in uninstall mode the form's
    ''' controls are never built. An argument such as "/U=ABC" splits into "/U" and "ABC"; the first
    ''' part lowercases to "/u" and matches, so msiexec is started with "/x ABC". Only the text
    ''' between the first and second "=" becomes the product code; "/u" with no "=" is no switch.
    ''' </summary>
    Public Sub New()
        Dim arg As String
        ' The first element is the executable's own path, so in practice only the arguments after
        ' it can match "/u".
        Dim args() As String = System.Environment.GetCommandLineArgs
        For Each arg In args
            If arg.Split("="c)(0).ToLower = "/u" And arg.Contains("=") Then
                Dim ProductID As String = arg.Split("="c)(1)
                ' SpecialFolder.System resolves to the Windows system directory, where msiexec.exe
                ' is expected to be found.
                Dim windir As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.System)

                Dim info As New System.Diagnostics.ProcessStartInfo(windir & "\msiexec.exe", "/x " & ProductID)
                ' Process.Start does not wait for msiexec, so the uninstaller keeps running on its
                ' own after this process ends.
                System.Diagnostics.Process.Start(info)
                Me.Close()
                ' The End statement that follows ends the process at once, so the loop stops at
                ' the first matching argument and the constructor never returns a usable form.
                Application.Exit()
                End
            End If
        Next

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The fields below belong to the form instance and are not reset by OpenSelectedTrends, so
    ''' their values carry over when a new trend list is loaded.
    ''' </summary>
    Dim identifier As String = ""
    Dim lead As String = ""
    Dim perception As String = ""
    Dim chkGraph As Boolean = True

    Dim count As Integer = 0


    ''' <summary>
    ''' These are untyped ArrayLists, so anything read from them must be cast back to its real type
    ''' by the caller.
    ''' </summary>
    Dim ScoreArray As New ArrayList
    Dim ElementScoreArray As New ArrayList
    Dim LoopScoreArray As New ArrayList
    Dim CombineScoreArray As New ArrayList
    Dim ConflictNodes As New ArrayList
    Dim Conflict_Node_Score As New ArrayList
    Dim Conflict_Node_Score_1 As New ArrayList
    Dim Conflict_Node_Score_2 As New ArrayList
    Dim CollectorArray As New ArrayList
    Dim LoopNodes As New ArrayList
    Dim Loop_Check As Boolean = False
    Dim Loop_Check_Conflict As Boolean = False
    Dim ListConflictArray1 As New ArrayList
    Dim ListConflictArray2 As New ArrayList
    Dim ConflictArray1 As New ArrayList
    Dim ConflictArray2 As New ArrayList
    Dim SelectedConflictArray As New ArrayList
    Dim IsShowAll As Boolean = False
    Dim testset As Integer = 1
    Dim firstrow As Boolean = True
    Dim deleterow As Boolean = True
    Dim cantxttitle As Boolean = False
    Dim cantxtComment As Boolean = False
    Dim IsBlack As Boolean = False

#Region "Shutdown App"
    ''' <summary>
    ''' When lock is True the application exits straight away, so CloseForm is skipped and chkexit
    ''' is never checked.
    ''' </summary>
    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If lock = True Then
            Application.Exit()
            Exit Sub
        End If

        ' Because CloseForm runs before chkexit is read, any change it makes to that flag takes
        ' effect on this same close.
        CloseForm()
        If chkexit = False Then
            e.Cancel = True
        End If
    End Sub
#End Region


#Region "Open Selected Trends"
    ''' <summary>
    ''' Replaces the input table's rows with one row per entry of trendlist and numbers them from 1.
    ''' For example, {"A","B"} gives the rows (1,"A") and (2,"B"). An empty list leaves Table1 empty
    ''' but still brings the input panel to the front.
    ''' </summary>
    Public Sub OpenSelectedTrends(ByVal trendlist As ArrayList)
        Dim thisrow As System.Data.DataRow
        Dim thattable As System.Data.DataTable
        Dim cntr As Integer
        ' Catch e further down reuses this local variable instead of declaring its own.
        Dim e As Exception

        Try

            ' Clear removes the rows of every table in DataSet1, not only Table1, and it happens
            ' before any new row is added.
            DataSet1.Clear()
            ' Mono's grid drops rows added to its table while it shows the new-row line, so the
            ' line is hidden until the rows are in.
            DataGridView1.AllowUserToAddRows = False

            For cntr = 0 To (trendlist.Count - 1)
                ' Table1 must exist and have ID and Percep columns. If not, the exception goes to
                ' the handler below, and the dataset stays cleared.
                thattable = DataSet1.Tables.Item("Table1")
                thisrow = thattable.NewRow
                thisrow.Item("ID") = (cntr + 1)
                thisrow.Item("Percep") = trendlist.Item(cntr)
                thattable.Rows.Add(thisrow)
            Next
            DataGridView1.AllowUserToAddRows = True

            PnlInput.BringToFront()
            ' FileName is read as it is at this moment, so the title shows whatever file name was
            ' last assigned.
            Me.Text = "PercepMap+ V3 : Main Screen - " & FileName


        Catch e
            ' Any failure, including a Nothing trendlist, ends in this message box. Rows added
            ' before the failure stay in the table.
            MsgBox(e.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try
    End Sub

#End Region

End Class
