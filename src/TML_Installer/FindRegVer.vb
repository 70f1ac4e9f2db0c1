' Reports whether a registry key exists under a hive given by its full name. The matching root is
' picked, the subkey is opened, and the method returns True if it opened or False if it did not,
' closing any key it opened at once. Each hive branch follows the same pattern, and a hive name no
' branch matches returns False.
Namespace TML_Installer
Module FindRegVer
    Public Function FindKey(ByVal type As String, ByVal key As String) As Object
        ' Only the five full hive names match, so abbreviations such as "HKLM" fall through to
        ' False; the key is relative to the hive, e.g.
        ' "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor".
        Select Case type
            Case "HKEY_LOCAL_MACHINE"
                Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
                ' Opened read-only, so an existing key the process may read but not write counts too.
                Dim sk1 As Microsoft.Win32.RegistryKey = rk.OpenSubKey(key)
                If sk1 Is Nothing Then
                    Return False
                Else
                    ' Only existence matters, so the handle is released right away.
                    sk1.Close()
                    Return True
                End If
            Case "HKEY_CURRENT_USER"
                Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
                Dim sk1 As Microsoft.Win32.RegistryKey = rk.OpenSubKey(key)
                If sk1 Is Nothing Then
                    Return False
                Else
                    sk1.Close()
                    Return True
                End If
            Case "HKEY_CLASSES_ROOT"
                Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot
                Dim sk1 As Microsoft.Win32.RegistryKey = rk.OpenSubKey(key)
                If sk1 Is Nothing Then
                    Return False
                Else
                    sk1.Close()
                    Return True
                End If
            Case "HKEY_USERS"
                Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.Users
                Dim sk1 As Microsoft.Win32.RegistryKey = rk.OpenSubKey(key)
                If sk1 Is Nothing Then
                    Return False
                Else
                    sk1.Close()
                    Return True
                End If
            Case "HKEY_CURRENT_CONFIG"
                Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentConfig
                Dim sk1 As Microsoft.Win32.RegistryKey = rk.OpenSubKey(key)
                If sk1 Is Nothing Then
                    Return False
                Else
                    sk1.Close()
                    Return True
                End If
        End Select
        ' Reached only when no case matched the hive name.
        Return False
    End Function
End Module
End Namespace
