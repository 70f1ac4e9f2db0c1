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

    ''' <summary>Pumps the form's messages until done is true or ten seconds pass.</summary>
    Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(10)
        Do Until done() OrElse Date.Now > limit OrElse failure IsNot Nothing
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
        If failure IsNot Nothing Then Throw New Exception("The form failed", failure)
    End Sub

    ''' <summary>Runs answer on the first open window titled caption while a modal call blocks.</summary>
    Function Answer(ByVal caption As String, ByVal answerIt As Action(Of Form)) As Timer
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
        Return timer
    End Function

    Sub Finish()
        My.Forms.Form1 = Nothing
    End Sub
End Module
