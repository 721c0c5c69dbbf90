Imports System.IO
Imports BlueActivity.Controls
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "API Declarations"

#End Region

    Private Sub AboutPercepMapPlusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutPercepMapPlusToolStripMenuItem.Click
        Try
            FormAbout.ShowDialog()
        Catch ex As Exception
            ' Every handler here shows the exception message in an OK-only information box, so a
            ' failure does not leave the event handler.
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click

        Try

            ViewPerceptionMapping()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub
    Private Sub btnCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCapture.Click, ToolStripMenuItem1.Click
        Try

            ' The clipboard is cleared first. ToApplication stores the captured screen in
            ' captureImage before frmCapture opens modally.
            Clipboard.Clear()
            GetSnap(ScreenSnaperHelper.eSnapType.Screen, eSnapMode.ToApplication)
            Dim vw As New frmCapture
            vw.ShowDialog()
            vw.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub btnLegend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLegend.Click
        Try

            ' Flips the legend panel between shown and hidden.
            If pnlLegend.Visible = True Then
                pnlLegend.Visible = False
            ElseIf pnlLegend.Visible = False Then
                pnlLegend.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Try
            ' NewProject resets the data. After that the form resets its own state so numbering
            ' starts again at row 1, answers are hidden and ID-only mode is off.
            NewProject()
            cantxttitle = False
            firstrow = True
            DataGridView1.AllowUserToAddRows = True
            IsShowAll = False
            IsOnlyID = False
            ' If the box was checked, this raises CheckBox1_CheckedChanged, which redraws with
            ' IsOnlyID already False.
            CheckBox1.Checked = False
            GlassButton1.Text = "Show All"

            PnlInput.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Try

            ' firstrow is set before OpenFile, so after loading the first entered row is numbered
            ' by DataGridView1_CellEnter.
            firstrow = True
            DataGridView1.AllowUserToAddRows = True
            OpenFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            SaveFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        Try
            ' Both radio buttons only re-render the mapping.
            ViewPerceptionMapping()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub RadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        Try
            ViewPerceptionMapping()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")

        End Try
    End Sub

    Private Sub btnResize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResize.Click
        ' The chart form is created outside the Try and shown modally.
        Dim vw As New FormChart
        Try
            vw.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try

    End Sub


    Private Sub FormMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Dim w As Integer
        ' Column widths grow by however much the grid exceeds 593 pixels. For a grid 793 wide, w
        ' is 200, so the perception column becomes 650 and DataGridViewTextBoxColumn2 becomes 210.
        w = DataGridView1.Width - 593
        PercepDataGridViewTextBoxColumn.Width = 450 + w
        DataGridViewTextBoxColumn2.Width = 10 + w
    End Sub

    Private Sub GlassButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton2.Click

        Try
            ' Flips the visibility of the Option2 column.
            If Option2DataGridViewTextBoxColumn.Visible = False Then
                Option2DataGridViewTextBoxColumn.Visible = True
            ElseIf Option2DataGridViewTextBoxColumn.Visible = True Then
                Option2DataGridViewTextBoxColumn.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try

    End Sub


    Private Sub DataGridView2_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellEndEdit

        rowNo = DataGridView2.CurrentCell.RowIndex
        colNo = DataGridView2.CurrentCell.ColumnIndex

        ' After an edit, an answer cell in column 2 or 3 is painted black again while answers are
        ' hidden.
        If IsShowAll = False Then
            If colNo = 2 Or colNo = 3 Then
                DataGridView2.Rows(rowNo).Cells(colNo).Style.BackColor = Color.Black
            End If
        End If

        ' This also covers a cell that was black on entry, which DataGridView2_CellEnter recorded
        ' in IsBlack. The flag is cleared so DataGridView2_CellLeave does not act on it again.
        If IsBlack = True Then
            IsBlack = False
            If colNo = 2 Or colNo = 3 Then
                DataGridView2.Rows(rowNo).Cells(colNo).Style.BackColor = Color.Black
            End If
        End If

    End Sub

    Private Sub DemoVideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DemoVideoToolStripMenuItem.Click
        FormDemo.Show()
    End Sub

  
    ''' <summary>
    ''' Runs only while firstrow is True. If the entered cell is on the last row, column 0 gets the
    ''' 1-based row number. In an empty grid RowCount is 1 and the index is 0, so the value is 1.
    ''' The flag is cleared either way.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Dim currentrow As Integer
        Try
            ' Mono's grid loses what is typed into the new-row line, so there the row the user enters is
            ' added to the table with its number, and the line is hidden until the edit ends (CellEndEdit).
            ' The cell is entered again on that row, as Mono moves it to the table's current row.
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso DataGridView1.ContainsFocus AndAlso DataGridView1.Rows(e.RowIndex).IsNewRow Then
                DataSet1.Tables(0).Rows.Add(e.RowIndex + 1)
                DataGridView1.AllowUserToAddRows = False
                DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
            End If
            If firstrow = True Then
                If DataGridView1.CurrentCell.RowIndex = DataGridView1.RowCount - 1 Then
                    currentrow = DataGridView1.CurrentCell.RowIndex
                    DataGridView1.Rows(currentrow).Cells(0).Value = currentrow + 1
                End If

                firstrow = False

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

  
    ''' <summary>
    ''' After the first row is numbered and the dataset table has rows, the row at the current cell
    ''' gets its 1-based number. Typing into row index 2 writes 3 into its column 0.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        Dim i As Integer
        Try


            If firstrow = False Then
                If DataSet1.Tables(0).Rows.Count <> 0 Then

                    i = DataGridView1.CurrentCell.RowIndex
                    DataGridView1.Rows(i).Cells(0).Value = i + 1
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' Shows the new-row line again that DataGridView1_CellEnter hid under Mono.
        DataGridView1.AllowUserToAddRows = True
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        ' Under Mono the new-row line is hidden while Delete removes rows, or the cell would move onto it
        ' after the last row and DataGridView1_CellEnter would take that for an entry. KeyUp shows it again.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso e.KeyCode = Keys.Delete Then DataGridView1.AllowUserToAddRows = False
    End Sub

    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Delete Then DataGridView1.AllowUserToAddRows = True
    End Sub

    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ' Mono's Delete key raises no UserDeletedRow, so there the rows below are renumbered here
        ' (not while the whole table is cleared).
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso DataSet1.Tables(0).Rows.Count > 0 Then
            For i As Integer = e.RowIndex To DataGridView1.RowCount - 1
                If Not DataGridView1.Rows(i).IsNewRow Then DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next
        End If
    End Sub


    Private Sub txttitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttitle.Click
        Try


            ' The title box is cleared on its first click only.
            If cantxttitle = False Then
                txttitle.Clear()
                cantxttitle = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub txtComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComment.Click
        ' The comment box is cleared on its first click only, under the same rule as the title.
        If cantxtComment = False Then
            txtComment.Clear()
            cantxtComment = True
        End If
    End Sub
    Private Sub markLanguage(ByRef selectedMenuItem As ToolStripMenuItem)
        'This reference the LanguageToolStripMenuItem off the menu striip
        Dim menuItem As ToolStripMenuItem

        ' Unchecks every entry in the Language drop-down and then checks the chosen one, so
        ' exactly one language shows as checked.
        For Each menuItem In Me.LanguageToolStripMenuItem.DropDownItems
            menuItem.Checked = False
        Next menuItem
        selectedMenuItem.Checked = True
    End Sub

    Private Sub DanishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DanishToolStripMenuItem.Click
        Try
            ' Grid headers are set in code below because ApplyLocale walks only controls and tool
            ' strip items, not grid columns.
            ApplyLocale("da")
            LangString = "da"
            markLanguage(sender)

            DataGridView1.Columns(0).HeaderText = "Identifikator"
            DataGridView1.Columns(1).HeaderText = "Beskrivelse af opfattelse"

            DataGridView2.Columns(0).HeaderText = "Identifikator"
            DataGridView2.Columns(1).HeaderText = "Beskrivelse af opfattelse"
            DataGridView2.Columns(2).HeaderText = "Fører til?"
            DataGridView2.Columns(4).HeaderText = "Opfattelser i konflikt"
            DataGridView3.Columns(0).HeaderText = "Point"
            DataGridView3.Columns(1).HeaderText = "Opfattelse"
            DataGridView4.Columns(0).HeaderText = "Identifikator"
            DataGridView4.Columns(1).HeaderText = "Beskrivelse af opfattelse"

            ' Switching to Normal and back to Maximized raises Resize again, so FormMain_Resize
            ' recomputes column widths after resources were reapplied.
            WindowState = FormWindowState.Normal
            WindowState = FormWindowState.Maximized

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMapPlus")
        End Try

    End Sub

    ' The locale_name should hold the country code for
    ' the locale you want to set.
    Private Sub ApplyLocale(ByVal locale_name As String)
        ' An empty name gives the invariant culture, which is what the English handler passes to
        ' get the base resources.
        Dim culture_info As New _
            System.Globalization.CultureInfo(locale_name)
        Dim component_resource_manager As New _
            System.ComponentModel.ComponentResourceManager( _
                MyBase.GetType())

        ' Apply this locale to the form.
        System.Threading.Thread.CurrentThread.CurrentUICulture = _
            culture_info
        ' "$this" is the resource key the Windows Forms designer uses for the form's own
        ' properties.
        component_resource_manager.ApplyResources( _
            Me, "$this", culture_info)

        ' Apply the locale to all of the form's children
        ' This will apply them to all children and their children
        ' and so forth recursively down the tree of controls.
        For Each ctl As Control In Me.Controls
            ' Only the direct children are visited here. ApplyLocaleToControl recurses below them.
            ApplyLocaleToControl( _
                ctl, component_resource_manager, _
                culture_info)
        Next ctl

    End Sub

    ' Apply the new culture to all of the control's resource properties and
    ' recursively apply it to all of the control's children
    ' toolstrip items need to be handled differently
    Private Sub ApplyLocaleToControl( _
        ByVal ctl As System.Windows.Forms.Control, _
        ByVal component_resource_manager As _
            System.ComponentModel.ComponentResourceManager, _
        ByVal culture_info As System.Globalization.CultureInfo)

        ' Set resources for this control.
        component_resource_manager.ApplyResources( _
            ctl, ctl.Name, culture_info)

        ' Menu strip items are ToolStripItems, not Controls, so they are not in ctl.Controls. They
        ' are walked separately.
        If TypeOf ctl Is MenuStrip Then
            Dim ms As MenuStrip
            ms = ctl
            For Each item As ToolStripMenuItem In ms.Items
                ApplyLocaleToToolStripItem(item, component_resource_manager, culture_info)
            Next
        Else
            ' Recurse through all of this control's children.
            For Each child As Control In ctl.Controls
                ApplyLocaleToControl(child, component_resource_manager, culture_info)
            Next child
        End If
      
    End Sub

    ''' <summary>
    ''' Applies resources by item name, then recurses into DropDownItems of menu items. Other item
    ''' types stop at themselves.
    ''' </summary>
    Private Sub ApplyLocaleToToolStripItem(ByVal item As ToolStripItem, ByVal component_resource_manager As System.ComponentModel.ComponentResourceManager, ByVal culture_info As System.Globalization.CultureInfo)
        ' Set resources for this control.
        component_resource_manager.ApplyResources( _
            item, item.Name, culture_info)

        If TypeOf item Is ToolStripMenuItem Then
            Dim smi As ToolStripMenuItem
            smi = item
            For Each subitem As ToolStripItem In smi.DropDownItems
                ApplyLocaleToToolStripItem(subitem, component_resource_manager, culture_info)
            Next
        End If

    End Sub
    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click

        Try
            ' The empty locale selects the invariant culture, so the form's base resources are
            ' applied.
            ApplyLocale("")
            LangString = ""
            markLanguage(sender)
            DataGridView1.Columns(0).HeaderText = "Identifier"
            DataGridView1.Columns(1).HeaderText = "Perception Description"
            DataGridView2.Columns(0).HeaderText = "Identifier (locked)"
            DataGridView2.Columns(1).HeaderText = "Perception Description (locked)"
            DataGridView2.Columns(2).HeaderText = "Leads To?"
            DataGridView2.Columns(4).HeaderText = "Conflicting Nodes"
            DataGridView3.Columns(0).HeaderText = "Score"
            DataGridView3.Columns(1).HeaderText = "Perception"
            DataGridView4.Columns(0).HeaderText = "Identifier"
            DataGridView4.Columns(1).HeaderText = "Perception Description"
            WindowState = FormWindowState.Normal
            WindowState = FormWindowState.Maximized
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try

    End Sub

    Private Sub DataGridView1_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridView1.UserDeletedRow
        Try
            ' Row adding is switched back on first, so the new-row line is counted in RowCount
            ' below.
            DataGridView1.AllowUserToAddRows = True

            Dim currentrow As Integer
            Dim row As Integer
            currentrow = DataGridView1.CurrentCell.RowIndex
            row = DataGridView1.RowCount - 1

            ' Renumbers from the current row to the last row so the ids stay consecutive. With
            ' rows numbered 1 to 4 and the current cell at index 1 after the deletion, rows from
            ' index 1 get 2, 3 and so on.
            For i As Integer = currentrow To row
                DataGridView1.Rows(i).Cells(0).Value = i + 1
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "PercepMap+ V3")
        End Try
    End Sub

    Private Sub GlassButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton1.Click

        ' The caption names the next action in the current language. Showing copies column 0's
        ' back colour into the answer cells, and hiding paints them black.
        If IsShowAll = False Then
            IsShowAll = True
            If LangString = "da" Then
                GlassButton1.Text = "Skjul Alle"
            Else
                GlassButton1.Text = "Hide All"
            End If
            For i As Integer = 0 To DataGridView2.Rows.Count - 1
                DataGridView2.Rows(i).Cells(2).Style.BackColor = DataGridView2.Rows(i).Cells(0).Style.BackColor
                DataGridView2.Rows(i).Cells(3).Style.BackColor = DataGridView2.Rows(i).Cells(0).Style.BackColor
            Next

        Else
            IsShowAll = False
            If LangString = "da" Then
                GlassButton1.Text = "Vis Alle"
            Else
                GlassButton1.Text = "Show All"
            End If

            For i As Integer = 0 To DataGridView2.Rows.Count - 1
                DataGridView2.Rows(i).Cells(2).Style.BackColor = Color.Black
                DataGridView2.Rows(i).Cells(3).Style.BackColor = Color.Black
            Next
        End If
        ' Mono does not repaint the grid when a cell's style changes, so it is repainted here.
        DataGridView2.Invalidate()

    End Sub

    Private Sub DataGridView2_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellEnter
        Dim rowno As Integer
        Dim colno As Integer
        rowno = DataGridView2.CurrentCell.RowIndex
        colno = DataGridView2.CurrentCell.ColumnIndex
        ' Entering a black cell sets IsBlack, even outside columns 2 and 3. Answer cells take
        ' column 1's colour so the user can see what they type.
        If DataGridView2.CurrentCell.Style.BackColor = Color.Black Then
            IsBlack = True
            If colno = 2 Or colno = 3 Then
                DataGridView2.Rows(rowno).Cells(colno).Style.BackColor = DataGridView2.Rows(rowno).Cells(1).Style.BackColor

            End If
        End If

    End Sub

    Private Sub DataGridView2_CellLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellLeave
        Dim rowno As Integer
        Dim colno As Integer
        rowno = DataGridView2.CurrentCell.RowIndex
        colno = DataGridView2.CurrentCell.ColumnIndex
        ' Restores black on the cell being left if it was revealed on entry.
        ' DataGridView2_CellLeave and DataGridView2_CellEndEdit both consume IsBlack, so only the
        ' first of them to run acts on it.
        If IsBlack = True Then
            IsBlack = False
            If colno = 2 Or colno = 3 Then
                DataGridView2.Rows(rowno).Cells(colno).Style.BackColor = Color.Black

            End If
        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        
        ' Both branches set IsOnlyID to match the box before btnMap_Click and
        ' ViewPerceptionMapping redraw.
        If CheckBox1.Checked = False Then
            IsOnlyID = False
            btnMap_Click(sender, e)
        Else
            IsOnlyID = True
            btnMap_Click(sender, e)
        End If

        ViewPerceptionMapping()

    End Sub
    ''' <summary>
    ''' Makes the checkbox match IsOnlyID. A real change raises CheckBox1_CheckedChanged, which
    ''' redraws the map.
    ''' </summary>
    Public Sub showIDchanged()

        If IsOnlyID = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

    End Sub

    Private Sub PictureBox2_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

#Region "Ingen Idé skal fortabes - Snap"
    ''' <summary>
    ''' GetSnap dispatches on this. Any value outside these three makes it return False.
    ''' </summary>
    Public Enum eSnapMode
        ToClipBoard
        ToImage
        ToApplication
    End Enum

    ''' <summary>
    ''' Returns True only if a non-zero handle was obtained and the chosen route succeeded.
    ''' Exceptions give False. Each route builds its Image before the Finally deletes the handle.
    ''' </summary>
    Public Function GetSnap(ByVal SnapType As Integer, ByVal SnapMode As eSnapMode) As Boolean
        Dim bRetVal As Boolean = True
        Dim hBitmap As System.IntPtr = System.IntPtr.Zero
        Try
            hBitmap = ScreenSnaperHelper.GetSnapType(SnapType)
            If Not Object.Equals(hBitmap, IntPtr.Zero) Then
                Select Case SnapMode
                    Case eSnapMode.ToClipBoard
                        bRetVal = SnapToClipboard(hBitmap)
                    Case eSnapMode.ToImage
                        bRetVal = SnapToImage(hBitmap)
                    Case eSnapMode.ToApplication
                        bRetVal = SnapToApplication(hBitmap)
                    Case Else
                        bRetVal = False
                End Select
            Else
                bRetVal = False
            End If
        Catch ex As Exception
            bRetVal = False
        Finally
            If Not Object.Equals(hBitmap, IntPtr.Zero) Then
                ScreenSnaperHelper.DeleteObject(hBitmap)
            End If
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Passing True keeps the image on the clipboard after the application exits.
    ''' </summary>
    Private Function SnapToClipboard(ByRef hBitmap As System.IntPtr) As Boolean
        Dim bRetVal As Boolean = True
        Try
            Using snap As System.Drawing.Image = System.Drawing.Image.FromHbitmap(hBitmap)
                Clipboard.SetDataObject(snap, True)
            End Using
        Catch ex As Exception
            bRetVal = False
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Cancelling the dialog returns False. The dialog is disposed in Finally on every path.
    ''' </summary>
    Private Function SnapToImage(ByRef hBitmap As System.IntPtr) As Boolean
        Dim bRetVal As Boolean = True
        Dim oDlg As SaveFileDialog = Nothing
        Try
            oDlg = New SaveFileDialog
            With oDlg
                .Title = "Save Snap To Image"
                .OverwritePrompt = True
                .FilterIndex = 1
                .FileName = "Image"
                .DefaultExt = "bmp"
                .Filter = "Bitmap Image (*.bmp)|*.bmp|Enhanced Metafile (*.emf)|*.emf|Graphics Interchange Format (*.gif)|*.gif|Joint Photographic Experts Group (*.jpg)|*.jpg|" + _
                        "Portable Network Graphics (*.png)|*.png|Tag Image File Format (*.tif)|*.tif|Windows Metafile (*.wmf)|*.wmf"

            End With

            If oDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using snap As System.Drawing.Image = System.Drawing.Image.FromHbitmap(hBitmap)
                    snap.Save(oDlg.FileName, GetImageFormat(oDlg.FileName))
                End Using
            Else
                bRetVal = False
            End If
        Catch ex As Exception
            bRetVal = False
        Finally
            If Not oDlg Is Nothing Then
                oDlg.Dispose()
                oDlg = Nothing
            End If
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Matches the lower-cased extension and falls back to Png, which also covers ".png".
    ''' "Chart.JPG" becomes ".jpg", which gives Jpeg, while "chart.tiff" gives Png because it does
    ''' not end with ".tif".
    ''' </summary>
    Private Function GetImageFormat(ByVal FileName As String) As System.Drawing.Imaging.ImageFormat
        Dim oRetVal As System.Drawing.Imaging.ImageFormat = Drawing.Imaging.ImageFormat.Png
        FileName = FileName.ToLower
        With FileName
            If .EndsWith(".bmp") Then
                oRetVal = Drawing.Imaging.ImageFormat.Bmp
            ElseIf .EndsWith(".emf") Then
                oRetVal = Drawing.Imaging.ImageFormat.Emf
            ElseIf .EndsWith(".gif") Then
                oRetVal = Drawing.Imaging.ImageFormat.Gif
            ElseIf .EndsWith(".jpg") Then
                oRetVal = Drawing.Imaging.ImageFormat.Jpeg
            ElseIf .EndsWith(".tif") Then
                oRetVal = Drawing.Imaging.ImageFormat.Tiff
            ElseIf .EndsWith(".wmf") Then
                oRetVal = Drawing.Imaging.ImageFormat.Wmf
            End If
        End With
        Return oRetVal
    End Function
    ''' <summary>
    ''' Stores the image in the shared captureImage that btnCapture_Click relies on before opening
    ''' frmCapture. It has no Try, so failures reach GetSnap's Catch.
    ''' </summary>
    Private Function SnapToApplication(ByRef hBitmap As System.IntPtr) As Boolean
        Dim bRetVal As Boolean = True
        captureImage = System.Drawing.Image.FromHbitmap(hBitmap)
        Return bRetVal
    End Function


#End Region

    Private Sub FormMain_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' When fromTrend is set, the form starts a new project once and clears the flag, so later
        ' visibility changes do not reset the project again.
        If fromTrend = True Then
            btnNew_Click(sender, e)
            fromTrend = False
        End If

    End Sub

    Private Sub AlphaGradientPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles AlphaGradientPanel1.Paint

    End Sub

    Private Sub IdeaManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdeaManagerToolStripMenuItem.Click
        ' Places the idea window at x equal to this form's width minus 300 and y equal to 100. For
        ' a width of 1280, x is 980.
        frmIdea.Location = New Point(Me.Size.Width - 300, 100)
        frmIdea.Show()
        frmIdea.BringToFront()
    End Sub
End Class
