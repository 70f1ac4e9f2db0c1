Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the installer's default Form1 instance as the program does, on the test's own thread.
''' </summary>
Module Wizard
    Private failure As Exception

    Function Start() As TML_Installer.Form1
        RemoveHandler Application.ThreadException, AddressOf Fail
        AddHandler Application.ThreadException, AddressOf Fail
        failure = Nothing
        Dim form = My.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Sub Fail(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        failure = e.Exception
    End Sub

    ''' <summary>Pumps the form's messages until done is true or a minute passes.</summary>
    Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(60)
        Do Until done() OrElse Date.Now > limit OrElse failure IsNot Nothing
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
        If failure IsNot Nothing Then Throw New Exception("The form failed", failure)
    End Sub

    ''' <summary>Runs answerIt on the window titled caption once it opens, while a modal call blocks.</summary>
    Sub Answer(ByVal caption As String, ByVal answerIt As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In New ArrayList(Application.OpenForms)
                                       If open.Text = caption Then
                                           timer.Stop()
                                           answerIt(open)
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    Function NewFolder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), IO.Path.GetRandomFileName())).FullName
    End Function

    ''' <summary>
    ''' Lays out what Windows with the flight simulator always has: the FSX folder, the Desktop and
    ''' the Run key. Returns the path of exe.xml, removed so that each install starts without it.
    ''' </summary>
    Function LayOutWindowsHost() As String
        Dim fsx = IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "FSX")).FullName
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run").Close()
        IO.File.Delete(IO.Path.Combine(fsx, "exe.xml"))
        Return IO.Path.Combine(fsx, "exe.xml")
    End Function

    ''' <summary>
    ''' Goes through pages 1 to 5, lets choose set the options on page 4, installs into folder in
    ''' a fresh folder and waits for Finish. Returns the install path as the program names it.
    ''' </summary>
    Function Install(ByVal form As TML_Installer.Form1, ByVal choose As Action, Optional ByVal folder As String = "") As String
        Dim location = IO.Path.Combine(NewFolder(), folder)
        form.Button1.PerformClick()
        form.RadioButton4.PerformClick()
        form.Button4.PerformClick()
        form.Button7.PerformClick()
        choose()
        form.Button11.PerformClick()
        form.TextBox4.Text = location
        form.Timer1.Interval = 1
        form.Button14.PerformClick()
        PumpUntil(Function() form.Button18.Enabled)
        Return location & "\BelroTor"
    End Function

    Sub Finish()
        My.Forms.Form1 = Nothing
    End Sub
End Module
