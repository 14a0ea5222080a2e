' Provides a search form for assets. It fills an Infragistics grid from sAssetDataAdapter using
' the filter text boxes, and navigation buttons step through the rows while keeping an "n of m"
' position text up to date. A background worker reads an RFID tag into the asset box. On load the
' form searches with the current filter text and then starts a tag read at once. "Select" writes
' the active row's ID to ApplicationVariables.gAssetID and closes the form, while "Add" clears the
' shared ApplicationVariables fields, opens frmAssetEdit modally and then reloads the grid
' unfiltered.
Imports ValtatiaAsset

Public Class frmAssetSelect

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Disables the read button and sets its text to "Waiting...", which btnReadTag_Click treats as
    ''' "read in progress". DoEvents repaints the button before the worker starts. Any exception
    ''' here is discarded.
    ''' </summary>
    Private Sub CallRFiDMonitor()
        Try
            btnReadTag.Enabled = False
            btnReadTag.Text = "Waiting..."
            Application.DoEvents()
            Me.BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Called only from FormClosing. It disposes the worker component and does not cancel a running
    ''' read.
    ''' </summary>
    Private Sub StopThread()
        Me.BackgroundWorker1.Dispose()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. RunWorkerAsync is called without an argument, so strRFiD is
    ''' Nothing. Whatever WaitForRFiDData returns becomes e.Result for the completed handler.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim MyBackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        Dim strRFiD As String
        strRFiD = CType(e.Argument, String)
        e.Result = WaitForRFiDData(strRFiD, MyBackgroundWorker, e)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The completed event can arrive after the form has closed, so this check keeps it from
        ' touching disposed controls.
        If Me.IsDisposed OrElse Me.Disposing Then Exit Sub
        If Not (e.Error Is Nothing) Then
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then
        Else
            ' Trims the raw reader text and keeps its first intRFiDCodeLength characters; for
            ' example, "  ABC123XYZ " with a length of 6 gives "ABC123". A cancelled read leaves
            ' txtAsset unchanged.
            txtAsset.Text = Mid(Trim(CStr(e.Result)), 1, intRFiDCodeLength)
        End If
        ' In all three outcomes the button is restored, so a new read can start.
        btnReadTag.Enabled = True
        btnReadTag.Text = "Read Tag"
    End Sub
    ''' <summary>
    ''' Blocks the worker thread until clsReadRFiD.MonitorSerialPort returns. None of the three
    ''' parameters is read.
    ''' </summary>
    Public Function WaitForRFiDData(ByVal strRFiDData As String, ByVal Worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As String
        Dim objclsReadRFiD As New clsReadRFiD()
        Dim strAsset As String
        strAsset = objclsReadRFiD.MonitorSerialPort
        Return strAsset
    End Function

    ''' <summary>
    ''' Each call binds a new data set, which replaces the previous results. Every caller passes
    ''' empty strings for department and category, and the final False goes to Fill unchanged.
    ''' </summary>
    Private Sub PopulateDG(ByVal strLocationName As String, ByVal strSiteName As String, ByVal strConditionDescription As String, ByVal strSerialNo As String, ByVal strDepartmentName As String, ByVal strCategoryDescription As String, ByVal strAssetNo As String)
        Dim AssetDB As New ValtatiaAsset.sAssetDataSet
        Dim objAssetDA As New ValtatiaAsset.sAssetDataAdapter
        Try
            objAssetDA.Fill(AssetDB, strLocationName, strSiteName, strConditionDescription, strSerialNo, strDepartmentName, strCategoryDescription, strAssetNo, False)
            dg.DataSource = AssetDB

            ' With no rows the grid is still bound and the position text shows "0 of 0".
            If AssetDB.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If

            ' Activating the first row sets ActiveRow, which the navigation buttons and "Select"
            ' rely on.
            dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            Application.DoEvents()

            ' For example, 12 rows gives "1 of 12". On an error the position text keeps its old
            ' value.
            txtGridLocation.Text = CStr(1) & " of " & dg.Rows.Count
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Columns are set by index, so this code depends on the adapter's column order. Column 0 holds
    ''' the ID that "Select" reads. Columns 4 and 5 get widths and captions but stay hidden.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(1).Width = 110
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Location"

        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Site"

        dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Condition"

        dg.DisplayLayout.Bands(0).Columns(4).Width = 50
        dg.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Serial"
        dg.DisplayLayout.Bands(0).Columns(4).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(5).Width = 100
        dg.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Department"
        dg.DisplayLayout.Bands(0).Columns(5).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(6).Width = 100
        dg.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Category"

        dg.DisplayLayout.Bands(0).Columns(7).Width = 50
        dg.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Asset #"

        dg.DisplayLayout.Bands(0).Columns(8).Hidden = True

    End Sub
    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            ' The navigation handlers all follow this pattern: they act only when there is more
            ' than one row, then show the active row's 1-based position. With a single row the "1
            ' of 1" text from PopulateDG stays. Errors are discarded.
            If dg.Rows.Count > 1 Then
                Me.dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                txtGridLocation.Text = CStr(dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                Me.dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRow)
                txtGridLocation.Text = CStr(dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click

        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRow)
                ' Index is zero-based, so the third row shows "3 of m".
                txtGridLocation.Text = CStr(dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                Me.dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
                txtGridLocation.Text = CStr(dg.ActiveRow.Index + 1) & " of " & dg.Rows.Count
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Searches with the current location, site, condition, serial and asset text.
        PopulateDG(txtLocation.Text, txtSite.Text, txtCondition.Text, txtSerialNo.Text, "", "", txtAsset.Text)
    End Sub

    Private Sub frmAssetSelect_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopThread()
    End Sub

    Private Sub frmAssetSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid loads synchronously before the first tag read starts.
        PopulateDG(txtLocation.Text, txtSite.Text, txtCondition.Text, txtSerialNo.Text, "", "", txtAsset.Text)
        CallRFiDMonitor()
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            ' Items are matched by their text, so any other item closes the form without changing
            ' gAssetID.
            Select Case e.Item.Text
                Case "Select"
                    ' The ID comes from hidden column 0. With no active row a message asks for
                    ' one and the form stays open.
                    If dg.ActiveRow Is Nothing Then
                        MessageBox.Show("Select an Asset")
                        Exit Sub
                    End If
                    ApplicationVariables.gAssetID = CType(dg.ActiveRow.Cells(0).Value, Int64)
                    Me.Close()
                Case "Add"
                    ' Resets the shared selection values before the editor opens for a new asset.
                    ApplicationVariables.gAssetID = 0
                    ApplicationVariables.gSiteID = 0
                    ApplicationVariables.gLocationID = 0
                    ApplicationVariables.gDeptCode = ""
                    ApplicationVariables.gSerialNo = ""
                    ApplicationVariables.gAssetNo = ""
                    ApplicationVariables.gAssetTypeCode = ""
                    Dim frmEditAsset As New frmAssetEdit
                    frmEditAsset.ShowDialog()
                    ' After the dialog closes, the grid reloads with every filter empty and
                    ' ignores the text boxes.
                    PopulateDG("", "", "", "", "", "", "")
                Case Else
                    Me.Close()
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)

        End Try
    End Sub

    Private Sub btnReadTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadTag.Click
        Try
            ' The button text serves as the state. "Read Tag" means idle, so it clears the box and
            ' starts a read; any other text means a read is running, so it requests a cancel.
            If btnReadTag.Text = "Read Tag" Then
                txtAsset.Text = ""
                CallRFiDMonitor()
            Else
                Me.BackgroundWorker1.CancelAsync()
            End If

        Catch ex As Exception
            MessageBox.Show("btnReadTag_Click-" & ex.Message)
        End Try
    End Sub
End Class
