<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAudit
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExpandoBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem52 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExpandoBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem47 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem40 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem41 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExpandoBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem53 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem55 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem57 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExpandoBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem59 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem37 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem39 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.dg = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.dgEnteredItems = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnGridStart2 = New Infragistics.Win.Misc.UltraButton
        Me.btnGridFinalRecord2 = New Infragistics.Win.Misc.UltraButton
        Me.txtGridLocation2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnGridNext2 = New Infragistics.Win.Misc.UltraButton
        Me.btnGridPrevious2 = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnGridStart1 = New Infragistics.Win.Misc.UltraButton
        Me.btnGridFinalRecord1 = New Infragistics.Win.Misc.UltraButton
        Me.txtGridLocation1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnGridNext1 = New Infragistics.Win.Misc.UltraButton
        Me.btnGridPrevious1 = New Infragistics.Win.Misc.UltraButton
        Me.btnSelect = New Infragistics.Win.Misc.UltraButton
        Me.btnClear = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnEnter = New Infragistics.Win.Misc.UltraButton
        Me.txtEnteredTag = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnReadTag = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.btnLocation = New Infragistics.Win.Misc.UltraButton
        Me.btnSite = New Infragistics.Win.Misc.UltraButton
        Me.btnNewAudit = New Infragistics.Win.Misc.UltraButton
        Me.cbSite = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cbLocation = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.dgEnteredItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.txtGridLocation2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txtGridLocation1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtEnteredTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dg
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dg.DisplayLayout.Appearance = Appearance1
        Me.dg.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dg.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dg.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.dg.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.BackColor2 = System.Drawing.SystemColors.Control
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dg.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
        Me.dg.DisplayLayout.MaxColScrollRegions = 1
        Me.dg.DisplayLayout.MaxRowScrollRegions = 1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dg.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dg.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.dg.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dg.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dg.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dg.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dg.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dg.DisplayLayout.Override.CellAppearance = Appearance3
        Me.dg.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dg.DisplayLayout.Override.CellPadding = 0
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.dg.DisplayLayout.Override.GroupByRowAppearance = Appearance5
        Appearance4.ForeColor = System.Drawing.Color.Red
        Appearance4.TextHAlignAsString = "Left"
        Me.dg.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.dg.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dg.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.dg.DisplayLayout.Override.RowAppearance = Appearance2
        Me.dg.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dg.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dg.DisplayLayout.Override.TemplateAddRowAppearance = Appearance6
        Me.dg.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dg.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.Location = New System.Drawing.Point(3, 16)
        Me.dg.Name = "dg"
        Me.dg.Size = New System.Drawing.Size(834, 286)
        Me.dg.TabIndex = 1
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 23)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(76, 23)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Site Name:"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnSelect)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnClear)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraExplorerBar1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1000, 600)
        Me.SplitContainer1.SplitterDistance = 850
        Me.SplitContainer1.TabIndex = 2
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox5.Controls.Add(Me.dgEnteredItems)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(3, 471)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(840, 76)
        Me.UltraGroupBox5.TabIndex = 18
        Me.UltraGroupBox5.Text = "Discrepancy List"
        '
        'dgEnteredItems
        '
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgEnteredItems.DisplayLayout.Appearance = Appearance25
        Me.dgEnteredItems.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgEnteredItems.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgEnteredItems.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.dgEnteredItems.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgEnteredItems.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance23
        Me.dgEnteredItems.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance24.BackColor2 = System.Drawing.SystemColors.Control
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgEnteredItems.DisplayLayout.GroupByBox.PromptAppearance = Appearance24
        Me.dgEnteredItems.DisplayLayout.MaxColScrollRegions = 1
        Me.dgEnteredItems.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgEnteredItems.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgEnteredItems.DisplayLayout.Override.ActiveRowAppearance = Appearance13
        Me.dgEnteredItems.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgEnteredItems.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgEnteredItems.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgEnteredItems.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgEnteredItems.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.dgEnteredItems.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgEnteredItems.DisplayLayout.Override.CellAppearance = Appearance16
        Me.dgEnteredItems.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgEnteredItems.DisplayLayout.Override.CellPadding = 0
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.dgEnteredItems.DisplayLayout.Override.GroupByRowAppearance = Appearance15
        Appearance14.ForeColor = System.Drawing.Color.Red
        Appearance14.TextHAlignAsString = "Left"
        Me.dgEnteredItems.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.dgEnteredItems.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgEnteredItems.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.dgEnteredItems.DisplayLayout.Override.RowAppearance = Appearance21
        Me.dgEnteredItems.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.dgEnteredItems.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgEnteredItems.DisplayLayout.Override.TemplateAddRowAppearance = Appearance20
        Me.dgEnteredItems.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgEnteredItems.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgEnteredItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEnteredItems.Location = New System.Drawing.Point(3, 16)
        Me.dgEnteredItems.Name = "dgEnteredItems"
        Me.dgEnteredItems.Size = New System.Drawing.Size(834, 57)
        Me.dgEnteredItems.TabIndex = 14
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.dg)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 121)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(840, 305)
        Me.UltraGroupBox2.TabIndex = 17
        Me.UltraGroupBox2.Text = "Asset List"
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox4.Controls.Add(Me.btnGridStart2)
        Me.UltraGroupBox4.Controls.Add(Me.btnGridFinalRecord2)
        Me.UltraGroupBox4.Controls.Add(Me.txtGridLocation2)
        Me.UltraGroupBox4.Controls.Add(Me.btnGridNext2)
        Me.UltraGroupBox4.Controls.Add(Me.btnGridPrevious2)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(3, 553)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(238, 33)
        Me.UltraGroupBox4.TabIndex = 34
        '
        'btnGridStart2
        '
        Me.btnGridStart2.Location = New System.Drawing.Point(7, 3)
        Me.btnGridStart2.Name = "btnGridStart2"
        Me.btnGridStart2.Size = New System.Drawing.Size(28, 26)
        Me.btnGridStart2.TabIndex = 17
        Me.btnGridStart2.Text = "I<"
        '
        'btnGridFinalRecord2
        '
        Me.btnGridFinalRecord2.Location = New System.Drawing.Point(203, 4)
        Me.btnGridFinalRecord2.Name = "btnGridFinalRecord2"
        Me.btnGridFinalRecord2.Size = New System.Drawing.Size(25, 26)
        Me.btnGridFinalRecord2.TabIndex = 19
        Me.btnGridFinalRecord2.Text = ">I"
        '
        'txtGridLocation2
        '
        Me.txtGridLocation2.Location = New System.Drawing.Point(70, 6)
        Me.txtGridLocation2.Name = "txtGridLocation2"
        Me.txtGridLocation2.ReadOnly = True
        Me.txtGridLocation2.Size = New System.Drawing.Size(103, 21)
        Me.txtGridLocation2.TabIndex = 20
        Me.txtGridLocation2.Text = "0 of 0"
        '
        'btnGridNext2
        '
        Me.btnGridNext2.Location = New System.Drawing.Point(179, 4)
        Me.btnGridNext2.Name = "btnGridNext2"
        Me.btnGridNext2.Size = New System.Drawing.Size(23, 26)
        Me.btnGridNext2.TabIndex = 18
        Me.btnGridNext2.Text = ">"
        '
        'btnGridPrevious2
        '
        Me.btnGridPrevious2.Location = New System.Drawing.Point(41, 3)
        Me.btnGridPrevious2.Name = "btnGridPrevious2"
        Me.btnGridPrevious2.Size = New System.Drawing.Size(23, 26)
        Me.btnGridPrevious2.TabIndex = 16
        Me.btnGridPrevious2.Text = "<"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.btnGridStart1)
        Me.UltraGroupBox3.Controls.Add(Me.btnGridFinalRecord1)
        Me.UltraGroupBox3.Controls.Add(Me.txtGridLocation1)
        Me.UltraGroupBox3.Controls.Add(Me.btnGridNext1)
        Me.UltraGroupBox3.Controls.Add(Me.btnGridPrevious1)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(3, 432)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(238, 33)
        Me.UltraGroupBox3.TabIndex = 33
        '
        'btnGridStart1
        '
        Me.btnGridStart1.Location = New System.Drawing.Point(7, 3)
        Me.btnGridStart1.Name = "btnGridStart1"
        Me.btnGridStart1.Size = New System.Drawing.Size(28, 26)
        Me.btnGridStart1.TabIndex = 17
        Me.btnGridStart1.Text = "I<"
        '
        'btnGridFinalRecord1
        '
        Me.btnGridFinalRecord1.Location = New System.Drawing.Point(203, 4)
        Me.btnGridFinalRecord1.Name = "btnGridFinalRecord1"
        Me.btnGridFinalRecord1.Size = New System.Drawing.Size(25, 26)
        Me.btnGridFinalRecord1.TabIndex = 19
        Me.btnGridFinalRecord1.Text = ">I"
        '
        'txtGridLocation1
        '
        Me.txtGridLocation1.Location = New System.Drawing.Point(70, 6)
        Me.txtGridLocation1.Name = "txtGridLocation1"
        Me.txtGridLocation1.ReadOnly = True
        Me.txtGridLocation1.Size = New System.Drawing.Size(103, 21)
        Me.txtGridLocation1.TabIndex = 20
        Me.txtGridLocation1.Text = "0 of 0"
        '
        'btnGridNext1
        '
        Me.btnGridNext1.Location = New System.Drawing.Point(179, 4)
        Me.btnGridNext1.Name = "btnGridNext1"
        Me.btnGridNext1.Size = New System.Drawing.Size(23, 26)
        Me.btnGridNext1.TabIndex = 18
        Me.btnGridNext1.Text = ">"
        '
        'btnGridPrevious1
        '
        Me.btnGridPrevious1.Location = New System.Drawing.Point(41, 3)
        Me.btnGridPrevious1.Name = "btnGridPrevious1"
        Me.btnGridPrevious1.Size = New System.Drawing.Size(23, 26)
        Me.btnGridPrevious1.TabIndex = 16
        Me.btnGridPrevious1.Text = "<"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Location = New System.Drawing.Point(740, 554)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(100, 30)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "Select All"
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Location = New System.Drawing.Point(631, 554)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(100, 30)
        Me.btnClear.TabIndex = 1
        Me.btnClear.Text = "Clear All"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.btnEnter)
        Me.UltraGroupBox1.Controls.Add(Me.txtEnteredTag)
        Me.UltraGroupBox1.Controls.Add(Me.btnReadTag)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.btnLocation)
        Me.UltraGroupBox1.Controls.Add(Me.btnSite)
        Me.UltraGroupBox1.Controls.Add(Me.btnNewAudit)
        Me.UltraGroupBox1.Controls.Add(Me.cbSite)
        Me.UltraGroupBox1.Controls.Add(Me.cbLocation)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(840, 112)
        Me.UltraGroupBox1.TabIndex = 12
        Me.UltraGroupBox1.Text = "Filtering Data"
        '
        'btnEnter
        '
        Me.btnEnter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnter.Location = New System.Drawing.Point(734, 23)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(100, 30)
        Me.btnEnter.TabIndex = 2
        Me.btnEnter.Text = "Search"
        '
        'txtEnteredTag
        '
        Me.txtEnteredTag.Location = New System.Drawing.Point(107, 78)
        Me.txtEnteredTag.Name = "txtEnteredTag"
        Me.txtEnteredTag.Size = New System.Drawing.Size(150, 21)
        Me.txtEnteredTag.TabIndex = 1
        '
        'btnReadTag
        '
        Me.btnReadTag.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReadTag.Location = New System.Drawing.Point(734, 69)
        Me.btnReadTag.Name = "btnReadTag"
        Me.btnReadTag.Size = New System.Drawing.Size(100, 30)
        Me.btnReadTag.TabIndex = 17
        Me.btnReadTag.Text = "Read Tag"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(16, 78)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(100, 21)
        Me.UltraLabel6.TabIndex = 16
        Me.UltraLabel6.Text = "Asset Tag :"
        '
        'btnLocation
        '
        Me.btnLocation.Location = New System.Drawing.Point(263, 50)
        Me.btnLocation.Name = "btnLocation"
        Me.btnLocation.Size = New System.Drawing.Size(33, 21)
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
        'btnNewAudit
        '
        Me.btnNewAudit.Location = New System.Drawing.Point(500, 69)
        Me.btnNewAudit.Name = "btnNewAudit"
        Me.btnNewAudit.Size = New System.Drawing.Size(100, 30)
        Me.btnNewAudit.TabIndex = 5
        Me.btnNewAudit.Text = "New Audit"
        Me.btnNewAudit.Visible = False
        '
        'cbSite
        '
        Me.cbSite.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbSite.DisplayLayout.Appearance = Appearance37
        Me.cbSite.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbSite.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.cbSite.DisplayLayout.GroupByBox.Appearance = Appearance30
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbSite.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance31
        Me.cbSite.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance32.BackColor2 = System.Drawing.SystemColors.Control
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbSite.DisplayLayout.GroupByBox.PromptAppearance = Appearance32
        Me.cbSite.DisplayLayout.MaxColScrollRegions = 1
        Me.cbSite.DisplayLayout.MaxRowScrollRegions = 1
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbSite.DisplayLayout.Override.ActiveCellAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.Highlight
        Appearance34.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbSite.DisplayLayout.Override.ActiveRowAppearance = Appearance34
        Me.cbSite.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbSite.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Me.cbSite.DisplayLayout.Override.CardAreaAppearance = Appearance35
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbSite.DisplayLayout.Override.CellAppearance = Appearance28
        Me.cbSite.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbSite.DisplayLayout.Override.CellPadding = 0
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.cbSite.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        Appearance29.TextHAlignAsString = "Left"
        Me.cbSite.DisplayLayout.Override.HeaderAppearance = Appearance29
        Me.cbSite.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbSite.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.cbSite.DisplayLayout.Override.RowAppearance = Appearance38
        Me.cbSite.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbSite.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.cbSite.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbSite.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbSite.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbSite.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbSite.Location = New System.Drawing.Point(107, 23)
        Me.cbSite.Name = "cbSite"
        Me.cbSite.Size = New System.Drawing.Size(150, 22)
        Me.cbSite.TabIndex = 1
        '
        'cbLocation
        '
        Me.cbLocation.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbLocation.DisplayLayout.Appearance = Appearance39
        Me.cbLocation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbLocation.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.cbLocation.DisplayLayout.GroupByBox.Appearance = Appearance40
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbLocation.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance41
        Me.cbLocation.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance42.BackColor2 = System.Drawing.SystemColors.Control
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbLocation.DisplayLayout.GroupByBox.PromptAppearance = Appearance42
        Me.cbLocation.DisplayLayout.MaxColScrollRegions = 1
        Me.cbLocation.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbLocation.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.SystemColors.Highlight
        Appearance44.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbLocation.DisplayLayout.Override.ActiveRowAppearance = Appearance44
        Me.cbLocation.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbLocation.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Me.cbLocation.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Appearance46.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbLocation.DisplayLayout.Override.CellAppearance = Appearance46
        Me.cbLocation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbLocation.DisplayLayout.Override.CellPadding = 0
        Appearance47.BackColor = System.Drawing.SystemColors.Control
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.cbLocation.DisplayLayout.Override.GroupByRowAppearance = Appearance47
        Appearance48.TextHAlignAsString = "Left"
        Me.cbLocation.DisplayLayout.Override.HeaderAppearance = Appearance48
        Me.cbLocation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbLocation.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.cbLocation.DisplayLayout.Override.RowAppearance = Appearance49
        Me.cbLocation.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbLocation.DisplayLayout.Override.TemplateAddRowAppearance = Appearance50
        Me.cbLocation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbLocation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbLocation.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbLocation.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbLocation.Location = New System.Drawing.Point(107, 49)
        Me.cbLocation.Name = "cbLocation"
        Me.cbLocation.Size = New System.Drawing.Size(150, 22)
        Me.cbLocation.TabIndex = 3
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 49)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(76, 23)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Location:"
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem3.Key = "New Audit"
        Appearance51.Image = My.Resources.SelectAudit
        UltraExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance51
        UltraExplorerBarItem3.Text = "New Audit"
        UltraExplorerBarItem52.Key = "Complete"
        Appearance52.Image = My.Resources.SelectComplete
        UltraExplorerBarItem52.Settings.AppearancesLarge.Appearance = Appearance52
        UltraExplorerBarItem52.Text = "Complete"
        ExpandoBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem3, UltraExplorerBarItem52})
        ExpandoBarGroup2.Key = "Audit"
        ExpandoBarGroup2.Text = "Audit"
        UltraExplorerBarItem47.Key = "Missing Asset"
        Appearance53.Image = My.Resources.SelectError
        UltraExplorerBarItem47.Settings.AppearancesLarge.Appearance = Appearance53
        UltraExplorerBarItem47.Text = "Missing Asset"
        UltraExplorerBarItem40.Key = "Asset Found"
        Appearance54.Image = My.Resources.SelectCheck
        UltraExplorerBarItem40.Settings.AppearancesLarge.Appearance = Appearance54
        UltraExplorerBarItem40.Text = "Asset Found"
        UltraExplorerBarItem41.Key = "Print Missing"
        Appearance55.Image = My.Resources.SelectPrint
        UltraExplorerBarItem41.Settings.AppearancesLarge.Appearance = Appearance55
        UltraExplorerBarItem41.Text = "Print Missing"
        ExpandoBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem47, UltraExplorerBarItem40, UltraExplorerBarItem41})
        ExpandoBarGroup1.Key = "Missing"
        ExpandoBarGroup1.Text = "Missing"
        UltraExplorerBarItem53.Key = "Return Asset"
        Appearance56.Image = My.Resources.SelectReturn
        UltraExplorerBarItem53.Settings.AppearancesLarge.Appearance = Appearance56
        UltraExplorerBarItem53.Text = "Return Asset"
        UltraExplorerBarItem55.Key = "Move Here"
        Appearance57.Image = My.Resources.SelectMove
        UltraExplorerBarItem55.Settings.AppearancesLarge.Appearance = Appearance57
        UltraExplorerBarItem55.Text = "Move Here"
        UltraExplorerBarItem57.Key = "Print Move"
        Appearance58.Image = My.Resources.SelectPrint
        UltraExplorerBarItem57.Settings.AppearancesLarge.Appearance = Appearance58
        UltraExplorerBarItem57.Text = "Print Move"
        ExpandoBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem53, UltraExplorerBarItem55, UltraExplorerBarItem57})
        ExpandoBarGroup3.Key = "Move"
        ExpandoBarGroup3.Text = "Move"
        UltraExplorerBarItem59.Key = "New"
        Appearance59.Image = My.Resources.SelectAdd
        UltraExplorerBarItem59.Settings.AppearancesLarge.Appearance = Appearance59
        UltraExplorerBarItem59.Text = "New"
        UltraExplorerBarItem37.Key = "Delete"
        Appearance60.Image = My.Resources.SelectDelete
        UltraExplorerBarItem37.Settings.AppearancesLarge.Appearance = Appearance60
        UltraExplorerBarItem37.Text = "Delete"
        UltraExplorerBarItem39.Key = "Print New"
        Appearance61.Image = My.Resources.SelectPrint
        UltraExplorerBarItem39.Settings.AppearancesLarge.Appearance = Appearance61
        UltraExplorerBarItem39.Text = "Print New"
        ExpandoBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem59, UltraExplorerBarItem37, UltraExplorerBarItem39})
        ExpandoBarGroup4.Key = "New Asset"
        ExpandoBarGroup4.Text = "New Asset"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ExpandoBarGroup2, ExpandoBarGroup1, ExpandoBarGroup3, ExpandoBarGroup4})
        Me.UltraExplorerBar1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImages
        Me.UltraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(60, 60)
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(142, 596)
        Me.UltraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.UltraExplorerBar1.TabIndex = 1
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.Grid = Me.dgEnteredItems
        '
        'frmAudit
        '
        Me.AcceptButton = Me.btnEnter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAudit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Audit"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.dgEnteredItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.txtGridLocation2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.txtGridLocation1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtEnteredTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dg As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtEnteredTag As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents dgEnteredItems As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnEnter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cbSite As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbLocation As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents btnNewAudit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnClear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnLocation As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSite As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnGridStart1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGridFinalRecord1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtGridLocation1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnGridNext1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGridPrevious1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnGridStart2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGridFinalRecord2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtGridLocation2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnGridNext2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnGridPrevious2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents btnReadTag As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
End Class
