Imports System.Management
Imports System.IO
Imports System.Net.Mail
Imports System.IO.Ports
Imports System.Data.OleDb
Imports ValtatiaQuote

''' <summary>
''' Licence state is kept as database rows whose field and value columns are both DES-encrypted
''' strings, read and written through clsDatabaseFunctions. A machine is identified by its network
''' adapter MAC addresses.
''' </summary>
Public Class clsLicensing
    Private strLicensingCode As String
    Private strPCInstalled As String
    Private strPCLisence As String

    ''' <summary>
    ''' The same input always encrypts to the same Base64 text, because clsSecurity uses a fixed key
    ''' and IV. That is why encrypted names built here and in the methods below can be matched
    ''' against stored rows.
    ''' </summary>
    Sub New()
        Dim clsS As New clsSecurity
        strLicensingCode = clsS.DESEncryptString("Licensing Code")
        strPCInstalled = clsS.DESEncryptString("PC Installed")
        strPCLisence = clsS.DESEncryptString("PC Lisence")
    End Sub


    ''' <summary>
    ''' Returns the decrypted fourth line of the file and skips the first three header lines. If the
    ''' file cannot be opened or read, the result is an empty string.
    ''' </summary>
    Private Function ReadKeyFile(ByVal strFile As String) As String
        Dim clsS As New clsSecurity
        Dim strRead As String
        Dim strData As String
        Dim strDecrypted As String

        Try
            ' This matches the layout CreateLicenseFile writes: a title, a rule, a blank line,
            ' then the encrypted payload on the fourth line.
            Using sr As StreamReader = File.OpenText(strFile)
                strRead = sr.ReadLine()
                strRead = sr.ReadLine()
                strRead = sr.ReadLine()
                strData = sr.ReadLine()
                sr.Close()
            End Using

            strDecrypted = clsS.DESDecryptString(strData)
        Catch ex As Exception
            strDecrypted = ""
        End Try
        Return strDecrypted

    End Function

    ''' <summary>
    ''' Reads a request file produced by RequestLicense and writes an activation key file to D:\ for
    ''' it. The path passed in is returned unchanged, and any failure goes to ExceptionHandler.
    ''' </summary>
    Public Function ValidateLicenseKey(ByVal strFile As String) As String
        Dim clsS As New clsSecurity
        Dim data() As String
        Dim strKey As String
        Dim strDecrypted As String

        Try
            strDecrypted = ReadKeyFile(strFile)
            data = Split(strDecrypted, "!")
            ' Field 0 is the "1" or "0" trial flag RequestLicense put in front of the machine
            ' data. An empty or unreadable file leaves data(0) empty, CBool throws and the catch
            ' handles it.
            If CBool(data(0)) = True Then
                ' The plaintext is "0!" plus an expiry date 50 years ahead plus "!3".
                ' CheckActivationKey reads these as not-trial, ExpireDate and NumberOfPCs = 3.
                ' Format and the later CDate both follow the current culture's date separator.
                strKey = clsS.DESEncryptString("0!" + Format(Now.AddYears(50), "dd/MM/yyyy") + "!3")
                CreateSerLicenseFile("D:\", strKey, True)
            Else
                strKey = clsS.DESEncryptString("0!" + Format(Now.AddYears(50), "dd/MM/yyyy"))
                CreateSerLicenseFile("D:\", strKey, True)
            End If
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return strFile

    End Function

    ''' <summary>
    ''' Only the first 24 characters of strKey are written, in four tab-separated groups of 6; Mid
    ''' past the end yields shorter or empty text. Both plaintexts from ValidateLicenseKey are under
    ''' 16 bytes, so they encrypt to 16 bytes and 24 Base64 characters, which fills all four groups
    ''' exactly.
    ''' </summary>
    Private Sub CreateSerLicenseFile(ByVal strPath As String, ByVal strKey As String, ByVal IsTrial As Boolean)
        Dim clsS As New clsSecurity
        Dim str As String

        Try
            ' strPath must end with a separator, because the file name is appended directly.
            ' File.CreateText overwrites any existing file, and errors are swallowed.
            Dim mFile As String = strPath & "Activate Key.lic"

            Using writer As StreamWriter = File.CreateText(mFile)
                If IsTrial Then writer.WriteLine("Activate Key - for 30 days trial") Else writer.WriteLine("Activate Key - Activation")
                writer.WriteLine("__________________________________________________")
                writer.WriteLine("")
                writer.WriteLine("Code")
                writer.WriteLine("")
                writer.Write(vbTab)
                writer.Write(Mid(strKey, 1, 6))
                writer.Write(vbTab)
                writer.Write(Mid(strKey, 7, 6))
                writer.Write(vbTab)
                writer.Write(Mid(strKey, 13, 6))
                writer.Write(vbTab)
                writer.Write(Mid(strKey, 19, 6))
                writer.WriteLine("")

                writer.Flush()
                writer.Close()
            End Using

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each address from GetMacAddresses is encrypted on its own and looked up as a value with an
    ''' empty field name. The result is True on the first address that returns a row, and False if
    ''' none do or an error occurs.
    ''' </summary>
    Private Function CheckMacAddresses() As Boolean
        Dim clsS As New clsSecurity
        Dim strList As String = ""
        Dim data() As String
        Dim ds As DataSet
        Dim i As Integer
        CheckMacAddresses = False

        Try
            If GetMacAddresses(strList) Then
                data = Split(strList, "?")
                For i = 0 To data.Length - 1
                    ds = clsDatabaseFunctions.LicenseGetDataset("", clsS.DESEncryptString(data(i)))
                    If ds.Tables(0).Rows.Count > 0 Then
                        CheckMacAddresses = True
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            CheckMacAddresses = False
        End Try
    End Function

    ''' <summary>
    ''' Outcomes reported by CheckIfRegistered, CheckNumberOfPCs and CheckActivationKey.
    ''' </summary>
    Public Enum Register
        Trial
        Registered
        NotRegistered
        Expired
        Requested
        ExceedLimit
    End Enum

    Public Enum Method
        Internet
        Fax
        Email
    End Enum

#Region "Check"
#Region "Number of PCs Licensing"

    ''' <summary>
    ''' Scans every licence row, decrypting column 0 as the field name and column 1 as the value.
    ''' With no rows the result is NotRegistered, and a "Request 30 days" row returns Requested at
    ''' once. Otherwise IsTrial and ExpireDate decide the outcome, and a non-trial licence also
    ''' needs a MAC match. intDaysRemain is set only when days remain.
    ''' </summary>
    Public Function CheckIfRegistered(Optional ByRef intDaysRemain As Integer = 0) As Register

        Dim clsS As New clsSecurity
        Dim oDS As New xLicensesDataSet
        Dim oDA As New xLicensesDataAdapter
        Dim i As Integer
        Dim strData As String
        Dim strField As String
        Dim strValue As String
        Dim dblFree As String
        Dim intDaysDiff As Integer
        Dim blnIsTrial As Boolean

        oDA.Fill(oDS)
        If oDS.Tables(0).Rows.Count < 1 Then
            Return Register.NotRegistered
        End If

        For i = 0 To oDS.Tables(0).Rows.Count - 1

            strData = oDS.Tables(0).Rows(i)(0)
            strField = clsS.DESDecryptString(strData)

            strData = oDS.Tables(0).Rows(i)(1)
            strValue = clsS.DESDecryptString(strData)

            ' If a field appears in several rows, the last one read wins, because each match
            ' overwrites the earlier value.
            Select Case strField
                Case "Company"
                Case "Request 30 days"
                    Return Register.Requested
                Case "IsTrial"
                    If CBool(strValue) Then blnIsTrial = True Else blnIsTrial = False
                Case "ExpireDate"
                    ' This stays positive only while the stored date lies ahead of now. With no
                    ' ExpireDate row it stays 0, so the licence counts as Expired.
                    intDaysDiff = DateDiff(DateInterval.Day, Now(), CDate(strValue))
            End Select
        Next

        If blnIsTrial Then
            If intDaysDiff > 0 Then
                intDaysRemain = intDaysDiff
                Return Register.Trial
            Else
                Return Register.Expired
            End If
        Else
            If intDaysDiff > 0 Then
                intDaysRemain = intDaysDiff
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

    ''' <summary>
    ''' Claims one of the NumberOfPCs slots, named MAC1 to MACn, for this machine. k starts at n and
    ''' drops once per existing slot, and reaching 0 means every slot is taken, giving ExceedLimit.
    ''' Example: with n = 3 and rows MAC1 and MAC2 present, k ends at 1, so this machine's addresses
    ''' go into MAC3. Slots are assumed to be filled from MAC1 upward without gaps. Without exactly
    ''' one NumberOfPCs row the result is ExceedLimit.
    ''' </summary>
    Public Function CheckNumberOfPCs() As Register
        Dim clsS As New clsSecurity
        Dim intNumOfPC As Integer
        Dim ds As DataSet
        Dim i As Integer
        Dim strKeyField As String
        Dim strKeyValue As String
        Dim strList As String = ""
        Dim strMacAdds As String = ""
        Dim data() As String

        strKeyField = clsS.DESEncryptString("NumberOfPCs")
        ds = clsDatabaseFunctions.LicenseGetDataset(strKeyField, "")
        If ds.Tables(0).Rows.Count = 1 Then
            Try
                intNumOfPC = CInt(clsS.DESDecryptString(ds.Tables(0).Rows(0)(1)))

                Dim k As Integer
                k = intNumOfPC
                Dim ds1 As DataSet
                For i = 1 To intNumOfPC
                    strKeyField = clsS.DESEncryptString("MAC" & i)
                    ds1 = clsDatabaseFunctions.LicenseGetDataset(strKeyField, "")
                    If ds1.Tables(0).Rows.Count = 1 Then
                        k = k - 1
                        If k = 0 Then
                            CheckNumberOfPCs = Register.ExceedLimit
                            Exit For
                        End If
                    End If
                Next

                If k > 0 Then
                    CheckNumberOfPCs = Register.Registered
                    ' Insert Mac Address
                    strKeyField = clsS.DESEncryptString("MAC" & intNumOfPC + 1 - k)
                    ' If the addresses cannot be read, the result is still Registered but no slot
                    ' row is written.
                    If GetMacAddresses(strMacAdds) Then
                        data = Split(strMacAdds, "?")
                        For i = 0 To data.Length - 1
                            If String.IsNullOrEmpty(strList) Then
                                strList = clsS.DESEncryptString((data(i)))
                            Else
                                ' Each address is encrypted separately and the Base64 pieces are
                                ' joined with no separator.
                                strList = strList & clsS.DESEncryptString((data(i)))
                            End If
                        Next
                        clsDatabaseFunctions.LicenseInsert(strKeyField, strList)
                    End If
                End If
            Catch ex As Exception
                CheckNumberOfPCs = Register.ExceedLimit
            End Try
        Else
            CheckNumberOfPCs = Register.ExceedLimit
        End If
    End Function

    ''' <summary>
    ''' Decrypts a key of the form flag!date or flag!date!count and stores IsTrial, ExpireDate and,
    ''' for full licences, NumberOfPCs. Those rows are what CheckIfRegistered and CheckNumberOfPCs
    ''' read back. A missing field or a bad flag throws and returns Expired.
    ''' </summary>
    Public Function CheckActivationKey(ByVal strEncKey As String) As Register
        Dim clsS As New clsSecurity
        Dim strKeyField As String
        Dim strKeyValue As String
        Dim strDec As String
        Dim data() As String

        strDec = clsS.DESDecryptString((strEncKey))
        data = Split(strDec, "!")
        Try
            If CBool(data(0)) Then
                strKeyField = clsS.DESEncryptString("IsTrial")
                ' IsTrial is stored as "1" or "0" so that CBool in CheckIfRegistered can read it
                ' back.
                strKeyValue = clsS.DESEncryptString("1")
                clsDatabaseFunctions.LicenseInsert(strKeyField, strKeyValue)
                strKeyField = clsS.DESEncryptString("ExpireDate")
                ' The date goes through CDate and is formatted again, so it is stored in the same
                ' pattern CheckIfRegistered later parses.
                strKeyValue = clsS.DESEncryptString(Format(CDate(data(1)), "dd/MM/yyyy"))
                clsDatabaseFunctions.LicenseInsert(strKeyField, strKeyValue)

                Return Register.Trial
            Else
                strKeyField = clsS.DESEncryptString("IsTrial")
                strKeyValue = clsS.DESEncryptString("0")
                clsDatabaseFunctions.LicenseInsert(strKeyField, strKeyValue)
                strKeyField = clsS.DESEncryptString("ExpireDate")
                strKeyValue = clsS.DESEncryptString(Format(CDate(data(1)), "dd/MM/yyyy"))
                clsDatabaseFunctions.LicenseInsert(strKeyField, strKeyValue)
                strKeyField = clsS.DESEncryptString("NumberOfPCs")
                strKeyValue = clsS.DESEncryptString((data(2)))
                clsDatabaseFunctions.LicenseInsert(strKeyField, strKeyValue)


            End If

            Return Register.Registered
        Catch ex As Exception
            Return Register.Expired
        End Try

    End Function

#End Region

#End Region

    ''' <summary>
    ''' Lists every WMI Win32_NetworkAdapter that has a MACAddress and joins the addresses with "?",
    ''' the separator the other methods split on. New text is appended to whatever strMACAddresses
    ''' already holds, so callers pass an empty string. On error the result is False and the string
    ''' is replaced by the exception message.
    ''' </summary>
    Private Function GetMacAddresses(ByRef strMACAddresses As String) As Boolean
        Dim qcInfo As ManagementObjectSearcher = Nothing
        Dim INFO As ManagementObjectCollection = Nothing
        Dim K As ManagementObject = Nothing

        Try
            qcInfo = New ManagementObjectSearcher("Select * From Win32_NetworkAdapter")
            INFO = qcInfo.Get()

            For Each K In INFO
                If Not K("MACAddress") Is Nothing Then
                    If String.IsNullOrEmpty(strMACAddresses) Then
                        strMACAddresses = K("MACAddress").ToString
                    Else
                        strMACAddresses = strMACAddresses & "?" & K("MACAddress").ToString
                    End If
                End If
            Next

            GetMacAddresses = True
        Catch ec As Exception
            GetMacAddresses = False
            strMACAddresses = ec.Message
        Finally
            qcInfo.Dispose()
            qcInfo = Nothing
            K.Dispose()
            K = Nothing
        End Try
    End Function

#Region "Request License"

    ''' <summary>
    ''' Writes the request as a title, a rule, a blank line and then the payload on the fourth line,
    ''' the line ReadKeyFile decrypts. File errors are swallowed.
    ''' </summary>
    Private Sub CreateLicenseFile(ByVal strPath As String, ByVal strEncData As String, ByVal IsTrial As Boolean)
        Dim clsS As New clsSecurity
        Dim str As String

        Try
            Dim mFile As String = strPath & "Request Key.lic"

            Using writer As StreamWriter = File.CreateText(mFile)
                If IsTrial Then writer.WriteLine("Request License 30 days trial") Else writer.WriteLine("Request License - Activation")
                writer.WriteLine("__________________________________________________")
                writer.WriteLine("")
                writer.WriteLine(strEncData)

                writer.Flush()
                writer.Close()
            End Using

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Encrypts "1!" for a trial or "0!" for a full licence, followed by
    ''' company!computer!mac1?mac2. Field 0 is the flag ValidateLicenseKey tests. A "!" in the
    ''' company name would shift the later fields.
    ''' </summary>
    Public Function RequestLicense(ByVal md As Method, ByVal blnTrial As Boolean, ByVal strCompanyName As String) As Boolean
        Dim clsS As New clsSecurity
        Dim strMachineInfo As String
        Dim strEncData As String

        Dim strMacAdds As String = ""

        Try

            ' The message box shows the exception text that GetMacAddresses left in strMacAdds.
            If Not GetMacAddresses(strMacAdds) Then
                MsgBox(strMacAdds)
                Return False
            End If

            strMachineInfo = strCompanyName & "!" & My.Computer.Name & "!" & strMacAdds

            If blnTrial Then
                strEncData = clsS.DESEncryptString("1!" & strMachineInfo)
                ' Only the trial branch writes a request file, and it always goes to d:\.
                CreateLicenseFile("d:\", strEncData, True)
                Select Case md
                    Case Method.Internet

                    Case Method.Fax
                    Case Method.Email
                End Select
            Else

                strEncData = clsS.DESEncryptString("0!" & strMachineInfo)

                Select Case md
                    Case Method.Internet
                    Case Method.Fax
                    Case Method.Email
                End Select
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "Send email"
    Public Shared Sub SendMail(ByVal strFrom As String, ByVal strTo As String, ByVal strCC As String, ByVal strSubject As String, ByVal strBody As String, ByVal strAttachments As String, ByVal strSMTPServer As String)

    End Sub
#End Region

End Class
