Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Imports System.Management
Imports System.Data.SqlClient

''' <summary>
''' Encrypts and decrypts strings with DES under a key and IV fixed in the constructor, and with RSA
''' under a key pair kept in a named key container.
''' </summary>
Public Class clsSecurity
    Private mCSP As SymmetricAlgorithm
    Private ByteConverter As New ASCIIEncoding()
    Private mCSPKey As Byte()
    Private mCSPIV As Byte()

    ''' <summary>
    ''' The key and IV are each eight ASCII bytes, DES's key and block size. Every instance gets the
    ''' same values, so any instance can decrypt what another encrypted.
    ''' </summary>
    Sub New()

        'crypto stuff

        mCSPKey = ByteConverter.GetBytes("DESKEY00")
        mCSPIV = ByteConverter.GetBytes("DESIV000")

    End Sub

    ''' <summary>
    ''' UTF-8 bytes are DES-encrypted with the provider's default mode and padding and returned as
    ''' Base64. Example: 12 input bytes pad to 16 cipher bytes, which become 24 Base64 characters.
    ''' On error the result is an empty string.
    ''' </summary>
    Public Function DESEncryptString(ByVal strData As String) As String
        Dim encryptedByte() As Byte
        Dim writer As CryptoStream
        Dim strEncrypt As String = ""
        Dim decryptor As ICryptoTransform

        Try
            mCSP = SetEnc() ' use this one
            mCSP.Key = mCSPKey
            mCSP.IV = mCSPIV
            decryptor = mCSP.CreateEncryptor(mCSP.Key, mCSP.IV)
            encryptedByte = System.Text.Encoding.UTF8.GetBytes(strData)
            Dim ms As New MemoryStream()

            writer = New CryptoStream(ms, decryptor, CryptoStreamMode.Write)

            writer.Write(encryptedByte, 0, encryptedByte.Length)

            ' Without this call the padded last block would never reach the MemoryStream.
            writer.FlushFinalBlock()
            writer.Close()

            ' MemoryStream.ToArray still works after the CryptoStream has closed it.
            strEncrypt = Convert.ToBase64String(ms.ToArray())

        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return strEncrypt

    End Function

    ''' <summary>
    ''' Reverses DESEncryptString. Text that is not Base64, or that was not encrypted with this key
    ''' and IV, throws inside the Try and returns an empty string.
    ''' </summary>
    Public Function DESDecryptString(ByVal strData As String) As String
        Dim decryptedByte() As Byte
        Dim writer As CryptoStream

        Dim encryptor As ICryptoTransform
        Dim strDecrypt As String = ""

        Try
            mCSP = SetEnc()
            mCSP.Key = mCSPKey
            mCSP.IV = mCSPIV
            encryptor = mCSP.CreateDecryptor(mCSP.Key, mCSP.IV)
            decryptedByte = Convert.FromBase64String(strData)
            Dim ms As New MemoryStream()
            writer = New CryptoStream(ms, encryptor, CryptoStreamMode.Write)
            writer.Write(decryptedByte, 0, decryptedByte.Length)
            writer.FlushFinalBlock()
            writer.Close()
            strDecrypt = System.Text.Encoding.UTF8.GetString(ms.ToArray())
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

        Return strDecrypt

    End Function

    ''' <summary>
    ''' DESEncryptString and DESDecryptString call this without an argument, so they use DES rather
    ''' than TripleDES.
    ''' </summary>
    Private Function SetEnc(Optional ByVal blnTripleDES As Boolean = False) As SymmetricAlgorithm
        Try
            If Not blnTripleDES Then
                Dim DES As DESCryptoServiceProvider = New DESCryptoServiceProvider
                SetEnc = DES
            Else
                Dim tDES As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider
                SetEnc = tDES
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
            SetEnc = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Encrypts ASCII bytes with the container's public key using PKCS#1 v1.5 padding, since fOAEP
    ''' is False, and returns Base64.
    ''' </summary>
    Public Function RSAEncrypt(ByVal strData As String) As String
        Dim byteData() As Byte
        Dim byteEncrypt() As Byte
        Dim byteSignature() As Byte
        Dim ascii As ASCIIEncoding
        Dim Key As String
        Dim Key2 As String

        Try
            ascii = New ASCIIEncoding

            byteData = ascii.GetBytes(strData)

            Dim m_RSA As RSACryptoServiceProvider = GetRSA()

            byteEncrypt = m_RSA.Encrypt(byteData, False)

            Key = Convert.ToBase64String(byteEncrypt)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return Key
    End Function

    Public Function RSADecrypt(ByVal strData As String) As String
        Dim byteData() As Byte
        Dim byteDecrypt() As Byte
        Dim byteSignature() As Byte
        Dim ascii As ASCIIEncoding
        Dim Key As String
        Dim Key2 As String

        Try
            ascii = New ASCIIEncoding

            byteData = Convert.FromBase64String(strData)

            Dim m_RSA As RSACryptoServiceProvider = GetRSA()

            byteDecrypt = m_RSA.Decrypt(byteData, False)

            Key = ascii.GetString(byteDecrypt)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return Key
    End Function

    ''' <summary>
    ''' Opening the same container name makes the CSP reuse its stored key pair for that user and
    ''' machine, so RSADecrypt can reverse RSAEncrypt across calls.
    ''' </summary>
    Friend Shared Function GetRSA() As RSACryptoServiceProvider
        Dim cspParams As New CspParameters
        cspParams.KeyContainerName = "clsSecurity"
        Return New RSACryptoServiceProvider(cspParams)
    End Function

End Class
