<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NoAutoButton2 = New System.Windows.Forms.RadioButton
        Me.AutoButton2 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.SetButton = New System.Windows.Forms.Button
        Me.DefaultsButton = New System.Windows.Forms.Button
        Me.MsgLabel2 = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SoundButton = New System.Windows.Forms.Button
        Me.RefreshButton = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.SoundOffButton = New System.Windows.Forms.RadioButton
        Me.SoundOnButton = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.OptionsMsg2Label = New System.Windows.Forms.Label
        Me.OptionsMsgLabel = New System.Windows.Forms.Label
        Me.MsgLabel = New System.Windows.Forms.Label
        Me.Msg2Label = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.RefreshGroupBox = New System.Windows.Forms.GroupBox
        Me.RefreshOffButton = New System.Windows.Forms.RadioButton
        Me.RefreshOnButton = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RefreshGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(80, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(178, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Set Program Options"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NoAutoButton2)
        Me.GroupBox1.Controls.Add(Me.AutoButton2)
        Me.GroupBox1.Location = New System.Drawing.Point(38, 82)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(90, 60)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Auto Update"
        '
        'NoAutoButton2
        '
        Me.NoAutoButton2.AutoSize = True
        Me.NoAutoButton2.Location = New System.Drawing.Point(11, 37)
        Me.NoAutoButton2.Name = "NoAutoButton2"
        Me.NoAutoButton2.Size = New System.Drawing.Size(39, 17)
        Me.NoAutoButton2.TabIndex = 10
        Me.NoAutoButton2.Text = "No"
        Me.NoAutoButton2.UseVisualStyleBackColor = True
        '
        'AutoButton2
        '
        Me.AutoButton2.AutoSize = True
        Me.AutoButton2.Checked = True
        Me.AutoButton2.Location = New System.Drawing.Point(11, 16)
        Me.AutoButton2.Name = "AutoButton2"
        Me.AutoButton2.Size = New System.Drawing.Size(43, 17)
        Me.AutoButton2.TabIndex = 5
        Me.AutoButton2.TabStop = True
        Me.AutoButton2.Text = "Yes"
        Me.AutoButton2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(36, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Automatic DALTETEC DB Update during GAS LOAD"
        '
        'SetButton
        '
        Me.SetButton.Location = New System.Drawing.Point(45, 148)
        Me.SetButton.Name = "SetButton"
        Me.SetButton.Size = New System.Drawing.Size(75, 23)
        Me.SetButton.TabIndex = 15
        Me.SetButton.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.SetButton, resources.GetString("SetButton.ToolTip"))
        Me.SetButton.UseVisualStyleBackColor = True
        '
        'DefaultsButton
        '
        Me.DefaultsButton.Location = New System.Drawing.Point(45, 339)
        Me.DefaultsButton.Name = "DefaultsButton"
        Me.DefaultsButton.Size = New System.Drawing.Size(75, 23)
        Me.DefaultsButton.TabIndex = 20
        Me.DefaultsButton.Text = "Defaults"
        Me.ToolTip1.SetToolTip(Me.DefaultsButton, "Resets the updating options to the default setting of 'No'.")
        Me.DefaultsButton.UseVisualStyleBackColor = True
        '
        'MsgLabel2
        '
        Me.MsgLabel2.AutoSize = True
        Me.MsgLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MsgLabel2.Location = New System.Drawing.Point(27, 286)
        Me.MsgLabel2.Name = "MsgLabel2"
        Me.MsgLabel2.Size = New System.Drawing.Size(0, 13)
        Me.MsgLabel2.TabIndex = 31
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(193, 339)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 500
        Me.CloseButton.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.CloseButton, "Closes this Window")
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'SoundButton
        '
        Me.SoundButton.Location = New System.Drawing.Point(45, 286)
        Me.SoundButton.Name = "SoundButton"
        Me.SoundButton.Size = New System.Drawing.Size(75, 23)
        Me.SoundButton.TabIndex = 50
        Me.SoundButton.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.SoundButton, "Sets your preference for the use of audible alerts." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select 'On' if y" & _
                "ou wish to hear alerts." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select 'Off' if you do not " & _
                " wish to hear alerts.")
        Me.SoundButton.UseVisualStyleBackColor = True
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(193, 288)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(75, 23)
        Me.RefreshButton.TabIndex = 503
        Me.RefreshButton.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.RefreshButton, "Sets your preference for the use of audible alerts." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select 'On' if y" & _
                "ou wish to hear alerts." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select 'Off' if you do not " & _
                " wish to hear alerts.")
        Me.RefreshButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SoundOffButton)
        Me.GroupBox2.Controls.Add(Me.SoundOnButton)
        Me.GroupBox2.Location = New System.Drawing.Point(37, 217)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(90, 60)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sound"
        '
        'SoundOffButton
        '
        Me.SoundOffButton.AutoSize = True
        Me.SoundOffButton.Location = New System.Drawing.Point(11, 37)
        Me.SoundOffButton.Name = "SoundOffButton"
        Me.SoundOffButton.Size = New System.Drawing.Size(39, 17)
        Me.SoundOffButton.TabIndex = 45
        Me.SoundOffButton.Text = "Off"
        Me.SoundOffButton.UseVisualStyleBackColor = True
        '
        'SoundOnButton
        '
        Me.SoundOnButton.AutoSize = True
        Me.SoundOnButton.Checked = True
        Me.SoundOnButton.Location = New System.Drawing.Point(11, 16)
        Me.SoundOnButton.Name = "SoundOnButton"
        Me.SoundOnButton.Size = New System.Drawing.Size(39, 17)
        Me.SoundOnButton.TabIndex = 40
        Me.SoundOnButton.TabStop = True
        Me.SoundOnButton.Text = "On"
        Me.SoundOnButton.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(35, 193)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Sound Setting"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.OptionsMsg2Label)
        Me.GroupBox3.Controls.Add(Me.OptionsMsgLabel)
        Me.GroupBox3.Controls.Add(Me.MsgLabel)
        Me.GroupBox3.Controls.Add(Me.Msg2Label)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 368)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(288, 50)
        Me.GroupBox3.TabIndex = 242
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Messages"
        '
        'OptionsMsg2Label
        '
        Me.OptionsMsg2Label.AutoSize = True
        Me.OptionsMsg2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsMsg2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OptionsMsg2Label.Location = New System.Drawing.Point(6, 33)
        Me.OptionsMsg2Label.Name = "OptionsMsg2Label"
        Me.OptionsMsg2Label.Size = New System.Drawing.Size(0, 13)
        Me.OptionsMsg2Label.TabIndex = 229
        '
        'OptionsMsgLabel
        '
        Me.OptionsMsgLabel.AutoSize = True
        Me.OptionsMsgLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsMsgLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OptionsMsgLabel.Location = New System.Drawing.Point(6, 16)
        Me.OptionsMsgLabel.Name = "OptionsMsgLabel"
        Me.OptionsMsgLabel.Size = New System.Drawing.Size(0, 13)
        Me.OptionsMsgLabel.TabIndex = 228
        '
        'MsgLabel
        '
        Me.MsgLabel.AutoSize = True
        Me.MsgLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MsgLabel.Location = New System.Drawing.Point(5, 20)
        Me.MsgLabel.Name = "MsgLabel"
        Me.MsgLabel.Size = New System.Drawing.Size(0, 13)
        Me.MsgLabel.TabIndex = 225
        '
        'Msg2Label
        '
        Me.Msg2Label.AutoSize = True
        Me.Msg2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Msg2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Msg2Label.Location = New System.Drawing.Point(5, 35)
        Me.Msg2Label.Name = "Msg2Label"
        Me.Msg2Label.Size = New System.Drawing.Size(0, 13)
        Me.Msg2Label.TabIndex = 227
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(37, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(180, 193)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 13)
        Me.Label4.TabIndex = 502
        Me.Label4.Text = "BaseStation Refresh"
        '
        'RefreshGroupBox
        '
        Me.RefreshGroupBox.Controls.Add(Me.RefreshOffButton)
        Me.RefreshGroupBox.Controls.Add(Me.RefreshOnButton)
        Me.RefreshGroupBox.Location = New System.Drawing.Point(182, 217)
        Me.RefreshGroupBox.Name = "RefreshGroupBox"
        Me.RefreshGroupBox.Size = New System.Drawing.Size(90, 60)
        Me.RefreshGroupBox.TabIndex = 501
        Me.RefreshGroupBox.TabStop = False
        Me.RefreshGroupBox.Text = "Refresh"
        '
        'RefreshOffButton
        '
        Me.RefreshOffButton.AutoSize = True
        Me.RefreshOffButton.Checked = True
        Me.RefreshOffButton.Location = New System.Drawing.Point(11, 37)
        Me.RefreshOffButton.Name = "RefreshOffButton"
        Me.RefreshOffButton.Size = New System.Drawing.Size(39, 17)
        Me.RefreshOffButton.TabIndex = 45
        Me.RefreshOffButton.TabStop = True
        Me.RefreshOffButton.Text = "Off"
        Me.RefreshOffButton.UseVisualStyleBackColor = True
        '
        'RefreshOnButton
        '
        Me.RefreshOnButton.AutoSize = True
        Me.RefreshOnButton.Location = New System.Drawing.Point(11, 16)
        Me.RefreshOnButton.Name = "RefreshOnButton"
        Me.RefreshOnButton.Size = New System.Drawing.Size(39, 17)
        Me.RefreshOnButton.TabIndex = 40
        Me.RefreshOnButton.Text = "On"
        Me.RefreshOnButton.UseVisualStyleBackColor = True
        '
        'OptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 424)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.RefreshGroupBox)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.SoundButton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.MsgLabel2)
        Me.Controls.Add(Me.DefaultsButton)
        Me.Controls.Add(Me.SetButton)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "OptionsForm"
        Me.Text = "Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RefreshGroupBox.ResumeLayout(False)
        Me.RefreshGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NoAutoButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents AutoButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents SetButton As System.Windows.Forms.Button
    Friend WithEvents DefaultsButton As System.Windows.Forms.Button
    Friend WithEvents MsgLabel2 As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SoundOffButton As System.Windows.Forms.RadioButton
    Friend WithEvents SoundOnButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SoundButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionsMsg2Label As System.Windows.Forms.Label
    Friend WithEvents OptionsMsgLabel As System.Windows.Forms.Label
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents Msg2Label As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RefreshGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RefreshOffButton As System.Windows.Forms.RadioButton
    Friend WithEvents RefreshOnButton As System.Windows.Forms.RadioButton
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
End Class
