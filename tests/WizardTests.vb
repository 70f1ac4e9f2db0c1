Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Checks the wizard's start state, page navigation, the licence and cancel gates, the option hover
''' text and the folder chosen for install.
''' </summary>
Public Class WizardTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    <Fact>
    Public Sub StartShowsPageOneWithTheDefaultLocation()
        Dim seen As String = Nothing
        ' Runs the program's real startup on this thread; the timer can only tick once Run's
        ' message loop is going, and closing the form ends Run so the assertion is reached.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Dim form = My.Forms.Form1
                                   seen = String.Join("|", form.Text, form.TabControl1.SelectedIndex, form.Size, form.TabControl1.Location, form.TextBox4.Text)
                                   form.Close()
                               End Sub
        timer.Start()
        My.Application.Run(New String() {})
        ' Expects the first page, a 500 by 395 window, the tab control at (-4, -22), and the
        ' default folder under Program Files.
        Assert.Equal(String.Join("|", "Texture Max Load Editor - BelroTor Installer", 0, New Drawing.Size(500, 395), New Drawing.Point(-4, -22),
                                 FileIO.SpecialDirectories.ProgramFiles & "\BelroTor"), seen)
    End Sub

    <Fact>
    Public Sub NavigationGoesThroughPagesOneToFiveAndBack()
        Dim form = Start()
        ' Agree is chosen first, since Button4 stays disabled without it.
        form.RadioButton4.PerformClick()
        Dim pages As New List(Of Integer)
        ' Four Next buttons and then four Back buttons, so the tab index climbs from 1 to 4 and
        ' falls back to 0.
        For Each button In {form.Button1, form.Button4, form.Button7, form.Button11, form.Button12, form.Button9, form.Button8, form.Button5}
            button.PerformClick()
            pages.Add(form.TabControl1.SelectedIndex)
        Next
        Assert.Equal({1, 2, 3, 4, 3, 2, 1, 0}, pages)
    End Sub

    <Fact>
    Public Sub LicenceNextIsEnabledOnlyWhileAgreeIsChosen()
        Dim form = Start()
        form.Button1.PerformClick()
        Assert.False(form.Button4.Enabled)
        form.RadioButton4.PerformClick()
        Assert.True(form.Button4.Enabled)
        ' Switching to the other choice disables Button4 again, so its click changes nothing and
        ' the page stays at index 1.
        form.RadioButton3.PerformClick()
        form.Button4.PerformClick()
        Assert.False(form.Button4.Enabled)
        Assert.Equal(1, form.TabControl1.SelectedIndex)
    End Sub

    <Fact>
    Public Sub CancelAnsweredNoStaysOnThePage()
        Dim form = Start()
        form.Button1.PerformClick()
        Dim asked As String = Nothing
        ' The answer is set up before the click because the Close? prompt is modal and
        ' PerformClick blocks until it is answered; No keeps the form open on its page.
        Answer("Close?", Sub(box)
                             asked = box.Text
                             box.DialogResult = DialogResult.No
                         End Sub)
        form.Button3.PerformClick()
        Assert.Equal("Close?", asked)
        Assert.Equal(1, form.TabControl1.SelectedIndex)
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub OptionDescriptionShowsOnHoverAndTheGreyDefaultAfter()
        Dim form = Start()
        Dim hover = Sub(name As String, box As CheckBox)
                        ' OnMouseEnter and OnMouseLeave are protected, so reflection raises the
                        ' hover events directly.
                        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
                    End Sub
        ' The grey text shown while no option is hovered, which each leave must bring back.
        Dim greyDefault = form.TextBox3.Text
        For Each box In {form.CheckBox1, form.CheckBox2, form.CheckBox3, form.CheckBox4, form.CheckBox5, form.CheckBox6}
            hover("OnMouseEnter", box)
            Assert.NotEqual(greyDefault, form.TextBox3.Text)
            Assert.Equal(Drawing.Color.Black, form.TextBox3.ForeColor)
            hover("OnMouseLeave", box)
            Assert.Equal(greyDefault, form.TextBox3.Text)
            Assert.Equal(Drawing.Color.DarkGray, form.TextBox3.ForeColor)
        Next
    End Sub

    <Fact>
    Public Sub InstallAppendsBelroTorToTheChosenFolder()
        Dim form = Start()
        Dim chosen = NewFolder()
        form.TabControl1.SelectTab(4)
        form.FolderBrowserDialog1.SelectedPath = chosen
        ' Presses OK on the folder dialog while Button15 blocks showing it.
        Answer("Browse For Folder", Sub(dialog) dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick())
        form.Button15.PerformClick()
        ' The box gets the chosen folder as it is; the extra folder is added only by the install.
        Assert.Equal(chosen, form.TextBox4.Text)
        ' A one millisecond interval lets the timed install steps come as soon as messages are
        ' pumped.
        form.Timer1.Interval = 1
        form.Button14.PerformClick()
        PumpUntil(Function() IO.Directory.Exists(chosen & "/BelroTor"))
        ' Stops further ticks, so the install goes no further once the folder exists.
        form.Timer1.Enabled = False
        Assert.Equal("Creating Directory: " & chosen & "\BelroTor", form.output.Items(0))
    End Sub
End Class
