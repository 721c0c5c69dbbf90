Imports System.Globalization
Imports System.Threading
Imports System.ComponentModel
Public Class FormAbout

    ''' <summary>
    ''' Runs when the form loads and points the Flash logo control at an animation file on disk, so
    ''' the logo appears only if that file ships with the application.
    ''' </summary>
    Private Sub FormAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path is built from the application's install folder, for example a folder of C:\App
        ' gives C:\App\resources\swf\logo.swf.
        logoShock.Movie = My.Application.Info.DirectoryPath & "\resources\swf\logo.swf"
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")
        End Try
    End Sub

    ''' <summary>
    ''' Switches the form's language at run time. It sets the thread's UI culture first, then
    ''' re-reads every designer resource for the new culture; a name CultureInfo does not recognise
    ''' throws before anything changes.
    ''' </summary>
    Private Sub ApplyLocale(ByVal locale_name As String)
        ' Load the culture info and resource manager.
        Dim culture_info As CultureInfo = New CultureInfo(locale_name)
        ' Built from the form's own type, this reads the same resources the designer uses, keyed
        ' by each control's Name, so renaming a control breaks its lookup.
        Dim component_resource_manager As ComponentResourceManager = New ComponentResourceManager(Me.GetType())

        ' Make the thread use this locale.
        Thread.CurrentThread.CurrentUICulture = culture_info
        ' Give this form and its controls the new locale.
        component_resource_manager.ApplyResources(Me, "$this", culture_info)
        ' Only top-level controls are listed here; ApplyLocaleToControl recurses, for example
        ' AlphaGradientPanel1 to AlphaGradientPanel2 to Panel1 to logoShock.
        For Each ctl As Control In Me.Controls
            ApplyLocaleToControl(ctl, component_resource_manager, culture_info)
        Next ctl
    End Sub

    ''' <summary>
    ''' Applies resources to one control, then descends into its children. MenuStrip entries are
    ''' items rather than child controls, so they go down a separate path.
    ''' </summary>
    Private Sub ApplyLocaleToControl(ByVal ctl As Control, _
    ByVal component_resource_manager As ComponentResourceManager, _
    ByVal culture_info As CultureInfo)
        ' Apply the resources.
        component_resource_manager.ApplyResources(ctl, ctl.Name, culture_info)

        ' See if the control is a MenuStrip or a ToolStrip.
        If TypeOf ctl Is MenuStrip Then
            ' Localize the top level items and enumerate the rest.
            Dim menu_strip As MenuStrip = DirectCast(ctl, MenuStrip)
            For Each tool_strip_item As ToolStripMenuItem In menu_strip.Items
                ApplyLocaleToToolStripItem( _
                    tool_strip_item, component_resource_manager, culture_info)
            Next tool_strip_item
        Else
            ' Recursively localize this control's children.
            For Each child_ctl As Control In ctl.Controls
                ApplyLocaleToControl(child_ctl, _
                    component_resource_manager, culture_info)
            Next child_ctl
        End If
    End Sub

    ''' <summary>
    ''' Applies resources to one tool strip item and recurses through its drop-down items to any
    ''' depth.
    ''' </summary>
    Private Sub ApplyLocaleToToolStripItem(ByVal item As ToolStripItem, _
    ByVal component_resource_manager As ComponentResourceManager, _
    ByVal culture_info As CultureInfo)
        ' Apply the resources.
        component_resource_manager.ApplyResources(item, item.Name, culture_info)

        ' Localize any child items.
        If TypeOf item Is ToolStripMenuItem Then
            Dim menu_item As ToolStripMenuItem = DirectCast(item, ToolStripMenuItem)
            For Each child_item As ToolStripItem In menu_item.DropDownItems
                ApplyLocaleToToolStripItem( _
                    child_item, component_resource_manager, culture_info)
            Next child_item
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Any failure to launch the site is shown in a message box rather than thrown.
            System.Diagnostics.Process.Start("www.vendor.example")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        Try
            ' This is a fixed absolute path; if the program is not there, Process.Start throws and
            ' the message box reports it.
            System.Diagnostics.Process.Start("C:\Program Files\Common Files\Microsoft Shared\MSInfo\msinfo32.exe")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Closes this form itself: under Mono, Form.ActiveForm is Nothing once a message box
            ' has closed, even while this form is in front.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            ' Shows the default instance of FormEULA modally, so this handler waits until that
            ' form closes.
            My.Forms.FormEULA.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub
End Class
