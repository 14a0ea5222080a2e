' Fills the lookup lists for monthly schedules, opens files through the shell, loads a picture
' into the asset, keeps the action list bar in step with the active tab, and loads and saves the
' asset's maintenance schedule. PopulateMaintenance reads the record for gMaintenanceID and uses
' MaintenanceOccursTabSelected (0 date, 1 weekly, 2 monthly, 3 annually) to pick a schedule tab
' and fill its controls. SaveMaintenance goes the other way: it dispatches on the selected tab's
' text to one of four writers, and each passes its matching code 0–3 to MaintenanceOccursUpdate in
' the same argument position. The writers share gAssetID, gMaintenanceID and gOccursID. Weekday
' checkboxes map to 0–6 and monthly ordinals to 0–3 through the helper functions at the end.
Imports System.Drawing.Imaging

Partial Public Class frmAssetEdit
    Inherits System.Windows.Forms.Form

#Region "General Methods"
    ''' <summary>
    ''' Both ValueMember and DisplayMember are "Day", so the combo's Value is the display text
    ''' itself, which ConvertDaysToLong compares literally; renaming an entry here breaks that
    ''' mapping.
    ''' </summary>
    Private Sub PopulateMontlyDay2()
        Dim objTable As New DataTable
        Dim objColumnDayName As DataColumn = New DataColumn("Day")
        Dim dr As DataRow

        Try
            objColumnDayName.DataType = System.Type.GetType("System.String")
            objTable.Columns.Add(objColumnDayName)

            dr = objTable.NewRow()
            dr("Day") = "1st"
            objTable.Rows.Add(dr)

            dr = objTable.NewRow()
            dr("Day") = "2nd"
            objTable.Rows.Add(dr)

            dr = objTable.NewRow()
            dr("Day") = "3rd"
            objTable.Rows.Add(dr)

            dr = objTable.NewRow()
            dr("Day") = "Last"
            objTable.Rows.Add(dr)

            cbMonthlyDay2.DataSource = objTable
            cbMonthlyDay2.ValueMember = "Day"
            cbMonthlyDay2.DisplayMember = "Day"
            cbMonthlyDay2.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error PopulateMontlyDay2 :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Weekday names run from Sunday to Saturday, the same order as .NET's DayOfWeek and as the 0–6
    ''' numbering of the weekly checkboxes; Value is the name string.
    ''' </summary>
    Private Sub PopulateMontlyDay3()
        Dim objTable As New DataTable
        Dim objColumnDayName As DataColumn = New DataColumn("Day")
        Dim dr As DataRow

        Try
            objColumnDayName.DataType = System.Type.GetType("System.String")
            objTable.Columns.Add(objColumnDayName)

            dr = objTable.NewRow()
            dr("Day") = "Sunday"
            objTable.Rows.Add(dr)

            dr = objTable.NewRow()
            dr("Day") = "Monday"
            objTable.Rows.Add(dr)

            dr = objTable.NewRow()
            dr("Day") = "Tuesday"
            objTable.Rows.Add(dr)

            dr = objTable.NewRow()
            dr("Day") = "Wednesday"
            objTable.Rows.Add(dr)

            dr = objTable.NewRow()
            dr("Day") = "Thursday"
            objTable.Rows.Add(dr)

            dr = objTable.NewRow()
            dr("Day") = "Friday"
            objTable.Rows.Add(dr)

            dr = objTable.NewRow()
            dr("Day") = "Saturday"
            objTable.Rows.Add(dr)

            cbMonthlyDay3.DataSource = objTable
            cbMonthlyDay3.ValueMember = "Day"
            cbMonthlyDay3.DisplayMember = "Day"
            cbMonthlyDay3.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error PopulateMontlyDay2 :" & ex.Message)
        End Try
    End Sub

    Private Sub OpenFile(ByVal strFileName As String)
        Try
            Dim process As New Process
            Dim psi As New ProcessStartInfo(strFileName)
            ' UseShellExecute lets the shell open a document with its associated program, not only
            ' executables. A missing file or missing association is reported in the message box.
            ' Mono runs only executables that way, so on Unix the desktop's opener gets the file.
            If Environment.OSVersion.Platform = PlatformID.Unix Then psi = New ProcessStartInfo("xdg-open", """" & strFileName.Replace("\", "/") & """")
            psi.UseShellExecute = True
            psi.WindowStyle = ProcessWindowStyle.Normal

            ' Start launches the program and returns without waiting, and the Process object is
            ' not kept afterwards.
            process.StartInfo = psi
            process.Start()
        Catch ex As Exception
            MessageBox.Show("Error OpenFile " & ex.Message)
        End Try
    End Sub

    Private Sub addPicture()
        Dim ofdFile As New OpenFileDialog
        Dim strFileName As String = ""

        Try
            ofdFile.Title = "Add Picture"
            ofdFile.InitialDirectory = "c:\"
            ' FilterIndex 2 selects the second entry, which also matches all files, so any file
            ' can be chosen; only the image check below rejects files that are not pictures.
            ofdFile.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
            ofdFile.FilterIndex = 2
            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' so the picked folder does not change later relative paths.
            ofdFile.RestoreDirectory = True

            If ofdFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                strFileName = ofdFile.FileName
                ' gAssetPicture is replaced only once the chosen file makes an image, so a file that
                ' is no picture leaves the stored bytes and the shown picture as they were.
                Dim bytePicture() As Byte = clsGeneralMethods.ReadImageToByteArray(strFileName)
                Dim imgPicture As Image = clsGeneralMethods.GetImageFromByteArray(bytePicture)
                If imgPicture IsNot Nothing Then
                    gAssetPicture = bytePicture
                    pbAssetPicture.Image = imgPicture
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error Saving picture " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Assets Tab Methods"
    ''' <summary>
    ''' General, Picture and User Defined stay visible; the strings must match the tab keys exactly,
    ''' and ShowAssetTabs must list the same four.
    ''' </summary>
    Private Sub HideAssetTabs()
        tabAsset.Tabs("Attachments").Visible = False
        tabAsset.Tabs("Maintenance").Visible = False
        tabAsset.Tabs("Transaction History").Visible = False
        tabAsset.Tabs("Financials").Visible = False
    End Sub

    Private Sub ShowAssetTabs()
        tabAsset.Tabs("Attachments").Visible = True
        tabAsset.Tabs("Maintenance").Visible = True
        tabAsset.Tabs("Transaction History").Visible = True
        tabAsset.Tabs("Financials").Visible = True
    End Sub

    ''' <summary>
    ''' Keeps the list bar group in step with the tab key: for example, activating "Maintenance"
    ''' selects Groups(3). General and User Defined share group 0, and "Financials" has no case, so
    ''' the current group stays selected.
    ''' </summary>
    Private Sub tabAsset_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles tabAsset.ActiveTabChanged
        Try
            Dim strTabName As String = tabAsset.ActiveTab.Key

            Select Case strTabName
                Case "General"
                    lstbarAction.Groups(0).Selected = True
                Case "Attachments"
                    lstbarAction.Groups(1).Selected = True
                Case "Picture"
                    lstbarAction.Groups(2).Selected = True
                Case "Maintenance"
                    lstbarAction.Groups(3).Selected = True
                Case "Transaction History"
                    lstbarAction.Groups(4).Selected = True
                Case "User Defined"
                    lstbarAction.Groups(0).Selected = True
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Changing Active tab: " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Maintenance Tab Methods"
    ''' <summary>
    ''' An unsaved asset (gAssetID 0) loads nothing. The record is fetched by gMaintenanceID, and
    ''' only the first row is read; with no rows, every control keeps its value except calNextDate.
    ''' </summary>
    Private Sub PopulateMaintenance()
        If gAssetID = 0 Then
            Exit Sub
        End If

        Try
            ' Set first so that a date calendar still shows today when no row exists or the
            ' schedule is not date-based.
            calNextDate.Value = Date.Now

            Dim ds As New ValtatiaAsset.vwMaintenanceDataSet
            Dim da As New ValtatiaAsset.vwMaintenanceDataAdapter
            da.Fill(ds, gMaintenanceID)

            If ds.Tables(0).Rows.Count > 0 Then
                txtInstructions.Text = ds.Tables(0).Rows(0).Item("MaintenanceInstructions")

                Dim intAssignedTo As Long
                'Check which page was last opened
                If ds.Tables(0).Rows(0).Item("MaintenanceOccursTabSelected") = 0 Then
                    'Maint Date is selected
                    tcMaintainancePeriod.Tabs("Date").Selected = True
                    ' The stored description is assigned straight to the calendar, so it must
                    ' convert to a date; MaintenanceDate writes calNextDate.Value.ToString() in
                    ' the matching position.
                    calNextDate.Value = ds.Tables(0).Rows(0).Item("MaintenanceOccursDescription")
                    txtNextDate.Text = ds.Tables(0).Rows(0).Item("MaintenanceOccursDescription")
                ElseIf ds.Tables(0).Rows(0).Item("MaintenanceOccursTabSelected") = 1 Then
                    'Maint Weekly is selected
                    tcMaintainancePeriod.Tabs("Weekly").Selected = True
                    Dim intDayOfWeek As Long = ds.Tables(0).Rows(0).Item("MaintenanceOccursDayOfTheWeek")
                    Dim intNoOfDays As Long = 0
                    ' The value from MaintenanceOccursNoOfWeeks, held in blnUseMonthType, is the
                    ' week count both added below and shown in cbNoOfWeeks.
                    Dim blnUseMonthType As Long = ds.Tables(0).Rows(0).Item("MaintenanceOccursNoOfWeeks")
                    calWeekStart.Value = ds.Tables(0).Rows(0).Item("MaintenanceStartDate")
                    ' The next date is the start date plus that many weeks; for example, a start
                    ' on a Monday with 2 weeks gives the Monday two weeks later.
                    Dim dtmNextDate As DateTime = DateAdd(DateInterval.WeekOfYear, blnUseMonthType, CDate(calWeekStart.Value))
                    intNoOfDays = 0
                    txtNextDate.Text = dtmNextDate

                    intNoOfDays = clsDatabaseFunctions.GetDaysOfWeekToAdd(dtmNextDate.DayOfWeek, intDayOfWeek)
                    ' DateInterval.Weekday adds plain days, so the date moves forward by the count
                    ' GetDaysOfWeekToAdd returns for the current and stored weekdays.
                    dtmNextDate = DateAdd(DateInterval.Weekday, intNoOfDays, dtmNextDate)

                    txtNextDate.Text = dtmNextDate

                    ' Only the matching box is checked; boxes already checked are not cleared.
                    SetDayOfWeekFromLong(intDayOfWeek)
                    cbNoOfWeeks.Value = blnUseMonthType
                ElseIf ds.Tables(0).Rows(0).Item("MaintenanceOccursTabSelected") = 2 Then
                    'Maint Monthly is selected
                    tcMaintainancePeriod.Tabs("Monthly").Selected = True
                    calMonthlyStart.Value = ds.Tables(0).Rows(0).Item("MaintenanceStartDate")

                    ' True restores option 1 (day number plus month interval); otherwise option 2
                    ' is restored from the ordinal, the month interval and the weekday.
                    If ds.Tables(0).Rows(0).Item("MaintenanceOccursUseMonthMethod1") = True Then
                        osMonthType1.Value = 1
                        cbMonthlyDay1.Value = ds.Tables(0).Rows(0).Item("MaintenanceOccursNoOfDays")
                        cbMonthlyMonth1.Value = ds.Tables(0).Rows(0).Item("MaintenanceOccursNoOfMonths")
                    Else
                        osMonthType1.Value = 2
                        SetDayForMonthly2(ds.Tables(0).Rows(0).Item("MaintenanceOccursNoOfDays"))
                        cbMonthlyMonth2.Value = ds.Tables(0).Rows(0).Item("MaintenanceOccursNoOfMonths")
                        SetDayOfWeek(ds.Tables(0).Rows(0).Item("MaintenanceOccursDayOfTheWeek"))
                    End If
                ElseIf ds.Tables(0).Rows(0).Item("MaintenanceOccursTabSelected") = 3 Then
                    'Maint Annually is selected
                    tcMaintainancePeriod.Tabs("Annually").Selected = True
                    calAnuallyStart.Value = ds.Tables(0).Rows(0).Item("MaintenanceStartDate")
                End If

                intAssignedTo = ds.Tables(0).Rows(0).Item("MaintenanceAssignedToID")
                cbAssignedTo.Value = intAssignedTo
                ' IDs 0 and 1 skip the contact lookup and leave lblAssignedTo unchanged.
                If intAssignedTo > 1 Then
                    lblAssignedTo.Text = clsDatabaseFunctions.ContactGetFirstLastName(intAssignedTo)
                End If

                ' Warranty fields are filled for every schedule type, not just one tab.
                calWarrantyBegins.Value = ds.Tables(0).Rows(0).Item("MaintenanceWarrantyBegins")
                calWarrantyEnds.Value = ds.Tables(0).Rows(0).Item("MaintenanceWarrantyEnds")
                txtProvider.Text = ds.Tables(0).Rows(0).Item("MaintenanceWarrantyProvider")
            End If
        Catch ex As Exception
            MessageBox.Show("Error Populating Maintenance " & ex.Message)
        End Try
    End Sub

    Private Sub chkMaintainAsset_AfterCheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMaintainAsset.AfterCheckStateChanged
        If chkMaintainAsset.Checked = True Then
            EnableMaintenance()
        Else
            DisableMaintenance()
        End If
    End Sub

    ''' <summary>
    ''' EnableMaintenance and DisableMaintenance toggle the same five controls; a control added to
    ''' one needs adding to the other.
    ''' </summary>
    Private Sub EnableMaintenance()
        gbSchedule.Enabled = True
        gbHistory.Enabled = True
        txtInstructions.Enabled = True
        calWarrantyBegins.Enabled = True
        calWarrantyEnds.Enabled = True
    End Sub

    Private Sub DisableMaintenance()
        gbSchedule.Enabled = False
        gbHistory.Enabled = False
        txtInstructions.Enabled = False
        calWarrantyBegins.Enabled = False
        calWarrantyEnds.Enabled = False
    End Sub

    Private Sub SaveMaintenance()
        Dim tabPage As String

        Try
            ' Nothing is written unless the asset is marked for maintenance.
            If chkMaintainAsset.Checked = True Then
                tabPage = tcMaintainancePeriod.SelectedTab.Text

                ' Dispatches on the tab's caption, while PopulateMaintenance selects tabs by the
                ' same four strings, so captions and keys must agree; any other text saves
                ' nothing. MaintenanceAnnually has no handler of its own, so its exceptions end up
                ' in this Catch.
                Select Case tabPage
                    Case "Date"
                        MaintenanceDate()
                    Case "Weekly"
                        MaintenanceWeekly()
                    Case "Monthly"
                        MaintenanceMonthly()
                    Case "Annually"
                        MaintenanceAnnually()
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show("Error Save Maintenance : " & ex.Message)
        End Try
    End Sub

    Private Sub MaintenanceWeekly()
        Try
            Dim intDayOfWeek As Long = 0
            Dim intNoOfDays As Long = 0

            intNoOfDays = cbNoOfWeeks.Value
            intDayOfWeek = GetDayOfWeekLong()

            ' 10 is GetDayOfWeekLong's result when no weekday is checked; the save stops here
            ' before anything is written.
            If intDayOfWeek = 10 Then
                MessageBox.Show("You must select a day of the week")
                Exit Sub
            End If

            ' Writes only when a maintenance record already exists, and uses gOccursID as held,
            ' whereas MaintenanceMonthly reloads it first.
            If clsDatabaseFunctions.checkMaintenanceExits(gMaintenanceID) Then
                clsDatabaseFunctions.MaintenanceOccursUpdate(gOccursID, calWeekStart.Value.ToString(), 0, 0, intDayOfWeek, intNoOfDays, True, 1, True)
                clsDatabaseFunctions.MaintenanceUpdate(gMaintenanceID, gOccursID, txtInstructions.Text, cbAssignedTo.Value, calWeekStart.Value, calWarrantyEnds.Value, calWarrantyBegins.Value, txtProvider.Text, True)
            End If
        Catch ex As Exception
            MessageBox.Show("Error MaintenanceDate " & ex.Message)
        End Try
    End Sub

    Private Sub MaintenanceMonthly()
        Try
            Dim intNoOfDays As Long = 0
            Dim intDayOfWeek As Long = 0

            ' gOccursID is refreshed from the maintenance record before either update so that both
            ' calls target the same occurrence row.
            If clsDatabaseFunctions.checkMaintenanceExits(gMaintenanceID) Then
                gOccursID = clsDatabaseFunctions.getOccursID(gMaintenanceID)
                intNoOfDays = ConvertDaysToLong()
                intDayOfWeek = GetDayOfWeek()

                ' Option 1 passes the day number and cbMonthlyMonth1 with no weekday and True;
                ' option 2 passes the ordinal (for example "2nd" gives 1), cbMonthlyMonth2, the
                ' weekday, and False. Both store txtNextDate.Text rather than the monthly start
                ' calendar.
                If osMonthType1.Value = 1 Then
                    clsDatabaseFunctions.MaintenanceOccursUpdate(gOccursID, txtNextDate.Text, intNoOfDays, cbMonthlyMonth1.Value, 0, 0, True, 2, True)
                Else
                    clsDatabaseFunctions.MaintenanceOccursUpdate(gOccursID, txtNextDate.Text, intNoOfDays, cbMonthlyMonth2.Value, intDayOfWeek, 0, False, 2, True)
                End If

                clsDatabaseFunctions.MaintenanceUpdate(gMaintenanceID, gOccursID, txtInstructions.Text, cbAssignedTo.Value, calMonthlyStart.Value, calWarrantyEnds.Value, calWarrantyBegins.Value, txtProvider.Text, True)
            End If
        Catch ex As Exception
            MessageBox.Show("Error MaintenanceMonthly " & ex.Message)
        End Try
    End Sub

    Private Sub MaintenanceAnnually()
        ' Unlike the other writers there is no existence check and no Try, and the maintenance row
        ' is updated before the occurrence row.
        clsDatabaseFunctions.MaintenanceUpdate(gMaintenanceID, gOccursID, txtInstructions.Text, cbAssignedTo.Value, calAnuallyStart.Value, calWarrantyEnds.Value, calWarrantyBegins.Value, txtProvider.Text, True)
        clsDatabaseFunctions.MaintenanceOccursUpdate(gOccursID, calAnuallyStart.Value.ToString(), 0, 0, 0, 0, True, 3, True)
    End Sub

    Private Sub MaintenanceDate()
        Try
            ' Both IDs must be positive to update; if either is 0, this takes the insert path.
            If gMaintenanceID > 0 And gOccursID > 0 Then
                clsDatabaseFunctions.MaintenanceOccursUpdate(gOccursID, calNextDate.Value.ToString(), 0, 0, 0, 0, True, 0, True)
                clsDatabaseFunctions.MaintenanceUpdate(gMaintenanceID, gOccursID, txtInstructions.Text, cbAssignedTo.Value, calNextDate.Value, calWarrantyEnds.Value, calWarrantyBegins.Value, txtProvider.Text, True)
            Else
                If gOccursID = 0 Then
                    Dim ds As DataSet = clsDatabaseFunctions.MaintenanceOccursGetDataset(gAssetID.ToString())
                    Dim dr As DataRow

                    ' The loop leaves the last row's MaintenanceOccursID in gOccursID; with no
                    ' rows it stays 0 and the calls below get 0.
                    For Each dr In ds.Tables(0).Rows()
                        gOccursID = dr.Item("MaintenanceOccursID")
                    Next
                End If

                clsDatabaseFunctions.MaintenanceOccursUpdate(gOccursID, calNextDate.Value.ToString(), 0, 0, 0, 0, True, 0, True)
                ' A new maintenance record is inserted against the occurrence rather than updating
                ' gMaintenanceID.
                clsDatabaseFunctions.MaintenanceInsert(gOccursID, txtInstructions.Text, cbAssignedTo.Value, calNextDate.Value, calWarrantyEnds.Value, calWarrantyBegins.Value, txtProvider.Text, True)
            End If
        Catch ex As Exception
            MessageBox.Show("Error MaintenanceDate " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first checked box in Sunday-to-Saturday order, so with Tuesday and Friday both
    ''' checked the result is 2; with none checked it is 10, which MaintenanceWeekly treats as no
    ''' choice.
    ''' </summary>
    Private Function GetDayOfWeekLong() As Long
        Dim lngDay As Integer = 0

        Try
            If chkWeeklySun.Checked Then
                lngDay = 0
                Return lngDay
            End If
            If chkWeeklyMon.Checked Then
                lngDay = 1
                Return lngDay
            End If
            If chkWeeklyTue.Checked Then
                lngDay = 2
                Return lngDay
            End If
            If chkWeeklyWed.Checked Then
                lngDay = 3
                Return lngDay
            End If
            If chkWeeklyThu.Checked Then
                lngDay = 4
                Return lngDay
            End If
            If chkWeeklyFri.Checked Then
                lngDay = 5
                Return lngDay
            End If
            If chkWeeklySat.Checked Then
                lngDay = 6
                Return lngDay
            End If
            lngDay = 10

        Catch ex As Exception
            MessageBox.Show("Error GetDayOfWeekLong " & ex.Message)
        End Try

        Return lngDay
    End Function

    ''' <summary>
    ''' Values outside 0–6 check no box, and the input is returned unchanged.
    ''' </summary>
    Private Function SetDayOfWeekFromLong(ByVal intDayOfWeek As Long) As Long
        Try
            Select Case intDayOfWeek
                Case 0
                    chkWeeklySun.Checked = True
                Case 1
                    chkWeeklyMon.Checked = True
                Case 2
                    chkWeeklyTue.Checked = True
                Case 3
                    chkWeeklyWed.Checked = True
                Case 4
                    chkWeeklyThu.Checked = True
                Case 5
                    chkWeeklyFri.Checked = True
                Case 6
                    chkWeeklySat.Checked = True
            End Select
        Catch ex As Exception
            MessageBox.Show("Error GetDayOfWeekFromLong " & ex.Message)
        End Try

        Return intDayOfWeek
    End Function

    ''' <summary>
    ''' Option 1 returns cbMonthlyDay1's value as is; otherwise the ordinal text maps to 0–3 ("Last"
    ''' gives 3). Text that matches no ordinal leaves 0, the same as "1st".
    ''' </summary>
    Private Function ConvertDaysToLong() As Long
        Dim lngDayOfMonth As Long = 0
        Try
            If osMonthType1.Value = 1 Then
                lngDayOfMonth = cbMonthlyDay1.Value
                Return lngDayOfMonth
            End If

            If cbMonthlyDay2.Value = "1st" Then
                lngDayOfMonth = 0
            ElseIf cbMonthlyDay2.Value = "2nd" Then
                lngDayOfMonth = 1
            ElseIf cbMonthlyDay2.Value = "3rd" Then
                lngDayOfMonth = 2
            ElseIf cbMonthlyDay2.Value = "Last" Then
                lngDayOfMonth = 3
            End If

        Catch ex As Exception
            MessageBox.Show("Error MaintenanceMonthly " & ex.Message)
        End Try

        Return lngDayOfMonth
    End Function
#End Region

End Class
