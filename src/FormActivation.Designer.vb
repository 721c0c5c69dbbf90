<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormActivation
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormActivation))
        Me.ColorWithAlpha1 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha2 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.logoShock = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.ColorWithAlpha3 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha4 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha5 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha6 = New BlueActivity.Controls.ColorWithAlpha()
        Me.Panel5 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha7 = New BlueActivity.Controls.ColorWithAlpha()
        Me.Panel6 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha8 = New BlueActivity.Controls.ColorWithAlpha()
        Me.btnExit = New EnhancedGlassButton.GlassButton()
        Me.btnTry = New EnhancedGlassButton.GlassButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GlassButton1 = New EnhancedGlassButton.GlassButton()
        Me.btnGo = New EnhancedGlassButton.GlassButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.logoShock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColorWithAlpha1
        '
        Me.ColorWithAlpha1.Alpha = 255
        Me.ColorWithAlpha1.Color = System.Drawing.Color.LemonChiffon
        Me.ColorWithAlpha1.Parent = Nothing
        '
        'ColorWithAlpha2
        '
        Me.ColorWithAlpha2.Alpha = 255
        Me.ColorWithAlpha2.Color = System.Drawing.Color.White
        Me.ColorWithAlpha2.Parent = Nothing
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "0104.ico")
        Me.ImageList1.Images.SetKeyName(1, "0110.ico")
        Me.ImageList1.Images.SetKeyName(2, "arrowright_green_64_h.ico")
        Me.ImageList1.Images.SetKeyName(3, "arrowleft_green_64_h.ico")
        Me.ImageList1.Images.SetKeyName(4, "paste_clipboard_64_h.ico")
        Me.ImageList1.Images.SetKeyName(5, "0066.ico")
        Me.ImageList1.Images.SetKeyName(6, "copy_clipboard_64_h.ico")
        Me.ImageList1.Images.SetKeyName(7, "Interrogation.png")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label9.Location = New System.Drawing.Point(146, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(339, 62)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "PercepMap+"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.logoShock)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(140, 198)
        Me.Panel1.TabIndex = 22
        '
        'logoShock
        '
        Me.logoShock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.logoShock.Enabled = True
        Me.logoShock.Location = New System.Drawing.Point(0, 0)
        Me.logoShock.Name = "logoShock"
        Me.logoShock.OcxState = CType(resources.GetObject("logoShock.OcxState"), System.Windows.Forms.AxHost.State)
        Me.logoShock.Size = New System.Drawing.Size(140, 198)
        Me.logoShock.TabIndex = 21
        '
        'ColorWithAlpha3
        '
        Me.ColorWithAlpha3.Alpha = 255
        Me.ColorWithAlpha3.Color = System.Drawing.Color.LemonChiffon
        Me.ColorWithAlpha3.Parent = Nothing
        '
        'ColorWithAlpha4
        '
        Me.ColorWithAlpha4.Alpha = 255
        Me.ColorWithAlpha4.Color = System.Drawing.Color.White
        Me.ColorWithAlpha4.Parent = Nothing
        '
        'ColorWithAlpha5
        '
        Me.ColorWithAlpha5.Alpha = 255
        Me.ColorWithAlpha5.Color = System.Drawing.Color.LemonChiffon
        Me.ColorWithAlpha5.Parent = Nothing
        '
        'ColorWithAlpha6
        '
        Me.ColorWithAlpha6.Alpha = 255
        Me.ColorWithAlpha6.Color = System.Drawing.Color.White
        Me.ColorWithAlpha6.Parent = Nothing
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Border = True
        Me.Panel5.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.Panel5.Colors.Add(Me.ColorWithAlpha7)
        Me.Panel5.Colors.Add(Me.ColorWithAlpha8)
        Me.Panel5.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.Panel5.Controls.Add(Me.GlassButton1)
        Me.Panel5.Controls.Add(Me.btnGo)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.RadioButton4)
        Me.Panel5.Controls.Add(Me.RadioButton3)
        Me.Panel5.Controls.Add(Me.RadioButton2)
        Me.Panel5.Controls.Add(Me.RadioButton1)
        Me.Panel5.CornerRadius = 20
        Me.Panel5.Corners = CType((((BlueActivity.Controls.Corner.TopLeft Or BlueActivity.Controls.Corner.BottomLeft) _
            Or BlueActivity.Controls.Corner.TopRight) _
            Or BlueActivity.Controls.Corner.BottomRight), BlueActivity.Controls.Corner)
        Me.Panel5.Gradient = True
        Me.Panel5.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel5.GradientOffset = 1.0!
        Me.Panel5.GradientSize = New System.Drawing.Size(0, 0)
        Me.Panel5.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.Panel5.Grayscale = False
        Me.Panel5.Image = Nothing
        Me.Panel5.ImageAlpha = 75
        Me.Panel5.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.Panel5.ImagePosition = BlueActivity.Controls.ImagePosition.Right
        Me.Panel5.ImageSize = New System.Drawing.Size(48, 48)
        Me.Panel5.Location = New System.Drawing.Point(145, 127)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Rounded = True
        Me.Panel5.Size = New System.Drawing.Size(420, 300)
        Me.Panel5.TabIndex = 25
        '
        'ColorWithAlpha7
        '
        Me.ColorWithAlpha7.Alpha = 255
        Me.ColorWithAlpha7.Color = System.Drawing.Color.LemonChiffon
        Me.ColorWithAlpha7.Parent = Me.Panel5
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Border = True
        Me.Panel6.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.Panel6.Colors.Add(Me.ColorWithAlpha7)
        Me.Panel6.Colors.Add(Me.ColorWithAlpha8)
        Me.Panel6.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.Panel6.Controls.Add(Me.btnExit)
        Me.Panel6.Controls.Add(Me.btnTry)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.CornerRadius = 20
        Me.Panel6.Corners = CType((((BlueActivity.Controls.Corner.TopLeft Or BlueActivity.Controls.Corner.BottomLeft) _
            Or BlueActivity.Controls.Corner.TopRight) _
            Or BlueActivity.Controls.Corner.BottomRight), BlueActivity.Controls.Corner)
        Me.Panel6.Gradient = True
        Me.Panel6.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel6.GradientOffset = 1.0!
        Me.Panel6.GradientSize = New System.Drawing.Size(0, 0)
        Me.Panel6.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.Panel6.Grayscale = False
        Me.Panel6.Image = Nothing
        Me.Panel6.ImageAlpha = 75
        Me.Panel6.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.Panel6.ImagePosition = BlueActivity.Controls.ImagePosition.Right
        Me.Panel6.ImageSize = New System.Drawing.Size(48, 48)
        Me.Panel6.Location = New System.Drawing.Point(145, 127)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Rounded = True
        Me.Panel6.Size = New System.Drawing.Size(420, 300)
        Me.Panel6.TabIndex = 27
        '
        'ColorWithAlpha8
        '
        Me.ColorWithAlpha8.Alpha = 255
        Me.ColorWithAlpha8.Color = System.Drawing.Color.White
        Me.ColorWithAlpha8.Parent = Me.Panel5
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkOrange
        Me.btnExit.CornerRadius = 12
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.GlowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImageKey = "0110.ico"
        Me.btnExit.ImageList = Me.ImageList1
        Me.btnExit.InnerBorderColor = System.Drawing.Color.DarkOrange
        Me.btnExit.Location = New System.Drawing.Point(216, 243)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.ShineColor = System.Drawing.Color.FloralWhite
        Me.btnExit.Size = New System.Drawing.Size(84, 29)
        Me.btnExit.TabIndex = 34
        Me.btnExit.Text = "Exit    "
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTry
        '
        Me.btnTry.BackColor = System.Drawing.Color.DarkOrange
        Me.btnTry.CornerRadius = 12
        Me.btnTry.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTry.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTry.ForeColor = System.Drawing.Color.Black
        Me.btnTry.GlowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTry.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTry.ImageKey = "arrowright_green_64_h.ico"
        Me.btnTry.ImageList = Me.ImageList1
        Me.btnTry.InnerBorderColor = System.Drawing.Color.DarkOrange
        Me.btnTry.Location = New System.Drawing.Point(306, 243)
        Me.btnTry.Name = "btnTry"
        Me.btnTry.ShineColor = System.Drawing.Color.FloralWhite
        Me.btnTry.Size = New System.Drawing.Size(84, 29)
        Me.btnTry.TabIndex = 33
        Me.btnTry.Text = "Go     "
        Me.btnTry.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(343, 52)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Time:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GlassButton1
        '
        Me.GlassButton1.BackColor = System.Drawing.Color.DarkOrange
        Me.GlassButton1.CornerRadius = 12
        Me.GlassButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GlassButton1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GlassButton1.ForeColor = System.Drawing.Color.Black
        Me.GlassButton1.GlowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GlassButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GlassButton1.ImageKey = "0110.ico"
        Me.GlassButton1.ImageList = Me.ImageList1
        Me.GlassButton1.InnerBorderColor = System.Drawing.Color.DarkOrange
        Me.GlassButton1.Location = New System.Drawing.Point(216, 243)
        Me.GlassButton1.Name = "GlassButton1"
        Me.GlassButton1.ShineColor = System.Drawing.Color.FloralWhite
        Me.GlassButton1.Size = New System.Drawing.Size(84, 29)
        Me.GlassButton1.TabIndex = 34
        Me.GlassButton1.Text = "Exit    "
        Me.GlassButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnGo
        '
        Me.btnGo.BackColor = System.Drawing.Color.DarkOrange
        Me.btnGo.CornerRadius = 12
        Me.btnGo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGo.ForeColor = System.Drawing.Color.Black
        Me.btnGo.GlowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGo.ImageKey = "arrowright_green_64_h.ico"
        Me.btnGo.ImageList = Me.ImageList1
        Me.btnGo.InnerBorderColor = System.Drawing.Color.DarkOrange
        Me.btnGo.Location = New System.Drawing.Point(306, 243)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.ShineColor = System.Drawing.Color.FloralWhite
        Me.btnGo.Size = New System.Drawing.Size(84, 29)
        Me.btnGo.TabIndex = 33
        Me.btnGo.Text = "Go     "
        Me.btnGo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(29, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(343, 25)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Select default language to use:"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Enabled = False
        Me.RadioButton4.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.ForeColor = System.Drawing.Color.Navy
        Me.RadioButton4.Location = New System.Drawing.Point(131, 195)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(122, 29)
        Me.RadioButton4.TabIndex = 19
        Me.RadioButton4.Text = "Chinese"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Enabled = False
        Me.RadioButton3.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.Color.Navy
        Me.RadioButton3.Location = New System.Drawing.Point(131, 159)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(140, 29)
        Me.RadioButton3.TabIndex = 18
        Me.RadioButton3.Text = "Japanese"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.Navy
        Me.RadioButton2.Location = New System.Drawing.Point(131, 123)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(110, 29)
        Me.RadioButton2.TabIndex = 17
        Me.RadioButton2.Text = "Danish"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.Navy
        Me.RadioButton1.Location = New System.Drawing.Point(131, 87)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(115, 29)
        Me.RadioButton1.TabIndex = 16
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "English"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.ImageKey = "Interrogation.png"
        Me.btnHelp.ImageList = Me.ImageList2
        Me.btnHelp.Location = New System.Drawing.Point(46, 318)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(50, 50)
        Me.btnHelp.TabIndex = 26
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "Interrogation.png")
        Me.ImageList2.Images.SetKeyName(1, "Information.png")
        Me.ImageList2.Images.SetKeyName(2, "Help and Support.png")
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(26, 371)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 19)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "V3.1.10 Trial"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(594, 448)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label9)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(600, 480)
        Me.MinimumSize = New System.Drawing.Size(600, 480)
        Me.Name = "FormActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PercepMap+ V3 Activation - Trial Version"
        Me.Panel1.ResumeLayout(False)
        CType(Me.logoShock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ColorWithAlpha1 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ColorWithAlpha2 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents logoShock As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents ColorWithAlpha3 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ColorWithAlpha4 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ColorWithAlpha5 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ColorWithAlpha6 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents Panel5 As BlueActivity.Controls.AlphaGradientPanel
    Friend WithEvents ColorWithAlpha7 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents ColorWithAlpha8 As BlueActivity.Controls.ColorWithAlpha
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents btnGo As EnhancedGlassButton.GlassButton
    Friend WithEvents GlassButton1 As EnhancedGlassButton.GlassButton
    Friend WithEvents Panel6 As BlueActivity.Controls.AlphaGradientPanel
    Friend WithEvents btnExit As EnhancedGlassButton.GlassButton
    Friend WithEvents btnTry As EnhancedGlassButton.GlassButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
