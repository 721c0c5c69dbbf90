' Stand-in for the EnhancedGlassButton control, which cannot be had here: a Button that paints
' itself with rounded corners, a shine over its upper half and its border colours.
Imports System.Drawing.Drawing2D

Namespace EnhancedGlassButton

    Public Class GlassButton
        Inherits Button

        Public Property CornerRadius As Integer = 8
        Public Property GlowColor As Color = Color.White
        Public Property InnerBorderColor As Color = Color.Black
        Public Property OuterBorderColor As Color = Color.White
        Public Property ShineColor As Color = Color.White

        Private hover As Boolean

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            hover = True
            Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            hover = False
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        ''' <summary>
        ''' Unlike a standard Button, this override never calls MyBase.OnPaint, so handlers of the
        ''' Paint event are not raised, and TextAlign and ImageAlign are ignored: the text is always
        ''' centred and any image is always drawn 4 pixels from the left edge, centred vertically.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            Using path As GraphicsPath = RoundRect(r, CornerRadius)
                Using outline As GraphicsPath = RoundRect(New Rectangle(0, 0, Width, Height), CornerRadius)
                    Region = New Region(outline)
                End Using
                Using fill As New SolidBrush(If(hover, GlowColor, BackColor))
                    g.FillPath(fill, path)
                End Using
                Dim upper As New Rectangle(1, 1, Width - 3, Math.Max(1, Height \ 2 - 1))
                Using shine As New LinearGradientBrush(upper, Color.FromArgb(150, ShineColor), Color.FromArgb(20, ShineColor), LinearGradientMode.Vertical)
                    Using top As GraphicsPath = RoundRect(upper, Math.Max(1, CornerRadius - 1))
                        g.FillPath(shine, top)
                    End Using
                End Using
                Using outer As New Pen(OuterBorderColor), inner As New Pen(InnerBorderColor)
                    g.DrawPath(outer, path)
                    Using innerPath As GraphicsPath = RoundRect(Rectangle.Inflate(r, -1, -1), Math.Max(1, CornerRadius - 1))
                        g.DrawPath(inner, innerPath)
                    End Using
                End Using
            End Using
            Dim picture As Image = Image
            If picture Is Nothing AndAlso ImageList IsNot Nothing Then
                If ImageKey <> "" AndAlso ImageList.Images.ContainsKey(ImageKey) Then picture = ImageList.Images(ImageKey)
                If ImageIndex >= 0 AndAlso ImageIndex < ImageList.Images.Count Then picture = ImageList.Images(ImageIndex)
            End If
            If picture IsNot Nothing Then g.DrawImage(picture, 4, (Height - picture.Height) \ 2)
            TextRenderer.DrawText(g, Text, Font, Rectangle.Inflate(r, -4, 0), If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Private Shared Function RoundRect(ByVal r As Rectangle, ByVal radius As Integer) As GraphicsPath
            Dim path As New GraphicsPath()
            Dim d As Integer = Math.Max(1, Math.Min(radius * 2, Math.Min(r.Width, r.Height)))
            path.AddArc(r.X, r.Y, d, d, 180, 90)
            path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
            path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
            path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
            path.CloseFigure()
            Return path
        End Function

    End Class

End Namespace
