Imports System.Xml
Imports System.IO
Imports System.Xml.XPath

Namespace TML_Installer
Module XMLWrite
    Dim part1 = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Dim part2 = "\Microsoft\FSX\exe.xml"
    Dim part3 As String = part1 + part2

    ''' <summary>
    ''' This adds an entry whose Disabled text is p. It returns 0 without writing when the file text
    ''' contains the editor's "tml.exe" anywhere.
    ''' </summary>
    Function XMLWriter(ByVal runpath As String, ByVal p As String)
        Dim sr1 As String
        Using sr As New System.IO.StreamReader(part3)
            sr1 = sr.ReadToEnd
        End Using
        If sr1.Contains("tml.exe") Then
            Return 0
        Else
            Dim xmlstring As New XmlDocument
            xmlstring.XmlResolver = Nothing
            xmlstring.Load(part3)
            Dim xnav As XPathNavigator = xmlstring.CreateNavigator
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
            xnav.AppendChild("<Disabled>" + p + "</Disabled>")
            xnav.AppendChild("<ManualLoad>False</ManualLoad>")
            xnav.AppendChild("<Path>" + System.Security.SecurityElement.Escape(runpath) + "\Texture Max Load Editor\tml.exe</Path>")
            xnav.MoveToParent()
            ' The whole document is saved, so its declaration and encoding stay.
            xmlstring.Save(part3)
        End If
        Return 0
    End Function
End Module
End Namespace
