<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataCorrectionForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataCorrectionForm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.OldTypeBox = New System.Windows.Forms.TextBox
        Me.NewTypeBox = New System.Windows.Forms.TextBox
        Me.OldOperatorBox = New System.Windows.Forms.TextBox
        Me.NewOperatorBox = New System.Windows.Forms.TextBox
        Me.ChangeTypeButton = New System.Windows.Forms.Button
        Me.ChangeOperatorButton = New System.Windows.Forms.Button
        Me.MsgLabel = New System.Windows.Forms.Label
        Me.Msg2Label = New System.Windows.Forms.Label
        Me.ChangeICAOTypeButton = New System.Windows.Forms.Button
        Me.NewICAOTypeBox = New System.Windows.Forms.TextBox
        Me.OldICAOTypeBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ClearButton = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.DePopulateButton = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.StartCodeBox = New System.Windows.Forms.TextBox
        Me.EndCodeBox = New System.Windows.Forms.TextBox
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(-2, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(570, 112)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(51, 217)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Current Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(63, 240)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "New Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 306)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Current Operator"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(46, 332)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "New Operator"
        '
        'OldTypeBox
        '
        Me.OldTypeBox.Location = New System.Drawing.Point(139, 214)
        Me.OldTypeBox.Name = "OldTypeBox"
        Me.OldTypeBox.Size = New System.Drawing.Size(352, 20)
        Me.OldTypeBox.TabIndex = 7
        '
        'NewTypeBox
        '
        Me.NewTypeBox.Location = New System.Drawing.Point(139, 240)
        Me.NewTypeBox.Name = "NewTypeBox"
        Me.NewTypeBox.Size = New System.Drawing.Size(352, 20)
        Me.NewTypeBox.TabIndex = 8
        '
        'OldOperatorBox
        '
        Me.OldOperatorBox.Location = New System.Drawing.Point(139, 303)
        Me.OldOperatorBox.Name = "OldOperatorBox"
        Me.OldOperatorBox.Size = New System.Drawing.Size(352, 20)
        Me.OldOperatorBox.TabIndex = 9
        '
        'NewOperatorBox
        '
        Me.NewOperatorBox.Location = New System.Drawing.Point(139, 329)
        Me.NewOperatorBox.Name = "NewOperatorBox"
        Me.NewOperatorBox.Size = New System.Drawing.Size(352, 20)
        Me.NewOperatorBox.TabIndex = 10
        '
        'ChangeTypeButton
        '
        Me.ChangeTypeButton.Location = New System.Drawing.Point(139, 266)
        Me.ChangeTypeButton.Name = "ChangeTypeButton"
        Me.ChangeTypeButton.Size = New System.Drawing.Size(100, 23)
        Me.ChangeTypeButton.TabIndex = 11
        Me.ChangeTypeButton.Text = "Change Type"
        Me.ToolTip1.SetToolTip(Me.ChangeTypeButton, "Changes ALL occurrences of the Current Type on the DALTETEC Database to the New Type." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter both" & _
                " Current Type and New Type.")
        Me.ChangeTypeButton.UseVisualStyleBackColor = True
        '
        'ChangeOperatorButton
        '
        Me.ChangeOperatorButton.Location = New System.Drawing.Point(139, 354)
        Me.ChangeOperatorButton.Name = "ChangeOperatorButton"
        Me.ChangeOperatorButton.Size = New System.Drawing.Size(100, 23)
        Me.ChangeOperatorButton.TabIndex = 12
        Me.ChangeOperatorButton.Text = "Change Operator"
        Me.ToolTip1.SetToolTip(Me.ChangeOperatorButton, "Changes ALL occurrences of the Current Operator on the DALTETEC Database to the New Op" & _
                "erator." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter both Current Operator and New Operator.")
        Me.ChangeOperatorButton.UseVisualStyleBackColor = True
        '
        'MsgLabel
        '
        Me.MsgLabel.AutoSize = True
        Me.MsgLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MsgLabel.Location = New System.Drawing.Point(20, 20)
        Me.MsgLabel.Name = "MsgLabel"
        Me.MsgLabel.Size = New System.Drawing.Size(0, 13)
        Me.MsgLabel.TabIndex = 13
        '
        'Msg2Label
        '
        Me.Msg2Label.AutoSize = True
        Me.Msg2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Msg2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Msg2Label.Location = New System.Drawing.Point(20, 42)
        Me.Msg2Label.Name = "Msg2Label"
        Me.Msg2Label.Size = New System.Drawing.Size(0, 13)
        Me.Msg2Label.TabIndex = 14
        '
        'ChangeICAOTypeButton
        '
        Me.ChangeICAOTypeButton.Location = New System.Drawing.Point(139, 178)
        Me.ChangeICAOTypeButton.Name = "ChangeICAOTypeButton"
        Me.ChangeICAOTypeButton.Size = New System.Drawing.Size(100, 23)
        Me.ChangeICAOTypeButton.TabIndex = 19
        Me.ChangeICAOTypeButton.Text = "Change ICAO Type"
        Me.ToolTip1.SetToolTip(Me.ChangeICAOTypeButton, "Changes ALL occurrences of the Current ICAO Type on the DALTETEC Database to the New I" & _
                "CAO Type." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter both Current ICAO Type and New ICAO Type.")
        Me.ChangeICAOTypeButton.UseVisualStyleBackColor = True
        '
        'NewICAOTypeBox
        '
        Me.NewICAOTypeBox.Location = New System.Drawing.Point(139, 153)
        Me.NewICAOTypeBox.Name = "NewICAOTypeBox"
        Me.NewICAOTypeBox.Size = New System.Drawing.Size(44, 20)
        Me.NewICAOTypeBox.TabIndex = 18
        '
        'OldICAOTypeBox
        '
        Me.OldICAOTypeBox.Location = New System.Drawing.Point(139, 127)
        Me.OldICAOTypeBox.Name = "OldICAOTypeBox"
        Me.OldICAOTypeBox.Size = New System.Drawing.Size(44, 20)
        Me.OldICAOTypeBox.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(35, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "New ICAO Type"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Current ICAO Type"
        '
        'ClearButton
        '
        Me.ClearButton.Location = New System.Drawing.Point(416, 444)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(75, 23)
        Me.ClearButton.TabIndex = 21
        Me.ClearButton.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearButton, "Clears all Input Boxes and Messages on this Window")
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.MsgLabel)
        Me.GroupBox2.Controls.Add(Me.Msg2Label)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 527)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(542, 64)
        Me.GroupBox2.TabIndex = 235
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Messages"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(5, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 13)
        Me.Label7.TabIndex = 225
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(5, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 13)
        Me.Label8.TabIndex = 227
        '
        'DePopulateButton
        '
        Me.DePopulateButton.Location = New System.Drawing.Point(139, 444)
        Me.DePopulateButton.Name = "DePopulateButton"
        Me.DePopulateButton.Size = New System.Drawing.Size(100, 23)
        Me.DePopulateButton.TabIndex = 228
        Me.DePopulateButton.Text = "De-Populate"
        Me.ToolTip1.SetToolTip(Me.DePopulateButton, "Removes ALL data from the Registration, Type, ICAO Type, Serial No, and Operator " & _
                "fields on the DALTETEC Database for ALL aircraft within the specified Code Range." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter both " & _
                "Start Code and End Code.")
        Me.DePopulateButton.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(62, 395)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 229
        Me.Label9.Text = "Start Code"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(62, 421)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 230
        Me.Label10.Text = "End Code"
        '
        'StartCodeBox
        '
        Me.StartCodeBox.Location = New System.Drawing.Point(139, 392)
        Me.StartCodeBox.Name = "StartCodeBox"
        Me.StartCodeBox.Size = New System.Drawing.Size(100, 20)
        Me.StartCodeBox.TabIndex = 231
        '
        'EndCodeBox
        '
        Me.EndCodeBox.Location = New System.Drawing.Point(139, 418)
        Me.EndCodeBox.Name = "EndCodeBox"
        Me.EndCodeBox.Size = New System.Drawing.Size(100, 20)
        Me.EndCodeBox.TabIndex = 232
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(139, 498)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 236
        Me.CloseButton.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.CloseButton, "Closes the Data Correction Window")
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'DataCorrectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(566, 603)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.DePopulateButton)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.StartCodeBox)
        Me.Controls.Add(Me.EndCodeBox)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.ChangeICAOTypeButton)
        Me.Controls.Add(Me.NewICAOTypeBox)
        Me.Controls.Add(Me.OldICAOTypeBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ChangeOperatorButton)
        Me.Controls.Add(Me.ChangeTypeButton)
        Me.Controls.Add(Me.NewOperatorBox)
        Me.Controls.Add(Me.OldOperatorBox)
        Me.Controls.Add(Me.NewTypeBox)
        Me.Controls.Add(Me.OldTypeBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "DataCorrectionForm"
        Me.Text = "Data Correction"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OldTypeBox As System.Windows.Forms.TextBox
    Friend WithEvents NewTypeBox As System.Windows.Forms.TextBox
    Friend WithEvents OldOperatorBox As System.Windows.Forms.TextBox
    Friend WithEvents NewOperatorBox As System.Windows.Forms.TextBox
    Friend WithEvents ChangeTypeButton As System.Windows.Forms.Button
    Friend WithEvents ChangeOperatorButton As System.Windows.Forms.Button
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents Msg2Label As System.Windows.Forms.Label
    Friend WithEvents ChangeICAOTypeButton As System.Windows.Forms.Button
    Friend WithEvents NewICAOTypeBox As System.Windows.Forms.TextBox
    Friend WithEvents OldICAOTypeBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents StartCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DePopulateButton As System.Windows.Forms.Button
    Friend WithEvents EndCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
