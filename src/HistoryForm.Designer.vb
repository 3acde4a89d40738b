<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HistoryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HistoryForm))
        Me.AndOrComboBox = New System.Windows.Forms.ComboBox()
        Me.SearchTypeComboBox2 = New System.Windows.Forms.ComboBox()
        Me.OperatorComboBox2 = New System.Windows.Forms.ComboBox()
        Me.FlightSearchFieldBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SearchTypeComboBox1 = New System.Windows.Forms.ComboBox()
        Me.OperatorComboBox1 = New System.Windows.Forms.ComboBox()
        Me.FlightSearchButton = New System.Windows.Forms.Button()
        Me.FlightSearchFieldBox1 = New System.Windows.Forms.TextBox()
        Me.SelectGroupBox = New System.Windows.Forms.GroupBox()
        Me.SessionSelectAllRadioButton = New System.Windows.Forms.RadioButton()
        Me.SessionSelectManualRadioButton = New System.Windows.Forms.RadioButton()
        Me.WindowHeadingLabel = New System.Windows.Forms.Label()
        Me.SessionsListBox = New System.Windows.Forms.ListBox()
        Me.ResultsBox = New System.Windows.Forms.TextBox()
        Me.HistoryMessageBox = New System.Windows.Forms.GroupBox()
        Me.SessionMsg2Label = New System.Windows.Forms.Label()
        Me.SessionMsgLabel = New System.Windows.Forms.Label()
        Me.Msg3Label = New System.Windows.Forms.Label()
        Me.MsgLabel = New System.Windows.Forms.Label()
        Me.Msg2Label = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SortByGroupBox = New System.Windows.Forms.GroupBox()
        Me.ICAOTypeButton = New System.Windows.Forms.RadioButton()
        Me.CallsignButton = New System.Windows.Forms.RadioButton()
        Me.ModeSButton = New System.Windows.Forms.RadioButton()
        Me.RegistrationButton = New System.Windows.Forms.RadioButton()
        Me.SessionButton = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SelectGroupBox.SuspendLayout()
        Me.HistoryMessageBox.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SortByGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'AndOrComboBox
        '
        Me.AndOrComboBox.FormattingEnabled = True
        Me.AndOrComboBox.Items.AddRange(New Object() {"AND", "OR"})
        Me.AndOrComboBox.Location = New System.Drawing.Point(226, 315)
        Me.AndOrComboBox.Name = "AndOrComboBox"
        Me.AndOrComboBox.Size = New System.Drawing.Size(48, 21)
        Me.AndOrComboBox.TabIndex = 270
        Me.AndOrComboBox.Text = "AND"
        '
        'SearchTypeComboBox2
        '
        Me.SearchTypeComboBox2.FormattingEnabled = True
        Me.SearchTypeComboBox2.Items.AddRange(New Object() {"Mode S", "Registration", "ICAO Type", "Callsign"})
        Me.SearchTypeComboBox2.Location = New System.Drawing.Point(113, 344)
        Me.SearchTypeComboBox2.Name = "SearchTypeComboBox2"
        Me.SearchTypeComboBox2.Size = New System.Drawing.Size(105, 21)
        Me.SearchTypeComboBox2.TabIndex = 267
        '
        'OperatorComboBox2
        '
        Me.OperatorComboBox2.FormattingEnabled = True
        Me.OperatorComboBox2.Items.AddRange(New Object() {"=", ">", "<"})
        Me.OperatorComboBox2.Location = New System.Drawing.Point(228, 345)
        Me.OperatorComboBox2.Name = "OperatorComboBox2"
        Me.OperatorComboBox2.Size = New System.Drawing.Size(38, 21)
        Me.OperatorComboBox2.TabIndex = 269
        Me.OperatorComboBox2.Text = "="
        '
        'FlightSearchFieldBox2
        '
        Me.FlightSearchFieldBox2.Location = New System.Drawing.Point(272, 345)
        Me.FlightSearchFieldBox2.Name = "FlightSearchFieldBox2"
        Me.FlightSearchFieldBox2.Size = New System.Drawing.Size(100, 20)
        Me.FlightSearchFieldBox2.TabIndex = 268
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(253, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(526, 20)
        Me.TextBox1.TabIndex = 266
        Me.TextBox1.Visible = False
        '
        'SearchTypeComboBox1
        '
        Me.SearchTypeComboBox1.FormattingEnabled = True
        Me.SearchTypeComboBox1.Items.AddRange(New Object() {"Mode S", "Registration", "ICAO Type", "Callsign"})
        Me.SearchTypeComboBox1.Location = New System.Drawing.Point(113, 287)
        Me.SearchTypeComboBox1.Name = "SearchTypeComboBox1"
        Me.SearchTypeComboBox1.Size = New System.Drawing.Size(105, 21)
        Me.SearchTypeComboBox1.TabIndex = 256
        Me.SearchTypeComboBox1.Text = "Mode S"
        '
        'OperatorComboBox1
        '
        Me.OperatorComboBox1.FormattingEnabled = True
        Me.OperatorComboBox1.Items.AddRange(New Object() {"=", ">", "<"})
        Me.OperatorComboBox1.Location = New System.Drawing.Point(228, 288)
        Me.OperatorComboBox1.Name = "OperatorComboBox1"
        Me.OperatorComboBox1.Size = New System.Drawing.Size(38, 21)
        Me.OperatorComboBox1.TabIndex = 265
        Me.OperatorComboBox1.Text = "="
        '
        'FlightSearchButton
        '
        Me.FlightSearchButton.Location = New System.Drawing.Point(212, 382)
        Me.FlightSearchButton.Name = "FlightSearchButton"
        Me.FlightSearchButton.Size = New System.Drawing.Size(75, 23)
        Me.FlightSearchButton.TabIndex = 264
        Me.FlightSearchButton.Text = "Search"
        Me.ToolTip1.SetToolTip(Me.FlightSearchButton, "Search for Flights in the Database which correspond to the above criteria")
        Me.FlightSearchButton.UseVisualStyleBackColor = True
        '
        'FlightSearchFieldBox1
        '
        Me.FlightSearchFieldBox1.Location = New System.Drawing.Point(272, 288)
        Me.FlightSearchFieldBox1.Name = "FlightSearchFieldBox1"
        Me.FlightSearchFieldBox1.Size = New System.Drawing.Size(100, 20)
        Me.FlightSearchFieldBox1.TabIndex = 263
        '
        'SelectGroupBox
        '
        Me.SelectGroupBox.Controls.Add(Me.SessionSelectAllRadioButton)
        Me.SelectGroupBox.Controls.Add(Me.SessionSelectManualRadioButton)
        Me.SelectGroupBox.ForeColor = System.Drawing.Color.Red
        Me.SelectGroupBox.Location = New System.Drawing.Point(7, 279)
        Me.SelectGroupBox.Name = "SelectGroupBox"
        Me.SelectGroupBox.Size = New System.Drawing.Size(97, 76)
        Me.SelectGroupBox.TabIndex = 262
        Me.SelectGroupBox.TabStop = False
        Me.SelectGroupBox.Text = "Session Select"
        '
        'SessionSelectAllRadioButton
        '
        Me.SessionSelectAllRadioButton.AutoSize = True
        Me.SessionSelectAllRadioButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SessionSelectAllRadioButton.Location = New System.Drawing.Point(11, 39)
        Me.SessionSelectAllRadioButton.Name = "SessionSelectAllRadioButton"
        Me.SessionSelectAllRadioButton.Size = New System.Drawing.Size(36, 17)
        Me.SessionSelectAllRadioButton.TabIndex = 1
        Me.SessionSelectAllRadioButton.Text = "All"
        Me.SessionSelectAllRadioButton.UseVisualStyleBackColor = True
        '
        'SessionSelectManualRadioButton
        '
        Me.SessionSelectManualRadioButton.AutoSize = True
        Me.SessionSelectManualRadioButton.Checked = True
        Me.SessionSelectManualRadioButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SessionSelectManualRadioButton.Location = New System.Drawing.Point(11, 23)
        Me.SessionSelectManualRadioButton.Name = "SessionSelectManualRadioButton"
        Me.SessionSelectManualRadioButton.Size = New System.Drawing.Size(60, 17)
        Me.SessionSelectManualRadioButton.TabIndex = 0
        Me.SessionSelectManualRadioButton.TabStop = True
        Me.SessionSelectManualRadioButton.Text = "Manual"
        Me.SessionSelectManualRadioButton.UseVisualStyleBackColor = True
        '
        'WindowHeadingLabel
        '
        Me.WindowHeadingLabel.AutoSize = True
        Me.WindowHeadingLabel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowHeadingLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WindowHeadingLabel.Location = New System.Drawing.Point(137, 24)
        Me.WindowHeadingLabel.Name = "WindowHeadingLabel"
        Me.WindowHeadingLabel.Size = New System.Drawing.Size(66, 18)
        Me.WindowHeadingLabel.TabIndex = 260
        Me.WindowHeadingLabel.Text = "History"
        '
        'SessionsListBox
        '
        Me.SessionsListBox.FormattingEnabled = True
        Me.SessionsListBox.Location = New System.Drawing.Point(7, 64)
        Me.SessionsListBox.Name = "SessionsListBox"
        Me.SessionsListBox.ScrollAlwaysVisible = True
        Me.SessionsListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SessionsListBox.Size = New System.Drawing.Size(368, 186)
        Me.SessionsListBox.TabIndex = 259
        '
        'ResultsBox
        '
        Me.ResultsBox.Location = New System.Drawing.Point(384, 64)
        Me.ResultsBox.Multiline = True
        Me.ResultsBox.Name = "ResultsBox"
        Me.ResultsBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ResultsBox.Size = New System.Drawing.Size(428, 488)
        Me.ResultsBox.TabIndex = 258
        '
        'HistoryMessageBox
        '
        Me.HistoryMessageBox.Controls.Add(Me.SessionMsg2Label)
        Me.HistoryMessageBox.Controls.Add(Me.SessionMsgLabel)
        Me.HistoryMessageBox.Controls.Add(Me.Msg3Label)
        Me.HistoryMessageBox.Controls.Add(Me.MsgLabel)
        Me.HistoryMessageBox.Controls.Add(Me.Msg2Label)
        Me.HistoryMessageBox.Location = New System.Drawing.Point(10, 487)
        Me.HistoryMessageBox.Name = "HistoryMessageBox"
        Me.HistoryMessageBox.Size = New System.Drawing.Size(368, 65)
        Me.HistoryMessageBox.TabIndex = 257
        Me.HistoryMessageBox.TabStop = False
        Me.HistoryMessageBox.Text = "Messages"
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 255
        Me.Label1.Text = "Select Session"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(94, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 261
        Me.PictureBox2.TabStop = False
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(158, 458)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 271
        Me.CloseButton.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.CloseButton, "Closes this Window")
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'SortByGroupBox
        '
        Me.SortByGroupBox.Controls.Add(Me.ICAOTypeButton)
        Me.SortByGroupBox.Controls.Add(Me.CallsignButton)
        Me.SortByGroupBox.Controls.Add(Me.ModeSButton)
        Me.SortByGroupBox.Controls.Add(Me.RegistrationButton)
        Me.SortByGroupBox.Controls.Add(Me.SessionButton)
        Me.SortByGroupBox.ForeColor = System.Drawing.Color.Red
        Me.SortByGroupBox.Location = New System.Drawing.Point(7, 361)
        Me.SortByGroupBox.Name = "SortByGroupBox"
        Me.SortByGroupBox.Size = New System.Drawing.Size(100, 120)
        Me.SortByGroupBox.TabIndex = 272
        Me.SortByGroupBox.TabStop = False
        Me.SortByGroupBox.Text = "Sort By"
        '
        'ICAOTypeButton
        '
        Me.ICAOTypeButton.AutoSize = True
        Me.ICAOTypeButton.ForeColor = System.Drawing.Color.Black
        Me.ICAOTypeButton.Location = New System.Drawing.Point(8, 78)
        Me.ICAOTypeButton.Name = "ICAOTypeButton"
        Me.ICAOTypeButton.Size = New System.Drawing.Size(77, 17)
        Me.ICAOTypeButton.TabIndex = 4
        Me.ICAOTypeButton.Text = "ICAO Type"
        Me.ICAOTypeButton.UseVisualStyleBackColor = True
        '
        'CallsignButton
        '
        Me.CallsignButton.AutoSize = True
        Me.CallsignButton.ForeColor = System.Drawing.Color.Black
        Me.CallsignButton.Location = New System.Drawing.Point(8, 97)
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
        Me.ModeSButton.Location = New System.Drawing.Point(8, 39)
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
        Me.RegistrationButton.Location = New System.Drawing.Point(8, 59)
        Me.RegistrationButton.Name = "RegistrationButton"
        Me.RegistrationButton.Size = New System.Drawing.Size(81, 17)
        Me.RegistrationButton.TabIndex = 1
        Me.RegistrationButton.Text = "Registration"
        Me.RegistrationButton.UseVisualStyleBackColor = True
        '
        'SessionButton
        '
        Me.SessionButton.AutoSize = True
        Me.SessionButton.Checked = True
        Me.SessionButton.ForeColor = System.Drawing.Color.Black
        Me.SessionButton.Location = New System.Drawing.Point(8, 20)
        Me.SessionButton.Name = "SessionButton"
        Me.SessionButton.Size = New System.Drawing.Size(62, 17)
        Me.SessionButton.TabIndex = 0
        Me.SessionButton.TabStop = True
        Me.SessionButton.Text = "Session"
        Me.SessionButton.UseVisualStyleBackColor = True
        '
        'HistoryForm
        '
        Me.AcceptButton = Me.FlightSearchButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(824, 564)
        Me.Controls.Add(Me.SortByGroupBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.AndOrComboBox)
        Me.Controls.Add(Me.SearchTypeComboBox2)
        Me.Controls.Add(Me.OperatorComboBox2)
        Me.Controls.Add(Me.FlightSearchFieldBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.SearchTypeComboBox1)
        Me.Controls.Add(Me.OperatorComboBox1)
        Me.Controls.Add(Me.FlightSearchButton)
        Me.Controls.Add(Me.FlightSearchFieldBox1)
        Me.Controls.Add(Me.SelectGroupBox)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.WindowHeadingLabel)
        Me.Controls.Add(Me.SessionsListBox)
        Me.Controls.Add(Me.ResultsBox)
        Me.Controls.Add(Me.HistoryMessageBox)
        Me.Controls.Add(Me.Label1)
        Me.Name = "HistoryForm"
        Me.Text = "History"
        Me.SelectGroupBox.ResumeLayout(False)
        Me.SelectGroupBox.PerformLayout()
        Me.HistoryMessageBox.ResumeLayout(False)
        Me.HistoryMessageBox.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SortByGroupBox.ResumeLayout(False)
        Me.SortByGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AndOrComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SearchTypeComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents OperatorComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents FlightSearchFieldBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SearchTypeComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents OperatorComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents FlightSearchButton As System.Windows.Forms.Button
    Friend WithEvents FlightSearchFieldBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SelectGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SessionSelectAllRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SessionSelectManualRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents WindowHeadingLabel As System.Windows.Forms.Label
    Friend WithEvents SessionsListBox As System.Windows.Forms.ListBox
    Friend WithEvents ResultsBox As System.Windows.Forms.TextBox
    Friend WithEvents HistoryMessageBox As System.Windows.Forms.GroupBox
    Friend WithEvents SessionMsg2Label As System.Windows.Forms.Label
    Friend WithEvents SessionMsgLabel As System.Windows.Forms.Label
    Friend WithEvents Msg3Label As System.Windows.Forms.Label
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents Msg2Label As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SortByGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CallsignButton As System.Windows.Forms.RadioButton
    Friend WithEvents ModeSButton As System.Windows.Forms.RadioButton
    Friend WithEvents RegistrationButton As System.Windows.Forms.RadioButton
    Friend WithEvents SessionButton As System.Windows.Forms.RadioButton
    Friend WithEvents ICAOTypeButton As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
