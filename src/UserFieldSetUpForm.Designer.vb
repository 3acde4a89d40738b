<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserFieldSetUpForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserFieldSetUpForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UserTagBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.InterestedBox = New System.Windows.Forms.TextBox()
        Me.UserString1Box = New System.Windows.Forms.TextBox()
        Me.UserBool1Box = New System.Windows.Forms.TextBox()
        Me.UserInt1Box = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.UserInt2Box = New System.Windows.Forms.TextBox()
        Me.UserBool2Box = New System.Windows.Forms.TextBox()
        Me.UserString2Box = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.UserInt3Box = New System.Windows.Forms.TextBox()
        Me.UserBool3Box = New System.Windows.Forms.TextBox()
        Me.UserString3Box = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.UserFieldSetupButton = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Msg2Label = New System.Windows.Forms.Label()
        Me.MsgLabel = New System.Windows.Forms.Label()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureURL3Box = New System.Windows.Forms.TextBox()
        Me.PictureURL2Box = New System.Windows.Forms.TextBox()
        Me.PictureURL1Box = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "UserTag"
        '
        'UserTagBox
        '
        Me.UserTagBox.Location = New System.Drawing.Point(75, 129)
        Me.UserTagBox.Name = "UserTagBox"
        Me.UserTagBox.Size = New System.Drawing.Size(80, 20)
        Me.UserTagBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(179, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Interested"
        '
        'InterestedBox
        '
        Me.InterestedBox.Location = New System.Drawing.Point(239, 129)
        Me.InterestedBox.Name = "InterestedBox"
        Me.InterestedBox.Size = New System.Drawing.Size(80, 20)
        Me.InterestedBox.TabIndex = 3
        '
        'UserString1Box
        '
        Me.UserString1Box.Location = New System.Drawing.Point(75, 174)
        Me.UserString1Box.Name = "UserString1Box"
        Me.UserString1Box.Size = New System.Drawing.Size(80, 20)
        Me.UserString1Box.TabIndex = 4
        '
        'UserBool1Box
        '
        Me.UserBool1Box.Location = New System.Drawing.Point(239, 174)
        Me.UserBool1Box.Name = "UserBool1Box"
        Me.UserBool1Box.Size = New System.Drawing.Size(80, 20)
        Me.UserBool1Box.TabIndex = 5
        '
        'UserInt1Box
        '
        Me.UserInt1Box.Location = New System.Drawing.Point(401, 174)
        Me.UserInt1Box.Name = "UserInt1Box"
        Me.UserInt1Box.Size = New System.Drawing.Size(80, 20)
        Me.UserInt1Box.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 177)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "UserString1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(179, 177)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "UserBool1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(348, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "UserInt1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(348, 217)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "UserInt2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(177, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "UserBool2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 217)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "UserString2"
        '
        'UserInt2Box
        '
        Me.UserInt2Box.Location = New System.Drawing.Point(401, 214)
        Me.UserInt2Box.Name = "UserInt2Box"
        Me.UserInt2Box.Size = New System.Drawing.Size(80, 20)
        Me.UserInt2Box.TabIndex = 12
        '
        'UserBool2Box
        '
        Me.UserBool2Box.Location = New System.Drawing.Point(239, 214)
        Me.UserBool2Box.Name = "UserBool2Box"
        Me.UserBool2Box.Size = New System.Drawing.Size(80, 20)
        Me.UserBool2Box.TabIndex = 11
        '
        'UserString2Box
        '
        Me.UserString2Box.Location = New System.Drawing.Point(75, 214)
        Me.UserString2Box.Name = "UserString2Box"
        Me.UserString2Box.Size = New System.Drawing.Size(80, 20)
        Me.UserString2Box.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(348, 263)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "UserInt3"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(177, 263)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "UserBool3"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 263)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "UserString3"
        '
        'UserInt3Box
        '
        Me.UserInt3Box.Location = New System.Drawing.Point(401, 260)
        Me.UserInt3Box.Name = "UserInt3Box"
        Me.UserInt3Box.Size = New System.Drawing.Size(80, 20)
        Me.UserInt3Box.TabIndex = 18
        '
        'UserBool3Box
        '
        Me.UserBool3Box.Location = New System.Drawing.Point(239, 260)
        Me.UserBool3Box.Name = "UserBool3Box"
        Me.UserBool3Box.Size = New System.Drawing.Size(80, 20)
        Me.UserBool3Box.TabIndex = 17
        '
        'UserString3Box
        '
        Me.UserString3Box.Location = New System.Drawing.Point(75, 260)
        Me.UserString3Box.Name = "UserString3Box"
        Me.UserString3Box.Size = New System.Drawing.Size(80, 20)
        Me.UserString3Box.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(32, 298)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(414, 26)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Enter Your chosen Title(s) into the appropriate Field(s) and click 'Setup'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "       " & _
            "           The fields will be positioned as displayed above"
        '
        'UserFieldSetupButton
        '
        Me.UserFieldSetupButton.Location = New System.Drawing.Point(375, 344)
        Me.UserFieldSetupButton.Name = "UserFieldSetupButton"
        Me.UserFieldSetupButton.Size = New System.Drawing.Size(75, 23)
        Me.UserFieldSetupButton.TabIndex = 23
        Me.UserFieldSetupButton.Text = "Setup"
        Me.ToolTip1.SetToolTip(Me.UserFieldSetupButton, resources.GetString("UserFieldSetupButton.ToolTip"))
        Me.UserFieldSetupButton.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(202, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(143, 18)
        Me.Label13.TabIndex = 202
        Me.Label13.Text = "User Field Setup"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Msg2Label)
        Me.GroupBox1.Controls.Add(Me.MsgLabel)
        Me.GroupBox1.Location = New System.Drawing.Point(26, 397)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(443, 67)
        Me.GroupBox1.TabIndex = 206
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Messages"
        '
        'Msg2Label
        '
        Me.Msg2Label.AutoSize = True
        Me.Msg2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Msg2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Msg2Label.Location = New System.Drawing.Point(10, 44)
        Me.Msg2Label.Name = "Msg2Label"
        Me.Msg2Label.Size = New System.Drawing.Size(0, 13)
        Me.Msg2Label.TabIndex = 206
        '
        'MsgLabel
        '
        Me.MsgLabel.AutoSize = True
        Me.MsgLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MsgLabel.Location = New System.Drawing.Point(10, 21)
        Me.MsgLabel.Name = "MsgLabel"
        Me.MsgLabel.Size = New System.Drawing.Size(0, 13)
        Me.MsgLabel.TabIndex = 205
        '
        'ClearButton
        '
        Me.ClearButton.Location = New System.Drawing.Point(75, 344)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(75, 23)
        Me.ClearButton.TabIndex = 207
        Me.ClearButton.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearButton, "Clears all Input Boxes and Messages")
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(225, 373)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 208
        Me.CloseButton.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.CloseButton, "Closes this Window")
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(164, 17)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 209
        Me.PictureBox2.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(327, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 215
        Me.Label14.Text = "PictureURL3"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(165, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 13)
        Me.Label15.TabIndex = 214
        Me.Label15.Text = "PictureURL2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 213
        Me.Label16.Text = "PictureURL1"
        '
        'PictureURL3Box
        '
        Me.PictureURL3Box.Location = New System.Drawing.Point(401, 89)
        Me.PictureURL3Box.Name = "PictureURL3Box"
        Me.PictureURL3Box.Size = New System.Drawing.Size(80, 20)
        Me.PictureURL3Box.TabIndex = 212
        '
        'PictureURL2Box
        '
        Me.PictureURL2Box.Location = New System.Drawing.Point(239, 89)
        Me.PictureURL2Box.Name = "PictureURL2Box"
        Me.PictureURL2Box.Size = New System.Drawing.Size(80, 20)
        Me.PictureURL2Box.TabIndex = 211
        '
        'PictureURL1Box
        '
        Me.PictureURL1Box.Location = New System.Drawing.Point(75, 89)
        Me.PictureURL1Box.Name = "PictureURL1Box"
        Me.PictureURL1Box.Size = New System.Drawing.Size(80, 20)
        Me.PictureURL1Box.TabIndex = 210
        '
        'UserFieldSetUpForm
        '
        Me.AcceptButton = Me.UserFieldSetupButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(492, 472)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.PictureURL3Box)
        Me.Controls.Add(Me.PictureURL2Box)
        Me.Controls.Add(Me.PictureURL1Box)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.UserFieldSetupButton)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.UserInt3Box)
        Me.Controls.Add(Me.UserBool3Box)
        Me.Controls.Add(Me.UserString3Box)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.UserInt2Box)
        Me.Controls.Add(Me.UserBool2Box)
        Me.Controls.Add(Me.UserString2Box)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.UserInt1Box)
        Me.Controls.Add(Me.UserBool1Box)
        Me.Controls.Add(Me.UserString1Box)
        Me.Controls.Add(Me.InterestedBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UserTagBox)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserFieldSetUpForm"
        Me.Text = "UserFieldSetUp"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UserTagBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents InterestedBox As System.Windows.Forms.TextBox
    Friend WithEvents UserString1Box As System.Windows.Forms.TextBox
    Friend WithEvents UserBool1Box As System.Windows.Forms.TextBox
    Friend WithEvents UserInt1Box As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents UserInt2Box As System.Windows.Forms.TextBox
    Friend WithEvents UserBool2Box As System.Windows.Forms.TextBox
    Friend WithEvents UserString2Box As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents UserInt3Box As System.Windows.Forms.TextBox
    Friend WithEvents UserBool3Box As System.Windows.Forms.TextBox
    Friend WithEvents UserString3Box As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents UserFieldSetupButton As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents Msg2Label As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureURL3Box As System.Windows.Forms.TextBox
    Friend WithEvents PictureURL2Box As System.Windows.Forms.TextBox
    Friend WithEvents PictureURL1Box As System.Windows.Forms.TextBox
End Class
