''' <summary>The start: login, and the licence check behind it.</summary>
Public Class StartTests

    Private Function Login(ByVal strUser As String, ByVal strPassword As String) As frmLogin
        Dim f As New frmLogin
        f.Show()
        Ctl(f, "txtUsername").Text = strUser
        Ctl(f, "txtPassword").Text = strPassword
        ApplicationVariables.gResult = 0
        AnswerDialogs()
        Ctl(f, "OK").PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub LoginAccepted()
        Login("admin", "admin")
        Assert.Equal(1L, ApplicationVariables.gResult)
        Assert.Equal(ApplicationVariables.Permission.Admin, ApplicationVariables.gPermission)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub LoginRefused()
        Dim f As frmLogin = Login("admin", "wrong")
        Assert.Equal(0L, ApplicationVariables.gResult)
        Assert.Contains(Messages, Function(m) m.StartsWith("Error Incorrect Logon"))
        Assert.Equal("", Ctl(f, "txtPassword").Text)
        Login("", "admin")
        Assert.Contains(Messages, Function(m) m.StartsWith("Warning Blank User Name"))
        f.Close()
    End Sub

    <Fact>
    Public Sub LicenceRefusedAtStart()
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM xLicenses")))
        MessageAnswer = DialogResult.Cancel
        AnswerDialogs()
        Try
            Assert.False(mdlStartUp.CheckLicense())
        Finally
            MessageAnswer = DialogResult.OK
        End Try
        Assert.Equal(clsLicensing.Register.NotRegistered, ApplicationVariables.gRegister)
        Assert.Contains(Messages, Function(m) m.Contains("not licensed: NotRegistered"))
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM xLicenses")))
    End Sub

End Class
