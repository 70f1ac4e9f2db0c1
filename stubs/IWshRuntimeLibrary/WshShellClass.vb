' Stand-in for the Windows Script Host COM library's WScript.Shell object and its shortcuts,
' which this machine lacks (no COM). CreateObject("WScript.Shell") finds it by its ProgId. A
' shortcut is saved as a plain text file that holds its target.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary
Public Interface IWshShortcut
    Property TargetPath() As String
    Sub Save()
End Interface

<ProgId("WScript.Shell")> _
Public Class WshShellClass
    ''' <summary>
    ''' "startmenu" gives the per-user Start Menu folder; any other name gives an empty string.
    ''' </summary>
    Public ReadOnly Property SpecialFolders(ByVal name As String) As String
        Get
            If LCase(name) = "startmenu" Then
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Windows", "Start Menu")
            End If
            Return ""
        End Get
    End Property

    Public Function CreateShortcut(ByVal pathLink As String) As IWshShortcut
        Return New WshShortcut(pathLink)
    End Function

    Private Class WshShortcut
        Implements IWshShortcut
        Private ReadOnly fullName As String

        Public Sub New(ByVal pathLink As String)
            fullName = pathLink
        End Sub

        Public Property TargetPath() As String Implements IWshShortcut.TargetPath

        Public Sub Save() Implements IWshShortcut.Save
            File.WriteAllText(fullName, TargetPath)
        End Sub
    End Class
End Class
End Namespace
