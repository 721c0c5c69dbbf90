' Stand-in for the BlueActivity.Controls gradient panel library, which cannot be had here:
' a Panel that paints its Colors as a gradient, with rounded corners, a border and an image.
Imports System.Collections.Generic
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace BlueActivity.Controls

    <Flags()> _
    Public Enum Corner
        None = 0
        TopLeft = 1
        TopRight = 2
        BottomLeft = 4
        BottomRight = 8
    End Enum

    Public Enum ImagePosition
        Near = 0
        Center = 1
        Right = 2
        Far = 3
        BottomRight = 4
    End Enum

    ''' <summary>One colour of a gradient, with its opacity.</summary>
    Public Class ColorWithAlpha
        Public Property Alpha As Integer = 255
        Public Property Color As Color = Color.White
        Public Property Parent As Control
    End Class

    Public Class AlphaGradientPanel
        Inherits Panel

        Public ReadOnly Property Colors As New List(Of ColorWithAlpha)
        Public Property Gradient As Boolean = True
        Public Property GradientMode As LinearGradientMode = LinearGradientMode.Vertical
        Public Property GradientOffset As Single = 1.0!
        Public Property GradientSize As Size
        Public Property GradientWrapMode As WrapMode = WrapMode.Tile
        Public Property Border As Boolean
        Public Property BorderColor As Color = SystemColors.ActiveBorder
        Public Property Rounded As Boolean
        Public Property CornerRadius As Integer = 10
        Public Property Corners As Corner = Corner.TopLeft Or Corner.TopRight Or Corner.BottomLeft Or Corner.BottomRight
        Public Property Image As Image
        Public Property ImageAlpha As Integer = 255
        Public Property ImagePadding As Padding
        Public Property ImagePosition As ImagePosition
        Public Property ImageSize As Size = New Size(48, 48)
        Public Property Grayscale As Boolean
        Public Property ContentPadding As Padding

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim bounds As New Rectangle(0, 0, Width - 1, Height - 1)
            If bounds.Width <= 0 OrElse bounds.Height <= 0 Then Return
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Using path As GraphicsPath = Outline(bounds)
                If Colors.Count > 0 Then
                    Using brush As Brush = CreateBrush(bounds)
                        e.Graphics.FillPath(brush, path)
                    End Using
                End If
                If Image IsNot Nothing Then DrawImage(e.Graphics, bounds)
                If Border Then
                    Using pen As New Pen(BorderColor)
                        e.Graphics.DrawPath(pen, path)
                    End Using
                End If
            End Using
        End Sub

        Private Function Shade(ByVal c As ColorWithAlpha) As Color
            Dim col As Color = c.Color
            If Grayscale Then
                Dim g As Integer = CInt(col.R * 0.3 + col.G * 0.59 + col.B * 0.11)
                col = Color.FromArgb(g, g, g)
            End If
            Return Color.FromArgb(Math.Max(0, Math.Min(255, c.Alpha)), col)
        End Function

        Private Function CreateBrush(ByVal bounds As Rectangle) As Brush
            If Not Gradient OrElse Colors.Count = 1 Then Return New SolidBrush(Shade(Colors(0)))
            Dim area As Rectangle = bounds
            If GradientSize.Width > 0 Then area.Width = GradientSize.Width
            If GradientSize.Height > 0 Then area.Height = GradientSize.Height
            Dim brush As New LinearGradientBrush(area, Shade(Colors(0)), Shade(Colors(Colors.Count - 1)), GradientMode)
            Dim blend As New ColorBlend(Colors.Count)
            For i As Integer = 0 To Colors.Count - 1
                blend.Colors(i) = Shade(Colors(i))
                blend.Positions(i) = CSng(i) / (Colors.Count - 1) * Math.Max(0.01!, Math.Min(1.0!, GradientOffset))
            Next
            blend.Positions(Colors.Count - 1) = 1.0!
            brush.InterpolationColors = blend
            brush.WrapMode = GradientWrapMode
            Return brush
        End Function

        Private Function Outline(ByVal r As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath()
            Dim d As Integer = Math.Max(1, Math.Min(CornerRadius * 2, Math.Min(r.Width, r.Height)))
            If Not Rounded Then
                path.AddRectangle(r)
                Return path
            End If
            If (Corners And Corner.TopLeft) <> 0 Then path.AddArc(r.X, r.Y, d, d, 180, 90) Else path.AddLine(r.X, r.Y, r.X, r.Y)
            If (Corners And Corner.TopRight) <> 0 Then path.AddArc(r.Right - d, r.Y, d, d, 270, 90) Else path.AddLine(r.Right, r.Y, r.Right, r.Y)
            If (Corners And Corner.BottomRight) <> 0 Then path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90) Else path.AddLine(r.Right, r.Bottom, r.Right, r.Bottom)
            If (Corners And Corner.BottomLeft) <> 0 Then path.AddArc(r.X, r.Bottom - d, d, d, 90, 90) Else path.AddLine(r.X, r.Bottom, r.X, r.Bottom)
            path.CloseFigure()
            Return path
        End Function

        Private Sub DrawImage(ByVal g As Graphics, ByVal bounds As Rectangle)
            Dim inner As Rectangle = New Rectangle(bounds.X + ImagePadding.Left, bounds.Y + ImagePadding.Top, bounds.Width - ImagePadding.Horizontal, bounds.Height - ImagePadding.Vertical)
            Dim place As New Rectangle(inner.Location, ImageSize)
            Select Case ImagePosition
                Case ImagePosition.Center
                    place.Location = New Point(inner.X + (inner.Width - ImageSize.Width) \ 2, inner.Y + (inner.Height - ImageSize.Height) \ 2)
                Case ImagePosition.Right, ImagePosition.Far
                    place.Location = New Point(inner.Right - ImageSize.Width, inner.Y)
                Case ImagePosition.BottomRight
                    place.Location = New Point(inner.Right - ImageSize.Width, inner.Bottom - ImageSize.Height)
            End Select
            Dim matrix As New ColorMatrix()
            matrix.Matrix33 = Math.Max(0, Math.Min(255, ImageAlpha)) / 255.0!
            Using attributes As New ImageAttributes()
                attributes.SetColorMatrix(matrix)
                g.DrawImage(Image, place, 0, 0, Image.Width, Image.Height, GraphicsUnit.Pixel, attributes)
            End Using
        End Sub

    End Class

End Namespace
