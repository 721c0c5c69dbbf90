''' <summary>
''' Shows the licence agreement of the trial version; OK closes it.
''' </summary>
Public Class FormEULA

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
