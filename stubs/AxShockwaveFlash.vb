' Stand-in for the Shockwave Flash ActiveX player, a renderer that cannot be had here: a plain
' control that keeps the movie it is given and shows its name instead of playing it.
Imports System.ComponentModel

Namespace AxShockwaveFlashObjects

    Public Class AxShockwaveFlash
        Inherits Control
        Implements ISupportInitialize

        Private movieValue As String = ""

        Public Property OcxState As AxHost.State

        ''' <summary>The path of the movie to play.</summary>
        Public Property Movie As String
            Get
                Return movieValue
            End Get
            Set(ByVal value As String)
                movieValue = value
                Text = IO.Path.GetFileName(value.Replace("\", "/"))
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

    End Class

End Namespace
