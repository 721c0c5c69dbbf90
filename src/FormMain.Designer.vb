Imports System.Windows.Forms
Imports BlueActivity.Controls
Imports EnhancedGlassButton
Imports System.Threading
Imports System.Drawing.Printing
Imports Microsoft.Win32

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercepDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Option1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Option2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConflictDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataSet1 = New System.Data.DataSet()
        Me.DataTable1 = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlphaGradientPanel1 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha1 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha2 = New BlueActivity.Controls.ColorWithAlpha()
        Me.PnlInput = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha16 = New BlueActivity.Controls.ColorWithAlpha()
        Me.PnlAnalysis = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha17 = New BlueActivity.Controls.ColorWithAlpha()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.AlphaGradientPanel18 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha22 = New BlueActivity.Controls.ColorWithAlpha()
        Me.AlphaGradientPanel16 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha23 = New BlueActivity.Controls.ColorWithAlpha()
        Me.Listbox1 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.txtConflict = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.AlphaGradientPanel17 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.txtLoop = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCollect = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtNodes = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.AlphaGradientPanel13 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha12 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha13 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha27 = New BlueActivity.Controls.ColorWithAlpha()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercepDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlphaGradientPanel10 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha24 = New BlueActivity.Controls.ColorWithAlpha()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PnlLead = New BlueActivity.Controls.AlphaGradientPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.AlphaGradientPanel12 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha26 = New BlueActivity.Controls.ColorWithAlpha()
        Me.GlassButton1 = New EnhancedGlassButton.GlassButton()
        Me.GlassButton2 = New EnhancedGlassButton.GlassButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PnlMap = New BlueActivity.Controls.AlphaGradientPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pnlLegend = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnLegend = New System.Windows.Forms.Button()
        Me.btnResize = New System.Windows.Forms.Button()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.AlphaGradientPanel9 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha29 = New BlueActivity.Controls.ColorWithAlpha()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PnlHome = New BlueActivity.Controls.AlphaGradientPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.logoShock = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.AlphaGradientPanel8 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha28 = New BlueActivity.Controls.ColorWithAlpha()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.AlphaGradientPanel3 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha14 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha15 = New BlueActivity.Controls.ColorWithAlpha()
        Me.AlphaGradientPanel7 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha10 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha11 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha25 = New BlueActivity.Controls.ColorWithAlpha()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnStrategy = New System.Windows.Forms.Button()
        Me.btnAnalysis = New System.Windows.Forms.Button()
        Me.btnMap = New System.Windows.Forms.Button()
        Me.btnLeads = New System.Windows.Forms.Button()
        Me.btnInput = New System.Windows.Forms.Button()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.AlphaGradientPanel2 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha3 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha4 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha5 = New BlueActivity.Controls.ColorWithAlpha()
        Me.AlphaGradientPanel6 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.txttitle = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AlphaGradientPanel5 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha8 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha9 = New BlueActivity.Controls.ColorWithAlpha()
        Me.cmbShape = New System.Windows.Forms.ComboBox()
        Me.cmbSize = New System.Windows.Forms.ComboBox()
        Me.cmbFont = New System.Windows.Forms.ComboBox()
        Me.AlphaGradientPanel4 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha6 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha7 = New BlueActivity.Controls.ColorWithAlpha()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnView = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnCapture = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaptureMapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DanishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JapaneseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChineseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IdeaManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DemoVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftwareManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutPercepMapPlusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PnlStrategy = New BlueActivity.Controls.AlphaGradientPanel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.AlphaGradientPanel11 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha18 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha19 = New BlueActivity.Controls.ColorWithAlpha()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.AlphaGradientPanel14 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha20 = New BlueActivity.Controls.ColorWithAlpha()
        Me.ColorWithAlpha21 = New BlueActivity.Controls.ColorWithAlpha()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblPercep = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ScoreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PerceptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataSet2 = New System.Data.DataSet()
        Me.DataTable2 = New System.Data.DataTable()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.AlphaGradientPanel15 = New BlueActivity.Controls.AlphaGradientPanel()
        Me.ColorWithAlpha30 = New BlueActivity.Controls.ColorWithAlpha()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PrintGraphicControl = New System.Drawing.Printing.PrintDocument()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AlphaGradientPanel1.SuspendLayout()
        Me.PnlInput.SuspendLayout()
        Me.PnlAnalysis.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.AlphaGradientPanel18.SuspendLayout()
        Me.AlphaGradientPanel16.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.AlphaGradientPanel17.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.AlphaGradientPanel13.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AlphaGradientPanel10.SuspendLayout()
        Me.PnlLead.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.AlphaGradientPanel12.SuspendLayout()
        Me.PnlMap.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlLegend.SuspendLayout()
        Me.AlphaGradientPanel9.SuspendLayout()
        Me.PnlHome.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.logoShock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AlphaGradientPanel8.SuspendLayout()
        Me.AlphaGradientPanel3.SuspendLayout()
        Me.AlphaGradientPanel7.SuspendLayout()
        Me.AlphaGradientPanel2.SuspendLayout()
        Me.AlphaGradientPanel6.SuspendLayout()
        Me.AlphaGradientPanel5.SuspendLayout()
        Me.AlphaGradientPanel4.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.PnlStrategy.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.AlphaGradientPanel11.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.AlphaGradientPanel14.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AlphaGradientPanel15.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView4)
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Locale = New System.Globalization.CultureInfo("da")
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "ID"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Percep"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Option1"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Option2"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Conflict"
        Me.DataColumn5.DataType = GetType(Boolean)
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.FloralWhite
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.AntiqueWhite
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.DataGridView2, "DataGridView2")
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn1, Me.PercepDataGridViewTextBoxColumn1, Me.Option1DataGridViewTextBoxColumn, Me.Option2DataGridViewTextBoxColumn, Me.ConflictDataGridViewCheckBoxColumn})
        Me.DataGridView2.DataMember = "Table1"
        Me.DataGridView2.DataSource = Me.DataSet1
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.OldLace
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView2.EnableHeadersVisualStyles = False
        Me.DataGridView2.GridColor = System.Drawing.Color.Black
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView2.RowHeadersVisible = False
        '
        'IDDataGridViewTextBoxColumn1
        '
        Me.IDDataGridViewTextBoxColumn1.DataPropertyName = "ID"
        resources.ApplyResources(Me.IDDataGridViewTextBoxColumn1, "IDDataGridViewTextBoxColumn1")
        Me.IDDataGridViewTextBoxColumn1.Name = "IDDataGridViewTextBoxColumn1"
        Me.IDDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'PercepDataGridViewTextBoxColumn1
        '
        Me.PercepDataGridViewTextBoxColumn1.DataPropertyName = "Percep"
        resources.ApplyResources(Me.PercepDataGridViewTextBoxColumn1, "PercepDataGridViewTextBoxColumn1")
        Me.PercepDataGridViewTextBoxColumn1.Name = "PercepDataGridViewTextBoxColumn1"
        Me.PercepDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'Option1DataGridViewTextBoxColumn
        '
        Me.Option1DataGridViewTextBoxColumn.DataPropertyName = "Option1"
        resources.ApplyResources(Me.Option1DataGridViewTextBoxColumn, "Option1DataGridViewTextBoxColumn")
        Me.Option1DataGridViewTextBoxColumn.Name = "Option1DataGridViewTextBoxColumn"
        '
        'Option2DataGridViewTextBoxColumn
        '
        Me.Option2DataGridViewTextBoxColumn.DataPropertyName = "Option2"
        resources.ApplyResources(Me.Option2DataGridViewTextBoxColumn, "Option2DataGridViewTextBoxColumn")
        Me.Option2DataGridViewTextBoxColumn.Name = "Option2DataGridViewTextBoxColumn"
        '
        'ConflictDataGridViewCheckBoxColumn
        '
        Me.ConflictDataGridViewCheckBoxColumn.DataPropertyName = "Conflict"
        resources.ApplyResources(Me.ConflictDataGridViewCheckBoxColumn, "ConflictDataGridViewCheckBoxColumn")
        Me.ConflictDataGridViewCheckBoxColumn.Name = "ConflictDataGridViewCheckBoxColumn"
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToResizeRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Lavender
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.Lavender
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView4.AutoGenerateColumns = False
        Me.DataGridView4.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.DataGridView4, "DataGridView4")
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.DataGridView4.DataMember = "Table1"
        Me.DataGridView4.DataSource = Me.DataSet1
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView4.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridView4.EnableHeadersVisualStyles = False
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Percep"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'AlphaGradientPanel1
        '
        Me.AlphaGradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel1.Border = True
        Me.AlphaGradientPanel1.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel1.Colors.Add(Me.ColorWithAlpha1)
        Me.AlphaGradientPanel1.Colors.Add(Me.ColorWithAlpha2)
        Me.AlphaGradientPanel1.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel1.Controls.Add(Me.PnlInput)
        Me.AlphaGradientPanel1.Controls.Add(Me.PnlLead)
        Me.AlphaGradientPanel1.Controls.Add(Me.PnlMap)
        Me.AlphaGradientPanel1.Controls.Add(Me.PnlHome)
        Me.AlphaGradientPanel1.Controls.Add(Me.AlphaGradientPanel3)
        Me.AlphaGradientPanel1.Controls.Add(Me.AlphaGradientPanel2)
        Me.AlphaGradientPanel1.Controls.Add(Me.MenuStrip1)
        Me.AlphaGradientPanel1.Controls.Add(Me.PnlAnalysis)
        Me.AlphaGradientPanel1.Controls.Add(Me.PnlStrategy)
        Me.AlphaGradientPanel1.CornerRadius = 20
        Me.AlphaGradientPanel1.Corners = CType(15, BlueActivity.Controls.Corner)
        resources.ApplyResources(Me.AlphaGradientPanel1, "AlphaGradientPanel1")
        Me.AlphaGradientPanel1.Gradient = True
        Me.AlphaGradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel1.GradientOffset = 1.0!
        Me.AlphaGradientPanel1.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel1.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel1.Grayscale = False
        Me.AlphaGradientPanel1.Image = Nothing
        Me.AlphaGradientPanel1.ImageAlpha = 75
        Me.AlphaGradientPanel1.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel1.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel1.ImageSize = New System.Drawing.Size(48, 48)
        Me.AlphaGradientPanel1.Name = "AlphaGradientPanel1"
        Me.AlphaGradientPanel1.Rounded = False
        '
        'ColorWithAlpha1
        '
        Me.ColorWithAlpha1.Alpha = 255
        Me.ColorWithAlpha1.Color = System.Drawing.Color.FloralWhite
        Me.ColorWithAlpha1.Parent = Me.AlphaGradientPanel6
        '
        'ColorWithAlpha2
        '
        Me.ColorWithAlpha2.Alpha = 255
        Me.ColorWithAlpha2.Color = System.Drawing.Color.FloralWhite
        Me.ColorWithAlpha2.Parent = Me.AlphaGradientPanel6
        '
        'PnlInput
        '
        resources.ApplyResources(Me.PnlInput, "PnlInput")
        Me.PnlInput.BackColor = System.Drawing.Color.Transparent
        Me.PnlInput.Border = True
        Me.PnlInput.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.PnlInput.Colors.Add(Me.ColorWithAlpha16)
        Me.PnlInput.Colors.Add(Me.ColorWithAlpha17)
        Me.PnlInput.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.PnlInput.Controls.Add(Me.Panel2)
        Me.PnlInput.Controls.Add(Me.AlphaGradientPanel10)
        Me.PnlInput.CornerRadius = 20
        Me.PnlInput.Corners = CType(12, BlueActivity.Controls.Corner)
        Me.PnlInput.Gradient = True
        Me.PnlInput.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.PnlInput.GradientOffset = 1.0!
        Me.PnlInput.GradientSize = New System.Drawing.Size(0, 0)
        Me.PnlInput.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.PnlInput.Grayscale = False
        Me.PnlInput.Image = Nothing
        Me.PnlInput.ImageAlpha = 75
        Me.PnlInput.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.PnlInput.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.PnlInput.ImageSize = New System.Drawing.Size(48, 48)
        Me.PnlInput.Name = "PnlInput"
        Me.PnlInput.Rounded = True
        '
        'ColorWithAlpha16
        '
        Me.ColorWithAlpha16.Alpha = 255
        Me.ColorWithAlpha16.Color = System.Drawing.Color.White
        Me.ColorWithAlpha16.Parent = Me.PnlStrategy
        '
        'PnlAnalysis
        '
        resources.ApplyResources(Me.PnlAnalysis, "PnlAnalysis")
        Me.PnlAnalysis.BackColor = System.Drawing.Color.Transparent
        Me.PnlAnalysis.Border = True
        Me.PnlAnalysis.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.PnlAnalysis.Colors.Add(Me.ColorWithAlpha16)
        Me.PnlAnalysis.Colors.Add(Me.ColorWithAlpha17)
        Me.PnlAnalysis.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.PnlAnalysis.Controls.Add(Me.GroupBox3)
        Me.PnlAnalysis.Controls.Add(Me.GroupBox2)
        Me.PnlAnalysis.Controls.Add(Me.GroupBox1)
        Me.PnlAnalysis.Controls.Add(Me.txtNodes)
        Me.PnlAnalysis.Controls.Add(Me.Label10)
        Me.PnlAnalysis.Controls.Add(Me.AlphaGradientPanel13)
        Me.PnlAnalysis.CornerRadius = 20
        Me.PnlAnalysis.Corners = CType(12, BlueActivity.Controls.Corner)
        Me.PnlAnalysis.Gradient = True
        Me.PnlAnalysis.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.PnlAnalysis.GradientOffset = 1.0!
        Me.PnlAnalysis.GradientSize = New System.Drawing.Size(0, 0)
        Me.PnlAnalysis.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.PnlAnalysis.Grayscale = False
        Me.PnlAnalysis.Image = Nothing
        Me.PnlAnalysis.ImageAlpha = 75
        Me.PnlAnalysis.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.PnlAnalysis.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.PnlAnalysis.ImageSize = New System.Drawing.Size(48, 48)
        Me.PnlAnalysis.Name = "PnlAnalysis"
        Me.PnlAnalysis.Rounded = True
        '
        'ColorWithAlpha17
        '
        Me.ColorWithAlpha17.Alpha = 255
        Me.ColorWithAlpha17.Color = System.Drawing.Color.Cornsilk
        Me.ColorWithAlpha17.Parent = Me.PnlStrategy
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.AlphaGradientPanel18)
        Me.GroupBox3.Controls.Add(Me.txtConflict)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'AlphaGradientPanel18
        '
        Me.AlphaGradientPanel18.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel18.Border = True
        Me.AlphaGradientPanel18.BorderColor = System.Drawing.Color.Black
        Me.AlphaGradientPanel18.Colors.Add(Me.ColorWithAlpha22)
        Me.AlphaGradientPanel18.Colors.Add(Me.ColorWithAlpha23)
        Me.AlphaGradientPanel18.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel18.Controls.Add(Me.ListBox3)
        Me.AlphaGradientPanel18.CornerRadius = 8
        Me.AlphaGradientPanel18.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel18.Gradient = True
        Me.AlphaGradientPanel18.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel18.GradientOffset = 1.0!
        Me.AlphaGradientPanel18.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel18.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel18.Grayscale = False
        Me.AlphaGradientPanel18.Image = Nothing
        Me.AlphaGradientPanel18.ImageAlpha = 75
        Me.AlphaGradientPanel18.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel18.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel18.ImageSize = New System.Drawing.Size(48, 48)
        resources.ApplyResources(Me.AlphaGradientPanel18, "AlphaGradientPanel18")
        Me.AlphaGradientPanel18.Name = "AlphaGradientPanel18"
        Me.AlphaGradientPanel18.Rounded = True
        '
        'ColorWithAlpha22
        '
        Me.ColorWithAlpha22.Alpha = 255
        Me.ColorWithAlpha22.Color = System.Drawing.Color.WhiteSmoke
        Me.ColorWithAlpha22.Parent = Me.AlphaGradientPanel17
        '
        'AlphaGradientPanel16
        '
        Me.AlphaGradientPanel16.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel16.Border = True
        Me.AlphaGradientPanel16.BorderColor = System.Drawing.Color.Black
        Me.AlphaGradientPanel16.Colors.Add(Me.ColorWithAlpha22)
        Me.AlphaGradientPanel16.Colors.Add(Me.ColorWithAlpha23)
        Me.AlphaGradientPanel16.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel16.Controls.Add(Me.Listbox1)
        Me.AlphaGradientPanel16.CornerRadius = 8
        Me.AlphaGradientPanel16.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel16.Gradient = True
        Me.AlphaGradientPanel16.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel16.GradientOffset = 1.0!
        Me.AlphaGradientPanel16.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel16.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel16.Grayscale = False
        Me.AlphaGradientPanel16.Image = Nothing
        Me.AlphaGradientPanel16.ImageAlpha = 75
        Me.AlphaGradientPanel16.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel16.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel16.ImageSize = New System.Drawing.Size(48, 48)
        resources.ApplyResources(Me.AlphaGradientPanel16, "AlphaGradientPanel16")
        Me.AlphaGradientPanel16.Name = "AlphaGradientPanel16"
        Me.AlphaGradientPanel16.Rounded = True
        '
        'ColorWithAlpha23
        '
        Me.ColorWithAlpha23.Alpha = 255
        Me.ColorWithAlpha23.Color = System.Drawing.Color.WhiteSmoke
        Me.ColorWithAlpha23.Parent = Me.AlphaGradientPanel17
        '
        'Listbox1
        '
        Me.Listbox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Listbox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.Listbox1, "Listbox1")
        Me.Listbox1.ForeColor = System.Drawing.Color.Navy
        Me.Listbox1.FormattingEnabled = True
        Me.Listbox1.Name = "Listbox1"
        '
        'ListBox3
        '
        Me.ListBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.ListBox3, "ListBox3")
        Me.ListBox3.ForeColor = System.Drawing.Color.Navy
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Name = "ListBox3"
        '
        'txtConflict
        '
        Me.txtConflict.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConflict.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtConflict, "txtConflict")
        Me.txtConflict.ForeColor = System.Drawing.Color.Navy
        Me.txtConflict.Name = "txtConflict"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.AlphaGradientPanel17)
        Me.GroupBox2.Controls.Add(Me.txtLoop)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'AlphaGradientPanel17
        '
        Me.AlphaGradientPanel17.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel17.Border = True
        Me.AlphaGradientPanel17.BorderColor = System.Drawing.Color.Black
        Me.AlphaGradientPanel17.Colors.Add(Me.ColorWithAlpha22)
        Me.AlphaGradientPanel17.Colors.Add(Me.ColorWithAlpha23)
        Me.AlphaGradientPanel17.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel17.Controls.Add(Me.ListBox2)
        Me.AlphaGradientPanel17.CornerRadius = 8
        Me.AlphaGradientPanel17.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel17.Gradient = True
        Me.AlphaGradientPanel17.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel17.GradientOffset = 1.0!
        Me.AlphaGradientPanel17.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel17.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel17.Grayscale = False
        Me.AlphaGradientPanel17.Image = Nothing
        Me.AlphaGradientPanel17.ImageAlpha = 75
        Me.AlphaGradientPanel17.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel17.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel17.ImageSize = New System.Drawing.Size(48, 48)
        resources.ApplyResources(Me.AlphaGradientPanel17, "AlphaGradientPanel17")
        Me.AlphaGradientPanel17.Name = "AlphaGradientPanel17"
        Me.AlphaGradientPanel17.Rounded = True
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.ForeColor = System.Drawing.Color.Navy
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Name = "ListBox2"
        '
        'txtLoop
        '
        Me.txtLoop.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLoop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtLoop, "txtLoop")
        Me.txtLoop.ForeColor = System.Drawing.Color.Navy
        Me.txtLoop.Name = "txtLoop"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.AlphaGradientPanel16)
        Me.GroupBox1.Controls.Add(Me.txtCollect)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'txtCollect
        '
        Me.txtCollect.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCollect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtCollect, "txtCollect")
        Me.txtCollect.ForeColor = System.Drawing.Color.Navy
        Me.txtCollect.Name = "txtCollect"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'txtNodes
        '
        Me.txtNodes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNodes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtNodes, "txtNodes")
        Me.txtNodes.ForeColor = System.Drawing.Color.Navy
        Me.txtNodes.Name = "txtNodes"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'AlphaGradientPanel13
        '
        resources.ApplyResources(Me.AlphaGradientPanel13, "AlphaGradientPanel13")
        Me.AlphaGradientPanel13.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel13.Border = True
        Me.AlphaGradientPanel13.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel13.Colors.Add(Me.ColorWithAlpha12)
        Me.AlphaGradientPanel13.Colors.Add(Me.ColorWithAlpha13)
        Me.AlphaGradientPanel13.Colors.Add(Me.ColorWithAlpha27)
        Me.AlphaGradientPanel13.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel13.Controls.Add(Me.Label8)
        Me.AlphaGradientPanel13.CornerRadius = 8
        Me.AlphaGradientPanel13.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel13.ForeColor = System.Drawing.Color.Black
        Me.AlphaGradientPanel13.Gradient = True
        Me.AlphaGradientPanel13.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel13.GradientOffset = 1.0!
        Me.AlphaGradientPanel13.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel13.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel13.Grayscale = False
        Me.AlphaGradientPanel13.Image = Nothing
        Me.AlphaGradientPanel13.ImageAlpha = 75
        Me.AlphaGradientPanel13.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel13.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel13.ImageSize = New System.Drawing.Size(48, 48)
        Me.AlphaGradientPanel13.Name = "AlphaGradientPanel13"
        Me.AlphaGradientPanel13.Rounded = True
        '
        'ColorWithAlpha12
        '
        Me.ColorWithAlpha12.Alpha = 255
        Me.ColorWithAlpha12.Color = System.Drawing.Color.SaddleBrown
        Me.ColorWithAlpha12.Parent = Me.AlphaGradientPanel15
        '
        'ColorWithAlpha13
        '
        Me.ColorWithAlpha13.Alpha = 255
        Me.ColorWithAlpha13.Color = System.Drawing.Color.SaddleBrown
        Me.ColorWithAlpha13.Parent = Me.AlphaGradientPanel15
        '
        'ColorWithAlpha27
        '
        Me.ColorWithAlpha27.Alpha = 255
        Me.ColorWithAlpha27.Color = System.Drawing.Color.PeachPuff
        Me.ColorWithAlpha27.Parent = Me.AlphaGradientPanel13
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.DataGridView1)
        Me.Panel2.Name = "Panel2"
        '
        'DataGridView1
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FloralWhite
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.AntiqueWhite
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.PercepDataGridViewTextBoxColumn})
        Me.DataGridView1.DataMember = "Table1"
        Me.DataGridView1.DataSource = Me.DataSet1
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.OldLace
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.GridColor = System.Drawing.Color.Black
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.OldLace
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.SaddleBrown
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.OldLace
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle16
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        resources.ApplyResources(Me.IDDataGridViewTextBoxColumn, "IDDataGridViewTextBoxColumn")
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PercepDataGridViewTextBoxColumn
        '
        Me.PercepDataGridViewTextBoxColumn.DataPropertyName = "Percep"
        resources.ApplyResources(Me.PercepDataGridViewTextBoxColumn, "PercepDataGridViewTextBoxColumn")
        Me.PercepDataGridViewTextBoxColumn.Name = "PercepDataGridViewTextBoxColumn"
        '
        'AlphaGradientPanel10
        '
        resources.ApplyResources(Me.AlphaGradientPanel10, "AlphaGradientPanel10")
        Me.AlphaGradientPanel10.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel10.Border = True
        Me.AlphaGradientPanel10.BorderColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel10.Colors.Add(Me.ColorWithAlpha12)
        Me.AlphaGradientPanel10.Colors.Add(Me.ColorWithAlpha13)
        Me.AlphaGradientPanel10.Colors.Add(Me.ColorWithAlpha24)
        Me.AlphaGradientPanel10.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel10.Controls.Add(Me.Label5)
        Me.AlphaGradientPanel10.CornerRadius = 8
        Me.AlphaGradientPanel10.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel10.ForeColor = System.Drawing.Color.Black
        Me.AlphaGradientPanel10.Gradient = True
        Me.AlphaGradientPanel10.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel10.GradientOffset = 1.0!
        Me.AlphaGradientPanel10.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel10.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel10.Grayscale = False
        Me.AlphaGradientPanel10.Image = Nothing
        Me.AlphaGradientPanel10.ImageAlpha = 75
        Me.AlphaGradientPanel10.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel10.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel10.ImageSize = New System.Drawing.Size(48, 48)
        Me.AlphaGradientPanel10.Name = "AlphaGradientPanel10"
        Me.AlphaGradientPanel10.Rounded = True
        '
        'ColorWithAlpha24
        '
        Me.ColorWithAlpha24.Alpha = 255
        Me.ColorWithAlpha24.Color = System.Drawing.Color.PeachPuff
        Me.ColorWithAlpha24.Parent = Me.AlphaGradientPanel10
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'PnlLead
        '
        resources.ApplyResources(Me.PnlLead, "PnlLead")
        Me.PnlLead.BackColor = System.Drawing.Color.Transparent
        Me.PnlLead.Border = True
        Me.PnlLead.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.PnlLead.Colors.Add(Me.ColorWithAlpha16)
        Me.PnlLead.Colors.Add(Me.ColorWithAlpha17)
        Me.PnlLead.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.PnlLead.Controls.Add(Me.Panel3)
        Me.PnlLead.Controls.Add(Me.AlphaGradientPanel12)
        Me.PnlLead.CornerRadius = 20
        Me.PnlLead.Corners = CType(12, BlueActivity.Controls.Corner)
        Me.PnlLead.Gradient = True
        Me.PnlLead.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.PnlLead.GradientOffset = 1.0!
        Me.PnlLead.GradientSize = New System.Drawing.Size(0, 0)
        Me.PnlLead.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.PnlLead.Grayscale = False
        Me.PnlLead.Image = Nothing
        Me.PnlLead.ImageAlpha = 75
        Me.PnlLead.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.PnlLead.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.PnlLead.ImageSize = New System.Drawing.Size(48, 48)
        Me.PnlLead.Name = "PnlLead"
        Me.PnlLead.Rounded = True
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Controls.Add(Me.SplitContainer1)
        Me.Panel3.Name = "Panel3"
        '
        'AlphaGradientPanel12
        '
        resources.ApplyResources(Me.AlphaGradientPanel12, "AlphaGradientPanel12")
        Me.AlphaGradientPanel12.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel12.Border = True
        Me.AlphaGradientPanel12.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel12.Colors.Add(Me.ColorWithAlpha12)
        Me.AlphaGradientPanel12.Colors.Add(Me.ColorWithAlpha13)
        Me.AlphaGradientPanel12.Colors.Add(Me.ColorWithAlpha26)
        Me.AlphaGradientPanel12.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel12.Controls.Add(Me.GlassButton1)
        Me.AlphaGradientPanel12.Controls.Add(Me.GlassButton2)
        Me.AlphaGradientPanel12.Controls.Add(Me.Label6)
        Me.AlphaGradientPanel12.CornerRadius = 8
        Me.AlphaGradientPanel12.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel12.ForeColor = System.Drawing.Color.Black
        Me.AlphaGradientPanel12.Gradient = True
        Me.AlphaGradientPanel12.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel12.GradientOffset = 1.0!
        Me.AlphaGradientPanel12.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel12.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel12.Grayscale = False
        Me.AlphaGradientPanel12.Image = Nothing
        Me.AlphaGradientPanel12.ImageAlpha = 75
        Me.AlphaGradientPanel12.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel12.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel12.ImageSize = New System.Drawing.Size(48, 48)
        Me.AlphaGradientPanel12.Name = "AlphaGradientPanel12"
        Me.AlphaGradientPanel12.Rounded = True
        '
        'ColorWithAlpha26
        '
        Me.ColorWithAlpha26.Alpha = 255
        Me.ColorWithAlpha26.Color = System.Drawing.Color.PeachPuff
        Me.ColorWithAlpha26.Parent = Me.AlphaGradientPanel12
        '
        'GlassButton1
        '
        Me.GlassButton1.CornerRadius = 8
        Me.GlassButton1.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.GlassButton1, "GlassButton1")
        Me.GlassButton1.GlowColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GlassButton1.InnerBorderColor = System.Drawing.Color.Transparent
        Me.GlassButton1.Name = "GlassButton1"
        Me.GlassButton1.OuterBorderColor = System.Drawing.Color.Transparent
        '
        'GlassButton2
        '
        Me.GlassButton2.CornerRadius = 8
        Me.GlassButton2.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.GlassButton2, "GlassButton2")
        Me.GlassButton2.GlowColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GlassButton2.InnerBorderColor = System.Drawing.Color.Transparent
        Me.GlassButton2.Name = "GlassButton2"
        Me.GlassButton2.OuterBorderColor = System.Drawing.Color.Transparent
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        '
        'PnlMap
        '
        resources.ApplyResources(Me.PnlMap, "PnlMap")
        Me.PnlMap.BackColor = System.Drawing.Color.Transparent
        Me.PnlMap.Border = True
        Me.PnlMap.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.PnlMap.Colors.Add(Me.ColorWithAlpha16)
        Me.PnlMap.Colors.Add(Me.ColorWithAlpha17)
        Me.PnlMap.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.PnlMap.Controls.Add(Me.Panel4)
        Me.PnlMap.Controls.Add(Me.AlphaGradientPanel9)
        Me.PnlMap.CornerRadius = 20
        Me.PnlMap.Corners = CType(12, BlueActivity.Controls.Corner)
        Me.PnlMap.Gradient = True
        Me.PnlMap.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.PnlMap.GradientOffset = 1.0!
        Me.PnlMap.GradientSize = New System.Drawing.Size(0, 0)
        Me.PnlMap.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.PnlMap.Grayscale = False
        Me.PnlMap.Image = Nothing
        Me.PnlMap.ImageAlpha = 75
        Me.PnlMap.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.PnlMap.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.PnlMap.ImageSize = New System.Drawing.Size(48, 48)
        Me.PnlMap.Name = "PnlMap"
        Me.PnlMap.Rounded = True
        '
        'Panel4
        '
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.pnlLegend)
        Me.Panel4.Controls.Add(Me.btnLegend)
        Me.Panel4.Controls.Add(Me.btnResize)
        Me.Panel4.Controls.Add(Me.WebBrowser1)
        Me.Panel4.Name = "Panel4"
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
        Me.ToolTip1.SetToolTip(Me.btnLegend, resources.GetString("btnLegend.ToolTip"))
        Me.btnLegend.UseVisualStyleBackColor = False
        '
        'btnResize
        '
        resources.ApplyResources(Me.btnResize, "btnResize")
        Me.btnResize.BackColor = System.Drawing.Color.White
        Me.btnResize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResize.FlatAppearance.BorderSize = 0
        Me.btnResize.ImageList = Me.ImageList2
        Me.btnResize.Name = "btnResize"
        Me.ToolTip1.SetToolTip(Me.btnResize, resources.GetString("btnResize.ToolTip"))
        Me.btnResize.UseVisualStyleBackColor = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "home_64_h.ico")
        Me.ImageList2.Images.SetKeyName(1, "Activity-Monitor-System-Monitor-or-Task-Manager-128x128.png")
        Me.ImageList2.Images.SetKeyName(2, "Presentation-Software-128x128.png")
        Me.ImageList2.Images.SetKeyName(3, "Propeller.ico")
        Me.ImageList2.Images.SetKeyName(4, "Rich-Text-Editor-128x128.png")
        Me.ImageList2.Images.SetKeyName(5, "Task-List-128x128.png")
        Me.ImageList2.Images.SetKeyName(6, "view_64_h.png")
        Me.ImageList2.Images.SetKeyName(7, "Globe.ico")
        '
        'WebBrowser1
        '
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        '
        'AlphaGradientPanel9
        '
        resources.ApplyResources(Me.AlphaGradientPanel9, "AlphaGradientPanel9")
        Me.AlphaGradientPanel9.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel9.Border = True
        Me.AlphaGradientPanel9.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel9.Colors.Add(Me.ColorWithAlpha12)
        Me.AlphaGradientPanel9.Colors.Add(Me.ColorWithAlpha13)
        Me.AlphaGradientPanel9.Colors.Add(Me.ColorWithAlpha29)
        Me.AlphaGradientPanel9.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel9.Controls.Add(Me.CheckBox1)
        Me.AlphaGradientPanel9.Controls.Add(Me.RadioButton2)
        Me.AlphaGradientPanel9.Controls.Add(Me.RadioButton1)
        Me.AlphaGradientPanel9.Controls.Add(Me.Label7)
        Me.AlphaGradientPanel9.CornerRadius = 8
        Me.AlphaGradientPanel9.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel9.ForeColor = System.Drawing.Color.White
        Me.AlphaGradientPanel9.Gradient = True
        Me.AlphaGradientPanel9.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel9.GradientOffset = 1.0!
        Me.AlphaGradientPanel9.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel9.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel9.Grayscale = False
        Me.AlphaGradientPanel9.Image = Nothing
        Me.AlphaGradientPanel9.ImageAlpha = 75
        Me.AlphaGradientPanel9.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel9.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel9.ImageSize = New System.Drawing.Size(48, 48)
        Me.AlphaGradientPanel9.Name = "AlphaGradientPanel9"
        Me.AlphaGradientPanel9.Rounded = True
        '
        'ColorWithAlpha29
        '
        Me.ColorWithAlpha29.Alpha = 255
        Me.ColorWithAlpha29.Color = System.Drawing.Color.PeachPuff
        Me.ColorWithAlpha29.Parent = Me.AlphaGradientPanel9
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'PnlHome
        '
        resources.ApplyResources(Me.PnlHome, "PnlHome")
        Me.PnlHome.BackColor = System.Drawing.Color.Transparent
        Me.PnlHome.Border = True
        Me.PnlHome.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.PnlHome.Colors.Add(Me.ColorWithAlpha16)
        Me.PnlHome.Colors.Add(Me.ColorWithAlpha17)
        Me.PnlHome.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.PnlHome.Controls.Add(Me.Panel5)
        Me.PnlHome.Controls.Add(Me.AlphaGradientPanel8)
        Me.PnlHome.CornerRadius = 20
        Me.PnlHome.Corners = CType(12, BlueActivity.Controls.Corner)
        Me.PnlHome.Gradient = True
        Me.PnlHome.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.PnlHome.GradientOffset = 1.0!
        Me.PnlHome.GradientSize = New System.Drawing.Size(0, 0)
        Me.PnlHome.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.PnlHome.Grayscale = False
        Me.PnlHome.Image = Nothing
        Me.PnlHome.ImageAlpha = 75
        Me.PnlHome.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.PnlHome.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.PnlHome.ImageSize = New System.Drawing.Size(48, 48)
        Me.PnlHome.Name = "PnlHome"
        Me.PnlHome.Rounded = True
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.BackColor = System.Drawing.Color.Black
        Me.Panel5.Controls.Add(Me.logoShock)
        Me.Panel5.Name = "Panel5"
        '
        'logoShock
        '
        resources.ApplyResources(Me.logoShock, "logoShock")
        Me.logoShock.Name = "logoShock"
        Me.logoShock.OcxState = CType(resources.GetObject("logoShock.OcxState"), System.Windows.Forms.AxHost.State)
        Me.logoShock.UseWaitCursor = True
        '
        'AlphaGradientPanel8
        '
        resources.ApplyResources(Me.AlphaGradientPanel8, "AlphaGradientPanel8")
        Me.AlphaGradientPanel8.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel8.Border = True
        Me.AlphaGradientPanel8.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel8.Colors.Add(Me.ColorWithAlpha12)
        Me.AlphaGradientPanel8.Colors.Add(Me.ColorWithAlpha13)
        Me.AlphaGradientPanel8.Colors.Add(Me.ColorWithAlpha28)
        Me.AlphaGradientPanel8.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel8.Controls.Add(Me.Label4)
        Me.AlphaGradientPanel8.CornerRadius = 8
        Me.AlphaGradientPanel8.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel8.ForeColor = System.Drawing.Color.Black
        Me.AlphaGradientPanel8.Gradient = True
        Me.AlphaGradientPanel8.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel8.GradientOffset = 1.0!
        Me.AlphaGradientPanel8.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel8.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel8.Grayscale = False
        Me.AlphaGradientPanel8.Image = Nothing
        Me.AlphaGradientPanel8.ImageAlpha = 75
        Me.AlphaGradientPanel8.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel8.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel8.ImageSize = New System.Drawing.Size(48, 48)
        Me.AlphaGradientPanel8.Name = "AlphaGradientPanel8"
        Me.AlphaGradientPanel8.Rounded = True
        '
        'ColorWithAlpha28
        '
        Me.ColorWithAlpha28.Alpha = 255
        Me.ColorWithAlpha28.Color = System.Drawing.Color.PeachPuff
        Me.ColorWithAlpha28.Parent = Me.AlphaGradientPanel8
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'AlphaGradientPanel3
        '
        resources.ApplyResources(Me.AlphaGradientPanel3, "AlphaGradientPanel3")
        Me.AlphaGradientPanel3.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel3.Border = True
        Me.AlphaGradientPanel3.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel3.Colors.Add(Me.ColorWithAlpha14)
        Me.AlphaGradientPanel3.Colors.Add(Me.ColorWithAlpha15)
        Me.AlphaGradientPanel3.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel3.Controls.Add(Me.AlphaGradientPanel7)
        Me.AlphaGradientPanel3.Controls.Add(Me.btnStrategy)
        Me.AlphaGradientPanel3.Controls.Add(Me.btnAnalysis)
        Me.AlphaGradientPanel3.Controls.Add(Me.btnMap)
        Me.AlphaGradientPanel3.Controls.Add(Me.btnLeads)
        Me.AlphaGradientPanel3.Controls.Add(Me.btnInput)
        Me.AlphaGradientPanel3.Controls.Add(Me.btnHome)
        Me.AlphaGradientPanel3.CornerRadius = 20
        Me.AlphaGradientPanel3.Corners = CType(12, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel3.Gradient = True
        Me.AlphaGradientPanel3.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.AlphaGradientPanel3.GradientOffset = 1.0!
        Me.AlphaGradientPanel3.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel3.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel3.Grayscale = False
        Me.AlphaGradientPanel3.Image = Nothing
        Me.AlphaGradientPanel3.ImageAlpha = 75
        Me.AlphaGradientPanel3.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel3.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel3.ImageSize = New System.Drawing.Size(48, 48)
        Me.AlphaGradientPanel3.Name = "AlphaGradientPanel3"
        Me.AlphaGradientPanel3.Rounded = True
        '
        'ColorWithAlpha14
        '
        Me.ColorWithAlpha14.Alpha = 255
        Me.ColorWithAlpha14.Color = System.Drawing.Color.Cornsilk
        Me.ColorWithAlpha14.Parent = Me.AlphaGradientPanel3
        '
        'ColorWithAlpha15
        '
        Me.ColorWithAlpha15.Alpha = 255
        Me.ColorWithAlpha15.Color = System.Drawing.Color.White
        Me.ColorWithAlpha15.Parent = Me.AlphaGradientPanel3
        '
        'AlphaGradientPanel7
        '
        Me.AlphaGradientPanel7.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel7.Border = True
        Me.AlphaGradientPanel7.BorderColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel7.Colors.Add(Me.ColorWithAlpha10)
        Me.AlphaGradientPanel7.Colors.Add(Me.ColorWithAlpha11)
        Me.AlphaGradientPanel7.Colors.Add(Me.ColorWithAlpha25)
        Me.AlphaGradientPanel7.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel7.Controls.Add(Me.Label1)
        Me.AlphaGradientPanel7.CornerRadius = 8
        Me.AlphaGradientPanel7.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel7.Gradient = True
        Me.AlphaGradientPanel7.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel7.GradientOffset = 1.0!
        Me.AlphaGradientPanel7.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel7.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel7.Grayscale = False
        Me.AlphaGradientPanel7.Image = Nothing
        Me.AlphaGradientPanel7.ImageAlpha = 75
        Me.AlphaGradientPanel7.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel7.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel7.ImageSize = New System.Drawing.Size(48, 48)
        resources.ApplyResources(Me.AlphaGradientPanel7, "AlphaGradientPanel7")
        Me.AlphaGradientPanel7.Name = "AlphaGradientPanel7"
        Me.AlphaGradientPanel7.Rounded = True
        '
        'ColorWithAlpha10
        '
        Me.ColorWithAlpha10.Alpha = 255
        Me.ColorWithAlpha10.Color = System.Drawing.Color.SaddleBrown
        Me.ColorWithAlpha10.Parent = Me.AlphaGradientPanel7
        '
        'ColorWithAlpha11
        '
        Me.ColorWithAlpha11.Alpha = 255
        Me.ColorWithAlpha11.Color = System.Drawing.Color.SaddleBrown
        Me.ColorWithAlpha11.Parent = Me.AlphaGradientPanel7
        '
        'ColorWithAlpha25
        '
        Me.ColorWithAlpha25.Alpha = 255
        Me.ColorWithAlpha25.Color = System.Drawing.Color.PeachPuff
        Me.ColorWithAlpha25.Parent = Me.AlphaGradientPanel7
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'btnStrategy
        '
        Me.btnStrategy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStrategy.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnStrategy, "btnStrategy")
        Me.btnStrategy.ForeColor = System.Drawing.Color.Maroon
        Me.btnStrategy.ImageList = Me.ImageList2
        Me.btnStrategy.Name = "btnStrategy"
        Me.btnStrategy.UseVisualStyleBackColor = True
        '
        'btnAnalysis
        '
        Me.btnAnalysis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnalysis.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnAnalysis, "btnAnalysis")
        Me.btnAnalysis.ForeColor = System.Drawing.Color.Maroon
        Me.btnAnalysis.ImageList = Me.ImageList2
        Me.btnAnalysis.Name = "btnAnalysis"
        Me.btnAnalysis.UseVisualStyleBackColor = True
        '
        'btnMap
        '
        Me.btnMap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMap.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnMap, "btnMap")
        Me.btnMap.ForeColor = System.Drawing.Color.Maroon
        Me.btnMap.ImageList = Me.ImageList2
        Me.btnMap.Name = "btnMap"
        Me.btnMap.UseVisualStyleBackColor = True
        '
        'btnLeads
        '
        Me.btnLeads.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLeads.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnLeads, "btnLeads")
        Me.btnLeads.ForeColor = System.Drawing.Color.Maroon
        Me.btnLeads.ImageList = Me.ImageList2
        Me.btnLeads.Name = "btnLeads"
        Me.btnLeads.UseVisualStyleBackColor = True
        '
        'btnInput
        '
        Me.btnInput.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInput.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnInput, "btnInput")
        Me.btnInput.ForeColor = System.Drawing.Color.Maroon
        Me.btnInput.ImageList = Me.ImageList2
        Me.btnInput.Name = "btnInput"
        Me.btnInput.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHome.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnHome, "btnHome")
        Me.btnHome.ForeColor = System.Drawing.Color.Maroon
        Me.btnHome.ImageList = Me.ImageList2
        Me.btnHome.Name = "btnHome"
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'AlphaGradientPanel2
        '
        resources.ApplyResources(Me.AlphaGradientPanel2, "AlphaGradientPanel2")
        Me.AlphaGradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel2.Border = True
        Me.AlphaGradientPanel2.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel2.Colors.Add(Me.ColorWithAlpha3)
        Me.AlphaGradientPanel2.Colors.Add(Me.ColorWithAlpha4)
        Me.AlphaGradientPanel2.Colors.Add(Me.ColorWithAlpha5)
        Me.AlphaGradientPanel2.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel2.Controls.Add(Me.AlphaGradientPanel6)
        Me.AlphaGradientPanel2.Controls.Add(Me.Label3)
        Me.AlphaGradientPanel2.Controls.Add(Me.AlphaGradientPanel5)
        Me.AlphaGradientPanel2.Controls.Add(Me.AlphaGradientPanel4)
        Me.AlphaGradientPanel2.Controls.Add(Me.btnNew)
        Me.AlphaGradientPanel2.Controls.Add(Me.btnOpen)
        Me.AlphaGradientPanel2.Controls.Add(Me.btnSave)
        Me.AlphaGradientPanel2.Controls.Add(Me.btnView)
        Me.AlphaGradientPanel2.Controls.Add(Me.btnPrint)
        Me.AlphaGradientPanel2.Controls.Add(Me.btnCapture)
        Me.AlphaGradientPanel2.CornerRadius = 10
        Me.AlphaGradientPanel2.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel2.Gradient = True
        Me.AlphaGradientPanel2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.AlphaGradientPanel2.GradientOffset = 1.0!
        Me.AlphaGradientPanel2.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel2.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel2.Grayscale = False
        Me.AlphaGradientPanel2.Image = Nothing
        Me.AlphaGradientPanel2.ImageAlpha = 75
        Me.AlphaGradientPanel2.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel2.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel2.ImageSize = New System.Drawing.Size(48, 48)
        Me.AlphaGradientPanel2.Name = "AlphaGradientPanel2"
        Me.AlphaGradientPanel2.Rounded = True
        '
        'ColorWithAlpha3
        '
        Me.ColorWithAlpha3.Alpha = 255
        Me.ColorWithAlpha3.Color = System.Drawing.Color.White
        Me.ColorWithAlpha3.Parent = Me.AlphaGradientPanel2
        '
        'ColorWithAlpha4
        '
        Me.ColorWithAlpha4.Alpha = 255
        Me.ColorWithAlpha4.Color = System.Drawing.Color.Gainsboro
        Me.ColorWithAlpha4.Parent = Me.AlphaGradientPanel2
        '
        'ColorWithAlpha5
        '
        Me.ColorWithAlpha5.Alpha = 255
        Me.ColorWithAlpha5.Color = System.Drawing.Color.Gainsboro
        Me.ColorWithAlpha5.Parent = Me.AlphaGradientPanel2
        '
        'AlphaGradientPanel6
        '
        resources.ApplyResources(Me.AlphaGradientPanel6, "AlphaGradientPanel6")
        Me.AlphaGradientPanel6.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel6.Border = True
        Me.AlphaGradientPanel6.BorderColor = System.Drawing.Color.Black
        Me.AlphaGradientPanel6.Colors.Add(Me.ColorWithAlpha1)
        Me.AlphaGradientPanel6.Colors.Add(Me.ColorWithAlpha2)
        Me.AlphaGradientPanel6.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel6.Controls.Add(Me.txttitle)
        Me.AlphaGradientPanel6.CornerRadius = 10
        Me.AlphaGradientPanel6.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel6.Gradient = True
        Me.AlphaGradientPanel6.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel6.GradientOffset = 1.0!
        Me.AlphaGradientPanel6.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel6.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel6.Grayscale = False
        Me.AlphaGradientPanel6.Image = Nothing
        Me.AlphaGradientPanel6.ImageAlpha = 75
        Me.AlphaGradientPanel6.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel6.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel6.ImageSize = New System.Drawing.Size(48, 48)
        Me.AlphaGradientPanel6.Name = "AlphaGradientPanel6"
        Me.AlphaGradientPanel6.Rounded = True
        '
        'txttitle
        '
        resources.ApplyResources(Me.txttitle, "txttitle")
        Me.txttitle.BackColor = System.Drawing.Color.FloralWhite
        Me.txttitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txttitle.ForeColor = System.Drawing.Color.Maroon
        Me.txttitle.Name = "txttitle"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'AlphaGradientPanel5
        '
        Me.AlphaGradientPanel5.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel5.Border = True
        Me.AlphaGradientPanel5.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel5.Colors.Add(Me.ColorWithAlpha8)
        Me.AlphaGradientPanel5.Colors.Add(Me.ColorWithAlpha9)
        Me.AlphaGradientPanel5.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel5.Controls.Add(Me.cmbShape)
        Me.AlphaGradientPanel5.Controls.Add(Me.cmbSize)
        Me.AlphaGradientPanel5.Controls.Add(Me.cmbFont)
        Me.AlphaGradientPanel5.CornerRadius = 8
        Me.AlphaGradientPanel5.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel5.Gradient = True
        Me.AlphaGradientPanel5.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel5.GradientOffset = 1.0!
        Me.AlphaGradientPanel5.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel5.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel5.Grayscale = False
        Me.AlphaGradientPanel5.Image = Nothing
        Me.AlphaGradientPanel5.ImageAlpha = 75
        Me.AlphaGradientPanel5.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel5.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel5.ImageSize = New System.Drawing.Size(48, 48)
        resources.ApplyResources(Me.AlphaGradientPanel5, "AlphaGradientPanel5")
        Me.AlphaGradientPanel5.Name = "AlphaGradientPanel5"
        Me.AlphaGradientPanel5.Rounded = True
        '
        'ColorWithAlpha8
        '
        Me.ColorWithAlpha8.Alpha = 255
        Me.ColorWithAlpha8.Color = System.Drawing.Color.WhiteSmoke
        Me.ColorWithAlpha8.Parent = Me.AlphaGradientPanel5
        '
        'ColorWithAlpha9
        '
        Me.ColorWithAlpha9.Alpha = 255
        Me.ColorWithAlpha9.Color = System.Drawing.Color.White
        Me.ColorWithAlpha9.Parent = Me.AlphaGradientPanel5
        '
        'cmbShape
        '
        Me.cmbShape.BackColor = System.Drawing.Color.Gainsboro
        resources.ApplyResources(Me.cmbShape, "cmbShape")
        Me.cmbShape.FormattingEnabled = True
        Me.cmbShape.Items.AddRange(New Object() {resources.GetString("cmbShape.Items"), resources.GetString("cmbShape.Items1"), resources.GetString("cmbShape.Items2"), resources.GetString("cmbShape.Items3"), resources.GetString("cmbShape.Items4"), resources.GetString("cmbShape.Items5")})
        Me.cmbShape.Name = "cmbShape"
        '
        'cmbSize
        '
        Me.cmbSize.BackColor = System.Drawing.Color.Gainsboro
        resources.ApplyResources(Me.cmbSize, "cmbSize")
        Me.cmbSize.FormattingEnabled = True
        Me.cmbSize.Items.AddRange(New Object() {resources.GetString("cmbSize.Items"), resources.GetString("cmbSize.Items1"), resources.GetString("cmbSize.Items2"), resources.GetString("cmbSize.Items3"), resources.GetString("cmbSize.Items4"), resources.GetString("cmbSize.Items5"), resources.GetString("cmbSize.Items6")})
        Me.cmbSize.Name = "cmbSize"
        '
        'cmbFont
        '
        Me.cmbFont.BackColor = System.Drawing.Color.Gainsboro
        resources.ApplyResources(Me.cmbFont, "cmbFont")
        Me.cmbFont.FormattingEnabled = True
        Me.cmbFont.Items.AddRange(New Object() {resources.GetString("cmbFont.Items"), resources.GetString("cmbFont.Items1"), resources.GetString("cmbFont.Items2"), resources.GetString("cmbFont.Items3"), resources.GetString("cmbFont.Items4"), resources.GetString("cmbFont.Items5"), resources.GetString("cmbFont.Items6"), resources.GetString("cmbFont.Items7")})
        Me.cmbFont.Name = "cmbFont"
        '
        'AlphaGradientPanel4
        '
        Me.AlphaGradientPanel4.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel4.Border = True
        Me.AlphaGradientPanel4.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel4.Colors.Add(Me.ColorWithAlpha6)
        Me.AlphaGradientPanel4.Colors.Add(Me.ColorWithAlpha7)
        Me.AlphaGradientPanel4.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel4.Controls.Add(Me.Label2)
        Me.AlphaGradientPanel4.CornerRadius = 8
        Me.AlphaGradientPanel4.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel4.Gradient = True
        Me.AlphaGradientPanel4.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel4.GradientOffset = 1.0!
        Me.AlphaGradientPanel4.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel4.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel4.Grayscale = False
        Me.AlphaGradientPanel4.Image = Nothing
        Me.AlphaGradientPanel4.ImageAlpha = 75
        Me.AlphaGradientPanel4.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel4.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel4.ImageSize = New System.Drawing.Size(48, 48)
        resources.ApplyResources(Me.AlphaGradientPanel4, "AlphaGradientPanel4")
        Me.AlphaGradientPanel4.Name = "AlphaGradientPanel4"
        Me.AlphaGradientPanel4.Rounded = True
        '
        'ColorWithAlpha6
        '
        Me.ColorWithAlpha6.Alpha = 255
        Me.ColorWithAlpha6.Color = System.Drawing.Color.WhiteSmoke
        Me.ColorWithAlpha6.Parent = Me.AlphaGradientPanel4
        '
        'ColorWithAlpha7
        '
        Me.ColorWithAlpha7.Alpha = 255
        Me.ColorWithAlpha7.Color = System.Drawing.Color.White
        Me.ColorWithAlpha7.Parent = Me.AlphaGradientPanel4
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'btnNew
        '
        Me.btnNew.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.btnNew.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnNew, "btnNew")
        Me.btnNew.ImageList = Me.ImageList1
        Me.btnNew.Name = "btnNew"
        Me.ToolTip1.SetToolTip(Me.btnNew, resources.GetString("btnNew.ToolTip"))
        Me.btnNew.UseVisualStyleBackColor = True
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
        'btnOpen
        '
        Me.btnOpen.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.btnOpen.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnOpen, "btnOpen")
        Me.btnOpen.ImageList = Me.ImageList1
        Me.btnOpen.Name = "btnOpen"
        Me.ToolTip1.SetToolTip(Me.btnOpen, resources.GetString("btnOpen.ToolTip"))
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.btnSave.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.ImageList = Me.ImageList1
        Me.btnSave.Name = "btnSave"
        Me.ToolTip1.SetToolTip(Me.btnSave, resources.GetString("btnSave.ToolTip"))
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnView
        '
        Me.btnView.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.btnView.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnView, "btnView")
        Me.btnView.ForeColor = System.Drawing.Color.Black
        Me.btnView.ImageList = Me.ImageList1
        Me.btnView.Name = "btnView"
        Me.ToolTip1.SetToolTip(Me.btnView, resources.GetString("btnView.ToolTip"))
        Me.btnView.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.btnPrint.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.ImageList = Me.ImageList1
        Me.btnPrint.Name = "btnPrint"
        Me.ToolTip1.SetToolTip(Me.btnPrint, resources.GetString("btnPrint.ToolTip"))
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnCapture
        '
        Me.btnCapture.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.btnCapture.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnCapture, "btnCapture")
        Me.btnCapture.ImageList = Me.ImageList1
        Me.btnCapture.Name = "btnCapture"
        Me.ToolTip1.SetToolTip(Me.btnCapture, resources.GetString("btnCapture.ToolTip"))
        Me.btnCapture.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FloralWhite
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.LanguageToolStripMenuItem, Me.IdeaManagerToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.ToolStripSeparator2, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator3, Me.PrintToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'NewToolStripMenuItem
        '
        resources.ApplyResources(Me.NewToolStripMenuItem, "NewToolStripMenuItem")
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'OpenToolStripMenuItem
        '
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        '
        'SaveToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        resources.ApplyResources(Me.SaveAsToolStripMenuItem, "SaveAsToolStripMenuItem")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'PrintToolStripMenuItem
        '
        resources.ApplyResources(Me.PrintToolStripMenuItem, "PrintToolStripMenuItem")
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CaptureMapToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        resources.ApplyResources(Me.EditToolStripMenuItem, "EditToolStripMenuItem")
        '
        'CaptureMapToolStripMenuItem
        '
        resources.ApplyResources(Me.CaptureMapToolStripMenuItem, "CaptureMapToolStripMenuItem")
        Me.CaptureMapToolStripMenuItem.Name = "CaptureMapToolStripMenuItem"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.DanishToolStripMenuItem, Me.JapaneseToolStripMenuItem, Me.ChineseToolStripMenuItem})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        resources.ApplyResources(Me.LanguageToolStripMenuItem, "LanguageToolStripMenuItem")
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        resources.ApplyResources(Me.EnglishToolStripMenuItem, "EnglishToolStripMenuItem")
        '
        'DanishToolStripMenuItem
        '
        Me.DanishToolStripMenuItem.Name = "DanishToolStripMenuItem"
        resources.ApplyResources(Me.DanishToolStripMenuItem, "DanishToolStripMenuItem")
        '
        'JapaneseToolStripMenuItem
        '
        resources.ApplyResources(Me.JapaneseToolStripMenuItem, "JapaneseToolStripMenuItem")
        Me.JapaneseToolStripMenuItem.Name = "JapaneseToolStripMenuItem"
        '
        'ChineseToolStripMenuItem
        '
        resources.ApplyResources(Me.ChineseToolStripMenuItem, "ChineseToolStripMenuItem")
        Me.ChineseToolStripMenuItem.Name = "ChineseToolStripMenuItem"
        '
        'IdeaManagerToolStripMenuItem
        '
        Me.IdeaManagerToolStripMenuItem.Name = "IdeaManagerToolStripMenuItem"
        resources.ApplyResources(Me.IdeaManagerToolStripMenuItem, "IdeaManagerToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DemoVideoToolStripMenuItem, Me.SoftwareManualToolStripMenuItem, Me.ToolStripSeparator4, Me.AboutPercepMapPlusToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'DemoVideoToolStripMenuItem
        '
        Me.DemoVideoToolStripMenuItem.Name = "DemoVideoToolStripMenuItem"
        resources.ApplyResources(Me.DemoVideoToolStripMenuItem, "DemoVideoToolStripMenuItem")
        '
        'SoftwareManualToolStripMenuItem
        '
        Me.SoftwareManualToolStripMenuItem.Name = "SoftwareManualToolStripMenuItem"
        resources.ApplyResources(Me.SoftwareManualToolStripMenuItem, "SoftwareManualToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'AboutPercepMapPlusToolStripMenuItem
        '
        Me.AboutPercepMapPlusToolStripMenuItem.Name = "AboutPercepMapPlusToolStripMenuItem"
        resources.ApplyResources(Me.AboutPercepMapPlusToolStripMenuItem, "AboutPercepMapPlusToolStripMenuItem")
        '
        'PnlStrategy
        '
        resources.ApplyResources(Me.PnlStrategy, "PnlStrategy")
        Me.PnlStrategy.BackColor = System.Drawing.Color.Transparent
        Me.PnlStrategy.Border = True
        Me.PnlStrategy.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.PnlStrategy.Colors.Add(Me.ColorWithAlpha16)
        Me.PnlStrategy.Colors.Add(Me.ColorWithAlpha17)
        Me.PnlStrategy.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.PnlStrategy.Controls.Add(Me.GroupBox5)
        Me.PnlStrategy.Controls.Add(Me.GroupBox6)
        Me.PnlStrategy.Controls.Add(Me.GroupBox4)
        Me.PnlStrategy.Controls.Add(Me.AlphaGradientPanel15)
        Me.PnlStrategy.CornerRadius = 20
        Me.PnlStrategy.Corners = CType(12, BlueActivity.Controls.Corner)
        Me.PnlStrategy.Gradient = True
        Me.PnlStrategy.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.PnlStrategy.GradientOffset = 1.0!
        Me.PnlStrategy.GradientSize = New System.Drawing.Size(0, 0)
        Me.PnlStrategy.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.PnlStrategy.Grayscale = False
        Me.PnlStrategy.Image = Nothing
        Me.PnlStrategy.ImageAlpha = 75
        Me.PnlStrategy.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.PnlStrategy.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.PnlStrategy.ImageSize = New System.Drawing.Size(48, 48)
        Me.PnlStrategy.Name = "PnlStrategy"
        Me.PnlStrategy.Rounded = True
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.AlphaGradientPanel11)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'AlphaGradientPanel11
        '
        Me.AlphaGradientPanel11.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel11.Border = True
        Me.AlphaGradientPanel11.BorderColor = System.Drawing.Color.Black
        Me.AlphaGradientPanel11.Colors.Add(Me.ColorWithAlpha18)
        Me.AlphaGradientPanel11.Colors.Add(Me.ColorWithAlpha19)
        Me.AlphaGradientPanel11.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel11.Controls.Add(Me.txtComment)
        Me.AlphaGradientPanel11.CornerRadius = 8
        Me.AlphaGradientPanel11.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel11.Gradient = True
        Me.AlphaGradientPanel11.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel11.GradientOffset = 1.0!
        Me.AlphaGradientPanel11.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel11.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel11.Grayscale = False
        Me.AlphaGradientPanel11.Image = Nothing
        Me.AlphaGradientPanel11.ImageAlpha = 75
        Me.AlphaGradientPanel11.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel11.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel11.ImageSize = New System.Drawing.Size(48, 48)
        resources.ApplyResources(Me.AlphaGradientPanel11, "AlphaGradientPanel11")
        Me.AlphaGradientPanel11.Name = "AlphaGradientPanel11"
        Me.AlphaGradientPanel11.Rounded = True
        '
        'ColorWithAlpha18
        '
        Me.ColorWithAlpha18.Alpha = 255
        Me.ColorWithAlpha18.Color = System.Drawing.Color.WhiteSmoke
        Me.ColorWithAlpha18.Parent = Me.AlphaGradientPanel11
        '
        'ColorWithAlpha19
        '
        Me.ColorWithAlpha19.Alpha = 255
        Me.ColorWithAlpha19.Color = System.Drawing.Color.WhiteSmoke
        Me.ColorWithAlpha19.Parent = Me.AlphaGradientPanel11
        '
        'txtComment
        '
        Me.txtComment.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtComment.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtComment, "txtComment")
        Me.txtComment.ForeColor = System.Drawing.Color.Navy
        Me.txtComment.Name = "txtComment"
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.AlphaGradientPanel14)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'AlphaGradientPanel14
        '
        Me.AlphaGradientPanel14.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel14.Border = True
        Me.AlphaGradientPanel14.BorderColor = System.Drawing.Color.Black
        Me.AlphaGradientPanel14.Colors.Add(Me.ColorWithAlpha20)
        Me.AlphaGradientPanel14.Colors.Add(Me.ColorWithAlpha21)
        Me.AlphaGradientPanel14.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel14.Controls.Add(Me.lblTitle)
        Me.AlphaGradientPanel14.Controls.Add(Me.lblPercep)
        Me.AlphaGradientPanel14.Controls.Add(Me.PictureBox1)
        Me.AlphaGradientPanel14.CornerRadius = 8
        Me.AlphaGradientPanel14.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel14.Gradient = True
        Me.AlphaGradientPanel14.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel14.GradientOffset = 1.0!
        Me.AlphaGradientPanel14.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel14.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel14.Grayscale = False
        Me.AlphaGradientPanel14.Image = Nothing
        Me.AlphaGradientPanel14.ImageAlpha = 75
        Me.AlphaGradientPanel14.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel14.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel14.ImageSize = New System.Drawing.Size(48, 48)
        resources.ApplyResources(Me.AlphaGradientPanel14, "AlphaGradientPanel14")
        Me.AlphaGradientPanel14.Name = "AlphaGradientPanel14"
        Me.AlphaGradientPanel14.Rounded = True
        '
        'ColorWithAlpha20
        '
        Me.ColorWithAlpha20.Alpha = 255
        Me.ColorWithAlpha20.Color = System.Drawing.Color.WhiteSmoke
        Me.ColorWithAlpha20.Parent = Me.AlphaGradientPanel14
        '
        'ColorWithAlpha21
        '
        Me.ColorWithAlpha21.Alpha = 255
        Me.ColorWithAlpha21.Color = System.Drawing.Color.WhiteSmoke
        Me.ColorWithAlpha21.Parent = Me.AlphaGradientPanel14
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.lblTitle, "lblTitle")
        Me.lblTitle.Name = "lblTitle"
        '
        'lblPercep
        '
        Me.lblPercep.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.lblPercep, "lblPercep")
        Me.lblPercep.Name = "lblPercep"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.DataGridView3)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'DataSet2
        '
        Me.DataSet2.DataSetName = "NewDataSet"
        Me.DataSet2.Tables.AddRange(New System.Data.DataTable() {Me.DataTable2})
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn6, Me.DataColumn7})
        Me.DataTable2.TableName = "Table1"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Score"
        Me.DataColumn6.DataType = GetType(Integer)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Perception"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToOrderColumns = True
        Me.DataGridView3.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.DataGridView3, "DataGridView3")
        Me.DataGridView3.AutoGenerateColumns = False
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.FloralWhite
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.AntiqueWhite
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ScoreDataGridViewTextBoxColumn, Me.PerceptionDataGridViewTextBoxColumn})
        Me.DataGridView3.DataMember = "Table1"
        Me.DataGridView3.DataSource = Me.DataSet2
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.OldLace
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.OldLace
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView3.EnableHeadersVisualStyles = False
        Me.DataGridView3.GridColor = System.Drawing.Color.Black
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Sienna
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView3.RowHeadersVisible = False
        '
        'ScoreDataGridViewTextBoxColumn
        '
        Me.ScoreDataGridViewTextBoxColumn.DataPropertyName = "Score"
        resources.ApplyResources(Me.ScoreDataGridViewTextBoxColumn, "ScoreDataGridViewTextBoxColumn")
        Me.ScoreDataGridViewTextBoxColumn.Name = "ScoreDataGridViewTextBoxColumn"
        Me.ScoreDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PerceptionDataGridViewTextBoxColumn
        '
        Me.PerceptionDataGridViewTextBoxColumn.DataPropertyName = "Perception"
        resources.ApplyResources(Me.PerceptionDataGridViewTextBoxColumn, "PerceptionDataGridViewTextBoxColumn")
        Me.PerceptionDataGridViewTextBoxColumn.Name = "PerceptionDataGridViewTextBoxColumn"
        Me.PerceptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AlphaGradientPanel15
        '
        resources.ApplyResources(Me.AlphaGradientPanel15, "AlphaGradientPanel15")
        Me.AlphaGradientPanel15.BackColor = System.Drawing.Color.Transparent
        Me.AlphaGradientPanel15.Border = True
        Me.AlphaGradientPanel15.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.AlphaGradientPanel15.Colors.Add(Me.ColorWithAlpha12)
        Me.AlphaGradientPanel15.Colors.Add(Me.ColorWithAlpha13)
        Me.AlphaGradientPanel15.Colors.Add(Me.ColorWithAlpha30)
        Me.AlphaGradientPanel15.ContentPadding = New System.Windows.Forms.Padding(0)
        Me.AlphaGradientPanel15.Controls.Add(Me.Label9)
        Me.AlphaGradientPanel15.CornerRadius = 8
        Me.AlphaGradientPanel15.Corners = CType(15, BlueActivity.Controls.Corner)
        Me.AlphaGradientPanel15.ForeColor = System.Drawing.Color.White
        Me.AlphaGradientPanel15.Gradient = True
        Me.AlphaGradientPanel15.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.AlphaGradientPanel15.GradientOffset = 1.0!
        Me.AlphaGradientPanel15.GradientSize = New System.Drawing.Size(0, 0)
        Me.AlphaGradientPanel15.GradientWrapMode = System.Drawing.Drawing2D.WrapMode.Tile
        Me.AlphaGradientPanel15.Grayscale = False
        Me.AlphaGradientPanel15.Image = Nothing
        Me.AlphaGradientPanel15.ImageAlpha = 75
        Me.AlphaGradientPanel15.ImagePadding = New System.Windows.Forms.Padding(5)
        Me.AlphaGradientPanel15.ImagePosition = CType(4, BlueActivity.Controls.ImagePosition)
        Me.AlphaGradientPanel15.ImageSize = New System.Drawing.Size(48, 48)
        Me.AlphaGradientPanel15.Name = "AlphaGradientPanel15"
        Me.AlphaGradientPanel15.Rounded = True
        '
        'ColorWithAlpha30
        '
        Me.ColorWithAlpha30.Alpha = 255
        Me.ColorWithAlpha30.Color = System.Drawing.Color.PeachPuff
        Me.ColorWithAlpha30.Parent = Me.AlphaGradientPanel15
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'FormMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.AlphaGradientPanel1)
        Me.Name = "FormMain"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AlphaGradientPanel1.ResumeLayout(False)
        Me.AlphaGradientPanel1.PerformLayout()
        Me.PnlInput.ResumeLayout(False)
        Me.PnlAnalysis.ResumeLayout(False)
        Me.PnlAnalysis.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.AlphaGradientPanel18.ResumeLayout(False)
        Me.AlphaGradientPanel16.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.AlphaGradientPanel17.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.AlphaGradientPanel13.ResumeLayout(False)
        Me.AlphaGradientPanel13.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AlphaGradientPanel10.ResumeLayout(False)
        Me.AlphaGradientPanel10.PerformLayout()
        Me.PnlLead.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.AlphaGradientPanel12.ResumeLayout(False)
        Me.AlphaGradientPanel12.PerformLayout()
        Me.PnlMap.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnlLegend.ResumeLayout(False)
        Me.pnlLegend.PerformLayout()
        Me.AlphaGradientPanel9.ResumeLayout(False)
        Me.AlphaGradientPanel9.PerformLayout()
        Me.PnlHome.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.logoShock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AlphaGradientPanel8.ResumeLayout(False)
        Me.AlphaGradientPanel8.PerformLayout()
        Me.AlphaGradientPanel3.ResumeLayout(False)
        Me.AlphaGradientPanel7.ResumeLayout(False)
        Me.AlphaGradientPanel7.PerformLayout()
        Me.AlphaGradientPanel2.ResumeLayout(False)
        Me.AlphaGradientPanel6.ResumeLayout(False)
        Me.AlphaGradientPanel6.PerformLayout()
        Me.AlphaGradientPanel5.ResumeLayout(False)
        Me.AlphaGradientPanel4.ResumeLayout(False)
        Me.AlphaGradientPanel4.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PnlStrategy.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.AlphaGradientPanel11.ResumeLayout(False)
        Me.AlphaGradientPanel11.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.AlphaGradientPanel14.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AlphaGradientPanel15.ResumeLayout(False)
        Me.AlphaGradientPanel15.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
