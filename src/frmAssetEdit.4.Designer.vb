Partial Class frmAssetEdit
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton6 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton7 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton

        '
        'dgAttachment
        '
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.dgAttachment.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgAttachment.DisplayLayout.Override.CellAppearance = Appearance16
        Me.dgAttachment.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgAttachment.DisplayLayout.Override.CellPadding = 0
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.dgAttachment.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance12.TextHAlignAsString = "Left"
        Me.dgAttachment.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.dgAttachment.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgAttachment.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.dgAttachment.DisplayLayout.Override.RowAppearance = Appearance17
        Me.dgAttachment.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgAttachment.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.dgAttachment.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgAttachment.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgAttachment.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.dgAttachment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgAttachment.Location = New System.Drawing.Point(0, 0)
        Me.dgAttachment.Name = "dgAttachment"
        Me.dgAttachment.Size = New System.Drawing.Size(836, 439)
        Me.dgAttachment.TabIndex = 0
        Me.dgAttachment.Text = "UltraGrid1"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.pbAssetPicture)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(836, 439)
        '
        'pbAssetPicture
        '
        Me.pbAssetPicture.BorderShadowColor = System.Drawing.Color.Empty
        Me.pbAssetPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbAssetPicture.Location = New System.Drawing.Point(0, 0)
        Me.pbAssetPicture.Name = "pbAssetPicture"
        Me.pbAssetPicture.Size = New System.Drawing.Size(836, 439)
        Me.pbAssetPicture.TabIndex = 0
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.GroupBox2)
        Me.UltraTabPageControl4.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl4.Controls.Add(Me.gbSchedule)
        Me.UltraTabPageControl4.Controls.Add(Me.gbHistory)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(836, 439)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkMaintainAsset)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(306, 42)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'chkMaintainAsset
        '
        Me.chkMaintainAsset.Location = New System.Drawing.Point(6, 16)
        Me.chkMaintainAsset.Name = "chkMaintainAsset"
        Me.chkMaintainAsset.Size = New System.Drawing.Size(102, 20)
        Me.chkMaintainAsset.TabIndex = 1
        Me.chkMaintainAsset.Text = "Maintain Asset"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UltraLabel17)
        Me.GroupBox1.Controls.Add(Me.txtInstructions)
        Me.GroupBox1.Controls.Add(Me.txtProvider)
        Me.GroupBox1.Controls.Add(Me.UltraLabel19)
        Me.GroupBox1.Controls.Add(Me.UltraLabel6)
        Me.GroupBox1.Controls.Add(Me.UltraLabel18)
        Me.GroupBox1.Controls.Add(Me.calWarrantyEnds)
        Me.GroupBox1.Controls.Add(Me.calWarrantyBegins)
        Me.GroupBox1.Location = New System.Drawing.Point(315, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(518, 169)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'UltraLabel17
        '
        Me.UltraLabel17.Location = New System.Drawing.Point(6, 19)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(79, 23)
        Me.UltraLabel17.TabIndex = 11
        Me.UltraLabel17.Text = "Instructions:"
        '
        'txtInstructions
        '
        Me.txtInstructions.Location = New System.Drawing.Point(115, 19)
        Me.txtInstructions.Multiline = True
        Me.txtInstructions.Name = "txtInstructions"
        Me.txtInstructions.Size = New System.Drawing.Size(397, 63)
        Me.txtInstructions.TabIndex = 2
        '
        'txtProvider
        '
        Me.txtProvider.Location = New System.Drawing.Point(115, 140)
        Me.txtProvider.Name = "txtProvider"
        Me.txtProvider.Size = New System.Drawing.Size(100, 21)
        Me.txtProvider.TabIndex = 5
        '
        'UltraLabel19
        '
        Me.UltraLabel19.Location = New System.Drawing.Point(6, 113)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(94, 23)
        Me.UltraLabel19.TabIndex = 7
        Me.UltraLabel19.Text = "Warranty Ends:"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(6, 142)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(103, 23)
        Me.UltraLabel6.TabIndex = 10
        Me.UltraLabel6.Text = "Warranty Provider:"
        '
        'UltraLabel18
        '
        Me.UltraLabel18.Location = New System.Drawing.Point(6, 88)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(94, 23)
        Me.UltraLabel18.TabIndex = 6
        Me.UltraLabel18.Text = "Warranty Begins:"
        '
        'calWarrantyEnds
        '
        Me.calWarrantyEnds.BackColor = System.Drawing.SystemColors.Window
        Me.calWarrantyEnds.DateButtons.Add(DateButton1)
        Me.calWarrantyEnds.Location = New System.Drawing.Point(115, 113)
        Me.calWarrantyEnds.Name = "calWarrantyEnds"
        Me.calWarrantyEnds.NonAutoSizeHeight = 21
        Me.calWarrantyEnds.Size = New System.Drawing.Size(100, 21)
        Me.calWarrantyEnds.TabIndex = 4
        Me.calWarrantyEnds.Value = New Date(2008, 11, 25, 0, 0, 0, 0)
        '
        'calWarrantyBegins
        '
        Me.calWarrantyBegins.BackColor = System.Drawing.SystemColors.Window
        Me.calWarrantyBegins.DateButtons.Add(DateButton2)
        Me.calWarrantyBegins.Location = New System.Drawing.Point(115, 88)
        Me.calWarrantyBegins.Name = "calWarrantyBegins"
        Me.calWarrantyBegins.NonAutoSizeHeight = 21
        Me.calWarrantyBegins.Size = New System.Drawing.Size(100, 21)
        Me.calWarrantyBegins.TabIndex = 3
        Me.calWarrantyBegins.Value = New Date(2008, 11, 25, 0, 0, 0, 0)
        '
        'gbSchedule
        '
        Me.gbSchedule.Controls.Add(Me.lblAssignedTo)
        Me.gbSchedule.Controls.Add(Me.btnEmployee)
        Me.gbSchedule.Controls.Add(Me.cbAssignedTo)
        Me.gbSchedule.Controls.Add(Me.UltraLabel37)
        Me.gbSchedule.Controls.Add(Me.tcMaintainancePeriod)
        Me.gbSchedule.Controls.Add(Me.txtNextDate)
        Me.gbSchedule.Controls.Add(Me.UltraLabel20)
        Me.gbSchedule.Location = New System.Drawing.Point(3, 48)
        Me.gbSchedule.Name = "gbSchedule"
        Me.gbSchedule.Size = New System.Drawing.Size(306, 387)
        Me.gbSchedule.TabIndex = 2
        Me.gbSchedule.Text = "Schedule"
        '
        'lblAssignedTo
        '
        Me.lblAssignedTo.Location = New System.Drawing.Point(97, 314)
        Me.lblAssignedTo.Name = "lblAssignedTo"
        Me.lblAssignedTo.Size = New System.Drawing.Size(161, 23)
        Me.lblAssignedTo.TabIndex = 20
        Me.lblAssignedTo.Text = "UnAssigned"
        '
        'btnEmployee
        '
        Me.btnEmployee.Location = New System.Drawing.Point(264, 286)
        Me.btnEmployee.Name = "btnEmployee"
        Me.btnEmployee.Size = New System.Drawing.Size(33, 22)
        Me.btnEmployee.TabIndex = 19
        Me.btnEmployee.Text = "..."
        '
        'cbAssignedTo
        '
        Me.cbAssignedTo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbAssignedTo.DisplayLayout.Appearance = Appearance21
        Me.cbAssignedTo.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbAssignedTo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.cbAssignedTo.DisplayLayout.GroupByBox.Appearance = Appearance20
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbAssignedTo.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance22
        Me.cbAssignedTo.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance23.BackColor2 = System.Drawing.SystemColors.Control
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbAssignedTo.DisplayLayout.GroupByBox.PromptAppearance = Appearance23
        Me.cbAssignedTo.DisplayLayout.MaxColScrollRegions = 1
        Me.cbAssignedTo.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbAssignedTo.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Appearance15.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbAssignedTo.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.cbAssignedTo.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbAssignedTo.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Me.cbAssignedTo.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbAssignedTo.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cbAssignedTo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbAssignedTo.DisplayLayout.Override.CellPadding = 0
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.cbAssignedTo.DisplayLayout.Override.GroupByRowAppearance = Appearance18
        Appearance19.TextHAlignAsString = "Left"
        Me.cbAssignedTo.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.cbAssignedTo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbAssignedTo.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.cbAssignedTo.DisplayLayout.Override.RowAppearance = Appearance9
        Me.cbAssignedTo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbAssignedTo.DisplayLayout.Override.TemplateAddRowAppearance = Appearance10
        Me.cbAssignedTo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbAssignedTo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbAssignedTo.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbAssignedTo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbAssignedTo.Location = New System.Drawing.Point(97, 286)
        Me.cbAssignedTo.Name = "cbAssignedTo"
        Me.cbAssignedTo.Size = New System.Drawing.Size(161, 22)
        Me.cbAssignedTo.TabIndex = 18
        '
        'UltraLabel37
        '
        Me.UltraLabel37.Location = New System.Drawing.Point(14, 286)
        Me.UltraLabel37.Name = "UltraLabel37"
        Me.UltraLabel37.Size = New System.Drawing.Size(71, 15)
        Me.UltraLabel37.TabIndex = 17
        Me.UltraLabel37.Text = "Assigned To:"
        '
        'tcMaintainancePeriod
        '
        Me.tcMaintainancePeriod.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tcMaintainancePeriod.Controls.Add(Me.tabSchedule)
        Me.tcMaintainancePeriod.Controls.Add(Me.UltraTabPageControl9)
        Me.tcMaintainancePeriod.Controls.Add(Me.UltraTabPageControl10)
        Me.tcMaintainancePeriod.Controls.Add(Me.UltraTabPageControl11)
        Me.tcMaintainancePeriod.Location = New System.Drawing.Point(9, 62)
        Me.tcMaintainancePeriod.Name = "tcMaintainancePeriod"
        Me.tcMaintainancePeriod.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tcMaintainancePeriod.Size = New System.Drawing.Size(294, 194)
        Me.tcMaintainancePeriod.TabIndex = 16
        UltraTab11.Key = "Date"
        UltraTab11.TabPage = Me.tabSchedule
        UltraTab11.Text = "Date"
        UltraTab12.Key = "Weekly"
        UltraTab12.TabPage = Me.UltraTabPageControl9
        UltraTab12.Text = "Weekly"
        UltraTab13.Key = "Monthly"
        UltraTab13.TabPage = Me.UltraTabPageControl10
        UltraTab13.Text = "Monthly"
        UltraTab10.Key = "Annually"
        UltraTab10.TabPage = Me.UltraTabPageControl11
        UltraTab10.Text = "Annually"
        Me.tcMaintainancePeriod.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab11, UltraTab12, UltraTab13, UltraTab10})
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(290, 168)
        '
        'txtNextDate
        '
        Me.txtNextDate.Location = New System.Drawing.Point(97, 16)
        Me.txtNextDate.Name = "txtNextDate"
        Me.txtNextDate.ReadOnly = True
        Me.txtNextDate.Size = New System.Drawing.Size(190, 21)
        Me.txtNextDate.TabIndex = 1
        Me.txtNextDate.TabStop = False
        Me.txtNextDate.Text = "22/01/2005"
        '
        'UltraLabel20
        '
        Me.UltraLabel20.Location = New System.Drawing.Point(14, 19)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(71, 15)
        Me.UltraLabel20.TabIndex = 0
        Me.UltraLabel20.Text = "Next Date:"
        '
        'gbHistory
        '
        Me.gbHistory.Controls.Add(Me.dgMaintenanceHistory)
        Me.gbHistory.Location = New System.Drawing.Point(312, 174)
        Me.gbHistory.Name = "gbHistory"
        Me.gbHistory.Size = New System.Drawing.Size(524, 261)
        Me.gbHistory.TabIndex = 1
        Me.gbHistory.Text = "History"
        '
        'dgMaintenanceHistory
        '
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgMaintenanceHistory.DisplayLayout.Appearance = Appearance25
        Me.dgMaintenanceHistory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgMaintenanceHistory.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.dgMaintenanceHistory.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgMaintenanceHistory.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.dgMaintenanceHistory.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance26.BackColor2 = System.Drawing.SystemColors.Control
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgMaintenanceHistory.DisplayLayout.GroupByBox.PromptAppearance = Appearance26
        Me.dgMaintenanceHistory.DisplayLayout.MaxColScrollRegions = 1
        Me.dgMaintenanceHistory.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgMaintenanceHistory.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance24.BackColor = System.Drawing.SystemColors.Highlight
        Appearance24.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgMaintenanceHistory.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.dgMaintenanceHistory.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgMaintenanceHistory.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.dgMaintenanceHistory.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgMaintenanceHistory.DisplayLayout.Override.CellAppearance = Appearance28
        Me.dgMaintenanceHistory.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgMaintenanceHistory.DisplayLayout.Override.CellPadding = 0
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.dgMaintenanceHistory.DisplayLayout.Override.GroupByRowAppearance = Appearance30
        Appearance33.TextHAlignAsString = "Left"
        Me.dgMaintenanceHistory.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.dgMaintenanceHistory.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgMaintenanceHistory.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.dgMaintenanceHistory.DisplayLayout.Override.RowAppearance = Appearance34
        Me.dgMaintenanceHistory.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgMaintenanceHistory.DisplayLayout.Override.TemplateAddRowAppearance = Appearance31
        Me.dgMaintenanceHistory.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgMaintenanceHistory.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgMaintenanceHistory.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.dgMaintenanceHistory.Location = New System.Drawing.Point(6, 19)
        Me.dgMaintenanceHistory.Name = "dgMaintenanceHistory"
        Me.dgMaintenanceHistory.Size = New System.Drawing.Size(503, 203)
        Me.dgMaintenanceHistory.TabIndex = 0
        Me.dgMaintenanceHistory.Text = "UltraGrid1"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.dgTransactionHistory)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(836, 439)
        '
        'dgTransactionHistory
        '
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgTransactionHistory.DisplayLayout.Appearance = Appearance32
        Me.dgTransactionHistory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgTransactionHistory.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.dgTransactionHistory.DisplayLayout.GroupByBox.Appearance = Appearance36
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgTransactionHistory.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance37
        Me.dgTransactionHistory.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance35.BackColor2 = System.Drawing.SystemColors.Control
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgTransactionHistory.DisplayLayout.GroupByBox.PromptAppearance = Appearance35
        Me.dgTransactionHistory.DisplayLayout.MaxColScrollRegions = 1
        Me.dgTransactionHistory.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgTransactionHistory.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance38.BackColor = System.Drawing.SystemColors.Highlight
        Appearance38.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgTransactionHistory.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.dgTransactionHistory.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgTransactionHistory.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Me.dgTransactionHistory.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Appearance40.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgTransactionHistory.DisplayLayout.Override.CellAppearance = Appearance40
        Me.dgTransactionHistory.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgTransactionHistory.DisplayLayout.Override.CellPadding = 0
        Appearance41.BackColor = System.Drawing.SystemColors.Control
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.dgTransactionHistory.DisplayLayout.Override.GroupByRowAppearance = Appearance41
        Appearance42.TextHAlignAsString = "Left"
        Me.dgTransactionHistory.DisplayLayout.Override.HeaderAppearance = Appearance42
        Me.dgTransactionHistory.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgTransactionHistory.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.dgTransactionHistory.DisplayLayout.Override.RowAppearance = Appearance43
        Me.dgTransactionHistory.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgTransactionHistory.DisplayLayout.Override.TemplateAddRowAppearance = Appearance44
        Me.dgTransactionHistory.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgTransactionHistory.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgTransactionHistory.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.dgTransactionHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTransactionHistory.Location = New System.Drawing.Point(0, 0)
        Me.dgTransactionHistory.Name = "dgTransactionHistory"
        Me.dgTransactionHistory.Size = New System.Drawing.Size(836, 439)
        Me.dgTransactionHistory.TabIndex = 0
        Me.dgTransactionHistory.Text = "UltraGrid1"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox9)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox8)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(836, 439)
        '
        'UltraGroupBox9
        '
        Me.UltraGroupBox9.Controls.Add(Me.calUserDefined13)
        Me.UltraGroupBox9.Controls.Add(Me.calUserDefined15)
        Me.UltraGroupBox9.Controls.Add(Me.calUserDefined14)
        Me.UltraGroupBox9.Controls.Add(Me.calUserDefined12)
        Me.UltraGroupBox9.Controls.Add(Me.calUserDefined11)
        Me.UltraGroupBox9.Controls.Add(Me.lblUserDefined14)
        Me.UltraGroupBox9.Controls.Add(Me.lblUserDefined15)
        Me.UltraGroupBox9.Controls.Add(Me.lblUserDefined11)
        Me.UltraGroupBox9.Controls.Add(Me.lblUserDefined12)
        Me.UltraGroupBox9.Controls.Add(Me.lblUserDefined13)
        Me.UltraGroupBox9.Location = New System.Drawing.Point(3, 265)
        Me.UltraGroupBox9.Name = "UltraGroupBox9"
        Me.UltraGroupBox9.Size = New System.Drawing.Size(830, 170)
        Me.UltraGroupBox9.TabIndex = 40
        Me.UltraGroupBox9.Text = "User Defined Dates"
        '
        'calUserDefined13
        '
        Me.calUserDefined13.BackColor = System.Drawing.SystemColors.Window
        Me.calUserDefined13.DateButtons.Add(DateButton3)
        Me.calUserDefined13.Location = New System.Drawing.Point(143, 82)
        Me.calUserDefined13.Name = "calUserDefined13"
        Me.calUserDefined13.NonAutoSizeHeight = 21
        Me.calUserDefined13.Size = New System.Drawing.Size(172, 21)
        Me.calUserDefined13.TabIndex = 3
        Me.calUserDefined13.Value = New Date(2008, 11, 25, 0, 0, 0, 0)
        '
        'calUserDefined15
        '
        Me.calUserDefined15.BackColor = System.Drawing.SystemColors.Window
        Me.calUserDefined15.DateButtons.Add(DateButton4)
        Me.calUserDefined15.Location = New System.Drawing.Point(541, 59)
        Me.calUserDefined15.Name = "calUserDefined15"
        Me.calUserDefined15.NonAutoSizeHeight = 21
        Me.calUserDefined15.Size = New System.Drawing.Size(172, 21)
        Me.calUserDefined15.TabIndex = 5
        Me.calUserDefined15.Value = New Date(2008, 11, 25, 0, 0, 0, 0)
        '
        'calUserDefined14
        '
        Me.calUserDefined14.BackColor = System.Drawing.SystemColors.Window
        Me.calUserDefined14.DateButtons.Add(DateButton5)
        Me.calUserDefined14.Location = New System.Drawing.Point(541, 28)
        Me.calUserDefined14.Name = "calUserDefined14"
        Me.calUserDefined14.NonAutoSizeHeight = 21
        Me.calUserDefined14.Size = New System.Drawing.Size(172, 21)
        Me.calUserDefined14.TabIndex = 4
        Me.calUserDefined14.Value = New Date(2008, 11, 25, 0, 0, 0, 0)
        '
        'calUserDefined12
        '
        Me.calUserDefined12.BackColor = System.Drawing.SystemColors.Window
        Me.calUserDefined12.DateButtons.Add(DateButton6)
        Me.calUserDefined12.Location = New System.Drawing.Point(143, 55)
        Me.calUserDefined12.Name = "calUserDefined12"
        Me.calUserDefined12.NonAutoSizeHeight = 21
        Me.calUserDefined12.Size = New System.Drawing.Size(172, 21)
        Me.calUserDefined12.TabIndex = 2
        Me.calUserDefined12.Value = New Date(2008, 11, 25, 0, 0, 0, 0)
        '
        'calUserDefined11
        '
        Me.calUserDefined11.BackColor = System.Drawing.SystemColors.Window
        Me.calUserDefined11.DateButtons.Add(DateButton7)
        Me.calUserDefined11.Location = New System.Drawing.Point(143, 28)
        Me.calUserDefined11.Name = "calUserDefined11"
        Me.calUserDefined11.NonAutoSizeHeight = 21
        Me.calUserDefined11.Size = New System.Drawing.Size(172, 21)
        Me.calUserDefined11.TabIndex = 1
        Me.calUserDefined11.Value = New Date(2008, 11, 25, 0, 0, 0, 0)
        '
        'lblUserDefined14
        '
        Me.lblUserDefined14.Location = New System.Drawing.Point(414, 28)
        Me.lblUserDefined14.Name = "lblUserDefined14"
        Me.lblUserDefined14.Size = New System.Drawing.Size(110, 23)
        Me.lblUserDefined14.TabIndex = 35
        Me.lblUserDefined14.Text = "User Defined 4 :"
        '
        'lblUserDefined15
        '
        Me.lblUserDefined15.Location = New System.Drawing.Point(414, 57)
        Me.lblUserDefined15.Name = "lblUserDefined15"
        Me.lblUserDefined15.Size = New System.Drawing.Size(95, 23)
        Me.lblUserDefined15.TabIndex = 34
        Me.lblUserDefined15.Text = "User Defined 5 :"
        '
        'lblUserDefined11
        '
        Me.lblUserDefined11.Location = New System.Drawing.Point(16, 31)
        Me.lblUserDefined11.Name = "lblUserDefined11"
        Me.lblUserDefined11.Size = New System.Drawing.Size(121, 23)
        Me.lblUserDefined11.TabIndex = 33
        Me.lblUserDefined11.Text = "User Defined 1 :"
        '
        'lblUserDefined12
        '
        Me.lblUserDefined12.Location = New System.Drawing.Point(16, 55)
        Me.lblUserDefined12.Name = "lblUserDefined12"
        Me.lblUserDefined12.Size = New System.Drawing.Size(121, 23)
        Me.lblUserDefined12.TabIndex = 32
        Me.lblUserDefined12.Text = "User Defined 2 :"
        '
        'lblUserDefined13
        '
        Me.lblUserDefined13.Location = New System.Drawing.Point(16, 80)
        Me.lblUserDefined13.Name = "lblUserDefined13"
        Me.lblUserDefined13.Size = New System.Drawing.Size(110, 23)
        Me.lblUserDefined13.TabIndex = 31
        Me.lblUserDefined13.Text = "User Defined 3 :"
        '
        'UltraGroupBox8
        '
        Me.UltraGroupBox8.Controls.Add(Me.txtUserDefined10)
        Me.UltraGroupBox8.Controls.Add(Me.txtUserDefined9)
        Me.UltraGroupBox8.Controls.Add(Me.lblUserDefined9)
        Me.UltraGroupBox8.Controls.Add(Me.lblUserDefined10)
        Me.UltraGroupBox8.Controls.Add(Me.lblUserDefined6)
        Me.UltraGroupBox8.Controls.Add(Me.txtUserDefined8)
        Me.UltraGroupBox8.Controls.Add(Me.lblUserDefined7)
        Me.UltraGroupBox8.Controls.Add(Me.txtUserDefined7)
        Me.UltraGroupBox8.Controls.Add(Me.lblUserDefined8)
        Me.UltraGroupBox8.Controls.Add(Me.txtUserDefined6)
        Me.UltraGroupBox8.Location = New System.Drawing.Point(401, 3)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
    End Sub
End Class
