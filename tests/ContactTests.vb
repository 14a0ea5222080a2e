' Drives the company, contact, attachment and picker screens against the live database and checks
' both what the screens show and what lands in the tables. ContactUi holds the shared helpers.
' Dialogs turns a map of form types to actions into a dialog handler for AnswerDialogs, and Press
' raises a button's Click handlers. NewCompany and NewContact insert rows and return their new
' IDs, and GridColumn and Activate read a grid column or pick a row. Each test seeds rows,
' registers its dialog actions before the click that opens the dialogs, and then asserts on the
' global IDs the screens hand back (gCompanyID, gContactID, gEmployeeID and others), on Messages
' and on the tables.
Imports System.Reflection
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>Helpers for the company and contact screens: dialogs, test rows, grid columns.</summary>
Friend NotInheritable Class ContactUi

    ''' <summary>
    ''' Shared by every handler that Dialogs returns, so a form instance gets an action at most once
    ''' in the process, whichever handler sees it; HashSet.Add returns False for a form already in
    ''' the set.
    ''' </summary>
    Private Shared ReadOnly Acted As New HashSet(Of Form)

    ''' <summary>
    ''' A dialog handler that runs each form's action once, after the timer's tick (so the action may
    ''' open dialogs of its own), and keeps the form open until the action closes it.
    ''' </summary>
    Public Shared Function Dialogs(ByVal actions As Dictionary(Of Type, Action(Of Form))) As Func(Of Form, Boolean)
        ' Called for each form the dialog machinery offers; the result says whether this handler
        ' takes the form.
        Return Function(f As Form)
                   ' Types are matched with IsInstanceOfType, so a key also matches subclasses,
                   ' and a GetType(Form) key matches every form.
                   Dim act As Action(Of Form) = Nothing
                   For Each t As Type In actions.Keys
                       ' The act Is Nothing test keeps the first key that matches as the
                       ' dictionary enumerates; a frmContactEdit matches both a frmContactEdit key
                       ' and a GetType(Form) catch-all, and only the action of whichever key comes
                       ' first is used.
                       If act Is Nothing AndAlso t.IsInstanceOfType(f) Then act = actions(t)
                   Next
                   ' A form with no matching key is declined, leaving it to whatever else handles
                   ' dialogs.
                   If act Is Nothing Then Return False
                   ' BeginInvoke queues the action on the form's own message loop rather than
                   ' running it inside this call; it needs the form's window handle to exist. A
                   ' repeat call for the same form queues nothing more.
                   If Acted.Add(f) Then f.BeginInvoke(New MethodInvoker(Sub() act(f)))
                   ' True is also returned on every later call for a form that has already been
                   ' acted on, so the form stays claimed while its action runs.
                   Return True
               End Function
    End Function

    ''' <summary>Runs the button's Click handlers directly: PerformClick acts only on a button that can take the focus.</summary>
    Public Shared Sub Press(ByVal f As Form, ByVal strButton As String)
        ' The named control must be a Button, or the conversion fails before anything is clicked.
        Dim b As Button = Ctl(f, strButton)
        ' OnClick is protected, so it is found with NonPublic Or Instance; an exception thrown by
        ' a Click handler comes back wrapped in a TargetInvocationException from Invoke.
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, New Object() {EventArgs.Empty})
    End Sub

    Public Shared Function NewCompany(ByVal strCode As String, ByVal strType As String) As Long
        Return CLng(Scalar("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyIsActive, CompanyTypeID)" &
                           " SELECT @p0, @p0, 1, CompanyTypeID FROM xCompanyTypes WHERE CompanyTypeName = @p1; SELECT LAST_INSERT_ID()", strCode, strType))
    End Function

    ''' <summary>
    ''' Inserts an active contact whose first name is the code, with last name 'Last', salutation 1,
    ''' the given company and employee flag, and returns the new ContactID.
    ''' </summary>
    Public Shared Function NewContact(ByVal lngCompanyID As Long, ByVal strCode As String, ByVal blnEmployee As Boolean) As Long
        Return CLng(Scalar("INSERT INTO xContacts (ContactCode, ContactFirstName, ContactLastName, ContactIsActive, SalutationID, CompanyID, ContactIsEmployee)" &
                           " VALUES (@p0, @p0, 'Last', 1, 1, @p1, @p2); SELECT LAST_INSERT_ID()", strCode, lngCompanyID, blnEmployee))
    End Function

    ''' <summary>
    ''' Lists the cell at index intColumn of each top-level grid row as text, in the order of the
    ''' grid's Rows collection; an empty grid gives an empty list, which the tests check with
    ''' Assert.Empty.
    ''' </summary>
    Public Shared Function GridColumn(ByVal f As Form, ByVal strGrid As String, ByVal intColumn As Integer) As List(Of String)
        Dim dg As Infragistics.Win.UltraWinGrid.UltraGrid = Ctl(f, strGrid)
        Return (From r As Infragistics.Win.UltraWinGrid.UltraGridRow In dg.Rows Select CStr(r.Cells(intColumn).Value)).ToList()
    End Function

    Public Shared Sub Activate(ByVal f As Form, ByVal strGrid As String, ByVal intColumn As Integer, ByVal strValue As String)
        Dim dg As Infragistics.Win.UltraWinGrid.UltraGrid = Ctl(f, strGrid)
        ' Makes the first row whose cell equals strValue the active row, so a following Edit,
        ' Select, Update, To File or Delete acts on it; First throws if no row matches.
        dg.ActiveRow = dg.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells(intColumn).Value) = strValue)
    End Sub

End Class

''' <summary>Companies: the select screens from the main window and adding a company.</summary>
Public Class CompanyTests

    ''' <summary>
    ''' Adds a company through frmCompanyEdit, narrows the list by code, type and name, and then
    ''' selects it.
    ''' </summary>
    <Fact>
    Public Sub CompanySelectAddsFiltersAndSelects()
        ' A fresh code lets the searches below single out this one company among rows left by
        ' other runs.
        Dim strCode As String = Unique("CO")
        Dim f As Form = New frmMain().OpenItem("Companies")
        f.Show()
        ' The handler must be registered before the Add click, since that click opens
        ' frmCompanyEdit.
        AnswerDialogs(ContactUi.Dialogs(New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmCompanyEdit), Sub(e As Form)
                                          Ctl(e, "txtCode").Text = strCode
                                          Ctl(e, "txtName").Text = "Name " & strCode
                                          ' The type combo's value is the CompanyTypeID, so it is
                                          ' looked up by type name.
                                          Ctl(e, "cmbType").Value = CLng(Scalar("SELECT CompanyTypeID FROM xCompanyTypes WHERE CompanyTypeName = 'Customer'"))
                                          ClickItem(e, "Save")
                                      End Sub}}))
        ClickItem(f, "Add")
        ' Column 1 of dg holds the company code.
        Assert.Contains(strCode, ContactUi.GridColumn(f, "dg", 1))

        Ctl(f, "txtCode").Text = strCode
        ' The right code with the wrong type must list nothing: the code and type filters apply
        ' together.
        Ctl(f, "cmbTypes").Value = CLng(Scalar("SELECT CompanyTypeID FROM xCompanyTypes WHERE CompanyTypeName = 'Supplier'"))
        ContactUi.Press(f, "btnSearch")
        Assert.Empty(ContactUi.GridColumn(f, "dg", 1))
        Ctl(f, "cmbTypes").Value = CLng(Scalar("SELECT CompanyTypeID FROM xCompanyTypes WHERE CompanyTypeName = 'Customer'"))
        Ctl(f, "txtName").Text = "Name " & strCode
        ContactUi.Press(f, "btnSearch")
        ' With the right type and name added, exactly the one company is listed.
        Assert.Equal({strCode}, ContactUi.GridColumn(f, "dg", 1))

        ClickItem(f, "Select")
        ' Select hands the chosen company back through gCompanyID and hides the list.
        Assert.Equal(CLng(Scalar("SELECT CompanyID FROM xCompanies WHERE CompanyCode = @p0", strCode)), gCompanyID)
        Assert.False(f.Visible)
        Assert.Empty(Messages)
    End Sub

    ''' <summary>
    ''' From the main window's Customers Companies item, the customer list opens, and its Select
    ''' opens that company in frmCompanyEdit.
    ''' </summary>
    <Fact>
    Public Sub MainWindowOpensTheChosenCustomerCompany()
        Dim strCode As String = Unique("CU")
        Dim lngID As Long = ContactUi.NewCompany(strCode, "Customer")
        ' A supplier company exists so that the customer list has one to leave out.
        ContactUi.NewCompany(Unique("SU"), "Supplier")
        Dim main As New frmMain
        main.Show()
        Dim strShown As String = Nothing
        Dim customers As List(Of String) = Nothing
        AnswerDialogs(ContactUi.Dialogs(New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmCompanyCustomerSelect), Sub(s As Form)
                                                    ' Read before the search, so it covers the
                                                    ' unfiltered list; column 7 holds the company type
                                                    ' name.
                                                    customers = ContactUi.GridColumn(s, "dg", 7)
                                                    Ctl(s, "txtCode").Text = strCode
                                                    ContactUi.Press(s, "btnSearch")
                                                    ' The company code is in column 1, and the row is
                                                    ' made active so that Select picks this company.
                                                    ContactUi.Activate(s, "dg", 1, strCode)
                                                    ClickItem(s, "Select")
                                                End Sub},
            {GetType(frmCompanyEdit), Sub(e As Form)
                                          ' NewCompany used the code as the name, so the name
                                          ' shown must equal strCode.
                                          strShown = Ctl(e, "txtName").Text
                                          ClickItem(e, "Exit")
                                      End Sub}}))
        ClickItem(main, "Customers Companies")
        main.Close()
        Assert.NotEmpty(customers)
        ' Every listed row is of type Customer, so the supplier from above is not shown.
        Assert.All(customers, Sub(t) Assert.Equal("Customer", t))
        Assert.Equal(lngID, gCompanyID)
        Assert.Equal(strCode, strShown)
    End Sub

End Class

''' <summary>Contacts: people of a company, through frmCompanyEdit's Contacts items (as the main window opens it), and employees through the main window's Employees Edit.</summary>
Public Class ContactTests

    ''' <summary>
    ''' Writes a blank 8x8 PNG to a new temp file and returns its path; Using disposes the bitmap
    ''' once it is saved.
    ''' </summary>
    Private Shared Function Picture() As String
        Dim strFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Unique("pic") & ".png")
        Using bmp As New System.Drawing.Bitmap(8, 8)
            bmp.Save(strFile, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        Return strFile
    End Function

    ''' <summary>Opens the company as the main window does after its Select.</summary>
    Private Shared Function OpenCompany(ByVal lngCompanyID As Long) As Form
        ' The company ID is set before the form is built and shown.
        gCompanyID = lngCompanyID
        Dim f As New frmCompanyEdit
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub AddPersonWithPictureToInternalCompany()
        Dim strCode As String = Unique("P")
        Dim lngCompany As Long = ContactUi.NewCompany(Unique("IN"), "Internal")
        ' The department's code and name are the same unique text, and LAST_INSERT_ID() in the
        ' same command returns its new ID.
        Dim lngDept As Long = CLng(Scalar("INSERT INTO xDepartment (DepartmentCode, DepartmentName) VALUES (@p0, @p0); SELECT LAST_INSERT_ID()", Unique("D")))
        Dim strPicture As String = Picture()
        Dim f As Form = OpenCompany(lngCompany)
        ' Two actions are registered: frmContactEdit fills the person in, and the GetType(Form)
        ' catch-all answers any other form, here the picture file dialog, with ChooseFile.
        AnswerDialogs(ContactUi.Dialogs(New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmContactEdit), Sub(c As Form)
                                          Ctl(c, "txtCode").Text = strCode
                                          Ctl(c, "txtFirstName").Text = "Ann"
                                          Ctl(c, "txtLastName").Text = "Lee"
                                          Ctl(c, "txtPhone1").Text = "555-1"
                                          Ctl(c, "txtMobile").Text = "0400"
                                          Ctl(c, "txtEmail").Text = "ann@example.com"
                                          ' SalutationID is stored as given and comes back in the
                                          ' sixth field at the check below.
                                          Ctl(c, "cmbSalutation").Value = 3L
                                          Ctl(c, "cmbDepartment").Value = lngDept
                                          ' Add Picture opens a file dialog, which the catch-all
                                          ' action answers with strPicture.
                                          ContactUi.Press(c, "btnAddPicture")
                                          ContactUi.Press(c, "btnSaveExit")
                                      End Sub},
            {GetType(Form), Sub(d As Form) ChooseFile(d, strPicture)}}))
        ClickItem(f, "Add")
        Assert.Empty(Messages)
        ' Column 0 of dgContacts holds the first name, and the company has only this one contact.
        Assert.Equal({"Ann"}, ContactUi.GridColumn(f, "dgContacts", 0))
        f.Close()
        ' CONCAT_WS joins the fields with '|', and Booleans come back as 1 or 0. The final 1 is
        ' ContactIsEmployee, set for a person of an Internal company although the form never
        ' touched it.
        Assert.Equal("Ann|Lee|555-1|0400|ann@example.com|3|" & lngDept & "|" & lngCompany & "|1",
                     Scalar("SELECT CONCAT_WS('|', ContactFirstName, ContactLastName, ContactPhone1, ContactMobile, ContactEmail, SalutationID, DepartmentID, CompanyID, ContactIsEmployee) FROM xContacts WHERE ContactCode = @p0", strCode))
        ' The stored picture must be byte for byte the file that was chosen.
        Assert.Equal(IO.File.ReadAllBytes(strPicture), CType(Scalar("SELECT ContactPicture FROM xContacts WHERE ContactCode = @p0", strCode), Byte()))
    End Sub

    <Fact>
    Public Sub EditPersonThenAddOneWithoutPicture()
        Dim lngCompany As Long = ContactUi.NewCompany(Unique("CU"), "Customer")
        Dim strCode As String = Unique("P")
        Dim lngID As Long = ContactUi.NewContact(lngCompany, strCode, False)
        ' The existing contact gets a picture and an e-mail before the form opens, so the test can
        ' see that editing loads the e-mail and keeps the picture.
        Scalar("UPDATE xContacts SET ContactPicture = @p0, ContactEmail = 'old@example.com' WHERE ContactID = @p1", IO.File.ReadAllBytes(Picture()), lngID)
        Dim strNew As String = Unique("P")
        Dim strLoaded As String = Nothing
        Dim f As Form = OpenCompany(lngCompany)
        AnswerDialogs(ContactUi.Dialogs(New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmContactEdit), Sub(c As Form)
                                          ' The action tells Edit from Add by gContactID, which
                                          ' the test expects Edit to set to the chosen contact and
                                          ' Add to leave at 0.
                                          If gContactID <> 0 Then
                                              strLoaded = Ctl(c, "txtEmail").Text
                                              ' The code is changed to strCode & "R", and the
                                              ' check below expects the same ContactID to carry
                                              ' it.
                                              Ctl(c, "txtCode").Text = strCode & "R"
                                              Ctl(c, "txtPhone2").Text = "555-2"
                                          Else
                                              Ctl(c, "txtCode").Text = strNew
                                              Ctl(c, "txtFirstName").Text = "Bo"
                                              Ctl(c, "txtLastName").Text = "Ng"
                                              Ctl(c, "cmbSalutation").Value = 1L
                                          End If
                                          ContactUi.Press(c, "btnSaveExit")
                                      End Sub}}))
        ' Column 3 of dgContacts holds the ContactID as text.
        ContactUi.Activate(f, "dgContacts", 3, CStr(lngID))
        ClickItem(f, "Edit")
        ' Add opens a new frmContactEdit instance, so Acted has not seen it and it gets the action
        ' too.
        ClickItem(f, "Add")
        f.Close()
        Assert.Empty(Messages)
        Assert.Equal("old@example.com", strLoaded)
        ' A changed code updates the same contact; no other is made.
        Assert.Equal(strCode & "R|555-2", Scalar("SELECT CONCAT_WS('|', ContactCode, ContactPhone2) FROM xContacts WHERE ContactID = @p0", lngID))
        ' Exactly two contacts are expected for the company: the edited one and the one just
        ' added.
        Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM xContacts WHERE CompanyID = @p0", lngCompany)))
        ' Saving the edit without touching the picture keeps the stored picture.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM xContacts WHERE ContactID = @p0 AND ContactPicture IS NOT NULL", lngID)))
        ' The added person has no picture and, in a Customer company, is not an employee.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM xContacts WHERE ContactCode = @p0 AND CompanyID = @p1 AND ContactPicture IS NULL AND ContactIsEmployee = 0", strNew, lngCompany)))
    End Sub

    <Fact>
    Public Sub MainWindowEmployeesEditOpensTheChosenEmployee()
        Dim lngCompany As Long = ContactUi.NewCompany(Unique("IN"), "Internal")
        Dim strCode As String = Unique("E")
        Dim lngID As Long = ContactUi.NewContact(lngCompany, strCode, True)
        Dim f As New frmMain
        f.Show()
        AnswerDialogs(ContactUi.Dialogs(New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmEmployeeEdit), Sub(p As Form)
                                           ' NewContact made the first name equal to the code, so
                                           ' a search by first name finds this employee.
                                           Ctl(p, "txtFirstName").Text = strCode
                                           ContactUi.Press(p, "btnSearch")
                                           ' Select on frmEmployeeEdit opens frmContactEdit for
                                           ' the chosen employee, which the second action answers.
                                           ClickItem(p, "Select")
                                       End Sub},
            {GetType(frmContactEdit), Sub(c As Form)
                                          Ctl(c, "txtPosition").Text = "Foreman"
                                          ContactUi.Press(c, "btnSaveExit")
                                      End Sub}}))
        ClickItem(f, "Employees Edit")
        f.Close()
        Assert.Empty(Messages)
        ' The position is saved and the company is kept.
        Assert.Equal("Foreman|" & lngCompany, Scalar("SELECT CONCAT_WS('|', ContactPosition, CompanyID) FROM xContacts WHERE ContactID = @p0", lngID))
        ' Only one contact has the code, so the save updated the employee rather than adding a new
        ' contact.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM xContacts WHERE ContactCode = @p0", strCode)))
    End Sub

    <Fact>
    Public Sub DuplicateCodeRefused()
        Dim strCode As String = Unique("P")
        ' The existing contact is in a different company from the one the form opens for, so the
        ' refusal holds across companies.
        ContactUi.NewContact(ContactUi.NewCompany(Unique("CU"), "Customer"), strCode, False)
        gCompanyID = ContactUi.NewCompany(Unique("CU"), "Customer")
        ' With gContactID at 0, the form starts a new contact.
        gContactID = 0
        Dim c As New frmContactEdit
        c.Show()
        Ctl(c, "txtCode").Text = strCode
        Ctl(c, "txtFirstName").Text = "Cy"
        Ctl(c, "txtLastName").Text = "Do"
        ' No handler is given: the refusal is expected only to be recorded in Messages.
        AnswerDialogs()
        ContactUi.Press(c, "btnSaveExit")
        ' The refusal is the only message recorded.
        Assert.Equal({": Code already exists"}, Messages)
        ' The form stays open after the refusal.
        Assert.True(c.Visible)
        c.Close()
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM xContacts WHERE ContactCode = @p0", strCode)))
    End Sub

End Class

''' <summary>Contact attachments: frmContactAttachmentEdit from frmContactEdit's Attachments tab.</summary>
Public Class ContactAttachmentTests

    <Fact>
    Public Sub AddUpdateCopyOutAndDeleteAttachment()
        Dim lngCompany As Long = ContactUi.NewCompany(Unique("CU"), "Customer")
        Dim lngOther As Long = ContactUi.NewContact(lngCompany, Unique("P"), False)
        ' Another contact's attachment, which the final check expects the delete to leave alone.
        Scalar("INSERT INTO xAttachment (AttachmentFileName, AttachmentForeignID, AttachmentTypeID) VALUES ('/tmp/other.txt', @p0, 1)", lngOther)
        ' Two attachment types, so the update can be seen to change the type.
        Dim lngType1 As Long = CLng(Scalar("INSERT INTO xAttachmentType (AttachmentTypeDescription) VALUES (@p0); SELECT LAST_INSERT_ID()", Unique("T")))
        Dim lngType2 As Long = CLng(Scalar("INSERT INTO xAttachmentType (AttachmentTypeDescription) VALUES (@p0); SELECT LAST_INSERT_ID()", Unique("T")))
        Dim strDir As String = IO.Path.Combine(IO.Path.GetTempPath(), Unique("att"))
        IO.Directory.CreateDirectory(strDir)
        Dim strFile As String = IO.Path.Combine(strDir, Unique("cv") & ".txt")
        ' The file's text "cv" is read back from the copy that To File makes.
        IO.File.WriteAllText(strFile, "cv")
        Dim strLoaded As String = Nothing

        ' Opened as frmCompanyEdit's Contacts/Edit opens it.
        gCompanyID = lngCompany
        ' A fresh contact with no attachments, so the grid starts empty and holds only what this
        ' test adds.
        gContactID = ContactUi.NewContact(lngCompany, Unique("P"), False)
        gContactPicture = Nothing
        Dim c As New frmContactEdit
        c.Show()
        AnswerDialogs(ContactUi.Dialogs(New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmContactAttachmentEdit), Sub(a As Form)
                                                    ' Going by gContactAttachmentID, the action treats 0
                                                    ' as Add, which browses for a file and sets the
                                                    ' type, and any other value as Update, which records
                                                    ' the file name loaded and switches the type.
                                                    If gContactAttachmentID = 0 Then
                                                        ' Browse opens a file dialog that the GetType(Form)
                                                        ' catch-all answers with strFile.
                                                        ContactUi.Press(a, "btnBrowse")
                                                        Ctl(a, "cmdType").Value = lngType1
                                                    Else
                                                        strLoaded = Ctl(a, "txtFileName").Text
                                                        Ctl(a, "cmdType").Value = lngType2
                                                    End If
                                                    ContactUi.Press(a, "btnSaveExit")
                                                End Sub},
            {GetType(Form), Sub(d As Form) ChooseFile(d, strFile)}}))
        ContactUi.Press(c, "btnAdd")
        ' Column 1 of dgAttachments holds the attachment's full file path.
        Assert.Equal({strFile}, ContactUi.GridColumn(c, "dgAttachments", 1))

        ContactUi.Activate(c, "dgAttachments", 1, strFile)
        ContactUi.Press(c, "btnUpdate")
        Assert.Equal(strFile, strLoaded)
        ' The update changed the type of this contact's single attachment.
        Assert.Equal(lngType2, CLng(Scalar("SELECT AttachmentTypeID FROM xAttachment WHERE AttachmentForeignID = @p0", gContactID)))

        ' To File copies into gstrSavePath, whose default here is the file-system root.
        Dim strOut As String = "/" & IO.Path.GetFileName(strFile)
        ContactUi.Activate(c, "dgAttachments", 1, strFile)
        ContactUi.Press(c, "btnToFile")
        ' The copy at strOut holds the original text.
        Assert.Equal("cv", IO.File.ReadAllText(strOut))
        IO.File.Delete(strOut)
        ' After To File, the grid shows the copy's path even though the copy has been deleted, so
        ' the attachment row now names the copy.
        Assert.Equal({strOut}, ContactUi.GridColumn(c, "dgAttachments", 1))

        ContactUi.Activate(c, "dgAttachments", 1, strOut)
        ContactUi.Press(c, "btnDelete")
        ' Only the text after the first ": " of each message is compared, and the two messages
        ' must come in this order.
        Assert.Equal({"File Copied", "Record Deleted"}, Messages.Select(Function(m) m.Substring(m.IndexOf(": ") + 2)))
        Assert.Empty(ContactUi.GridColumn(c, "dgAttachments", 1))
        c.Close()
        ' The delete removed this contact's attachment row.
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM xAttachment WHERE AttachmentForeignID = @p0", gContactID)))
        ' The other contact's attachment is untouched.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM xAttachment WHERE AttachmentForeignID = @p0", lngOther)))
    End Sub

End Class

''' <summary>The people pickers: each lists its own people or companies and hands back the chosen ID.</summary>
Public Class PickerTests

    <Fact>
    Public Sub EmployeePickersHandBackTheEmployee()
        Dim lngCompany As Long = ContactUi.NewCompany(Unique("IN"), "Internal")
        Dim strName As String = Unique("E")
        Dim lngEmployee As Long = ContactUi.NewContact(lngCompany, strName, True)
        ' A non-employee whose first name only extends strName; the search below must still list
        ' strName alone.
        ContactUi.NewContact(lngCompany, strName & "x", False)
        ' frmEmployeeSelect as check-out and maintenance open it; frmEmployeeEdit from the main window.
        For Each f As Form In {New frmEmployeeSelect, New frmMain().OpenItem("Employees Edit")}
            f.Show()
            Ctl(f, "txtFirstName").Text = strName
            ContactUi.Press(f, "btnSearch")
            Assert.Equal({strName}, ContactUi.GridColumn(f, "dg", 1))
            ' Reset first, so the check below proves that this form's Select set it.
            gEmployeeID = 0
            ClickItem(f, "Select")
            Assert.Equal(lngEmployee, gEmployeeID)
            ' Select also hides the picker.
            Assert.False(f.Visible)
        Next
    End Sub

    <Fact>
    Public Sub CustomerSelectHandsBackTheCustomerContact()
        Dim strCompany As String = Unique("CU")
        Dim lngContact As Long = ContactUi.NewContact(ContactUi.NewCompany(strCompany, "Customer"), Unique("P"), False)
        ' A supplier company whose name extends the customer's, so the name search must leave out
        ' its contact.
        ContactUi.NewContact(ContactUi.NewCompany(strCompany & "S", "Supplier"), Unique("P"), False)
        Dim f As New frmCustomerSelect
        f.Show()
        Ctl(f, "txtName").Text = strCompany
        ContactUi.Press(f, "btnSearch")
        ' Column 3 of dg holds the ContactID, so exactly the customer's contact is listed.
        Assert.Equal({CStr(lngContact)}, ContactUi.GridColumn(f, "dg", 3))
        AnswerDialogs()
        ClickItem(f, "Select")
        ' Select hands back the contact's ID, not the company's, through gCustomerID.
        Assert.Equal(lngContact, gCustomerID)
        Assert.False(f.Visible)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SupplierAddPresetsTheTypeAndSelectHandsItBack()
        Dim strCode As String = Unique("SU")
        Dim strType As String = Nothing
        Dim f As New frmSupplierSelect
        f.Show()
        ' The code is typed into the picker before Add, and after the add the list shows just that
        ' code.
        Ctl(f, "txtSupplierCode").Text = strCode
        AnswerDialogs(ContactUi.Dialogs(New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmCompanyEdit), Sub(e As Form)
                                          ' Read before anything is typed, so it shows the type
                                          ' that the supplier picker preset.
                                          strType = Ctl(e, "cmbType").Text
                                          Ctl(e, "txtCode").Text = strCode
                                          Ctl(e, "txtName").Text = strCode
                                          ClickItem(e, "Save")
                                      End Sub}}))
        ClickItem(f, "Add")
        Assert.Equal("Supplier", strType)
        Assert.Equal({strCode}, ContactUi.GridColumn(f, "dg", 1))
        ClickItem(f, "Select")
        ' Select hands back the new company's ID through gSupplierID.
        Assert.Equal(CLng(Scalar("SELECT CompanyID FROM xCompanies WHERE CompanyCode = @p0", strCode)), gSupplierID)
        Assert.False(f.Visible)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ManufacturerSelectHandsBackTheManufacturer()
        Dim strCode As String = Unique("MA")
        Dim lngID As Long = ContactUi.NewCompany(strCode, "Manufacturer")
        ' A supplier whose code extends the manufacturer's, so the code search must list only the
        ' manufacturer.
        ContactUi.NewCompany(strCode & "S", "Supplier")
        Dim f As New frmManufacturerSelect
        f.Show()
        Ctl(f, "txtManufacturerCode").Text = strCode
        ContactUi.Press(f, "btnSearch")
        Assert.Equal({strCode}, ContactUi.GridColumn(f, "dg", 1))
        ContactUi.Activate(f, "dg", 1, strCode)
        AnswerDialogs()
        ClickItem(f, "Select")
        ' Select hands back the manufacturer's CompanyID through gManufacturerID.
        Assert.Equal(lngID, gManufacturerID)
        Assert.False(f.Visible)
        Assert.Empty(Messages)
    End Sub

End Class
