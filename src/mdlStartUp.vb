' Runs the program's start-up: it loads the RFiD settings into module fields, shows the login
' form, and opens the main form only after a successful login and a passing licence check. The
' login form reports its outcome through ApplicationVariables.gResult. CheckLicense keeps asking
' the licence state until it gets Trial or Registered, or until the user gives up. Along the way
' it leaves the licence state, any licence request and the trial days in ApplicationVariables.
Imports ValtatiaAssetBusinessFramework

Module mdlStartUp

    Public blnRFiDIsEnable As Boolean
    Public intRFiDCodeLength As Integer

    Public Sub Main()
        Application.EnableVisualStyles()
        blnRFiDIsEnable = CBool(clsAppconfigSettings.ReadSetting("RFiDIsEnable"))
        intRFiDCodeLength = CInt(clsAppconfigSettings.ReadSetting("RFiDCodeLength"))

        Application.Run(New frmLogin)
        ' Application.Run returns once the login form closes, and only a gResult of 1 goes on, so
        ' any other outcome ends the program before the licence check.
        If ApplicationVariables.gResult <> 1 Then Exit Sub

        If Not CheckLicense() Then Exit Sub
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' True when the licence answers Trial or Registered. Otherwise offers what clsLicensing offers
    ''' (the PC count on ExceedLimit, a licence request, an activation key) and asks again.
    ''' </summary>
    Public Function CheckLicense() As Boolean
        Dim Licensing As New clsLicensing
        Dim lngDaysRemain As Long
        Do
            ApplicationVariables.gRegister = Licensing.CheckIfRegistered(lngDaysRemain)
            If ApplicationVariables.gRegister = clsLicensing.Register.ExceedLimit Then
                ' An ExceedLimit answer is replaced by the PC-count answer before the test below,
                ' so that answer alone decides whether the loop ends.
                ApplicationVariables.gRegister = Licensing.CheckNumberOfPCs()
            End If
            If ApplicationVariables.gRegister = clsLicensing.Register.Trial Or ApplicationVariables.gRegister = clsLicensing.Register.Registered Then Exit Do
            Select Case MsgBox("Licence: " & ApplicationVariables.gRegister.ToString & vbCrLf & vbCrLf & _
                               "Yes - enter an activation key" & vbCrLf & "No - request a licence" & vbCrLf & "Cancel - exit", _
                               MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, Application.ProductName)
                Case MsgBoxResult.Yes
                    Dim strKey As String = InputBox("Activation key", Application.ProductName)
                    ' InputBox gives an empty string on Cancel, so an empty or cancelled entry
                    ' skips the key check and the loop asks for the licence state again.
                    If strKey <> "" Then Licensing.CheckActivationKey(strKey)
                Case MsgBoxResult.No
                    ApplicationVariables.gLicRequested = Licensing.RequestLicense(clsLicensing.Method.Email, True, clsDatabaseFunctions.CompanyGetInternalCompanyName())
                Case Else
                    ' Cancel, or closing the box, returns False, and Main then exits without
                    ' opening frmMain.
                    MsgBox("The program is not licensed: " & ApplicationVariables.gRegister.ToString, MsgBoxStyle.Critical, Application.ProductName)
                    Return False
            End Select
        Loop
        ' Only a trial stores the days figure from the last CheckIfRegistered call, as text.
        If ApplicationVariables.gRegister = clsLicensing.Register.Trial Then ApplicationVariables.gTrial = CStr(lngDaysRemain)
        Return True
    End Function

End Module
