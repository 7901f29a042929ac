Imports System.Reflection
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
Imports System.Data.SqlClient

Module mdlConfig

   ''' <summary>
   ''' Copies a backed-up .config from LocalApplicationData\folder over the one beside the
   ''' executable and reads its connection string. The result is True only if that string is
   ''' non-empty and a connection opens, and in that case it becomes g_strConnectionString.
   ''' </summary>
   Public Function RestoreConfig(ByVal strApplicationFolderName As String) As Boolean

      RestoreConfig = True
      Dim strSourceLocation As String = "" : Dim strDestinationLocation As String = ""

      Try
         ' Get config location and get from there
         strSourceLocation = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & _
                                "\" & strApplicationFolderName & "\" & Path.GetFileName(Assembly.GetExecutingAssembly.Location & ".config")

         If File.Exists(strSourceLocation) = True Then
            File.Copy(strSourceLocation, Application.StartupPath & "\" & Path.GetFileName(strSourceLocation), True)
            strDestinationLocation = GetNodeValueFromXML("configuration/appSettings", strSourceLocation)
         End If
         ' Now check if the DB server responds and if the database exists
         If ConnectToDatabase(strDestinationLocation) = False Or strDestinationLocation.Length = 0 Then
            Return False
         End If
         g_strConnectionString = strDestinationLocation

      Catch Ex As Exception
         ExceptionHandler(Ex)
         Return False
      End Try

   End Function

   ''' <summary>
   ''' Counterpart of RestoreConfig: copies the executable's .config into
   ''' LocalApplicationData\folder, overwriting an earlier backup; errors go to ExceptionHandler and
   ''' are not reported to the caller.
   ''' </summary>
   Public Sub BackUpConfig(ByVal strFolderName As String)

      Dim strSourceLocation As String = Assembly.GetExecutingAssembly.Location & ".config"
      Dim strDestinationLocation As String

      strDestinationLocation = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & strFolderName

      Try
         ' Check if directory already exists
         If Directory.Exists(strDestinationLocation) = False Then
            Directory.CreateDirectory(strDestinationLocation)
         End If
         ' Check if file already exists and if it does overwrite it
         If File.Exists(strSourceLocation) = True Then
            File.Copy(strSourceLocation, strDestinationLocation & "\" & Path.GetFileName(strSourceLocation), True)
         End If

      Catch Ex As Exception
         ExceptionHandler(Ex)
      End Try

   End Sub

   Public Function GetNodeValueFromXML(ByVal strNode As String, ByVal strXMLPath As String)

      Dim strValue As String = ""
      Dim settings As New XmlReaderSettings()
      ' DTDs are refused and no external resources are resolved while loading the file.
      settings.DtdProcessing = DtdProcessing.Prohibit
      settings.XmlResolver = Nothing
      Dim document As XPathDocument
      Using reader As XmlReader = XmlReader.Create(strXMLPath, settings)
         document = New XPathDocument(reader)
      End Using
      Dim nav As XPathNavigator = document.CreateNavigator()
      Dim iter As XPathNodeIterator

      iter = nav.Select(strNode)

      While iter.MoveNext()
         Dim current As XPathNavigator = iter.Current
         'Now we get list of keys with their values 
         Dim iter2 As XPathNodeIterator = current.SelectDescendants(XPathNodeType.Element, False)
         While iter2.MoveNext()
            If iter2.Current.GetAttribute("key", "").Equals("ExistcoGenericConnectionString") Then
               strValue = iter2.Current.GetAttribute("value", "")
               ' Exit While leaves only the inner loop, so if several selected nodes hold the key,
               ' the last one found wins; no match returns an empty string.
               Exit While
            End If
         End While
      End While

      Return strValue

   End Function

    Public Function ConnectToDatabase(ByVal strConnectionString As String) As Boolean
        Dim cn As SqlConnection = Nothing
        Try
            ' Any failure, including a malformed or empty connection string, returns False;
            ' Finally still closes the connection before that return.
            cn = New SqlConnection(strConnectionString)
            cn.Open()
        Catch ex As Exception
            Return False
        Finally
            If cn IsNot Nothing Then
                cn.Close()
            End If
        End Try
        Return True
    End Function

End Module
