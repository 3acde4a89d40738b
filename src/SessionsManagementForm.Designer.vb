<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SessionsManagementForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SessionsManagementForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SessionMsg2Label = New System.Windows.Forms.Label()
        Me.SessionMsgLabel = New System.Windows.Forms.Label()
        Me.Msg3Label = New System.Windows.Forms.Label()
        Me.MsgLabel = New System.Windows.Forms.Label()
        Me.Msg2Label = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SessionsListBox = New System.Windows.Forms.ListBox()
        Me.DeleteSessionButton = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.WindowHeadingLabel = New System.Windows.Forms.Label()
        Me.CreateLogButton = New System.Windows.Forms.Button()
        Me.GatwickLogButton = New System.Windows.Forms.Button()
        Me.ChopCheckBox = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SortByGroupBox = New System.Windows.Forms.GroupBox()
        Me.CallsignButton = New System.Windows.Forms.RadioButton()
        Me.ModeSButton = New System.Windows.Forms.RadioButton()
        Me.RegistrationButton = New System.Windows.Forms.RadioButton()
        Me.DateTimeButton = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SortByGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(11, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select Session"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SessionMsg2Label)
        Me.GroupBox2.Controls.Add(Me.SessionMsgLabel)
        Me.GroupBox2.Controls.Add(Me.Msg3Label)
        Me.GroupBox2.Controls.Add(Me.MsgLabel)
        Me.GroupBox2.Controls.Add(Me.Msg2Label)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 392)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 65)
        Me.GroupBox2.TabIndex = 235
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Messages"
        '
        'SessionMsg2Label
        '
        Me.SessionMsg2Label.AutoSize = True
        Me.SessionMsg2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SessionMsg2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SessionMsg2Label.Location = New System.Drawing.Point(5, 49)
        Me.SessionMsg2Label.Name = "SessionMsg2Label"
        Me.SessionMsg2Label.Size = New System.Drawing.Size(0, 13)
        Me.SessionMsg2Label.TabIndex = 236
        '
        'SessionMsgLabel
        '
        Me.SessionMsgLabel.AutoSize = True
        Me.SessionMsgLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SessionMsgLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SessionMsgLabel.Location = New System.Drawing.Point(5, 23)
        Me.SessionMsgLabel.Name = "SessionMsgLabel"
        Me.SessionMsgLabel.Size = New System.Drawing.Size(0, 13)
        Me.SessionMsgLabel.TabIndex = 237
        '
        'Msg3Label
        '
        Me.Msg3Label.AutoSize = True
        Me.Msg3Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Msg3Label.ForeColor = System.Drawing.Color.Red
        Me.Msg3Label.Location = New System.Drawing.Point(4, 50)
        Me.Msg3Label.Name = "Msg3Label"
        Me.Msg3Label.Size = New System.Drawing.Size(0, 13)
        Me.Msg3Label.TabIndex = 228
        '
        'MsgLabel
        '
        Me.MsgLabel.AutoSize = True
        Me.MsgLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MsgLabel.Location = New System.Drawing.Point(4, 20)
        Me.MsgLabel.Name = "MsgLabel"
        Me.MsgLabel.Size = New System.Drawing.Size(0, 13)
        Me.MsgLabel.TabIndex = 225
        '
        'Msg2Label
        '
        Me.Msg2Label.AutoSize = True
        Me.Msg2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Msg2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Msg2Label.Location = New System.Drawing.Point(4, 35)
        Me.Msg2Label.Name = "Msg2Label"
        Me.Msg2Label.Size = New System.Drawing.Size(0, 13)
        Me.Msg2Label.TabIndex = 227
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(154, 370)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 236
        Me.CloseButton.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.CloseButton, "Closes this Window")
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'SessionsListBox
        '
        Me.SessionsListBox.FormattingEnabled = True
        Me.SessionsListBox.Location = New System.Drawing.Point(8, 66)
        Me.SessionsListBox.Name = "SessionsListBox"
        Me.SessionsListBox.ScrollAlwaysVisible = True
        Me.SessionsListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SessionsListBox.Size = New System.Drawing.Size(368, 186)
        Me.SessionsListBox.TabIndex = 238
        '
        'DeleteSessionButton
        '
        Me.DeleteSessionButton.Location = New System.Drawing.Point(154, 260)
        Me.DeleteSessionButton.Name = "DeleteSessionButton"
        Me.DeleteSessionButton.Size = New System.Drawing.Size(75, 23)
        Me.DeleteSessionButton.TabIndex = 239
        Me.DeleteSessionButton.Text = "Delete"
        Me.ToolTip1.SetToolTip(Me.DeleteSessionButton, "Deletes the selected Session(s) and ALL associated Flights." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select the Session required. Hold dow" & _
                "n the Ctrl Key to select multiple Sessions." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click 'Delete'.")
        Me.DeleteSessionButton.UseVisualStyleBackColor = True
        Me.DeleteSessionButton.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(95, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 241
        Me.PictureBox2.TabStop = False
        '
        'WindowHeadingLabel
        '
        Me.WindowHeadingLabel.AutoSize = True
        Me.WindowHeadingLabel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowHeadingLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WindowHeadingLabel.Location = New System.Drawing.Point(138, 26)
        Me.WindowHeadingLabel.Name = "WindowHeadingLabel"
        Me.WindowHeadingLabel.Size = New System.Drawing.Size(152, 18)
        Me.WindowHeadingLabel.TabIndex = 240
        Me.WindowHeadingLabel.Text = "Session Selection"
        '
        'CreateLogButton
        '
        Me.CreateLogButton.Location = New System.Drawing.Point(151, 260)
        Me.CreateLogButton.Name = "CreateLogButton"
        Me.CreateLogButton.Size = New System.Drawing.Size(75, 23)
        Me.CreateLogButton.TabIndex = 242
        Me.CreateLogButton.Text = "Create Log"
        Me.ToolTip1.SetToolTip(Me.CreateLogButton, resources.GetString("CreateLogButton.ToolTip"))
        Me.CreateLogButton.UseVisualStyleBackColor = True
        Me.CreateLogButton.Visible = False
        '
        'GatwickLogButton
        '
        Me.GatwickLogButton.Location = New System.Drawing.Point(141, 260)
        Me.GatwickLogButton.Name = "GatwickLogButton"
        Me.GatwickLogButton.Size = New System.Drawing.Size(100, 23)
        Me.GatwickLogButton.TabIndex = 243
        Me.GatwickLogButton.Text = "Local Log"
        Me.ToolTip1.SetToolTip(Me.GatwickLogButton, resources.GetString("GatwickLogButton.ToolTip"))
        Me.GatwickLogButton.UseVisualStyleBackColor = True
        Me.GatwickLogButton.Visible = False
        '
        'ChopCheckBox
        '
        Me.ChopCheckBox.AutoSize = True
        Me.ChopCheckBox.Location = New System.Drawing.Point(153, 305)
        Me.ChopCheckBox.Name = "ChopCheckBox"
        Me.ChopCheckBox.Size = New System.Drawing.Size(62, 17)
        Me.ChopCheckBox.TabIndex = 244
        Me.ChopCheckBox.Text = "24 hour"
        Me.ToolTip1.SetToolTip(Me.ChopCheckBox, "Limits the Log to a Calendar Day")
        Me.ChopCheckBox.UseVisualStyleBackColor = True
        '
        'SortByGroupBox
        '
        Me.SortByGroupBox.Controls.Add(Me.CallsignButton)
        Me.SortByGroupBox.Controls.Add(Me.ModeSButton)
        Me.SortByGroupBox.Controls.Add(Me.RegistrationButton)
        Me.SortByGroupBox.Controls.Add(Me.DateTimeButton)
        Me.SortByGroupBox.ForeColor = System.Drawing.Color.Red
        Me.SortByGroupBox.Location = New System.Drawing.Point(11, 262)
        Me.SortByGroupBox.Name = "SortByGroupBox"
        Me.SortByGroupBox.Size = New System.Drawing.Size(100, 100)
        Me.SortByGroupBox.TabIndex = 238
        Me.SortByGroupBox.TabStop = False
        Me.SortByGroupBox.Text = "Sort By"
        '
        'CallsignButton
        '
        Me.CallsignButton.AutoSize = True
        Me.CallsignButton.ForeColor = System.Drawing.Color.Black
        Me.CallsignButton.Location = New System.Drawing.Point(8, 78)
        Me.CallsignButton.Name = "CallsignButton"
        Me.CallsignButton.Size = New System.Drawing.Size(61, 17)
        Me.CallsignButton.TabIndex = 3
        Me.CallsignButton.Text = "Callsign"
        Me.CallsignButton.UseVisualStyleBackColor = True
        '
        'ModeSButton
        '
        Me.ModeSButton.AutoSize = True
        Me.ModeSButton.ForeColor = System.Drawing.Color.Black
        Me.ModeSButton.Location = New System.Drawing.Point(8, 59)
        Me.ModeSButton.Name = "ModeSButton"
        Me.ModeSButton.Size = New System.Drawing.Size(62, 17)
        Me.ModeSButton.TabIndex = 2
        Me.ModeSButton.Text = "Mode S"
        Me.ModeSButton.UseVisualStyleBackColor = True
        '
        'RegistrationButton
        '
        Me.RegistrationButton.AutoSize = True
        Me.RegistrationButton.ForeColor = System.Drawing.Color.Black
        Me.RegistrationButton.Location = New System.Drawing.Point(8, 39)
        Me.RegistrationButton.Name = "RegistrationButton"
        Me.RegistrationButton.Size = New System.Drawing.Size(81, 17)
        Me.RegistrationButton.TabIndex = 1
        Me.RegistrationButton.Text = "Registration"
        Me.RegistrationButton.UseVisualStyleBackColor = True
        '
        'DateTimeButton
        '
        Me.DateTimeButton.AutoSize = True
        Me.DateTimeButton.Checked = True
        Me.DateTimeButton.ForeColor = System.Drawing.Color.Black
        Me.DateTimeButton.Location = New System.Drawing.Point(8, 20)
        Me.DateTimeButton.Name = "DateTimeButton"
        Me.DateTimeButton.Size = New System.Drawing.Size(76, 17)
        Me.DateTimeButton.TabIndex = 0
        Me.DateTimeButton.TabStop = True
        Me.DateTimeButton.Text = "Date/Time"
        Me.DateTimeButton.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(247, 263)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(132, 123)
        Me.TextBox1.TabIndex = 245
        Me.TextBox1.Visible = False
        '
        'SessionsManagementForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(384, 464)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ChopCheckBox)
        Me.Controls.Add(Me.GatwickLogButton)
        Me.Controls.Add(Me.CreateLogButton)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.WindowHeadingLabel)
        Me.Controls.Add(Me.DeleteSessionButton)
        Me.Controls.Add(Me.SessionsListBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SortByGroupBox)
        Me.Name = "SessionsManagementForm"
        Me.Text = "Session Selection"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SortByGroupBox.ResumeLayout(False)
        Me.SortByGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Msg3Label As System.Windows.Forms.Label
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents Msg2Label As System.Windows.Forms.Label
    Friend WithEvents SessionMsg2Label As System.Windows.Forms.Label
    Friend WithEvents SessionMsgLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SessionsListBox As System.Windows.Forms.ListBox
    Friend WithEvents DeleteSessionButton As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents WindowHeadingLabel As System.Windows.Forms.Label
    Friend WithEvents CreateLogButton As System.Windows.Forms.Button
    Friend WithEvents GatwickLogButton As System.Windows.Forms.Button
    Friend WithEvents ChopCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SortByGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ModeSButton As System.Windows.Forms.RadioButton
    Friend WithEvents RegistrationButton As System.Windows.Forms.RadioButton
    Friend WithEvents DateTimeButton As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CallsignButton As System.Windows.Forms.RadioButton
End Class
