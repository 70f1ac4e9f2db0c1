Imports System.Xml
Imports System.IO
Imports System.Xml.XPath

Namespace TML_Installer
Module XMLWrite
    Dim appData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Dim exeXml = "\Microsoft\FSX\exe.xml"
    Dim exeXmlPath As String = appData + exeXml

    ''' <summary>
    ''' This adds an entry with disabled as its Disabled text. It returns 0 without writing when the
    ''' file text contains the editor's "tml.exe" anywhere.
    ''' </summary>
    Function XMLWriter(ByVal installPath As String, ByVal disabled As String)
        Dim fileText As String
        Using sr As New System.IO.StreamReader(exeXmlPath)
            fileText = sr.ReadToEnd
        End Using
        If fileText.Contains("tml.exe") Then
            Return 0
        Else
            Dim XD As New XmlDocument
            XD.XmlResolver = Nothing
            XD.Load(exeXmlPath)
            Dim xnav As XPathNavigator = XD.CreateNavigator
            xnav.MoveToChild("SimBase.Document", "")
            ' The new element becomes the next sibling of the first Launch.Addon, or the only child
            ' of a document with none. MoveToFollowing then steps onto it, so the children land
            ' inside it.
            If xnav.MoveToChild("Launch.Addon", "") Then
                xnav.InsertAfter("<Launch.Addon></Launch.Addon>")
            Else
                xnav.AppendChild("<Launch.Addon></Launch.Addon>")
            End If
            xnav.MoveToFollowing("Launch.Addon", "")
            xnav.AppendChild("<Name>Texture Max Load Editor</Name>")
            xnav.AppendChild("<Disabled>" + disabled + "</Disabled>")
            xnav.AppendChild("<ManualLoad>False</ManualLoad>")
            xnav.AppendChild("<Path>" + System.Security.SecurityElement.Escape(installPath) + "\Texture Max Load Editor\tml.exe</Path>")
            xnav.MoveToParent()
            ' The whole document is saved, so its declaration and encoding stay.
            XD.Save(exeXmlPath)
        End If
        Return 0
    End Function
End Module
End Namespace
