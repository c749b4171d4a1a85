' Reads key/value settings from the XML file at _Update.configFile into a NameValueCollection, and
' can rewrite that file. The constructor checks that the file exists and then calls SettingsRead,
' which rebuilds Settings from the non-comment children of every appSettings element.
' InitAppConfig reads the file again, then overwrites it with exactly three keys (NodesFile,
' NodeName, NodeUrl), passing each value through XmlEscape.
Imports System.IO
Imports System.Xml
Imports System.Collections.Specialized

Public Class MobileConfiguration
    Public Settings As NameValueCollection
    Public Sub New()
        ' The missing-file check runs before any parsing, so the caller gets a
        ' FileNotFoundException with the path rather than an XML load error.
        If Not System.IO.File.Exists(_Update.configFile) Then
            Throw New FileNotFoundException(String.Format("Application configuration file '{0}' not found.", _Update.configFile))
        End If
        SettingsRead()
    End Sub
    Private Sub SettingsRead()
        Try
            'Open App.Config of executable
            Dim xmlDoc As XmlDocument = New XmlDocument()
            xmlDoc.Load(_Update.configFile)
            Dim appSettingsNodesList As XmlNodeList
            'Get AppSettings
            appSettingsNodesList = xmlDoc.GetElementsByTagName("appSettings")
            ' A fresh collection on each read keeps repeated calls from piling up values; a key
            ' that appears twice in the file still merges, because NameValueCollection.Add appends
            ' and the indexer returns the values comma-joined.
            Settings = New NameValueCollection()
            'Iterate through AppSettings
            For Each node As XmlNode In appSettingsNodesList
                For Each keyvalueNode As XmlNode In node.ChildNodes
                    ' Each child that is not a comment must have both key and value attributes, or
                    ' reading .Value throws.
                    If keyvalueNode.NodeType <> XmlNodeType.Comment Then
                        Settings.Add(keyvalueNode.Attributes("key").Value, keyvalueNode.Attributes("value").Value)
                    End If
                Next
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub InitAppConfig()
        Try
            SettingsRead()
            ' A missing key makes the indexer return Nothing and the call throws; NodeName and
            ' NodeUrl are trimmed, but NodesFile is written back as read.
            Dim nname As String = Settings("NodeName").Trim()
            Dim nodeUrl As String = Settings("NodeUrl").Trim()
            Dim nodesFile As String = Settings("NodesFile").ToString()
            Dim q As Integer = 34

            ' Opening the path with StreamWriter truncates the file, so any keys other than these
            ' three are lost.
            Using sw As New StreamWriter(_Update.configFile)

                sw.WriteLine("<?xml version=" + ChrW(q) + "1.0" + ChrW(q) + " encoding=" + ChrW(q) + "utf-8" + ChrW(q) + " ?>")
                sw.WriteLine("<configuration>")
                sw.WriteLine("<appSettings>")
                ' Values are escaped, so a quote, < or & in a value still leaves a file the next
                ' load can parse.
                sw.WriteLine("<add key=" + ChrW(q) + "NodesFile" + ChrW(q) + " value=" + ChrW(q) + XmlEscape(nodesFile) + ChrW(q) + "/>")
                sw.WriteLine("<add key=" + ChrW(q) + "NodeName" + ChrW(q) + " value=" + ChrW(q) + XmlEscape(nname) + ChrW(q) + "/>")
                sw.WriteLine("<add key=" + ChrW(q) + "NodeUrl" + ChrW(q) + " value=" + ChrW(q) + XmlEscape(nodeUrl) + ChrW(q) + "/>")
                sw.WriteLine("</appSettings>")
                sw.WriteLine("</configuration>")
            End Using

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Function XmlEscape(ByVal s As String) As String
        ' The ampersand is replaced first so entities added by later replacements are not escaped
        ' again: "a<b" becomes "a&lt;b", not "a&amp;lt;b".
        Return s.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;")
    End Function

End Class
