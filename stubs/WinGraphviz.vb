' Stand-in for the WinGraphviz COM component, which cannot be had here: the DOT object that
' CreateObject("Wingraphviz.dot") makes. It hands the DOT text on to Graphviz's dot program.
Imports System.Diagnostics
Imports System.IO
Imports System.Runtime.InteropServices

Namespace WinGraphviz

    <ComVisible(True), ProgId("Wingraphviz.DOT")> _
    Public Class DOT

        ''' <summary>True when dot reads the graph without an error.</summary>
        Public Function Validate(ByVal dotText As String) As Boolean
            Return RunDot(dotText, "-Tcanon") IsNot Nothing
        End Function

        ''' <summary>The graph drawn as PNG, or Nothing when dot fails.</summary>
        Public Function ToPNG(ByVal dotText As String) As BinaryImage
            Dim png As Byte() = RunDot(dotText, "-Tpng")
            If png Is Nothing Then Return Nothing
            Return New BinaryImage(png)
        End Function

        Private Shared Function RunDot(ByVal dotText As String, ByVal format As String) As Byte()
            Dim info As New ProcessStartInfo("dot", format)
            info.UseShellExecute = False
            info.RedirectStandardInput = True
            info.RedirectStandardOutput = True
            info.RedirectStandardError = True
            Using p As Process = Process.Start(info)
                ' Read in the background so that dot never blocks on a full error stream.
                p.StandardError.ReadToEndAsync()
                Using input As New StreamWriter(p.StandardInput.BaseStream, New Text.UTF8Encoding(False))
                    input.Write(dotText)
                End Using
                Using output As New MemoryStream()
                    p.StandardOutput.BaseStream.CopyTo(output)
                    p.WaitForExit()
                    If p.ExitCode <> 0 Then Return Nothing
                    Return output.ToArray()
                End Using
            End Using
        End Function

    End Class

    ''' <summary>An image made by DOT.ToPNG.</summary>
    Public Class BinaryImage
        Private ReadOnly data As Byte()

        Public Sub New(ByVal data As Byte())
            Me.data = data
        End Sub

        ''' <summary>Writes the image to fileName; False when it cannot be written.</summary>
        Public Function Save(ByVal fileName As String) As Boolean
            Try
                File.WriteAllBytes(fileName, data)
                Return True
            Catch ex As IOException
                Return False
            Catch ex As UnauthorizedAccessException
                Return False
            End Try
        End Function
    End Class

End Namespace
