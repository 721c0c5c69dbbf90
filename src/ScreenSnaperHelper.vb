Imports System.Runtime.InteropServices

''' <summary>
''' Takes the screen, the active window or the active window's client area as a bitmap handle.
''' </summary>
Public Class ScreenSnaperHelper

    Public Enum eSnapType
        Screen = 0
        ActiveWindow = 1
        ActiveClient = 2
    End Enum

    <DllImport("gdi32.dll", EntryPoint:="DeleteObject")> _
    Private Shared Function DeleteGdiObject(ByVal hObject As IntPtr) As Boolean
    End Function

    ''' <summary>Under Mono a GetHbitmap handle is a GDI+ image, freed by GDI+ itself.</summary>
    <DllImport("gdiplus.dll")> _
    Private Shared Function GdipDisposeImage(ByVal image As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' Returns a bitmap handle of the chosen area. The active window falls back to the whole
    ''' screen when no window of the program is active.
    ''' </summary>
    Public Shared Function GetSnapType(ByVal snapType As eSnapType) As IntPtr
        Dim area As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        Dim active As Form = Form.ActiveForm
        ' frmCapture takes its snap in its Load, while Windows still has the window that opened it
        ' (its owner) active; Mono may report frmCapture itself or no form active by then.
        Dim capture As frmCapture = Application.OpenForms.OfType(Of frmCapture)().FirstOrDefault()
        If capture IsNot Nothing Then active = capture.Owner
        If active IsNot Nothing Then
            If snapType = eSnapType.ActiveWindow Then
                area = active.Bounds
            ElseIf snapType = eSnapType.ActiveClient Then
                area = active.RectangleToScreen(active.ClientRectangle)
            End If
        End If
        Return GetRegionImage(area)
    End Function

    ''' <summary>Frees a handle made by GetSnapType.</summary>
    Public Shared Function DeleteObject(ByVal hObject As IntPtr) As Boolean
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Return GdipDisposeImage(hObject) = 0
        End If
        Return DeleteGdiObject(hObject)
    End Function

End Class
