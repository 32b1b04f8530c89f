Module Functions

    Public Function getmute() As Boolean
        Return api_declare.GetMute()
    End Function

    Public Sub Mute()
        api_declare.SetMute(True)
    End Sub

    Public Sub Unmute()
        api_declare.SetMute(False)
    End Sub

    Public Sub RefreshInformation()
        ' Only new names are added: clearing the list would raise devicesBox_SelectedIndexChanged and wipe Selected.
        Dim picked() As String = Split(My.Settings.Selected, ";")
        For Each device As String In api_declare.PlaybackDevices()
            If Not stfuSwitch.devicesBox.Items.Contains(device) Then
                stfuSwitch.devicesBox.Items.Add(device, picked.Contains(device))
            End If
        Next
        stfuSwitch.DefaultDeviceLabel.Text = api_declare.DefaultDevice()
    End Sub

    Public Sub SetValues()
        My.Settings.Hotkey = stfuSwitch.TextBoxHotkey.Text
        My.Settings.Runonstartup = stfuSwitch.CheckRunOnStart.Checked.ToString()
    End Sub

    Public Sub NxtInline()
        ' The device after the default one among the picked ones; the first when the default isn't picked.
        Dim picked() As String = My.Settings.Selected.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
        If picked.Length = 0 Then Return

        Dim nextDevice As String = picked((Array.IndexOf(picked, api_declare.DefaultDevice()) + 1) Mod picked.Length)
        api_declare.SetDefaultDevice(nextDevice)
        RefreshInformation()
        stfuSwitched.LabelSwitched.Text = nextDevice
        stfuSwitched.Show()
    End Sub

    Public Sub SoundCheck()
        api_declare.Beep(800, 300)
    End Sub

End Module
