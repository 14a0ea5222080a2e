''' <summary>
''' Lets the user search companies by code, name and type, browse the results in a grid and pick
''' one. Load fills the type combo and then the grid, and Search refills the grid from the filter
''' boxes. The navigation buttons move the grid's active row and rewrite the "n of m" position text.
''' On "Select" the hidden first cell of the active row goes into the shared gCompanyID and the form
''' closes, so a caller can read that value afterwards. "Add" sets gCompanyID to 0, opens
''' frmCompanyEdit modally and then reloads the grid unfiltered.
''' </summary>
Public Class frmCompanySelect

   ''' <summary>
   ''' Binds the rows returned for the three filters and activates the first one, so ActiveRow is
   ''' set before Select or the navigation buttons use it. Any failure, including a call that
   ''' throws, ends in a message box.
   ''' </summary>
   Private Sub PopulateDG(ByVal strCode As String, ByVal strName As String, ByVal strType As String)
      Dim ds As New DataSet

      Try
         ds = clsDatabaseFunctions.CompanyGetDataset(strCode, strName, strType, True, True)

         dg.DataSource = ds

         ' With no rows there is nothing to activate, and the position text shows "0 of 0".
         If ds.Tables(0).Rows.Count = 0 Then
            Me.txtGridLocation.Text = "0 of 0"
            Exit Sub
         End If

         ' DoEvents lets pending window messages run after the activation and before the position
         ' text is written.
         Me.dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInBand)
         Application.DoEvents()
         ' The first row is always shown as active, so 25 rows give "1 of 25".
         Me.txtGridLocation.Text = 1 & " of " & Me.dg.Rows.Count
      Catch ex As Exception
         MessageBox.Show("PopulateDG:" & ex.Message)
      End Try

   End Sub

   ''' <summary>
   ''' Columns are set by position, so they depend on the column order of the returned dataset.
   ''' Column 0 stays hidden but is still read as Cells(0) by the Select handler, so reordering the
   ''' query breaks both.
   ''' </summary>
   Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
      Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

      Me.dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

      Me.dg.DisplayLayout.Bands(0).Columns(1).Width = 100
      Me.dg.DisplayLayout.Bands(0).Columns(2).Width = 100
      Me.dg.DisplayLayout.Bands(0).Columns(3).Width = 100
      Me.dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
      Me.dg.DisplayLayout.Bands(0).Columns(5).Hidden = True
      Me.dg.DisplayLayout.Bands(0).Columns(6).Width = 100
      Me.dg.DisplayLayout.Bands(0).Columns(7).Width = 100


   End Sub

   ''' <summary>
   ''' Binds company types with the name shown and the ID as value. The search later passes the
   ''' combo's displayed text, not this ID.
   ''' </summary>
   Private Sub PopulateCombo()
      Try
         Dim ds As New ValtatiaAsset.xCompanyTypesDataSet
         Dim da As New ValtatiaAsset.xCompanyTypesDataAdapter

         da.Fill(ds)
         Me.cmbTypes.DataSource = ds
         Me.cmbTypes.DisplayMember = "CompanyTypeName"
         Me.cmbTypes.ValueMember = "CompanyTypeID"
         Me.cmbTypes.DataBind()
      Catch ex As Exception
         MessageBox.Show("Error Populate Combo " & ex.Message)

      End Try
   End Sub

   ''' <summary>
   ''' Hides the ID column so only the type name is visible.
   ''' </summary>
   Private Sub cmbTypes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbTypes.InitializeLayout
      Me.cmbTypes.DisplayLayout.Bands(0).Columns(0).Hidden = True
      Me.cmbTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Company Type"
      Me.cmbTypes.DisplayLayout.Bands(0).Columns(1).Width = 200
   End Sub


#Region " Grid Controls "

   ''' <summary>
   ''' The four navigation handlers share one pattern: move, then refresh the text. Index is
   ''' zero-based, so the second row gives "2 of 25". The Nothing guard leaves the text as it is
   ''' when no row is active, for example on an empty grid.
   ''' </summary>
   Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridStart.Click
      Me.dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInBand)
      If Me.dg.ActiveRow Is Nothing Then Exit Sub
      Me.txtGridLocation.Text = Me.dg.ActiveRow.Index + 1 & " of " & Me.dg.Rows.Count
   End Sub

   Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridPrevious.Click
      Me.dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevRow)
      If Me.dg.ActiveRow Is Nothing Then Exit Sub
      Me.txtGridLocation.Text = Me.dg.ActiveRow.Index + 1 & " of " & Me.dg.Rows.Count
   End Sub

   Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridNext.Click
      Me.dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextRow)
      If Me.dg.ActiveRow Is Nothing Then Exit Sub
      Me.txtGridLocation.Text = Me.dg.ActiveRow.Index + 1 & " of " & Me.dg.Rows.Count
   End Sub

   Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridFinalRecord.Click
      Me.dg.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInBand)
      If Me.dg.ActiveRow Is Nothing Then Exit Sub
      Me.txtGridLocation.Text = Me.dg.ActiveRow.Index + 1 & " of " & Me.dg.Rows.Count
   End Sub

#End Region

#Region " Form Controls "

   ''' <summary>
   ''' The type filter is the combo's visible text, not its ValueMember.
   ''' </summary>
   Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
      PopulateDG(Me.txtCode.Text, Me.txtName.Text, Me.cmbTypes.Text)
   End Sub

#End Region

#Region " Form Control "

   ''' <summary>
   ''' The combo is filled first so its text exists before the first grid load.
   ''' </summary>
   Private Sub frmCompanySelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         PopulateCombo()
         PopulateDG(Me.txtCode.Text, Me.txtName.Text, Me.cmbTypes.Text)
      Catch ex As Exception
         MessageBox.Show("Error Loading Form " & ex.Message)
      End Try
   End Sub

#End Region


   ''' <summary>
   ''' Dispatch is by exact caption text, so renaming a group or item in the explorer bar silently
   ''' disables that branch.
   ''' </summary>
   Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
      Try
         Select Case e.Item.Group.Text
            Case "Company"
               Select Case e.Item.Text
                  Case "Select"

                     If Me.dg.ActiveRow Is Nothing Then
                        MessageBox.Show("Select an Employee")
                        Exit Sub
                     End If
                     ' gCompanyID is shared state and is read from the hidden column 0.
                     gCompanyID = Me.dg.ActiveRow.Cells(0).Value

                     'check incase of mistaken id
                     If gCompanyID = 0 Then
                        MessageBox.Show("Select an Employee")
                     Else
                        Me.Close()
                     End If

                  Case "Add"
                     gCompanyID = 0
                     Dim frmCo As New frmCompanyEdit
                     frmCo.ShowDialog()
                     ' Reloads with empty filters after the dialog closes, ignoring whatever is
                     ' typed in the search boxes.
                     PopulateDG("", "", "")


                  Case "Exit"
                     ' Closes without touching gCompanyID, so it keeps its previous value.
                     Me.Close()

                  Case Else
                     'do nothing
               End Select
            Case Else
               'do nothing
         End Select
      Catch ex As Exception
         MessageBox.Show("Error Saving " & ex.Message)
      End Try
   End Sub
End Class
