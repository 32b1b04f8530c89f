<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class stfuSwitched
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelSwitched = New System.Windows.Forms.Label()
        Me.TimerHide = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LabelSwitched
        '
        Me.LabelSwitched.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelSwitched.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSwitched.Location = New System.Drawing.Point(0, 0)
        Me.LabelSwitched.Name = "LabelSwitched"
        Me.LabelSwitched.Size = New System.Drawing.Size(150, 20)
        Me.LabelSwitched.TabIndex = 0
        Me.LabelSwitched.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerHide
        '
        Me.TimerHide.Interval = 2000
        '
        'stfuSwitched
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(150, 20)
        Me.Controls.Add(Me.LabelSwitched)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "stfuSwitched"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "stfuSwitched"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelSwitched As System.Windows.Forms.Label
    Friend WithEvents TimerHide As System.Windows.Forms.Timer
End Class
