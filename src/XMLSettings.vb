Imports System.IO
Imports System.Xml

Namespace XMLSettings

    ''' <summary>
    ''' Settings kept in an XML file: a root element, an element per section and an element per key
    ''' holding its value. The file is read on every call, so a file copied in later is seen.
    ''' </summary>
    Public Class Settings
        Private settingsName As String
        Private settingsPath As String

        Public Sub New(ByVal name As String, ByVal path As String)
            settingsName = name
            settingsPath = path
        End Sub

        ' The file name.xml in the current folder.
        Public Sub New(ByVal name As String)
            Me.New(name, name & ".xml")
        End Sub

        ' A missing file, section or key gives the default.
        Public Function GetSettingStr(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
            If Not File.Exists(settingsPath) Then Return defaultValue
            Dim doc As XmlDocument = Load()
            Dim node As XmlNode = doc.DocumentElement.SelectSingleNode(section & "/" & key)
            If node Is Nothing Then Return defaultValue
            Return node.InnerText
        End Function

        Public Function GetSettingInt(ByVal section As String, ByVal key As String, ByVal defaultValue As Integer) As Integer
            Return CInt(GetSettingStr(section, key, defaultValue))
        End Function

        ' Writes the file at once, creating it and its elements as needed.
        Public Sub SaveSettingStr(ByVal section As String, ByVal key As String, ByVal value As String)
            Dim doc As XmlDocument
            If File.Exists(settingsPath) Then
                doc = Load()
            Else
                doc = New XmlDocument
                doc.AppendChild(doc.CreateElement(settingsName))
            End If
            Dim sectionNode As XmlNode = doc.DocumentElement.SelectSingleNode(section)
            If sectionNode Is Nothing Then sectionNode = doc.DocumentElement.AppendChild(doc.CreateElement(section))
            Dim keyNode As XmlNode = sectionNode.SelectSingleNode(key)
            If keyNode Is Nothing Then keyNode = sectionNode.AppendChild(doc.CreateElement(key))
            keyNode.InnerText = value
            Using stream As New FileStream(settingsPath, FileMode.Create)
                doc.Save(stream)
            End Using
        End Sub

        Public Sub SaveSettingInt(ByVal section As String, ByVal key As String, ByVal value As Integer)
            SaveSettingStr(section, key, CStr(value))
        End Sub

        Private Function Load() As XmlDocument
            Dim doc As New XmlDocument
            Using stream As FileStream = File.OpenRead(settingsPath)
                doc.Load(stream)
            End Using
            Return doc
        End Function
    End Class

End Namespace
