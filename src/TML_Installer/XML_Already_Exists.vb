' Brings the editor's exe.xml entry into line with Form1.CheckBox4: a checked box means Disabled
' False, and an unchecked box means True. xmla_1 loads the file, which must already exist, and
' scans every Launch.Addon for one named Texture Max Load Editor. It rewrites and saves that
' entry's Disabled value, and falls back to XMLWriter to add an entry when none matches.
Imports System.Xml

Namespace TML_Installer
Module XML_Already_Exists
    Dim paths As String
    Dim appData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Dim exeXml = "\Microsoft\FSX\exe.xml"
    Dim exeXmlPath = appData + exeXml

    Function xmla_1(ByVal installPath As String)
        Dim fFound As Boolean = False
        Dim XD As New XmlDocument
        XD.XmlResolver = Nothing
        XD.Load(exeXmlPath)
        Dim xnList As XmlNodeList = XD.SelectNodes("//Launch.Addon")
        For Each XN As XmlNode In xnList
            ' As elsewhere, Name is taken as the first child and Disabled as the second.
            Dim addonName As String = XN.ChildNodes.Item(0).InnerText
            If addonName = "Texture Max Load Editor" Then 'If the name is tml do this, otherwise do nothing'
                Dim disabled As String = XN.ChildNodes.Item(1).InnerText
                fFound = True
                ' Only the first matching entry is changed, because each save is followed by Exit
                ' For. A Disabled value other than exactly "True" or "False" is left as is, and
                ' since fFound is already True, XMLWriter is not called either.
                If Form1.CheckBox4.Checked = True Then
                    If disabled = "True" Then
                        XN.ChildNodes.Item(1).InnerText = "False"
                        XD.Save(exeXmlPath)
                        Exit For
                    Else
                        If disabled = "False" Then
                            XN.ChildNodes.Item(1).InnerText = "False"
                            XD.Save(exeXmlPath)
                            Exit For
                        End If
                    End If
                End If
                If Form1.CheckBox4.Checked = False Then
                    If disabled = "True" Then
                        XN.ChildNodes.Item(1).InnerText = "True"
                        XD.Save(exeXmlPath)
                        Exit For
                    Else
                        If disabled = "False" Then
                            XN.ChildNodes.Item(1).InnerText = "True"
                            XD.Save(exeXmlPath)
                            Exit For
                        End If
                    End If
                End If
            End If
        Next
        ' XMLWriter runs once, after the whole list, and only when no entry is named for the
        ' editor. A file with no Launch.Addon at all gets the entry too.
        If fFound = False Then
            If Form1.CheckBox4.Checked = True Then
                XMLWriter(installPath, "False")
            ElseIf Form1.CheckBox4.Checked = False Then
                XMLWriter(installPath, "True")
            End If
        End If
        Return 0
    End Function
End Module
End Namespace
