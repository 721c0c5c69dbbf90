<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIdea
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdea = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lstIdeas = New System.Windows.Forms.CheckedListBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Type an idea and click Add:"
        '
        'txtIdea
        '
        Me.txtIdea.Location = New System.Drawing.Point(12, 32)
        Me.txtIdea.Name = "txtIdea"
        Me.txtIdea.Size = New System.Drawing.Size(190, 20)
        Me.txtIdea.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(208, 30)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(60, 24)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'lstIdeas
        '
        Me.lstIdeas.CheckOnClick = True
        Me.lstIdeas.FormattingEnabled = True
        Me.lstIdeas.Location = New System.Drawing.Point(12, 62)
        Me.lstIdeas.Name = "lstIdeas"
        Me.lstIdeas.Size = New System.Drawing.Size(256, 244)
        Me.lstIdeas.TabIndex = 3
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(12, 314)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(256, 26)
        Me.btnSend.TabIndex = 4
        Me.btnSend.Text = "Send to Perception Map"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'frmIdea
        '
        Me.AcceptButton = Me.btnAdd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 352)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.lstIdeas)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtIdea)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmIdea"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Idea Manager - PercepMap+ V3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIdea As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lstIdeas As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
End Class
