''' <summary>
''' The Idea Manager: the user collects ideas in a list and sends the selected ones to the main
''' screen as perceptions.
''' </summary>
Public Class frmIdea

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtIdea.Text.Trim <> "" Then
            lstIdeas.Items.Add(txtIdea.Text.Trim)
            txtIdea.Clear()
        End If
        txtIdea.Focus()
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        FormMain.OpenSelectedTrends(New ArrayList(lstIdeas.CheckedItems))
    End Sub

End Class
