Imports System.IO
Imports System.Xml

Namespace QuickNDirtyXML

    ''' <summary>
    ''' Reads and writes the program's settings in settings.xml beside the executable. A key is a
    ''' path such as "Settings/CitNR": each part is one nested element under the root, and the
    ''' last element holds the value as text.
    ''' </summary>
    Public Class Settings

        ' The same path LoginForm1 tests to tell the first run.
        Private ReadOnly strFile As String = Application.StartupPath & "\settings.xml"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Returns the stored text of the key, or the default (as text) when the file or the key
        ''' is missing. Callers convert the text back with CBool, CInt, CSng, Color.FromArgb ...
        ''' </summary>
        Public Function GetSetting(ByVal strPath As String, ByVal objDefault As Object) As String
            If File.Exists(strFile) = False Then
                Return CStr(objDefault)
            End If

            Dim xmlDoc As New XmlDocument
            xmlDoc.Load(strFile)

            Dim xmlNode As XmlElement = xmlDoc.DocumentElement
            For Each strName As String In strPath.Split("/"c)
                If xmlNode Is Nothing Then Exit For
                xmlNode = xmlNode.Item(strName)
            Next

            If xmlNode Is Nothing Then
                Return CStr(objDefault)
            End If
            Return xmlNode.InnerText
        End Function

        ''' <summary>
        ''' Stores the value as text under the key, making the file and any missing element, and
        ''' saves the file at once.
        ''' </summary>
        Public Sub PutSetting(ByVal strPath As String, ByVal objValue As Object)
            Dim xmlDoc As New XmlDocument

            If File.Exists(strFile) = True Then
                xmlDoc.Load(strFile)
            Else
                xmlDoc.AppendChild(xmlDoc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
                xmlDoc.AppendChild(xmlDoc.CreateElement("settings"))
            End If

            Dim xmlNode As XmlElement = xmlDoc.DocumentElement
            For Each strName As String In strPath.Split("/"c)
                Dim xmlChild As XmlElement = xmlNode.Item(strName)
                If xmlChild Is Nothing Then
                    xmlChild = xmlDoc.CreateElement(strName)
                    xmlNode.AppendChild(xmlChild)
                End If
                xmlNode = xmlChild
            Next

            xmlNode.InnerText = CStr(objValue)
            xmlDoc.Save(strFile)
        End Sub

    End Class

End Namespace
