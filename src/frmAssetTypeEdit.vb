' Edits one asset type record, using shared global variables both to learn which record to edit
' and to receive IDs from the selection dialogs. Load binds the category, manufacturer and
' supplier drop-downs from database datasets, then fills the fields. When gAssetTypeID is 0 the
' fields are filled from global defaults for a new type; otherwise they come from the stored row
' for that ID. Save runs validateForm and then inserts or updates depending on gAssetTypeID before
' closing. The side buttons open a dialog, rebind the matching list, and select whatever ID the
' dialog left in its global.
Option Explicit On

Public Class frmAssetTypeEdit


    ''' <summary>
    ''' An intID of 0 means a new type, so the fields are seeded from globals. Any other value loads
    ''' that record's row and copies its columns into the controls by ordinal position. If the query
    ''' returns no row, Rows(0) throws and only the error message box appears.
    ''' </summary>
    Private Sub PopulateForm(ByVal intID As Long)
        Try
            If intID = 0 Then
                Me.txtTypeName.Text = gAssetTypeCode
                Me.txtTypeDescription.Text = gAssetTypeDescription
                Me.txtCheckOutLength.Text = gCODuration
                ' For a new type, model, dimensions, manufacturer and supplier are left untouched;
                ' validateForm later turns empty dimension boxes into 0.
                Me.cbCategory.Value = gCategoryID
            Else
                Dim ds As ValtatiaAsset.eaAssetTypeDataSet = New ValtatiaAsset.eaAssetTypeDataSet
                Dim da As ValtatiaAsset.eaAssetTypeDataAdapter = New ValtatiaAsset.eaAssetTypeDataAdapter

                da.Fill(ds, intID)

                ' Columns are read by position: 1 name, 2 description, 3 model, 4 length, 5 width,
                ' 6 height, 7 weight, 8 check-out length, 9 category, 10 manufacturer and 11
                ' supplier. Changing the column order of the adapter's query would put values into
                ' the wrong controls.
                Me.txtTypeName.Text = ds.Tables(0).Rows(0).Item(1)
                Me.txtCheckOutLength.Text = ds.Tables(0).Rows(0).Item(8)
                Me.txtHeight.Text = ds.Tables(0).Rows(0).Item(6)
                Me.txtWeight.Text = ds.Tables(0).Rows(0).Item(7)
                Me.txtWidth.Text = ds.Tables(0).Rows(0).Item(5)
                Me.txtLength.Text = ds.Tables(0).Rows(0).Item(4)
                Me.txtModel.Text = ds.Tables(0).Rows(0).Item(3)
                Me.txtTypeDescription.Text = ds.Tables(0).Rows(0).Item(2)
                Me.cbCategory.Value = ds.Tables(0).Rows(0).Item(9)
                Me.cbManufacturer.Value = ds.Tables(0).Rows(0).Item(10)
                Me.cbSupplier.Value = ds.Tables(0).Rows(0).Item(11)

            End If
        Catch ex As Exception
            MessageBox.Show("Error Populating Form  " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the category list. lngID only decides whether to select anything: a positive value
    ''' selects gCategoryID, not lngID itself. Load passes 0, so nothing is selected there.
    ''' </summary>
    Private Sub PopulateCategory(ByVal lngID As Long)
        Try
            Dim ds As DataSet

            ds = clsDatabaseFunctions.AssetCategoryGetDataset("", True)

            Me.cbCategory.DataSource = ds
            Me.cbCategory.ValueMember = "AssetCategoryID"
            Me.cbCategory.DisplayMember = "AssetCategoryDescription"
            Me.cbCategory.DataBind()


            If lngID > 0 Then
                Me.cbCategory.Value = gCategoryID
            End If

        Catch ex As Exception
            MessageBox.Show("Error PopulateCategory " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the combo is bound. It leaves only the description visible, under a "Category"
    ''' header, while the hidden ID stays the combo's Value.
    ''' </summary>
    Private Sub cbCategory_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbCategory.InitializeLayout
        Me.cbCategory.DisplayLayout.Bands(0).Columns("AssetCategoryID").Hidden = True
        Me.cbCategory.DisplayLayout.Bands(0).Columns("AssetCategoryDescription").Header.Caption = "Category"
        Me.cbCategory.DisplayLayout.Bands(0).Columns("AssetCategoryDescription").Width = 250

        ' Don't need column in this combo.
        Me.cbCategory.DisplayLayout.Bands(0).Columns("AssetCategoryIsActive").Hidden = True

    End Sub

    ''' <summary>
    ''' Uses the same company query as PopulateManufacturer, differing only in the third argument
    ''' (gSupplierString here). It runs again after the supplier dialog closes, so the list reflects
    ''' any changes made there.
    ''' </summary>
    Private Sub PopulateSupplier()
        Try

            Dim ds As DataSet

            ds = clsDatabaseFunctions.CompanyGetDataset("", "", gSupplierString, True, True)

            Me.cbSupplier.DataSource = ds
            Me.cbSupplier.ValueMember = "CompanyID"
            Me.cbSupplier.DisplayMember = "CompanyName"
            Me.cbSupplier.DataBind()

        Catch ex As Exception
            MessageBox.Show("Error PopulateSupplier " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows only code and name; every other company column is hidden. The supplier and
    ''' manufacturer combos share this layout.
    ''' </summary>
    Private Sub cbSupplier_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbSupplier.InitializeLayout
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyID").Hidden = True
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyCode").Header.Caption = "Company Code"
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyCode").Width = 150
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Company Name"
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyName").Width = 250
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyABN").Hidden = True
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyDate").Hidden = True
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyIsActive").Hidden = True
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyNote").Hidden = True
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyTypeName").Hidden = True
        Me.cbSupplier.DisplayLayout.Bands(0).Columns("CompanyWebsite").Hidden = True

    End Sub


    ''' <summary>
    ''' Identical to PopulateSupplier except that gManufacturerString is passed and the result is
    ''' bound to cbManufacturer.
    ''' </summary>
    Private Sub PopulateManufacturer()
        Try
            Dim ds As DataSet

            ds = clsDatabaseFunctions.CompanyGetDataset("", "", gManufacturerString, True, True)

            Me.cbManufacturer.DataSource = ds
            Me.cbManufacturer.ValueMember = "CompanyID"
            Me.cbManufacturer.DisplayMember = "CompanyName"
            Me.cbManufacturer.DataBind()


        Catch ex As Exception
            MessageBox.Show("Error Populating Manufacturer " & ex.Message)
        End Try

    End Sub

    Private Sub cbManufacturer_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbManufacturer.InitializeLayout
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyID").Hidden = True
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyCode").Header.Caption = "Company Code"
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyCode").Width = 150
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Company Name"
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyName").Width = 250
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyABN").Hidden = True
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyDate").Hidden = True
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyIsActive").Hidden = True
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyNote").Hidden = True
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyTypeName").Hidden = True
        Me.cbManufacturer.DisplayLayout.Bands(0).Columns("CompanyWebsite").Hidden = True
    End Sub

    ''' <summary>
    ''' The three lists are bound before PopulateForm runs, so the category, manufacturer and
    ''' supplier IDs it assigns have rows to match.
    ''' </summary>
    Private Sub frmAssetTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'populate and load items
            PopulateCategory(0)

            PopulateManufacturer()
            PopulateSupplier()

            PopulateForm(gAssetTypeID)

        Catch ex As Exception
            MessageBox.Show("Error Loading Form " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' gSupplierID is cleared first so that, if the dialog sets nothing, the check below sees 0 and
    ''' keeps the current selection.
    ''' </summary>
    Private Sub btnSupplier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSupplier.Click
        Try
            gSupplierID = 0
            Dim frmListOfItems As New frmSupplierSelect
            frmListOfItems.ShowDialog()
            ' The list is rebound even when nothing was chosen, which picks up any change made
            ' inside the dialog.
            PopulateSupplier()
            If gSupplierID = 0 Then
                Exit Sub
            End If

            ' For example, if the dialog leaves gSupplierID = 42, the rebound list selects company
            ' 42 and the global is then reset to 0. This keeps a stale ID from leaking into the
            ' next use.
            Me.cbSupplier.Value = gSupplierID

            gSupplierID = 0
        Catch ex As Exception
            MessageBox.Show("Error Launching Supplier Select " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as btnSupplier_Click, using gManufacturerID and the manufacturer list.
    ''' </summary>
    Private Sub btnManufacturer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnManufacturer.Click
        Try
            gManufacturerID = 0
            Dim frmListOfItems As New frmManufacturerSelect
            frmListOfItems.ShowDialog()
            PopulateManufacturer()
            If gManufacturerID = 0 Then
                Exit Sub
            End If

            Me.cbManufacturer.Value = gManufacturerID

            gManufacturerID = 0
        Catch ex As Exception
            MessageBox.Show("Error Launching Manufacturer Select " & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Actions are chosen by matching the group and item captions as text. Only "Save" and "Exit"
    ''' under "Asset Type" do anything, so renaming a caption in the designer silently disables its
    ''' action.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            Dim strGroup As String
            Dim strItem As String

            strGroup = e.Item.Group.Text
            Select Case strGroup
                Case "Asset Type"
                    strItem = e.Item.Text
                    Select Case strItem
                        Case "Save"
                            ' A failed validation leaves the form open with the user's entries,
                            ' after validateForm has shown its single message.
                            If validateForm() Then
                                If gAssetTypeID = 0 Then
                                    ' Text fields pass through CleanInput, while the combo Values
                                    ' are passed as they are. Supplier goes fifth, between length
                                    ' and width, and AssetTypeUpdate takes the same order after
                                    ' the ID.
                                    clsDatabaseFunctions.AssetTypeInsert( _
                                                         clsGeneralMethods.CleanInput(Me.txtTypeName.Text), _
                                                         clsGeneralMethods.CleanInput(Me.txtTypeDescription.Text), _
                                                         clsGeneralMethods.CleanInput(Me.txtModel.Text), _
                                                         clsGeneralMethods.CleanInput(Me.txtLength.Text), _
                                                         Me.cbSupplier.Value, _
                                                         clsGeneralMethods.CleanInput(Me.txtWidth.Text), _
                                                         clsGeneralMethods.CleanInput(Me.txtHeight.Text), _
                                                         clsGeneralMethods.CleanInput(Me.txtWeight.Text), _
                                                         clsGeneralMethods.CleanInput(Me.txtCheckOutLength.Text), _
                                                         Me.cbCategory.Value, _
                                                         Me.cbManufacturer.Value, _
                                                         True)

                                    ' After an insert, gAssetTypeID is left at 1 rather than the
                                    ' new record's ID.
                                    gAssetTypeID = 1
                                    Me.Close()
                                Else

                                    ' Updates the record whose ID was loaded by PopulateForm.
                                    clsDatabaseFunctions.AssetTypeUpdate( _
                                                        gAssetTypeID, _
                                                        clsGeneralMethods.CleanInput(Me.txtTypeName.Text), _
                                                        clsGeneralMethods.CleanInput(Me.txtTypeDescription.Text), _
                                                        clsGeneralMethods.CleanInput(Me.txtModel.Text), _
                                                        clsGeneralMethods.CleanInput(Me.txtLength.Text), _
                                                         Me.cbSupplier.Value, _
                                                        clsGeneralMethods.CleanInput(Me.txtWidth.Text), _
                                                        clsGeneralMethods.CleanInput(Me.txtHeight.Text), _
                                                        clsGeneralMethods.CleanInput(Me.txtWeight.Text), _
                                                        clsGeneralMethods.CleanInput(Me.txtCheckOutLength.Text), _
                                                        Me.cbCategory.Value, _
                                                        Me.cbManufacturer.Value, _
                                                        True)

                                    Me.Close()
                                End If
                            End If

                        Case "Exit"
                            Me.Close()

                    End Select

            End Select

        Catch ex As Exception
            MessageBox.Show("Error Saving " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure, so the user sees one message per
    ''' attempt. Any exception also counts as a failure.
    ''' </summary>
    Private Function validateForm() As Boolean
        validateForm = True

        Try
            Dim intTypeID As Long
            ' The lookup uses the untrimmed name and runs before the empty check. A value above -1
            ' is treated as an existing type with that name.
            intTypeID = clsDatabaseFunctions.AssetTypeGetID(Me.txtTypeName.Text)
            If Me.txtTypeName.Text.Trim() = "" Then
                validateForm = False
                MessageBox.Show("Must enter a Type Name")

            ElseIf intTypeID > -1 And (gAssetTypeID = 0 Or intTypeID <> gAssetTypeID) Then
                validateForm = False
                MessageBox.Show("Type Already Exists")

            ElseIf Me.txtTypeDescription.Text = "" Then
                validateForm = False
                MessageBox.Show("Must have a Type Description")

            ElseIf Me.txtModel.Text = "" Then
                validateForm = False
                MessageBox.Show("Must have a Model")

            ElseIf Me.txtCheckOutLength.Text = "" Then
                validateForm = False
                MessageBox.Show("Must have a Check Out Length")

            ElseIf Not IsNumeric(Me.txtCheckOutLength.Text) Then
                validateForm = False
                MessageBox.Show("Check Out Length Must be numeric")

            ElseIf Me.cbCategory.Value = 0 Then
                validateForm = False
                MessageBox.Show("Category must be selected")

            ElseIf Me.cbManufacturer.Value = 0 Then
                validateForm = False
                MessageBox.Show("Manufacturer must be selected")

            ElseIf Me.cbSupplier.Value = 0 Then
                validateForm = False
                MessageBox.Show("Supplier must be selected")
            End If

            ' These defaults run whether or not the checks passed, so blank dimension boxes show 0
            ' even after a failed save. The insert and update calls then always receive a value.
            If Me.txtHeight.Text = "" Then Me.txtHeight.Text = 0
            If Me.txtLength.Text = "" Then Me.txtLength.Text = 0
            If Me.txtWeight.Text = "" Then Me.txtWeight.Text = 0
            If Me.txtWidth.Text = "" Then Me.txtWidth.Text = 0


        Catch ex As Exception
            validateForm = False
            MessageBox.Show("Error Validating " & ex.Message)

        End Try
        Return validateForm
    End Function

    ''' <summary>
    ''' Opens the category editor, then rebinds the list. It selects gCategoryID only if the editor
    ''' left a positive value in it.
    ''' </summary>
    Private Sub btnCategory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCategory.Click
        Dim frmListOfItems As New frmCategoryEdit

        frmListOfItems.ShowDialog()

        PopulateCategory(gCategoryID)
    End Sub
End Class
