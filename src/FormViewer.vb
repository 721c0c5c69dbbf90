Imports System.Drawing.Imaging

''' <summary>
''' Shows the screenshot whose bitmap handle is in hImage and lets the user copy it or save it. On
''' load the handle becomes the image in PictureBox1, which copy and save then read. Errors are
''' shown in a message box and are not thrown.
''' </summary>
Public Class FormViewer
    Private Sub FormViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A zero handle means there is nothing to show, so the picture box is left as it is.
            If Not hImage = IntPtr.Zero Then
                ' The previous image is disposed before it is replaced, so its GDI+ resources are
                ' released.
                If Not PictureBox1.Image Is Nothing Then
                    PictureBox1.Image.Dispose()
                End If
                PictureBox1.Image = Image.FromHbitmap(hImage)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub FormViewer_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the panel 10 pixels narrower than the window as it is resized; for example, an
        ' 800-wide window gives a 790-wide panel.
        Me.AlphaGradientPanel1.Width = Me.Width - 10
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ActiveForm.Close()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Try
            Clipboard.SetDataObject(PictureBox1.Image)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try

    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim saveImage As New SaveFileDialog
        Try
            saveImage.InitialDirectory = My.Application.Info.DirectoryPath
            saveImage.Filter = "JPEG Images (*.jpg,*.jpeg)|*.jpg;*.jpeg|Gif Images (*.gif)|*.gif|Bitmaps (*.bmp)|*.bmp"
            saveImage.FilterIndex = 1
            saveImage.RestoreDirectory = True

            If saveImage.ShowDialog() = DialogResult.OK Then

                ' The format comes from the end of the file name, not from the selected filter:
                ' "Shot.JPG" and "a.jpeg" save as JPEG, "a.gif" saves as GIF, and any other name,
                ' such as "a.png", saves as a bitmap.
                Dim lowerName As String = saveImage.FileName.ToLower()
                If lowerName.EndsWith("jpg") OrElse lowerName.EndsWith("jpeg") Then
                    PictureBox1.Image.Save(saveImage.FileName, Imaging.ImageFormat.Jpeg)
                ElseIf lowerName.EndsWith("gif") Then
                    PictureBox1.Image.Save(saveImage.FileName, Imaging.ImageFormat.Gif)
                Else
                    PictureBox1.Image.Save(saveImage.FileName, ImageFormat.Bmp)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PercepMap+ V3")
        End Try
    End Sub


End Class
