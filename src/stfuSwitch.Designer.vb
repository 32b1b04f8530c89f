<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class stfuSwitch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(stfuSwitch))
        Me.GroupBoxDevices = New System.Windows.Forms.GroupBox()
        Me.Labelcurrentdev = New System.Windows.Forms.Label()
        Me.DefaultDeviceLabel = New System.Windows.Forms.Label()
        Me.devicesBox = New System.Windows.Forms.CheckedListBox()
        Me.LabelDefaultDeviceFrame = New System.Windows.Forms.Label()
        Me.TextBoxHotkey = New System.Windows.Forms.TextBox()
        Me.LabelHotkey = New System.Windows.Forms.Label()
        Me.CheckRunOnStart = New System.Windows.Forms.CheckBox()
        Me.GroupBoxSettings = New System.Windows.Forms.GroupBox()
        Me.ButtonSoundCheck = New System.Windows.Forms.Button()
        Me.LabelMute = New System.Windows.Forms.Label()
        Me.LabelUnmute = New System.Windows.Forms.Label()
        Me.nfi = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.clickSwitch = New System.Windows.Forms.Label()
        Me.LabelKeyTemp = New System.Windows.Forms.Label()
        Me.PressedHotkeyTemp = New System.Windows.Forms.Label()
        Me.PressedKeyTemp = New System.Windows.Forms.Label()
        Me.TimerGoProcess = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxDevices.SuspendLayout()
        Me.GroupBoxSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxDevices
        '
        Me.GroupBoxDevices.BackColor = System.Drawing.Color.White
        Me.GroupBoxDevices.Controls.Add(Me.Labelcurrentdev)
        Me.GroupBoxDevices.Controls.Add(Me.DefaultDeviceLabel)
        Me.GroupBoxDevices.Controls.Add(Me.devicesBox)
        Me.GroupBoxDevices.Controls.Add(Me.LabelDefaultDeviceFrame)
        Me.GroupBoxDevices.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxDevices.Location = New System.Drawing.Point(11, 4)
        Me.GroupBoxDevices.Name = "GroupBoxDevices"
        Me.GroupBoxDevices.Size = New System.Drawing.Size(326, 133)
        Me.GroupBoxDevices.TabIndex = 0
        Me.GroupBoxDevices.TabStop = False
        Me.GroupBoxDevices.Text = "Devices"
        '
        'Labelcurrentdev
        '
        Me.Labelcurrentdev.AutoSize = True
        Me.Labelcurrentdev.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Labelcurrentdev.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelcurrentdev.ForeColor = System.Drawing.Color.Black
        Me.Labelcurrentdev.Location = New System.Drawing.Point(12, 114)
        Me.Labelcurrentdev.Name = "Labelcurrentdev"
        Me.Labelcurrentdev.Size = New System.Drawing.Size(122, 12)
        Me.Labelcurrentdev.TabIndex = 3
        Me.Labelcurrentdev.Text = "Current default device:"
        '
        'DefaultDeviceLabel
        '
        Me.DefaultDeviceLabel.AutoSize = True
        Me.DefaultDeviceLabel.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.DefaultDeviceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultDeviceLabel.ForeColor = System.Drawing.Color.Black
        Me.DefaultDeviceLabel.Location = New System.Drawing.Point(131, 114)
        Me.DefaultDeviceLabel.Name = "DefaultDeviceLabel"
        Me.DefaultDeviceLabel.Size = New System.Drawing.Size(105, 12)
        Me.DefaultDeviceLabel.TabIndex = 5
        Me.DefaultDeviceLabel.Text = "DefaultDeviceLabel"
        '
        'devicesBox
        '
        Me.devicesBox.CheckOnClick = True
        Me.devicesBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.devicesBox.FormattingEnabled = True
        Me.devicesBox.Location = New System.Drawing.Point(9, 16)
        Me.devicesBox.Name = "devicesBox"
        Me.devicesBox.Size = New System.Drawing.Size(309, 94)
        Me.devicesBox.TabIndex = 1
        '
        'LabelDefaultDeviceFrame
        '
        Me.LabelDefaultDeviceFrame.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LabelDefaultDeviceFrame.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDefaultDeviceFrame.Location = New System.Drawing.Point(10, 112)
        Me.LabelDefaultDeviceFrame.Name = "LabelDefaultDeviceFrame"
        Me.LabelDefaultDeviceFrame.Size = New System.Drawing.Size(308, 18)
        Me.LabelDefaultDeviceFrame.TabIndex = 15
        '
        'TextBoxHotkey
        '
        Me.TextBoxHotkey.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxHotkey.Cursor = System.Windows.Forms.Cursors.Cross
        Me.TextBoxHotkey.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHotkey.ForeColor = System.Drawing.Color.White
        Me.TextBoxHotkey.Location = New System.Drawing.Point(112, 16)
        Me.TextBoxHotkey.MaxLength = 15
        Me.TextBoxHotkey.Name = "TextBoxHotkey"
        Me.TextBoxHotkey.ReadOnly = True
        Me.TextBoxHotkey.Size = New System.Drawing.Size(126, 18)
        Me.TextBoxHotkey.TabIndex = 2
        Me.TextBoxHotkey.Text = "Click here to set the hotkey"
        Me.TextBoxHotkey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelHotkey
        '
        Me.LabelHotkey.AutoSize = True
        Me.LabelHotkey.Location = New System.Drawing.Point(8, 18)
        Me.LabelHotkey.Name = "LabelHotkey"
        Me.LabelHotkey.Size = New System.Drawing.Size(55, 13)
        Me.LabelHotkey.TabIndex = 2
        Me.LabelHotkey.Text = "Hotkey(s) "
        '
        'CheckRunOnStart
        '
        Me.CheckRunOnStart.AutoSize = True
        Me.CheckRunOnStart.Checked = True
        Me.CheckRunOnStart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckRunOnStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckRunOnStart.Location = New System.Drawing.Point(11, 41)
        Me.CheckRunOnStart.Name = "CheckRunOnStart"
        Me.CheckRunOnStart.Size = New System.Drawing.Size(93, 17)
        Me.CheckRunOnStart.TabIndex = 3
        Me.CheckRunOnStart.Text = "Run at startup"
        Me.CheckRunOnStart.UseVisualStyleBackColor = True
        '
        'GroupBoxSettings
        '
        Me.GroupBoxSettings.Controls.Add(Me.ButtonSoundCheck)
        Me.GroupBoxSettings.Controls.Add(Me.LabelMute)
        Me.GroupBoxSettings.Controls.Add(Me.LabelUnmute)
        Me.GroupBoxSettings.Controls.Add(Me.CheckRunOnStart)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxHotkey)
        Me.GroupBoxSettings.Controls.Add(Me.LabelHotkey)
        Me.GroupBoxSettings.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxSettings.Location = New System.Drawing.Point(11, 140)
        Me.GroupBoxSettings.Name = "GroupBoxSettings"
        Me.GroupBoxSettings.Size = New System.Drawing.Size(246, 64)
        Me.GroupBoxSettings.TabIndex = 2
        Me.GroupBoxSettings.TabStop = False
        Me.GroupBoxSettings.Text = "Settings"
        '
        'ButtonSoundCheck
        '
        Me.ButtonSoundCheck.Cursor = System.Windows.Forms.Cursors.Cross
        Me.ButtonSoundCheck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSoundCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSoundCheck.Image = CType(resources.GetObject("ButtonSoundCheck.Image"), System.Drawing.Image)
        Me.ButtonSoundCheck.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSoundCheck.Location = New System.Drawing.Point(112, 37)
        Me.ButtonSoundCheck.Name = "ButtonSoundCheck"
        Me.ButtonSoundCheck.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.ButtonSoundCheck.Size = New System.Drawing.Size(93, 21)
        Me.ButtonSoundCheck.TabIndex = 5
        Me.ButtonSoundCheck.Text = "SoundCheck"
        Me.ButtonSoundCheck.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ButtonSoundCheck.UseVisualStyleBackColor = True
        '
        'LabelMute
        '
        Me.LabelMute.BackColor = System.Drawing.Color.White
        Me.LabelMute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMute.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LabelMute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMute.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMute.Image = CType(resources.GetObject("LabelMute.Image"), System.Drawing.Image)
        Me.LabelMute.Location = New System.Drawing.Point(211, 37)
        Me.LabelMute.Name = "LabelMute"
        Me.LabelMute.Size = New System.Drawing.Size(27, 21)
        Me.LabelMute.TabIndex = 0
        Me.LabelMute.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelMute.Visible = False
        '
        'LabelUnmute
        '
        Me.LabelUnmute.BackColor = System.Drawing.Color.White
        Me.LabelUnmute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnmute.Cursor = System.Windows.Forms.Cursors.Cross
        Me.LabelUnmute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelUnmute.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnmute.Image = CType(resources.GetObject("LabelUnmute.Image"), System.Drawing.Image)
        Me.LabelUnmute.Location = New System.Drawing.Point(211, 37)
        Me.LabelUnmute.Name = "LabelUnmute"
        Me.LabelUnmute.Size = New System.Drawing.Size(27, 21)
        Me.LabelUnmute.TabIndex = 4
        Me.LabelUnmute.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nfi
        '
        Me.nfi.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.nfi.BalloonTipText = "stfuSoundSwitch is running from the system tray"
        Me.nfi.BalloonTipTitle = "stfuSoundSwitch says"
        Me.nfi.Icon = CType(resources.GetObject("nfi.Icon"), System.Drawing.Icon)
        Me.nfi.Text = "stfuSoundSwitch"
        '
        'clickSwitch
        '
        Me.clickSwitch.Cursor = System.Windows.Forms.Cursors.Cross
        Me.clickSwitch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.clickSwitch.Image = CType(resources.GetObject("clickSwitch.Image"), System.Drawing.Image)
        Me.clickSwitch.Location = New System.Drawing.Point(260, 144)
        Me.clickSwitch.Name = "clickSwitch"
        Me.clickSwitch.Size = New System.Drawing.Size(73, 60)
        Me.clickSwitch.TabIndex = 6
        '
        'LabelKeyTemp
        '
        Me.LabelKeyTemp.AutoSize = True
        Me.LabelKeyTemp.Location = New System.Drawing.Point(261, 144)
        Me.LabelKeyTemp.Name = "LabelKeyTemp"
        Me.LabelKeyTemp.Size = New System.Drawing.Size(0, 13)
        Me.LabelKeyTemp.TabIndex = 12
        Me.LabelKeyTemp.Visible = False
        '
        'PressedHotkeyTemp
        '
        Me.PressedHotkeyTemp.AutoSize = True
        Me.PressedHotkeyTemp.Location = New System.Drawing.Point(260, 163)
        Me.PressedHotkeyTemp.Name = "PressedHotkeyTemp"
        Me.PressedHotkeyTemp.Size = New System.Drawing.Size(0, 13)
        Me.PressedHotkeyTemp.TabIndex = 13
        Me.PressedHotkeyTemp.Visible = False
        '
        'PressedKeyTemp
        '
        Me.PressedKeyTemp.AutoSize = True
        Me.PressedKeyTemp.Location = New System.Drawing.Point(263, 188)
        Me.PressedKeyTemp.Name = "PressedKeyTemp"
        Me.PressedKeyTemp.Size = New System.Drawing.Size(0, 13)
        Me.PressedKeyTemp.TabIndex = 14
        Me.PressedKeyTemp.Visible = False
        '
        'TimerGoProcess
        '
        Me.TimerGoProcess.Enabled = True
        Me.TimerGoProcess.Interval = 1
        '
        'stfuSwitch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(346, 211)
        Me.Controls.Add(Me.clickSwitch)
        Me.Controls.Add(Me.PressedKeyTemp)
        Me.Controls.Add(Me.PressedHotkeyTemp)
        Me.Controls.Add(Me.LabelKeyTemp)
        Me.Controls.Add(Me.GroupBoxSettings)
        Me.Controls.Add(Me.GroupBoxDevices)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(362, 250)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(362, 250)
        Me.Name = "stfuSwitch"
        Me.Opacity = 0.99R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "stfuSoundSwitch"
        Me.TopMost = True
        Me.GroupBoxDevices.ResumeLayout(False)
        Me.GroupBoxDevices.PerformLayout()
        Me.GroupBoxSettings.ResumeLayout(False)
        Me.GroupBoxSettings.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxDevices As System.Windows.Forms.GroupBox
    Friend WithEvents devicesBox As System.Windows.Forms.CheckedListBox
    Friend WithEvents TextBoxHotkey As System.Windows.Forms.TextBox
    Friend WithEvents LabelHotkey As System.Windows.Forms.Label
    Friend WithEvents CheckRunOnStart As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxSettings As System.Windows.Forms.GroupBox
    Friend WithEvents nfi As System.Windows.Forms.NotifyIcon
    Friend WithEvents DefaultDeviceLabel As System.Windows.Forms.Label
    Friend WithEvents Labelcurrentdev As System.Windows.Forms.Label
    Friend WithEvents LabelDefaultDeviceFrame As System.Windows.Forms.Label
    Friend WithEvents clickSwitch As System.Windows.Forms.Label
    Friend WithEvents LabelUnmute As System.Windows.Forms.Label
    Friend WithEvents LabelKeyTemp As System.Windows.Forms.Label
    Friend WithEvents PressedHotkeyTemp As System.Windows.Forms.Label
    Friend WithEvents PressedKeyTemp As System.Windows.Forms.Label
    Friend WithEvents LabelMute As System.Windows.Forms.Label
    Friend WithEvents ButtonSoundCheck As System.Windows.Forms.Button
    Friend WithEvents TimerGoProcess As System.Windows.Forms.Timer

End Class
