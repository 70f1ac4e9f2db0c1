Imports System.IO
Imports System.Runtime.InteropServices
Imports Xunit

Public Class ClosePageTests
    Implements IDisposable

    <DllImport("libc")>
    Private Shared Function dup(ByVal fd As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup2(ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    <Fact>
    Public Sub CloseRunsTheEditorAndOpensTheLogInNotepad()
        LayOutWindowsHost()
        Dim form = Start()
        Dim fpath = Install(form, Sub() form.CheckBox1.Checked = True)
        form.Button18.PerformClick()
        form.CheckBox12.Checked = True
        form.CheckBox10.Checked = True
        Dim said = Path.Combine(NewFolder(), "stdout")
        ' Keeps a copy of descriptor 1, the process's standard output, so it can be put back once
        ' the capture ends; without it the runner's own output would stay pointed at the file.
        Dim saved = dup(1)
        Using capture As New FileStream(said, FileMode.Create)
            ' Points descriptor 1 at the capture file, so programs the form starts while it is
            ' there write their lines into it.
            dup2(capture.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            form.Button21.PerformClick()
            ' Waits for two marked lines: one from the editor program that Button21 starts and one
            ' from the program asked to open the log.
            PumpUntil(Function() File.ReadAllText(said).Split(ChrW(10)).Count(Function(line) line.Contains("stand-in")) = 2)
            dup2(saved, 1)
        End Using
        Dim lines = File.ReadAllText(said)
        Assert.Contains(fpath & "\Texture Max Load Editor\tml.exe", lines.Split(ChrW(10)).First(Function(line) line.StartsWith("Texture Max Load Editor stand-in")))
        Assert.Contains("Notepad stand-in, asked to open: ", lines)
        Assert.True(form.IsDisposed)
    End Sub
End Class
