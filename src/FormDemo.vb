Public Class FormDemo

    Private Sub FormDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Points the Flash control at the tutorial movie under resources\swf beside the
        ' executable.
        logoShock.Movie = My.Application.Info.DirectoryPath & "\resources\swf\PMPVideo.swf"
    End Sub
End Class
