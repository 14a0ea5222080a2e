Imports System.Reflection
Imports MySqlConnector

''' <summary>
''' Test helpers: the database the README's test command made, and the dialogs that the program
''' opens while a test drives it (answered from a timer on the test's own thread).
''' </summary>
Public Module Ui

    ''' <summary>The project's folder, from where this file was compiled.</summary>
    Public Function Root(<System.Runtime.CompilerServices.CallerFilePath> Optional ByVal strFile As String = "") As String
        Return IO.Path.GetDirectoryName(IO.Path.GetDirectoryName(strFile))
    End Function

    ''' <summary>A name no other test uses.</summary>
    Public Function Unique(ByVal strPrefix As String) As String
        Return strPrefix & Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    ''' <summary>Makes the database anew from db/ (schema and seed rows).</summary>
    Public Sub ResetDatabase()
        Dim p As Process = Process.Start(New ProcessStartInfo("bash", """" & IO.Path.Combine(Root, "db", "setup.sh") & """ reset") With {.UseShellExecute = False})
        p.WaitForExit()
    End Sub

    Public Function Scalar(ByVal strSql As String, ByVal ParamArray args() As Object) As Object
        Return ScalarOn("ConnectionString", strSql, args)
    End Function

    ''' <summary>Runs a statement on the database that this connection-string setting names.</summary>
    Public Function ScalarOn(ByVal strSetting As String, ByVal strSql As String, ByVal ParamArray args() As Object) As Object
        Using conn As New MySqlConnection(System.Configuration.ConfigurationManager.AppSettings(strSetting))
            conn.Open()
            Using cmd As New MySqlCommand(strSql, conn)
                For i As Integer = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, args(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>The captions and texts of the message boxes answered so far.</summary>
    Public Messages As New List(Of String)
    ''' <summary>The button that answers each message box.</summary>
    Public MessageAnswer As DialogResult = DialogResult.OK

    Private WithEvents DialogTimer As Timer
    Private DialogHandler As Func(Of Form, Boolean)
    ''' <summary>
    ''' The modal forms answered. Under Mono a closed modal form keeps its owner, and its finalizer,
    ''' run when the test domain unloads, lays the owner out after the fonts are gone: that throws
    ''' and the unload times out. Their finalizers are stopped as the domain unloads.
    ''' </summary>
    Private ReadOnly ModalForms As New HashSet(Of Form)

    ''' <summary>
    ''' Answers each dialog that opens while the test runs: a message box is recorded in Messages
    ''' and closed with its first button; any other modal form is handed to the handler (which
    ''' fills and closes it) or closed.
    ''' </summary>
    Public Sub AnswerDialogs(Optional ByVal handler As Func(Of Form, Boolean) = Nothing)
        Messages.Clear()
        DialogHandler = handler
        If DialogTimer Is Nothing Then
            DialogTimer = New Timer With {.Interval = 100}
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() ModalForms.ToList().ForEach(AddressOf GC.SuppressFinalize)
        End If
        DialogTimer.Start()
    End Sub

    Private Sub DialogTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles DialogTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            ModalForms.Add(f)
            If f.GetType.Name = "MessageBoxForm" Then
                Dim fld As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(f.Text & ": " & If(fld Is Nothing, "", CStr(fld.GetValue(f))))
                f.DialogResult = MessageAnswer
                f.Close()
            ElseIf DialogHandler Is Nothing OrElse Not DialogHandler(f) Then
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>True while a form's Load runs on this thread: Load may pump messages (DoEvents).</summary>
    Public Function InLoad() As Boolean
        Return New StackTrace().GetFrames().Any(Function(fr) fr.GetMethod.Name = "OnLoad")
    End Function

    ''' <summary>A control of the form by its field name.</summary>
    Public Function Ctl(ByVal f As Object, ByVal strName As String) As Object
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim prop As PropertyInfo = f.GetType.GetProperty(strName, flags)
        If prop IsNot Nothing Then Return prop.GetValue(f, Nothing)
        Return f.GetType.GetField(strName, flags).GetValue(f)
    End Function

    ''' <summary>
    ''' Clicks the explorer-bar item with this text as a user does: its group's header, then the item.
    ''' </summary>
    Public Sub ClickItem(ByVal bar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar, ByVal strText As String)
        For Each g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In bar.Groups
            For Each it As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In g.Items
                If it.Text <> strText Then Continue For
                bar.Controls.OfType(Of Button).First(Function(b) b.Tag Is g).PerformClick()
                bar.Controls.OfType(Of Button).First(Function(b) b.Tag Is it).PerformClick()
                Return
            Next
        Next
        Throw New ArgumentException("No item " & strText)
    End Sub

    ''' <summary>Clicks the item with this text in the form's explorer bar.</summary>
    Public Sub ClickItem(ByVal f As Form, ByVal strText As String)
        ClickItem(CType(Ctl(f, "UltraExplorerBar1"), Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar), strText)
    End Sub

    Public Sub Press(ByVal f As Form, ByVal strButton As String)
        CType(Ctl(f, strButton), Button).PerformClick()
    End Sub

End Module
