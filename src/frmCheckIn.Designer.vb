<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckIn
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
		Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
		Dim Column0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 0", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
		Dim Column1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 1")
		Dim Column2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 2")
		Dim Column3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 3")
		Dim Column4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 4")
		Dim Column5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 5")
		Dim Column6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 6")
		Dim Column7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 7")
		Dim Column8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Column 8")
		Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
		Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
		Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
		Me.gbFilter = New Infragistics.Win.Misc.UltraGroupBox
		Me.btnReadTag = New Infragistics.Win.Misc.UltraButton
		Me.chkIsCheckedOut = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
		Me.btnAssetType = New Infragistics.Win.Misc.UltraButton
		Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
		Me.cbType = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.btnDeptCode = New Infragistics.Win.Misc.UltraButton
		Me.btnLocation = New Infragistics.Win.Misc.UltraButton
		Me.btnSearch = New Infragistics.Win.Misc.UltraButton
		Me.btnSite = New Infragistics.Win.Misc.UltraButton
		Me.cbSite = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
		Me.btnAsset = New Infragistics.Win.Misc.UltraButton
		Me.txtAsset = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
		Me.cbDepartment = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
		Me.cbLocation = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.btnSelect = New Infragistics.Win.Misc.UltraButton
		Me.btnClear = New Infragistics.Win.Misc.UltraButton
		Me.gbComplete = New Infragistics.Win.Misc.UltraGroupBox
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
		CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'dg
		'
		Appearance118.BackColor = System.Drawing.SystemColors.Window
		Appearance118.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.dg.DisplayLayout.Appearance = Appearance118
		Me.dg.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
		Column0.Header.VisiblePosition = 0
		Column0.Width = 44
		Column1.Header.VisiblePosition = 1
		Column1.Width = 94
		Column2.Header.VisiblePosition = 2
		Column2.Width = 179
		Column3.Header.VisiblePosition = 3
		Column3.Width = 86
		Column4.Header.VisiblePosition = 4
		Column4.Width = 69
		Column5.Header.VisiblePosition = 5
		Column5.Width = 89
		Column6.Header.VisiblePosition = 6
		Column6.Width = 89
		Column7.Header.VisiblePosition = 7
		Column7.Width = 74
		Column8.Header.VisiblePosition = 8
		Column8.Width = 89
		Band0.Columns.AddRange(New Object() {Column0, Column1, Column2, Column3, Column4, Column5, Column6, Column7, Column8})
		Me.dg.DisplayLayout.BandsSerializer.Add(Band0)
		Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.dg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance119.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance119.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance119.BorderColor = System.Drawing.SystemColors.Window
		Me.dg.DisplayLayout.GroupByBox.Appearance = Appearance119
		Appearance120.ForeColor = System.Drawing.SystemColors.GrayText
		Me.dg.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance120
		Me.dg.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance121.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance121.BackColor2 = System.Drawing.SystemColors.Control
		Appearance121.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance121.ForeColor = System.Drawing.SystemColors.GrayText
		Me.dg.DisplayLayout.GroupByBox.PromptAppearance = Appearance121
		Me.dg.DisplayLayout.MaxColScrollRegions = 1
		Me.dg.DisplayLayout.MaxRowScrollRegions = 1
		Appearance123.BackColor = System.Drawing.SystemColors.Window
		Appearance123.ForeColor = System.Drawing.SystemColors.ControlText
		Me.dg.DisplayLayout.Override.ActiveCellAppearance = Appearance123
		Appearance124.BackColor = System.Drawing.SystemColors.Highlight
		Appearance124.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.dg.DisplayLayout.Override.ActiveRowAppearance = Appearance124
		Me.dg.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
		Me.dg.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
		Me.dg.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
		Me.dg.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.dg.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance125.BackColor = System.Drawing.SystemColors.Window
		Me.dg.DisplayLayout.Override.CardAreaAppearance = Appearance125
		Appearance126.BorderColor = System.Drawing.Color.Silver
		Appearance126.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.dg.DisplayLayout.Override.CellAppearance = Appearance126
		Me.dg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.dg.DisplayLayout.Override.CellPadding = 0
		Appearance127.BackColor = System.Drawing.SystemColors.Control
		Appearance127.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance127.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance127.BorderColor = System.Drawing.SystemColors.Window
		Me.dg.DisplayLayout.Override.GroupByRowAppearance = Appearance127
		Appearance128.ForeColor = System.Drawing.Color.Red
		Appearance128.TextHAlignAsString = "Left"
		Me.dg.DisplayLayout.Override.HeaderAppearance = Appearance128
		Me.dg.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.dg.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance129.BackColor = System.Drawing.SystemColors.Window
		Appearance129.BorderColor = System.Drawing.Color.Silver
		Me.dg.DisplayLayout.Override.RowAppearance = Appearance129
		Me.dg.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
		Me.dg.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
		Appearance30.BackColor = System.Drawing.SystemColors.ControlLight
		Me.dg.DisplayLayout.Override.TemplateAddRowAppearance = Appearance30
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
		Me.SplitContainer1.Panel1.Controls.Add(Me.gbFilter)
		Me.SplitContainer1.Panel1.Controls.Add(Me.btnSelect)
		Me.SplitContainer1.Panel1.Controls.Add(Me.btnClear)
		Me.SplitContainer1.Panel1.Controls.Add(Me.gbComplete)
		'
		'SplitContainer1.Panel2
		'
		Me.SplitContainer1.Panel2.Controls.Add(Me.UltraExplorerBar1)
		Me.SplitContainer1.Size = New System.Drawing.Size(1000, 600)
		Me.SplitContainer1.SplitterDistance = 850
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
		Me.UltraGroupBox1.TabIndex = 29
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
		Me.lblStatus.Size = New System.Drawing.Size(224, 25)
		Me.lblStatus.TabIndex = 28
		Me.lblStatus.Text = "Asset(s) Checked In"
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
		Me.gbFilter.Controls.Add(Me.btnSearch)
		Me.gbFilter.Controls.Add(Me.btnSite)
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
		Me.gbFilter.TabIndex = 27
		Me.gbFilter.Text = "Filter"
		'
		'btnReadTag
		'
		Me.btnReadTag.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnReadTag.Location = New System.Drawing.Point(734, 74)
		Me.btnReadTag.Name = "btnReadTag"
		Me.btnReadTag.Size = New System.Drawing.Size(100, 30)
		Me.btnReadTag.TabIndex = 34
		Me.btnReadTag.Text = "Read Tag"
		'
		'chkIsCheckedOut
		'
		Me.chkIsCheckedOut.Location = New System.Drawing.Point(425, 79)
		Me.chkIsCheckedOut.Name = "chkIsCheckedOut"
		Me.chkIsCheckedOut.Size = New System.Drawing.Size(106, 20)
		Me.chkIsCheckedOut.TabIndex = 33
		Me.chkIsCheckedOut.Text = "Is Checked Out"
		'
		'btnAssetType
		'
		Me.btnAssetType.Location = New System.Drawing.Point(581, 49)
		Me.btnAssetType.Name = "btnAssetType"
		Me.btnAssetType.Size = New System.Drawing.Size(33, 22)
		Me.btnAssetType.TabIndex = 8
		Me.btnAssetType.Text = "..."
		'
		'UltraLabel9
		'
		Me.UltraLabel9.Location = New System.Drawing.Point(349, 49)
		Me.UltraLabel9.Name = "UltraLabel9"
		Me.UltraLabel9.Size = New System.Drawing.Size(70, 23)
		Me.UltraLabel9.TabIndex = 31
		Me.UltraLabel9.Text = "Asset Type :"
		'
		'cbType
		'
		Me.cbType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Appearance1.BackColor = System.Drawing.SystemColors.Window
		Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.cbType.DisplayLayout.Appearance = Appearance1
		Me.cbType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.cbType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance2.BorderColor = System.Drawing.SystemColors.Window
		Me.cbType.DisplayLayout.GroupByBox.Appearance = Appearance2
		Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cbType.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
		Me.cbType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance4.BackColor2 = System.Drawing.SystemColors.Control
		Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cbType.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
		Me.cbType.DisplayLayout.MaxColScrollRegions = 1
		Me.cbType.DisplayLayout.MaxRowScrollRegions = 1
		Appearance5.BackColor = System.Drawing.SystemColors.Window
		Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cbType.DisplayLayout.Override.ActiveCellAppearance = Appearance5
		Appearance6.BackColor = System.Drawing.SystemColors.Highlight
		Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.cbType.DisplayLayout.Override.ActiveRowAppearance = Appearance6
		Me.cbType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.cbType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance7.BackColor = System.Drawing.SystemColors.Window
		Me.cbType.DisplayLayout.Override.CardAreaAppearance = Appearance7
		Appearance8.BorderColor = System.Drawing.Color.Silver
		Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.cbType.DisplayLayout.Override.CellAppearance = Appearance8
		Me.cbType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.cbType.DisplayLayout.Override.CellPadding = 0
		Appearance9.BackColor = System.Drawing.SystemColors.Control
		Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance9.BorderColor = System.Drawing.SystemColors.Window
		Me.cbType.DisplayLayout.Override.GroupByRowAppearance = Appearance9
		Appearance10.TextHAlignAsString = "Left"
		Me.cbType.DisplayLayout.Override.HeaderAppearance = Appearance10
		Me.cbType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.cbType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance11.BackColor = System.Drawing.SystemColors.Window
		Appearance11.BorderColor = System.Drawing.Color.Silver
		Me.cbType.DisplayLayout.Override.RowAppearance = Appearance11
		Me.cbType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cbType.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
		Me.cbType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cbType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cbType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cbType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
		Me.cbType.Location = New System.Drawing.Point(425, 49)
		Me.cbType.Name = "cbType"
		Me.cbType.Size = New System.Drawing.Size(150, 22)
		Me.cbType.TabIndex = 7
		'
		'btnDeptCode
		'
		Me.btnDeptCode.Location = New System.Drawing.Point(581, 22)
		Me.btnDeptCode.Name = "btnDeptCode"
		Me.btnDeptCode.Size = New System.Drawing.Size(33, 22)
		Me.btnDeptCode.TabIndex = 6
		Me.btnDeptCode.Text = "..."
		'
		'btnLocation
		'
		Me.btnLocation.Location = New System.Drawing.Point(263, 49)
		Me.btnLocation.Name = "btnLocation"
		Me.btnLocation.Size = New System.Drawing.Size(33, 21)
		Me.btnLocation.TabIndex = 4
		Me.btnLocation.Text = "..."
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
		'btnSite
		'
		Me.btnSite.Location = New System.Drawing.Point(263, 22)
		Me.btnSite.Name = "btnSite"
		Me.btnSite.Size = New System.Drawing.Size(33, 22)
		Me.btnSite.TabIndex = 2
		Me.btnSite.Text = "..."
		'
		'cbSite
		'
		Me.cbSite.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Appearance13.BackColor = System.Drawing.SystemColors.Window
		Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.cbSite.DisplayLayout.Appearance = Appearance13
		Me.cbSite.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.cbSite.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance14.BorderColor = System.Drawing.SystemColors.Window
		Me.cbSite.DisplayLayout.GroupByBox.Appearance = Appearance14
		Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cbSite.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
		Me.cbSite.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance16.BackColor2 = System.Drawing.SystemColors.Control
		Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cbSite.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
		Me.cbSite.DisplayLayout.MaxColScrollRegions = 1
		Me.cbSite.DisplayLayout.MaxRowScrollRegions = 1
		Appearance17.BackColor = System.Drawing.SystemColors.Window
		Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cbSite.DisplayLayout.Override.ActiveCellAppearance = Appearance17
		Appearance18.BackColor = System.Drawing.SystemColors.Highlight
		Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.cbSite.DisplayLayout.Override.ActiveRowAppearance = Appearance18
		Me.cbSite.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.cbSite.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance19.BackColor = System.Drawing.SystemColors.Window
		Me.cbSite.DisplayLayout.Override.CardAreaAppearance = Appearance19
		Appearance20.BorderColor = System.Drawing.Color.Silver
		Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.cbSite.DisplayLayout.Override.CellAppearance = Appearance20
		Me.cbSite.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.cbSite.DisplayLayout.Override.CellPadding = 0
		Appearance21.BackColor = System.Drawing.SystemColors.Control
		Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance21.BorderColor = System.Drawing.SystemColors.Window
		Me.cbSite.DisplayLayout.Override.GroupByRowAppearance = Appearance21
		Appearance22.TextHAlignAsString = "Left"
		Me.cbSite.DisplayLayout.Override.HeaderAppearance = Appearance22
		Me.cbSite.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.cbSite.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance23.BackColor = System.Drawing.SystemColors.Window
		Appearance23.BorderColor = System.Drawing.Color.Silver
		Me.cbSite.DisplayLayout.Override.RowAppearance = Appearance23
		Me.cbSite.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cbSite.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
		Me.cbSite.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cbSite.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cbSite.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cbSite.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
		Me.cbSite.Location = New System.Drawing.Point(107, 23)
		Me.cbSite.Name = "cbSite"
		Me.cbSite.Size = New System.Drawing.Size(150, 22)
		Me.cbSite.TabIndex = 1
		'
		'UltraLabel8
		'
		Me.UltraLabel8.Location = New System.Drawing.Point(16, 23)
		Me.UltraLabel8.Name = "UltraLabel8"
		Me.UltraLabel8.Size = New System.Drawing.Size(47, 21)
		Me.UltraLabel8.TabIndex = 21
		Me.UltraLabel8.Text = "Site:"
		'
		'btnAsset
		'
		Me.btnAsset.Location = New System.Drawing.Point(263, 80)
		Me.btnAsset.Name = "btnAsset"
		Me.btnAsset.Size = New System.Drawing.Size(33, 21)
		Me.btnAsset.TabIndex = 11
		Me.btnAsset.Text = "..."
		'
		'txtAsset
		'
		Me.txtAsset.Location = New System.Drawing.Point(107, 79)
		Me.txtAsset.Name = "txtAsset"
		Me.txtAsset.Size = New System.Drawing.Size(150, 21)
		Me.txtAsset.TabIndex = 10
		'
		'UltraLabel3
		'
		Me.UltraLabel3.Location = New System.Drawing.Point(16, 78)
		Me.UltraLabel3.Name = "UltraLabel3"
		Me.UltraLabel3.Size = New System.Drawing.Size(50, 23)
		Me.UltraLabel3.TabIndex = 18
		Me.UltraLabel3.Text = "Asset :"
		'
		'UltraLabel4
		'
		Me.UltraLabel4.Location = New System.Drawing.Point(349, 23)
		Me.UltraLabel4.Name = "UltraLabel4"
		Me.UltraLabel4.Size = New System.Drawing.Size(70, 23)
		Me.UltraLabel4.TabIndex = 10
		Me.UltraLabel4.Text = "Department:"
		'
		'cbDepartment
		'
		Me.cbDepartment.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Appearance25.BackColor = System.Drawing.SystemColors.Window
		Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.cbDepartment.DisplayLayout.Appearance = Appearance25
		Me.cbDepartment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.cbDepartment.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance26.BorderColor = System.Drawing.SystemColors.Window
		Me.cbDepartment.DisplayLayout.GroupByBox.Appearance = Appearance26
		Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cbDepartment.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
		Me.cbDepartment.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance28.BackColor2 = System.Drawing.SystemColors.Control
		Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cbDepartment.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
		Me.cbDepartment.DisplayLayout.MaxColScrollRegions = 1
		Me.cbDepartment.DisplayLayout.MaxRowScrollRegions = 1
		Appearance29.BackColor = System.Drawing.SystemColors.Window
		Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cbDepartment.DisplayLayout.Override.ActiveCellAppearance = Appearance29
		Appearance32.BackColor = System.Drawing.SystemColors.Highlight
		Appearance32.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.cbDepartment.DisplayLayout.Override.ActiveRowAppearance = Appearance32
		Me.cbDepartment.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.cbDepartment.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance33.BackColor = System.Drawing.SystemColors.Window
		Me.cbDepartment.DisplayLayout.Override.CardAreaAppearance = Appearance33
		Appearance34.BorderColor = System.Drawing.Color.Silver
		Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.cbDepartment.DisplayLayout.Override.CellAppearance = Appearance34
		Me.cbDepartment.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.cbDepartment.DisplayLayout.Override.CellPadding = 0
		Appearance35.BackColor = System.Drawing.SystemColors.Control
		Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance35.BorderColor = System.Drawing.SystemColors.Window
		Me.cbDepartment.DisplayLayout.Override.GroupByRowAppearance = Appearance35
		Appearance36.TextHAlignAsString = "Left"
		Me.cbDepartment.DisplayLayout.Override.HeaderAppearance = Appearance36
		Me.cbDepartment.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.cbDepartment.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance37.BackColor = System.Drawing.SystemColors.Window
		Appearance37.BorderColor = System.Drawing.Color.Silver
		Me.cbDepartment.DisplayLayout.Override.RowAppearance = Appearance37
		Me.cbDepartment.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance38.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cbDepartment.DisplayLayout.Override.TemplateAddRowAppearance = Appearance38
		Me.cbDepartment.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cbDepartment.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cbDepartment.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cbDepartment.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
		Me.cbDepartment.Location = New System.Drawing.Point(425, 22)
		Me.cbDepartment.Name = "cbDepartment"
		Me.cbDepartment.Size = New System.Drawing.Size(150, 22)
		Me.cbDepartment.TabIndex = 5
		'
		'UltraLabel2
		'
		Me.UltraLabel2.Location = New System.Drawing.Point(16, 49)
		Me.UltraLabel2.Name = "UltraLabel2"
		Me.UltraLabel2.Size = New System.Drawing.Size(61, 22)
		Me.UltraLabel2.TabIndex = 8
		Me.UltraLabel2.Text = "Location:"
		'
		'cbLocation
		'
		Me.cbLocation.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Appearance40.BackColor = System.Drawing.SystemColors.Window
		Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.cbLocation.DisplayLayout.Appearance = Appearance40
		Me.cbLocation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.cbLocation.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance31.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance31.BorderColor = System.Drawing.SystemColors.Window
		Me.cbLocation.DisplayLayout.GroupByBox.Appearance = Appearance31
		Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cbLocation.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
		Me.cbLocation.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance98.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance98.BackColor2 = System.Drawing.SystemColors.Control
		Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
		Me.cbLocation.DisplayLayout.GroupByBox.PromptAppearance = Appearance98
		Me.cbLocation.DisplayLayout.MaxColScrollRegions = 1
		Me.cbLocation.DisplayLayout.MaxRowScrollRegions = 1
		Appearance99.BackColor = System.Drawing.SystemColors.Window
		Appearance99.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cbLocation.DisplayLayout.Override.ActiveCellAppearance = Appearance99
		Appearance100.BackColor = System.Drawing.SystemColors.Highlight
		Appearance100.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.cbLocation.DisplayLayout.Override.ActiveRowAppearance = Appearance100
		Me.cbLocation.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.cbLocation.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance101.BackColor = System.Drawing.SystemColors.Window
		Me.cbLocation.DisplayLayout.Override.CardAreaAppearance = Appearance101
		Appearance102.BorderColor = System.Drawing.Color.Silver
		Appearance102.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.cbLocation.DisplayLayout.Override.CellAppearance = Appearance102
		Me.cbLocation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.cbLocation.DisplayLayout.Override.CellPadding = 0
		Appearance103.BackColor = System.Drawing.SystemColors.Control
		Appearance103.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance103.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance103.BorderColor = System.Drawing.SystemColors.Window
		Me.cbLocation.DisplayLayout.Override.GroupByRowAppearance = Appearance103
		Appearance104.TextHAlignAsString = "Left"
		Me.cbLocation.DisplayLayout.Override.HeaderAppearance = Appearance104
		Me.cbLocation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.cbLocation.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance105.BackColor = System.Drawing.SystemColors.Window
		Appearance105.BorderColor = System.Drawing.Color.Silver
		Me.cbLocation.DisplayLayout.Override.RowAppearance = Appearance105
		Me.cbLocation.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance106.BackColor = System.Drawing.SystemColors.ControlLight
		Me.cbLocation.DisplayLayout.Override.TemplateAddRowAppearance = Appearance106
		Me.cbLocation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.cbLocation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.cbLocation.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.cbLocation.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
		Me.cbLocation.Location = New System.Drawing.Point(107, 49)
		Me.cbLocation.Name = "cbLocation"
		Me.cbLocation.Size = New System.Drawing.Size(150, 22)
		Me.cbLocation.TabIndex = 3
		'
		'btnSelect
		'
		Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnSelect.Location = New System.Drawing.Point(737, 385)
		Me.btnSelect.Name = "btnSelect"
		Me.btnSelect.Size = New System.Drawing.Size(100, 30)
		Me.btnSelect.TabIndex = 2
		Me.btnSelect.Text = "Select All"
		'
		'btnClear
		'
		Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnClear.Location = New System.Drawing.Point(631, 386)
		Me.btnClear.Name = "btnClear"
		Me.btnClear.Size = New System.Drawing.Size(100, 30)
		Me.btnClear.TabIndex = 1
		Me.btnClear.Text = "Clear All"
		'
		'gbComplete
		'
		Me.gbComplete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.gbComplete.Controls.Add(Me.txtNotes)
		Me.gbComplete.Controls.Add(Me.UltraLabel7)
		Me.gbComplete.Location = New System.Drawing.Point(3, 424)
		Me.gbComplete.Name = "gbComplete"
		Me.gbComplete.Size = New System.Drawing.Size(840, 162)
		Me.gbComplete.TabIndex = 15
		Me.gbComplete.Text = "Completion Information"
		'
		'txtNotes
		'
		Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtNotes.Location = New System.Drawing.Point(9, 55)
		Me.txtNotes.Multiline = True
		Me.txtNotes.Name = "txtNotes"
		Me.txtNotes.Size = New System.Drawing.Size(825, 90)
		Me.txtNotes.TabIndex = 1
		'
		'UltraLabel7
		'
		Me.UltraLabel7.Location = New System.Drawing.Point(9, 26)
		Me.UltraLabel7.Name = "UltraLabel7"
		Me.UltraLabel7.Size = New System.Drawing.Size(168, 23)
		Me.UltraLabel7.TabIndex = 4
		Me.UltraLabel7.Text = "Notes:"
		'
		'UltraExplorerBar1
		'
		Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
		UltraExplorerBarItem2.Key = "Check In"
		Appearance107.Image = My.Resources.Resources.SelectIn
		UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance107
		UltraExplorerBarItem2.Text = "Check In"
		UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem2})
		UltraExplorerBarGroup2.Key = "Check In"
		UltraExplorerBarGroup2.Text = "Check In"
		Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup2})
		Me.UltraExplorerBar1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImagesWithText
		Me.UltraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(60, 60)
		Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
		Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
		Me.UltraExplorerBar1.Size = New System.Drawing.Size(142, 596)
		Me.UltraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
		Me.UltraExplorerBar1.TabIndex = 1
		'
		'frmCheckIn
		'
		Me.AcceptButton = Me.btnSearch
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1000, 600)
		Me.Controls.Add(Me.SplitContainer1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "frmCheckIn"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Check In"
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
		CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents dg As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
	Friend WithEvents gbComplete As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents txtNotes As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents btnSelect As Infragistics.Win.Misc.UltraButton
	Friend WithEvents btnClear As Infragistics.Win.Misc.UltraButton
	Friend WithEvents gbFilter As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents chkIsCheckedOut As Infragistics.Win.UltraWinEditors.UltraCheckEditor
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
