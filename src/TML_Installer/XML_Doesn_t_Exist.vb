' Writes a complete exe.xml from fixed text holding one Launch.Addon for the editor. xmldexist_1
' marks it Disabled False and xmldexist_0 marks it True; otherwise the two are identical. No XML
' declaration is written. AppendText adds the text after any existing content, so the result is
' one well-formed document only when the file was absent or empty.
Imports System.IO

Namespace TML_Installer
Module XML_Doesn_t_Exist
    Dim appData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Dim exeXml = "\Microsoft\FSX\exe.xml"
    Dim exeXmlPath As String = appData + exeXml

    Function xmldexist_1(ByVal installPath As String)
        ' AppendText creates a missing file, but the FSX folder must already exist or this throws.
        Dim sw As StreamWriter = File.AppendText(exeXmlPath)
        ' The doubled quotes produce Type="Launch" and version="1,0" as attributes.
        sw.WriteLine("<SimBase.Document Type=" & """" & "Launch" & """" & " version=" & """" & "1,0" & """" & ">")
        sw.WriteLine("  <Descr>Launch</Descr>")
        sw.WriteLine("  <Filename>EXE.xml</Filename>")
        sw.WriteLine("  <Disabled>False</Disabled>")
        sw.WriteLine("  <Launch.ManualLoad>False</Launch.ManualLoad>")
        sw.WriteLine("  <Launch.Addon>")
        sw.WriteLine("    <Name>Texture Max Load Editor</Name>")
        sw.WriteLine("    <Disabled>False</Disabled>")
        sw.WriteLine("    <ManualLoad>False</ManualLoad>")
        ' For installPath "C:\Games" this gives C:\Games\Texture Max Load Editor\tml.exe, so
        ' installPath must not end in a backslash.
        sw.WriteLine("    <Path>" & System.Security.SecurityElement.Escape(installPath) & "\Texture Max Load Editor\tml.exe" & "</Path>")
        sw.WriteLine("  </Launch.Addon>")
        sw.WriteLine("</SimBase.Document>")
        ' Close flushes the buffered lines to the file.
        sw.Close()
        Return 0
    End Function

    Function xmldexist_0(ByVal installPath As String)
        Dim sw As StreamWriter = File.AppendText(exeXmlPath)
        sw.WriteLine("<SimBase.Document Type=" & """" & "Launch" & """" & " version=" & """" & "1,0" & """" & ">")
        sw.WriteLine("  <Descr>Launch</Descr>")
        sw.WriteLine("  <Filename>EXE.xml</Filename>")
        sw.WriteLine("  <Disabled>False</Disabled>")
        sw.WriteLine("  <Launch.ManualLoad>False</Launch.ManualLoad>")
        sw.WriteLine("  <Launch.Addon>")
        sw.WriteLine("    <Name>Texture Max Load Editor</Name>")
        sw.WriteLine("    <Disabled>True</Disabled>")
        sw.WriteLine("    <ManualLoad>False</ManualLoad>")
        ' Escape turns characters such as & and < in installPath into entities, so the Path text
        ' stays valid XML.
        sw.WriteLine("    <Path>" & System.Security.SecurityElement.Escape(installPath) & "\Texture Max Load Editor\tml.exe" & "</Path>")
        sw.WriteLine("  </Launch.Addon>")
        sw.WriteLine("</SimBase.Document>")
        sw.Close()
        Return 0
    End Function
End Module
End Namespace
