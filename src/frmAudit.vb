' Runs a stock audit for one site and location. Choosing a site enables and reloads the location
' list. Choosing a location loads that location's missing-stock rows into dg and its discrepancy
' rows into dgEnteredItems. A New Audit clears both tables for the location and refills missing
' stock from the assets the adapter returns for the chosen site and location names. Each tag,
' typed or read by RFID, is then either removed from missing stock with an audit transaction or
' recorded as a discrepancy. Explorer-bar actions settle the checked discrepancy rows, and nearly
' every database call reads cbLocation.Value, cbSite.Value and the global user, contact, site,
' location and asset values.
Imports System
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinEditors

Imports System.Management
Imports System.Drawing
Imports System.Drawing.Printing

Public Class frmAudit

    ''' <summary>
    ''' Set by the three print actions just before the preview dialog opens; the dialog's Load
    ''' handler copies it into the document name and caption, so it must be assigned before
    ''' ShowDialog.
    ''' </summary>
    Public strPrintText As String = "Unset"
    ''' <summary>
    ''' Only cbSite_ValueChanged assigns it, always to True, and nothing in the class sets it back
    ''' to False, so once any site change has run, cbLocation_ValueChanged no longer prompts for a
    ''' location.
    ''' </summary>
    Public boolResetLocationFlag As Boolean

#Region "Thread Control"

    ''' <summary>
    ''' A single instance is reused for every tag read, and the Handles clauses below bind to it
    ''' because it is declared WithEvents.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker()

    ''' <summary>
    ''' Disabling the button and setting its text to "Waiting..." before the read starts is what
    ''' btnReadTag_Click uses to tell a running read from an idle one. DoEvents repaints the button
    ''' first. If the worker is still busy, RunWorkerAsync throws and the empty Catch swallows it,
    ''' so the button keeps its waiting state until the running read completes.
    ''' </summary>
    Private Sub CallRFiDMonitor()

        Try
            btnReadTag.Enabled = False
            btnReadTag.Text = "Waiting..."
            Application.DoEvents()
            ' No argument is passed, so e.Argument is Nothing in DoWork and the string handed to
            ' WaitForRFiDData is Nothing; that function ignores it.
            BackgroundWorker1.RunWorkerAsync()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Called only from FormClosing; RunWorkerCompleted does its own IsDisposed and Disposing
    ''' check, so a read that finishes after the form closes does not write to its controls.
    ''' </summary>
    Private Sub StopThread()
        BackgroundWorker1.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so the work it calls must not touch form controls; the string
    ''' it gets is handed to RunWorkerCompleted, which runs on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Get BackgroundWorker object from sender
        Dim bw As BackgroundWorker = CType(sender, BackgroundWorker)
        ' Assign the result of the computation
        ' to the Result property of the DoWorkEventArgs
        ' object. This is will be available to the 
        ' RunWorkerCompleted eventhandler.
        e.Result = WaitForRFiDData(CType(e.Argument, String), bw, e)
    End Sub

    ' This event handler deals with the results of the
    ' background operation.
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' RunWorkerCompleted can fire after the form has started closing, and writing to controls
        ' of a disposed form would throw, so the handler stops here.
        If Me.IsDisposed OrElse Me.Disposing Then Exit Sub
        ' Error is tested first because reading e.Result after a failed DoWork rethrows the error.
        ' On success the result is trimmed and cut to its first intRFiDCodeLength characters: with
        ' a length of 6, " ABC123XYZ " becomes "ABC123". A shorter string is kept whole, and a
        ' Nothing result becomes "".
        If e.Error IsNot Nothing Then
            ' There was an error during the operation.
            MsgBox(e.Error.Message)
        ElseIf e.Cancelled Then
            ' The read was cancelled; leave the tag unchanged.
        Else
            ' Operation completed successfully.
            txtEnteredTag.Text = Mid(Trim(CStr(e.Result)), 1, intRFiDCodeLength)
        End If
        ' The text must be exactly "Read Tag", because btnReadTag_Click compares against that
        ' literal to choose between starting a read and cancelling one.
        btnReadTag.Enabled = True
        btnReadTag.Text = "Read Tag"

    End Sub

    ''' <summary>
    ''' Creates a new reader on each call and blocks on MonitorSerialPort until it returns, passing
    ''' that string back unchanged; none of the three parameters is used.
    ''' </summary>
    Public Function WaitForRFiDData(ByVal strRFiDData As String, ByVal Worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As String
        Dim Rfid As New clsReadRFiD
        Dim strTempTag As String

        strTempTag = Rfid.MonitorSerialPort()

        Return strTempTag

    End Function

#End Region


    ''' <summary>
    ''' Fills the adapter by location name and site name, with the other filters empty and the last
    ''' flag False. It then inserts one missing-stock row per returned asset against the location ID
    ''' taken from cbLocation.Value, not against the name passed in. An exception stops the loop at
    ''' the failing row, and rows already inserted stay in the table.
    ''' </summary>
    Private Sub PopulateMissingStock(ByVal strSiteName As String, ByVal strLocationName As String)

        Dim ds As New ValtatiaAsset.sAssetDataSet
        Dim da As New ValtatiaAsset.sAssetDataAdapter
        Dim drTable As DataRow
        Dim boolPassedFilter As Boolean = False
        Dim lngAssetID As Long = 0
        Dim strAssetNo As String = ""
        Dim lngLocationID As Long = 0

        Try
            da.Fill(ds, strLocationName, strSiteName, "", "", "", "", "", False)

            For Each drTable In ds.Tables(0).Rows

                lngAssetID = CLng(drTable("AssetID"))
                strAssetNo = CStr(drTable("AssetNo"))
                ' CLng of an empty or non-numeric combo value throws on the first row, so then
                ' nothing is inserted and the catch shows the message.
                lngLocationID = CLng(cbLocation.Value)
                clsDatabaseFunctions.MissingStockInsert(lngAssetID, lngLocationID)

            Next drTable

        Catch ex As Exception
            MessageBox.Show("PopulateMissingStock:" & ex.Message)
        Finally
            ds.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Binds the first table of the location's missing-stock set to dg. An empty set returns before
    ''' a row is activated, so txtGridLocation1 keeps whatever counter text it showed before. With
    ''' 12 rows the counter reads "1 of 12".
    ''' </summary>
    Private Sub populateDG(ByVal intLocationID As Long)

        Dim ds As DataSet = Nothing

        Try

            ds = clsDatabaseFunctions.MissingStockGetDataset(intLocationID)

            dg.DataSource = ds.Tables(0)

            If ds.Tables(0).Rows.Count = 0 Then
                Exit Sub
            End If

            ' Making the first row active gives the navigation buttons a valid ActiveRow to
            ' compute their counter from.
            dg.PerformAction(UltraGridAction.FirstRowInGrid)
            Application.DoEvents()
            txtGridLocation1.Text = CStr(1) & " of " & CStr(dg.Rows.Count)


        Catch ex As Exception
            MessageBox.Show("PopulateMissingStock:" & ex.Message)
        Finally
            If ds IsNot Nothing Then ds.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so this layout depends on the column order returned by
    ''' MissingStockGetDataset: columns 0, 1, 3 and 10 are hidden, and the Complete action reads the
    ''' asset number from position 2.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True 'AssetID
        dg.DisplayLayout.Bands(0).Columns(1).Hidden = True 'SiteID
        dg.DisplayLayout.Bands(0).Columns(2).Width = 50 : dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Asset No"
        dg.DisplayLayout.Bands(0).Columns(3).Hidden = True 'AssetIDTag
        dg.DisplayLayout.Bands(0).Columns(4).Width = 100 : dg.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns(5).Width = 100 : dg.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Site"
        dg.DisplayLayout.Bands(0).Columns(6).Width = 50 : dg.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Location"
        dg.DisplayLayout.Bands(0).Columns(7).Width = 50 : dg.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Condition"
        dg.DisplayLayout.Bands(0).Columns(8).Width = 80 : dg.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Department"
        dg.DisplayLayout.Bands(0).Columns(9).Width = 50 : dg.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Category"
        dg.DisplayLayout.Bands(0).Columns(10).Hidden = True 'SiteID
        dg.DisplayLayout.Bands(0).Columns(11).Width = 70 : dg.DisplayLayout.Bands(0).Columns(11).Header.Caption = "Checked Out"


    End Sub

    ''' <summary>
    ''' Loads the discrepancy rows for the current location, filtered by a type description, where
    ''' "" is used for the Audit view. It then appends a Boolean "Selected" column with every row
    ''' set to boolIsSelected. DiscrepancyGetDataset and the CLng of cbLocation.Value run outside
    ''' the Try, so a failure there goes to the caller rather than to this message box.
    ''' </summary>
    Private Sub PopulateEnteredItems(ByVal strTypeDescription As String, ByVal boolIsSelected As Boolean)

        Dim ds As DataSet = clsDatabaseFunctions.DiscrepancyGetDataset(CLng(cbLocation.Value), "", strTypeDescription)
        Dim dr As DataRow
        Dim boolColValue As Boolean

        Try
            boolColValue = boolIsSelected   'False if setting to Not Selected

            ' The action handlers read this column by the key "Selected", while btnClear and
            ' btnSelect write Booleans to cell position 6.
            ds.Tables(0).Columns.Add("Selected", boolColValue.GetType())

            For Each dr In ds.Tables(0).Rows
                dr("Selected") = boolColValue
            Next

            dgEnteredItems.DataSource = ds.Tables(0)

            ' With no rows, the method returns before activating a row, so txtGridLocation2 keeps
            ' its earlier counter text.
            If ds.Tables(0).Rows.Count = 0 Then
                Exit Sub
            End If

            dgEnteredItems.PerformAction(UltraGridAction.FirstRowInGrid)
            Application.DoEvents()
            txtGridLocation2.Text = CStr(1) & " of " & CStr(dgEnteredItems.Rows.Count)


        Catch ex As Exception
            MessageBox.Show("PopulateEnteredItems:" & ex.Message)
        Finally
            ds.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' The first four columns are hidden with zero width. AllowUpdate is switched on for the whole
    ''' band, which is what lets the user tick the Selected cells, but it also makes the other
    ''' visible cells editable.
    ''' </summary>
    Private Sub dgEnteredItems_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgEnteredItems.InitializeLayout

        dgEnteredItems.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

        dgEnteredItems.DisplayLayout.Bands(0).Columns(0).Width = 0 : dgEnteredItems.DisplayLayout.Bands(0).Columns(0).Hidden = True 'LocationID
        dgEnteredItems.DisplayLayout.Bands(0).Columns(1).Width = 0 : dgEnteredItems.DisplayLayout.Bands(0).Columns(1).Hidden = True 'SiteID
        dgEnteredItems.DisplayLayout.Bands(0).Columns(2).Width = 0 : dgEnteredItems.DisplayLayout.Bands(0).Columns(2).Hidden = True 'AssetID
        dgEnteredItems.DisplayLayout.Bands(0).Columns(3).Width = 0 : dgEnteredItems.DisplayLayout.Bands(0).Columns(3).Hidden = True 'SiteID

        dgEnteredItems.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgEnteredItems.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgEnteredItems.DisplayLayout.Bands(0).Columns(6).Width = 40
        dgEnteredItems.DisplayLayout.Bands(0).Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True

    End Sub

    ''' <summary>
    ''' Sends focus back to the tag box so the next typed or scanned entry lands there after the
    ''' user has worked with the checkboxes.
    ''' </summary>
    Private Sub dgEnteredItems_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEnteredItems.MouseLeave
        Me.txtEnteredTag.Focus()
    End Sub

    ''' <summary>
    ''' The location controls stay disabled until a site is chosen, either through
    ''' cbSite_ValueChanged or through btnSite_Click.
    ''' </summary>
    Private Sub PopulateComboBoxes()

        PopulateSite()
        DisableLocation()

    End Sub

    ''' <summary>
    ''' ValueMember makes cbSite.Value the SiteID that the database calls convert with CLng, while
    ''' DisplayMember makes cbSite.Text the site name that PopulateMissingStock passes to the
    ''' adapter.
    ''' </summary>
    Private Sub PopulateSite()

        'Purpose: Populate ultracombo cbSite

        Try
            Dim ds As DataSet = clsDatabaseFunctions.SiteGetDataset("", True)
            cbSite.DataSource = ds.Tables(0)
            cbSite.ValueMember = "SiteID"
            cbSite.DisplayMember = "SiteName"
            cbSite.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating PopulateSite :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides positions 0 and 3 and leaves 1 and 2 visible, so the visible order follows the column
    ''' order of SiteGetDataset.
    ''' </summary>
    Private Sub cbSite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSite.InitializeLayout
        cbSite.DisplayLayout.Bands(0).Columns(0).Width = 0 : cbSite.DisplayLayout.Bands(0).Columns(0).Hidden = True  'SiteID
        cbSite.DisplayLayout.Bands(0).Columns(1).Width = 100
        cbSite.DisplayLayout.Bands(0).Columns(2).Width = 100
        cbSite.DisplayLayout.Bands(0).Columns(3).Width = 0 : cbSite.DisplayLayout.Bands(0).Columns(3).Hidden = True   'MotherID
    End Sub

    ''' <summary>
    ''' An empty Value gives 0, so clearing the site loads locations for site 0. The flag is set
    ''' before the locations are reloaded, so the location left blank by the reload raises no
    ''' empty-location prompt.
    ''' </summary>
    Private Sub cbSite_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSite.ValueChanged

        ' Runs on every site change, including a change to an empty value, so the location
        ' controls are enabled even when no site is set.
        EnableLocation()
        boolResetLocationFlag = True
        Dim lngSiteID As Long
        Long.TryParse(Convert.ToString(cbSite.Value), lngSiteID)
        PopulateLocation("", lngSiteID)
        cbLocation.Text = ""
        Me.txtEnteredTag.Focus()

    End Sub

    ''' <summary>
    ''' Each call rebinds cbLocation to a fresh table for the given site, so the previous site's
    ''' locations no longer appear in the list.
    ''' </summary>
    Private Sub PopulateLocation(ByVal strLocationName As String, ByVal intSiteID As Long)

        Try
            Dim ds As DataSet = clsDatabaseFunctions.LocationGetDataset(strLocationName, intSiteID)
            cbLocation.DataSource = ds.Tables(0)
            cbLocation.ValueMember = "LocationID"
            cbLocation.DisplayMember = "LocationName"
            cbLocation.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error Populating Category " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Positions 0, 1 and 4 are hidden, and only positions 2 and 3 are shown in the drop-down.
    ''' </summary>
    Private Sub cbLocation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbLocation.InitializeLayout

        cbLocation.DisplayLayout.Bands(0).Columns(0).Width = 0 : cbLocation.DisplayLayout.Bands(0).Columns(0).Hidden = True 'LocationID
        cbLocation.DisplayLayout.Bands(0).Columns(1).Width = 100 : cbLocation.DisplayLayout.Bands(0).Columns(1).Hidden = True  'SiteID
        cbLocation.DisplayLayout.Bands(0).Columns(2).Width = 100
        cbLocation.DisplayLayout.Bands(0).Columns(3).Width = 150
        cbLocation.DisplayLayout.Bands(0).Columns(4).Width = 100 : cbLocation.DisplayLayout.Bands(0).Columns(4).Hidden = True

    End Sub

    ''' <summary>
    ''' The comparison is late-bound on the combo's Value. A location ID of 1 or more reloads both
    ''' grids; for example, a value of 7 calls populateDG(7) and then loads every discrepancy type
    ''' for location 7. Any other value only prompts for a location, and only while
    ''' boolResetLocationFlag is still False.
    ''' </summary>
    Private Sub cbLocation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLocation.ValueChanged

        If cbLocation.Value >= 1 Then
            populateDG(CLng(cbLocation.Value))
            ' Uses the same empty type description as the Audit group, whichever explorer group is
            ' currently selected.
            PopulateEnteredItems("", False)
        Else
            If boolResetLocationFlag = True Then

            Else
                MessageBox.Show("You must Select a Location")
            End If

        End If

        Me.txtEnteredTag.Focus()


    End Sub

    ''' <summary>
    ''' The combo and its picker button are always switched together, so neither can be used while
    ''' the other is disabled.
    ''' </summary>
    Private Sub DisableLocation()
        cbLocation.Enabled = False
        btnLocation.Enabled = False
    End Sub

    Private Sub EnableLocation()
        cbLocation.Enabled = True
        btnLocation.Enabled = True
    End Sub


    ''' <summary>
    ''' Ends form use of the tag-read worker when the form closes.
    ''' </summary>
    Private Sub frmAudit_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopThread()
    End Sub

    ''' <summary>
    ''' gAssetNo is the global that the New action fills before it opens frmAssetEdit, and loading
    ''' the form starts it empty. When RFID is enabled, a tag read starts at once, so the button
    ''' shows "Waiting..." from the moment the form opens.
    ''' </summary>
    Private Sub frmAudit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateComboBoxes()


        gAssetNo = ""

        If mdlStartUp.blnRFiDIsEnable = True Then
            CallRFiDMonitor()
        Else
            btnReadTag.Visible = False
        End If

        ' The second Focus call decides where focus ends up, which is the tag box.
        btnEnter.Focus()
        Me.txtEnteredTag.Focus()

    End Sub

    ''' <summary>
    ''' Resolves the asset ID from the asset number. It deletes the discrepancy row for the current
    ''' location before calling doMovement, so if the move then fails, the discrepancy is already
    ''' gone and no longer shows in the grid.
    ''' </summary>
    Private Sub MoveToThisLocation(ByVal strAssetNo As String)
        Dim intAssetID As Long = 0

        Dim ds As New ValtatiaAsset.eaAssetDataSet
        Dim da As New ValtatiaAsset.eaAssetDataAdapter

        Try


            intAssetID = clsDatabaseFunctions.getAssetID(strAssetNo)

            da.Fill(ds, intAssetID)

            clsDatabaseFunctions.DiscrepancyDeleteByAssetNo(strAssetNo, CLng(cbLocation.Value))

            doMovement(intAssetID)

        Catch ex As Exception
            MessageBox.Show("Error MoveToThisLocation " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the asset's current site and location, overwrites them with the combo values and saves
    ''' the change with da.Update. It then writes three transaction rows: two with type code 2, one
    ''' carrying a "Move from" description and one a "Move To" description, and one with type code
    ''' 10 that reuses the "Move To" text. Every row records both the new and the old location IDs.
    ''' </summary>
    Private Sub doMovement(ByVal intCurrentAssetId As Long)
        Dim ds As New ValtatiaAsset.eaAssetDataSet
        Dim da As New ValtatiaAsset.eaAssetDataAdapter

        Try


            Dim lngAssetID As Long = intCurrentAssetId
            Dim lngUserID As Long = gUserID
            Dim lngTransactionCategoryID As Long = 1
            Dim strDescription As String = ""
            Dim lngOldLocationID As Long = 0
            Dim lngNewLocationID As Long = CLng(cbLocation.Value)
            Dim lngOldSiteID As Long = 0
            Dim lngNewSiteID As Long = 0

            lngNewSiteID = CLng(cbSite.Value)
            lngNewLocationID = CLng(cbLocation.Value)

            'transaction log
            da.Fill(ds, intCurrentAssetId)

            ' These must be captured before the row is overwritten below, because the "Move from"
            ' description and the old-location argument of every transaction are built from them.
            ' If the asset is not found, eaAsset(0) throws and the catch reports it.
            lngOldLocationID = ds.eaAsset(0).LocationID
            lngOldSiteID = ds.eaAsset(0).SiteID

            'update asset
            ds.eaAsset(0).LocationID = lngNewLocationID
            ds.eaAsset(0).SiteID = lngNewSiteID
            ' The asset row is saved before any log row is written, so a failure while logging
            ' leaves the asset moved with only some of its transactions recorded.
            da.Update(ds)

            ' With an old site named North and an old location named Store 2, the description
            ' reads "Move from North at Store 2".
            strDescription = "Move from " & clsDatabaseFunctions.getSiteName(lngOldSiteID) & _
            " at " & clsDatabaseFunctions.getLocationName(lngOldLocationID)

            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(2), Now, _
            lngNewLocationID, lngOldLocationID, lngAssetID, _
            lngUserID, lngTransactionCategoryID, strDescription, _
            0, 0, "", "", "", gDefaultContactID)

            'transaction log 
            strDescription = "Move To " & clsDatabaseFunctions.getSiteName(lngNewSiteID) & _
            " at " & clsDatabaseFunctions.getLocationName(lngNewLocationID)

            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(2), Now, _
            lngNewLocationID, lngOldLocationID, lngAssetID, _
            lngUserID, lngTransactionCategoryID, strDescription, _
            0, 0, "", "", "", gDefaultContactID)

            ' This third entry reuses the "Move To" description built above, because
            ' strDescription is not rebuilt before it.
            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(10), Now, _
            lngNewLocationID, lngOldLocationID, lngAssetID, _
            lngUserID, lngTransactionCategoryID, strDescription, _
            0, 0, "", "", "", gDefaultContactID)


        Catch ex As Exception
            MessageBox.Show("Error doMovement " & ex.Message)
        Finally
            ds.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Writes two transactions, with type codes 5 and 9, that both use the given location as the
    ''' old and the new location. The description combines the current time and gUserID, for example
    ''' "... by UserID 42". The asset's discrepancy row at that location is then deleted; any
    ''' exception is shown, and the rest of the steps are skipped.
    ''' </summary>
    Private Sub MarkAssetAsFound(ByVal intLocationID As Long, ByVal strAssetNo As String)

        Dim intCurrentAssetID As Long = 0
        Dim lngUserID As Long = gUserID

        Try

            intCurrentAssetID = clsDatabaseFunctions.getAssetID(strAssetNo)

            Dim lngAssetID As Long = intCurrentAssetID
            Dim lngTransactionCategoryID As Long = 1
            Dim strDescription As String = ""


            strDescription = "Asset Found on " & Now() & " by UserID " & gUserID

            'transaction log 
            'Audit
            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(5), _
            Now, intLocationID, intLocationID, lngAssetID, lngUserID, lngTransactionCategoryID, _
             strDescription, 0, 0, "", "", "", gDefaultContactID)

            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(9), _
            Now, intLocationID, intLocationID, lngAssetID, lngUserID, lngTransactionCategoryID, _
             strDescription, 0, 0, "", "", "", gDefaultContactID)

            clsDatabaseFunctions.DiscrepancyDeleteByAssetNo(strAssetNo, intLocationID)

        Catch ex As Exception
            MessageBox.Show("MarkAssetAsFound " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' getAssetID runs before the Try, so if it throws, the exception reaches the explorer-bar
    ''' handler, which stops processing the remaining checked rows. The method writes transaction
    ''' codes 5 and 8 and then deletes the discrepancy row.
    ''' </summary>
    Private Sub MarkAssetAsMissing(ByVal intLocationID As Long, ByVal strAssetNo As String)
        Dim intCurrentAssetID As Long = 0
        Dim lngUserID As Long = gUserID
        intCurrentAssetID = clsDatabaseFunctions.getAssetID(strAssetNo)

        Dim lngAssetID As Long = intCurrentAssetID
        Dim lngTransactionCategoryID As Long = 1
        Dim strDescription As String = ""


        strDescription = "Asset Is Missing -" & Now()

        Try

            'transaction log (Audit)
            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(5), _
            Now, intLocationID, intLocationID, lngAssetID, lngUserID, lngTransactionCategoryID, _
             strDescription, 0, 0, "", "", "", gDefaultContactID)

            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(8), _
            Now, intLocationID, intLocationID, lngAssetID, lngUserID, lngTransactionCategoryID, _
             strDescription, 0, 0, "", "", "", gDefaultContactID)


            clsDatabaseFunctions.DiscrepancyDeleteByAssetNo(strAssetNo, intLocationID)


        Catch ex As Exception
            MessageBox.Show("MarkAssetAsMissing " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Repeats the New Audit branch of the explorer-bar handler, so the two must be changed
    ''' together. The checks look at the combos' Text, not their Value. On OK, the location's
    ''' missing-stock and discrepancy rows are cleared before missing stock is refilled, and then
    ''' both grids are reloaded.
    ''' </summary>
    Private Sub btnNewAudit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewAudit.Click

        If String.IsNullOrEmpty(cbSite.Text) Then
            MessageBox.Show("You have not select a site. Please select a site.", _
           "Select Site", MessageBoxButtons.OK, MessageBoxIcon.Error, _
           MessageBoxDefaultButton.Button1)

            Exit Sub
        End If

        If String.IsNullOrEmpty(cbLocation.Text) Then
            MessageBox.Show("You have not select a location. Please select a location.", _
           "Select location", MessageBoxButtons.OK, MessageBoxIcon.Error, _
           MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Only Ok has a Case, so Cancel falls through to the focus calls with no data changed.
        Dim MyValue As Microsoft.VisualBasic.MsgBoxResult = MsgBox("This will clear old data?", MsgBoxStyle.OkCancel, "Complete")

        Select Case MyValue

            Case MsgBoxResult.Ok
                clsDatabaseFunctions.MissingStockDeleteByLocationID(CLng(cbLocation.Value))
                clsDatabaseFunctions.DiscrepancyDeleteByLocationID(CLng(cbLocation.Value))
                PopulateMissingStock(cbSite.Text, cbLocation.Text)
                populateDG(CLng(cbLocation.Value))
                PopulateEnteredItems("", False)

        End Select
        Me.txtEnteredTag.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Sorts the entered asset number by where the database says the asset is. A result of -1
    ''' records a discrepancy with code 1, and a different location records one with code 2. The
    ''' current location writes an audit transaction with code 5, using location IDs of 0, and
    ''' removes the asset from missing stock. For example, if the asset is held at location 4 while
    ''' cbLocation is 7, the code-2 branch runs; if it is held at 7, the third branch runs.
    ''' </summary>
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click

        Dim strAssetNo As String = Me.txtEnteredTag.Text


        If strAssetNo = "" Then
            MessageBox.Show("Must Enter an Asset No")
            Exit Sub
        End If

        Try

            Dim intAssetID As Long = 0
            Dim lngUserID As Long = gUserID
            Dim strDescription As String = ""
            Dim lngAssetLocationID As Long = 0

            lngAssetLocationID = clsDatabaseFunctions.getLocationIDAssetInLocation(strAssetNo)

            ' With no location selected, the CLng of cbLocation.Value in the branches throws, and
            ' the catch reports it before any insert happens.
            If lngAssetLocationID = -1 Then
                'Place into unknown status
                clsDatabaseFunctions.DiscrepancyInsert(strAssetNo, CLng(cbLocation.Value), CLng(cbSite.Value), 1)
            ElseIf lngAssetLocationID <> cbLocation.Value Then

                clsDatabaseFunctions.DiscrepancyInsert(strAssetNo, CLng(cbLocation.Value), CLng(cbSite.Value), 2)
            ElseIf lngAssetLocationID = cbLocation.Value Then
                'transaction log 
                intAssetID = clsDatabaseFunctions.getAssetID(strAssetNo)
                strDescription = "Asset Audited on " & Now

                clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(5), _
                Now, 0, 0, intAssetID, lngUserID, 1, _
                 strDescription, 0, 0, "", "", "", gDefaultContactID)

                'remove from missingstock table
                clsDatabaseFunctions.MissingStockDeleteByAssetID(intAssetID, lngAssetLocationID)
            End If

            ' Reloading both grids makes an audited asset disappear from the missing list and a
            ' new discrepancy appear in the lower grid. The tag box is cleared only when every
            ' step succeeded.
            PopulateEnteredItems("", False)
            populateDG(CLng(cbLocation.Value))
            Me.txtEnteredTag.Text = ""


        Catch ex As Exception
            MessageBox.Show("Error btnEnter_Click " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog reports its choice through gSiteID. A non-zero value is assigned to cbSite.Value,
    ''' which raises cbSite_ValueChanged and reloads the location list; a value of 0 leaves the site
    ''' unchanged.
    ''' </summary>
    Private Sub btnSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSite.Click

        Dim frmSite As New frmSiteSelect
        frmSite.ShowDialog()

        If gSiteID <> 0 Then
            cbSite.Value = gSiteID
            EnableLocation()
        End If

    End Sub

    ''' <summary>
    ''' Copies the current site into gSiteID before opening the dialog. An empty site converts to 0
    ''' and stops here. A non-zero gLocationID afterwards sets cbLocation.Value, which raises
    ''' cbLocation_ValueChanged and reloads both grids.
    ''' </summary>
    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click

        gSiteID = CLng(cbSite.Value)

        If gSiteID = 0 Then
            MessageBox.Show("Select a Site.")
            Exit Sub
        End If

        Dim frmLocation As New frmLocationSelect
        frmLocation.ShowDialog()

        If gLocationID <> 0 Then
            cbLocation.Value = gLocationID
        End If

    End Sub

    ''' <summary>
    ''' Deletes, at the current location, the discrepancy row for each checked row's asset number,
    ''' which is read from cell position 4. It does not refresh the grid, so every caller reloads it
    ''' afterwards. An exception stops the loop, and deletions already made stay.
    ''' </summary>
    Private Sub RemoveFromDiscrepancy()

        Try

            Dim strAssetNo As String = ""
            Dim drRow As UltraGridRow

            For Each drRow In dgEnteredItems.Rows

                ' The cell value is compared late-bound against True; unchecked rows are skipped.
                If drRow.Cells("Selected").Value = True Then
                    strAssetNo = CStr(drRow.Cells(4).Value)
                    clsDatabaseFunctions.DiscrepancyDeleteByAssetNo(strAssetNo, CLng(cbLocation.Value))
                End If

            Next

        Catch ex As Exception
            MessageBox.Show("Error RemoveFromDiscrepancy" & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' The navigation handlers act only when the grid has more than one row, so a single row keeps
    ''' the "1 of 1" text set when the grid loaded. The counter is rebuilt from ActiveRow.Index + 1:
    ''' an index of 4 among 12 rows gives "5 of 12".
    ''' </summary>
    Private Sub btnGridStart_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart1.Click

        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.FirstRowInGrid)
                txtGridLocation1.Text = CStr(dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' At the first row PrevRow leaves the active row in place, so the counter stays at "1 of N".
    ''' </summary>
    Private Sub btnGridPrevious_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious1.Click

        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.PrevRow)
                txtGridLocation1.Text = CStr(dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' At the last row NextRow leaves the active row in place, so the counter stays at "N of N".
    ''' </summary>
    Private Sub btnGridNext_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext1.Click

        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.NextRow)
                txtGridLocation1.Text = CStr(dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Jumps to the last row, so the counter reads "N of N".
    ''' </summary>
    Private Sub btnGridFinalRecord_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord1.Click

        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.LastRowInGrid)
                txtGridLocation1.Text = CStr(dg.ActiveRow.Index + 1) & " of " & CStr(dg.Rows.Count)
            End If
        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Same pattern as the dg buttons, applied to dgEnteredItems and txtGridLocation2.
    ''' </summary>
    Private Sub btnGridStart_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart2.Click

        Try
            If dgEnteredItems.Rows.Count > 1 Then
                dgEnteredItems.PerformAction(UltraGridAction.FirstRowInGrid)
                txtGridLocation2.Text = CStr(dgEnteredItems.ActiveRow.Index + 1) & " of " & CStr(dgEnteredItems.Rows.Count)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Moves back one row in dgEnteredItems; an exception, for example from a missing active row,
    ''' is swallowed.
    ''' </summary>
    Private Sub btnGridPrevious_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious2.Click

        Try
            If dgEnteredItems.Rows.Count > 1 Then
                dgEnteredItems.PerformAction(UltraGridAction.PrevRow)
                txtGridLocation2.Text = CStr(dgEnteredItems.ActiveRow.Index + 1) & " of " & CStr(dgEnteredItems.Rows.Count)
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Moves forward one row in dgEnteredItems, with the same more-than-one-row check.
    ''' </summary>
    Private Sub btnGridNext_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext2.Click

        Try
            If dgEnteredItems.Rows.Count > 1 Then
                dgEnteredItems.PerformAction(UltraGridAction.NextRow)
                txtGridLocation2.Text = CStr(dgEnteredItems.ActiveRow.Index + 1) & " of " & CStr(dgEnteredItems.Rows.Count)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Jumps to the last discrepancy row and shows "N of N".
    ''' </summary>
    Private Sub btnGridFinalRecord_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord2.Click

        Try
            If dgEnteredItems.Rows.Count > 1 Then
                dgEnteredItems.PerformAction(UltraGridAction.LastRowInGrid)
                txtGridLocation2.Text = CStr(dgEnteredItems.ActiveRow.Index + 1) & " of " & CStr(dgEnteredItems.Rows.Count)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only the grid cells change here; nothing is written to the database until an action reads
    ''' the Selected values.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        Dim drRow As UltraGridRow

        For Each drRow In dgEnteredItems.Rows
            drRow.Cells(6).Value = False
        Next drRow

        Me.txtEnteredTag.Focus()

    End Sub

    ''' <summary>
    ''' Checks every row, so the next action applies to each row currently shown in the grid.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        Dim drRow As UltraGridRow

        For Each drRow In dgEnteredItems.Rows
            drRow.Cells(6).Value = True
        Next drRow

        Me.txtEnteredTag.Focus()

    End Sub

    ''' <summary>
    ''' Dispatches on the item's caption text, so renaming an item in the designer silently disables
    ''' its branch. Every exception from the actions, including those MarkAssetAsMissing raises,
    ''' ends up in the single catch at the bottom.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim intAssetID As Long

        Dim drRow As UltraGridRow
        Dim strAssetNo As String

        Try
            Select Case e.Item.Text

                ' Duplicates btnNewAudit_Click line for line.
                Case "New Audit"

                    If String.IsNullOrEmpty(cbSite.Text) Then
                        MessageBox.Show("You have not select a site. Please select a site.", _
                       "Select Site", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                       MessageBoxDefaultButton.Button1)

                        Exit Sub
                    End If

                    If String.IsNullOrEmpty(cbLocation.Text) Then
                        MessageBox.Show("You have not select a location. Please select a location.", _
                       "Select location", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                       MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If

                    Dim MyValue As Microsoft.VisualBasic.MsgBoxResult = MsgBox("This will clear old data?", MsgBoxStyle.OkCancel, "Complete")

                    Select Case MyValue

                        Case MsgBoxResult.Ok
                            clsDatabaseFunctions.MissingStockDeleteByLocationID(CLng(cbLocation.Value))
                            clsDatabaseFunctions.DiscrepancyDeleteByLocationID(CLng(cbLocation.Value))
                            PopulateMissingStock(cbSite.Text, cbLocation.Text)
                            populateDG(CLng(cbLocation.Value))
                            PopulateEnteredItems("", False)

                    End Select
                    Me.txtEnteredTag.Focus()
                    Application.DoEvents()

                ' On OK, the first loop records a code-3 discrepancy for every row still in dg.
                ' The second loop then removes each of those assets from missing stock at the
                ' location. With 3 rows left, 3 discrepancies are inserted, and dg reloads empty.
                Case "Complete"
                    Dim MyValue As Microsoft.VisualBasic.MsgBoxResult = MsgBox("Completing writes to the Transaction Log?", MsgBoxStyle.OkCancel, "Complete")

                    Select Case MyValue

                        Case MsgBoxResult.Ok
                            'Mark as Missing

                            For Each drRow In dg.Rows
                                strAssetNo = CStr(drRow.Cells(2).Value)
                                intAssetID = clsDatabaseFunctions.getAssetID(strAssetNo)
                                clsDatabaseFunctions.DiscrepancyInsert(strAssetNo, CLng(cbLocation.Value), CLng(cbSite.Value), 3)
                            Next drRow

                            'Delete from missingStock if Already IN Audittable
                            For Each drRow In dg.Rows
                                strAssetNo = CStr(drRow.Cells(2).Value)
                                intAssetID = clsDatabaseFunctions.getAssetID(strAssetNo)
                                clsDatabaseFunctions.MissingStockDeleteByAssetID(intAssetID, CLng(cbLocation.Value))
                            Next drRow

                            populateDG(CLng(cbLocation.Value))
                            PopulateEnteredItems("", False)

                    End Select

                ' Marks each checked row as missing, then reloads the list with the "Missing
                ' Asset" filter so the settled rows drop out.
                Case "Missing Asset"

                    For Each drRow In dgEnteredItems.Rows

                        If drRow.Cells("Selected").Value = True Then
                            strAssetNo = CStr(drRow.Cells(4).Value)
                            MarkAssetAsMissing(CLng(cbLocation.Value), strAssetNo)
                        End If

                    Next
                    PopulateEnteredItems("Missing Asset", False)

                ' Marks each checked row as found, then reloads the same "Missing Asset" list.
                Case "Asset Found"

                    For Each drRow In dgEnteredItems.Rows
                        If drRow.Cells("Selected").Value = True Then
                            strAssetNo = CStr(drRow.Cells(4).Value)
                            MarkAssetAsFound(CLng(cbLocation.Value), strAssetNo)
                        End If
                    Next
                    PopulateEnteredItems("Missing Asset", False)

                ' strPrintText has to be set before ShowDialog, because the preview's Load handler
                ' reads it.
                Case "Print Missing"
                    strPrintText = "Missing Asset Audit Details"
                    Me.UltraPrintPreviewDialog1.ShowDialog()

                ' Only deletes the checked discrepancy rows; the asset record is not changed and
                ' no transaction is written.
                Case "Return Asset"
                    RemoveFromDiscrepancy()
                    PopulateEnteredItems("Wrong Location", False)

                ' Each checked row is moved to the current site and location through
                ' MoveToThisLocation, and the "Wrong Location" list is reloaded afterwards.
                Case "Move Here"

                    Dim strAsset As String = ""
                    Dim lngLocation As Long = 0

                    For Each drRow In dgEnteredItems.Rows
                        If drRow.Cells("Selected").Value = True Then
                            strAsset = CStr(drRow.Cells(4).Value)
                            MoveToThisLocation(strAsset)
                        End If
                    Next

                    PopulateEnteredItems("Wrong Location", False)

                ' Same print sequence as above, with a different title.
                Case "Print Move"
                    strPrintText = "Move Audit Details"
                    Me.UltraPrintPreviewDialog1.ShowDialog()

                ' Opens frmAssetEdit modally once for each checked row, passing the asset number
                ' through gAssetNo with gAssetID set to 0. After all the dialogs close, every
                ' checked row is removed from the discrepancies, whatever each dialog did.
                Case "New"

                    Dim strAsset As String

                    For Each drRow In dgEnteredItems.Rows
                        If drRow.Cells("Selected").Value = True Then
                            strAsset = CStr(drRow.Cells(4).Value)
                            gAssetNo = strAsset
                            gAssetID = 0
                            Dim frmAssetEdit As New frmAssetEdit
                            frmAssetEdit.ShowDialog()
                        End If
                    Next
                    RemoveFromDiscrepancy()

                    PopulateEnteredItems("Unknown Asset", False)

                ' Deletes the checked discrepancy rows without writing any transaction.
                Case "Delete"
                    RemoveFromDiscrepancy()
                    PopulateEnteredItems("Unknown Asset", False)

                ' Prints with the "New Asset Audit Details" title.
                Case "Print New"
                    strPrintText = "New Asset Audit Details"
                    Me.UltraPrintPreviewDialog1.ShowDialog()

            End Select

        Catch ex As Exception
            MessageBox.Show("Error Action Bar " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps each group key to the type description used as the filter; the action branches reload
    ''' with these same strings.
    ''' </summary>
    Private Sub UltraExplorerBar1_SelectedGroupChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles UltraExplorerBar1.SelectedGroupChanged

        Select Case e.Group.Key

            Case "Audit"
                PopulateEnteredItems("", False)
            Case "Move"
                PopulateEnteredItems("Wrong Location", False)
            Case "Missing"
                PopulateEnteredItems("Missing Asset", False)
            Case "New Asset"
                PopulateEnteredItems("Unknown Asset", False)
        End Select

    End Sub

    ''' <summary>
    ''' Applies strPrintText as the document name and the dialog caption; any exception, for example
    ''' when Document is Nothing, is ignored.
    ''' </summary>
    Private Sub UltraPrintPreviewDialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraPrintPreviewDialog1.Load
        Try
            Me.UltraPrintPreviewDialog1.PreviewSettings.Zoom = 1
            Me.UltraPrintPreviewDialog1.Document.DocumentName = strPrintText
            Me.UltraPrintPreviewDialog1.Text = strPrintText
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The button text serves as the read state: "Read Tag" clears the tag box and starts a read,
    ''' and any other text, such as "Waiting...", asks the worker to cancel.
    ''' </summary>
    Private Sub btnReadTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadTag.Click

        Try

            If btnReadTag.Text = "Read Tag" Then
                txtEnteredTag.Text = ""
                CallRFiDMonitor()
            Else
                BackgroundWorker1.CancelAsync()
            End If

        Catch ex As Exception
            MessageBox.Show("btnReadTag_Click-" & ex.Message)
        End Try

    End Sub

End Class
