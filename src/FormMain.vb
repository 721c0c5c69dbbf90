Imports BlueActivity.Controls
Imports BlueActivity.Controls.DataGridViewGDIPlusCellPainters
Imports BlueActivity.Controls.GDIPlusPainting

Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Management
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<ComClass(FormMain.ClassId, FormMain.InterfaceId, FormMain.EventsId)> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposing an IContainer disposes every component that was added to it, so non-visual
    ''' components such as the image lists, tooltip and print document can be released together
    ''' through this one field.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these fields are declared WithEvents, any procedure with a Handles clause naming one
    ''' of them is attached to the instance the field holds; assigning a new instance to the field
    ''' moves those handlers to it and detaches them from the old one.
    ''' </summary>
    Friend WithEvents AlphaGradientPanel1 As AlphaGradientPanel
    Friend WithEvents ColorWithAlpha1 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha2 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha12 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha13 As ColorWithAlpha
    Friend WithEvents AlphaGradientPanel3 As AlphaGradientPanel
    Friend WithEvents AlphaGradientPanel7 As AlphaGradientPanel
    Friend WithEvents ColorWithAlpha10 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha11 As ColorWithAlpha
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnStrategy As System.Windows.Forms.Button
    Friend WithEvents btnAnalysis As System.Windows.Forms.Button
    Friend WithEvents btnMap As System.Windows.Forms.Button
    Friend WithEvents btnLeads As System.Windows.Forms.Button
    Friend WithEvents btnInput As System.Windows.Forms.Button
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents AlphaGradientPanel2 As AlphaGradientPanel
    Friend WithEvents ColorWithAlpha3 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha4 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha5 As ColorWithAlpha
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AlphaGradientPanel5 As AlphaGradientPanel
    Friend WithEvents ColorWithAlpha8 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha9 As ColorWithAlpha
    Friend WithEvents cmbShape As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSize As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFont As System.Windows.Forms.ComboBox
    Friend WithEvents AlphaGradientPanel4 As AlphaGradientPanel
    Friend WithEvents ColorWithAlpha6 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha7 As ColorWithAlpha
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCapture As System.Windows.Forms.Button
    ''' <summary>
    ''' Each menu item raises its own Click event, while the separators declared further down only
    ''' group items visually and raise none.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorWithAlpha16 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha17 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha14 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha15 As ColorWithAlpha
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' An ImageList shares one image size and colour depth for all its images, and controls pick
    ''' images from it by index or key, so reordering its images changes what those controls show.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PnlInput As AlphaGradientPanel
    ''' <summary>
    ''' A DataSet holds its DataTables in memory only; rows live nowhere else unless they are
    ''' written out explicitly.
    ''' </summary>
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents AlphaGradientPanel10 As AlphaGradientPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PnlLead As AlphaGradientPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents AlphaGradientPanel12 As AlphaGradientPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataSet2 As System.Data.DataSet
    Friend WithEvents DataTable2 As System.Data.DataTable
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    ''' <summary>
    ''' A SplitContainer holds two panels split by a movable bar, so child controls sit in Panel1 or
    ''' Panel2 rather than directly inside it.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlMap As AlphaGradientPanel
    Friend WithEvents PnlStrategy As AlphaGradientPanel
    Friend WithEvents AlphaGradientPanel15 As AlphaGradientPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents AlphaGradientPanel9 As AlphaGradientPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PnlAnalysis As AlphaGradientPanel
    Friend WithEvents AlphaGradientPanel13 As AlphaGradientPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCollect As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNodes As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtLoop As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtConflict As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPercep As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' When a grid is data-bound, edits made in its cells go into the underlying data source, and
    ''' its declared columns map to source fields through each column's DataPropertyName.
    ''' </summary>
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents ScoreDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PerceptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents pnlLegend As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnLegend As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaptureMapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DanishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JapaneseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChineseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoftwareManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutPercepMapPlusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlphaGradientPanel6 As AlphaGradientPanel
    Friend WithEvents txttitle As System.Windows.Forms.TextBox
    Friend WithEvents AlphaGradientPanel11 As AlphaGradientPanel
    Friend WithEvents ColorWithAlpha18 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha19 As ColorWithAlpha
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents AlphaGradientPanel14 As AlphaGradientPanel
    Friend WithEvents ColorWithAlpha20 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha21 As ColorWithAlpha
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents AlphaGradientPanel16 As AlphaGradientPanel
    Friend WithEvents ColorWithAlpha22 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha23 As ColorWithAlpha
    Friend WithEvents Listbox1 As System.Windows.Forms.ListBox
    Friend WithEvents AlphaGradientPanel17 As AlphaGradientPanel
    Friend WithEvents AlphaGradientPanel18 As AlphaGradientPanel
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ColorWithAlpha24 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha25 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha26 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha30 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha27 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha28 As ColorWithAlpha
    Friend WithEvents ColorWithAlpha29 As ColorWithAlpha
    ''' <summary>
    ''' PrintDocument raises PrintPage once for each page; the handler draws with the Graphics it is
    ''' given and sets HasMorePages to ask for another page, and printing stops when that stays
    ''' False.
    ''' </summary>
    Friend WithEvents PrintGraphicControl As System.Drawing.Printing.PrintDocument
    Friend WithEvents btnResize As System.Windows.Forms.Button
    ''' <summary>
    ''' One ToolTip component serves many controls, each getting its own text through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GlassButton2 As EnhancedGlassButton.GlassButton
    Friend WithEvents IDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercepDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Option1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Option2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' In a bound grid, a check box column's cell value is a Boolean, or DBNull when the source
    ''' field is empty, so code that reads it has to handle both.
    ''' </summary>
    Friend WithEvents ConflictDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DemoVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PnlHome As AlphaGradientPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' An AxHost wrapper like this one needs the Shockwave Flash ActiveX control registered on the
    ''' machine, and creating the form fails when it is absent.
    ''' </summary>
    Friend WithEvents logoShock As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents AlphaGradientPanel8 As AlphaGradientPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GlassButton1 As EnhancedGlassButton.GlassButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' WebBrowser hosts the system's Internet Explorer engine inside the form and needs a
    ''' single-threaded apartment thread.
    ''' </summary>
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercepDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IdeaManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' A Declare with no Ansi or Unicode modifier marshals strings as ANSI in Visual Basic, which
    ''' matches the CreateDCA entry point named in the alias; the function returns a device context
    ''' for the named driver and device.
    ''' </summary>
    Private Declare Function CreateDC Lib "gdi32" Alias "CreateDCA" (ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As String, ByVal lpInitData As String) As Integer
    ''' <summary>
    ''' A new memory device context starts with a one-by-one monochrome bitmap selected, so a bitmap
    ''' of the right size and format has to be selected into it before anything is drawn there.
    ''' </summary>
    Private Declare Function CreateCompatibleDC Lib "GDI32" (ByVal hDC As Integer) As Integer
    ''' <summary>
    ''' The bitmap takes the format of the device context passed in, so passing the screen or window
    ''' DC rather than the new memory DC is what yields a colour bitmap.
    ''' </summary>
    Private Declare Function CreateCompatibleBitmap Lib "GDI32" (ByVal hDC As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As Integer
    ''' <summary>
    ''' Returns one capability value of a device context, such as its pixel width or height, chosen
    ''' by nIndex.
    ''' </summary>
    Private Declare Function GetDeviceCaps Lib "gdi32" (ByVal hdc As Integer, ByVal nIndex As Integer) As Integer
    ''' <summary>
    ''' SelectObject returns the handle that was selected before; putting that handle back before
    ''' deleting the DC is what frees the bitmap so it can be deleted.
    ''' </summary>
    Private Declare Function SelectObject Lib "GDI32" (ByVal hDC As Integer, ByVal hObject As Integer) As Integer
    ''' <summary>
    ''' The native BitBlt takes its arguments by position: the destination DC, the destination x and
    ''' y, then width and height, then the source DC and source x and y, and finally the raster
    ''' operation.
    ''' </summary>
    Private Declare Function BitBlt Lib "GDI32" (ByVal srchDC As Integer, ByVal srcX As Integer, ByVal srcY As Integer, ByVal srcW As Integer, ByVal srcH As Integer, ByVal desthDC As Integer, ByVal destX As Integer, ByVal destY As Integer, ByVal op As Integer) As Integer
    ''' <summary>
    ''' Deletes a DC made by CreateDC or CreateCompatibleDC; each DC created through the
    ''' declarations above has to be deleted once, or the process leaks GDI handles.
    ''' </summary>
    Private Declare Function DeleteDC Lib "GDI32" (ByVal hDC As Integer) As Integer
    ''' <summary>
    ''' A bitmap can be deleted only after it has been selected out of every DC; deleting it
    ''' releases its GDI handle.
    ''' </summary>
    Private Declare Function DeleteObject Lib "GDI32" (ByVal hObj As Integer) As Integer
    ''' <summary>
    ''' Passing -1 for both sizes asks Windows to trim the process working set, which moves pages
    ''' out of physical memory without freeing any managed objects.
    ''' </summary>
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer
    ''' <summary>
    ''' Raster operation passed to BitBlt that copies source pixels straight to the destination.
    ''' </summary>
    Private Const SRCCOPY As Integer = 13369376


    ''' <summary>
    ''' Public, so other code in the program can read or set it; it holds Nothing until assigned.
    ''' </summary>
    Public FileName As String
    ''' <summary>
    ''' Declared with no bounds, so the array is Nothing until ReDim gives it a size; indexing it
    ''' before then throws NullReferenceException.
    ''' </summary>
    Private scoreLimits() As Decimal
    Private i As Integer
    Private j As Integer
    Private k As Integer
    Private m As Integer

    Private walk_str As String
    Private temp_str_3 As String


    Private Conflict_Check As Boolean

    ''' <summary>
    ''' Both start at 0, which is also a valid row and column index, so a zero here cannot by itself
    ''' show that no cell has been chosen.
    ''' </summary>
    Private rowNo As Integer
    Private colNo As Integer


    ''' <summary>
    ''' ComClass reads these GUIDs as the COM class, interface and events-interface identifiers;
    ''' attribute arguments must be compile-time constants, so they are declared Const, and changing
    ''' them after registration breaks every COM client bound to the old values.
    ''' </summary>
    Public Const ClassId As String = "ed869c00-5e06-493c-9bc8-93d77c28195b"
    ''' <summary>
    ''' Identifies the default COM interface generated from the class's public members.
    ''' </summary>
    Public Const InterfaceId As String = "eaf8557c-94a2-4732-8b0b-de87afbdeb1e"
    ''' <summary>
    ''' Identifies the COM source interface that carries the class's events to COM clients.
    ''' </summary>
    Public Const EventsId As String = "3089529a-6501-428e-bd94-9be14faf7521"
End Class
