<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ICAOTypeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ICAOTypeForm))
        Me.Label6 = New System.Windows.Forms.Label
        Me.ICAOBox = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TypeBox = New System.Windows.Forms.TextBox
        Me.ICAOPopulateButton = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.MsgLabel = New System.Windows.Forms.Label
        Me.Msg2Label = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ClearButton = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(167, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(173, 18)
        Me.Label6.TabIndex = 203
        Me.Label6.Text = "ICAO Type Populate"
        '
        'ICAOBox
        '
        Me.ICAOBox.Location = New System.Drawing.Point(171, 84)
        Me.ICAOBox.Name = "ICAOBox"
        Me.ICAOBox.Size = New System.Drawing.Size(51, 20)
        Me.ICAOBox.TabIndex = 231
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(104, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 234
        Me.Label10.Text = "ICAO Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(132, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 233
        Me.Label3.Text = "Type"
        '
        'TypeBox
        '
        Me.TypeBox.Location = New System.Drawing.Point(171, 110)
        Me.TypeBox.Name = "TypeBox"
        Me.TypeBox.Size = New System.Drawing.Size(185, 20)
        Me.TypeBox.TabIndex = 232
        '
        'ICAOPopulateButton
        '
        Me.ICAOPopulateButton.Location = New System.Drawing.Point(171, 146)
        Me.ICAOPopulateButton.Name = "ICAOPopulateButton"
        Me.ICAOPopulateButton.Size = New System.Drawing.Size(75, 23)
        Me.ICAOPopulateButton.TabIndex = 235
        Me.ICAOPopulateButton.Text = "Populate"
        Me.ToolTip1.SetToolTip(Me.ICAOPopulateButton, resources.GetString("ICAOPopulateButton.ToolTip"))
        Me.ICAOPopulateButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MsgLabel)
        Me.GroupBox2.Controls.Add(Me.Msg2Label)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 218)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(483, 65)
        Me.GroupBox2.TabIndex = 236
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Messages"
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
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(171, 189)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 237
        Me.CloseButton.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.CloseButton, "Closes this Window")
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'ClearButton
        '
        Me.ClearButton.Location = New System.Drawing.Point(281, 146)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(75, 23)
        Me.ClearButton.TabIndex = 238
        Me.ClearButton.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearButton, "Clears all Input Boxes and Messages on this Window")
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(126, 22)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 202
        Me.PictureBox2.TabStop = False
        '
        'ICAOTypeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(492, 288)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ICAOPopulateButton)
        Me.Controls.Add(Me.ICAOBox)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TypeBox)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label6)
        Me.Name = "ICAOTypeForm"
        Me.Text = "ICAO Type Populate"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ICAOBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TypeBox As System.Windows.Forms.TextBox
    Friend WithEvents ICAOPopulateButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents Msg2Label As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ClearButton As System.Windows.Forms.Button
End Class
