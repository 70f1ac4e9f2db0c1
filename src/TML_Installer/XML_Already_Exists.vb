Imports System.Xml

Namespace TML_Installer
Module XML_Already_Exists
    Dim paths As String
    Dim part1 = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Dim part2 = "\Microsoft\FSX\exe.xml"
    Dim part3 = part1 + part2.ToString

    ''' <summary>
    ''' Only the first entry named Texture Max Load Editor is changed. The loop stops once that
    ''' entry's flag is saved.
    ''' </summary>
    Function xmla_1(ByVal parth As String)
        Dim fFound As Boolean = False
        Dim XD As New XmlDocument
        XD.XmlResolver = Nothing
        XD.Load(part3)
        Dim xnList As XmlNodeList = XD.SelectNodes("//Launch.Addon")
        For Each XN As XmlNode In xnList
            Dim xAttr As XmlNode = XN.Attributes.GetNamedItem("Name")
            Dim nname As String = XN.ChildNodes.Item(0).InnerText.ToString
            If nname = "Texture Max Load Editor" Then 'If the name is tml do this, otherwise do nothing'
                Dim hmm As String = XN.ChildNodes.Item(1).InnerText
                fFound = True
                ' On an existing entry, checked sets the second child to "False" and unchecked
                ' sets it to "True".
                If Form1.CheckBox4.Checked = True Then
                    If hmm = "True" Then
                        XN.ChildNodes.Item(1).InnerText = "False"
                        XD.Save(part3)
                        Exit For
                    Else
                        If hmm = "False" Then
                            XN.ChildNodes.Item(1).InnerText = "False"
                            XD.Save(part3)
                            Exit For
                        End If
                    End If
                End If
                If Form1.CheckBox4.Checked = False Then
                    If hmm = "True" Then
                        XN.ChildNodes.Item(1).InnerText = "True"
                        XD.Save(part3)
                        Exit For
                    Else
                        If hmm = "False" Then
                            XN.ChildNodes.Item(1).InnerText = "True"
                            XD.Save(part3)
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
                XMLWriter(parth, "False")
            ElseIf Form1.CheckBox4.Checked = False Then
                XMLWriter(parth, "True")
            End If
        End If
        Return 0
    End Function
End Module
End Namespace
