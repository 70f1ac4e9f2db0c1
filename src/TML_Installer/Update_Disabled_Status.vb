Imports System.Xml
Imports System.IO

Namespace TML_Installer
Module Update_Disabled_Status
    Dim new1 = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Dim new2 = "\Microsoft\FSX\"
    Dim part1 = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Dim part2 = "\Microsoft\FSX\exe.xml"
    Dim part3 = part1 + part2.ToString

    ''' <summary>
    ''' If exe.xml is missing it is first created from the bundled exe text, then updated in place.
    ''' The return value is always 0.
    ''' </summary>
    Function UpdateDisabled(ByVal ppath As String)
        If System.IO.File.Exists(part1 + part2) Then
            UpdateDS(ppath)
        Else
            My.Computer.FileSystem.WriteAllText(part1 + part2, My.Resources.exe, True)
            UpdateDS(ppath)
        End If
        Return 0
    End Function

    Function UpdateDS(ByVal run2 As String)
        Dim fFound As Boolean = False
        Dim XD As New XmlDocument
        ' With no resolver, Load does not fetch external DTDs or entities that the file refers to.
        XD.XmlResolver = Nothing
        XD.Load(part3)
        Dim xnList As XmlNodeList = XD.SelectNodes("//Launch.Addon")
        For Each XN As XmlNode In xnList
            Dim xAttr As XmlNode = XN.Attributes.GetNamedItem("Name")
            ' Each Launch.Addon must have its name as the first child and its flag as the second,
            ' or this indexing throws.
            Dim nname As String = XN.ChildNodes.Item(0).InnerText.ToString
            If nname = "Texture Max Load Editor" Then 'If the name is tml do this, otherwise do nothing'
                fFound = True
                Dim hmm As String = XN.ChildNodes.Item(1).InnerText
                ' A matching flag of "True" or "False" ends as "False" and is saved. Any other
                ' text is left alone, and the search goes on.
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
            Else
                If nname <> "Texture Max Load Editor" Then
                    fFound = False
                End If
            End If
        Next
        Return 0
    End Function
End Module
End Namespace
