' Lets the user search suppliers by code and name, browse the matches in a grid and pick one.
' PopulateDG fills the grid when the form loads, when Search is clicked and after a company is
' added. The four navigation buttons move the grid's active row and keep the "n of m" counter in
' txtGridLocation in step. The explorer bar's Select item copies the active row's hidden
' first-column value into the shared gSupplierID and closes the form. Adding a company sets the
' shared gCompanyID and gCompanyType before opening frmCompanyEdit.
Imports ValtatiaAssetBusinessFramework
Imports Valtatia.clsData
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports System
Imports Infragistics.Win

Public Class frmSupplierSelect

#Region "Functions"

    ''' <summary>
    ''' Both filter values are passed to CompanyGetDataset with the "Supplier" type, and the grid is
    ''' rebound to the first table of the result. Any exception is shown in a message box rather
    ''' than raised.
    ''' </summary>
    Private Sub PopulateDG(ByVal strSupplierCode As String, ByVal strSupplierName As String)
        Try
            Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset(strSupplierCode, strSupplierName, "Supplier", True, True)

            dg.DataSource = ds.Tables(0)
            ' An empty result leaves the grid bound with no rows, shows
            ' "0 of 0" in txtGridLocation and returns.
            If ds.Tables(0).Rows.Count = 0 Then
                txtGridLocation.Text = "0 of 0"
                Exit Sub
            End If

            ' Activates the first row so the counter can start at 1. DoEvents lets pending window
            ' messages run before the counter is written.
            dg.PerformAction(UltraGridAction.FirstRowInBand)
            System.Windows.Forms.Application.DoEvents()

            ' For example, 12 rows shows "1 of 12".
            txtGridLocation.Text = 1 & " of " & dg.Rows.Count
        Catch ex As Exception
            MessageBox.Show("PopulateDG:" & ex.Message)
        End Try
    End Sub
#End Region

    Private Sub dg_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        With dg.DisplayLayout
            .BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
            ' Columns are set by position in the bound table. Only Code (1) and Name (2) stay
            ' visible. Column 0 is hidden, but Select still reads it as the supplier ID.
            .Bands(0).Columns(0).Hidden = True
            .Bands(0).Columns(1).Width = 200
            .Bands(0).Columns(1).Header.Caption = "Code"
            .Bands(0).Columns(2).Width = 350
            .Bands(0).Columns(2).Header.Caption = "Name"
            .Bands(0).Columns(3).Hidden = True
            .Bands(0).Columns(4).Hidden = True
            .Bands(0).Columns(5).Hidden = True
            .Bands(0).Columns(6).Hidden = True
            .Bands(0).Columns(7).Hidden = True
            .Bands(0).Columns(8).Hidden = True
        End With

    End Sub


    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
        Try
            ' Each navigation button acts only when there is more than one row. Any exception is
            ' swallowed, so the counter keeps its last text.
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.FirstRowInBand)
                ' ActiveRow.Index is zero-based, so 1 is added. With 12 rows, the last row has
                ' index 11 and shows "12 of 12".
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.PrevRowInBand)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.NextRowInBand)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
        Try
            If dg.Rows.Count > 1 Then
                dg.PerformAction(UltraGridAction.LastRowInBand)
                txtGridLocation.Text = dg.ActiveRow.Index + 1 & " of " & dg.Rows.Count
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtSupplierCode.Text, txtSupplierName.Text)
    End Sub


    Private Sub frmSupplierSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            PopulateDG(txtSupplierCode.Text, txtSupplierName.Text)
        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            ' The handler dispatches on the group caption first, then on the item caption. Any
            ' other combination does nothing.
            Select Case e.Item.Group.Text
                Case "Supplier"
                    Select Case e.Item.Text
                        Case "Select"
                            If Me.dg.ActiveRow Is Nothing Then
                                MessageBox.Show("Select a Supplier")
                            Else
                                ' A value of 0 counts as no selection, so the form stays open and
                                ' the prompt is shown again.
                                gSupplierID = CLng(Me.dg.ActiveRow.Cells(0).Value)
                                If gSupplierID = 0 Then
                                    MessageBox.Show("Select a Supplier")
                                Else
                                    Me.Close()
                                End If
                            End If

                        Case "Add"
                            ' The grid is reloaded with the current filters after the modal dialog
                            ' closes, so a newly added supplier can appear.
                            gCompanyID = 0
                            gCompanyType = "Supplier"
                            Dim frm As New frmCompanyEdit
                            frm.ShowDialog()
                            PopulateDG(txtSupplierCode.Text, txtSupplierName.Text)

                        Case "Exit"
                            Me.Close()
                    End Select
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Saving " & ex.Message)
        End Try
    End Sub
End Class
