Partial Class frmAssetEdit
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'cbMonthlyDay2
        '
        Appearance1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbMonthlyDay2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance1
        Me.cbMonthlyDay2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbMonthlyDay2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbMonthlyDay2.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbMonthlyDay2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbMonthlyDay2.Location = New System.Drawing.Point(29, 77)
        Me.cbMonthlyDay2.Name = "cbMonthlyDay2"
        Me.cbMonthlyDay2.Size = New System.Drawing.Size(50, 22)
        Me.cbMonthlyDay2.TabIndex = 12
        Me.cbMonthlyDay2.Text = "1st"
        '
        'UltraLabel36
        '
        Me.UltraLabel36.Location = New System.Drawing.Point(236, 83)
        Me.UltraLabel36.Name = "UltraLabel36"
        Me.UltraLabel36.Size = New System.Drawing.Size(50, 16)
        Me.UltraLabel36.TabIndex = 11
        Me.UltraLabel36.Text = "month(s)"
        '
        'cbMonthlyMonth2
        '
        Me.cbMonthlyMonth2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbMonthlyMonth2.DisplayLayout.Appearance = Appearance87
        Me.cbMonthlyMonth2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbMonthlyMonth2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance88.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.cbMonthlyMonth2.DisplayLayout.GroupByBox.Appearance = Appearance88
        Appearance89.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbMonthlyMonth2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance89
        Me.cbMonthlyMonth2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance90.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance90.BackColor2 = System.Drawing.SystemColors.Control
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance90.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbMonthlyMonth2.DisplayLayout.GroupByBox.PromptAppearance = Appearance90
        Me.cbMonthlyMonth2.DisplayLayout.MaxColScrollRegions = 1
        Me.cbMonthlyMonth2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbMonthlyMonth2.DisplayLayout.Override.ActiveCellAppearance = Appearance91
        Appearance92.BackColor = System.Drawing.SystemColors.Highlight
        Appearance92.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbMonthlyMonth2.DisplayLayout.Override.ActiveRowAppearance = Appearance92
        Me.cbMonthlyMonth2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbMonthlyMonth2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Me.cbMonthlyMonth2.DisplayLayout.Override.CardAreaAppearance = Appearance93
        Appearance94.BorderColor = System.Drawing.Color.Silver
        Appearance94.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbMonthlyMonth2.DisplayLayout.Override.CellAppearance = Appearance94
        Me.cbMonthlyMonth2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbMonthlyMonth2.DisplayLayout.Override.CellPadding = 0
        Appearance95.BackColor = System.Drawing.SystemColors.Control
        Appearance95.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance95.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance95.BorderColor = System.Drawing.SystemColors.Window
        Me.cbMonthlyMonth2.DisplayLayout.Override.GroupByRowAppearance = Appearance95
        Appearance96.TextHAlignAsString = "Left"
        Me.cbMonthlyMonth2.DisplayLayout.Override.HeaderAppearance = Appearance96
        Me.cbMonthlyMonth2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbMonthlyMonth2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Me.cbMonthlyMonth2.DisplayLayout.Override.RowAppearance = Appearance97
        Me.cbMonthlyMonth2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance105.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbMonthlyMonth2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance105
        Me.cbMonthlyMonth2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbMonthlyMonth2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbMonthlyMonth2.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbMonthlyMonth2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbMonthlyMonth2.Location = New System.Drawing.Point(201, 77)
        Me.cbMonthlyMonth2.Name = "cbMonthlyMonth2"
        Me.cbMonthlyMonth2.Size = New System.Drawing.Size(34, 22)
        Me.cbMonthlyMonth2.TabIndex = 10
        Me.cbMonthlyMonth2.Text = "1"
        '
        'UltraLabel35
        '
        Me.UltraLabel35.Location = New System.Drawing.Point(167, 81)
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.Size = New System.Drawing.Size(36, 16)
        Me.UltraLabel35.TabIndex = 9
        Me.UltraLabel35.Text = "every "
        '
        'UltraLabel34
        '
        Me.UltraLabel34.Location = New System.Drawing.Point(214, 46)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.Size = New System.Drawing.Size(50, 16)
        Me.UltraLabel34.TabIndex = 7
        Me.UltraLabel34.Text = "month(s)"
        '
        'cbMonthlyMonth1
        '
        Me.cbMonthlyMonth1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbMonthlyMonth1.DisplayLayout.Appearance = Appearance106
        Me.cbMonthlyMonth1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbMonthlyMonth1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance107.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance107.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance107.BorderColor = System.Drawing.SystemColors.Window
        Me.cbMonthlyMonth1.DisplayLayout.GroupByBox.Appearance = Appearance107
        Appearance108.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbMonthlyMonth1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance108
        Me.cbMonthlyMonth1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance109.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance109.BackColor2 = System.Drawing.SystemColors.Control
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance109.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbMonthlyMonth1.DisplayLayout.GroupByBox.PromptAppearance = Appearance109
        Me.cbMonthlyMonth1.DisplayLayout.MaxColScrollRegions = 1
        Me.cbMonthlyMonth1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance110.BackColor = System.Drawing.SystemColors.Window
        Appearance110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbMonthlyMonth1.DisplayLayout.Override.ActiveCellAppearance = Appearance110
        Appearance111.BackColor = System.Drawing.SystemColors.Highlight
        Appearance111.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbMonthlyMonth1.DisplayLayout.Override.ActiveRowAppearance = Appearance111
        Me.cbMonthlyMonth1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbMonthlyMonth1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance112.BackColor = System.Drawing.SystemColors.Window
        Me.cbMonthlyMonth1.DisplayLayout.Override.CardAreaAppearance = Appearance112
        Appearance113.BorderColor = System.Drawing.Color.Silver
        Appearance113.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbMonthlyMonth1.DisplayLayout.Override.CellAppearance = Appearance113
        Me.cbMonthlyMonth1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbMonthlyMonth1.DisplayLayout.Override.CellPadding = 0
        Appearance114.BackColor = System.Drawing.SystemColors.Control
        Appearance114.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance114.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance114.BorderColor = System.Drawing.SystemColors.Window
        Me.cbMonthlyMonth1.DisplayLayout.Override.GroupByRowAppearance = Appearance114
        Appearance115.TextHAlignAsString = "Left"
        Me.cbMonthlyMonth1.DisplayLayout.Override.HeaderAppearance = Appearance115
        Me.cbMonthlyMonth1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbMonthlyMonth1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Appearance116.BorderColor = System.Drawing.Color.Silver
        Me.cbMonthlyMonth1.DisplayLayout.Override.RowAppearance = Appearance116
        Me.cbMonthlyMonth1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance119.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbMonthlyMonth1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance119
        Me.cbMonthlyMonth1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbMonthlyMonth1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbMonthlyMonth1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbMonthlyMonth1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbMonthlyMonth1.Location = New System.Drawing.Point(174, 43)
        Me.cbMonthlyMonth1.Name = "cbMonthlyMonth1"
        Me.cbMonthlyMonth1.Size = New System.Drawing.Size(34, 22)
        Me.cbMonthlyMonth1.TabIndex = 6
        Me.cbMonthlyMonth1.Text = "1"
        '
        'UltraLabel33
        '
        Me.UltraLabel33.Location = New System.Drawing.Point(118, 47)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(50, 16)
        Me.UltraLabel33.TabIndex = 5
        Me.UltraLabel33.Text = "of every "
        '
        'cbMonthlyDay1
        '
        Me.cbMonthlyDay1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance131.BackColor = System.Drawing.SystemColors.Window
        Appearance131.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbMonthlyDay1.DisplayLayout.Appearance = Appearance131
        Me.cbMonthlyDay1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbMonthlyDay1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance132.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance132.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance132.BorderColor = System.Drawing.SystemColors.Window
        Me.cbMonthlyDay1.DisplayLayout.GroupByBox.Appearance = Appearance132
        Appearance133.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbMonthlyDay1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance133
        Me.cbMonthlyDay1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance134.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance134.BackColor2 = System.Drawing.SystemColors.Control
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance134.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbMonthlyDay1.DisplayLayout.GroupByBox.PromptAppearance = Appearance134
        Me.cbMonthlyDay1.DisplayLayout.MaxColScrollRegions = 1
        Me.cbMonthlyDay1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance135.BackColor = System.Drawing.SystemColors.Window
        Appearance135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbMonthlyDay1.DisplayLayout.Override.ActiveCellAppearance = Appearance135
        Appearance136.BackColor = System.Drawing.SystemColors.Highlight
        Appearance136.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbMonthlyDay1.DisplayLayout.Override.ActiveRowAppearance = Appearance136
        Me.cbMonthlyDay1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbMonthlyDay1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance138.BackColor = System.Drawing.SystemColors.Window
        Me.cbMonthlyDay1.DisplayLayout.Override.CardAreaAppearance = Appearance138
        Appearance145.BorderColor = System.Drawing.Color.Silver
        Appearance145.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbMonthlyDay1.DisplayLayout.Override.CellAppearance = Appearance145
        Me.cbMonthlyDay1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbMonthlyDay1.DisplayLayout.Override.CellPadding = 0
        Appearance146.BackColor = System.Drawing.SystemColors.Control
        Appearance146.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance146.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance146.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance146.BorderColor = System.Drawing.SystemColors.Window
        Me.cbMonthlyDay1.DisplayLayout.Override.GroupByRowAppearance = Appearance146
        Appearance147.TextHAlignAsString = "Left"
        Me.cbMonthlyDay1.DisplayLayout.Override.HeaderAppearance = Appearance147
        Me.cbMonthlyDay1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbMonthlyDay1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance148.BackColor = System.Drawing.SystemColors.Window
        Appearance148.BorderColor = System.Drawing.Color.Silver
        Me.cbMonthlyDay1.DisplayLayout.Override.RowAppearance = Appearance148
        Me.cbMonthlyDay1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance149.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbMonthlyDay1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance149
        Me.cbMonthlyDay1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbMonthlyDay1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbMonthlyDay1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbMonthlyDay1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbMonthlyDay1.Location = New System.Drawing.Point(71, 44)
        Me.cbMonthlyDay1.Name = "cbMonthlyDay1"
        Me.cbMonthlyDay1.Size = New System.Drawing.Size(41, 22)
        Me.cbMonthlyDay1.TabIndex = 4
        Me.cbMonthlyDay1.Text = "1"
        '
        'UltraLabel32
        '
        Me.UltraLabel32.Location = New System.Drawing.Point(29, 47)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(36, 15)
        Me.UltraLabel32.TabIndex = 3
        Me.UltraLabel32.Text = "Day"
        '
        'osMonthType1
        '
        Me.osMonthType1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.osMonthType1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance150.TextHAlignAsString = "Center"
        Me.osMonthType1.ItemAppearance = Appearance150
        ValueListItem1.DataValue = "1"
        ValueListItem1.DisplayText = "  "
        ValueListItem2.DataValue = "2"
        ValueListItem2.DisplayText = "  "
        Me.osMonthType1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.osMonthType1.ItemSpacingVertical = 13
        Me.osMonthType1.Location = New System.Drawing.Point(7, 42)
        Me.osMonthType1.Name = "osMonthType1"
        Me.osMonthType1.Size = New System.Drawing.Size(19, 69)
        Me.osMonthType1.TabIndex = 2
        Me.osMonthType1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel31
        '
        Me.UltraLabel31.Location = New System.Drawing.Point(7, 115)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(93, 23)
        Me.UltraLabel31.TabIndex = 1
        Me.UltraLabel31.Text = "Sched. Start:"
        '
        'calMonthlyStart
        '
        Me.calMonthlyStart.BackColor = System.Drawing.SystemColors.Window
        Me.calMonthlyStart.DateButtons.Add(DateButton1)
        Me.calMonthlyStart.Format = "dddd  , dd/MM/yyyy"
        Me.calMonthlyStart.Location = New System.Drawing.Point(106, 112)
        Me.calMonthlyStart.Name = "calMonthlyStart"
        Me.calMonthlyStart.NonAutoSizeHeight = 21
        Me.calMonthlyStart.Size = New System.Drawing.Size(152, 21)
        Me.calMonthlyStart.TabIndex = 0
        Me.calMonthlyStart.Value = New Date(2008, 11, 25, 0, 0, 0, 0)
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.gbAnnually)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(290, 168)
        '
        'gbAnnually
        '
        Me.gbAnnually.Controls.Add(Me.UltraLabel42)
        Me.gbAnnually.Controls.Add(Me.calAnuallyStart)
        Me.gbAnnually.Location = New System.Drawing.Point(3, 3)
        Me.gbAnnually.Name = "gbAnnually"
        Me.gbAnnually.Size = New System.Drawing.Size(284, 162)
        Me.gbAnnually.TabIndex = 15
        Me.gbAnnually.Text = "Annually:"
        '
        'UltraLabel42
        '
        Me.UltraLabel42.Location = New System.Drawing.Point(6, 44)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Size = New System.Drawing.Size(72, 23)
        Me.UltraLabel42.TabIndex = 1
        Me.UltraLabel42.Text = "Sched. Start:"
        '
        'calAnuallyStart
        '
        Me.calAnuallyStart.BackColor = System.Drawing.SystemColors.Window
        Me.calAnuallyStart.DateButtons.Add(DateButton2)
        Me.calAnuallyStart.Format = "dddd  , dd/MM/yyyy"
        Me.calAnuallyStart.Location = New System.Drawing.Point(84, 41)
        Me.calAnuallyStart.Name = "calAnuallyStart"
        Me.calAnuallyStart.NonAutoSizeHeight = 21
        Me.calAnuallyStart.Size = New System.Drawing.Size(186, 21)
        Me.calAnuallyStart.TabIndex = 0
        Me.calAnuallyStart.Value = New Date(2008, 11, 25, 0, 0, 0, 0)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(836, 439)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance81.BackColor = System.Drawing.SystemColors.Control
        Appearance81.BackColor2 = System.Drawing.SystemColors.Control
        Me.UltraGroupBox1.Appearance = Appearance81
        Me.UltraGroupBox1.Controls.Add(Me.btnSite)
        Me.UltraGroupBox1.Controls.Add(Me.btnLocation)
        Me.UltraGroupBox1.Controls.Add(Me.btnDeptCode)
        Me.UltraGroupBox1.Controls.Add(Me.btnAssetType)
        Me.UltraGroupBox1.Controls.Add(Me.gbTypeInfo)
        Me.UltraGroupBox1.Controls.Add(Me.txtAdditionalInfo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.txtSerialNo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox1.Controls.Add(Me.cbCondition)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox1.Controls.Add(Me.cbDeptCode)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox1.Controls.Add(Me.cbLocation)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.cbSite)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.cbType)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(831, 432)
        Me.UltraGroupBox1.TabIndex = 10
        Me.UltraGroupBox1.Text = "Details"
        '
        'btnSite
        '
        Me.btnSite.Location = New System.Drawing.Point(301, 47)
        Me.btnSite.Name = "btnSite"
        Me.btnSite.Size = New System.Drawing.Size(33, 22)
        Me.btnSite.TabIndex = 6
        Me.btnSite.Text = "..."
        '
        'btnLocation
        '
        Me.btnLocation.Location = New System.Drawing.Point(301, 77)
        Me.btnLocation.Name = "btnLocation"
        Me.btnLocation.Size = New System.Drawing.Size(33, 22)
        Me.btnLocation.TabIndex = 8
        Me.btnLocation.Text = "..."
        '
        'btnDeptCode
        '
        Me.btnDeptCode.Location = New System.Drawing.Point(301, 106)
        Me.btnDeptCode.Name = "btnDeptCode"
        Me.btnDeptCode.Size = New System.Drawing.Size(33, 21)
        Me.btnDeptCode.TabIndex = 10
        Me.btnDeptCode.Text = "..."
        '
        'btnAssetType
        '
        Me.btnAssetType.Location = New System.Drawing.Point(301, 19)
        Me.btnAssetType.Name = "btnAssetType"
        Me.btnAssetType.Size = New System.Drawing.Size(33, 22)
        Me.btnAssetType.TabIndex = 4
        Me.btnAssetType.Text = "..."
        '
        'gbTypeInfo
        '
        Me.gbTypeInfo.Controls.Add(Me.lblCategory)
        Me.gbTypeInfo.Controls.Add(Me.lblModel)
        Me.gbTypeInfo.Controls.Add(Me.lblManufacturer)
        Me.gbTypeInfo.Controls.Add(Me.lblDescription)
        Me.gbTypeInfo.Controls.Add(Me.UltraLabel12)
        Me.gbTypeInfo.Controls.Add(Me.UltraLabel5)
        Me.gbTypeInfo.Controls.Add(Me.UltraLabel2)
        Me.gbTypeInfo.Controls.Add(Me.UltraLabel1)
        Me.gbTypeInfo.Location = New System.Drawing.Point(365, 21)
        Me.gbTypeInfo.Name = "gbTypeInfo"
        Me.gbTypeInfo.Size = New System.Drawing.Size(453, 166)
        Me.gbTypeInfo.TabIndex = 21
        Me.gbTypeInfo.Text = "Asset Type Information"
        '
        'lblCategory
        '
        Me.lblCategory.Location = New System.Drawing.Point(115, 115)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(217, 23)
        Me.lblCategory.TabIndex = 26
        Me.lblCategory.Text = "."
        '
        'lblModel
        '
        Me.lblModel.Location = New System.Drawing.Point(115, 85)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(217, 23)
        Me.lblModel.TabIndex = 24
        Me.lblModel.Text = "."
        '
        'lblManufacturer
        '
        Me.lblManufacturer.Location = New System.Drawing.Point(115, 54)
        Me.lblManufacturer.Name = "lblManufacturer"
        Me.lblManufacturer.Size = New System.Drawing.Size(217, 23)
        Me.lblManufacturer.TabIndex = 23
        Me.lblManufacturer.Text = "."
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(115, 26)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(217, 23)
        Me.lblDescription.TabIndex = 22
        Me.lblDescription.Text = "."
        '
        'UltraLabel12
        '
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(13, 115)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(96, 22)
        Me.UltraLabel12.TabIndex = 4
        Me.UltraLabel12.Text = "Category:"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(13, 55)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(96, 22)
        Me.UltraLabel5.TabIndex = 2
        Me.UltraLabel5.Text = "Manufacturer:"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(13, 86)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(96, 22)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Model:"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 28)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(96, 22)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Description:"
        '
        'txtAdditionalInfo
        '
        Me.txtAdditionalInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdditionalInfo.Location = New System.Drawing.Point(6, 218)
        Me.txtAdditionalInfo.Multiline = True
        Me.txtAdditionalInfo.Name = "txtAdditionalInfo"
        Me.txtAdditionalInfo.Size = New System.Drawing.Size(812, 208)
        Me.txtAdditionalInfo.TabIndex = 13
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 193)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(93, 19)
        Me.UltraLabel4.TabIndex = 11
        Me.UltraLabel4.Text = "Additional Info :"
        '
        'txtSerialNo
        '
        Me.txtSerialNo.Location = New System.Drawing.Point(123, 164)
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.Size = New System.Drawing.Size(172, 21)
        Me.txtSerialNo.TabIndex = 12
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Location = New System.Drawing.Point(6, 164)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(140, 23)
        Me.UltraLabel11.TabIndex = 19
        Me.UltraLabel11.Text = "Serial No :"
        '
        'cbCondition
        '
        Me.cbCondition.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance139.BackColor = System.Drawing.SystemColors.Window
        Appearance139.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbCondition.DisplayLayout.Appearance = Appearance139
        Me.cbCondition.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbCondition.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance140.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance140.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance140.BorderColor = System.Drawing.SystemColors.Window
        Me.cbCondition.DisplayLayout.GroupByBox.Appearance = Appearance140
        Appearance141.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbCondition.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance141
        Me.cbCondition.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance142.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance142.BackColor2 = System.Drawing.SystemColors.Control
        Appearance142.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance142.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbCondition.DisplayLayout.GroupByBox.PromptAppearance = Appearance142
        Me.cbCondition.DisplayLayout.MaxColScrollRegions = 1
        Me.cbCondition.DisplayLayout.MaxRowScrollRegions = 1
        Appearance157.BackColor = System.Drawing.SystemColors.Window
        Appearance157.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbCondition.DisplayLayout.Override.ActiveCellAppearance = Appearance157
        Appearance143.BackColor = System.Drawing.SystemColors.Highlight
        Appearance143.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbCondition.DisplayLayout.Override.ActiveRowAppearance = Appearance143
        Me.cbCondition.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbCondition.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Me.cbCondition.DisplayLayout.Override.CardAreaAppearance = Appearance117
        Appearance144.BorderColor = System.Drawing.Color.Silver
        Appearance144.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbCondition.DisplayLayout.Override.CellAppearance = Appearance144
        Me.cbCondition.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbCondition.DisplayLayout.Override.CellPadding = 0
        Appearance98.BackColor = System.Drawing.SystemColors.Control
        Appearance98.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance98.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance98.BorderColor = System.Drawing.SystemColors.Window
        Me.cbCondition.DisplayLayout.Override.GroupByRowAppearance = Appearance98
        Appearance158.TextHAlignAsString = "Left"
        Me.cbCondition.DisplayLayout.Override.HeaderAppearance = Appearance158
        Me.cbCondition.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbCondition.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance162.BackColor = System.Drawing.SystemColors.Window
        Appearance162.BorderColor = System.Drawing.Color.Silver
        Me.cbCondition.DisplayLayout.Override.RowAppearance = Appearance162
        Me.cbCondition.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance137.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbCondition.DisplayLayout.Override.TemplateAddRowAppearance = Appearance137
        Me.cbCondition.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbCondition.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbCondition.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbCondition.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbCondition.Location = New System.Drawing.Point(123, 136)
        Me.cbCondition.Name = "cbCondition"
        Me.cbCondition.Size = New System.Drawing.Size(172, 22)
        Me.cbCondition.TabIndex = 11
        '
        'UltraLabel10
        '
        Appearance118.ForeColor = System.Drawing.Color.Red
        Me.UltraLabel10.Appearance = Appearance118
        Me.UltraLabel10.Location = New System.Drawing.Point(6, 135)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(140, 23)
        Me.UltraLabel10.TabIndex = 17
        Me.UltraLabel10.Text = "Condition :"
        '
        'cbDeptCode
        '
        Me.cbDeptCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance159.BackColor = System.Drawing.SystemColors.Window
        Appearance159.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbDeptCode.DisplayLayout.Appearance = Appearance159
        Me.cbDeptCode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbDeptCode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance160.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance160.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance160.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance160.BorderColor = System.Drawing.SystemColors.Window
        Me.cbDeptCode.DisplayLayout.GroupByBox.Appearance = Appearance160
    End Sub

End Class
