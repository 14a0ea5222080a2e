' Works out the next scheduled date for an asset from the schedule controls and writes it into
' txtNextDate, covering annual, weekly and two kinds of monthly rule. Monthly rules either pick a
' day of the month (type 1) or an ordinal weekday such as the 2nd Tuesday (type 2), and every
' monthly control's change event recomputes the date through MonthlyValueChange. The same partial
' class also runs the picker buttons, which open selection dialogs and read the chosen ID back
' from shared global variables such as gSiteID and gEmployeeID. It also dispatches the action
' bar's Save, Cancel, print and attachment commands, toggles RFID tag reading and shows a period
' in months as years.
Imports clsDatabaseFunctions
Imports clsGeneralMethods
Imports ValtatiaAsset
Imports ValtatiaAssetBusinessFramework
Imports System.IO

Partial Public Class frmAssetEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds an ordinal-weekday date: it moves intNoOfMonths ahead of dateCurrentDate, snaps to
    ''' the 1st, steps forward to the first matching weekday, then shifts by whole weeks for the 2nd
    ''' or 3rd. For example, if the first Monday of the target month is the 3rd, ordinal 1 gives the
    ''' 10th and ordinal 2 gives the 17th. intDayOfWeek uses Sunday=0 numbering, matching
    ''' DateTime.DayOfWeek.
    ''' </summary>
    Private Function GetMonthlyType2Value(ByVal dateCurrentDate As DateTime, ByVal intDayNumber As Long, ByVal intDayOfWeek As Long, ByVal intNoOfMonths As Long) As DateTime
        Dim tempDate As DateTime
        ' On an exception the error is shown and whatever tempDate holds at that point is
        ' returned, which may be the unset default date.
        Try
            '1  Set to selected month
            tempDate = DateAdd(DateInterval.Month, intNoOfMonths, dateCurrentDate)
            '2 Change to first day of month 
            tempDate = SetDayToStartOfMonth(tempDate)
            '3 Add day of week to get on correct week day
            Dim days2Add As Long = 0
            Dim intLastDay As Long = 0
            Dim intCurrentDayOfWeek As Long = 0
            ' The offset is measured from the weekday of the 1st, so after this step tempDate is
            ' the first occurrence of the chosen weekday in that month.
            days2Add = GetDaysOfWeekToAdd(tempDate.DayOfWeek, intDayOfWeek)
            ' In DateAdd the Weekday interval adds plain calendar days, so these 7 and 14 day
            ' steps move exactly one or two weeks.
            tempDate = DateAdd(DateInterval.Weekday, days2Add, tempDate)
            '4 Check if month is required month
            ' 1ST=0;2ND=1;3RD=2;LAST=3
            Select Case intDayNumber
                ' Ordinal 0 (1st) needs no extra shift because the step above already found the
                ' first occurrence.
                Case 0
                Case 1
                    tempDate = DateAdd(DateInterval.Weekday, 7, tempDate)
                Case 2
                    tempDate = DateAdd(DateInterval.Weekday, 14, tempDate)
                ' For a 31-day month the month end is the 31st, backing up six days gives the
                ' 25th, and the forward search then lands on the 25th to 31st.
                Case 3
                    'Move to Last Day 
                    tempDate = SetDayToEndOfMonth(tempDate)
                    ' Backing up six days from the month end means the forward search for the
                    ' weekday starts inside the month's final seven days.
                    tempDate = DateAdd(DateInterval.Weekday, -6, tempDate)
                    ' The offset is recomputed here because the weekday of the new starting day
                    ' differs from that of the 1st used above.
                    days2Add = GetDaysOfWeekToAdd(tempDate.DayOfWeek, intDayOfWeek)
                    tempDate = DateAdd(DateInterval.Weekday, days2Add, tempDate)
            End Select
            '5 Add day number - Done in Switch
        Catch ex As Exception
            MessageBox.Show("Error GetMonthlyType2Value " & ex.Message)
        End Try
        '6 Return date
        Return tempDate
    End Function
    ' 1ST=0;2ND=1;3RD=2;LAST=3
    ' Sunday=0;Monday=1,Tuesday=2,Wednesday=3,ThursDay=4,Friday=5,Saturday=6
    Private Function GetDayOfWeek() As Long
        ' Maps the weekday text in cbMonthlyDay3 to 0-6 with Sunday as 0. Any text that matches
        ' none of the seven names leaves the default 0, so it is treated as Sunday.
        Dim intDayOfWeek As Long = 0
        Try
            If cbMonthlyDay3.Value = "Sunday" Then
                intDayOfWeek = 0
            ElseIf cbMonthlyDay3.Value = "Monday" Then
                intDayOfWeek = 1
            ElseIf cbMonthlyDay3.Value = "Tuesday" Then
                intDayOfWeek = 2
            ElseIf cbMonthlyDay3.Value = "Wednesday" Then
                intDayOfWeek = 3
            ElseIf cbMonthlyDay3.Value = "Thursday" Then
                intDayOfWeek = 4
            ElseIf cbMonthlyDay3.Value = "Friday" Then
                intDayOfWeek = 5
            ElseIf cbMonthlyDay3.Value = "Saturday" Then
                intDayOfWeek = 6
            End If
            'Return value
        Catch ex As Exception
            MessageBox.Show("Error GetDayOfWeek " & ex.Message)
        End Try
        Return intDayOfWeek
    End Function
    ''' <summary>
    ''' Reverse of GetDayOfWeek: writes the weekday name for 0-6 into cbMonthlyDay3. A value outside
    ''' 0-6 leaves the combo unchanged.
    ''' </summary>
    Private Sub SetDayOfWeek(ByVal intDayOfWeek As Long)
        Try
            Select Case intDayOfWeek
                Case 0
                    cbMonthlyDay3.Value = "Sunday"
                Case 1
                    cbMonthlyDay3.Value = "Monday"
                Case 2
                    cbMonthlyDay3.Value = "Tuesday"
                Case 3
                    cbMonthlyDay3.Value = "Wednesday"
                Case 4
                    cbMonthlyDay3.Value = "Thursday"
                Case 5
                    cbMonthlyDay3.Value = "Friday"
                Case 6
                    cbMonthlyDay3.Value = "Saturday"
            End Select
        Catch ex As Exception
            MessageBox.Show("Error SetDayOfWeek " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the ordinal label for 0-3 into cbMonthlyDay2, using the same 0=1st to 3=Last
    ''' numbering that GetMonthlyType2Value uses. Other values leave the combo unchanged.
    ''' </summary>
    Private Sub SetDayForMonthly2(ByVal intDay As Long)
        Try
            Select Case intDay
                Case 0
                    cbMonthlyDay2.Value = "1st"
                Case 1
                    cbMonthlyDay2.Value = "2nd"
                Case 2
                    cbMonthlyDay2.Value = "3rd"
                Case 3
                    cbMonthlyDay2.Value = "Last"
            End Select
        Catch ex As Exception
            MessageBox.Show("Error SetDayForMonthly2 " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a day-of-month date: it adds intMonth months, snaps to the 1st, then walks forward to
    ''' intDay, capped at the month's length. For example, a start of 15 January with one month and
    ''' day 31 gives 1 February, and the cap then makes it 28 February, or 29 February in a leap
    ''' year.
    ''' </summary>
    Private Function GetMonthlyType1Value(ByVal intDay As Long, ByVal intMonth As Long, ByVal dateCurrentDate As DateTime) As DateTime
        Dim dateTemp As DateTime = dateCurrentDate
        Try
            'Add months from start date
            dateTemp = DateAdd(DateInterval.Month, intMonth, dateTemp)
            'Set day to start day of month
            dateTemp = SetDayToStartOfMonth(dateTemp)
            'Add days
            dateTemp = CDate(AddDaysForMonthlyType1(dateTemp, intDay))
        Catch ex As Exception
            ' On failure the date returned may be the shifted month rather than the requested day.
            MessageBox.Show("Error GetMonthlyType1Value " & ex.Message)
        End Try
        Return dateTemp
    End Function
    ''' <summary>
    ''' Recalculates the monthly next date from calMonthlyStart and whichever rule osMonthType1
    ''' selects, and is shared by every monthly control's change handler.
    ''' </summary>
    Private Sub MonthlyValueChange()
        Dim dateTemp As DateTime
        Dim days2Add As Long = 0
        Dim dayOfWeek As Long = 0
        Try
            dateTemp = calMonthlyStart.Value
            ' An option value of 1 selects the day-of-month rule, and any other value selects the
            ' ordinal-weekday rule.
            If osMonthType1.Value = 1 Then
                ' The combo values are converted implicitly to the Long parameters, so they must
                ' hold numbers.
                dateTemp = GetMonthlyType1Value(cbMonthlyDay1.Value, cbMonthlyMonth1.Value, dateTemp)
            Else
                ' Despite the variable name, this is the ordinal index 0-3 (1st, 2nd, 3rd, Last)
                ' that GetMonthlyType2Value expects as intDayNumber.
                days2Add = ConvertDaysToLong()
                dayOfWeek = GetDayOfWeek()
                dateTemp = GetMonthlyType2Value(dateTemp, days2Add, dayOfWeek, cbMonthlyMonth2.Value)
            End If
            ' The DateTime is converted to text implicitly, so its format follows the current
            ' culture.
            txtNextDate.Text = dateTemp
        Catch ex As Exception
            MessageBox.Show("Error calMonthlyStart_ValueChanged " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Walks forward one day at a time from dateCurrentDate until the day number reaches intDay,
    ''' with intDay first capped at the month's length. Callers pass the 1st of a month, so for
    ''' example intDay 10 takes nine steps and returns the 10th. An intDay of 1 or less returns the
    ''' starting date unchanged. The result is typed Object, so callers convert it back with CDate.
    ''' </summary>
    Private Function AddDaysForMonthlyType1(ByVal dateCurrentDate As DateTime, ByVal intDay As Long) As Object
        Dim dateTempDate As DateTime = dateCurrentDate
        Dim monthCurrent As Long = dateCurrentDate.Month
        Try

            ' The caps are needed because the loop below compares day numbers only. Without them,
            ' day 31 in a 30-day month would pass the 30th, roll over to the 1st and keep stepping
            ' into the following month until its 31st.
            Select Case monthCurrent
                Case 1 'Jan
                    ' No problem can select 31 as is
                Case 2 ' Feb 28ths if less than 28
                    ' February is capped at its length, 29 in a leap year and 28 otherwise.
                    If intDay > DateTime.DaysInMonth(dateCurrentDate.Year, 2) Then
                        intDay = DateTime.DaysInMonth(dateCurrentDate.Year, 2)
                    End If
                Case 3 ' Mar 
                    ' No problem can select 31 as is
                Case 4 'Apr 30th if less than 30
                    If intDay > 30 Then
                        intDay = 30
                    End If
                Case 5 'May
                    'Dont care as has 31 days
                Case 6 ' Jun 30th if less than 30
                    If intDay > 30 Then
                        intDay = 30
                    End If
                Case 7 'Jul
                    'Dont care as has 31 days
                Case 8 'Aug
                    'Dont care as has 31 days
                Case 9 ' Sep 30th if less than 30
                    If intDay > 30 Then
                        intDay = 30
                    End If
                Case 10 'Oct
                Case 11 ' Nov 30th if less than 30
                    If intDay > 30 Then
                        intDay = 30
                    End If
                Case 12 'Dec
                    'Dont care as has 31 days
            End Select
            ' The loop stops as soon as the day is at or past intDay, so a starting day that is
            ' already later than intDay returns at once without moving.
            Do Until dateTempDate.Day >= intDay
                dateTempDate = DateAdd(DateInterval.Day, 1, dateTempDate)
            Loop
        Catch ex As Exception
            MessageBox.Show("Error AddDaysForMonthlyType1 " & ex.Message)
        End Try
        Return dateTempDate
    End Function
    ''' <summary>
    ''' The annual rule is simply one year after the chosen start. DateAdd turns 29 February into 28
    ''' February in a non-leap target year.
    ''' </summary>
    Private Sub calAnuallyStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calAnuallyStart.ValueChanged
        txtNextDate.Text = DateAdd(DateInterval.Year, 1, calAnuallyStart.Value)
    End Sub
    Private Sub calNextDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calNextDate.ValueChanged
        ' An empty picker value is replaced by the current date and time before it is copied, so
        ' txtNextDate always receives a date.
        If calNextDate.Value = Nothing Then
            calNextDate.Value = DateTime.Now
        End If
        txtNextDate.Text = calNextDate.Value
    End Sub
    Private Sub calWeekStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calWeekStart.ValueChanged
        UpdateWeekly()
    End Sub
    ''' <summary>
    ''' Weekly rule: moves cbNoOfWeeks whole weeks past calWeekStart, then steps to the weekday
    ''' returned by GetDayOfWeekLong. For example, a Wednesday start with 2 weeks first goes to the
    ''' Wednesday fourteen days later, and the weekday offset is then added from there.
    ''' </summary>
    Private Sub UpdateWeekly()
        Dim intDayOfWeek As Long = 0
        Dim weeks2Add As Long = 0
        Dim days2Add As Long = 0
        Try
            'Get number of weeks
            weeks2Add = cbNoOfWeeks.Value
            'Get day of week
            intDayOfWeek = GetDayOfWeekLong()
            'Add weeks 
            Dim dateTemp As DateTime
            ' The WeekOfYear interval in DateAdd adds multiples of seven days, so the weekday is
            ' unchanged before the offset is applied.
            dateTemp = DateAdd(DateInterval.WeekOfYear, weeks2Add, calWeekStart.Value)
            'Add days of week
            days2Add = GetDaysOfWeekToAdd(dateTemp.DayOfWeek, intDayOfWeek)
            dateTemp = DateAdd(DateInterval.Weekday, days2Add, dateTemp)
            txtNextDate.Text = dateTemp
        Catch ex As Exception
            MessageBox.Show("Error calWeekStart_ValueChanged " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Makes the seven weekly checkboxes act like a single choice by unchecking every box except
    ''' the one for intDaySelected (0=Sunday to 6=Saturday). Unchecking a box raises its
    ''' CheckedChanged event, but those handlers act only when a box becomes checked, so this does
    ''' not cascade.
    ''' </summary>
    Private Sub ClearOtherCheckBoxes(ByVal intDaySelected As Long)
        Try
            'Uncheck all except current day
            If intDaySelected = 0 Then
                chkWeeklyMon.Checked = False
                chkWeeklyTue.Checked = False
                chkWeeklyWed.Checked = False
                chkWeeklyThu.Checked = False
                chkWeeklyFri.Checked = False
                chkWeeklySat.Checked = False
            ElseIf intDaySelected = 1 Then
                chkWeeklySun.Checked = False
                chkWeeklyTue.Checked = False
                chkWeeklyWed.Checked = False
                chkWeeklyThu.Checked = False
                chkWeeklyFri.Checked = False
                chkWeeklySat.Checked = False
            ElseIf intDaySelected = 2 Then
                chkWeeklySun.Checked = False
                chkWeeklyMon.Checked = False
                chkWeeklyWed.Checked = False
                chkWeeklyThu.Checked = False
                chkWeeklyFri.Checked = False
                chkWeeklySat.Checked = False
            ElseIf intDaySelected = 3 Then
                chkWeeklySun.Checked = False
                chkWeeklyMon.Checked = False
                chkWeeklyTue.Checked = False
                chkWeeklyThu.Checked = False
                chkWeeklyFri.Checked = False
                chkWeeklySat.Checked = False
            ElseIf intDaySelected = 4 Then
                chkWeeklySun.Checked = False
                chkWeeklyMon.Checked = False
                chkWeeklyTue.Checked = False
                chkWeeklyWed.Checked = False
                chkWeeklyFri.Checked = False
                chkWeeklySat.Checked = False
            ElseIf intDaySelected = 5 Then
                chkWeeklySun.Checked = False
                chkWeeklyMon.Checked = False
                chkWeeklyTue.Checked = False
                chkWeeklyWed.Checked = False
                chkWeeklyThu.Checked = False
                chkWeeklySat.Checked = False
            ElseIf intDaySelected = 6 Then
                chkWeeklySun.Checked = False
                chkWeeklyMon.Checked = False
                chkWeeklyTue.Checked = False
                chkWeeklyWed.Checked = False
                chkWeeklyThu.Checked = False
                chkWeeklyFri.Checked = False
            End If
        Catch ex As Exception
            MessageBox.Show("Error ClearOtherCheckBoxes " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each weekday handler below reacts only when its box becomes checked, passing its own index
    ''' to clear the other boxes.
    ''' </summary>
    Private Sub chkWeeklySun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWeeklySun.CheckedChanged
        If chkWeeklySun.Checked = True Then
            ClearOtherCheckBoxes(0)
        End If
    End Sub
    Private Sub chkWeeklyMon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWeeklyMon.CheckedChanged
        If chkWeeklyMon.Checked = True Then
            ClearOtherCheckBoxes(1)
        End If
    End Sub
    Private Sub chkWeeklyTue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWeeklyTue.CheckedChanged
        If chkWeeklyTue.Checked = True Then
            ClearOtherCheckBoxes(2)
        End If
    End Sub
    Private Sub chkWeeklyWed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWeeklyWed.CheckedChanged
        If chkWeeklyWed.Checked = True Then
            ClearOtherCheckBoxes(3)
        End If
    End Sub
    Private Sub chkWeeklyThu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWeeklyThu.CheckedChanged
        If chkWeeklyThu.Checked = True Then
            ClearOtherCheckBoxes(4)
        End If
    End Sub
    Private Sub chkWeeklyFri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWeeklyFri.CheckedChanged
        If chkWeeklyFri.Checked = True Then
            ClearOtherCheckBoxes(5)
        End If
    End Sub
    Private Sub chkWeeklySat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWeeklySat.CheckedChanged
        If chkWeeklySat.Checked = True Then
            ClearOtherCheckBoxes(6)
        End If
    End Sub
    ''' <summary>
    ''' Each of the six monthly controls below recomputes the whole monthly date, so changing any
    ''' input refreshes txtNextDate straight away.
    ''' </summary>
    Private Sub cbMonthlyDay1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMonthlyDay1.ValueChanged
        MonthlyValueChange()
    End Sub
    Private Sub cbMonthlyMonth1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMonthlyMonth1.ValueChanged
        MonthlyValueChange()
    End Sub
    Private Sub calMonthlyStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calMonthlyStart.ValueChanged
        MonthlyValueChange()
    End Sub
    Private Sub cbMonthlyDay2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMonthlyDay2.ValueChanged
        MonthlyValueChange()
    End Sub
    Private Sub cbMonthlyDay3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMonthlyDay3.ValueChanged
        MonthlyValueChange()
    End Sub
    Private Sub cbMonthlyMonth2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMonthlyMonth2.ValueChanged
        MonthlyValueChange()
    End Sub

    ''' <summary>
    ''' Returns the DepreciationID of the first eaDepreciation row for the asset, or 0 when there is
    ''' no row. Any exception also returns 0, so callers cannot tell a failed query from an asset
    ''' with no depreciation record.
    ''' </summary>
    Private Function CheckDepreciation(ByVal lngAssetID As Long) As Long
        'Check depreciation
        Dim lngDepreiationID As Long = 0
        Dim strSQL As String = ""
        Dim dsDepreciation As DataSet
        Try
            'SELECT DepreciationID
            strSQL = "SELECT DepreciationID FROM eaDepreciation WHERE AssetID = " & lngAssetID
            dsDepreciation = returnSQLDataset(strSQL, "table")
            If dsDepreciation.Tables(0).Rows.Count >= 1 Then
                lngDepreiationID = dsDepreciation.Tables(0).Rows(0).Item(0)
            Else
                lngDepreiationID = 0
            End If
        Catch ex As Exception
            lngDepreiationID = 0
        End Try
        Return lngDepreiationID
    End Function
    ''' <summary>
    ''' The selection dialog reports its choice through the global gAssetTypeID. A value of 0 is
    ''' treated as no choice, and the type combo is then left as it was.
    ''' </summary>
    Private Sub btnAssetType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssetType.Click
        Dim frmAssetType As New frmAssetTypeSelect
        frmAssetType.ShowDialog()
        If gAssetTypeID <> 0 Then
            cbType.Value = gAssetTypeID
            PopulateAssetType()
        End If
    End Sub
    ''' <summary>
    ''' The site combo is set from gSiteID whatever the dialog left there, and PopulateSite then
    ''' refreshes the site details.
    ''' </summary>
    Private Sub btnSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSite.Click
        Dim frmSite As New frmSiteSelect
        frmSite.ShowDialog()
        cbSite.Value = gSiteID
        PopulateSite()
    End Sub
    ''' <summary>
    ''' gSiteID is loaded from the combo before the dialog opens, and the same site ID is used
    ''' afterwards to repopulate the locations. Without a site the location picker is not opened at
    ''' all.
    ''' </summary>
    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        gSiteID = cbSite.Value
        If gSiteID = 0 Then
            MessageBox.Show("Select a Site.")
            Exit Sub
        End If
        Dim frmLocation As New frmLocationSelect
        frmLocation.ShowDialog()
        cbLocation.Value = gLocationID
        PopulateLocation(gSiteID)
    End Sub
    Private Sub btnDeptCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeptCode.Click
        Dim frmDepartmentCode As New frmDepartmentSelect
        frmDepartmentCode.ShowDialog()
        cbDeptCode.Value = gDepartmentID
        PopulateDepartmentCode()
    End Sub
    Private Sub btnEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployee.Click
        ' gEmployeeID is reset before the dialog, so closing it without a choice leaves 0 and the
        ' current assignment is kept.
        gEmployeeID = 0
        Dim frmEmployee As New frmEmployeeSelect
        frmEmployee.ShowDialog()
        If gEmployeeID = 0 Then
            Exit Sub
        End If
        cbAssignedTo.Value = gEmployeeID
    End Sub
    ''' <summary>
    ''' Dispatches action-bar clicks first on the group caption and then on the item caption. In
    ''' every group, Save validates the form, saves and closes, so an invalid form stays open with
    ''' nothing saved. After the chosen action the attachment grid is refreshed.
    ''' </summary>
    Private Sub lstbarAction_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles lstbarAction.ItemClick
        Dim intResult As Long
        Dim lngAttachmentID As Long

        Dim frmAssetAttachment As frmAssetAttachmentEdit
        Dim objAdapter As eaAssetAttachmentDataAdapter
        Dim objDataSet As eaAssetAttachmentDataSet
        Try
            Select Case e.Item.Group.Text
                Case "Asset"
                    Select Case e.Item.Text
                        Case "Cancel"
                            Me.Close()
                        Case "Save"
                            If ValidateForm() = True Then
                                SaveAsset()
                                Me.Close()
                            End If
                    End Select
                Case "Picture"
                    Select Case e.Item.Text
                        Case "Add"
                            addPicture()
                        Case "Delete"
                            gAssetPicture = Nothing
                            pbAssetPicture.Image = Nothing
                        Case "Cancel"
                            Me.Close()
                        Case "Save"
                            If ValidateForm() = True Then
                                SaveAsset()
                                Me.Close()
                            End If
                    End Select
                Case "Maintenance"
                    Select Case e.Item.Text
                        Case "Cancel"
                            Me.Close()
                        Case "Print History"
                            UltraPrintPreviewDialog1.ShowDialog()
                        Case "Save"
                            If ValidateForm() = True Then
                                SaveAsset()
                                Me.Close()
                            End If
                    End Select
                Case "Transaction History"
                    Select Case e.Item.Text
                        Case "Cancel"
                            Me.Close()
                        Case "Print Transactions"
                            UltraPrintPreviewDialog2.ShowDialog()
                        Case "Save"
                            If ValidateForm() = True Then
                                SaveAsset()
                                Me.Close()
                            End If
                    End Select
                Case "Attachment"
                    Select Case e.Item.Text
                        Case "Add"
                            ' The new attachment is linked to the asset being edited through the
                            ' shared gAttachmentForeignID before the edit dialog opens.
                            gAttachmentForeignID = gAssetID
                            frmAssetAttachment = New frmAssetAttachmentEdit
                            frmAssetAttachment.ShowDialog()
                            populateAttachmentDG()
                        Case "Delete"
                            intResult = MsgBox("Are you sure you want to delete Attachment?", MsgBoxStyle.OkCancel, "Deleting Attachment")
                            Select Case intResult
                                ' Cancel falls through and deletes nothing.
                                Case MsgBoxResult.Ok
                                    ' The attachment row is loaded by the ID in the first grid
                                    ' cell, marked deleted and written back by Update. Only then
                                    ' is the file at the path in the third cell removed, so a
                                    ' failed file delete is reported after the database row is
                                    ' already gone.
                                    objDataSet = New eaAssetAttachmentDataSet
                                    objAdapter = New eaAssetAttachmentDataAdapter
                                    lngAttachmentID = dgAttachment.ActiveRow.Cells(0).Value
                                    Try
                                        objAdapter.Fill(objDataSet, lngAttachmentID)
                                        objDataSet.eaAssetAttachment(0).Delete()
                                        objAdapter.Update(objDataSet)
                                        'Delete File
                                        File.Delete(dgAttachment.ActiveRow.Cells(2).Value)
                                        'Fill Attachment grid
                                        Me.populateAttachmentDG()
                                    Catch ex As Exception
                                        MessageBox.Show("Error Deleteing :" & ex.Message)
                                    End Try
                            End Select
                        Case "View"
                            ' The third grid cell holds the file path that OpenFile receives, the
                            ' same cell the delete branch removes.
                            OpenFile(dgAttachment.ActiveRow.Cells(2).Value)
                        Case "Cancel"
                            Me.Close()
                        Case "Save"
                            If ValidateForm() = True Then
                                SaveAsset()
                                Me.Close()
                            End If
                    End Select
            End Select
            populateAttachmentDG()
        Catch ex As Exception
            MessageBox.Show("Error Saving Asset " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets a zoom factor of 1, the document name and the window title when the maintenance preview
    ''' opens. Any error is ignored, so the preview still shows with its defaults.
    ''' </summary>
    Private Sub UltraPrintPreviewDialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraPrintPreviewDialog1.Load
        Try
            Me.UltraPrintPreviewDialog1.PreviewSettings.Zoom = 1
            'Name Document
            Me.UltraPrintPreviewDialog1.Document.DocumentName = "Maintenance History"
            'Change Title 
            Me.UltraPrintPreviewDialog1.Text = "Maintenance History"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Does the same for the transaction preview, with errors likewise ignored.
    ''' </summary>
    Private Sub UltraPrintPreviewDialog2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraPrintPreviewDialog2.Load
        Try
            Me.UltraPrintPreviewDialog2.PreviewSettings.Zoom = 1
            'Name Document
            Me.UltraPrintPreviewDialog2.Document.DocumentName = "Transaction History"
            'Change Title 
            Me.UltraPrintPreviewDialog2.Text = "Transaction History"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only contact IDs above 1 trigger a name lookup. For 0 or 1 the label keeps whatever text it
    ''' showed before.
    ''' </summary>
    Private Sub cbAssignedTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAssignedTo.ValueChanged
        Dim lngContactID As Long = 0
        lngContactID = cbAssignedTo.Value
        If lngContactID > 1 Then
            lblAssignedTo.Text = ContactGetFirstLastName(lngContactID)
        End If
    End Sub
    ''' <summary>
    ''' The button caption decides the mode: "Read Tag" clears the asset number and starts
    ''' CallRFiDMonitor, and any other caption asks BackgroundWorker1 to stop.
    ''' </summary>
    Private Sub btnReadTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadTag.Click
        Try
            If btnReadTag.Text = "Read Tag" Then
                txtAssetNo.Text = ""
                CallRFiDMonitor()
            Else
                ' CancelAsync only sets CancellationPending, so the worker has to check that flag
                ' before it actually stops.
                BackgroundWorker1.CancelAsync()
            End If
        Catch ex As Exception
            MessageBox.Show("btnReadTag_Click-" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a period entered in months as years, cut to the first five characters rather than
    ''' rounded. For example, 18 gives "1.5 year(s)" and 7 gives 0.58333…, shown as "0.583 year(s)".
    ''' Empty or non-numeric text leaves the label unchanged, and non-numeric text also shows a
    ''' warning.
    ''' </summary>
    Private Sub txtPeriod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPeriod.ValueChanged
        If String.IsNullOrEmpty(txtPeriod.Text) = False Then
            If IsNumeric(txtPeriod.Text) = False Then
                MessageBox.Show("You have entered an invalid value. Please enter a numeric value (number of months)", "Invalid Value", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            lblYearConverions.Text = Mid(CStr(CDbl(txtPeriod.Text) / 12), 1, 5) & " year(s)"

        End If
    End Sub
End Class
