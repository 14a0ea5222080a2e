' Loads an asset record into the edit form and runs an RFID tag read in the background to fill in
' the asset number. On load, the form clears its controls, sets the user-defined labels, combo
' boxes and maintenance data, then either starts a tag read (add mode, when gAssetNo is empty) or
' shows the existing number (edit mode). PopulateForm fills the controls from the eaAsset row or
' from global defaults and then loads depreciation, attachments, maintenance and transaction
' history. The form shares state with the rest of the program through globals such as gAssetNo,
' gAssetID, gSiteID and gAssetPicture.
Imports Infragistics.Win
Imports System.ComponentModel
Imports ValtatiaAsset
Imports ValtatiaFA

Partial Public Class frmAssetEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses on DoWork and RunWorkerCompleted below can
    ''' attach to this instance.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    Private Sub CallRFiDMonitor()

        Try
            ' The button stays disabled until RunWorkerCompleted turns it back on. If
            ' RunWorkerAsync throws because the worker is already busy, the empty Catch absorbs it
            ' and the button waits for the read that is already running.
            btnReadTag.Enabled = False
            btnReadTag.Text = "Waiting..."
            ' Lets the form repaint the "Waiting..." caption before the read starts.
            Application.DoEvents()
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub StopThread()

        BackgroundWorker1.Dispose()

    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so it must not touch controls. e.Argument is Nothing because
    ''' RunWorkerAsync is called with no argument. Any exception thrown here comes back as e.Error
    ''' in RunWorkerCompleted.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim Worker As BackgroundWorker = CType(sender, BackgroundWorker)
        e.Result = WaitForRFiDData(e.Argument, Worker, e)

    End Sub


    ''' <summary>
    ''' Runs on the UI thread after the read ends. The form may have been closed while the read was
    ''' still waiting, so the handler returns early rather than writing to disposed controls.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If Me.IsDisposed OrElse Me.Disposing Then Exit Sub

        ' An error is shown to the user, and a cancelled read changes nothing. In both cases, and
        ' on success, the code then re-enables the button.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then

        Else
            ' Trims the read text and keeps at most intRFiDCodeLength characters. For example, "
            ' ABC123XYZ " with a length of 6 gives "ABC123".
            txtAssetNo.Text = Mid(Trim(e.Result), 1, intRFiDCodeLength)

        End If

        btnReadTag.Enabled = True
        btnReadTag.Text = "Read Tag"
    End Sub

    ''' <summary>
    ''' Creates a new clsReadRFiD for each call and returns whatever MonitorSerialPort returns. That
    ''' string becomes e.Result for the completion handler.
    ''' </summary>
    Public Function WaitForRFiDData(ByVal strRFiDData As String, ByVal Worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As String

        Dim readRFiD1 As New clsReadRFiD
        Dim strOutput As String

        strOutput = readRFiD1.MonitorSerialPort()

        Return strOutput

    End Function

    ''' <summary>
    ''' If the query throws, the error is shown and the function returns True, so the number is not treated as free.
    ''' </summary>
    Private Function CheckAssetExist(ByVal strAssetNo As String) As Boolean
        Try

            Dim strSQL As String
            ' Single quotes are doubled so the number stays one string literal; for example,
            ' O'Neil becomes O''Neil. The N prefix makes it a Unicode literal.
            strSQL = "SELECT AssetNo FROM eaAsset WHERE (AssetNo = N'" &
                     Replace(strAssetNo, "'", "''") & "')"

            Dim myDataSet As DataSet

            myDataSet = clsGeneralMethods.returnSQLDataset(strSQL, "table1")
            ' Any matching row at all counts as the number being taken.
            If myDataSet.Tables(0).Rows.Count > 0 Then
                'Asset already exist with the same AssetNo
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show("Error Checking Asset " & ex.Message)
            Return True
        End Try

    End Function

    ''' <summary>
    ''' An intID of 0 means a new record: the controls take the global defaults and the asset tabs
    ''' are hidden. Any other value loads that asset's row and shows the tabs.
    ''' </summary>
    Private Sub PopulateForm(ByVal intID As Long)

        If intID = 0 Then
            'New Record
            cbSite.Value = gSiteID
            cbLocation.Value = gLocationID
            cbDeptCode.Value = gDeptCode
            txtSerialNo.Text = gSerialNo
            txtAssetNo.Text = gAssetNo
            cbType.Value = clsDatabaseFunctions.AssetTypeGetID(gAssetTypeCode)
            ' AssetTypeGetID returns -1 when the code is not found. The combo then falls back to 0
            ' so it still gets a value.
            If cbType.Value = -1 Then
                'Asset Type not found.
                cbType.Value = 0
            End If

            chkMaintainAsset.Checked = False

            HideAssetTabs()


        Else
            ShowAssetTabs()
            'Populate Controls
            'Read eaAsset Table
            Try
                Dim myDataSet As New eaAssetDataSet
                Dim myAdapter As New eaAssetDataAdapter
                ' Only row 0 is read. If the ID matches no row, the first Rows(0) access throws,
                ' and the Catch below shows the message, leaving the rest of the form unfilled.
                myAdapter.Fill(myDataSet, intID)

                cbSite.Value = myDataSet.Tables(0).Rows(0).Item("SiteID")
                cbLocation.Value = myDataSet.Tables(0).Rows(0).Item("LocationID")
                cbDeptCode.Value = myDataSet.Tables(0).Rows(0).Item("DepartmentID")
                txtSerialNo.Text = myDataSet.Tables(0).Rows(0).Item("AssetSerialNo").ToString()
                cbCondition.Value = myDataSet.Tables(0).Rows(0).Item("ConditionID")
                txtAdditionalInfo.Text = myDataSet.Tables(0).Rows(0).Item("AssetAdditionalInfo").ToString()
                If myDataSet.Tables(0).Rows(0).Item("AssetIsMaintained") = True Then
                    chkMaintainAsset.Checked = True
                Else
                    chkMaintainAsset.Checked = False
                End If

                ' When there is no maintenance link, gMaintenanceID is reset to 0 and gOccursID
                ' keeps whatever value it had before.
                If myDataSet.Tables(0).Rows(0).Item("MaintenanceID") Is System.DBNull.Value Then
                    gMaintenanceID = 0
                Else
                    gMaintenanceID = myDataSet.Tables(0).Rows(0).Item("MaintenanceID")
                    gOccursID = clsDatabaseFunctions.getOccursID(gMaintenanceID)

                End If

                txtUserDefined1.Text = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined1").ToString()
                txtUserDefined2.Text = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined2").ToString()
                txtUserDefined3.Text = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined3").ToString()
                txtUserDefined4.Text = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined4").ToString()
                txtUserDefined5.Text = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined5").ToString()
                txtUserDefined6.Text = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined6").ToString()
                txtUserDefined7.Text = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined7").ToString()
                txtUserDefined8.Text = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined8").ToString()
                txtUserDefined9.Text = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined9").ToString()
                txtUserDefined10.Text = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined10").ToString()
                calUserDefined11.Value = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined11")
                calUserDefined12.Value = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined12")
                calUserDefined13.Value = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined13")
                calUserDefined14.Value = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined14")
                calUserDefined15.Value = myDataSet.Tables(0).Rows(0).Item("AssetUserDefined15")

                ' gAssetNo is refreshed from the database so later code sees the stored number,
                ' not the one that was passed in.
                gAssetNo = myDataSet.Tables(0).Rows(0).Item("AssetNo")

                txtAssetNo.Text = gAssetNo

                cbType.Value = myDataSet.Tables(0).Rows(0).Item("AssetTypeID")
                gAssetID = myDataSet.Tables(0).Rows(0).Item("AssetID")

                'Read Picture 
                If myDataSet.Tables(0).Rows(0).Item("AssetPicture") Is System.DBNull.Value Then
                    'No Picture
                Else
                    ' The raw bytes are kept in gAssetPicture, which frmAssetEdit_Load resets to
                    ' Nothing, while the control shows the decoded image.
                    gAssetPicture = myDataSet.Tables(0).Rows(0).Item("AssetPicture")
                    pbAssetPicture.Image = clsGeneralMethods.GetImageFromByteArray(gAssetPicture)

                End If


                'Depreication
                PopulateDepreciation(intID)

                'Attachments
                populateAttachmentDG()

                'Maintanence History
                populateMaintenanceHistoryGrid()

                'Transaction History
                populateTransactionHistory()




            Catch ex As Exception
                MessageBox.Show("Error Populating Form " & ex.Message)

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Fills the depreciation fields only when a row exists; with no row, the fields keep their
    ''' current contents. Its own Try means a failure here does not stop the attachment and history
    ''' grids in PopulateForm from loading.
    ''' </summary>
    Private Sub PopulateDepreciation(ByVal intAssetID As Long)


        Dim myDataSet As New DataSet

        Try


            myDataSet = clsDatabaseFunctions.DepreciationGetDataset(intAssetID)

            If myDataSet.Tables(0).Rows.Count > 0 Then

                txtDepreciationPO.Text = myDataSet.Tables(0).Rows(0).Item("DepreciationPurchaseOrder")
                cePurchaseCost.Text = myDataSet.Tables(0).Rows(0).Item("DepreciationPurchaseCost")
                ceSalvageValue.Text = myDataSet.Tables(0).Rows(0).Item("DepreciationSalvageValue")
                calPurchaseDate.Text = myDataSet.Tables(0).Rows(0).Item("DepreciationPurchaseDate")
                txtPeriod.Text = myDataSet.Tables(0).Rows(0).Item("DepreciationPeriod")
                ceCurrentValue.Value = myDataSet.Tables(0).Rows(0).Item("DepreciationCurrentValue")
                calDepreciationEndDate.Value = myDataSet.Tables(0).Rows(0).Item("DepreciationLastDepreciationDate")
                ' The end date is locked only for an asset that already has depreciation data.
                calDepreciationEndDate.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show("Error Populate Depreciation " & ex.Message)

        End Try


    End Sub


    ''' <summary>
    ''' Reads the "UserDefined" configuration rows and uses each ConfigurationValue as the caption
    ''' for the matching label. Keys outside UserDefined1 to UserDefined15 are ignored, and if a key
    ''' appears twice the last row wins.
    ''' </summary>
    Private Sub PopulateLabels()

        Try

            Dim myDataSet As DataSet
            myDataSet = clsDatabaseFunctions.ConfigurationGetDataset("UserDefined")

            For Each row As DataRow In myDataSet.Tables(0).Rows
                Select Case row.Item("ConfigurationKey")
                    Case "UserDefined1"
                        lblUserDefined1.Text = row.Item("ConfigurationValue")
                    Case "UserDefined2"
                        lblUserDefined2.Text = row.Item("ConfigurationValue")
                    Case "UserDefined3"
                        lblUserDefined3.Text = row.Item("ConfigurationValue")
                    Case "UserDefined4"
                        lblUserDefined4.Text = row.Item("ConfigurationValue")
                    Case "UserDefined5"
                        lblUserDefined5.Text = row.Item("ConfigurationValue")
                    Case "UserDefined6"
                        lblUserDefined6.Text = row.Item("ConfigurationValue")
                    Case "UserDefined7"
                        lblUserDefined7.Text = row.Item("ConfigurationValue")
                    Case "UserDefined8"
                        lblUserDefined8.Text = row.Item("ConfigurationValue")
                    Case "UserDefined9"
                        lblUserDefined9.Text = row.Item("ConfigurationValue")
                    Case "UserDefined10"
                        lblUserDefined10.Text = row.Item("ConfigurationValue")
                    Case "UserDefined11"
                        lblUserDefined11.Text = row.Item("ConfigurationValue")
                    Case "UserDefined12"
                        lblUserDefined12.Text = row.Item("ConfigurationValue")
                    Case "UserDefined13"
                        lblUserDefined13.Text = row.Item("ConfigurationValue")
                    Case "UserDefined14"
                        lblUserDefined14.Text = row.Item("ConfigurationValue")
                    Case "UserDefined15"
                        lblUserDefined15.Text = row.Item("ConfigurationValue")
                End Select

            Next


        Catch ex As Exception
            MessageBox.Show("Error PopulateLabels " & ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Resets the site and location defaults so the next new asset does not inherit them, then
    ''' disposes the tag-read worker.
    ''' </summary>
    Private Sub frmAssetEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        gSiteID = 0
        gLocationID = 0
        StopThread()

    End Sub

    ''' <summary>
    ''' Labels, combo boxes and maintenance data are filled before the mode is chosen, so they are
    ''' ready for any values set afterwards.
    ''' </summary>
    Private Sub frmAssetEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gAssetPicture = Nothing
        clearAllControls()

        PopulateLabels()
        PopulateComboBoxes()
        PopulateMaintenance()

        ' An empty gAssetNo means add mode, and a tag read starts at once to supply the number.
        ' Otherwise the form only shows the existing number here.
        If gAssetNo = "" Then
            Me.Text = "Asset Add"
            CallRFiDMonitor()

        Else
            Me.Text = "Asset Edit"
            txtAssetNo.Text = gAssetNo

        End If

    End Sub

End Class
