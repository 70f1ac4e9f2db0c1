' Runs a tabbed install wizard: Next, Back and Cancel buttons move the tab control between pages,
' and the fifth page fixes the install root in fpath and starts Timer1. Each tick of Timer1 raises
' the shared count, and one install step runs whenever count reaches one of the listed values.
' Those steps create folders, write embedded resources to disk, write registry values, hand fpath
' to the exe.xml helpers and, if chosen, create shortcuts and a log file. fpath must be set before
' the timer starts, because every step builds its paths from it. The last step enables the button
' to the final page, whose handler launches the chosen items and closes the form.
#Region "Imports" 

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports IWshRuntimeLibrary
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System

#End Region

Namespace TML_Installer
Public Class Form1
#Region "Declarations" 

    ''' <summary>
    ''' Tick counter that drives the install schedule in Timer1_Tick. It starts at 0 and rises by
    ''' one on every tick, so each step runs on exactly one tick.
    ''' </summary>
    Dim count As Integer = 0
    Dim path As String
    ''' <summary>
    ''' Install root with the "\BelroTor" suffix, set in Button14_Click. Every path that Timer1_Tick
    ''' and Button21_Click build starts from it.
    ''' </summary>
    Private fpath As String
    ''' <summary>
    ''' Holds the folder picked in Button15_Click, which is then copied into TextBox4.
    ''' </summary>
    Dim chosenpath As String

    ''' <summary>
    ''' Read once when the form is built. Registry.GetValue gives the supplied default when the
    ''' value is absent and Nothing when the key itself is missing.
    ''' </summary>
    Dim fspath32 As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\microsoft games\flight simulator\10.0", _
                                                           "SetupPath", "")
    Dim fspath64 As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Microsoft\Microsoft Games\flight simulator\10.0", _
                                                           "SetupPath", "")
    ''' <summary>
    ''' Platform-invoke declaration of the kernel32 INI reader. It copies at most nSize characters
    ''' of the value into the StringBuilder and returns the number of characters copied.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias _
       "GetPrivateProfileString" (ByVal lpAppName As String, _
       ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, _
       ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Default install root: the Program Files special folder plus the suffix that Button14_Click
    ''' checks for.
    ''' </summary>
    Dim loadloc As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\BelroTor"

#End Region

#Region "Event Handlers" 

#Region "Form Functions" 
    ' Load function - Sets window size, places
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is the load event. It sets the window size and the tab control's position

        Size = New Size(500, 395)
        ' Shifts the tab control up and left by fixed pixel offsets. Pages then change only
        ' through the buttons' SelectTab calls.
        TabControl1.Left = -4
        TabControl1.Top = -22

        ' TextBox4 starts with the Program Files default, which already ends with "\BelroTor".
        TextBox4.Text = loadloc

    End Sub

#End Region

#Region "Page 1" 
    ''' <summary>
    ''' Page 1 Next: the tab indices run 0 to 6, one for each wizard page.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TabControl1.SelectTab(1)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Every Cancel button repeats this prompt. VB's End statement ends the process at once,
        ' without raising the form's closing events.
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to close the install program?", _
                                                     "Close?", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        ' If the user said yes, close the application
        If (result = DialogResult.Yes) Then
            End
        End If
    End Sub

#End Region

#Region "Page 2" 
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ' Button4 (Next to page 3) is enabled when RadioButton4 changes and disabled when
        ' RadioButton3 changes. CheckedChanged fires on both checking and unchecking.
        Button4.Enabled = True
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Button4.Enabled = False
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        TabControl1.SelectTab(0)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Page 2 Next goes to index 2. Button5 goes back to index 0.
        TabControl1.SelectTab(2)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to close the install program?", _
                                                     "Close?", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        ' If the user said yes, close the application
        If (result = DialogResult.Yes) Then
            End
        End If
        End Sub
#End Region

#Region "Page 3" 
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectTab(1)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Page 3 Next and Back (Button7 to index 3, Button8 to index 1).
        TabControl1.SelectTab(3)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to close the install program?", _
                                                     "Close?", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        ' If the user said yes, close the application
        If (result = DialogResult.Yes) Then
            End
        End If
        End Sub
#End Region

#Region "Page 4" 
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Page 4 Next opens the install-location page (index 4). Button9 goes back to index 2.
        TabControl1.SelectTab(4)
        End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectTab(2)
        End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to close the install program?", _
                                                     "Close?", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        ' If the user said yes, close the application
        If (result = DialogResult.Yes) Then
            End
        End If
        End Sub

#Region "Page 4 Tooltips" 
    Private Sub CheckBox6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.MouseEnter
        ' The six Enter/Leave pairs below share TextBox3. Enter shows black help text for one
        ' checkbox, and Leave restores the grey hint, so the box shows only the most recently
        ' hovered option.
        TextBox3.ForeColor = Color.Black
        ' This changes the text according to the checkbox it is over.
        TextBox3.Text = "This enables you to start the service automatically when the Texture Max Load Editor starts." + _
        " The Texture Max Load Editor must remain open if you want the service to run."
    End Sub

    Private Sub CheckBox6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.MouseLeave
        TextBox3.ForeColor = Color.DarkGray
        ' This resets the text to its original.
        TextBox3.Text = "Hover over any of the options to see some information about them. This text " + _
        "will change to give a description of the selected option."
    End Sub

    Private Sub CheckBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.MouseEnter
        ' CheckBox4's value is read again at count 240, where it selects the exe.xml helper and
        ' the App_FS flag.
        TextBox3.ForeColor = Color.Black
        ' This changes the text according to the checkbox it is over.
        TextBox3.Text = "This option sets the Texture Max Load Editor to start when Flight Simulator X starts." + _
        " This can be changed in the Texture Max Load Editor’s ‘Options’ window."
    End Sub

    Private Sub CheckBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.MouseLeave
        TextBox3.ForeColor = Color.DarkGray
        ' This resets the text to its original.
        TextBox3.Text = "Hover over any of the options to see some information about them. This text " + _
        "will change to give a description of the selected option."
    End Sub

    Private Sub CheckBox5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.MouseEnter
        ' CheckBox5 is read at count 255 to decide whether to add the current user's Run entry.
        TextBox3.ForeColor = Color.Black
        ' This changes the text according to the checkbox it is over.
        TextBox3.Text = "This option allows the application to start when you next log into Windows." + _
        " This function can be removed by going to the ‘Options’ window in the Texture Max Load Editor."
    End Sub

    Private Sub CheckBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.MouseLeave
        TextBox3.ForeColor = Color.DarkGray
        ' This resets the text to its original.
        TextBox3.Text = "Hover over any of the options to see some information about them. This text " + _
        "will change to give a description of the selected option."
    End Sub

    Private Sub CheckBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.MouseEnter
        ' CheckBox1 controls the log write at count 390 and whether CheckBox10 is visible on page
        ' 7.
        TextBox3.ForeColor = Color.Black
        ' This changes the text according to the checkbox it is over.
        TextBox3.Text = "This option saves the output from the Installer. It will save it as a log file " + _
        "in your chosen install directory. The file will be called 121900.log for this build."
        End Sub

    Private Sub CheckBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.MouseLeave
        TextBox3.ForeColor = Color.DarkGray
        ' This resets the text to its original.
        TextBox3.Text = "Hover over any of the options to see some information about them. This text " + _
        "will change to give a description of the selected option."
    End Sub

    Private Sub CheckBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.MouseEnter
        ' CheckBox2 is read at count 360, and CheckBox3 at count 335.
        TextBox3.ForeColor = Color.Black
        ' This changes the text according to the checkbox it is over.
        TextBox3.Text = "This option creates a desktop shortcut to the Texture Max Load Editor. The shortcut can " + _
        "be deleted at any time."
        End Sub

    Private Sub CheckBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.MouseLeave
        TextBox3.ForeColor = Color.DarkGray
        ' This resets the text to its original.
        TextBox3.Text = "Hover over any of the options to see some information about them. This text " + _
        "will change to give a description of the selected option."
    End Sub

    Private Sub CheckBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.MouseEnter
        TextBox3.ForeColor = Color.Black
        ' This changes the text according to the checkbox it is over.
        TextBox3.Text = "This option creates a Windows Start Menu group that contains shortcuts to the application, " + _
        "the manual and the uninstaller."
    End Sub

    Private Sub CheckBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.MouseLeave
        TextBox3.ForeColor = Color.DarkGray
        ' This resets the text to its original.
        TextBox3.Text = "Hover over any of the options to see some information about them. This text " + _
        "will change to give a description of the selected option."
    End Sub
#End Region

#End Region

#Region "Page 5" 
    'This button handles installing the software
    'This will navigate to Page 6 where the installation takes place. 
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' The page switches to the progress page before the timer starts, so ticks update controls
        ' on that page.
        TabControl1.SelectTab(5)
        ' fpath is taken from TextBox4 only here. Editing the box after this has no effect on the
        ' install.
        fpath = TextBox4.Text

        ' This checks if the folder selected has the extension "BelroTor" Folder
        ' If not, the extension is added on.
        If fpath.EndsWith("\BelroTor") Then
            ' Already-suffixed paths are kept unchanged, so the suffix is never doubled.
            fpath = fpath
        Else
            ' The default from loadloc already ends with "\BelroTor" and is left as is. A chosen
            ' "D:\Games" becomes "D:\Games\BelroTor". The check is case-sensitive.
            fpath += "\BelroTor"
        End If

        ' The timer is started
        Timer1.Enabled = True

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to close the install program?", _
                                                     "Close?", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        ' If the user said yes, close the application
        If (result = DialogResult.Yes) Then
            End
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Page 5 Back returns to the options page (index 3).
        TabControl1.SelectTab(3)
        End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' On any result other than OK, TextBox4 keeps its current text.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            TextBox4.Text = path
            ' The picked folder replaces the text. Button14_Click later appends the "\BelroTor"
            ' suffix if the folder lacks it.
            chosenpath = FolderBrowserDialog1.SelectedPath
            TextBox4.Text = chosenpath
        End If
        End Sub

#End Region

#Region "Page 6" 

    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs)
        ' Points back to the install-location page (index 4).
        TabControl1.SelectTab(4)
    End Sub

    ' This button handles moving onto Page 7
    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        ' Moves to the final page (index 6). Timer1_Tick enables this button only at count 410.
        TabControl1.SelectTab(6)
        ' This code makes the option to save the output to a log file available once past the install page.
        If (CheckBox1.Checked) Then
            ' The "open log" option is offered only when CheckBox1 asked for the log, since only
            ' then is the log file written at count 390.
            CheckBox10.Visible = True
        Else
            CheckBox10.Visible = False
        End If
    End Sub

    ' This button cancels the installer.
    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to close the install program?", _
                                                     "Close?", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        ' If the user said yes, close the application
        If (result = DialogResult.Yes) Then
            End
        End If
    End Sub

#End Region

#Region "Page 7" 

    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        If (CheckBox12.Checked() = True) Then
            ' Starts the installed tml.exe minimised but with focus. The path is built from the
            ' same fpath the timer used to write the file.
            Shell(fpath + "\Texture Max Load Editor\tml.exe", vbMinimizedFocus)
        End If
        If (CheckBox13.Checked() = True) Then
            ' Process.Start with a URL hands it to the shell's default handler.
            System.Diagnostics.Process.Start("http://www.belrotor.com")
        End If
        If (CheckBox10.Checked() = True) Then
            ' Opens the log file written at count 390 in Notepad. The file exists only if
            ' CheckBox1 was checked.
            System.Diagnostics.Process.Start("notepad.exe", fpath + "\Texture Max Load Editor\Logs\121900.log")
        End If
        If (CheckBox11.Checked = True) Then
            ' Process.Start on a folder path opens it in the shell's file browser.
            System.Diagnostics.Process.Start(fpath + "\Texture Max Load Editor\Help")
        End If

        ' Each checked launch option runs first, in the order shown, before the form closes.
        Me.Close()
    End Sub

#End Region

#Region "Page 6, 5, 4" 

    ' This is the format for the timer
    ' Every Xth count, it will change the text in the designated label
    ' It will also change the progress bar's value property
    ' The function it calls will start the time again until Xth
    ' After Xth, the time will have stopped.

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Toggles on the exact link text. Any other text leaves both the link and the output list
        ' unchanged.
        If (LinkLabel1.Text = "Show Progress...") Then
            output.Visible = True
            LinkLabel1.Text = "Hide Progress..."
        ElseIf (LinkLabel1.Text = "Hide Progress...") Then
            LinkLabel1.Text = "Show Progress..."
            output.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' One-step-per-threshold schedule: count must pass through each value in turn. For example,
    ''' folders are made at 10 to 30 before files are written into them at 40 and later, and the
    ''' Logs folder (30) exists before the log write (390). Ticks that match no value only repeat
    ''' the installpath write below.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        count += 1
        ' Set the install version and path
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                      "installpath", fpath)


        If count = 10 Then
            ' Create the main folder
            Directory.CreateDirectory(fpath)
            ' Each step adds a line to the output list, shows its target in Label28 and raises the
            ' progress bar. The list is what the log at count 390 saves.
            output.Items.Add("Creating Directory: " + fpath)
            Label28.Text = fpath
            ' The string is converted to an Integer when assigned to the progress bar's Value.
            Progress.Value = "5"
            ' Called after each completed step with no arguments, and its result is not used.
            Default_Install.AutoB()
        ElseIf count = 15 Then
            ' Create the program's folder
            Directory.CreateDirectory(fpath + "\Texture Max Load Editor")
            ' Directory.CreateDirectory does nothing for folders that already exist, so rerunning
            ' the install does not fail at these steps.
            output.Items.Add("Creating Directory: " + fpath + "\Texture Max Load Editor")
            Label28.Text = fpath + "\Texture Max Load Editor"
            Progress.Value = "10"
            Default_Install.AutoB()
        ElseIf count = 20 Then
            ' Create the program's subfolders
            Directory.CreateDirectory(fpath + "\Texture Max Load Editor\Help")
            output.Items.Add("Creating Directory: " + fpath + "\Texture Max Load Editor\Help")
            Label28.Text = fpath + "\Texture Max Load Editor\Help"
            Progress.Value = "15"
            Default_Install.AutoB()
        ElseIf count = 25 Then
            ' Create the program's subfolders
            Directory.CreateDirectory(fpath + "\Texture Max Load Editor\Updates")
            output.Items.Add("Creating Directory: " + fpath + "\Texture Max Load Editor\Updates")
            Label28.Text = fpath + "\Texture Max Load Editor\Updates"
            Progress.Value = "20"
            Default_Install.AutoB()
        ElseIf count = 30 Then
            ' Create the program's subfolder
            Directory.CreateDirectory(fpath + "\Texture Max Load Editor\Logs")
            output.Items.Add("Creating Directory: " + fpath + "\Texture Max Load Editor\Logs")
            Label28.Text = fpath + "\Texture Max Load Editor\Logs"
            Progress.Value = "25"
            Default_Install.AutoB()
        ElseIf count = 40 Then
            ' Creates and writes to the file
            File.WriteAllBytes(fpath + "\Texture Max Load Editor\tml.exe", My.Resources.tml)
            output.Items.Add("Copy File: " + fpath + "\Texture Max Load Editor\tml.exe")
            Label28.Text = fpath + "\Texture Max Load Editor\tml.exe"
            Progress.Value = "38"
            Default_Install.AutoB()
        ElseIf count = 70 Then
            ' Creates and writes to the Help files
            File.WriteAllBytes(fpath + "\Texture Max Load Editor\Help\Manual.pdf", My.Resources.Manual)
            ' Text resources are written with WriteAllText and binary ones with WriteAllBytes. All
            ' three help files go into the Help folder made at count 20.
            File.WriteAllText(fpath + "\Texture Max Load Editor\Help\License Agreement.txt", My.Resources.License_Agreement)
            File.WriteAllText(fpath + "\Texture Max Load Editor\Help\Readme.txt", My.Resources.Readme)
            output.Items.Add("Copy File: " + fpath + "\Texture Max Load Editor\Help\Manual.pdf")
            Label28.Text = fpath + "\Texture Max Load Editor\Help\Manual.pdf"
            Progress.Value = "55"
            Default_Install.AutoB()
        ElseIf count = 100 Then
            ' These library files are placed beside tml.exe in the same folder.
            File.WriteAllBytes(fpath + "\Texture Max Load Editor\MySql.Data.dll", My.Resources.MySql_Data)
            output.Items.Add("Copy File: " + fpath + "\Texture Max Load Editor\MySql.Data.dll")
            Label28.Text = fpath + "\Texture Max Load Editor\MySql.Data.dll"
            Progress.Value = "60"
            Default_Install.AutoB()
        ElseIf count = 150 Then
            File.WriteAllBytes(fpath + "\Texture Max Load Editor\BelroTor Controls.dll", My.Resources.BelroTor_Controls)
            output.Items.Add("Copy File: " + fpath + "\Texture Max Load Editor\BelroTor Controls.dll")
            Label28.Text = fpath + "\...\BelroTor Controls.dll"
            Progress.Value = "70"
            Default_Install.AutoB()
        ElseIf count = 200 Then
            ' Writes to specific points in the registry.
            ' It will write the strings it needs.
            My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\BelroTor").Close()
            ' Windows lists installed programs from the subkeys of this Uninstall key. The
            ' DisplayIcon, DisplayName, NoModify, NoRepair and UninstallString values written in
            ' later steps all go into this subkey.
            My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor").Close()
            output.Items.Add("Create String: HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor")
            Label28.Text = "Creating Registry Strings"
            Progress.Value = "75"
            Default_Install.AutoB()
        ElseIf count = 210 Then
            My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\BelroTor\Utilities").Close()
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor", _
                                          "DisplayIcon", fpath + "\Texture Max Load Editor\tml.exe")
            output.Items.Add("Create String: HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities")
            Label28.Text = "Creating Registry Strings"
            Progress.Value = "77"
            Default_Install.AutoB()
        ElseIf count = 225 Then
            My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\BelroTor\Utilities\Texture Max Load Editor").Close()
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor", _
                                          "DisplayName", "Texture Max Load Editor v1.2")
            output.Items.Add("Create String: HKEY_LOCAL_MACHINE\SOFTWARE\Texture Max Load Editor")
            Label28.Text = "Creating Registry Strings"
            Progress.Value = "80"
            Default_Install.AutoB()
        ElseIf count = 240 Then

            ' This checks if the exe.xml file exists, in FSX.
            ' If it isn't, it will create an exe.xml file for FSX.

            Dim appData As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            Dim exeXml As String = "\Microsoft\FSX\exe.xml"
            Dim exeXmlPath As String = (appData + exeXml)

            ' The first sub creates the exe.xml file.
            If File.Exists(exeXmlPath) Then
                ' An existing exe.xml goes to XML_Already_Exists whatever CheckBox4 says. Only a
                ' missing file lets CheckBox4 choose between the two XML_Doesn_t_Exist variants.
                XML_Already_Exists.xmla_1(fpath)
            ElseIf (CheckBox4.Checked = True) Then
                XML_Doesn_t_Exist.xmldexist_1(fpath)
            Else
                XML_Doesn_t_Exist.xmldexist_0(fpath)
            End If

            If (CheckBox4.Checked = True) Then
                ' Runs only when CheckBox4 is checked, after the exe.xml step above has completed.
                Update_Disabled_Status.UpdateDisabled(fpath)
                ' Registry.SetValue with a String writes a string value, so flags such as App_FS
                ' are stored as the text "0" or "1". Windows reads NoModify and NoRepair as numbers, so
                ' these are passed as Integer and stored as DWORD values.
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                              "App_FS", "1")
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor", _
                              "NoModify", 1)
                output.Items.Add("Create Key: App_FS = 1")
                Label28.Text = "Creating Registry Keys"
                Progress.Value = "81"
                ' Both branches reach progress 81, so the progress bar value does not depend on
                ' the choice.
                Default_Install.AutoB()
            ElseIf (CheckBox4.Checked = False) Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                              "App_FS", "0")
                output.Items.Add("Create Key: App_FS = 0")
                Label28.Text = "Creating Registry Keys"
                Progress.Value = "81"
                Default_Install.AutoB()
            End If
        ElseIf count = 255 Then
            Dim regkey As Microsoft.Win32.RegistryKey
            ' Opens the current user's Run key for writing. OpenSubKey returns Nothing if the key
            ' does not exist.
            regkey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            If (CheckBox5.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                    "App_Win", "1")
                ' A value in the Run key names a program that Windows starts at the next logon.
                ' Here it points at the installed tml.exe.
                regkey.SetValue("Texture Max Load Editor", fpath + "\Texture Max Load Editor\tml.exe")
                output.Items.Add("Create Key: App_Win = 1")
                Label28.Text = "Creating Registry Keys"
                Progress.Value = "82"
                Default_Install.AutoB()
            ElseIf (CheckBox5.Checked = False) Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                    "App_Win", "0")
                output.Items.Add("Create Key: App_Win = 0")
                Label28.Text = "Creating Registry Keys"
                Progress.Value = "82"
                Default_Install.AutoB()
            End If
            ' Closed after either branch, because the key was opened before the checkbox test.
            regkey.Close()
        ElseIf count = 265 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                              "Auto_Enabled", "0")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor", _
                          "NoRepair", 1)
            output.Items.Add("Create Key: Auto_Enabled = 0")
            Label28.Text = "Creating Registry Keys"
            Progress.Value = "83"
            Default_Install.AutoB()
        ElseIf count = 270 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                              "Auto_Exit", "0")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor", _
                          "UninstallString", fpath + "\Texture Max Load Editor\Uninstaller.exe")
            output.Items.Add("Create Key: Auto_Exit = 0")
            Label28.Text = "Creating Registry Keys"
            Progress.Value = "84"
            Default_Install.AutoB()
        ElseIf count = 285 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                          "Auto_Res", "4")
            output.Items.Add("Create Key: Auto_Res = 4")
            Label28.Text = "Creating Registry Keys"
            Progress.Value = "85"
            Default_Install.AutoB()
        ElseIf count = 295 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                          "Auto_Tray", "0")
            output.Items.Add("Create Key: Auto_Tray = 0")
            Label28.Text = "Creating Registry Keys"
            Progress.Value = "86"
            Default_Install.AutoB()
        ElseIf count = 310 Then
            ' CheckBox6's choice is recorded as the text "1" or "0" in Ser_Auto.
            If (CheckBox6.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                              "Ser_Auto", "1")
                output.Items.Add("Create Key: Ser_Auto = 1")
                Label28.Text = "Creating Registry Keys"
                Progress.Value = "87"
                Default_Install.AutoB()
            ElseIf (CheckBox6.Checked = False) Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                              "Ser_Auto", "0")
                output.Items.Add("Create Key: Ser_Auto = 0")
                Label28.Text = "Creating Registry Keys"
                Progress.Value = "87"
                Default_Install.AutoB()
            End If
        ElseIf count = 320 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                          "ToolTips", "1")
            output.Items.Add("Create Key: ToolTips = 1")
            Label28.Text = "Creating Registry Keys"
            Progress.Value = "88"
            Default_Install.AutoB()
        ElseIf count = 325 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                          "Updates", "1")
            ' FirstRun is set here alongside Updates, but only the Updates line goes to the output
            ' list and the log.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor", _
                                           "FirstRun", "1")
            output.Items.Add("Create Key: Updates = 1")
            Label28.Text = "Creating Registry Keys"
            Progress.Value = "90"
            Default_Install.AutoB()
        ElseIf count = 335 Then
            ' If CheckBox3 is unchecked, this step adds no output line and leaves the progress bar
            ' alone. For example, the bar then stays at 90 until count 360 or 380 raises it.
            If (CheckBox3.Checked = True) Then
                '    Create the start menu shortcuts.
                Dim wshShell As Object = CreateObject("WScript.Shell")
                ' SpecialFolders("startmenu") gives the current user's Start Menu folder. This
                ' first shell object is used only for that lookup and is then released.
                Dim startMenu As String = wshShell.SpecialFolders("startmenu")
                wshShell = Nothing

                ' This creates the folders needed for the start menu
                System.IO.Directory.CreateDirectory(startMenu + "\BelroTor")
                ' Creating the nested folder also creates its parent, so the line above only
                ' matters for ordering.
                System.IO.Directory.CreateDirectory(startMenu + "\BelroTor\Texture Max Load Editor")

                'Manual
                Dim wshShell1 As Object = CreateObject("WScript.Shell")
                Dim startMenu1 As String = wshShell1.SpecialFolders("startmenu")
                ' CreateShortcut returns an in-memory shortcut object. Nothing reaches disk until
                ' Save, which creates or overwrites the .lnk file.
                Dim manualshortcut As IWshShortcut = _
                   wshShell1.CreateShortcut(startMenu1 + "\BelroTor\Texture Max Load Editor\Manual.lnk")
                manualshortcut.TargetPath = fpath + "\Texture Max Load Editor\Help\Manual.pdf"
                manualshortcut.Save()

                'TML
                Dim tmlshortcut As IWshShortcut = _
                   wshShell1.CreateShortcut(startMenu1 + "\BelroTor\Texture Max Load Editor\Texture Max Load Editor.lnk")
                tmlshortcut.TargetPath = fpath + "\Texture Max Load Editor\tml.exe"
                tmlshortcut.Save()

                'Uninstall
                Dim uninstshortcut As IWshShortcut = _
                   wshShell1.CreateShortcut(startMenu1 + "\BelroTor\Texture Max Load Editor\Uninstall.lnk")
                ' The shortcut's target is Uninstaller.exe, which is only written at count 380. A
                ' .lnk records its target path without needing the file to exist.
                uninstshortcut.TargetPath = fpath + "\Texture Max Load Editor\Uninstaller.exe"
                uninstshortcut.Save()

                output.Items.Add("Create Items: Start Menu")
                Label28.Text = "Creating Start Menu Items"
                Progress.Value = "92"
                Default_Install.AutoB()
            End If

        ElseIf count = 360 Then
            If (CheckBox2.Checked = True) Then
                'Creates the shortcut
                Dim shell = New IWshRuntimeLibrary.WshShellClass
                ' DesktopDirectory is the physical folder of the current user's desktop.
                Dim sDesktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                Dim shortcut As IWshRuntimeLibrary.IWshShortcut = _
                   shell.CreateShortcut(sDesktop + "\Texture Max Load Editor.lnk")
                shortcut.TargetPath = fpath + "\Texture Max Load Editor\tml.exe"
                shortcut.Save()
                output.Items.Add("Create shortcut: Texture Max Load Editor")
                Label28.Text = "Creating Shortcuts"
                Progress.Value = "93"
                Default_Install.AutoB()
            End If
        ElseIf count = 380 Then
            'Writes the uninstaller file
            File.WriteAllBytes(fpath + "\Texture Max Load Editor\Uninstaller.exe", My.Resources.Uninstaller)
            output.Items.Add("Copy File: " + fpath + "\Texture Max Load Editor\Uninstaller.exe")
            Label28.Text = "Writing Uninstaller"
            Progress.Value = "94"
            Default_Install.AutoB()
        ElseIf count = 390 Then
            ' This checks whether the option was checked, by the user, during installation to save the activity.
            ' If it was checked, it will save the installation activity.

            ' This writes the events of the installer to a log file.
            ' It will be written into 121900.log

            If (CheckBox1.Checked = True) Then
                ' Uses VB file number 1 in Output mode, which creates the file or truncates an
                ' existing one. The number must not already be open, and FileClose(1) below frees
                ' it.
                FileOpen(1, fpath + "\Texture Max Load Editor\Logs\121900.log", OpenMode.Output)
                Dim i
                For Each i In output.Items
                    ' PrintLine writes each output entry as its own text line. Entries added after
                    ' this loop, such as "Saving Log File", are not in the file.
                    PrintLine(1, i.ToString)
                Next
                FileClose(1)
                output.Items.Add("Saving Log File")
                Label28.Text = "Saving Log File"
                Progress.Value = "96"
                Default_Install.AutoB()
            End If
        ElseIf count = 400 Then
            ' This step only reports text and progress. It touches no files.
            output.Items.Add("Removing backup files")
            Label28.Text = "Removing backup files"
            Progress.Value = "98"
            Default_Install.AutoB()
        ElseIf count = 410 Then
            ' This code completes
            output.Items.Add("Install Complete!")
            Label28.Text = "Install Complete!"
            Progress.Value = "100"
            Default_Install.AutoB()
            ' Button18 is the way on from the progress page. Once enabled, it stays enabled for
            ' the rest of the session.
            Button18.Enabled = True
        End If

    End Sub

#End Region

#End Region


End Class
End Namespace
