Imports System.Windows.Forms

''' <summary>
''' Takes a screen snapshot and writes it either to the clipboard or to an image file, then closes
''' itself. Loading the form shows captureImage and at once calls GetSnap. GetSnap asks
''' ScreenSnaperHelper for a bitmap handle, passes it to SnapToClipboard or SnapToImage according to
''' the mode, and frees the handle afterwards. SnapToImage asks for a file name, and GetImageFormat
''' maps its extension to an encoder. Each step reports failure as False and does not throw.
''' </summary>
Public Class frmCapture
    Public Enum eSnapMode
        ToClipBoard
        ToImage
    End Enum
    Private Sub frmCapture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = captureImage
        PictureBox1.Refresh()
        ' Windows shows this form only after Load, so the snap sees the window that opened it;
        ' Mono shows it before Load, so it is hidden and the window under it repainted first.
        Me.Hide()
        Application.DoEvents()
        ' Takes the client area of the active window; the Boolean result is not used here.
        Me.GetSnap(ScreenSnaperHelper.eSnapType.ActiveClient, eSnapMode.ToImage)
        ' Mono ignores GetSnap's Close while another dialog (the chart window) is the active form.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Public Function GetSnap(ByVal SnapType As Integer, ByVal SnapMode As eSnapMode) As Boolean
        Dim bReturn As Boolean = True
        Dim hBitmap As IntPtr = IntPtr.Zero

        Try
            hBitmap = ScreenSnaperHelper.GetSnapType(SnapType)
            ' A zero handle means the capture produced nothing, so the call returns False without
            ' touching the clipboard or a file.
            If Not Object.Equals(hBitmap, IntPtr.Zero) Then
                Select Case SnapMode
                Case eSnapMode.ToClipBoard
                    bReturn = SnapToClipboard(hBitmap)
                Case eSnapMode.ToImage
                    bReturn = SnapToImage(hBitmap)
                Case Else
                    bReturn = False
                End Select
            Else
                bReturn = False
            End If
        Catch ex As Exception
            bReturn = False
        Finally
            ' FromHbitmap builds a separate GDI+ image and does not take ownership of the handle,
            ' so the handle is deleted here after success, failure and exception alike.
            If (Not Object.Equals(hBitmap, IntPtr.Zero)) Then
                ScreenSnaperHelper.DeleteObject(hBitmap)
            End If
            ' The form closes after every snap attempt, whatever the result.
            Me.Close()
        End Try

        Return (bReturn)
    End Function
    Private Function SnapToClipboard(ByRef hBitmap As IntPtr) As Boolean
        Dim bReturn As Boolean = True
        Try
            ' Passing True keeps the copied image on the clipboard after the application exits.
            Using snap As System.Drawing.Image = System.Drawing.Image.FromHbitmap(hBitmap)
                System.Windows.Forms.Clipboard.SetDataObject(snap, True)
            End Using
        Catch ex As Exception
            bReturn = False
        End Try
        Return (bReturn)
    End Function
    Private Function SnapToImage(ByRef hBitmap As IntPtr) As Boolean
        Dim bReturn As Boolean = True
        Dim SaveAs As SaveFileDialog = Nothing

        Try
            SaveAs = New SaveFileDialog()
            With SaveAs
                .Title = "Save Snap To Image"
                .OverwritePrompt = True
                .FilterIndex = 1
                .FileName = "Image"
                .DefaultExt = "bmp"
                .Filter = "Bitmap Image (*.bmp)|*.bmp" _
                          & "|Enhanced Metafile (*.emf)|*.emf" _
                          & "|Graphics Interchange Format (*.gif)|*.gif" _
                          & "|Joint Photographic Experts Group (*.jpg)|*.jpg" _
                          & "|Portable Network Graphics (*.png)|*.png" _
                          & "|Tag Image File Format (*.tif)|*.tif" _
                          & "|Windows Metafile (*.wmf)|*.wmf"
            End With

            ' Cancelling the dialog counts as failure, so GetSnap returns False.
            If (SaveAs.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Using snap As System.Drawing.Image = System.Drawing.Image.FromHbitmap(hBitmap)
                    snap.Save(SaveAs.FileName, GetImageFormat(SaveAs.FileName))
                End Using
            Else
                bReturn = False
            End If
        Catch ex As Exception
            bReturn = False
        Finally
            If (Not SaveAs Is Nothing) Then
                SaveAs.Dispose()
                SaveAs = Nothing
            End If
        End Try
        Return (bReturn)
    End Function

    Private Function GetImageFormat(ByVal FileName As String) As System.Drawing.Imaging.ImageFormat
        Dim iReturn As System.Drawing.Imaging.ImageFormat
        ' PNG is the fallback, used for ".png" and for any ending not tested below. For example,
        ' "Image.TIF" is lowercased to "image.tif" and maps to Tiff, while "Image.png" matches
        ' none of the tests and stays Png.
        iReturn = System.Drawing.Imaging.ImageFormat.Png
        FileName = FileName.ToLower()
        With FileName
            If .EndsWith(".bmp") Then
                iReturn = System.Drawing.Imaging.ImageFormat.Bmp
            ElseIf .EndsWith(".emf") Then
                iReturn = System.Drawing.Imaging.ImageFormat.Emf
            ElseIf .EndsWith(".gif") Then
                iReturn = System.Drawing.Imaging.ImageFormat.Gif
            ElseIf .EndsWith(".jpg") Then
                iReturn = System.Drawing.Imaging.ImageFormat.Jpeg
            ElseIf .EndsWith(".tif") Then
                iReturn = System.Drawing.Imaging.ImageFormat.Tiff
            ElseIf .EndsWith(".wmf") Then
                iReturn = System.Drawing.Imaging.ImageFormat.Wmf
            End If
        End With
        Return (iReturn)
    End Function
End Class
