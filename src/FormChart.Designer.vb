<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormChart
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormChart))
        Me.pnlLegend = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.btnLegend = New System.Windows.Forms.Button
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.btnCapture = New System.Windows.Forms.Button
        Me.pnlLegend.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLegend
        '
        resources.ApplyResources(Me.pnlLegend, "pnlLegend")
        Me.pnlLegend.BackColor = System.Drawing.SystemColors.Window
        Me.pnlLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLegend.Controls.Add(Me.Label19)
        Me.pnlLegend.Controls.Add(Me.Label18)
        Me.pnlLegend.Controls.Add(Me.Label17)
        Me.pnlLegend.Controls.Add(Me.Label16)
        Me.pnlLegend.Controls.Add(Me.Label15)
        Me.pnlLegend.Controls.Add(Me.Label14)
        Me.pnlLegend.Controls.Add(Me.Label20)
        Me.pnlLegend.Name = "pnlLegend"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.SkyBlue
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Yellow
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Orange
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'btnLegend
        '
        resources.ApplyResources(Me.btnLegend, "btnLegend")
        Me.btnLegend.BackColor = System.Drawing.SystemColors.Window
        Me.btnLegend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLegend.Name = "btnLegend"
        Me.btnLegend.UseVisualStyleBackColor = False
        '
        'WebBrowser1
        '
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "008-doc_edit.png")
        Me.ImageList1.Images.SetKeyName(1, "save_64_h.ico")
        Me.ImageList1.Images.SetKeyName(2, "open_document_64.ico")
        Me.ImageList1.Images.SetKeyName(3, "AppareilPhotoCanon.ico")
        Me.ImageList1.Images.SetKeyName(4, "print_64_h.ico")
        Me.ImageList1.Images.SetKeyName(5, "Graph.ico")
        Me.ImageList1.Images.SetKeyName(6, "wi0062-48.gif")
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.BackColor = System.Drawing.Color.White
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'btnCapture
        '
        resources.ApplyResources(Me.btnCapture, "btnCapture")
        Me.btnCapture.BackColor = System.Drawing.Color.White
        Me.btnCapture.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.btnCapture.FlatAppearance.BorderSize = 0
        Me.btnCapture.ImageList = Me.ImageList1
        Me.btnCapture.Name = "btnCapture"
        Me.btnCapture.UseVisualStyleBackColor = False
        '
        'FormChart
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnCapture)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.pnlLegend)
        Me.Controls.Add(Me.btnLegend)
        Me.Controls.Add(Me.WebBrowser1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormChart"
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlLegend.ResumeLayout(False)
        Me.pnlLegend.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlLegend As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnLegend As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnCapture As System.Windows.Forms.Button
End Class
