Public Class FormChart
    ''' <summary>
    ''' Runs each time the form loads, and any exception is shown in a message box instead of
    ''' escaping the handler.
    ''' </summary>
    Private Sub FormChart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Copying the main window's setting fires CheckedChanged below, which writes the same
            ' value back to FormMain and refreshes the browser.
            If FormMain.CheckBox1.Checked = True Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If

            Dim chartfile As Object = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "PercepMapPIC.PNG")
            ' The browser shows a one-tag HTML page whose img source is the PNG path in the temp
            ' folder.
            Me.WebBrowser1.DocumentText = ("<img src=" & ControlChars.Quote & chartfile & ControlChars.Quote & " >")

            Me.WebBrowser1.Refresh()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub btnLegend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLegend.Click
        Try
            If Me.pnlLegend.Visible = True Then
                Me.pnlLegend.Visible = False
            ElseIf Me.pnlLegend.Visible = False Then
                Me.pnlLegend.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try
    End Sub
    ''' <summary>
    ''' Keeps FormMain's box equal to this one, then refreshes the browser.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Me.CheckBox1.Checked <> True Then
            FormMain.CheckBox1.Checked = False
        Else
            FormMain.CheckBox1.Checked = True
        End If
        Me.WebBrowser1.Refresh()
    End Sub


    Private Sub btnCapture_Click(sender As System.Object, e As System.EventArgs) Handles btnCapture.Click
        ' Clears the clipboard before GetSnap runs, then waits on the modal frmCapture dialog.
        Clipboard.Clear()
        FormMain.GetSnap(ScreenSnaperHelper.eSnapType.Screen, FormMain.eSnapMode.ToApplication)
        Dim formConfirm As New frmCapture
        formConfirm.ShowDialog()
        formConfirm.Dispose()

    End Sub
End Class
