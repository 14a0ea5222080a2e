Imports System.Management

Public Class clsLicensing

#Region "Member variables"

    Private strLicensingCode As String
    Private strPCInstalled As String
    Private strPCLisence As String
    'determine activation method
    Public Enum Method
        Internet
        Fax
        Email
    End Enum

    'the registration state of the application
    Public Enum Register
        Trial
        Registered
        NotRegistered
        Expired
        Requested
        ExceedLimit
    End Enum

#End Region

#Region "Constructor"
    Public Sub New()
        Dim Security As New clsSecurity
        strLicensingCode = Security.DESEncryptString("Licensing Code")
        strPCInstalled = Security.DESEncryptString("PC Installed")
        strPCLisence = Security.DESEncryptString("PC Lisence")
    End Sub
#End Region

#Region "Private Functions"

    'read key file
    Private Function ReadKeyFile(ByVal strFile As String) As String
        Dim Security As New clsSecurity
        Dim strEncryptString, strLine, strDecKey As String
        Try
            Using objReader As IO.StreamReader = IO.File.OpenText(strFile)
                strLine = objReader.ReadLine
                strLine = objReader.ReadLine
                strLine = objReader.ReadLine
                strEncryptString = objReader.ReadLine
                objReader.Close()
            End Using

            'decrypt string
            strDecKey = Security.DESDecryptString(strEncryptString)
        Catch ex As Exception
            strDecKey = ""
        End Try
        Return strDecKey
    End Function

    'create license key with format, trial, expire date, number of pc
    Public Function ValidateLicenseKey(ByVal strFile As String) As String
        Dim Security As New clsSecurity
        Dim strKey As String
        Dim strResult As String = ""
        Dim Arrays() As String
        Try
            'read file, decrypt
            strResult = ReadKeyFile(strFile)

            'split
            Arrays = Split(strResult, "!")
            'check trial
            If Arrays(0) Then
                strKey = Security.DESEncryptString("0" & "!" & Format(Date.Now.AddYears(50), "dd/MM/yyyy") & "!" & "3")
                CreateSerLicenseFile("D:\", strKey, True)
            Else
                strKey = Security.DESEncryptString("0" & "!" & Format(Date.Now.AddYears(50), "dd/MM/yyyy"))
                CreateSerLicenseFile("D:\", strKey, True)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return strResult
    End Function

    'create skd file with activation key
    Private Sub CreateSerLicenseFile(ByVal strPath As String, ByVal strKey As String, ByVal IsTrial As Boolean)
        Dim Security As New clsSecurity
        Try
            Dim filepath As String = strPath & "Activate Key.lic"
            ' Create or overwrite the file.
            Using SW As IO.StreamWriter = IO.File.CreateText(filepath)
                If IsTrial Then
                    SW.WriteLine("Activate Key - for 30 days trial")
                Else
                    SW.WriteLine("Activate Key - Activation")
                End If
                SW.WriteLine("__________________________________________________")
                SW.WriteLine("")
                SW.WriteLine("Code")
                SW.WriteLine("")
                SW.Write(ControlChars.Tab)
                SW.Write(Mid(strKey, 1, 6))
                SW.Write(ControlChars.Tab)
                SW.Write(Mid(strKey, 7, 6))
                SW.Write(ControlChars.Tab)
                SW.Write(Mid(strKey, 13, 6))
                SW.Write(ControlChars.Tab)
                SW.Write(Mid(strKey, 19, 6))
                SW.WriteLine("")
                SW.Flush()
                SW.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Function CheckMacAddresses() As Boolean
        Dim Security As New clsSecurity
        Dim Arrays() As String
        Dim strMACAddress As String = ""
        Dim Data As DataSet
        Dim blnMatched As Boolean = False
        Try

            'get mac address
            If GetMacAddresses(strMACAddress) Then
                'split mac address (can be more than 1)
                Arrays = Split(strMACAddress, "?")

                'check with database
                For i As Integer = 0 To Arrays.Length - 1
                    Data = clsDatabaseFunctions.LicenseGetDataset("", Security.DESEncryptString(Arrays(i)))
                    If Data.Tables(0).Rows.Count > 0 Then
                        blnMatched = True
                        Exit For
                    End If
                Next

            End If
        Catch ex As Exception
            blnMatched = False
        End Try

        Return blnMatched
    End Function

#End Region

#Region "Public Functions"

    'check register, determine trial, expire 
    Public Function CheckIfRegistered(Optional ByRef intDaysRemain As Long = Nothing) As Register
        Dim Security As New clsSecurity
        Dim blnIsTrial As Boolean
        Dim table As New ValtatiaAsset.xLicensesDataSet()
        Dim adapter As New ValtatiaAsset.xLicensesDataAdapter
        adapter.Fill(table)
        Dim strField As String, strValue As String
        Dim lngDaysRemain As Long
        If table.Tables(0).Rows.Count < 1 Then
            Return Register.NotRegistered
        End If

        For i As Integer = 0 To table.Tables(0).Rows.Count - 1
            strField = Security.DESDecryptString(table.Tables(0).Rows(i).Item(0))
            strValue = Security.DESDecryptString(table.Tables(0).Rows(i).Item(1))

            Select Case strField
                Case "Company"

                Case "Request 30 days"
                    Return Register.Requested
                Case "IsTrial"
                    If CBool(strValue) Then
                        blnIsTrial = True
                    Else
                        blnIsTrial = False
                    End If

                Case "ExpireDate"
                    lngDaysRemain = DateDiff(DateInterval.Day, Now, Date.ParseExact(strValue, "d/M/yyyy", Globalization.CultureInfo.InvariantCulture))

            End Select
        Next

        If blnIsTrial Then
            If lngDaysRemain > 0 Then
                intDaysRemain = lngDaysRemain
                Return Register.Trial
            Else
                Return Register.Expired
            End If

        Else
            If lngDaysRemain > 0 Then
                intDaysRemain = lngDaysRemain
                'then check mac
                If CheckMacAddresses() Then
                    Return Register.Registered
                Else
                    Return Register.ExceedLimit
                End If

            Else
                Return Register.Expired
            End If
        End If
    End Function

    Public Function CheckNumberOfPCs() As Register
        Dim Security As New clsSecurity
        Dim strField, strValue As String
        Dim data, data1 As DataSet
        Dim strAll As String = ""
        Dim Arrays() As String
        Dim lngNumberOfPCs, lngCounter As Long
        strValue = ""
        strField = Security.DESEncryptString("NumberOfPCs")
        data = clsDatabaseFunctions.LicenseGetDataset(strField, "")
        If data.Tables(0).Rows.Count = 1 Then
            Try
                lngNumberOfPCs = Security.DESDecryptString(data.Tables(0).Rows(0).Item(1))
                lngCounter = lngNumberOfPCs
                'for each MAC key
                For i As Integer = 1 To CInt(lngNumberOfPCs)
                    strField = Security.DESEncryptString("MAC" & i)
                    data1 = clsDatabaseFunctions.LicenseGetDataset(strField, "")
                    If data1.Tables(0).Rows.Count = 1 Then
                        'one registered mac
                        lngCounter = lngCounter - 1
                        If lngCounter = 0 Then
                            Return Register.ExceedLimit
                        End If
                    End If

                Next

                If lngCounter > 0 Then
                    'register new mac, increase counter
                    CheckNumberOfPCs = Register.Registered
                    strField = Security.DESEncryptString("MAC" & (lngNumberOfPCs - lngCounter + 1))
                    If GetMacAddresses(strValue) Then
                        Arrays = Split(strValue, "?")

                        For i As Integer = 0 To Arrays.Length - 1
                            If String.IsNullOrEmpty(strAll) Then
                                strAll = Security.DESEncryptString(Arrays(i))
                            Else
                                strAll &= Security.DESEncryptString(Arrays(i))
                            End If
                        Next

                        clsDatabaseFunctions.LicenseInsert(strField, strAll)
                    End If
                End If

            Catch ex As Exception
                Return Register.ExceedLimit
            End Try
        Else
            Return Register.ExceedLimit
        End If
    End Function

    Public Function CheckActivationKey(ByVal strEncKey As String) As Register
        Dim Security As New clsSecurity
        'check key format 
        Dim strDecKey As String = Security.DESDecryptString(strEncKey)
        'Trial, Expire Date, Number of PC, MAC Address
        'Mac Address is optional in first time
        Dim Arrays() As String = Split(strDecKey, "!")
        Dim strField, strValue As String
        Try
            If Arrays(0) Then
                strField = Security.DESEncryptString("IsTrial")
                strValue = Security.DESEncryptString("1")
                clsDatabaseFunctions.LicenseInsert(strField, strValue)
                strField = Security.DESEncryptString("ExpireDate")
                strValue = Security.DESEncryptString(Date.ParseExact(Arrays(1), "d/M/yyyy", Globalization.CultureInfo.InvariantCulture).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture))
                clsDatabaseFunctions.LicenseInsert(strField, strValue)
                Return Register.Trial
            Else
                'update expire date to next expire date
                strField = Security.DESEncryptString("IsTrial")
                strValue = Security.DESEncryptString("0")
                clsDatabaseFunctions.LicenseInsert(strField, strValue)
                strField = Security.DESEncryptString("ExpireDate")
                strValue = Security.DESEncryptString(Date.ParseExact(Arrays(1), "d/M/yyyy", Globalization.CultureInfo.InvariantCulture).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture))
                clsDatabaseFunctions.LicenseInsert(strField, strValue)
                'number of pcs
                strField = Security.DESEncryptString("NumberOfPCs")
                strValue = Security.DESEncryptString(Arrays(2))
                clsDatabaseFunctions.LicenseInsert(strField, strValue)

                Return Register.Registered
            End If
        Catch ex As Exception
            Return Register.Expired
        End Try

    End Function

    'get mac addresses
    Private Function GetMacAddresses(ByRef strMACAddresses As String) As Boolean
        Dim ResultSet As ManagementObjectSearcher = Nothing
        Dim ManagementCollection As ManagementObjectCollection = Nothing
        Dim NetworkAdapter As ManagementObject = Nothing
        Try
            ResultSet = New ManagementObjectSearcher("Select * From Win32_NetworkAdapter")
            ManagementCollection = ResultSet.Get
            For Each NetworkAdapter In ManagementCollection
                If Not NetworkAdapter("MACAddress") Is Nothing Then
                    If String.IsNullOrEmpty(strMACAddresses) Then
                        strMACAddresses = NetworkAdapter("MACAddress").ToString
                    Else
                        strMACAddresses = strMACAddresses & "?" & NetworkAdapter("MACAddress").ToString
                    End If

                End If
            Next
            Return True
        Catch ex As Exception
            GetMacAddresses = False
            strMACAddresses = ex.Message
        Finally
            ResultSet.Dispose()
            ResultSet = Nothing
            NetworkAdapter.Dispose()
            NetworkAdapter = Nothing
        End Try
    End Function

    'create req file with license request
    Private Sub CreateLicenseFile(ByVal strPath As String, ByVal strEncData As String, ByVal IsTrial As Boolean)
        Dim Security As New clsSecurity
        Try
            Dim filepath As String = strPath & "Request Key.lic"
            ' Create or overwrite the file.
            Using SW As IO.StreamWriter = IO.File.CreateText(filepath)
                If IsTrial Then
                    SW.WriteLine("Request License 30 days trial")
                Else
                    SW.WriteLine("Request License - Activation")
                End If
                SW.WriteLine("__________________________________________________")
                SW.WriteLine("")
                SW.WriteLine(strEncData)
                SW.Flush()
                SW.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Public Function RequestLicense(ByVal md As Method, ByVal blnTrial As Boolean, ByVal strCompanyName As String) As Boolean
        Dim Security As New clsSecurity
        Dim strUniqueKey As String = ""
        Dim strValue As String
        'create unique key - comp name, computer name, mac address
        'separated by !
        Dim strExt As String
        Try
            If GetMacAddresses(strUniqueKey) Then
                strValue = strCompanyName & "!" & My.Computer.Name & "!" & strUniqueKey
                If blnTrial Then
                    strExt = Security.DESEncryptString("1" & "!" & strValue)
                    CreateLicenseFile("d:\", strExt, True)
                Else
                    strExt = Security.DESEncryptString("0" & "!" & strValue)

                End If
                Select Case md
                    Case Method.Internet

                    Case Method.Fax

                    Case Method.Email

                End Select
                Return True
            Else
                MsgBox(strUniqueKey)
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Sub SendMail(ByVal strFrom As String, ByVal strTo As String, ByVal strCC As String, ByVal strSubject As String, ByVal strBody As String, ByVal strAttachments As String, ByVal strSMTPServer As String)


    End Sub

#End Region


End Class
