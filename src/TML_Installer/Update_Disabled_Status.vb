' Makes sure the FSX exe.xml launch file exists under roaming application data, then sets the
' Disabled value of the Texture Max Load Editor entry to False. UpdateDisabled creates a missing
' file from an embedded resource before calling UpdateDS. UpdateDS loads the file, scans the
' Launch.Addon entries and saves once the first matching entry is changed.
Imports System.Xml
Imports System.IO

Namespace TML_Installer
Module Update_Disabled_Status
    Dim new1 = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Dim new2 = "\Microsoft\FSX\"
    Dim appData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Dim exeXml = "\Microsoft\FSX\exe.xml"
    Dim exeXmlPath = appData + exeXml

    Function UpdateDisabled(ByVal installPath As String)
        If System.IO.File.Exists(appData + exeXml) Then
            UpdateDS(installPath)
        Else
            ' Append is True, but the file is missing on this path, so this simply creates it with
            ' the resource text.
            My.Computer.FileSystem.WriteAllText(appData + exeXml, My.Resources.exe, True)
            UpdateDS(installPath)
        End If
        Return 0
    End Function

    Function UpdateDS(ByVal installPath As String)
        Dim fFound As Boolean = False
        Dim XD As New XmlDocument
        XD.XmlResolver = Nothing
        XD.Load(exeXmlPath)
        Dim xnList As XmlNodeList = XD.SelectNodes("//Launch.Addon")
        For Each XN As XmlNode In xnList
            ' Name is read as the first child node and Disabled as the second, so the entry's
            ' children must come in that order.
            Dim addonName As String = XN.ChildNodes.Item(0).InnerText
            If addonName = "Texture Max Load Editor" Then 'If the name is tml do this, otherwise do nothing'
                fFound = True
                Dim disabled As String = XN.ChildNodes.Item(1).InnerText
                ' Both "True" and "False" end as "False" and are saved, and the loop stops. Any
                ' other Disabled text leaves the entry unchanged and scanning goes on.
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
            Else
                If addonName <> "Texture Max Load Editor" Then
                    fFound = False
                End If
            End If
        Next
        Return 0
    End Function
End Module
End Namespace
