''' <summary>
''' Shows its context menu at the mouse cursor when loaded, sits one pixel inside the menu's corner
''' and closes once it loses focus, with menu items to quit, show the about window, or open the
''' Windows sound settings and volume mixer.
''' </summary>
Public Class stfuTray
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' Settings are saved here because End stops the process at once, without form closing
        ' events.
        My.Settings.Save()
        ' The notify icon is hidden first so its icon does not linger in the tray after End.
        If stfuSwitch.nfi.Visible Then stfuSwitch.nfi.Visible = False
        End
    End Sub
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        WindowState = FormWindowState.Normal
        stfuAbout.Show()
    End Sub
    Private Sub tray_Load(sender As Object, e As EventArgs) Handles Me.Load
        ContextMenuStrip1.Show(Cursor.Position)
        ' Placed from the menu's position after Show, so it follows wherever the menu opened.
        Left = ContextMenuStrip1.Left + 1
        Top = ContextMenuStrip1.Top + 1
    End Sub
    Private Sub tray_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate ' If the user clicks anywhere outside the tray form.
        Close()
    End Sub
    Private Sub PlaybackDevicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlaybackDevicesToolStripMenuItem.Click
        Shell("c:\windows\system32\control.exe /name Microsoft.Sound", AppWinStyle.NormalFocus)
    End Sub
    Private Sub SoundMixerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SoundMixerToolStripMenuItem.Click
        Shell("c:\windows\system32\SndVol.exe", AppWinStyle.NormalFocus)
    End Sub
End Class
