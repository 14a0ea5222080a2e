''' <summary>
''' A form for choosing a site and opening a location report for it. The site list comes from a
''' dataset bound to the combo. The user can also pick a site through a separate selection dialog,
''' which reports its choice in a shared global ID. Before the report viewer is shown modally, the
''' site name and report path are set in shared globals, and the site name is cleared again when the
''' viewer closes.
''' </summary>
Public Class frmReportLocation

    Private Sub PopulateSite()
        Try
            Dim myUserDataSet As DataSet = clsDatabaseFunctions.SiteGetDataset("", True)
            cbSite.DataSource = myUserDataSet
            cbSite.ValueMember = "SiteID"
            cbSite.DisplayMember = "SiteName"
            cbSite.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateSite :" & ex.Message)
        End Try
    End Sub

    Private Sub cbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSite.InitializeLayout
        ' Columns are set by position in the dataset's column order. The first and fourth columns
        ' are hidden, which leaves two visible columns 100 wide.
        cbSite.DisplayLayout.Bands(0).Columns(0).Width = 0
        cbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cbSite.DisplayLayout.Bands(0).Columns(1).Width = 100
        cbSite.DisplayLayout.Bands(0).Columns(2).Width = 100
        cbSite.DisplayLayout.Bands(0).Columns(3).Width = 0
        cbSite.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub

    Private Sub btnSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSite.Click
        ' Zero marks "no choice", so if the dialog is closed without a pick, the combo keeps its
        ' current value.
        gSiteID = 0
        Dim myScreen As New frmSiteSelect
        myScreen.ShowDialog()
        myScreen.Dispose()
        If gSiteID <> 0 Then
            cbSite.Value = gSiteID
        End If
    End Sub

    Private Sub frmReportLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateSite()
        gSiteName = ""
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Select Case e.Item.Text
                Case "Open"
                    ' The combo's displayed text is passed on, not its SiteID value.
                    gSiteName = cbSite.Text
                    gRptFileName = "\Reports\rptLocation.rpt"
                    Dim myScreen As New frmReportsViewer
                    myScreen.ShowDialog()
                    myScreen.Dispose()
                    ' Cleared so that a site name is not left behind in the global after the
                    ' report is closed.
                    gSiteName = ""
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try
    End Sub

    Private Sub SplitContainer1_Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer1.Panel1.Paint

    End Sub
End Class
