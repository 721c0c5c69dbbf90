Imports System.Reflection
Imports PercepMapPlus

''' <summary>
''' The Input grid: perceptions typed into the new row are numbered, and deleting a row renumbers
''' and keeps the new-row line.
''' </summary>
<TestFixture>
Public Class InputGridTests

    <Test>
    Public Sub TypedPerceptionsAreNumberedAndDeletingRenumbers()
        Dim main As FormMain = ProgramHost.Main
        Dim grid As DataGridView = main.DataGridView1
        Try
            ' Begin/Finish so that a message box stopping the typing fails the test instead of hanging.
            Finish(Begin(Sub()
                     main.btnNew.PerformClick()
                     grid.Focus()
                     ' As a user does: enter the new row's description cell, type, Enter.
                     For Each text As String In {"Good taste", "Low price", "Fresh"}
                         grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells(1)
                         grid.BeginEdit(True)
                         grid.EditingControl.Text = text
                         grid.EndEdit()
                     Next
                 End Sub))
            Dim rows As Func(Of String()) = Function() main.DataSet1.Tables("Table1").Rows.Cast(Of DataRow)().Select(Function(r) r("ID").ToString() & " " & r("Percep").ToString()).ToArray()
            Assert.That(OnUi(rows), [Is].EqualTo({"1 Good taste", "2 Low price", "3 Fresh"}))

            ' Select the first row by its header and press Delete.
            OnUi(Sub() DeleteRow(grid, 0))
            Assert.That(OnUi(rows), [Is].EqualTo({"1 Low price", "2 Fresh"}))

            ' Delete on the last row leaves no row in its place and the new-row line below the rest.
            OnUi(Sub() DeleteRow(grid, 1))
            Assert.That(OnUi(rows), [Is].EqualTo({"1 Low price"}))
            Assert.That(OnUi(Function() grid.RowCount = 2 AndAlso grid.Rows(1).IsNewRow), [Is].True)

            ' A perception typed below the rows of an opened file is added after them.
            Dim file As String = Path.Combine(Path.GetTempPath(), "InputGridTests.pmt")
            IO.File.WriteAllLines(file, {"Shop", "1|Good taste|2||", "2|Low price|1||", "none"})
            Dim opening As IAsyncResult = Begin(Sub() main.btnOpen.PerformClick())
            AnswerFileDialog(file)
            Finish(opening)
            Finish(Begin(Sub()
                             grid.Focus()
                             grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells(1)
                             grid.BeginEdit(True)
                             grid.EditingControl.Text = "Fresh"
                             grid.EndEdit()
                         End Sub))
            Assert.That(OnUi(rows), [Is].EqualTo({"1 Good taste", "2 Low price", "3 Fresh"}))
            IO.File.Delete(file)
        Finally
            OnUi(Sub()
                     main.btnNew.Focus()
                     main.btnNew.PerformClick()
                 End Sub)
        End Try
    End Sub

    ''' <summary>Selects a row by its header and presses Delete, down and up, as the key arrives.</summary>
    Private Shared Sub DeleteRow(ByVal grid As DataGridView, ByVal index As Integer)
        grid.ClearSelection()
        grid.CurrentCell = grid.Rows(index).Cells(0)
        grid.Rows(index).Selected = True
        For Each handler As String In {"OnKeyDown", "OnKeyUp"}
            GetType(DataGridView).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New KeyEventArgs(Keys.Delete)})
        Next
    End Sub

End Class
