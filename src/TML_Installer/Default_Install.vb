' Holds default install settings and AutoB, which moves the selection in Form1's output list to
' its last item and reports True.
Namespace TML_Installer
Module Default_Install
    Private basedir As String
    Private Folder As Object = "\texture.output"
    ''' <summary>
    ''' The Program Files path is resolved when the module is first used.
    ''' </summary>
    Private path As Object = My.Computer.FileSystem.SpecialDirectories.ProgramFiles

    '#=========================================================================================================================================================
    '# Default Installation
    Public Function AutoB()
        ' The last index is Count - 1, so five items select index 4.
        Form1.output.SelectedIndex = (Form1.output.Items.Count - 1)
        Return True
    End Function
End Module
End Namespace
