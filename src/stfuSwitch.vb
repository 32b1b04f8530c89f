' This form is a tray-resident settings window for switching sound output between the checked
' devices and for muting. On load it hides itself, shows the tray icon and fills its controls from
' saved settings. A left tray click applies the values through Functions.SetValues and
' RefreshInformation, saves the settings and toggles the window; a right click opens the tray
' form. A global keyboard hook builds a "Mod+Key" string from released keys. While the hotkey box
' has focus that string is recorded as the new hotkey; otherwise it is compared with the stored
' hotkey to trigger a switch.
Imports Microsoft.Win32

Public Class stfuSwitch
    Private WithEvents kbHook As New api_declare.KeyboardHook

    Private Sub stfuSwitch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim screenBounds As System.Drawing.Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        Dim desktopX = screenBounds.Width
        Dim desktopY = screenBounds.Height

        ' Places the form 360 by 280 pixels in from the bottom-right corner of the primary screen;
        ' on a 1920x1080 screen that is (1560, 800).
        Me.Location = New Point(desktopX - 360, desktopY - 280)
        My.Settings.Reload()
        My.Forms.stfuSwitched.Height = 20
        My.Forms.stfuSwitched.Width = 150
        My.Forms.stfuSwitched.Hide()

        ' Opacity 0 marks the start-up hidden state, which nfi_MouseClick tests to show the form
        ' on the first left click.
        Me.Opacity = 0
        Me.Visible = False
        Me.ShowInTaskbar = False
        nfi.Visible = True

        ' Set up the ToolTip text for the Object.
        Dim MyToolTip As ToolTip = New ToolTip()

        MyToolTip.SetToolTip(Me.clickSwitch, "Click to switch to next selected device.")
        Me.TextBoxHotkey.Text = My.Settings.Hotkey
        Me.PressedKeyTemp.Text = ""
        Me.PressedHotkeyTemp.Text = ""

        ' The setting is compared as the text "True", so any other stored value leaves the box
        ' unchecked.
        If My.Settings.Runonstartup = "True" Then
            Me.CheckRunOnStart.Checked = True
        Else
            Me.CheckRunOnStart.Checked = False
        End If

        If Functions.getmute() = True Then
            LabelMute.Visible = True
            LabelUnmute.Visible = False
        Else
            LabelMute.Visible = False
            LabelUnmute.Visible = True
        End If

        ' Setting Checked above raises CheckedChanged only when the value changes; this call makes
        ' the Startup shortcut match the box in either case.
        check_sob()
        Functions.RefreshInformation()
    End Sub
    Private Sub stfuSwitch_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Any resize while visible, such as a minimise, hides the form, so it returns to the tray
        ' instead of the taskbar.
        If Me.Visible = True Then
            Me.Visible = False
        End If
    End Sub
    Private Sub stfuSwitch_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Visible = False
        Functions.SetValues()
        Functions.RefreshInformation()
        My.Settings.Save()
        ' Cancelling keeps the app alive in the tray; closing only hides the form, after the values
        ' are applied and the settings saved. A Windows shutdown or logoff is not cancelled.
        e.Cancel = (e.CloseReason <> CloseReason.WindowsShutDown)
    End Sub

    Private Sub devicesBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devicesBox.SelectedIndexChanged

        ' Builds a semicolon-terminated list of the checked item texts: with A and B checked,
        ' Selected becomes "A;B;", and with none it is empty.
        Dim previous As String = ""

        For Each itm As Object In devicesBox.CheckedItems
            previous = previous & itm.ToString() & ";"
        Next

        My.Settings.Selected = previous
        Functions.RefreshInformation()
    End Sub

    Private Sub CheckRunOnStart_CheckedChanged(sender As Object, e As EventArgs) Handles CheckRunOnStart.CheckedChanged
        check_sob()
    End Sub

    Private Sub nfi_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nfi.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            My.Forms.stfuTray.Show()
            My.Forms.stfuTray.Activate()
            My.Forms.stfuTray.Width = 1
            My.Forms.stfuTray.Height = 1
        Else
            Functions.SetValues()
            Functions.RefreshInformation()
            My.Settings.Save()

            ' The first left click after load raises the opacity and shows the form; later clicks
            ' only toggle Visible.
            If Me.Opacity = 0 Then
                Me.Opacity = 1
                Me.Visible = True
            ElseIf Me.Opacity = 1 And Me.Visible = False Then
                Me.Visible = True
            Else
                Me.Visible = False
            End If

        End If

    End Sub

    Public Sub check_sob()
        Dim targetPath As String = Application.ExecutablePath
        Dim startupPath As String = Application.StartupPath

        If CheckRunOnStart.Checked Then
            ' The shortcut is created only if it is missing, so an existing one is never updated;
            ' unchecking the box deletes it.
            If (Not System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Programs & "\Startup\stfuSoundSwitch.lnk")) Then
                Dim shell = CreateObject("WScript.Shell")
                Dim shortcut = shell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs & "\Startup\stfuSoundSwitch.lnk")

                shortcut.TargetPath = targetPath
                shortcut.WorkingDirectory = startupPath & "\"
                shortcut.WindowStyle = 6
                ' ",0" selects the first icon stored in the executable.
                shortcut.IconLocation = targetPath & ",0"
                shortcut.Save()
            End If
        Else
            System.IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs & "\Startup\stfuSoundSwitch.lnk")
        End If

    End Sub

    Private Sub kbHook_KeyUp(Key As Windows.Forms.Keys) Handles kbHook.KeyUp

        ' With the hotkey box unfocused, released keys are matched against the stored hotkey.
        If TextBoxHotkey.Focused = False Then
            Dim keyValueMod As New List(Of String)

            If Key.ToString = "LControlKey" Or Key.ToString = "RControlKey" Then
                keyValueMod.Add("Ctrl")
            End If

            If Key.ToString = "LShiftKey" Or Key.ToString = "RShiftKey" Then
                keyValueMod.Add("Shift")
            End If

            If Key.ToString = "LMenu" Or Key.ToString = "RMenu" Then
                keyValueMod.Add("Alt")
            End If

            ' Keys PageUp through F24 are taken. Modifier keys fall outside this
            ' range, so the last such key is kept until a switch clears it.
            If Key >= Keys.PageUp AndAlso Key <= Keys.F24 Then
                PressedKeyTemp.Text = Key.ToString
            End If

            PressedHotkeyTemp.Text = String.Join("+", keyValueMod)
            PressedHotkeyTemp.Text = PressedHotkeyTemp.Text & "+" & PressedKeyTemp.Text

            If TextBoxHotkey.Text = PressedHotkeyTemp.Text Then
                ' With an empty device list no switch happens, and the partial key text is kept
                ' for the next release.
                If devicesBox.Items.Count <> 0 Then
                    Functions.NxtInline()
                    PressedKeyTemp.Text = ""
                    PressedHotkeyTemp.Text = ""

                End If
            End If
        Else
            ' With the hotkey box focused, the same format is written into the box, and
            ' LabelKeyTemp keeps the last non-modifier key between releases.
            Dim keyValueMod As New List(Of String)
            If Key.ToString = "LControlKey" Or Key.ToString = "RControlKey" Then
                keyValueMod.Add("Ctrl")
            End If

            If Key.ToString = "LShiftKey" Or Key.ToString = "RShiftKey" Then
                keyValueMod.Add("Shift")
            End If

            If Key.ToString = "LMenu" Or Key.ToString = "RMenu" Then
                keyValueMod.Add("Alt")
            End If

            If Key >= Keys.PageUp AndAlso Key <= Keys.F24 Then
                LabelKeyTemp.Text = Key.ToString
            End If
            TextBoxHotkey.Text = String.Join("+", keyValueMod)


            TextBoxHotkey.Text = TextBoxHotkey.Text & "+" & LabelKeyTemp.Text

        End If

    End Sub

    Private Sub clickSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clickSwitch.Click
        Functions.NxtInline()
    End Sub

    Private Sub LabelUnmute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelUnmute.Click
        ' The two labels act as a toggle pair, and only one is visible at a time; clicking one
        ' swaps them and applies the matching mute state.
        LabelUnmute.Visible = False
        LabelMute.Visible = True
        Functions.Mute()
    End Sub

    Private Sub LabelMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelMute.Click
        LabelMute.Visible = False
        LabelUnmute.Visible = True
        Functions.Unmute()
    End Sub

    Private Sub ButtonSoundCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSoundCheck.Click
        ButtonSoundCheck.Enabled = False
        Functions.SoundCheck()
        ButtonSoundCheck.Enabled = True
    End Sub

    Private Sub TimerGoProcess_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGoProcess.Tick
        ' This handler runs once per Start because it stops the timer. It hides the form and sets
        ' the opacity to 1, so the next left tray click just makes the form visible again.
        Me.Visible = False
        nfi.BalloonTipText = "stfuSoundSwitch application went to tray"
        Me.Opacity = 1
        TimerGoProcess.Stop()
    End Sub

End Class
