' A form that adds or edits a single location, driven by the shared gLocationID. On load, an ID of
' zero prefills only the name from gLocationName, while any other ID loads that record's fields.
' Saving needs a non-blank name and description. A new location is inserted only if no existing
' location has that name; otherwise the record is updated, and both paths pass gSiteID. Errors are
' reported in message boxes rather than raised.
Imports ValtatiaAsset

Public Class frmLocationEdit

   Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
      Me.Close()
   End Sub

   Private Sub PopulateForm(ByVal intID As Long)
      Try
         If intID = 0 Then
            Me.txtName.Text = gLocationName
         Else
            Dim dsLocation As New eaLocationDataSet
            Dim daLocation As New eaLocationDataAdapter
            daLocation.Fill(dsLocation, intID)
            ' Name, description and notes are read by column position 2, 3 and 4 of the first row.
            ' If no row comes back, the exception lands in the Catch and the fields stay blank.
            Me.txtName.Text = dsLocation.Tables(0).Rows(0).Item(2)
            Me.txtDescription.Text = dsLocation.Tables(0).Rows(0).Item(3)
            Me.txtNotes.Text = dsLocation.Tables(0).Rows(0).Item(4)
         End If
      Catch Exception As System.Exception
         MessageBox.Show("Error Populate Form " & Exception.Message)
      End Try
   End Sub

   Private Function ValidateLocationName(ByVal strLocationName As String) As Boolean
      Dim blnOK As Boolean = True
      Try
         ' The result is True only when the name lookup returns no rows. Because blnOK starts as
         ' True, a failed lookup also returns True.
         Dim dsValid As DataSet = clsDatabaseFunctions.LocationGetAllDataset(strLocationName)
         If dsValid.Tables(0).Rows.Count = 0 Then
            blnOK = True
         Else
            blnOK = False
         End If
      Catch Exception As System.Exception
         MessageBox.Show("Error ValidateLocationName" & Exception.Message)
      End Try
      Return blnOK
   End Function
   Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
      Try
         ' Whitespace-only text counts as empty.
         If String.IsNullOrEmpty(Me.txtName.Text.Trim()) = True _
        Or String.IsNullOrEmpty(Me.txtDescription.Text.Trim()) = True Then
            MsgBox("Name or Description is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
         End If

         ' Zero marks a new location, which is the same test PopulateForm uses on load.
         If gLocationID = 0 Then
            If ValidateLocationName(Me.txtName.Text) = True Then
               clsDatabaseFunctions.LocationInsert(Me.txtName.Text, Me.txtDescription.Text, Me.txtNotes.Text, gSiteID, True)
               ' After an insert gLocationID becomes 1, so it no longer holds a location ID.
               gLocationID = 1
            Else
               MessageBox.Show("This Location Already Exists")
               Exit Sub
            End If
         Else
            clsDatabaseFunctions.LocationUpdate(gLocationID, Me.txtName.Text, Me.txtDescription.Text, Me.txtNotes.Text, gSiteID, True)
         End If
         ' The form closes only after a save succeeds. Every early Exit Sub leaves it open so the
         ' user can correct the input.
         Me.Close()
      Catch Exception As System.Exception
         MessageBox.Show("Error Save\Exit " & Exception.Message)
      End Try
   End Sub

   Private Sub frmLocationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Me.PopulateForm(gLocationID)
   End Sub
End Class
