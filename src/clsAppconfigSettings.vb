Imports System.Xml
Imports System.IO

Public Class clsAppconfigSettings
    'styles to app.config for example:  <add key="ExistcoGenericConnectionString" value="Initial Catalog=CyrofenQuotationSystem;Integrated Security=True"/>
    '  <add key="FirstRun" value="YES"/>
    'The class reads the key and write settings to the app.config

    Private Sub New()
        ' This class is a static class and should not be an instance
        ' So block the only constructor, leading to a default blank constructor beeing NOT generated.
    End Sub
    'Reads settings from the application configuration file
    Public Shared Function ReadSetting(ByVal key As String) As String
        ' Returns Nothing when the key is absent. ConfigurationManager caches the loaded file, so
        ' values saved by WriteSetting may not appear until restart.
        Return System.Configuration.ConfigurationManager.AppSettings(key)
    End Function
    'Writes a new setting to the application configuration file
    'Parameters: Key for the setting, Value for the setting
    Public Shared Sub WriteSetting(ByVal key As String, ByVal value As String)

        Dim xdoc As XmlDocument = loadConfigDocument()
        Dim nodeAppSettings As XmlNode = xdoc.SelectSingleNode("//appSettings")

        If nodeAppSettings Is Nothing Then
            Throw New InvalidOperationException("appSettings section not found in config file.")
        End If

        Try
            Dim selectedElement As XmlElement = CType(nodeAppSettings.SelectSingleNode(String.Format("//add[@key='{0}']", key)), XmlElement)

            ' An existing key has its value replaced in place. A new key is appended at the end of
            ' appSettings.
            If Not selectedElement Is Nothing Then
                selectedElement.SetAttribute("value", value)
            Else
                selectedElement = xdoc.CreateElement("add")
                selectedElement.SetAttribute("key", key)
                selectedElement.SetAttribute("value", value)
                nodeAppSettings.AppendChild(selectedElement)
            End If

            ' A failed save leaves the file unchanged and is passed on to the caller.
            xdoc.Save(getConfigFilePath())

        Catch e As Exception
            Throw
        End Try

    End Sub
    Public Shared Sub RemoveSetting(ByVal key As String)

        Dim xdoc As XmlDocument = loadConfigDocument()
        Dim nodeAppSettings As XmlNode = xdoc.SelectSingleNode("//appSettings")
        Try
            If nodeAppSettings Is Nothing Then
                Throw New InvalidOperationException("appSettings section not found in config file.")
            End If
            ' When the key is absent, RemoveChild receives Nothing and throws. The catch below
            ' passes this on, as it does a failed save.
            nodeAppSettings.RemoveChild(nodeAppSettings.SelectSingleNode(String.Format("//add[@key='{0}']", key)))
            xdoc.Save(getConfigFilePath())
        Catch e As Exception
            Throw
        End Try
    End Sub
    Private Shared Function loadConfigDocument() As XmlDocument
        Dim doc As XmlDocument = Nothing
        Try
            doc = New XmlDocument()
            ' External resources such as DTDs are not resolved while loading.
            doc.XmlResolver = Nothing
            doc.Load(getConfigFilePath())

            Return doc
        Catch e As FileNotFoundException
            ' Only a missing file is rewrapped. WriteSetting and RemoveSetting call this outside
            ' their Try blocks, so the exception reaches their callers.
            Throw New Exception("No configuration file found.", e)
        End Try

    End Function
    Public Shared Function getConfigFilePath() As String
        ' Built from the assembly holding this class, so C:\App\Quote.exe becomes
        ' C:\App\Quote.exe.config.
        Return System.Reflection.Assembly.GetExecutingAssembly().Location & ".config"
    End Function
End Class
