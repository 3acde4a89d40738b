<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EMailSetUpForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EMailSetUpForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.FromAddrBox = New System.Windows.Forms.TextBox
        Me.ToAddrBox = New System.Windows.Forms.TextBox
        Me.ISPAddrBox = New System.Windows.Forms.TextBox
        Me.UserNameBox = New System.Windows.Forms.TextBox
        Me.PWBox = New System.Windows.Forms.TextBox
        Me.SetHeadingsButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.EMailMsg2Label = New System.Windows.Forms.Label
        Me.EMailMsgLabel = New System.Windows.Forms.Label
        Me.MsgLabel = New System.Windows.Forms.Label
        Me.Msg2Label = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ClearHeadingsButton = New System.Windows.Forms.Button
        Me.CCAddrBox = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.BCCAddrBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GMTRadioButton = New System.Windows.Forms.RadioButton
        Me.LocalTimeRadioButton = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.DALTETECLocationBox = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.LogAuthorBox = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ClearEMailButton = New System.Windows.Forms.Button
        Me.SetEMailButton = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ClearLocalButton = New System.Windows.Forms.Button
        Me.LocalNameBox = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.AltitudeDiffBox = New System.Windows.Forms.TextBox
        Me.MaxAltitudeBox = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.SetLocalLogButton = New System.Windows.Forms.Button
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(357, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "From Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(367, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "To Address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(330, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ISP SMTP Address"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(371, 278)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "UserName"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(375, 308)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Password"
        '
        'FromAddrBox
        '
        Me.FromAddrBox.Location = New System.Drawing.Point(431, 94)
        Me.FromAddrBox.Name = "FromAddrBox"
        Me.FromAddrBox.Size = New System.Drawing.Size(176, 20)
        Me.FromAddrBox.TabIndex = 5
        '
        'ToAddrBox
        '
        Me.ToAddrBox.Location = New System.Drawing.Point(431, 124)
        Me.ToAddrBox.Name = "ToAddrBox"
        Me.ToAddrBox.Size = New System.Drawing.Size(176, 20)
        Me.ToAddrBox.TabIndex = 10
        '
        'ISPAddrBox
        '
        Me.ISPAddrBox.Location = New System.Drawing.Point(431, 245)
        Me.ISPAddrBox.Name = "ISPAddrBox"
        Me.ISPAddrBox.Size = New System.Drawing.Size(176, 20)
        Me.ISPAddrBox.TabIndex = 25
        '
        'UserNameBox
        '
        Me.UserNameBox.Location = New System.Drawing.Point(431, 275)
        Me.UserNameBox.Name = "UserNameBox"
        Me.UserNameBox.Size = New System.Drawing.Size(111, 20)
        Me.UserNameBox.TabIndex = 30
        '
        'PWBox
        '
        Me.PWBox.Location = New System.Drawing.Point(431, 305)
        Me.PWBox.Name = "PWBox"
        Me.PWBox.Size = New System.Drawing.Size(111, 20)
        Me.PWBox.TabIndex = 35
        '
        'SetHeadingsButton
        '
        Me.SetHeadingsButton.Location = New System.Drawing.Point(40, 208)
        Me.SetHeadingsButton.Name = "SetHeadingsButton"
        Me.SetHeadingsButton.Size = New System.Drawing.Size(75, 23)
        Me.SetHeadingsButton.TabIndex = 100
        Me.SetHeadingsButton.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.SetHeadingsButton, "Records your Log header details for repeated re-use when mailing generated Logs")
        Me.SetHeadingsButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(274, 430)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 300
        Me.CloseButton.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.CloseButton, "Closes this Window")
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.EMailMsg2Label)
        Me.GroupBox3.Controls.Add(Me.EMailMsgLabel)
        Me.GroupBox3.Controls.Add(Me.MsgLabel)
        Me.GroupBox3.Controls.Add(Me.Msg2Label)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 461)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(605, 50)
        Me.GroupBox3.TabIndex = 243
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Messages"
        '
        'EMailMsg2Label
        '
        Me.EMailMsg2Label.AutoSize = True
        Me.EMailMsg2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EMailMsg2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EMailMsg2Label.Location = New System.Drawing.Point(6, 33)
        Me.EMailMsg2Label.Name = "EMailMsg2Label"
        Me.EMailMsg2Label.Size = New System.Drawing.Size(0, 13)
        Me.EMailMsg2Label.TabIndex = 229
        '
        'EMailMsgLabel
        '
        Me.EMailMsgLabel.AutoSize = True
        Me.EMailMsgLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EMailMsgLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EMailMsgLabel.Location = New System.Drawing.Point(6, 16)
        Me.EMailMsgLabel.Name = "EMailMsgLabel"
        Me.EMailMsgLabel.Size = New System.Drawing.Size(0, 13)
        Me.EMailMsgLabel.TabIndex = 228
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(331, 225)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 13)
        Me.Label6.TabIndex = 244
        Me.Label6.Text = "If Authentication Required"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(77, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 18)
        Me.Label7.TabIndex = 245
        Me.Label7.Text = "Set Log Details"
        '
        'ClearHeadingsButton
        '
        Me.ClearHeadingsButton.Location = New System.Drawing.Point(137, 208)
        Me.ClearHeadingsButton.Name = "ClearHeadingsButton"
        Me.ClearHeadingsButton.Size = New System.Drawing.Size(75, 23)
        Me.ClearHeadingsButton.TabIndex = 200
        Me.ClearHeadingsButton.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearHeadingsButton, "Clears all data entry fields")
        Me.ClearHeadingsButton.UseVisualStyleBackColor = True
        '
        'CCAddrBox
        '
        Me.CCAddrBox.Location = New System.Drawing.Point(430, 154)
        Me.CCAddrBox.Name = "CCAddrBox"
        Me.CCAddrBox.Size = New System.Drawing.Size(176, 20)
        Me.CCAddrBox.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(407, 161)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 248
        Me.Label8.Text = "CC"
        '
        'BCCAddrBox
        '
        Me.BCCAddrBox.Location = New System.Drawing.Point(430, 184)
        Me.BCCAddrBox.Name = "BCCAddrBox"
        Me.BCCAddrBox.Size = New System.Drawing.Size(176, 20)
        Me.BCCAddrBox.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(400, 187)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 250
        Me.Label9.Text = "BCC"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(56, 127)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 251
        Me.Label10.Text = "DALTETEC Time"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GMTRadioButton)
        Me.GroupBox1.Controls.Add(Me.LocalTimeRadioButton)
        Me.GroupBox1.Location = New System.Drawing.Point(117, 116)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(107, 45)
        Me.GroupBox1.TabIndex = 252
        Me.GroupBox1.TabStop = False
        '
        'GMTRadioButton
        '
        Me.GMTRadioButton.AutoSize = True
        Me.GMTRadioButton.Location = New System.Drawing.Point(6, 27)
        Me.GMTRadioButton.Name = "GMTRadioButton"
        Me.GMTRadioButton.Size = New System.Drawing.Size(76, 17)
        Me.GMTRadioButton.TabIndex = 50
        Me.GMTRadioButton.Text = "GMT/UTC"
        Me.GMTRadioButton.UseVisualStyleBackColor = True
        '
        'LocalTimeRadioButton
        '
        Me.LocalTimeRadioButton.AutoSize = True
        Me.LocalTimeRadioButton.Checked = True
        Me.LocalTimeRadioButton.Location = New System.Drawing.Point(6, 8)
        Me.LocalTimeRadioButton.Name = "LocalTimeRadioButton"
        Me.LocalTimeRadioButton.Size = New System.Drawing.Size(51, 17)
        Me.LocalTimeRadioButton.TabIndex = 45
        Me.LocalTimeRadioButton.TabStop = True
        Me.LocalTimeRadioButton.Text = "Local"
        Me.LocalTimeRadioButton.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(38, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 253
        Me.Label11.Text = "DALTETEC Location"
        '
        'DALTETECLocationBox
        '
        Me.DALTETECLocationBox.Location = New System.Drawing.Point(112, 94)
        Me.DALTETECLocationBox.Name = "DALTETECLocationBox"
        Me.DALTETECLocationBox.Size = New System.Drawing.Size(176, 20)
        Me.DALTETECLocationBox.TabIndex = 40
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(34, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 246
        Me.PictureBox2.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(65, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 254
        Me.Label12.Text = "Author"
        '
        'LogAuthorBox
        '
        Me.LogAuthorBox.Location = New System.Drawing.Point(112, 169)
        Me.LogAuthorBox.Name = "LogAuthorBox"
        Me.LogAuthorBox.Size = New System.Drawing.Size(100, 20)
        Me.LogAuthorBox.TabIndex = 55
        '
        'ClearEMailButton
        '
        Me.ClearEMailButton.Location = New System.Drawing.Point(455, 347)
        Me.ClearEMailButton.Name = "ClearEMailButton"
        Me.ClearEMailButton.Size = New System.Drawing.Size(75, 23)
        Me.ClearEMailButton.TabIndex = 304
        Me.ClearEMailButton.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearEMailButton, "Clears all data entry fields")
        Me.ClearEMailButton.UseVisualStyleBackColor = True
        '
        'SetEMailButton
        '
        Me.SetEMailButton.Location = New System.Drawing.Point(358, 347)
        Me.SetEMailButton.Name = "SetEMailButton"
        Me.SetEMailButton.Size = New System.Drawing.Size(75, 23)
        Me.SetEMailButton.TabIndex = 303
        Me.SetEMailButton.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.SetEMailButton, "Records your EMail details for repeated re-use when mailing generated Logs")
        Me.SetEMailButton.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(330, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 17)
        Me.Label13.TabIndex = 301
        Me.Label13.Text = "EMail"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(12, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(115, 17)
        Me.Label14.TabIndex = 302
        Me.Label14.Text = "Report Headings"
        '
        'ClearLocalButton
        '
        Me.ClearLocalButton.Location = New System.Drawing.Point(137, 385)
        Me.ClearLocalButton.Name = "ClearLocalButton"
        Me.ClearLocalButton.Size = New System.Drawing.Size(75, 23)
        Me.ClearLocalButton.TabIndex = 309
        Me.ClearLocalButton.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearLocalButton, "Clears all data entry fields")
        Me.ClearLocalButton.UseVisualStyleBackColor = True
        '
        'LocalNameBox
        '
        Me.LocalNameBox.Location = New System.Drawing.Point(112, 293)
        Me.LocalNameBox.Name = "LocalNameBox"
        Me.LocalNameBox.Size = New System.Drawing.Size(100, 20)
        Me.LocalNameBox.TabIndex = 305
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(43, 296)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 13)
        Me.Label15.TabIndex = 313
        Me.Label15.Text = "Local Name"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 353)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 13)
        Me.Label16.TabIndex = 312
        Me.Label16.Text = "Altitude Difference"
        '
        'AltitudeDiffBox
        '
        Me.AltitudeDiffBox.Location = New System.Drawing.Point(112, 350)
        Me.AltitudeDiffBox.Name = "AltitudeDiffBox"
        Me.AltitudeDiffBox.Size = New System.Drawing.Size(100, 20)
        Me.AltitudeDiffBox.TabIndex = 307
        '
        'MaxAltitudeBox
        '
        Me.MaxAltitudeBox.Location = New System.Drawing.Point(112, 322)
        Me.MaxAltitudeBox.Name = "MaxAltitudeBox"
        Me.MaxAltitudeBox.Size = New System.Drawing.Size(100, 20)
        Me.MaxAltitudeBox.TabIndex = 306
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(42, 325)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 13)
        Me.Label17.TabIndex = 311
        Me.Label17.Text = "Max Altitude"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(12, 262)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 17)
        Me.Label18.TabIndex = 310
        Me.Label18.Text = "Local Log"
        '
        'SetLocalLogButton
        '
        Me.SetLocalLogButton.Location = New System.Drawing.Point(41, 385)
        Me.SetLocalLogButton.Name = "SetLocalLogButton"
        Me.SetLocalLogButton.Size = New System.Drawing.Size(75, 23)
        Me.SetLocalLogButton.TabIndex = 308
        Me.SetLocalLogButton.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.SetLocalLogButton, resources.GetString("SetLocalLogButton.ToolTip"))
        Me.SetLocalLogButton.UseVisualStyleBackColor = True
        '
        'EMailSetUpForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(611, 514)
        Me.Controls.Add(Me.ClearLocalButton)
        Me.Controls.Add(Me.LocalNameBox)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.AltitudeDiffBox)
        Me.Controls.Add(Me.MaxAltitudeBox)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.SetLocalLogButton)
        Me.Controls.Add(Me.ClearEMailButton)
        Me.Controls.Add(Me.SetEMailButton)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.LogAuthorBox)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DALTETECLocationBox)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.BCCAddrBox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CCAddrBox)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ClearHeadingsButton)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.SetHeadingsButton)
        Me.Controls.Add(Me.PWBox)
        Me.Controls.Add(Me.UserNameBox)
        Me.Controls.Add(Me.ISPAddrBox)
        Me.Controls.Add(Me.ToAddrBox)
        Me.Controls.Add(Me.FromAddrBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "EMailSetUpForm"
        Me.Text = "EMailSetUp"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FromAddrBox As System.Windows.Forms.TextBox
    Friend WithEvents ToAddrBox As System.Windows.Forms.TextBox
    Friend WithEvents ISPAddrBox As System.Windows.Forms.TextBox
    Friend WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents PWBox As System.Windows.Forms.TextBox
    Friend WithEvents SetHeadingsButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents EMailMsg2Label As System.Windows.Forms.Label
    Friend WithEvents EMailMsgLabel As System.Windows.Forms.Label
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents Msg2Label As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ClearHeadingsButton As System.Windows.Forms.Button
    Friend WithEvents CCAddrBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BCCAddrBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GMTRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents LocalTimeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DALTETECLocationBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LogAuthorBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ClearEMailButton As System.Windows.Forms.Button
    Friend WithEvents SetEMailButton As System.Windows.Forms.Button
    Friend WithEvents ClearLocalButton As System.Windows.Forms.Button
    Friend WithEvents LocalNameBox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents AltitudeDiffBox As System.Windows.Forms.TextBox
    Friend WithEvents MaxAltitudeBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents SetLocalLogButton As System.Windows.Forms.Button
End Class
