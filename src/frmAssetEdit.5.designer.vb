Partial Class frmAssetEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab19 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab22 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab23 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem16 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem15 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem17 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssetEdit))
        Me.UltraGroupBox8.Size = New System.Drawing.Size(432, 256)
        Me.UltraGroupBox8.TabIndex = 38
        Me.UltraGroupBox8.Text = "User Defined Numbers"
        Me.txtUserDefined10.Location = New System.Drawing.Point(143, 142)
        Me.txtUserDefined10.Name = "txtUserDefined10"
        Me.txtUserDefined10.Size = New System.Drawing.Size(172, 21)
        Me.txtUserDefined10.TabIndex = 5
        Me.txtUserDefined9.Location = New System.Drawing.Point(143, 115)
        Me.txtUserDefined9.Name = "txtUserDefined9"
        Me.txtUserDefined9.Size = New System.Drawing.Size(172, 21)
        Me.txtUserDefined9.TabIndex = 4
        Me.lblUserDefined9.Location = New System.Drawing.Point(16, 113)
        Me.lblUserDefined9.Name = "lblUserDefined9"
        Me.lblUserDefined9.Size = New System.Drawing.Size(110, 23)
        Me.lblUserDefined9.TabIndex = 35
        Me.lblUserDefined9.Text = "User Defined 4 :"
        Me.lblUserDefined10.Location = New System.Drawing.Point(16, 139)
        Me.lblUserDefined10.Name = "lblUserDefined10"
        Me.lblUserDefined10.Size = New System.Drawing.Size(110, 23)
        Me.lblUserDefined10.TabIndex = 34
        Me.lblUserDefined10.Text = "User Defined 5 :"
        Me.lblUserDefined6.Location = New System.Drawing.Point(16, 31)
        Me.lblUserDefined6.Name = "lblUserDefined6"
        Me.lblUserDefined6.Size = New System.Drawing.Size(121, 23)
        Me.lblUserDefined6.TabIndex = 33
        Me.lblUserDefined6.Text = "User Defined 1 :"
        Me.txtUserDefined8.Location = New System.Drawing.Point(143, 85)
        Me.txtUserDefined8.Name = "txtUserDefined8"
        Me.txtUserDefined8.Size = New System.Drawing.Size(172, 21)
        Me.txtUserDefined8.TabIndex = 3
        Me.lblUserDefined7.Location = New System.Drawing.Point(16, 56)
        Me.lblUserDefined7.Name = "lblUserDefined7"
        Me.lblUserDefined7.Size = New System.Drawing.Size(121, 23)
        Me.lblUserDefined7.TabIndex = 32
        Me.lblUserDefined7.Text = "User Defined 2 :"
        Me.txtUserDefined7.Location = New System.Drawing.Point(143, 58)
        Me.txtUserDefined7.Name = "txtUserDefined7"
        Me.txtUserDefined7.Size = New System.Drawing.Size(172, 21)
        Me.txtUserDefined7.TabIndex = 2
        Me.lblUserDefined8.Location = New System.Drawing.Point(16, 85)
        Me.lblUserDefined8.Name = "lblUserDefined8"
        Me.lblUserDefined8.Size = New System.Drawing.Size(110, 23)
        Me.lblUserDefined8.TabIndex = 31
        Me.lblUserDefined8.Text = "User Defined 3 :"
        Me.txtUserDefined6.Location = New System.Drawing.Point(143, 31)
        Me.txtUserDefined6.Name = "txtUserDefined6"
        Me.txtUserDefined6.Size = New System.Drawing.Size(172, 21)
        Me.txtUserDefined6.TabIndex = 1
        Me.UltraGroupBox7.Controls.Add(Me.txtUserDefined5)
        Me.UltraGroupBox7.Controls.Add(Me.txtUserDefined4)
        Me.UltraGroupBox7.Controls.Add(Me.lblUserDefined4)
        Me.UltraGroupBox7.Controls.Add(Me.lblUserDefined5)
        Me.UltraGroupBox7.Controls.Add(Me.lblUserDefined1)
        Me.UltraGroupBox7.Controls.Add(Me.txtUserDefined3)
        Me.UltraGroupBox7.Controls.Add(Me.lblUserDefined2)
        Me.UltraGroupBox7.Controls.Add(Me.txtUserDefined2)
        Me.UltraGroupBox7.Controls.Add(Me.lblUserDefined3)
        Me.UltraGroupBox7.Controls.Add(Me.txtUserDefined1)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(392, 256)
        Me.UltraGroupBox7.TabIndex = 34
        Me.UltraGroupBox7.Text = "User Defined Strings"
        Me.txtUserDefined5.Location = New System.Drawing.Point(143, 139)
        Me.txtUserDefined5.Name = "txtUserDefined5"
        Me.txtUserDefined5.Size = New System.Drawing.Size(172, 21)
        Me.txtUserDefined5.TabIndex = 5
        Me.txtUserDefined4.Location = New System.Drawing.Point(143, 112)
        Me.txtUserDefined4.Name = "txtUserDefined4"
        Me.txtUserDefined4.Size = New System.Drawing.Size(172, 21)
        Me.txtUserDefined4.TabIndex = 4
        Me.lblUserDefined4.Location = New System.Drawing.Point(16, 110)
        Me.lblUserDefined4.Name = "lblUserDefined4"
        Me.lblUserDefined4.Size = New System.Drawing.Size(110, 23)
        Me.lblUserDefined4.TabIndex = 35
        Me.lblUserDefined4.Text = "User Defined 4 :"
        Me.lblUserDefined5.Location = New System.Drawing.Point(16, 139)
        Me.lblUserDefined5.Name = "lblUserDefined5"
        Me.lblUserDefined5.Size = New System.Drawing.Size(110, 23)
        Me.lblUserDefined5.TabIndex = 34
        Me.lblUserDefined5.Text = "User Defined 5 :"
        Me.lblUserDefined1.Location = New System.Drawing.Point(16, 31)
        Me.lblUserDefined1.Name = "lblUserDefined1"
        Me.lblUserDefined1.Size = New System.Drawing.Size(121, 23)
        Me.lblUserDefined1.TabIndex = 33
        Me.lblUserDefined1.Text = "User Defined 1 :"
        Me.txtUserDefined3.Location = New System.Drawing.Point(143, 85)
        Me.txtUserDefined3.Name = "txtUserDefined3"
        Me.txtUserDefined3.Size = New System.Drawing.Size(172, 21)
        Me.txtUserDefined3.TabIndex = 3
        Me.lblUserDefined2.Location = New System.Drawing.Point(16, 60)
        Me.lblUserDefined2.Name = "lblUserDefined2"
        Me.lblUserDefined2.Size = New System.Drawing.Size(121, 23)
        Me.lblUserDefined2.TabIndex = 32
        Me.lblUserDefined2.Text = "User Defined 2 :"
        Me.txtUserDefined2.Location = New System.Drawing.Point(143, 58)
        Me.txtUserDefined2.Name = "txtUserDefined2"
        Me.txtUserDefined2.Size = New System.Drawing.Size(172, 21)
        Me.txtUserDefined2.TabIndex = 2
        Me.lblUserDefined3.Location = New System.Drawing.Point(16, 83)
        Me.lblUserDefined3.Name = "lblUserDefined3"
        Me.lblUserDefined3.Size = New System.Drawing.Size(110, 23)
        Me.lblUserDefined3.TabIndex = 31
        Me.lblUserDefined3.Text = "User Defined 3 :"
        Me.txtUserDefined1.Location = New System.Drawing.Point(143, 31)
        Me.txtUserDefined1.Name = "txtUserDefined1"
        Me.txtUserDefined1.Size = New System.Drawing.Size(172, 21)
        Me.txtUserDefined1.TabIndex = 1
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(745, 399)
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtAssetTypeDescription)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tabAsset)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lstbarAction)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraPrintPreviewControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(994, 574)
        Me.SplitContainer1.SplitterDistance = 850
        Me.SplitContainer1.TabIndex = 0
        Me.txtAssetTypeDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAssetTypeDescription.Location = New System.Drawing.Point(3, 75)
        Me.txtAssetTypeDescription.Name = "txtAssetTypeDescription"
        Me.txtAssetTypeDescription.Size = New System.Drawing.Size(840, 21)
        Me.txtAssetTypeDescription.TabIndex = 23
        Me.txtAssetTypeDescription.Text = "UltraTextEditor6"
        Me.txtAssetTypeDescription.Visible = False
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Me.tabAsset.Appearance = Appearance20
        Me.tabAsset.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tabAsset.Controls.Add(Me.UltraTabPageControl1)
        Me.tabAsset.Controls.Add(Me.UltraTabPageControl2)
        Me.tabAsset.Controls.Add(Me.UltraTabPageControl3)
        Me.tabAsset.Controls.Add(Me.UltraTabPageControl4)
        Me.tabAsset.Controls.Add(Me.UltraTabPageControl5)
        Me.tabAsset.Controls.Add(Me.UltraTabPageControl7)
        Me.tabAsset.Controls.Add(Me.UltraTabPageControl8)
        Me.tabAsset.ImageTransparentColor = System.Drawing.Color.DimGray
        Me.tabAsset.Location = New System.Drawing.Point(3, 102)
        Me.tabAsset.Name = "tabAsset"
        Me.tabAsset.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabAsset.Size = New System.Drawing.Size(840, 465)
        Me.tabAsset.TabIndex = 12
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        UltraTab17.ActiveAppearance = Appearance18
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        UltraTab17.Appearance = Appearance16
        UltraTab17.Key = "General"
        UltraTab17.TabPage = Me.UltraTabPageControl1
        UltraTab17.Text = "General"
        UltraTab18.Key = "Financials"
        UltraTab18.TabPage = Me.UltraTabPageControl8
        UltraTab18.Text = "Financials"
        UltraTab19.Key = "Attachments"
        UltraTab19.TabPage = Me.UltraTabPageControl2
        UltraTab19.Text = "Attachments"
        Appearance17.BackColor = System.Drawing.SystemColors.Control
        UltraTab20.ActiveAppearance = Appearance17
        UltraTab20.Key = "Picture"
        UltraTab20.TabPage = Me.UltraTabPageControl3
        UltraTab20.Text = "Picture"
        UltraTab21.Key = "Maintenance"
        UltraTab21.TabPage = Me.UltraTabPageControl4
        UltraTab21.Text = "Maintenance"
        UltraTab22.Key = "Transaction History"
        UltraTab22.TabPage = Me.UltraTabPageControl5
        UltraTab22.Text = "Transaction History"
        UltraTab23.Key = "User Defined"
        UltraTab23.TabPage = Me.UltraTabPageControl7
        UltraTab23.Text = "User Defined"
        Me.tabAsset.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab17, UltraTab18, UltraTab19, UltraTab20, UltraTab21, UltraTab22, UltraTab23})
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(836, 439)
        Appearance19.BackColor = System.Drawing.SystemColors.Control
        Me.UltraGroupBox2.Appearance = Appearance19
        Me.UltraGroupBox2.Controls.Add(Me.btnReadTag)
        Me.UltraGroupBox2.Controls.Add(Me.txtAssetNo)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(840, 66)
        Me.UltraGroupBox2.TabIndex = 11
        Me.UltraGroupBox2.Text = "Asset"
        Me.btnReadTag.Location = New System.Drawing.Point(710, 18)
        Me.btnReadTag.Name = "btnReadTag"
        Me.btnReadTag.Size = New System.Drawing.Size(100, 30)
        Me.btnReadTag.TabIndex = 22
        Me.btnReadTag.Text = "Read Tag"
        Me.txtAssetNo.Location = New System.Drawing.Point(107, 23)
        Me.txtAssetNo.Name = "txtAssetNo"
        Me.txtAssetNo.Size = New System.Drawing.Size(190, 21)
        Me.txtAssetNo.TabIndex = 1
        Me.txtAssetNo.Text = "txtAssetNo"
        Me.UltraLabel13.Location = New System.Drawing.Point(16, 23)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(58, 23)
        Me.UltraLabel13.TabIndex = 22
        Me.UltraLabel13.Text = "Asset No :"
        Me.lstbarAction.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem2.Key = "Save"
        Appearance27.Image = Global.My.Resources.Resources.SelectSave
        UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance27
        UltraExplorerBarItem2.Text = "Save"
        UltraExplorerBarItem5.Key = "Cancel"
        Appearance30.Image = Global.My.Resources.Resources.SelectLogout
        UltraExplorerBarItem5.Settings.AppearancesLarge.Appearance = Appearance30
        UltraExplorerBarItem5.Text = "Cancel"
        UltraExplorerBarGroup5.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem2, UltraExplorerBarItem5})
        UltraExplorerBarGroup5.Key = "Asset"
        UltraExplorerBarGroup5.Text = "Asset"
        UltraExplorerBarItem3.Key = "Add"
        Appearance28.Image = Global.My.Resources.Resources.SelectAdd
        UltraExplorerBarItem3.Settings.AppearancesLarge.Appearance = Appearance28
        UltraExplorerBarItem3.Text = "Add"
        UltraExplorerBarItem4.Key = "Delete"
        Appearance31.Image = Global.My.Resources.Resources.SelectDelete
        UltraExplorerBarItem4.Settings.AppearancesLarge.Appearance = Appearance31
        UltraExplorerBarItem4.Text = "Delete"
        UltraExplorerBarItem6.Key = "View"
        Appearance29.Image = Global.My.Resources.Resources.SelectSearch
        UltraExplorerBarItem6.Settings.AppearancesLarge.Appearance = Appearance29
        UltraExplorerBarItem6.Text = "View"
        UltraExplorerBarGroup6.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem6})
        UltraExplorerBarGroup6.Key = "Attachment"
        UltraExplorerBarGroup6.Text = "Attachment"
        UltraExplorerBarItem7.Key = "Add"
        Appearance32.Image = Global.My.Resources.Resources.SelectAdd
        UltraExplorerBarItem7.Settings.AppearancesLarge.Appearance = Appearance32
        UltraExplorerBarItem7.Text = "Add"
        UltraExplorerBarItem8.Key = "Delete"
        Appearance33.Image = Global.My.Resources.Resources.SelectDelete
        UltraExplorerBarItem8.Settings.AppearancesLarge.Appearance = Appearance33
        UltraExplorerBarItem8.Text = "Delete"
        UltraExplorerBarItem9.Key = "Save"
        Appearance25.Image = Global.My.Resources.Resources.SelectSave
        UltraExplorerBarItem9.Settings.AppearancesLarge.Appearance = Appearance25
        UltraExplorerBarItem9.Text = "Save"
        UltraExplorerBarItem10.Key = "Cancel"
        Appearance26.Image = Global.My.Resources.Resources.Select1
        UltraExplorerBarItem10.Settings.AppearancesLarge.Appearance = Appearance26
        UltraExplorerBarItem10.Text = "Cancel"
        UltraExplorerBarGroup7.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem7, UltraExplorerBarItem8, UltraExplorerBarItem9, UltraExplorerBarItem10})
        UltraExplorerBarGroup7.Key = "Picture"
        UltraExplorerBarGroup7.Text = "Picture"
        UltraExplorerBarItem12.Key = "Save"
        Appearance37.Image = Global.My.Resources.Resources.SelectSave
        UltraExplorerBarItem12.Settings.AppearancesLarge.Appearance = Appearance37
        UltraExplorerBarItem12.Text = "Save"
        UltraExplorerBarItem14.Key = "Print History"
        Appearance35.Image = Global.My.Resources.Resources.SelectPrint
        UltraExplorerBarItem14.Settings.AppearancesLarge.Appearance = Appearance35
        UltraExplorerBarItem14.Text = "Print History"
        UltraExplorerBarItem13.Key = "Cancel"
        Appearance36.Image = Global.My.Resources.Resources.Select1
        UltraExplorerBarItem13.Settings.AppearancesLarge.Appearance = Appearance36
        UltraExplorerBarItem13.Text = "Cancel"
        UltraExplorerBarGroup8.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem12, UltraExplorerBarItem14, UltraExplorerBarItem13})
        UltraExplorerBarGroup8.Key = "Maintenance"
        UltraExplorerBarGroup8.Text = "Maintenance"
        UltraExplorerBarItem16.Key = "Print Transactions"
        Appearance39.Image = Global.My.Resources.Resources.SelectPrint
        UltraExplorerBarItem16.Settings.AppearancesLarge.Appearance = Appearance39
        UltraExplorerBarItem16.Text = "Print Transactions"
        UltraExplorerBarItem15.Key = "Save"
        Appearance38.Image = Global.My.Resources.Resources.SelectSave
        UltraExplorerBarItem15.Settings.AppearancesLarge.Appearance = Appearance38
        UltraExplorerBarItem15.Text = "Save"
        UltraExplorerBarItem17.Key = "Cancel"
        Appearance40.Image = Global.My.Resources.Resources.Select1
        UltraExplorerBarItem17.Settings.AppearancesLarge.Appearance = Appearance40
        UltraExplorerBarItem17.Text = "Cancel"
        UltraExplorerBarGroup9.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem16, UltraExplorerBarItem15, UltraExplorerBarItem17})
        UltraExplorerBarGroup9.Key = "Transaction History"
        UltraExplorerBarGroup9.Text = "Transaction History"
        Me.lstbarAction.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup5, UltraExplorerBarGroup6, UltraExplorerBarGroup7, UltraExplorerBarGroup8, UltraExplorerBarGroup9})
        Me.lstbarAction.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImagesWithText
        Me.lstbarAction.ImageSizeLarge = New System.Drawing.Size(60, 60)
        Me.lstbarAction.Location = New System.Drawing.Point(0, 0)
        Me.lstbarAction.Name = "lstbarAction"
        Me.lstbarAction.Size = New System.Drawing.Size(136, 570)
        Me.lstbarAction.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.lstbarAction.TabIndex = 1
        Me.UltraPrintPreviewControl1.BackColorInternal = System.Drawing.SystemColors.ControlDark
        Me.UltraPrintPreviewControl1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.UltraPrintPreviewControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPrintPreviewControl1.Name = "UltraPrintPreviewControl1"
        Me.UltraPrintPreviewControl1.Size = New System.Drawing.Size(100, 100)
        Me.UltraPrintPreviewControl1.TabIndex = 2
        Me.UltraPrintPreviewControl1.Text = "UltraPrintPreviewControl1"
        Me.UltraTextEditor1.Location = New System.Drawing.Point(143, 202)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(172, 21)
        Me.UltraTextEditor1.TabIndex = 37
        Me.UltraTextEditor2.Location = New System.Drawing.Point(143, 155)
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.Size = New System.Drawing.Size(172, 21)
        Me.UltraTextEditor2.TabIndex = 36
        Me.UltraLabel15.Location = New System.Drawing.Point(16, 155)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(110, 23)
        Me.UltraLabel15.TabIndex = 35
        Me.UltraLabel15.Text = "User Defined 4 :"
        Me.UltraLabel16.Location = New System.Drawing.Point(16, 202)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(110, 23)
        Me.UltraLabel16.TabIndex = 34
        Me.UltraLabel16.Text = "User Defined 5 :"
        Me.UltraLabel21.Location = New System.Drawing.Point(16, 31)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(121, 23)
        Me.UltraLabel21.TabIndex = 33
        Me.UltraLabel21.Text = "User Defined 1 :"
        Me.UltraTextEditor3.Location = New System.Drawing.Point(143, 113)
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraTextEditor3.Size = New System.Drawing.Size(172, 21)
        Me.UltraTextEditor3.TabIndex = 30
        Me.UltraLabel22.Location = New System.Drawing.Point(16, 69)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(121, 23)
        Me.UltraLabel22.TabIndex = 32
        Me.UltraLabel22.Text = "User Defined 2 :"
        Me.UltraTextEditor4.Location = New System.Drawing.Point(143, 69)
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(172, 21)
        Me.UltraTextEditor4.TabIndex = 29
        Me.UltraLabel23.Location = New System.Drawing.Point(16, 113)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(110, 23)
        Me.UltraLabel23.TabIndex = 31
        Me.UltraLabel23.Text = "User Defined 3 :"
        Me.UltraTextEditor5.Location = New System.Drawing.Point(143, 31)
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.Size = New System.Drawing.Size(172, 21)
        Me.UltraTextEditor5.TabIndex = 28
        Me.UltraLabel24.Location = New System.Drawing.Point(330, 69)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(110, 23)
        Me.UltraLabel24.TabIndex = 35
        Me.UltraLabel24.Text = "User Defined 4 :"
        Me.UltraLabel25.Location = New System.Drawing.Point(16, 105)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(110, 23)
        Me.UltraLabel25.TabIndex = 34
        Me.UltraLabel25.Text = "User Defined 5 :"
        Me.UltraLabel26.Location = New System.Drawing.Point(16, 31)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(121, 23)
        Me.UltraLabel26.TabIndex = 33
        Me.UltraLabel26.Text = "User Defined 1 :"
        Me.UltraLabel27.Location = New System.Drawing.Point(16, 69)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(121, 23)
        Me.UltraLabel27.TabIndex = 32
        Me.UltraLabel27.Text = "User Defined 2 :"
        Me.UltraLabel28.Location = New System.Drawing.Point(330, 32)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(110, 23)
        Me.UltraLabel28.TabIndex = 31
        Me.UltraLabel28.Text = "User Defined 3 :"
        Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        Me.UltraGridPrintDocument1.Grid = Me.dgMaintenanceHistory
        Me.UltraGridPrintDocument2.Grid = Me.dgTransactionHistory
        Me.UltraPrintPreviewDialog2.Document = Me.UltraGridPrintDocument2
        Me.UltraPrintPreviewDialog2.Name = "UltraPrintPreviewDialog2"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 574)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssetEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Asset Edit"
        Me.tabSchedule.ResumeLayout(False)
        CType(Me.gbDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDate.ResumeLayout(False)
        Me.gbDate.PerformLayout()
        CType(Me.calNextDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.gbWeekly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbWeekly.ResumeLayout(False)
        Me.gbWeekly.PerformLayout()
        CType(Me.cbNoOfWeeks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calWeekStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        CType(Me.gbMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMonthly.ResumeLayout(False)
        Me.gbMonthly.PerformLayout()
        CType(Me.cbMonthlyDay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbMonthlyDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbMonthlyMonth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbMonthlyMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbMonthlyDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.osMonthType1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calMonthlyStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl11.ResumeLayout(False)
        CType(Me.gbAnnually, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAnnually.ResumeLayout(False)
        Me.gbAnnually.PerformLayout()
        CType(Me.calAnuallyStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.gbTypeInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTypeInfo.ResumeLayout(False)
        CType(Me.txtAdditionalInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerialNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbCondition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbDeptCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.gbDepreciate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDepreciate.ResumeLayout(False)
        Me.gbDepreciate.PerformLayout()
        CType(Me.ceCurrentValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calDepreciationEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calDepreciationBeginDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calPurchaseDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceTotalDepreciation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceCurrentDepreciation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceBookValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSalvageValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cePurchaseCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepreciationPO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbDepreciationClassInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDepreciationClassInfo.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.dgAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtInstructions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calWarrantyEnds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calWarrantyBegins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSchedule.ResumeLayout(False)
        Me.gbSchedule.PerformLayout()
        CType(Me.cbAssignedTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tcMaintainancePeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcMaintainancePeriod.ResumeLayout(False)
        CType(Me.txtNextDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbHistory.ResumeLayout(False)
        CType(Me.dgMaintenanceHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.dgTransactionHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox9.ResumeLayout(False)
        Me.UltraGroupBox9.PerformLayout()
        CType(Me.calUserDefined13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calUserDefined15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calUserDefined14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calUserDefined12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calUserDefined11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        Me.UltraGroupBox8.PerformLayout()
        CType(Me.txtUserDefined10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserDefined9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserDefined8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserDefined7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserDefined6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        Me.UltraGroupBox7.PerformLayout()
        CType(Me.txtUserDefined5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserDefined4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserDefined3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserDefined2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserDefined1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.txtAssetTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAsset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAsset.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtAssetNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstbarAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraPrintPreviewControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
