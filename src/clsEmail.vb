Imports System.Net.Mail
Imports System.Net
Imports CyroFen.clsSecurity
Imports System.ServiceProcess
Imports System.Text

Public Class clsEmail

#Region " Private Members "

    Private arlAttachments As ArrayList
    Private strAddressFrom As String = ""
    Private strAddressTo As String = ""
    Private strCC As String = ""
    Private strBCC As String = ""
    Private strSubject As String = ""
    Private strBody As String = ""
    Private strPassword As String = ""
    Private strServer As String = ""
    Private strUser As String = ""
    Private arrAttachments() As String

    Private blnAttachment As Boolean

#End Region

#Region " Constructor "

    ''' <summary>
    ''' ConnectionString holds the message as Key=Value pairs (From, To, CC, BCC, Subject, Body, Server, User,
    ''' Password, the password as DESEncryptString gives it); strAttachments is a ';'-separated list of files.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String, ByVal strAttachments As String)

        MyBase.New()

        Dim builder As New System.Data.Common.DbConnectionStringBuilder
        builder.ConnectionString = ConnectionString
        strAddressFrom = Part(builder, "From")
        strAddressTo = Part(builder, "To")
        strCC = Part(builder, "CC")
        strBCC = Part(builder, "BCC")
        strSubject = Part(builder, "Subject")
        strBody = Part(builder, "Body")
        strServer = Part(builder, "Server")
        strUser = Part(builder, "User")
        strPassword = Part(builder, "Password")
        blnAttachment = Not String.IsNullOrEmpty(strAttachments)
        If blnAttachment Then arrAttachments = strAttachments.Split(";"c)

    End Sub

    Private Shared Function Part(ByVal builder As System.Data.Common.DbConnectionStringBuilder, ByVal strKey As String) As String
        If builder.ContainsKey(strKey) Then Return CStr(builder(strKey))
        Return ""
    End Function

#End Region

#Region " Enumerators "

    Public Enum Error_codes
        No_Error
        No_Service_Installed
        Cant_Start_Service
        No_Email_Address
        Error_Sending_Email
    End Enum

#End Region

#Region " Functions "

    ''' <summary>
    ''' The SMTP service check runs before the recipient check, so a missing service is reported
    ''' even when no address is set.
    ''' </summary>
    Public Function SendEmail() As clsEmail.Error_codes

        Dim b As New Text.StringBuilder
        Dim objSecurity As New clsSecurity
        Dim Status As Error_codes
        Dim index As Long

        'First, check to see if the SMTP service is installed and running 
        Status = CheckSMTPService()

        'If an error status was returned, exit
        If Status <> Error_codes.No_Error Then
            Return Status
        End If

        b.Append(strBody)
        b.Append(vbCrLf)

        'If no email address entered, exit
        If String.IsNullOrEmpty(strAddressTo) Then
            Status = Error_codes.No_Email_Address
            Return Status
        End If

        'Create a mail message object

        'addressFrom = computer's address from which the message is being sent
        'addressTo =  target computer's address

        Dim m As New MailMessage(Trim(strAddressFrom), Trim(strAddressTo))

        With m

            'Add the carbon copy'ed email address(es)
            If Not String.IsNullOrEmpty(strCC) Then
                ' CC and BCC each take one address; the whole trimmed string is parsed as a single
                ' MailAddress.
                .CC.Add(New MailAddress(Trim(strCC)))
            End If

            'Add the Bcc'ed email address(es)
            If Not String.IsNullOrEmpty(strBCC) Then
                .Bcc.Add(New MailAddress(Trim(strBCC)))
            End If

            'Add the subject and body of the message
            .Subject = Trim(strSubject)
            .Body = b.ToString()

            'Add any attachments
            If blnAttachment Then
                arlAttachments = New ArrayList()

                If Not IsNothing(arrAttachments) Then

                    For index = 0 To arrAttachments.Length - 1
                        arlAttachments.Add(New Attachment(arrAttachments(index)))
                    Next

                End If

                Dim mailAttachment As Attachment

                If Not IsNothing(arlAttachments) Then

                    For Each mailAttachment In arlAttachments
                        .Attachments.Add(mailAttachment)
                    Next

                End If

            End If

        End With

        'Send the email
        Try
            Dim client As New SmtpClient(strServer)

            'Decrypt password for sending email
            strPassword = objSecurity.DESDecryptString(strPassword)

            'Set the authentication credentials
            Dim credentials As New System.Net.NetworkCredential(strUser, strPassword)
            client.Credentials = credentials

            client.Send(m)

            'Successfully sent email
            Status = Error_codes.No_Error

        Catch ex As Exception

            'Error sending email
            Status = Error_codes.Error_Sending_Email

        End Try

        Return Status
    End Function

    ''' <summary>
    ''' Looks for a service named smtpsvc, compared case-insensitively.
    ''' </summary>
    Private Function CheckSMTPService() As clsEmail.Error_codes

        Dim service As ServiceController
        Dim Services As ServiceController()
        Dim blnFound As Boolean

        Services = ServiceController.GetServices()
        service = Nothing
        blnFound = False
        Dim strMessage As String = ""

        For Each service In Services

            If service.ServiceName.ToLower = "smtpsvc" Then
                'The smtp service is installed on the computer,
                'Check to see if it is stopped or started
                blnFound = True
                ' Exit For leaves service pointing at the matching controller, which the status
                ' check below uses.
                Exit For
            End If

        Next

        If blnFound = False Then
            'Smtp service not installed on this computer
            Return Error_codes.No_Service_Installed

        Else

            'Service is installed, but check to see if it is running
            If service.Status <> System.ServiceProcess.ServiceControllerStatus.Running Then
                Try
                    'Smtp service is not running, try to start it
                    service.Start()
                    ' No_Error is returned once Start is issued, without waiting for the service
                    ' to reach Running.
                    Return Error_codes.No_Error
                Catch
                    'Smtp service is not running, and I can't start it
                    Return Error_codes.Cant_Start_Service
                End Try
            End If

        End If

    End Function
#End Region

End Class
