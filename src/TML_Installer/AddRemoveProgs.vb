' Registers the program in the Windows uninstall list by creating its key under HKEY_LOCAL_MACHINE
' and then writing the display name, icon, uninstall command and the flags that hide modify and
' repair, each time addressing the key by its full path.
Namespace TML_Installer
Module AddRemoveProgs
    Public Function Addremove(ByVal path As String)
        ' Creates the key up front and closes the handle at once, because the writes below reopen
        ' it by full path; writing under this hive normally needs elevated rights.
        My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor").Close()
        ' The path argument is the parent folder without a trailing backslash, so "C:\Program
        ' Files" gives "C:\Program Files\Sample Vendor\Texture Max Load Editor\Uninstaller.exe".
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor", "DisplayIcon", path + "\Sample Vendor\Texture Max Load Editor\Uninstaller.exe")
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor", "DisplayName", "Texture Max Load Editor v1.2")
        ' Passed as numbers, so these flags are stored as DWORD values.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor", "NoModify", 1)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor", "NoRepair", 1)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor", "UninstallString", path + "\Sample Vendor\Texture Max Load Editor\Uninstaller.exe")

        Return 0
    End Function

End Module
End Namespace
