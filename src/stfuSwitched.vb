Public Class stfuSwitched
    ' Shown by NxtInline with the new device's name; it sits near the bottom right corner and hides itself.
    Private Sub stfuSwitched_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            Dim workingArea As Rectangle = Screen.PrimaryScreen.WorkingArea
            Location = New Point(workingArea.Right - Width - 10, workingArea.Bottom - Height - 10)
            TimerHide.Start()
        End If
    End Sub

    Private Sub TimerHide_Tick(sender As Object, e As EventArgs) Handles TimerHide.Tick
        TimerHide.Stop()
        Hide()
    End Sub
End Class
