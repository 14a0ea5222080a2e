Imports System.Text
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography

Public Class clsSecurity
    Private mCSP As SymmetricAlgorithm
    ''' <summary>This is just our object we use for ByteConverter.  Not really needed.</summary>
    Private ByteConverter As New ASCIIEncoding()
    ''' <summary>The DES encryption key.  For this to work on your code,
    ''' change this value.  It must equal 8 bytes.</summary>
    Private mCSPKey As Byte() = ByteConverter.GetBytes("KEYPLACE")
    ''' <summary>The initialization vector is required for DES encryption.
    ''' It is used to randomize the encrypted data.</summary>
    Private mCSPIV As Byte() = ByteConverter.GetBytes("IVPLACE0")
    ''' <summary>One key pair for this object, made at its first RSA call, so RSADecrypt reads what RSAEncrypt wrote.</summary>
    Private mRSA As RSACryptoServiceProvider
#Region "Symmetric"
    ''' <summary>This function uses the Cryptography API to encrypt plain text
    ''' using a symmetric key algorithm.  In this case, we use the DES
    ''' provider.</summary>
    ''' <param name="strData">A plaintext string.</param>
    ''' <returns>A base64 encrypted string.</returns>
    Public Function DESEncryptString(ByVal strData As String) As String
        Dim strEncryptedData As String = ""
        Try
            'create an instance of DES
            mCSP = SetEnc(False)              'turn: false = DES, true = triple DES
            mCSP.Key = mCSPKey              'assign it to the key property
            mCSP.IV = mCSPIV                'assign vector

            Dim cryptTransform As ICryptoTransform = mCSP.CreateEncryptor(mCSP.Key, mCSP.IV)
            'dimension the input buffer
            Dim inBuffer() As Byte
            ' But, convert our string to a byte array first
            inBuffer = System.Text.Encoding.UTF8.GetBytes(strData)
            'allocate the output buffer
            Dim ms As New System.IO.MemoryStream()        'do the encryption
            Dim cryptStream As New CryptoStream(ms, cryptTransform, CryptoStreamMode.Write)
            cryptStream.Write(inBuffer, 0, inBuffer.Length)
            cryptStream.FlushFinalBlock()
            cryptStream.Close()                'convert return back to base64
            strEncryptedData = Convert.ToBase64String(ms.ToArray())
        Catch ex As Exception
            LogError("clsSecurity:DESEncryptString" & vbCrLf & _
                     "Exception Number: " & Err.Number.ToString & vbCrLf & _
                     "Exception Information :" & ex.ToString())
        End Try
        Return strEncryptedData
    End Function
    ''' <summary>This function uses the Cryptography API to decrypt an encrypted string
    ''' using a symmetric key algorithm.  In this case, we use the DES provider.</summary>
    ''' <param name="strData">A base64 encrypted string.</param>
    ''' <returns>A plaintext string.</returns>
    Public Function DESDecryptString(ByVal strData As String) As String
        Dim strDecryptedData As String = ""
        Try
            'create an instance of DES
            mCSP = SetEnc(False)                    'turn: false = DES, true = triple DES
            mCSP.Key = mCSPKey                               'assign it to the key property
            mCSP.IV = mCSPIV                        'assign vector

            Dim cryptTransform As ICryptoTransform = mCSP.CreateDecryptor(mCSP.Key, mCSP.IV)

            'we expect the input to be base64 encoded
            Dim input() As Byte = Convert.FromBase64String(strData)

            'allocate the output buffer
            Dim ms As New System.IO.MemoryStream()

            'decrypt it
            Dim cryptStream As New CryptoStream(ms, cryptTransform, CryptoStreamMode.Write)
            cryptStream.Write(input, 0, input.Length)
            cryptStream.FlushFinalBlock()
            cryptStream.Close()

            strDecryptedData = System.Text.Encoding.UTF8.GetString(ms.ToArray())
        Catch ex As Exception
            LogError("clsSecurity:DESDecryptString" & vbCrLf & _
                     "Exception Number: " & Err.Number.ToString & vbCrLf & _
                     "Exception Information :" & ex.ToString())
        End Try
        Return strDecryptedData
    End Function
#End Region

    Private Function SetEnc(ByVal blnTripleDES As Boolean) As SymmetricAlgorithm
        Try
            If Not blnTripleDES Then
                Return New System.Security.Cryptography.DESCryptoServiceProvider
            Else
                Return New System.Security.Cryptography.TripleDESCryptoServiceProvider
            End If
        Catch ex As Exception
            LogError("clsSecurity:SetEnc" & vbCrLf & _
                     "Exception Number: " & Err.Number.ToString & vbCrLf & _
                     "Exception Information :" & ex.ToString())
            Return New System.Security.Cryptography.DESCryptoServiceProvider
        End Try
    End Function

#Region "Asymmetric"
    Public Function RSAEncrypt(ByVal strData As String) As String
        Dim strResult As String = ""
        Try
            Dim myEncoder As New System.Text.ASCIIEncoding
            Dim encryptThis() As Byte = myEncoder.GetBytes(strData)

            Dim encryptData() As Byte

            ' first create the asymmetric algorithm
            If mRSA Is Nothing Then mRSA = New RSACryptoServiceProvider
            Dim RSA As RSACryptoServiceProvider = mRSA
            ' encrypt our string
            encryptData = RSA.Encrypt(encryptThis, False)

            strResult = Convert.ToBase64String(encryptData)
        Catch ex As Exception
            LogError("clsSecurity:RSAEncrypt" & vbCrLf & _
                     "Exception Number: " & Err.Number.ToString & vbCrLf & _
                     "Exception Information :" & ex.ToString())
        End Try
        Return strResult
    End Function

    Public Function RSADecrypt(ByVal strData As String) As String
        Dim strResult As String = ""
        Try
            Dim myEncoder As New System.Text.ASCIIEncoding
            Dim DecryptThis() As Byte = Convert.FromBase64String(strData)

            Dim decryptData() As Byte

            ' first create the asymmetric algorithm
            If mRSA Is Nothing Then mRSA = New RSACryptoServiceProvider
            Dim RSA As RSACryptoServiceProvider = mRSA

            ' decrypt our string
            decryptData = RSA.Decrypt(DecryptThis, False)
            strResult = myEncoder.GetString(decryptData)
        Catch ex As Exception
            LogError("clsSecurity:RSADecrypt" & vbCrLf & _
                     "Exception Number: " & Err.Number.ToString & vbCrLf & _
                     "Exception Information :" & ex.ToString())
        End Try
        Return strResult
    End Function
#End Region

End Class
