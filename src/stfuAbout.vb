Public Class stfuAbout
    Private Sub stfuAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelName.Text = My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString()
    End Sub
End Class
