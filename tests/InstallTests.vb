Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' Each test drives a full or partial install through the wizard, then checks the files, registry
''' values, exe.xml and output list that result.
''' </summary>
Public Class InstallTests
    Implements IDisposable

    Const Settings = "HKEY_LOCAL_MACHINE\SOFTWARE\BelroTor\Utilities\Texture Max Load Editor"
    Const Uninstall = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Texture Max Load Editor"
    ''' <summary>
    ''' xUnit builds a new instance for every test, so these initializers lay out the host folders
    ''' and show the form before each one, and Dispose clears the form after it; exe.xml starts
    ''' absent every time.
    ''' </summary>
    ReadOnly exeXml As String = LayOutWindowsHost()
    ReadOnly form As TML_Installer.Form1 = Start()

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    ''' <summary>
    ''' Returns Nothing when the key or value is missing, which String.Join below turns into an
    ''' empty field.
    ''' </summary>
    Private Function Value(ByVal key As String, ByVal name As String) As Object
        Return Registry.GetValue(key, name, Nothing)
    End Function

    <Fact>
    Public Sub DefaultInstallWritesFilesRegistryAndFinishes()
        Dim fpath = Install(form, Sub() Return)
        Dim program = fpath & "\Texture Max Load Editor"
        For Each folder In {"Help", "Updates", "Logs"}
            Assert.True(Directory.Exists(program & "\" & folder), folder)
        Next
        For Each file In {"tml.exe", "MySql.Data.dll", "BelroTor Controls.dll", "Uninstaller.exe", "Help\Manual.pdf", "Help\License Agreement.txt", "Help\Readme.txt"}
            Assert.True(IO.File.Exists(program & "\" & file), file)
        Next
        Assert.Equal("MySql.Data", Reflection.AssemblyName.GetAssemblyName(program & "\MySql.Data.dll").Name)
        ' Reads the settings in a fixed order so one joined string shows every value; with the
        ' default options App_FS is 1 and App_Win is 0, and tests below flip each of them.
        Dim settingsSeen = String.Join(",", From name In {"installpath", "App_FS", "App_Win", "Auto_Enabled", "Auto_Exit", "Auto_Res", "Auto_Tray", "Ser_Auto", "ToolTips", "Updates", "FirstRun"} Select Value(Settings, name))
        Assert.Equal(fpath & ",1,0,0,0,4,0,0,1,1,1", settingsSeen)
        Dim uninstallSeen = String.Join(",", From name In {"DisplayIcon", "DisplayName", "NoModify", "NoRepair", "UninstallString"} Select Value(Uninstall, name))
        Assert.Equal(program & "\tml.exe,Texture Max Load Editor v1.2,1,1," & program & "\Uninstaller.exe", uninstallSeen)
        ' Exactly one editor entry must exist in exe.xml, and it must be enabled.
        Assert.Equal({"False"}, EditorDisabled())
        ' The last of the 26 output lines, at index 25, is the completion message, and the list
        ' keeps it selected.
        Assert.Equal(26, form.output.Items.Count)
        Assert.Equal("Install Complete!", form.output.Items(25))
        Assert.Equal(25, form.output.SelectedIndex)
        Assert.Equal(100, form.Progress.Value)
        ' Button18 leads to the seventh tab (index 6); with no log saved, CheckBox10 stays hidden
        ' there, unlike after a saved log below.
        form.Button18.PerformClick()
        Assert.Equal(6, form.TabControl1.SelectedIndex)
        Assert.False(form.CheckBox10.Visible)
    End Sub

    <Fact>
    Public Sub ShowProgressTogglesTheOutputList()
        form.TabControl1.SelectTab(5)
        ' OnLinkClicked is protected, so it is called by reflection to raise LinkClicked as a
        ' click on the first link would.
        Dim click = Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.LinkLabel1, {New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0))})
        click()
        Assert.True(form.output.Visible)
        Assert.Equal("Hide Progress...", form.LinkLabel1.Text)
        click()
        Assert.False(form.output.Visible)
        Assert.Equal("Show Progress...", form.LinkLabel1.Text)
    End Sub

    ''' <summary>
    ''' Two entries for other add-ons and none for the editor.
    ''' </summary>
    Private Const OtherAddOns = "<SimBase.Document Type=""Launch"" version=""1,0""><Launch.Addon><Name>A</Name><Disabled>False</Disabled><Path>a.exe</Path></Launch.Addon>" &
        "<Launch.Addon><Name>B</Name><Disabled>False</Disabled><Path>b.exe</Path></Launch.Addon></SimBase.Document>"
    ''' <summary>
    ''' An enabled editor entry already present before the install.
    ''' </summary>
    Private Const EditorListed = "<SimBase.Document Type=""Launch"" version=""1,0""><Launch.Addon><Name>Texture Max Load Editor</Name><Disabled>False</Disabled><Path>tml.exe</Path></Launch.Addon></SimBase.Document>"

    ''' <summary>The Disabled flags of the editor's entries in exe.xml.</summary>
    Private Function EditorDisabled() As String()
        Dim doc As New Xml.XmlDocument
        doc.Load(exeXml)
        ' Gives one string per matching entry, so a duplicate entry shows up as a longer array.
        Return (From entry As Xml.XmlNode In doc.SelectNodes("//Launch.Addon[Name='Texture Max Load Editor']") Select entry.SelectSingleNode("Disabled").InnerText).ToArray()
    End Function

    <Theory>
    <InlineData(Nothing)>
    <InlineData(OtherAddOns)>
    <InlineData(EditorListed)>
    Public Sub WithoutLaunchWithFsxTheOneEditorEntryIsDisabled(ByVal before As String)
        ' Nothing leaves exe.xml absent; the three cases are no file, other entries only, and an
        ' enabled editor entry, and each must end with a single disabled editor entry.
        If before IsNot Nothing Then File.WriteAllText(exeXml, before)
        Install(form, Sub() form.CheckBox4.Checked = False)
        Assert.Equal({"True"}, EditorDisabled())
        Assert.Equal("0", Value(Settings, "App_FS"))
    End Sub

    <Fact>
    Public Sub TheEntryAddedAfterOtherAddOnsHoldsAFolderWithAnAmpersand()
        File.WriteAllText(exeXml, OtherAddOns)
        ' The ampersand has to be escaped when written as XML; reading InnerText back must give
        ' the plain path.
        Dim fpath = Install(form, Sub() Return, "Sims & Tools")
        Dim doc As New Xml.XmlDocument
        doc.Load(exeXml)
        Assert.Equal(fpath & "\Texture Max Load Editor\tml.exe", doc.SelectSingleNode("//Launch.Addon[Name='Texture Max Load Editor']/Path").InnerText)
    End Sub

    <Fact>
    Public Sub RunWhenWindowsStartsAddsTheRunValue()
        Dim fpath = Install(form, Sub() form.CheckBox5.Checked = True)
        Assert.Equal(fpath & "\Texture Max Load Editor\tml.exe", Value("HKEY_CURRENT_USER\SOFTWARE\Microsoft\Windows\CurrentVersion\Run", "Texture Max Load Editor"))
        Assert.Equal("1", Value(Settings, "App_Win"))
    End Sub

    <Fact>
    Public Sub StartMenuGroupHoldsThreeShortcuts()
        Dim group = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Windows", "Start Menu", "BelroTor", "Texture Max Load Editor")
        ' Removes shortcuts left by an earlier run, so only this install can make the files read
        ' below.
        If Directory.Exists(group) Then Directory.Delete(group, True)
        Dim fpath = Install(form, Sub() form.CheckBox2.Checked = False)
        Dim program = fpath & "\Texture Max Load Editor"
        ' The shell object writes each shortcut as a plain text file holding its target, so
        ' reading a .lnk gives the target path.
        Assert.Equal({program & "\Help\Manual.pdf", program & "\tml.exe", program & "\Uninstaller.exe"},
                     From name In {"Manual", "Texture Max Load Editor", "Uninstall"} Select File.ReadAllText(Path.Combine(group, name & ".lnk")))
        Assert.Contains("Create Items: Start Menu", form.output.Items.Cast(Of String))
        ' The Start Menu step runs here while the desktop shortcut step does not, so the two
        ' options act apart.
        Assert.DoesNotContain("Create shortcut: Texture Max Load Editor", form.output.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub DesktopShortcutPointsAtTheEditor()
        Dim fpath = Install(form, Sub() form.CheckBox3.Checked = False)
        Dim shortcut = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "Texture Max Load Editor.lnk")
        Assert.Equal(fpath & "\Texture Max Load Editor\tml.exe", File.ReadAllText(shortcut))
        ' The reverse case: the desktop shortcut is made without the Start Menu step.
        Assert.DoesNotContain("Create Items: Start Menu", form.output.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub SavedLogHoldsTheOutputAndShowsItsOptionOnPageSeven()
        Dim fpath = Install(form, Sub() form.CheckBox1.Checked = True)
        Dim lines = File.ReadAllLines(fpath & "\Texture Max Load Editor\Logs\121900.log")
        ' The log holds every output line before the Saving Log File line, in the same order.
        Assert.Equal(form.output.Items.Cast(Of String).TakeWhile(Function(line) line <> "Saving Log File"), lines)
        form.Button18.PerformClick()
        Assert.True(form.CheckBox10.Visible)
    End Sub

    <Fact>
    Public Sub FindKeyTellsWhetherTheKeyExistsUnderTheHive()
        Registry.CurrentUser.CreateSubKey("SOFTWARE\FindKeyTest").Close()
        ' FindKey takes the full hive name: the key made under HKEY_CURRENT_USER is found there
        ' but not under HKEY_LOCAL_MACHINE, and the short form HKCU finds nothing.
        Assert.True(TML_Installer.FindRegVer.FindKey("HKEY_CURRENT_USER", "SOFTWARE\FindKeyTest"))
        Assert.False(TML_Installer.FindRegVer.FindKey("HKEY_LOCAL_MACHINE", "SOFTWARE\FindKeyTest"))
        Assert.False(TML_Installer.FindRegVer.FindKey("HKCU", "SOFTWARE\FindKeyTest"))
    End Sub

    <Fact>
    Public Sub AddremoveWritesTheUninstallEntry()
        ' Addremove takes a base folder and adds two folders below it itself; unlike a full
        ' install, DisplayIcon here is the uninstaller rather than tml.exe.
        TML_Installer.AddRemoveProgs.Addremove("/programs")
        Dim seen = String.Join(",", From name In {"DisplayIcon", "DisplayName", "NoModify", "NoRepair", "UninstallString"} Select Value(Uninstall, name))
        Dim uninstaller = "/programs\Sample Vendor\Texture Max Load Editor\Uninstaller.exe"
        Assert.Equal(uninstaller & ",Texture Max Load Editor v1.2,1,1," & uninstaller, seen)
    End Sub
End Class
