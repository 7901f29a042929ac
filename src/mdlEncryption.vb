Imports System.Security.Cryptography
Imports System.Text

Module mdlEncryption

   ''' <summary>
   ''' Replaced by a new provider on each encrypt or decrypt call, so no state carries over between
   ''' calls.
   ''' </summary>
   Private mCSP As SymmetricAlgorithm
   Dim ByteConverter As New ASCIIEncoding
   ''' <summary>
   ''' DES needs an 8-byte key and IV; arrays of another length make the Key or IV assignment throw,
   ''' and the swallowed exception yields an empty result.
   ''' </summary>
   Dim mCSPKey As Byte() = ByteConverter.GetBytes("YOUR_KEY")
   Dim mCSPIV As Byte() = ByteConverter.GetBytes("YOUR_IV_")

   Public Function DESEncryptString(ByVal strData As String) As String

      DESEncryptString = ""
      Try
         Dim buffer() As Byte
         Dim ms As System.IO.MemoryStream
         Dim cs As CryptoStream
         Dim cryptofeed As ICryptoTransform

         ' False selects single DES; SetEnc returns TripleDES only for True.
         mCSP = SetEnc(False)
         mCSP.Key = mCSPKey
         mCSP.IV = mCSPIV

         cryptofeed = mCSP.CreateEncryptor(mCSP.Key, mCSP.IV)

         ' Text is encoded as UTF-8 and the ciphertext returned as Base64, the form
         ' DESDecryptString expects.
         buffer = System.Text.Encoding.UTF8.GetBytes(strData)
         ms = New System.IO.MemoryStream
         cs = New CryptoStream(ms, cryptofeed, CryptoStreamMode.Write)
         cs.Write(buffer, 0, buffer.Length)
         ' FlushFinalBlock writes the padded last block, which decryption needs.
         cs.FlushFinalBlock()
         cs.Close()
         DESEncryptString = System.Convert.ToBase64String(ms.ToArray)
      Catch ex As Exception
      End Try

   End Function

   Public Function DESDecryptString(ByVal strData As String) As String

      DESDecryptString = ""
      Try
         Dim buffer() As Byte
         Dim ms As System.IO.MemoryStream
         Dim cs As CryptoStream
         Dim cryptofeed As ICryptoTransform

         mCSP = SetEnc(False)
         mCSP.Key = mCSPKey
         mCSP.IV = mCSPIV

         cryptofeed = mCSP.CreateDecryptor(mCSP.Key, mCSP.IV)


         ' Invalid Base64 or a wrong key makes decryption throw, and the result is then an empty
         ' string.
         buffer = System.Convert.FromBase64String(strData)
         ms = New System.IO.MemoryStream
         cs = New CryptoStream(ms, cryptofeed, CryptoStreamMode.Write)

         cs.Write(buffer, 0, buffer.Length)
         cs.FlushFinalBlock()
         cs.Close()

         DESDecryptString = System.Text.Encoding.UTF8.GetString(ms.ToArray)
      Catch ex As Exception
      End Try

   End Function

   Private Function SetEnc(ByVal blnTripleDES As Boolean) As SymmetricAlgorithm

      Try
         If blnTripleDES = False Then
            Return New DESCryptoServiceProvider
         Else
            Return New TripleDESCryptoServiceProvider
         End If
      Catch ex As Exception
         Return New DESCryptoServiceProvider
      End Try

   End Function

   Public Function RSAEncrypt(ByVal strData As String) As String

      Try

         Dim asciiConverter As New System.Text.ASCIIEncoding
         ' ASCII, unlike the DES path, turns characters outside ASCII into question marks, so they
         ' do not survive the round trip.
         Dim RSAdata1 As Byte() = asciiConverter.GetBytes(strData)
         Dim RSAoutput1 As Byte()
         Dim RSAobj1 As System.Security.Cryptography.RSACryptoServiceProvider
         RSAobj1 = clsSecurity.GetRSA()
         ' False selects PKCS#1 v1.5 padding rather than OAEP; RSADecrypt must use the same
         ' setting and the same key from clsSecurity.GetRSA.
         RSAoutput1 = RSAobj1.Encrypt(RSAdata1, False)

         Return Convert.ToBase64String(RSAoutput1)

      Catch ex As Exception
      End Try

      Return strData

   End Function

   Public Function RSADecrypt(ByVal strData As String) As String

      Try

         Dim asciiConverter As New System.Text.ASCIIEncoding
         Dim RSAdata1 As Byte() = Convert.FromBase64String(strData)
         Dim RSAoutput1 As Byte()
         Dim RSAobj1 As System.Security.Cryptography.RSACryptoServiceProvider
         RSAobj1 = clsSecurity.GetRSA()
         ' Decrypt:
         RSAoutput1 = RSAobj1.Decrypt(RSAdata1, False)

         Return asciiConverter.GetString(RSAoutput1)

      Catch ex As Exception
      End Try

      Return strData

   End Function

End Module
