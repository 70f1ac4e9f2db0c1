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
            xnav.MoveToChild("Launch.Addon", "")
            ' The new element becomes the next sibling of the first Launch.Addon. MoveToFollowing
            ' then steps onto it, so the children land inside it.
            xnav.InsertAfter("<Launch.Addon></Launch.Addon>")
            xnav.MoveToFollowing("Launch.Addon", "")
            xnav.AppendChild("<Name>Texture Max Load Editor</Name>")
            xnav.AppendChild("<Disabled>" + p + "</Disabled>")
            xnav.AppendChild("<ManualLoad>False</ManualLoad>")
            xnav.AppendChild("<Path>" + runpath + "\Texture Max Load Editor\tml.exe</Path>")
            xnav.MoveToParent()
            ' Only the root element's OuterXml is written over the file, so anything before the
            ' root is dropped.
            Using sw As New StreamWriter(part3)
                sw.Write(xnav.OuterXml)
            End Using
        End If
        Return 0
    End Function
End Module
End Namespace
