' The jobs of shared/JOBS.md, each through the program's own forms and handlers, on the stand-in devices.
Public Class JobTests
    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    Shared Sub New()
        Environment.SetEnvironmentVariable("STFU_DEVICES", "Speakers;Headphones;HDMI")
    End Sub

    Public Sub New()
        api_declare.SetDefaultDevice("Speakers")
        api_declare.SetMute(False)
        My.Settings.Reset()
    End Sub

    ' A fresh main form, started as My.Application starts it: loaded, then hidden.
    Private Shared Function ShowMainForm() As stfuSwitch
        My.MyProject.Forms.stfuSwitch = Nothing
        My.MyProject.Forms.stfuSwitch.Show()
        Return My.MyProject.Forms.stfuSwitch
    End Function

    Private Shared Sub ClickOn(control As Control)
        GetType(Control).GetMethod("OnClick", Hidden).Invoke(control, {EventArgs.Empty})
    End Sub

    ' A key release, handed to the main form's keyboard hook as Windows hands it on.
    Private Shared Sub Release(form As stfuSwitch, ParamArray keys() As Keys)
        Dim hook = form.GetType().GetProperty("kbHook", Hidden).GetValue(form)
        For Each key In keys
            hook.GetType().GetMethod("KeyboardProc", Hidden).Invoke(hook, {0, New IntPtr(&H101), New api_declare.KBDLLHOOKSTRUCT With {.vkCode = key}})
        Next
    End Sub

    <Fact>
    Public Sub Start_ListsTheDevicesChecksTheSavedOnesAndShowsTheDefault()
        My.Settings.Selected = "HDMI;"
        My.Settings.Save()
        Dim form = ShowMainForm()

        Assert.Equal(0.0, form.Opacity)
        Assert.Equal({"Speakers", "Headphones", "HDMI"}, form.devicesBox.Items.Cast(Of String)())
        Assert.Equal({"HDMI"}, form.devicesBox.CheckedItems.Cast(Of String)())
        Assert.Equal("Speakers", form.DefaultDeviceLabel.Text)
        Assert.Equal("Click here to set the hotkey", form.TextBoxHotkey.Text)
    End Sub

    <Fact>
    Public Sub SpeakerLabel_AtStartMatchesTheMuteState()
        Assert.True(ShowMainForm().LabelUnmute.Visible)
        api_declare.SetMute(True)
        Dim form = ShowMainForm()
        Assert.True(form.LabelMute.Visible)
        Assert.False(form.LabelUnmute.Visible)
    End Sub

    <Fact>
    Public Sub TrayIconLeftClick_ShowsThenHidesTheWindowAndSavesTheSettings()
        Dim form = ShowMainForm()
        Dim click As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        form.TextBoxHotkey.Text = "Ctrl+F9"

        form.GetType().GetMethod("nfi_MouseClick", Hidden).Invoke(form, {form.nfi, click})
        Assert.True(form.Visible)
        form.GetType().GetMethod("nfi_MouseClick", Hidden).Invoke(form, {form.nfi, click})
        Assert.False(form.Visible)

        My.Settings.Reload()
        Assert.Equal("Ctrl+F9", My.Settings.Hotkey)
    End Sub

    <Fact>
    Public Sub Closing_HidesTheWindowAndSavesTheSettings()
        Dim form = ShowMainForm()
        form.Visible = True
        form.TextBoxHotkey.Text = "Alt+F2"
        form.CheckRunOnStart.Checked = False

        form.Close()

        Assert.False(form.IsDisposed)
        Assert.False(form.Visible)
        My.Settings.Reload()
        Assert.Equal("Alt+F2", My.Settings.Hotkey)
        Assert.Equal("False", My.Settings.Runonstartup)

        Dim shutdown As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        form.GetType().GetMethod("stfuSwitch_FormClosing", Hidden).Invoke(form, {form, shutdown})
        Assert.False(shutdown.Cancel)
    End Sub

    <Fact>
    Public Sub CheckingDevices_SavesTheCheckedNames()
        Dim form = ShowMainForm()
        form.devicesBox.SetItemChecked(0, True)
        form.devicesBox.SetItemChecked(2, True)
        form.devicesBox.SelectedIndex = 2
        Assert.Equal("Speakers;HDMI;", My.Settings.Selected)

        form.devicesBox.SetItemChecked(0, False)
        form.devicesBox.SelectedIndex = 0
        Assert.Equal("HDMI;", My.Settings.Selected)
    End Sub

    <Fact>
    Public Sub SwitchPicture_MakesTheNextPickedDeviceTheDefaultAndShowsIt()
        Dim form = ShowMainForm()
        My.Settings.Selected = "Speakers;HDMI;"

        ClickOn(form.clickSwitch)

        Assert.Equal("HDMI", api_declare.DefaultDevice())
        Assert.Equal("HDMI", form.DefaultDeviceLabel.Text)
        Assert.True(My.MyProject.Forms.stfuSwitched.Visible)
        Assert.Equal("HDMI", My.MyProject.Forms.stfuSwitched.LabelSwitched.Text)
    End Sub

    <Theory>
    <InlineData("Speakers;HDMI;", "HDMI", "Speakers")>
    <InlineData("Headphones;HDMI;", "Speakers", "Headphones")>
    <InlineData("", "HDMI", "HDMI")>
    Public Sub NxtInline_WrapsStartsAtTheFirstAndWaitsForAPick(selected As String, current As String, expected As String)
        ShowMainForm()
        api_declare.SetDefaultDevice(current)
        My.Settings.Selected = selected

        Functions.NxtInline()

        Assert.Equal(expected, api_declare.DefaultDevice())
    End Sub

    <Fact>
    Public Sub HotkeyBox_RecordsTheReleasedCombination()
        Dim form = ShowMainForm()
        form.Visible = True
        form.TextBoxHotkey.Focus()

        Release(form, Keys.F9, Keys.LControlKey)

        Assert.Equal("Ctrl+F9", form.TextBoxHotkey.Text)
    End Sub

    <Fact>
    Public Sub Hotkey_SwitchesUnlessTheDeviceListIsEmpty()
        Dim form = ShowMainForm()
        form.TextBoxHotkey.Text = "Ctrl+F9"
        My.Settings.Selected = "Speakers;HDMI;"

        Release(form, Keys.F9, Keys.LControlKey)
        Assert.Equal("HDMI", api_declare.DefaultDevice())

        form.devicesBox.Items.Clear()
        My.Settings.Selected = "Speakers;HDMI;"
        Release(form, Keys.F9, Keys.LControlKey)
        Assert.Equal("HDMI", api_declare.DefaultDevice())
    End Sub

    <Fact>
    Public Sub SpeakerLabel_MutesThenUnmutes()
        Dim form = ShowMainForm()

        ClickOn(form.LabelUnmute)
        Assert.True(api_declare.GetMute())
        Assert.True(form.LabelMute.Visible)

        ClickOn(form.LabelMute)
        Assert.False(api_declare.GetMute())
        Assert.True(form.LabelUnmute.Visible)
    End Sub

    <Fact>
    Public Sub SoundCheck_PlaysATone()
        Dim form = ShowMainForm()
        Dim output As New IO.StringWriter()
        Console.SetOut(output)

        ClickOn(form.ButtonSoundCheck)

        Assert.Contains("tone 800 Hz 300 ms on Speakers", output.ToString())
        Assert.True(form.ButtonSoundCheck.Enabled)
    End Sub

    <Fact>
    Public Sub RunAtStartup_WritesAndDeletesTheShortcut()
        Dim shortcut As String = My.Computer.FileSystem.SpecialDirectories.Programs & "\Startup\stfuSoundSwitch.lnk"
        Dim form = ShowMainForm()

        form.CheckRunOnStart.Checked = False
        Assert.False(IO.File.Exists(shortcut))

        form.CheckRunOnStart.Checked = True
        Assert.Equal(Application.ExecutablePath, IO.File.ReadAllLines(shortcut)(0))
    End Sub

    <Fact>
    Public Sub TrayMenuAbout_OpensTheAboutWindow()
        My.MyProject.Forms.stfuAbout = Nothing
        My.MyProject.Forms.stfuTray.AboutToolStripMenuItem.PerformClick()
        Assert.True(My.MyProject.Forms.stfuAbout.Visible)
    End Sub
End Class
