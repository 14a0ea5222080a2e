<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckOut
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 0")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 1")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 2", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 3")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 4")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 5")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 6")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 7")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 8")
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.dg = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnGridStart = New Infragistics.Win.Misc.UltraButton
        Me.btnGridFinalRecord = New Infragistics.Win.Misc.UltraButton
        Me.txtGridLocation = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnGridNext = New Infragistics.Win.Misc.UltraButton
        Me.btnGridPrevious = New Infragistics.Win.Misc.UltraButton
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnSelect = New Infragistics.Win.Misc.UltraButton
        Me.gbFilter = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnReadTag = New Infragistics.Win.Misc.UltraButton
        Me.chkIsCheckedOut = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.btnAssetType = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.cbType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnDeptCode = New Infragistics.Win.Misc.UltraButton
        Me.btnLocation = New Infragistics.Win.Misc.UltraButton
        Me.btnSite = New Infragistics.Win.Misc.UltraButton
        Me.btnSearch = New Infragistics.Win.Misc.UltraButton
        Me.cbSite = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.btnAsset = New Infragistics.Win.Misc.UltraButton
        Me.txtAsset = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.cbDepartment = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.cbLocation = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnClear = New Infragistics.Win.Misc.UltraButton
        Me.gbComplete = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnAssignedTo = New Infragistics.Win.Misc.UltraButton
        Me.cbCheckedOutTo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.osCheckedOutTo = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.calDateDue = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtNotes = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtGridLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFilter.SuspendLayout()
        CType(Me.cbType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAsset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbComplete.SuspendLayout()
        CType(Me.cbCheckedOutTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.osCheckedOutTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calDateDue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dg
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dg.DisplayLayout.Appearance = Appearance1
        Me.dg.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 14
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 60
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 209
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 53
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 102
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 94
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 88
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Width = 102
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Width = 91
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Me.dg.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance190.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance190.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance190.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance190.BorderColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.GroupByBox.Appearance = Appearance190
        Appearance191.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dg.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance191
        Me.dg.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance192.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance192.BackColor2 = System.Drawing.SystemColors.Control
        Appearance192.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance192.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dg.DisplayLayout.GroupByBox.PromptAppearance = Appearance192
        Me.dg.DisplayLayout.MaxColScrollRegions = 1
        Me.dg.DisplayLayout.MaxRowScrollRegions = 1
        Appearance193.BackColor = System.Drawing.SystemColors.Window
        Appearance193.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dg.DisplayLayout.Override.ActiveCellAppearance = Appearance193
        Appearance194.BackColor = System.Drawing.SystemColors.Highlight
        Appearance194.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dg.DisplayLayout.Override.ActiveRowAppearance = Appearance194
        Me.dg.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dg.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dg.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dg.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dg.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance195.BackColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.Override.CardAreaAppearance = Appearance195
        Appearance196.BorderColor = System.Drawing.Color.Silver
        Appearance196.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dg.DisplayLayout.Override.CellAppearance = Appearance196
        Me.dg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dg.DisplayLayout.Override.CellPadding = 0
        Appearance197.BackColor = System.Drawing.SystemColors.Control
        Appearance197.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance197.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance197.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance197.BorderColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.Override.GroupByRowAppearance = Appearance197
        Appearance198.ForeColor = System.Drawing.Color.Red
        Appearance198.TextHAlignAsString = "Left"
        Me.dg.DisplayLayout.Override.HeaderAppearance = Appearance198
        Me.dg.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dg.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance199.BackColor = System.Drawing.SystemColors.Window
        Appearance199.BorderColor = System.Drawing.Color.Silver
        Me.dg.DisplayLayout.Override.RowAppearance = Appearance199
        Me.dg.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dg.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance200.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dg.DisplayLayout.Override.TemplateAddRowAppearance = Appearance200
        Me.dg.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dg.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.Location = New System.Drawing.Point(3, 16)
        Me.dg.Name = "dg"
        Me.dg.Size = New System.Drawing.Size(834, 241)
        Me.dg.TabIndex = 1
        Me.dg.Text = "UltraGrid1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblStatus)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnSelect)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbFilter)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnClear)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbComplete)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraExplorerBar1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 600)
        Me.SplitContainer1.SplitterDistance = 848
        Me.SplitContainer1.TabIndex = 2
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.dg)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 121)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(840, 260)
        Me.UltraGroupBox2.TabIndex = 35
        Me.UltraGroupBox2.Text = "Asset List"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.btnGridStart)
        Me.UltraGroupBox1.Controls.Add(Me.btnGridFinalRecord)
        Me.UltraGroupBox1.Controls.Add(Me.txtGridLocation)
        Me.UltraGroupBox1.Controls.Add(Me.btnGridNext)
        Me.UltraGroupBox1.Controls.Add(Me.btnGridPrevious)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 385)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(238, 33)
        Me.UltraGroupBox1.TabIndex = 30
        '
        'btnGridStart
        '
        Me.btnGridStart.Location = New System.Drawing.Point(7, 3)
        Me.btnGridStart.Name = "btnGridStart"
        Me.btnGridStart.Size = New System.Drawing.Size(28, 26)
        Me.btnGridStart.TabIndex = 17
        Me.btnGridStart.Text = "I<"
        '
        'btnGridFinalRecord
        '
        Me.btnGridFinalRecord.Location = New System.Drawing.Point(203, 4)
        Me.btnGridFinalRecord.Name = "btnGridFinalRecord"
        Me.btnGridFinalRecord.Size = New System.Drawing.Size(25, 26)
        Me.btnGridFinalRecord.TabIndex = 19
        Me.btnGridFinalRecord.Text = ">I"
        '
        'txtGridLocation
        '
        Me.txtGridLocation.Location = New System.Drawing.Point(70, 6)
        Me.txtGridLocation.Name = "txtGridLocation"
        Me.txtGridLocation.ReadOnly = True
        Me.txtGridLocation.Size = New System.Drawing.Size(103, 21)
        Me.txtGridLocation.TabIndex = 20
        Me.txtGridLocation.Text = "0 of 0"
        '
        'btnGridNext
        '
        Me.btnGridNext.Location = New System.Drawing.Point(179, 4)
        Me.btnGridNext.Name = "btnGridNext"
        Me.btnGridNext.Size = New System.Drawing.Size(23, 26)
        Me.btnGridNext.TabIndex = 18
        Me.btnGridNext.Text = ">"
        '
        'btnGridPrevious
        '
        Me.btnGridPrevious.Location = New System.Drawing.Point(41, 3)
        Me.btnGridPrevious.Name = "btnGridPrevious"
        Me.btnGridPrevious.Size = New System.Drawing.Size(23, 26)
        Me.btnGridPrevious.TabIndex = 16
        Me.btnGridPrevious.Text = "<"
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Red
        Me.lblStatus.Location = New System.Drawing.Point(247, 389)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(242, 25)
        Me.lblStatus.TabIndex = 29
        Me.lblStatus.Text = "Asset(s) Checked Out"
        Me.lblStatus.Visible = False
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Location = New System.Drawing.Point(737, 387)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(100, 30)
        Me.btnSelect.TabIndex = 24
        Me.btnSelect.Text = "Select All"
        '
        'gbFilter
        '
        Me.gbFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFilter.Controls.Add(Me.btnReadTag)
        Me.gbFilter.Controls.Add(Me.chkIsCheckedOut)
        Me.gbFilter.Controls.Add(Me.btnAssetType)
        Me.gbFilter.Controls.Add(Me.UltraLabel9)
        Me.gbFilter.Controls.Add(Me.cbType)
        Me.gbFilter.Controls.Add(Me.btnDeptCode)
        Me.gbFilter.Controls.Add(Me.btnLocation)
        Me.gbFilter.Controls.Add(Me.btnSite)
        Me.gbFilter.Controls.Add(Me.btnSearch)
        Me.gbFilter.Controls.Add(Me.cbSite)
        Me.gbFilter.Controls.Add(Me.UltraLabel8)
        Me.gbFilter.Controls.Add(Me.btnAsset)
        Me.gbFilter.Controls.Add(Me.txtAsset)
        Me.gbFilter.Controls.Add(Me.UltraLabel3)
        Me.gbFilter.Controls.Add(Me.UltraLabel4)
        Me.gbFilter.Controls.Add(Me.cbDepartment)
        Me.gbFilter.Controls.Add(Me.UltraLabel2)
        Me.gbFilter.Controls.Add(Me.cbLocation)
        Me.gbFilter.Location = New System.Drawing.Point(3, 3)
        Me.gbFilter.Name = "gbFilter"
        Me.gbFilter.Size = New System.Drawing.Size(840, 112)
        Me.gbFilter.TabIndex = 0
        Me.gbFilter.Text = "Filter"
        '
        'btnReadTag
        '
        Me.btnReadTag.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReadTag.Location = New System.Drawing.Point(734, 70)
        Me.btnReadTag.Name = "btnReadTag"
        Me.btnReadTag.Size = New System.Drawing.Size(100, 30)
        Me.btnReadTag.TabIndex = 34
        Me.btnReadTag.Text = "Read Tag"
        '
        'chkIsCheckedOut
        '
        Me.chkIsCheckedOut.Location = New System.Drawing.Point(423, 75)
        Me.chkIsCheckedOut.Name = "chkIsCheckedOut"
        Me.chkIsCheckedOut.Size = New System.Drawing.Size(117, 20)
        Me.chkIsCheckedOut.TabIndex = 33
        Me.chkIsCheckedOut.Text = "Is Checked Out"
        '
        'btnAssetType
        '
        Me.btnAssetType.Location = New System.Drawing.Point(579, 51)
        Me.btnAssetType.Name = "btnAssetType"
        Me.btnAssetType.Size = New System.Drawing.Size(32, 21)
        Me.btnAssetType.TabIndex = 8
        Me.btnAssetType.Text = "..."
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Location = New System.Drawing.Point(347, 50)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(70, 21)
        Me.UltraLabel9.TabIndex = 31
        Me.UltraLabel9.Text = "Asset Type :"
        '
        'cbType
        '
        Me.cbType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance156.BackColor = System.Drawing.SystemColors.Window
        Appearance156.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbType.DisplayLayout.Appearance = Appearance156
        Me.cbType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance157.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance157.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance157.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance157.BorderColor = System.Drawing.SystemColors.Window
        Me.cbType.DisplayLayout.GroupByBox.Appearance = Appearance157
        Appearance158.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbType.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance158
        Me.cbType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance159.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance159.BackColor2 = System.Drawing.SystemColors.Control
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance159.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbType.DisplayLayout.GroupByBox.PromptAppearance = Appearance159
        Me.cbType.DisplayLayout.MaxColScrollRegions = 1
        Me.cbType.DisplayLayout.MaxRowScrollRegions = 1
        Appearance160.BackColor = System.Drawing.SystemColors.Window
        Appearance160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbType.DisplayLayout.Override.ActiveCellAppearance = Appearance160
        Appearance161.BackColor = System.Drawing.SystemColors.Highlight
        Appearance161.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbType.DisplayLayout.Override.ActiveRowAppearance = Appearance161
        Me.cbType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance162.BackColor = System.Drawing.SystemColors.Window
        Me.cbType.DisplayLayout.Override.CardAreaAppearance = Appearance162
        Appearance163.BorderColor = System.Drawing.Color.Silver
        Appearance163.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbType.DisplayLayout.Override.CellAppearance = Appearance163
        Me.cbType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbType.DisplayLayout.Override.CellPadding = 0
        Appearance164.BackColor = System.Drawing.SystemColors.Control
        Appearance164.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance164.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance164.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance164.BorderColor = System.Drawing.SystemColors.Window
        Me.cbType.DisplayLayout.Override.GroupByRowAppearance = Appearance164
        Appearance165.TextHAlignAsString = "Left"
        Me.cbType.DisplayLayout.Override.HeaderAppearance = Appearance165
        Me.cbType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance166.BackColor = System.Drawing.SystemColors.Window
        Appearance166.BorderColor = System.Drawing.Color.Silver
        Me.cbType.DisplayLayout.Override.RowAppearance = Appearance166
        Me.cbType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance167.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbType.DisplayLayout.Override.TemplateAddRowAppearance = Appearance167
        Me.cbType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbType.Location = New System.Drawing.Point(423, 49)
        Me.cbType.Name = "cbType"
        Me.cbType.Size = New System.Drawing.Size(150, 22)
        Me.cbType.TabIndex = 7
        '
        'btnDeptCode
        '
        Me.btnDeptCode.Location = New System.Drawing.Point(579, 23)
        Me.btnDeptCode.Name = "btnDeptCode"
        Me.btnDeptCode.Size = New System.Drawing.Size(32, 23)
        Me.btnDeptCode.TabIndex = 6
        Me.btnDeptCode.Text = "..."
        '
        'btnLocation
        '
        Me.btnLocation.Location = New System.Drawing.Point(263, 50)
        Me.btnLocation.Name = "btnLocation"
        Me.btnLocation.Size = New System.Drawing.Size(33, 22)
        Me.btnLocation.TabIndex = 4
        Me.btnLocation.Text = "..."
        '
        'btnSite
        '
        Me.btnSite.Location = New System.Drawing.Point(263, 23)
        Me.btnSite.Name = "btnSite"
        Me.btnSite.Size = New System.Drawing.Size(33, 23)
        Me.btnSite.TabIndex = 2
        Me.btnSite.Text = "..."
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.Location = New System.Drawing.Point(734, 19)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 30)
        Me.btnSearch.TabIndex = 12
        Me.btnSearch.Text = "Search"
        '
        'cbSite
        '
        Me.cbSite.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance168.BackColor = System.Drawing.SystemColors.Window
        Appearance168.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbSite.DisplayLayout.Appearance = Appearance168
        Me.cbSite.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbSite.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance201.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance201.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance201.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance201.BorderColor = System.Drawing.SystemColors.Window
        Me.cbSite.DisplayLayout.GroupByBox.Appearance = Appearance201
        Appearance202.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbSite.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance202
        Me.cbSite.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance203.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance203.BackColor2 = System.Drawing.SystemColors.Control
        Appearance203.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance203.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbSite.DisplayLayout.GroupByBox.PromptAppearance = Appearance203
        Me.cbSite.DisplayLayout.MaxColScrollRegions = 1
        Me.cbSite.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbSite.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbSite.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.cbSite.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbSite.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.cbSite.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbSite.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cbSite.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbSite.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cbSite.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.cbSite.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cbSite.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbSite.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cbSite.DisplayLayout.Override.RowAppearance = Appearance47
        Me.cbSite.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbSite.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.cbSite.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbSite.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbSite.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbSite.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbSite.Location = New System.Drawing.Point(107, 22)
        Me.cbSite.Name = "cbSite"
        Me.cbSite.Size = New System.Drawing.Size(150, 22)
        Me.cbSite.TabIndex = 1
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(16, 23)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(28, 20)
        Me.UltraLabel8.TabIndex = 21
        Me.UltraLabel8.Text = "Site:"
        '
        'btnAsset
        '
        Me.btnAsset.Location = New System.Drawing.Point(263, 76)
        Me.btnAsset.Name = "btnAsset"
        Me.btnAsset.Size = New System.Drawing.Size(32, 21)
        Me.btnAsset.TabIndex = 11
        Me.btnAsset.Text = "..."
        '
        'txtAsset
        '
        Me.txtAsset.Location = New System.Drawing.Point(107, 75)
        Me.txtAsset.Name = "txtAsset"
        Me.txtAsset.Size = New System.Drawing.Size(150, 21)
        Me.txtAsset.TabIndex = 10
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 75)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(45, 21)
        Me.UltraLabel3.TabIndex = 18
        Me.UltraLabel3.Text = "Asset :"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(347, 23)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(70, 22)
        Me.UltraLabel4.TabIndex = 10
        Me.UltraLabel4.Text = "Department:"
        '
        'cbDepartment
        '
        Me.cbDepartment.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance138.BackColor = System.Drawing.SystemColors.Window
        Appearance138.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbDepartment.DisplayLayout.Appearance = Appearance138
        Me.cbDepartment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbDepartment.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance139.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance139.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance139.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance139.BorderColor = System.Drawing.SystemColors.Window
        Me.cbDepartment.DisplayLayout.GroupByBox.Appearance = Appearance139
        Appearance140.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbDepartment.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance140
        Me.cbDepartment.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance141.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance141.BackColor2 = System.Drawing.SystemColors.Control
        Appearance141.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance141.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbDepartment.DisplayLayout.GroupByBox.PromptAppearance = Appearance141
        Me.cbDepartment.DisplayLayout.MaxColScrollRegions = 1
        Me.cbDepartment.DisplayLayout.MaxRowScrollRegions = 1
        Appearance142.BackColor = System.Drawing.SystemColors.Window
        Appearance142.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbDepartment.DisplayLayout.Override.ActiveCellAppearance = Appearance142
        Appearance143.BackColor = System.Drawing.SystemColors.Highlight
        Appearance143.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbDepartment.DisplayLayout.Override.ActiveRowAppearance = Appearance143
        Me.cbDepartment.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbDepartment.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance144.BackColor = System.Drawing.SystemColors.Window
        Me.cbDepartment.DisplayLayout.Override.CardAreaAppearance = Appearance144
        Appearance145.BorderColor = System.Drawing.Color.Silver
        Appearance145.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbDepartment.DisplayLayout.Override.CellAppearance = Appearance145
        Me.cbDepartment.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbDepartment.DisplayLayout.Override.CellPadding = 0
        Appearance146.BackColor = System.Drawing.SystemColors.Control
        Appearance146.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance146.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance146.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance146.BorderColor = System.Drawing.SystemColors.Window
        Me.cbDepartment.DisplayLayout.Override.GroupByRowAppearance = Appearance146
        Appearance147.TextHAlignAsString = "Left"
        Me.cbDepartment.DisplayLayout.Override.HeaderAppearance = Appearance147
        Me.cbDepartment.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbDepartment.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance148.BackColor = System.Drawing.SystemColors.Window
        Appearance148.BorderColor = System.Drawing.Color.Silver
        Me.cbDepartment.DisplayLayout.Override.RowAppearance = Appearance148
        Me.cbDepartment.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance149.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbDepartment.DisplayLayout.Override.TemplateAddRowAppearance = Appearance149
        Me.cbDepartment.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbDepartment.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbDepartment.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbDepartment.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbDepartment.Location = New System.Drawing.Point(423, 22)
        Me.cbDepartment.Name = "cbDepartment"
        Me.cbDepartment.Size = New System.Drawing.Size(150, 22)
        Me.cbDepartment.TabIndex = 5
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 49)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(58, 22)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.Text = "Location:"
        '
        'cbLocation
        '
        Me.cbLocation.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance150.BackColor = System.Drawing.SystemColors.Window
        Appearance150.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbLocation.DisplayLayout.Appearance = Appearance150
        Me.cbLocation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbLocation.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance151.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance151.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance151.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance151.BorderColor = System.Drawing.SystemColors.Window
        Me.cbLocation.DisplayLayout.GroupByBox.Appearance = Appearance151
        Appearance152.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbLocation.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance152
        Me.cbLocation.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance153.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance153.BackColor2 = System.Drawing.SystemColors.Control
        Appearance153.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance153.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbLocation.DisplayLayout.GroupByBox.PromptAppearance = Appearance153
        Me.cbLocation.DisplayLayout.MaxColScrollRegions = 1
        Me.cbLocation.DisplayLayout.MaxRowScrollRegions = 1
        Appearance154.BackColor = System.Drawing.SystemColors.Window
        Appearance154.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbLocation.DisplayLayout.Override.ActiveCellAppearance = Appearance154
        Appearance155.BackColor = System.Drawing.SystemColors.Highlight
        Appearance155.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbLocation.DisplayLayout.Override.ActiveRowAppearance = Appearance155
        Me.cbLocation.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbLocation.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance169.BackColor = System.Drawing.SystemColors.Window
        Me.cbLocation.DisplayLayout.Override.CardAreaAppearance = Appearance169
        Appearance170.BorderColor = System.Drawing.Color.Silver
        Appearance170.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbLocation.DisplayLayout.Override.CellAppearance = Appearance170
        Me.cbLocation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbLocation.DisplayLayout.Override.CellPadding = 0
        Appearance171.BackColor = System.Drawing.SystemColors.Control
        Appearance171.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance171.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance171.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance171.BorderColor = System.Drawing.SystemColors.Window
        Me.cbLocation.DisplayLayout.Override.GroupByRowAppearance = Appearance171
        Appearance172.TextHAlignAsString = "Left"
        Me.cbLocation.DisplayLayout.Override.HeaderAppearance = Appearance172
        Me.cbLocation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbLocation.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance173.BackColor = System.Drawing.SystemColors.Window
        Appearance173.BorderColor = System.Drawing.Color.Silver
        Me.cbLocation.DisplayLayout.Override.RowAppearance = Appearance173
        Me.cbLocation.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance174.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbLocation.DisplayLayout.Override.TemplateAddRowAppearance = Appearance174
        Me.cbLocation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbLocation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbLocation.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbLocation.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbLocation.Location = New System.Drawing.Point(107, 49)
        Me.cbLocation.Name = "cbLocation"
        Me.cbLocation.Size = New System.Drawing.Size(150, 22)
        Me.cbLocation.TabIndex = 3
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Location = New System.Drawing.Point(631, 387)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(100, 30)
        Me.btnClear.TabIndex = 23
        Me.btnClear.Text = "Clear All"
        '
        'gbComplete
        '
        Me.gbComplete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbComplete.Controls.Add(Me.btnAssignedTo)
        Me.gbComplete.Controls.Add(Me.cbCheckedOutTo)
        Me.gbComplete.Controls.Add(Me.osCheckedOutTo)
        Me.gbComplete.Controls.Add(Me.UltraLabel6)
        Me.gbComplete.Controls.Add(Me.calDateDue)
        Me.gbComplete.Controls.Add(Me.UltraLabel5)
        Me.gbComplete.Controls.Add(Me.txtNotes)
        Me.gbComplete.Controls.Add(Me.UltraLabel7)
        Me.gbComplete.Location = New System.Drawing.Point(3, 424)
        Me.gbComplete.Name = "gbComplete"
        Me.gbComplete.Size = New System.Drawing.Size(840, 162)
        Me.gbComplete.TabIndex = 15
        Me.gbComplete.Text = "Completion Information"
        '
        'btnAssignedTo
        '
        Me.btnAssignedTo.Location = New System.Drawing.Point(328, 26)
        Me.btnAssignedTo.Name = "btnAssignedTo"
        Me.btnAssignedTo.Size = New System.Drawing.Size(33, 23)
        Me.btnAssignedTo.TabIndex = 3
        Me.btnAssignedTo.Text = "..."
        '
        'cbCheckedOutTo
        '
        Me.cbCheckedOutTo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Appearance107.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbCheckedOutTo.DisplayLayout.Appearance = Appearance107
        Me.cbCheckedOutTo.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbCheckedOutTo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance108.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance108.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance108.BorderColor = System.Drawing.SystemColors.Window
        Me.cbCheckedOutTo.DisplayLayout.GroupByBox.Appearance = Appearance108
        Appearance109.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbCheckedOutTo.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance109
        Me.cbCheckedOutTo.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance110.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance110.BackColor2 = System.Drawing.SystemColors.Control
        Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance110.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbCheckedOutTo.DisplayLayout.GroupByBox.PromptAppearance = Appearance110
        Me.cbCheckedOutTo.DisplayLayout.MaxColScrollRegions = 1
        Me.cbCheckedOutTo.DisplayLayout.MaxRowScrollRegions = 1
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbCheckedOutTo.DisplayLayout.Override.ActiveCellAppearance = Appearance61
        Appearance58.BackColor = System.Drawing.SystemColors.Highlight
        Appearance58.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbCheckedOutTo.DisplayLayout.Override.ActiveRowAppearance = Appearance58
        Me.cbCheckedOutTo.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbCheckedOutTo.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Me.cbCheckedOutTo.DisplayLayout.Override.CardAreaAppearance = Appearance59
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Appearance57.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbCheckedOutTo.DisplayLayout.Override.CellAppearance = Appearance57
        Me.cbCheckedOutTo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbCheckedOutTo.DisplayLayout.Override.CellPadding = 0
        Appearance60.BackColor = System.Drawing.SystemColors.Control
        Appearance60.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance60.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance60.BorderColor = System.Drawing.SystemColors.Window
        Me.cbCheckedOutTo.DisplayLayout.Override.GroupByRowAppearance = Appearance60
        Appearance68.TextHAlignAsString = "Left"
        Me.cbCheckedOutTo.DisplayLayout.Override.HeaderAppearance = Appearance68
        Me.cbCheckedOutTo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbCheckedOutTo.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.cbCheckedOutTo.DisplayLayout.Override.RowAppearance = Appearance71
        Me.cbCheckedOutTo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance69.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbCheckedOutTo.DisplayLayout.Override.TemplateAddRowAppearance = Appearance69
        Me.cbCheckedOutTo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbCheckedOutTo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbCheckedOutTo.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbCheckedOutTo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbCheckedOutTo.Location = New System.Drawing.Point(196, 26)
        Me.cbCheckedOutTo.Name = "cbCheckedOutTo"
        Me.cbCheckedOutTo.Size = New System.Drawing.Size(126, 22)
        Me.cbCheckedOutTo.TabIndex = 2
        '
        'osCheckedOutTo
        '
        Me.osCheckedOutTo.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.DataValue = "Employee"
        ValueListItem1.DisplayText = "Employee"
        ValueListItem2.DataValue = "Customer"
        ValueListItem2.DisplayText = "Customer"
        Me.osCheckedOutTo.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.osCheckedOutTo.Location = New System.Drawing.Point(114, 26)
        Me.osCheckedOutTo.Name = "osCheckedOutTo"
        Me.osCheckedOutTo.Size = New System.Drawing.Size(76, 35)
        Me.osCheckedOutTo.TabIndex = 1
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 26)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(99, 23)
        Me.UltraLabel6.TabIndex = 19
        Me.UltraLabel6.Text = "Checked Out To:"
        '
        'calDateDue
        '
        Me.calDateDue.BackColor = System.Drawing.SystemColors.Window
        Me.calDateDue.DateButtons.Add(DateButton1)
        Me.calDateDue.Location = New System.Drawing.Point(196, 54)
        Me.calDateDue.Name = "calDateDue"
        Me.calDateDue.NonAutoSizeHeight = 21
        Me.calDateDue.Size = New System.Drawing.Size(126, 21)
        Me.calDateDue.TabIndex = 4
        Me.calDateDue.Value = New Date(2009, 2, 3, 0, 0, 0, 0)
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 54)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(75, 21)
        Me.UltraLabel5.TabIndex = 18
        Me.UltraLabel5.Text = "Date Due:"
        '
        'txtNotes
        '
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(388, 45)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(446, 104)
        Me.txtNotes.TabIndex = 5
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(388, 26)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(54, 23)
        Me.UltraLabel7.TabIndex = 4
        Me.UltraLabel7.Text = "Notes:"
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Key = "Check Out"
        Appearance187.Image = Global.My.Resources.Resources.SelectOut
        UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance187
        UltraExplorerBarItem1.Text = "Check Out"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1})
        UltraExplorerBarGroup1.Key = "Check Out"
        UltraExplorerBarGroup1.Text = "Check Out"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1})
        Me.UltraExplorerBar1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImages
        Me.UltraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(60, 60)
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(144, 596)
        Me.UltraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.UltraExplorerBar1.TabIndex = 1
        '
        'frmCheckOut
        '
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCheckOut"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Check Out"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtGridLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFilter.ResumeLayout(False)
        Me.gbFilter.PerformLayout()
        CType(Me.cbType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAsset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbComplete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbComplete.ResumeLayout(False)
        Me.gbComplete.PerformLayout()
        CType(Me.cbCheckedOutTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.osCheckedOutTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calDateDue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dg As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents gbComplete As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtNotes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents calDateDue As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents osCheckedOutTo As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gbFilter As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnAssetType As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cbType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents btnDeptCode As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnLocation As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSite As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSearch As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cbSite As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnAsset As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtAsset As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cbDepartment As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cbLocation As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents btnSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnClear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkIsCheckedOut As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cbCheckedOutTo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents btnAssignedTo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnGridStart As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGridFinalRecord As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtGridLocation As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnGridNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGridPrevious As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnReadTag As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
End Class
