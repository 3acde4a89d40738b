Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim SqliteParameter48 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter49 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter50 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter51 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter52 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter53 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter54 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter55 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter56 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter57 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter58 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter59 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter60 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter61 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter62 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter63 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter64 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter65 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter66 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter67 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter68 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter69 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter70 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter71 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter72 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter73 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter1 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter2 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter3 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter4 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter47 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter5 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter6 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter7 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter8 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter9 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter10 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter11 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter12 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter13 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter14 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter15 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter16 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter17 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter18 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter19 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter20 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter21 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter22 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter23 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter24 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter25 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter26 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter27 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter28 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter29 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter30 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter31 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter32 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter33 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter34 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter35 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter36 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter37 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter38 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter39 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter40 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter41 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter42 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter43 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter44 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter45 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter46 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter74 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter75 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter76 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter77 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter78 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter79 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter80 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter81 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter82 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter83 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter84 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter85 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter86 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter87 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter88 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter89 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter90 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter91 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter92 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter93 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter94 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter95 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter96 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter97 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter98 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter99 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter100 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter101 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Dim SqliteParameter102 As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.CodeBox = New System.Windows.Forms.TextBox
        Me.AircraftBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BaseStation = New PeltaRix.DataSet1
        Me.RegistrationBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TypeBox = New System.Windows.Forms.TextBox
        Me.SerialNoBox = New System.Windows.Forms.TextBox
        Me.OperatorBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GetButton = New System.Windows.Forms.Button
        Me.MsgLabel = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BackupDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportCSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportCSVExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DataBaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserFieldsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EMailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DataCorrectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetCountriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ICAOTypeFieldLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteAircraftTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegistrationICAOTypeCodeSplitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmptyFieldCorrectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteSessionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GenerateModeSGroupLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EMailModeSGroupLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GatwickLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GenerateLocalArrivalsLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArchiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BulkUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BSILoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BSILoadWithGASLookupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegistersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OfficialToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.UnofficialToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LAASBizToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LAASBizPropsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoToWebToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GASToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.JoinGASToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KineticForumToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BonesUserGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BonesDALTETEC1UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModeSForumToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ICAOTypeCodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AirframesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GoogleToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PositionFinderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OnlineToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetAutoLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegistersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OfficialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnofficialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LAASBizToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoToWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GASToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KineticForumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModeSForumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AirframesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoogleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Label6 = New System.Windows.Forms.Label
        Me.ClearButton = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Msg2Label = New System.Windows.Forms.Label
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.UpdateButton = New System.Windows.Forms.Button
        Me.RegLookupButton = New System.Windows.Forms.Button
        Me.PopulateButton = New System.Windows.Forms.Button
        Me.GASLoadButton = New System.Windows.Forms.Button
        Me.StartCodeBox = New System.Windows.Forms.TextBox
        Me.StartCodeLabel = New System.Windows.Forms.Label
        Me.EndCodeLabel = New System.Windows.Forms.Label
        Me.EndCodeBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.UpdateGroupBox = New System.Windows.Forms.GroupBox
        Me.AutoButton = New System.Windows.Forms.RadioButton
        Me.NoAutoButton = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.ICAOBox = New System.Windows.Forms.TextBox
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Msg3Label = New System.Windows.Forms.Label
        Me.CounterLabel = New System.Windows.Forms.Label
        Me.sqliteSelectCommand1 = New System.Data.SQLite.SQLiteCommand
        Me.SqLiteConnection1 = New System.Data.SQLite.SQLiteConnection
        Me.sqliteUpdateCommand1 = New System.Data.SQLite.SQLiteCommand
        Me.sqliteDeleteCommand1 = New System.Data.SQLite.SQLiteCommand
        Me.SqLiteDataAdapter1 = New System.Data.SQLite.SQLiteDataAdapter
        Me.InsertCommand = New System.Data.SQLite.SQLiteCommand
        Me.PopulateCountBox = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.StartButton = New System.Windows.Forms.Button
        Me.StopButton = New System.Windows.Forms.Button
        Me.UnknownCheckBox = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.LoiterTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UserString1Label = New System.Windows.Forms.Label
        Me.UserString1Box = New System.Windows.Forms.TextBox
        Me.UserBool1Box = New System.Windows.Forms.CheckBox
        Me.UserString2Box = New System.Windows.Forms.TextBox
        Me.UserString2Label = New System.Windows.Forms.Label
        Me.UserString3Box = New System.Windows.Forms.TextBox
        Me.UserString3Label = New System.Windows.Forms.Label
        Me.UserBool3Box = New System.Windows.Forms.CheckBox
        Me.UserBool2Box = New System.Windows.Forms.CheckBox
        Me.UserInt1Label = New System.Windows.Forms.Label
        Me.UserInt3Label = New System.Windows.Forms.Label
        Me.UserInt2Label = New System.Windows.Forms.Label
        Me.UserInt1Box = New System.Windows.Forms.TextBox
        Me.UserInt2Box = New System.Windows.Forms.TextBox
        Me.UserInt3Box = New System.Windows.Forms.TextBox
        Me.UserTagBox = New System.Windows.Forms.TextBox
        Me.UserTagLabel = New System.Windows.Forms.Label
        Me.InterestedBox = New System.Windows.Forms.CheckBox
        Me.CloseButton = New System.Windows.Forms.Button
        Me.PathLabel1 = New System.Windows.Forms.Label
        Me.PathLabel2 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ClearPopButton = New System.Windows.Forms.Button
        Me.StopPopulateButton = New System.Windows.Forms.Button
        Me.RePopulateButton = New System.Windows.Forms.Button
        Me.ClearRePopButton = New System.Windows.Forms.Button
        Me.StopRePopButton = New System.Windows.Forms.Button
        Me.FlagStopButton = New System.Windows.Forms.Button
        Me.FlagClearButton = New System.Windows.Forms.Button
        Me.FlagPopulateButton = New System.Windows.Forms.Button
        Me.PictureURL1Label = New System.Windows.Forms.Label
        Me.PictureURL2Label = New System.Windows.Forms.Label
        Me.PictureURL3Label = New System.Windows.Forms.Label
        Me.PictureURL1Box = New System.Windows.Forms.TextBox
        Me.PictureURL2Box = New System.Windows.Forms.TextBox
        Me.PictureURL3Box = New System.Windows.Forms.TextBox
        Me.AlertBox = New System.Windows.Forms.TextBox
        Me.NotSeensLabel = New System.Windows.Forms.Label
        Me.PopulatedBox = New System.Windows.Forms.TextBox
        Me.PopulatedLabel = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.UnknownsBox = New System.Windows.Forms.TextBox
        Me.UnknownsLabel = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.RPEndCodeBox = New System.Windows.Forms.TextBox
        Me.RPStartCodeBox = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label16 = New System.Windows.Forms.Label
        Me.FPEndCodeBox = New System.Windows.Forms.TextBox
        Me.FPStartCodeBox = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.RestartTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CountryBox = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.ICAOOperatorBox = New System.Windows.Forms.TextBox
        Me.SessionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FlightsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AircraftTableAdapter = New PeltaRix.DataSet1TableAdapters.AircraftTableAdapter
        Me.SessionsTableAdapter = New PeltaRix.DataSet1TableAdapters.SessionsTableAdapter
        Me.FlightsTableAdapter = New PeltaRix.DataSet1TableAdapters.FlightsTableAdapter
        CType(Me.AircraftBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaseStation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.UpdateGroupBox.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SessionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlightsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(226, 554)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 10)
        Me.ProgressBar1.Step = 5
        Me.ProgressBar1.TabIndex = 88
        '
        'CodeBox
        '
        Me.CodeBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "ModeS", True))
        Me.CodeBox.Location = New System.Drawing.Point(88, 133)
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.Size = New System.Drawing.Size(100, 20)
        Me.CodeBox.TabIndex = 1
        '
        'AircraftBindingSource
        '
        Me.AircraftBindingSource.DataMember = "Aircraft"
        Me.AircraftBindingSource.DataSource = Me.BaseStation
        '
        'BaseStation
        '
        Me.BaseStation.DataSetName = "DataSet1"
        Me.BaseStation.EnforceConstraints = False
        Me.BaseStation.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RegistrationBox
        '
        Me.RegistrationBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "Registration", True))
        Me.RegistrationBox.Location = New System.Drawing.Point(88, 159)
        Me.RegistrationBox.Name = "RegistrationBox"
        Me.RegistrationBox.Size = New System.Drawing.Size(100, 20)
        Me.RegistrationBox.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(46, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 203
        Me.Label1.Text = "Code"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 162)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 205
        Me.Label2.Text = "Registration"
        '
        'TypeBox
        '
        Me.TypeBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "Type", True))
        Me.TypeBox.Location = New System.Drawing.Point(276, 159)
        Me.TypeBox.Name = "TypeBox"
        Me.TypeBox.Size = New System.Drawing.Size(278, 20)
        Me.TypeBox.TabIndex = 7
        '
        'SerialNoBox
        '
        Me.SerialNoBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "SerialNo", True))
        Me.SerialNoBox.Location = New System.Drawing.Point(88, 185)
        Me.SerialNoBox.Name = "SerialNoBox"
        Me.SerialNoBox.Size = New System.Drawing.Size(100, 20)
        Me.SerialNoBox.TabIndex = 5
        '
        'OperatorBox
        '
        Me.OperatorBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "RegisteredOwners", True))
        Me.OperatorBox.Location = New System.Drawing.Point(276, 185)
        Me.OperatorBox.Name = "OperatorBox"
        Me.OperatorBox.Size = New System.Drawing.Size(278, 20)
        Me.OperatorBox.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(240, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 207
        Me.Label3.Text = "Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 188)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 209
        Me.Label4.Text = "Serial No"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(223, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 211
        Me.Label5.Text = "Operator"
        '
        'GetButton
        '
        Me.GetButton.Location = New System.Drawing.Point(74, 33)
        Me.GetButton.Name = "GetButton"
        Me.GetButton.Size = New System.Drawing.Size(100, 23)
        Me.GetButton.TabIndex = 33
        Me.GetButton.Tag = ""
        Me.GetButton.Text = "Get From DALTETEC DB"
        Me.ToolTip1.SetToolTip(Me.GetButton, "Displays an Aircraft Record from the DALTETEC Database. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter a Code or Registration.")
        Me.GetButton.UseVisualStyleBackColor = True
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
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.SettingsToolStripMenuItem1, Me.DataToolStripMenuItem, Me.LogsToolStripMenuItem, Me.HistoryToolStripMenuItem, Me.BulkUpdateToolStripMenuItem, Me.RegistersToolStripMenuItem1, Me.GoToWebToolStripMenuItem1, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(592, 24)
        Me.MenuStrip1.TabIndex = 300
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupDatabaseToolStripMenuItem, Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ImportCSVToolStripMenuItem, Me.ImportCSVExcelToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'BackupDatabaseToolStripMenuItem
        '
        Me.BackupDatabaseToolStripMenuItem.Name = "BackupDatabaseToolStripMenuItem"
        Me.BackupDatabaseToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.BackupDatabaseToolStripMenuItem.Text = "Backup Database"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ImportToolStripMenuItem.Text = "Import major fields"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ExportToolStripMenuItem.Text = "Export major fields"
        '
        'ImportCSVToolStripMenuItem
        '
        Me.ImportCSVToolStripMenuItem.Name = "ImportCSVToolStripMenuItem"
        Me.ImportCSVToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ImportCSVToolStripMenuItem.Text = "Import CSV"
        '
        'ImportCSVExcelToolStripMenuItem
        '
        Me.ImportCSVExcelToolStripMenuItem.Name = "ImportCSVExcelToolStripMenuItem"
        Me.ImportCSVExcelToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ImportCSVExcelToolStripMenuItem.Text = "Import CSV Excel"
        Me.ImportCSVExcelToolStripMenuItem.Visible = False
        '
        'SettingsToolStripMenuItem1
        '
        Me.SettingsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataBaseToolStripMenuItem, Me.UserFieldsToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.EMailToolStripMenuItem})
        Me.SettingsToolStripMenuItem1.Name = "SettingsToolStripMenuItem1"
        Me.SettingsToolStripMenuItem1.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem1.Text = "Settings"
        '
        'DataBaseToolStripMenuItem
        '
        Me.DataBaseToolStripMenuItem.Name = "DataBaseToolStripMenuItem"
        Me.DataBaseToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.DataBaseToolStripMenuItem.Text = "DataBase"
        '
        'UserFieldsToolStripMenuItem
        '
        Me.UserFieldsToolStripMenuItem.Name = "UserFieldsToolStripMenuItem"
        Me.UserFieldsToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.UserFieldsToolStripMenuItem.Text = "User Fields ..."
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.OptionsToolStripMenuItem.Text = "Options ..."
        '
        'EMailToolStripMenuItem
        '
        Me.EMailToolStripMenuItem.Name = "EMailToolStripMenuItem"
        Me.EMailToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.EMailToolStripMenuItem.Text = "Log Setup"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataCorrectionToolStripMenuItem, Me.ResetCountriesToolStripMenuItem, Me.ICAOTypeFieldLoadToolStripMenuItem, Me.DeleteAircraftTypesToolStripMenuItem, Me.RegistrationICAOTypeCodeSplitToolStripMenuItem, Me.EmptyFieldCorrectionToolStripMenuItem, Me.DeleteSessionsToolStripMenuItem})
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.DataToolStripMenuItem.Text = "Data"
        '
        'DataCorrectionToolStripMenuItem
        '
        Me.DataCorrectionToolStripMenuItem.Name = "DataCorrectionToolStripMenuItem"
        Me.DataCorrectionToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.DataCorrectionToolStripMenuItem.Text = "Data Correction ..."
        '
        'ResetCountriesToolStripMenuItem
        '
        Me.ResetCountriesToolStripMenuItem.Name = "ResetCountriesToolStripMenuItem"
        Me.ResetCountriesToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.ResetCountriesToolStripMenuItem.Text = "Reset Countries"
        '
        'ICAOTypeFieldLoadToolStripMenuItem
        '
        Me.ICAOTypeFieldLoadToolStripMenuItem.Name = "ICAOTypeFieldLoadToolStripMenuItem"
        Me.ICAOTypeFieldLoadToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.ICAOTypeFieldLoadToolStripMenuItem.Text = "ICAO Type Populate ..."
        Me.ICAOTypeFieldLoadToolStripMenuItem.ToolTipText = "Allows you to add or change the ICAO Type for EVERY record in the DALTETEC Database wh" & _
            "ich contains the exact string in the Type Field." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter ICAO Type and Type."
        '
        'DeleteAircraftTypesToolStripMenuItem
        '
        Me.DeleteAircraftTypesToolStripMenuItem.Name = "DeleteAircraftTypesToolStripMenuItem"
        Me.DeleteAircraftTypesToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.DeleteAircraftTypesToolStripMenuItem.Text = "Delete Aircraft Types ..."
        '
        'RegistrationICAOTypeCodeSplitToolStripMenuItem
        '
        Me.RegistrationICAOTypeCodeSplitToolStripMenuItem.Name = "RegistrationICAOTypeCodeSplitToolStripMenuItem"
        Me.RegistrationICAOTypeCodeSplitToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.RegistrationICAOTypeCodeSplitToolStripMenuItem.Text = "Registration/ICAO Type Code Split ..."
        '
        'EmptyFieldCorrectionToolStripMenuItem
        '
        Me.EmptyFieldCorrectionToolStripMenuItem.Name = "EmptyFieldCorrectionToolStripMenuItem"
        Me.EmptyFieldCorrectionToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.EmptyFieldCorrectionToolStripMenuItem.Text = "Empty Field Correction"
        Me.EmptyFieldCorrectionToolStripMenuItem.Visible = False
        '
        'DeleteSessionsToolStripMenuItem
        '
        Me.DeleteSessionsToolStripMenuItem.Name = "DeleteSessionsToolStripMenuItem"
        Me.DeleteSessionsToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.DeleteSessionsToolStripMenuItem.Text = "Delete Sessions ..."
        '
        'LogsToolStripMenuItem
        '
        Me.LogsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenerateModeSGroupLogToolStripMenuItem, Me.EMailModeSGroupLogToolStripMenuItem, Me.GatwickLogToolStripMenuItem, Me.GenerateLocalArrivalsLogToolStripMenuItem})
        Me.LogsToolStripMenuItem.Name = "LogsToolStripMenuItem"
        Me.LogsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.LogsToolStripMenuItem.Text = "Logs"
        '
        'GenerateModeSGroupLogToolStripMenuItem
        '
        Me.GenerateModeSGroupLogToolStripMenuItem.Name = "GenerateModeSGroupLogToolStripMenuItem"
        Me.GenerateModeSGroupLogToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.GenerateModeSGroupLogToolStripMenuItem.Text = "Generate ModeS Group Log ..."
        '
        'EMailModeSGroupLogToolStripMenuItem
        '
        Me.EMailModeSGroupLogToolStripMenuItem.Name = "EMailModeSGroupLogToolStripMenuItem"
        Me.EMailModeSGroupLogToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.EMailModeSGroupLogToolStripMenuItem.Text = "EMail ModeS Group Log ..."
        '
        'GatwickLogToolStripMenuItem
        '
        Me.GatwickLogToolStripMenuItem.Name = "GatwickLogToolStripMenuItem"
        Me.GatwickLogToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.GatwickLogToolStripMenuItem.Text = "Generate Local Log ..."
        Me.GatwickLogToolStripMenuItem.Visible = False
        '
        'GenerateLocalArrivalsLogToolStripMenuItem
        '
        Me.GenerateLocalArrivalsLogToolStripMenuItem.Name = "GenerateLocalArrivalsLogToolStripMenuItem"
        Me.GenerateLocalArrivalsLogToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.GenerateLocalArrivalsLogToolStripMenuItem.Text = "Generate Local Arrivals Log ..."
        '
        'HistoryToolStripMenuItem
        '
        Me.HistoryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchiveToolStripMenuItem, Me.SearchToolStripMenuItem})
        Me.HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        Me.HistoryToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.HistoryToolStripMenuItem.Text = "History"
        '
        'ArchiveToolStripMenuItem
        '
        Me.ArchiveToolStripMenuItem.Name = "ArchiveToolStripMenuItem"
        Me.ArchiveToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ArchiveToolStripMenuItem.Text = "Archive"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SearchToolStripMenuItem.Text = "Search Flights ..."
        '
        'BulkUpdateToolStripMenuItem
        '
        Me.BulkUpdateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BSILoadToolStripMenuItem, Me.BSILoadWithGASLookupToolStripMenuItem})
        Me.BulkUpdateToolStripMenuItem.Name = "BulkUpdateToolStripMenuItem"
        Me.BulkUpdateToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.BulkUpdateToolStripMenuItem.Text = "BSI Update"
        '
        'BSILoadToolStripMenuItem
        '
        Me.BSILoadToolStripMenuItem.Name = "BSILoadToolStripMenuItem"
        Me.BSILoadToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.BSILoadToolStripMenuItem.Text = "BSI Load"
        '
        'BSILoadWithGASLookupToolStripMenuItem
        '
        Me.BSILoadWithGASLookupToolStripMenuItem.Name = "BSILoadWithGASLookupToolStripMenuItem"
        Me.BSILoadWithGASLookupToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.BSILoadWithGASLookupToolStripMenuItem.Text = "BSI Load with GAS Lookup"
        '
        'RegistersToolStripMenuItem1
        '
        Me.RegistersToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OfficialToolStripMenuItem1, Me.UnofficialToolStripMenuItem1, Me.LAASBizToolStripMenuItem1, Me.LAASBizPropsToolStripMenuItem})
        Me.RegistersToolStripMenuItem1.Name = "RegistersToolStripMenuItem1"
        Me.RegistersToolStripMenuItem1.Size = New System.Drawing.Size(66, 20)
        Me.RegistersToolStripMenuItem1.Text = "Registers"
        '
        'OfficialToolStripMenuItem1
        '
        Me.OfficialToolStripMenuItem1.Name = "OfficialToolStripMenuItem1"
        Me.OfficialToolStripMenuItem1.Size = New System.Drawing.Size(157, 22)
        Me.OfficialToolStripMenuItem1.Text = "Official"
        '
        'UnofficialToolStripMenuItem1
        '
        Me.UnofficialToolStripMenuItem1.Name = "UnofficialToolStripMenuItem1"
        Me.UnofficialToolStripMenuItem1.Size = New System.Drawing.Size(157, 22)
        Me.UnofficialToolStripMenuItem1.Text = "Unofficial"
        '
        'LAASBizToolStripMenuItem1
        '
        Me.LAASBizToolStripMenuItem1.Name = "LAASBizToolStripMenuItem1"
        Me.LAASBizToolStripMenuItem1.Size = New System.Drawing.Size(157, 22)
        Me.LAASBizToolStripMenuItem1.Text = "LAAS BizJets"
        '
        'LAASBizPropsToolStripMenuItem
        '
        Me.LAASBizPropsToolStripMenuItem.Name = "LAASBizPropsToolStripMenuItem"
        Me.LAASBizPropsToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.LAASBizPropsToolStripMenuItem.Text = "LAAS BizTurbos"
        '
        'GoToWebToolStripMenuItem1
        '
        Me.GoToWebToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GASToolStripMenuItem1, Me.JoinGASToolStripMenuItem, Me.KineticForumToolStripMenuItem1, Me.BonesUserGuideToolStripMenuItem, Me.BonesDALTETEC1UtilitiesToolStripMenuItem, Me.ModeSForumToolStripMenuItem1, Me.ICAOTypeCodesToolStripMenuItem, Me.AirframesToolStripMenuItem1, Me.GoogleToolStripMenuItem1, Me.PositionFinderToolStripMenuItem})
        Me.GoToWebToolStripMenuItem1.Name = "GoToWebToolStripMenuItem1"
        Me.GoToWebToolStripMenuItem1.Size = New System.Drawing.Size(78, 20)
        Me.GoToWebToolStripMenuItem1.Text = "Go To Web"
        '
        'GASToolStripMenuItem1
        '
        Me.GASToolStripMenuItem1.Name = "GASToolStripMenuItem1"
        Me.GASToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.GASToolStripMenuItem1.Text = "GAS"
        '
        'JoinGASToolStripMenuItem
        '
        Me.JoinGASToolStripMenuItem.Name = "JoinGASToolStripMenuItem"
        Me.JoinGASToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.JoinGASToolStripMenuItem.Text = "Join GAS"
        '
        'KineticForumToolStripMenuItem1
        '
        Me.KineticForumToolStripMenuItem1.Name = "KineticForumToolStripMenuItem1"
        Me.KineticForumToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.KineticForumToolStripMenuItem1.Text = "Kinetic Forum"
        '
        'BonesUserGuideToolStripMenuItem
        '
        Me.BonesUserGuideToolStripMenuItem.Name = "BonesUserGuideToolStripMenuItem"
        Me.BonesUserGuideToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.BonesUserGuideToolStripMenuItem.Text = "Sparky User Guide"
        '
        'BonesDALTETEC1UtilitiesToolStripMenuItem
        '
        Me.BonesDALTETEC1UtilitiesToolStripMenuItem.Name = "BonesDALTETEC1UtilitiesToolStripMenuItem"
        Me.BonesDALTETEC1UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.BonesDALTETEC1UtilitiesToolStripMenuItem.Text = "Sparky DALTETEC-1 Utilities"
        '
        'ModeSForumToolStripMenuItem1
        '
        Me.ModeSForumToolStripMenuItem1.Name = "ModeSForumToolStripMenuItem1"
        Me.ModeSForumToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.ModeSForumToolStripMenuItem1.Text = "Mode S Forum"
        '
        'ICAOTypeCodesToolStripMenuItem
        '
        Me.ICAOTypeCodesToolStripMenuItem.Name = "ICAOTypeCodesToolStripMenuItem"
        Me.ICAOTypeCodesToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ICAOTypeCodesToolStripMenuItem.Text = "ICAO Type Codes"
        '
        'AirframesToolStripMenuItem1
        '
        Me.AirframesToolStripMenuItem1.Name = "AirframesToolStripMenuItem1"
        Me.AirframesToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.AirframesToolStripMenuItem1.Text = "Airframes"
        '
        'GoogleToolStripMenuItem1
        '
        Me.GoogleToolStripMenuItem1.Name = "GoogleToolStripMenuItem1"
        Me.GoogleToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.GoogleToolStripMenuItem1.Text = "Google"
        '
        'PositionFinderToolStripMenuItem
        '
        Me.PositionFinderToolStripMenuItem.Name = "PositionFinderToolStripMenuItem"
        Me.PositionFinderToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.PositionFinderToolStripMenuItem.Text = "Position Finder"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnlineToolStripMenuItem1, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'OnlineToolStripMenuItem1
        '
        Me.OnlineToolStripMenuItem1.Name = "OnlineToolStripMenuItem1"
        Me.OnlineToolStripMenuItem1.Size = New System.Drawing.Size(109, 22)
        Me.OnlineToolStripMenuItem1.Text = "Online"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetDatabaseToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ResetAutoLoadToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SetDatabaseToolStripMenuItem
        '
        Me.SetDatabaseToolStripMenuItem.Name = "SetDatabaseToolStripMenuItem"
        Me.SetDatabaseToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.SetDatabaseToolStripMenuItem.Text = "Set Database"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ResetAutoLoadToolStripMenuItem
        '
        Me.ResetAutoLoadToolStripMenuItem.Name = "ResetAutoLoadToolStripMenuItem"
        Me.ResetAutoLoadToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ResetAutoLoadToolStripMenuItem.Text = "Reset AutoLoad"
        '
        'RegistersToolStripMenuItem
        '
        Me.RegistersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OfficialToolStripMenuItem, Me.UnofficialToolStripMenuItem, Me.LAASBizToolStripMenuItem})
        Me.RegistersToolStripMenuItem.Name = "RegistersToolStripMenuItem"
        Me.RegistersToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.RegistersToolStripMenuItem.Text = "Registers"
        '
        'OfficialToolStripMenuItem
        '
        Me.OfficialToolStripMenuItem.Name = "OfficialToolStripMenuItem"
        Me.OfficialToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.OfficialToolStripMenuItem.Text = "Official"
        '
        'UnofficialToolStripMenuItem
        '
        Me.UnofficialToolStripMenuItem.Name = "UnofficialToolStripMenuItem"
        Me.UnofficialToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.UnofficialToolStripMenuItem.Text = "Unofficial"
        '
        'LAASBizToolStripMenuItem
        '
        Me.LAASBizToolStripMenuItem.Name = "LAASBizToolStripMenuItem"
        Me.LAASBizToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.LAASBizToolStripMenuItem.Text = "LAAS Biz"
        '
        'GoToWebToolStripMenuItem
        '
        Me.GoToWebToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GASToolStripMenuItem, Me.KineticForumToolStripMenuItem, Me.ModeSForumToolStripMenuItem, Me.AirframesToolStripMenuItem, Me.GoogleToolStripMenuItem})
        Me.GoToWebToolStripMenuItem.Name = "GoToWebToolStripMenuItem"
        Me.GoToWebToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.GoToWebToolStripMenuItem.Text = "Go To Web"
        '
        'GASToolStripMenuItem
        '
        Me.GASToolStripMenuItem.Name = "GASToolStripMenuItem"
        Me.GASToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GASToolStripMenuItem.Text = "GAS"
        '
        'KineticForumToolStripMenuItem
        '
        Me.KineticForumToolStripMenuItem.Name = "KineticForumToolStripMenuItem"
        Me.KineticForumToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.KineticForumToolStripMenuItem.Text = "Kinetic Forum"
        '
        'ModeSForumToolStripMenuItem
        '
        Me.ModeSForumToolStripMenuItem.Name = "ModeSForumToolStripMenuItem"
        Me.ModeSForumToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ModeSForumToolStripMenuItem.Text = "Mode S Forum"
        '
        'AirframesToolStripMenuItem
        '
        Me.AirframesToolStripMenuItem.Name = "AirframesToolStripMenuItem"
        Me.AirframesToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AirframesToolStripMenuItem.Text = "Airframes"
        '
        'GoogleToolStripMenuItem
        '
        Me.GoogleToolStripMenuItem.Name = "GoogleToolStripMenuItem"
        Me.GoogleToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GoogleToolStripMenuItem.Text = "Google"
        '
        'HToolStripMenuItem
        '
        Me.HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnlineToolStripMenuItem})
        Me.HToolStripMenuItem.Name = "HToolStripMenuItem"
        Me.HToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HToolStripMenuItem.Text = "Help"
        '
        'OnlineToolStripMenuItem
        '
        Me.OnlineToolStripMenuItem.Name = "OnlineToolStripMenuItem"
        Me.OnlineToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.OnlineToolStripMenuItem.Text = "Online"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(237, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 18)
        Me.Label6.TabIndex = 201
        Me.Label6.Text = "DALTETEC-1 Populate"
        '
        'ClearButton
        '
        Me.ClearButton.Location = New System.Drawing.Point(332, 33)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(78, 23)
        Me.ClearButton.TabIndex = 41
        Me.ClearButton.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearButton, "Clears all Input Boxes and Messages on this Window.")
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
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
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'UpdateButton
        '
        Me.UpdateButton.Location = New System.Drawing.Point(331, 62)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(78, 23)
        Me.UpdateButton.TabIndex = 43
        Me.UpdateButton.Text = "Update"
        Me.ToolTip1.SetToolTip(Me.UpdateButton, "Updates the DALTETEC Database with data entered in the Input Boxes on this Window." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter Data into" & _
                " ALL fields as applicable. Existing Data will be overwritten.")
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'RegLookupButton
        '
        Me.RegLookupButton.Location = New System.Drawing.Point(74, 62)
        Me.RegLookupButton.Name = "RegLookupButton"
        Me.RegLookupButton.Size = New System.Drawing.Size(78, 23)
        Me.RegLookupButton.TabIndex = 35
        Me.RegLookupButton.Text = "Reg Lookup"
        Me.ToolTip1.SetToolTip(Me.RegLookupButton, "Loads the Boxes with data from the appropriate Official online database." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter a Registration or, for " & _
                "G and PH only, a Registration OR Code.")
        Me.RegLookupButton.UseVisualStyleBackColor = True
        '
        'PopulateButton
        '
        Me.PopulateButton.Location = New System.Drawing.Point(145, 113)
        Me.PopulateButton.Name = "PopulateButton"
        Me.PopulateButton.Size = New System.Drawing.Size(78, 23)
        Me.PopulateButton.TabIndex = 45
        Me.PopulateButton.Text = "Populate"
        Me.ToolTip1.SetToolTip(Me.PopulateButton, resources.GetString("PopulateButton.ToolTip"))
        Me.PopulateButton.UseVisualStyleBackColor = True
        '
        'GASLoadButton
        '
        Me.GASLoadButton.Location = New System.Drawing.Point(202, 33)
        Me.GASLoadButton.Name = "GASLoadButton"
        Me.GASLoadButton.Size = New System.Drawing.Size(78, 23)
        Me.GASLoadButton.TabIndex = 37
        Me.GASLoadButton.Text = "GAS Load"
        Me.ToolTip1.SetToolTip(Me.GASLoadButton, "Loads all Boxes with data from the GAS online Database." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To automatically update the DALTETEC Database wi" & _
                "th the results, click 'Yes' in Auto Update below." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter a Code.")
        Me.GASLoadButton.UseVisualStyleBackColor = True
        '
        'StartCodeBox
        '
        Me.StartCodeBox.Location = New System.Drawing.Point(145, 34)
        Me.StartCodeBox.Name = "StartCodeBox"
        Me.StartCodeBox.Size = New System.Drawing.Size(78, 20)
        Me.StartCodeBox.TabIndex = 47
        '
        'StartCodeLabel
        '
        Me.StartCodeLabel.AutoSize = True
        Me.StartCodeLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StartCodeLabel.Location = New System.Drawing.Point(85, 37)
        Me.StartCodeLabel.Name = "StartCodeLabel"
        Me.StartCodeLabel.Size = New System.Drawing.Size(57, 13)
        Me.StartCodeLabel.TabIndex = 219
        Me.StartCodeLabel.Text = "Start Code"
        '
        'EndCodeLabel
        '
        Me.EndCodeLabel.AutoSize = True
        Me.EndCodeLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.EndCodeLabel.Location = New System.Drawing.Point(85, 61)
        Me.EndCodeLabel.Name = "EndCodeLabel"
        Me.EndCodeLabel.Size = New System.Drawing.Size(54, 13)
        Me.EndCodeLabel.TabIndex = 221
        Me.EndCodeLabel.Text = "End Code"
        '
        'EndCodeBox
        '
        Me.EndCodeBox.Location = New System.Drawing.Point(145, 58)
        Me.EndCodeBox.Name = "EndCodeBox"
        Me.EndCodeBox.Size = New System.Drawing.Size(78, 20)
        Me.EndCodeBox.TabIndex = 49
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label9.Location = New System.Drawing.Point(72, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 215
        Me.Label9.Text = "C, G, HB, N, PH"
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(331, 107)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(78, 23)
        Me.DeleteButton.TabIndex = 81
        Me.DeleteButton.Text = "Delete"
        Me.ToolTip1.SetToolTip(Me.DeleteButton, "Deletes an Aircraft Record on the DALTETEC Database." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter a Code.")
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'UpdateGroupBox
        '
        Me.UpdateGroupBox.Controls.Add(Me.AutoButton)
        Me.UpdateGroupBox.Controls.Add(Me.NoAutoButton)
        Me.UpdateGroupBox.ForeColor = System.Drawing.Color.RoyalBlue
        Me.UpdateGroupBox.Location = New System.Drawing.Point(202, 64)
        Me.UpdateGroupBox.Name = "UpdateGroupBox"
        Me.UpdateGroupBox.Size = New System.Drawing.Size(82, 60)
        Me.UpdateGroupBox.TabIndex = 39
        Me.UpdateGroupBox.TabStop = False
        Me.UpdateGroupBox.Text = "Auto Update"
        '
        'AutoButton
        '
        Me.AutoButton.AutoSize = True
        Me.AutoButton.Checked = True
        Me.AutoButton.ForeColor = System.Drawing.Color.RoyalBlue
        Me.AutoButton.Location = New System.Drawing.Point(6, 15)
        Me.AutoButton.Name = "AutoButton"
        Me.AutoButton.Size = New System.Drawing.Size(43, 17)
        Me.AutoButton.TabIndex = 230
        Me.AutoButton.TabStop = True
        Me.AutoButton.Text = "Yes"
        Me.AutoButton.UseVisualStyleBackColor = True
        '
        'NoAutoButton
        '
        Me.NoAutoButton.AutoSize = True
        Me.NoAutoButton.ForeColor = System.Drawing.Color.RoyalBlue
        Me.NoAutoButton.Location = New System.Drawing.Point(6, 35)
        Me.NoAutoButton.Name = "NoAutoButton"
        Me.NoAutoButton.Size = New System.Drawing.Size(39, 17)
        Me.NoAutoButton.TabIndex = 231
        Me.NoAutoButton.Text = "No"
        Me.NoAutoButton.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(212, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 230
        Me.Label10.Text = "ICAO Type"
        '
        'ICAOBox
        '
        Me.ICAOBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "ICAOTypeCode", True))
        Me.ICAOBox.Location = New System.Drawing.Point(276, 133)
        Me.ICAOBox.Name = "ICAOBox"
        Me.ICAOBox.Size = New System.Drawing.Size(50, 20)
        Me.ICAOBox.TabIndex = 6
        '
        'OpenFileDialog3
        '
        Me.OpenFileDialog3.FileName = "OpenFileDialog3"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Msg3Label)
        Me.GroupBox2.Controls.Add(Me.MsgLabel)
        Me.GroupBox2.Controls.Add(Me.Msg2Label)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 599)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(569, 67)
        Me.GroupBox2.TabIndex = 234
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Messages"
        '
        'Msg3Label
        '
        Me.Msg3Label.AutoSize = True
        Me.Msg3Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Msg3Label.ForeColor = System.Drawing.Color.Red
        Me.Msg3Label.Location = New System.Drawing.Point(5, 50)
        Me.Msg3Label.Name = "Msg3Label"
        Me.Msg3Label.Size = New System.Drawing.Size(0, 13)
        Me.Msg3Label.TabIndex = 228
        '
        'CounterLabel
        '
        Me.CounterLabel.AutoSize = True
        Me.CounterLabel.Location = New System.Drawing.Point(64, 349)
        Me.CounterLabel.Name = "CounterLabel"
        Me.CounterLabel.Size = New System.Drawing.Size(0, 13)
        Me.CounterLabel.TabIndex = 235
        '
        'sqliteSelectCommand1
        '
        Me.sqliteSelectCommand1.CommandText = "Select * From Aircraft"
        Me.sqliteSelectCommand1.Connection = Me.SqLiteConnection1
        '
        'SqLiteConnection1
        '
        Me.SqLiteConnection1.ConnectionString = "data source=""C:\Program Files\Kinetic\BaseStation\BaseStation.sqb"""
        Me.SqLiteConnection1.DefaultTimeout = 30
        '
        'sqliteUpdateCommand1
        '
        Me.sqliteUpdateCommand1.CommandText = resources.GetString("sqliteUpdateCommand1.CommandText")
        Me.sqliteUpdateCommand1.Connection = Me.SqLiteConnection1
        SqliteParameter48.ParameterName = "@AircraftID"
        SqliteParameter48.SourceColumn = "AircraftID"
        SqliteParameter49.ParameterName = "@FirstCreated"
        SqliteParameter49.SourceColumn = "FirstCreated"
        SqliteParameter50.ParameterName = "@LastModified"
        SqliteParameter50.SourceColumn = "LastModified"
        SqliteParameter51.ParameterName = "@ModeS"
        SqliteParameter51.SourceColumn = "ModeS"
        SqliteParameter52.ParameterName = "@ModeSCountry"
        SqliteParameter52.SourceColumn = "ModeSCountry"
        SqliteParameter53.ParameterName = "@Country"
        SqliteParameter53.SourceColumn = "Country"
        SqliteParameter54.ParameterName = "@Registration"
        SqliteParameter54.SourceColumn = "Registration"
        SqliteParameter55.ParameterName = "@CurrentRegDate"
        SqliteParameter55.SourceColumn = "CurrentRegDate"
        SqliteParameter56.ParameterName = "@PreviousID"
        SqliteParameter56.SourceColumn = "PreviousID"
        SqliteParameter57.ParameterName = "@FirstRegDate"
        SqliteParameter57.SourceColumn = "FirstRegDate"
        SqliteParameter58.ParameterName = "@Status"
        SqliteParameter58.SourceColumn = "Status"
        SqliteParameter59.ParameterName = "@DeRegDate"
        SqliteParameter59.SourceColumn = "DeRegDate"
        SqliteParameter60.ParameterName = "@Manufacturer"
        SqliteParameter60.SourceColumn = "Manufacturer"
        SqliteParameter61.ParameterName = "@ICAOTypeCode"
        SqliteParameter61.SourceColumn = "ICAOTypeCode"
        SqliteParameter62.ParameterName = "@Type"
        SqliteParameter62.SourceColumn = "Type"
        SqliteParameter63.ParameterName = "@SerialNo"
        SqliteParameter63.SourceColumn = "SerialNo"
        SqliteParameter64.ParameterName = "@PopularName"
        SqliteParameter64.SourceColumn = "PopularName"
        SqliteParameter65.ParameterName = "@GenericName"
        SqliteParameter65.SourceColumn = "GenericName"
        SqliteParameter66.ParameterName = "@AircraftClass"
        SqliteParameter66.SourceColumn = "AircraftClass"
        SqliteParameter67.ParameterName = "@Engines"
        SqliteParameter67.SourceColumn = "Engines"
        SqliteParameter68.ParameterName = "@OwnershipStatus"
        SqliteParameter68.SourceColumn = "OwnershipStatus"
        SqliteParameter69.ParameterName = "@RegisteredOwners"
        SqliteParameter69.SourceColumn = "RegisteredOwners"
        SqliteParameter70.ParameterName = "@MTOW"
        SqliteParameter70.SourceColumn = "MTOW"
        SqliteParameter71.ParameterName = "@TotalHours"
        SqliteParameter71.SourceColumn = "TotalHours"
        SqliteParameter72.ParameterName = "@YearBuilt"
        SqliteParameter72.SourceColumn = "YearBuilt"
        SqliteParameter73.ParameterName = "@CofACategory"
        SqliteParameter73.SourceColumn = "CofACategory"
        SqliteParameter1.ParameterName = "@CofAExpiry"
        SqliteParameter1.SourceColumn = "CofAExpiry"
        SqliteParameter2.ParameterName = "@UserNotes"
        SqliteParameter2.SourceColumn = "UserNotes"
        SqliteParameter3.ParameterName = "@Interested"
        SqliteParameter3.SourceColumn = "Interested"
        SqliteParameter4.ParameterName = "@UserTag"
        SqliteParameter4.SourceColumn = "UserTag"
        SqliteParameter47.ParameterName = "@InfoURL"
        SqliteParameter47.SourceColumn = "InfoURL"
        SqliteParameter5.ParameterName = "@PictureURL1"
        SqliteParameter5.SourceColumn = "PictureURL1"
        SqliteParameter6.ParameterName = "@PictureURL2"
        SqliteParameter6.SourceColumn = "PictureURL2"
        SqliteParameter7.ParameterName = "@PictureURL3"
        SqliteParameter7.SourceColumn = "PictureURL3"
        SqliteParameter8.ParameterName = "@UserBool1"
        SqliteParameter8.SourceColumn = "UserBool1"
        SqliteParameter9.ParameterName = "@UserBool2"
        SqliteParameter9.SourceColumn = "UserBool2"
        SqliteParameter10.ParameterName = "@UserBool3"
        SqliteParameter10.SourceColumn = "UserBool3"
        SqliteParameter11.ParameterName = "@UserBool4"
        SqliteParameter11.SourceColumn = "UserBool4"
        SqliteParameter12.ParameterName = "@UserBool5"
        SqliteParameter12.SourceColumn = "UserBool5"
        SqliteParameter13.ParameterName = "@UserString1"
        SqliteParameter13.SourceColumn = "UserString1"
        SqliteParameter14.ParameterName = "@UserString2"
        SqliteParameter14.SourceColumn = "UserString2"
        SqliteParameter15.ParameterName = "@UserString3"
        SqliteParameter15.SourceColumn = "UserString3"
        SqliteParameter16.ParameterName = "@UserString4"
        SqliteParameter16.SourceColumn = "UserString4"
        SqliteParameter17.ParameterName = "@UserString5"
        SqliteParameter17.SourceColumn = "UserString5"
        SqliteParameter18.ParameterName = "@UserInt1"
        SqliteParameter18.SourceColumn = "UserInt1"
        SqliteParameter19.ParameterName = "@UserInt2"
        SqliteParameter19.SourceColumn = "UserInt2"
        SqliteParameter20.ParameterName = "@UserInt3"
        SqliteParameter20.SourceColumn = "UserInt3"
        SqliteParameter21.ParameterName = "@UserInt4"
        SqliteParameter21.SourceColumn = "UserInt4"
        SqliteParameter22.ParameterName = "@UserInt5"
        SqliteParameter22.SourceColumn = "UserInt5"
        SqliteParameter23.ParameterName = "@OperatorFlagCode"
        SqliteParameter23.SourceColumn = "OperatorFlagCode"
        SqliteParameter24.ParameterName = "@Original_AircraftID"
        SqliteParameter24.SourceColumn = "AircraftID"
        SqliteParameter24.SourceVersion = System.Data.DataRowVersion.Original
        Me.sqliteUpdateCommand1.Parameters.AddRange(New System.Data.SQLite.SQLiteParameter() {SqliteParameter48, SqliteParameter49, SqliteParameter50, SqliteParameter51, SqliteParameter52, SqliteParameter53, SqliteParameter54, SqliteParameter55, SqliteParameter56, SqliteParameter57, SqliteParameter58, SqliteParameter59, SqliteParameter60, SqliteParameter61, SqliteParameter62, SqliteParameter63, SqliteParameter64, SqliteParameter65, SqliteParameter66, SqliteParameter67, SqliteParameter68, SqliteParameter69, SqliteParameter70, SqliteParameter71, SqliteParameter72, SqliteParameter73, SqliteParameter1, SqliteParameter2, SqliteParameter3, SqliteParameter4, SqliteParameter47, SqliteParameter5, SqliteParameter6, SqliteParameter7, SqliteParameter8, SqliteParameter9, SqliteParameter10, SqliteParameter11, SqliteParameter12, SqliteParameter13, SqliteParameter14, SqliteParameter15, SqliteParameter16, SqliteParameter17, SqliteParameter18, SqliteParameter19, SqliteParameter20, SqliteParameter21, SqliteParameter22, SqliteParameter23, SqliteParameter24})
        '
        'sqliteDeleteCommand1
        '
        Me.sqliteDeleteCommand1.CommandText = "DELETE FROM [Aircraft] WHERE (([AircraftID] = @Original_AircraftID))"
        Me.sqliteDeleteCommand1.Connection = Me.SqLiteConnection1
        SqliteParameter46.ParameterName = "@Original_AircraftID"
        SqliteParameter46.SourceColumn = "AircraftID"
        SqliteParameter46.SourceVersion = System.Data.DataRowVersion.Original
        Me.sqliteDeleteCommand1.Parameters.AddRange(New System.Data.SQLite.SQLiteParameter() {SqliteParameter46})
        '
        'SqLiteDataAdapter1
        '
        Me.SqLiteDataAdapter1.DeleteCommand = Me.sqliteDeleteCommand1
        Me.SqLiteDataAdapter1.InsertCommand = Me.InsertCommand
        Me.SqLiteDataAdapter1.SelectCommand = Me.sqliteSelectCommand1
        Me.SqLiteDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Aircraft", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AircraftID", "AircraftID"), New System.Data.Common.DataColumnMapping("FirstCreated", "FirstCreated"), New System.Data.Common.DataColumnMapping("LastModified", "LastModified"), New System.Data.Common.DataColumnMapping("ModeS", "ModeS"), New System.Data.Common.DataColumnMapping("ModeSCountry", "ModeSCountry"), New System.Data.Common.DataColumnMapping("Country", "Country"), New System.Data.Common.DataColumnMapping("Registration", "Registration"), New System.Data.Common.DataColumnMapping("CurrentRegDate", "CurrentRegDate"), New System.Data.Common.DataColumnMapping("PreviousID", "PreviousID"), New System.Data.Common.DataColumnMapping("FirstRegDate", "FirstRegDate"), New System.Data.Common.DataColumnMapping("Status", "Status"), New System.Data.Common.DataColumnMapping("DeRegDate", "DeRegDate"), New System.Data.Common.DataColumnMapping("Manufacturer", "Manufacturer"), New System.Data.Common.DataColumnMapping("ICAOTypeCode", "ICAOTypeCode"), New System.Data.Common.DataColumnMapping("Type", "Type"), New System.Data.Common.DataColumnMapping("SerialNo", "SerialNo"), New System.Data.Common.DataColumnMapping("PopularName", "PopularName"), New System.Data.Common.DataColumnMapping("GenericName", "GenericName"), New System.Data.Common.DataColumnMapping("AircraftClass", "AircraftClass"), New System.Data.Common.DataColumnMapping("Engines", "Engines"), New System.Data.Common.DataColumnMapping("OwnershipStatus", "OwnershipStatus"), New System.Data.Common.DataColumnMapping("RegisteredOwners", "RegisteredOwners"), New System.Data.Common.DataColumnMapping("MTOW", "MTOW"), New System.Data.Common.DataColumnMapping("TotalHours", "TotalHours"), New System.Data.Common.DataColumnMapping("YearBuilt", "YearBuilt"), New System.Data.Common.DataColumnMapping("CofACategory", "CofACategory"), New System.Data.Common.DataColumnMapping("CofAExpiry", "CofAExpiry"), New System.Data.Common.DataColumnMapping("UserNotes", "UserNotes"), New System.Data.Common.DataColumnMapping("Interested", "Interested"), New System.Data.Common.DataColumnMapping("UserTag", "UserTag"), New System.Data.Common.DataColumnMapping("InfoURL", "InfoURL"), New System.Data.Common.DataColumnMapping("PictureURL1", "PictureURL1"), New System.Data.Common.DataColumnMapping("PictureURL2", "PictureURL2"), New System.Data.Common.DataColumnMapping("PictureURL3", "PictureURL3"), New System.Data.Common.DataColumnMapping("UserBool1", "UserBool1"), New System.Data.Common.DataColumnMapping("UserBool2", "UserBool2"), New System.Data.Common.DataColumnMapping("UserBool3", "UserBool3"), New System.Data.Common.DataColumnMapping("UserBool4", "UserBool4"), New System.Data.Common.DataColumnMapping("UserBool5", "UserBool5"), New System.Data.Common.DataColumnMapping("UserString1", "UserString1"), New System.Data.Common.DataColumnMapping("UserString2", "UserString2"), New System.Data.Common.DataColumnMapping("UserString3", "UserString3"), New System.Data.Common.DataColumnMapping("UserString4", "UserString4"), New System.Data.Common.DataColumnMapping("UserString5", "UserString5"), New System.Data.Common.DataColumnMapping("UserInt1", "UserInt1"), New System.Data.Common.DataColumnMapping("UserInt2", "UserInt2"), New System.Data.Common.DataColumnMapping("UserInt3", "UserInt3"), New System.Data.Common.DataColumnMapping("UserInt4", "UserInt4"), New System.Data.Common.DataColumnMapping("UserInt5", "UserInt5"), New System.Data.Common.DataColumnMapping("OperatorFlagCode", "OperatorFlagCode")})})
        Me.SqLiteDataAdapter1.UpdateCommand = Me.sqliteUpdateCommand1
        '
        'InsertCommand
        '
        Me.InsertCommand.CommandText = resources.GetString("InsertCommand.CommandText")
        Me.InsertCommand.Connection = Me.SqLiteConnection1
        SqliteParameter25.ParameterName = "@AircraftID"
        SqliteParameter25.SourceColumn = "AircraftID"
        SqliteParameter26.ParameterName = "@FirstCreated"
        SqliteParameter26.SourceColumn = "FirstCreated"
        SqliteParameter27.ParameterName = "@LastModified"
        SqliteParameter27.SourceColumn = "LastModified"
        SqliteParameter28.ParameterName = "@ModeS"
        SqliteParameter28.SourceColumn = "ModeS"
        SqliteParameter29.ParameterName = "@ModeSCountry"
        SqliteParameter29.SourceColumn = "ModeSCountry"
        SqliteParameter30.ParameterName = "@Country"
        SqliteParameter30.SourceColumn = "Country"
        SqliteParameter31.ParameterName = "@Registration"
        SqliteParameter31.SourceColumn = "Registration"
        SqliteParameter32.ParameterName = "@CurrentRegDate"
        SqliteParameter32.SourceColumn = "CurrentRegDate"
        SqliteParameter33.ParameterName = "@PreviousID"
        SqliteParameter33.SourceColumn = "PreviousID"
        SqliteParameter34.ParameterName = "@FirstRegDate"
        SqliteParameter34.SourceColumn = "FirstRegDate"
        SqliteParameter35.ParameterName = "@Status"
        SqliteParameter35.SourceColumn = "Status"
        SqliteParameter36.ParameterName = "@DeRegDate"
        SqliteParameter36.SourceColumn = "DeRegDate"
        SqliteParameter37.ParameterName = "@Manufacturer"
        SqliteParameter37.SourceColumn = "Manufacturer"
        SqliteParameter38.ParameterName = "@ICAOTypeCode"
        SqliteParameter38.SourceColumn = "ICAOTypeCode"
        SqliteParameter39.ParameterName = "@Type"
        SqliteParameter39.SourceColumn = "Type"
        SqliteParameter40.ParameterName = "@SerialNo"
        SqliteParameter40.SourceColumn = "SerialNo"
        SqliteParameter41.ParameterName = "@PopularName"
        SqliteParameter41.SourceColumn = "PopularName"
        SqliteParameter42.ParameterName = "@GenericName"
        SqliteParameter42.SourceColumn = "GenericName"
        SqliteParameter43.ParameterName = "@AircraftClass"
        SqliteParameter43.SourceColumn = "AircraftClass"
        SqliteParameter44.ParameterName = "@Engines"
        SqliteParameter44.SourceColumn = "Engines"
        SqliteParameter45.ParameterName = "@OwnershipStatus"
        SqliteParameter45.SourceColumn = "OwnershipStatus"
        SqliteParameter74.ParameterName = "@RegisteredOwners"
        SqliteParameter74.SourceColumn = "RegisteredOwners"
        SqliteParameter75.ParameterName = "@MTOW"
        SqliteParameter75.SourceColumn = "MTOW"
        SqliteParameter76.ParameterName = "@TotalHours"
        SqliteParameter76.SourceColumn = "TotalHours"
        SqliteParameter77.ParameterName = "@YearBuilt"
        SqliteParameter77.SourceColumn = "YearBuilt"
        SqliteParameter78.ParameterName = "@CofACategory"
        SqliteParameter78.SourceColumn = "CofACategory"
        SqliteParameter79.ParameterName = "@CofAExpiry"
        SqliteParameter79.SourceColumn = "CofAExpiry"
        SqliteParameter80.ParameterName = "@UserNotes"
        SqliteParameter80.SourceColumn = "UserNotes"
        SqliteParameter81.ParameterName = "@Interested"
        SqliteParameter81.SourceColumn = "Interested"
        SqliteParameter82.ParameterName = "@UserTag"
        SqliteParameter82.SourceColumn = "UserTag"
        SqliteParameter83.ParameterName = "@InfoURL"
        SqliteParameter83.SourceColumn = "InfoURL"
        SqliteParameter84.ParameterName = "@PictureURL1"
        SqliteParameter84.SourceColumn = "PictureURL1"
        SqliteParameter85.ParameterName = "@PictureURL2"
        SqliteParameter85.SourceColumn = "PictureURL2"
        SqliteParameter86.ParameterName = "@PictureURL3"
        SqliteParameter86.SourceColumn = "PictureURL3"
        SqliteParameter87.ParameterName = "@UserBool1"
        SqliteParameter87.SourceColumn = "UserBool1"
        SqliteParameter88.ParameterName = "@UserBool2"
        SqliteParameter88.SourceColumn = "UserBool2"
        SqliteParameter89.ParameterName = "@UserBool3"
        SqliteParameter89.SourceColumn = "UserBool3"
        SqliteParameter90.ParameterName = "@UserBool4"
        SqliteParameter90.SourceColumn = "UserBool4"
        SqliteParameter91.ParameterName = "@UserBool5"
        SqliteParameter91.SourceColumn = "UserBool5"
        SqliteParameter92.ParameterName = "@UserString1"
        SqliteParameter92.SourceColumn = "UserString1"
        SqliteParameter93.ParameterName = "@UserString2"
        SqliteParameter93.SourceColumn = "UserString2"
        SqliteParameter94.ParameterName = "@UserString3"
        SqliteParameter94.SourceColumn = "UserString3"
        SqliteParameter95.ParameterName = "@UserString4"
        SqliteParameter95.SourceColumn = "UserString4"
        SqliteParameter96.ParameterName = "@UserString5"
        SqliteParameter96.SourceColumn = "UserString5"
        SqliteParameter97.ParameterName = "@UserInt1"
        SqliteParameter97.SourceColumn = "UserInt1"
        SqliteParameter98.ParameterName = "@UserInt2"
        SqliteParameter98.SourceColumn = "UserInt2"
        SqliteParameter99.ParameterName = "@UserInt3"
        SqliteParameter99.SourceColumn = "UserInt3"
        SqliteParameter100.ParameterName = "@UserInt4"
        SqliteParameter100.SourceColumn = "UserInt4"
        SqliteParameter101.ParameterName = "@UserInt5"
        SqliteParameter101.SourceColumn = "UserInt5"
        SqliteParameter102.ParameterName = "@OperatorFlagCode"
        SqliteParameter102.SourceColumn = "OperatorFlagCode"
        Me.InsertCommand.Parameters.AddRange(New System.Data.SQLite.SQLiteParameter() {SqliteParameter25, SqliteParameter26, SqliteParameter27, SqliteParameter28, SqliteParameter29, SqliteParameter30, SqliteParameter31, SqliteParameter32, SqliteParameter33, SqliteParameter34, SqliteParameter35, SqliteParameter36, SqliteParameter37, SqliteParameter38, SqliteParameter39, SqliteParameter40, SqliteParameter41, SqliteParameter42, SqliteParameter43, SqliteParameter44, SqliteParameter45, SqliteParameter74, SqliteParameter75, SqliteParameter76, SqliteParameter77, SqliteParameter78, SqliteParameter79, SqliteParameter80, SqliteParameter81, SqliteParameter82, SqliteParameter83, SqliteParameter84, SqliteParameter85, SqliteParameter86, SqliteParameter87, SqliteParameter88, SqliteParameter89, SqliteParameter90, SqliteParameter91, SqliteParameter92, SqliteParameter93, SqliteParameter94, SqliteParameter95, SqliteParameter96, SqliteParameter97, SqliteParameter98, SqliteParameter99, SqliteParameter100, SqliteParameter101, SqliteParameter102})
        '
        'PopulateCountBox
        '
        Me.PopulateCountBox.Location = New System.Drawing.Point(329, 31)
        Me.PopulateCountBox.Name = "PopulateCountBox"
        Me.PopulateCountBox.Size = New System.Drawing.Size(41, 20)
        Me.PopulateCountBox.TabIndex = 51
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label11.Location = New System.Drawing.Point(259, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 13)
        Me.Label11.TabIndex = 303
        Me.Label11.Text = "Latest Count"
        '
        'StartButton
        '
        Me.StartButton.Location = New System.Drawing.Point(182, 152)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(78, 23)
        Me.StartButton.TabIndex = 304
        Me.StartButton.Text = "Start"
        Me.ToolTip1.SetToolTip(Me.StartButton, resources.GetString("StartButton.ToolTip"))
        Me.StartButton.UseVisualStyleBackColor = True
        '
        'StopButton
        '
        Me.StopButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.StopButton.Location = New System.Drawing.Point(282, 152)
        Me.StopButton.Name = "StopButton"
        Me.StopButton.Size = New System.Drawing.Size(75, 23)
        Me.StopButton.TabIndex = 306
        Me.StopButton.Text = "Stop"
        Me.ToolTip1.SetToolTip(Me.StopButton, "Stops the Auto-Populate process")
        Me.StopButton.UseVisualStyleBackColor = True
        '
        'UnknownCheckBox
        '
        Me.UnknownCheckBox.AutoSize = True
        Me.UnknownCheckBox.ForeColor = System.Drawing.Color.RoyalBlue
        Me.UnknownCheckBox.Location = New System.Drawing.Point(329, 55)
        Me.UnknownCheckBox.Name = "UnknownCheckBox"
        Me.UnknownCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.UnknownCheckBox.TabIndex = 53
        Me.UnknownCheckBox.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label13.Location = New System.Drawing.Point(268, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 309
        Me.Label13.Text = "Unknowns"
        '
        'LoiterTimer
        '
        Me.LoiterTimer.Interval = 10000
        '
        'UserString1Label
        '
        Me.UserString1Label.Location = New System.Drawing.Point(2, 266)
        Me.UserString1Label.Name = "UserString1Label"
        Me.UserString1Label.Size = New System.Drawing.Size(80, 13)
        Me.UserString1Label.TabIndex = 311
        Me.UserString1Label.Text = "UserString1"
        Me.UserString1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.UserString1Label.Visible = False
        '
        'UserString1Box
        '
        Me.UserString1Box.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "UserString1", True))
        Me.UserString1Box.Location = New System.Drawing.Point(88, 263)
        Me.UserString1Box.Name = "UserString1Box"
        Me.UserString1Box.Size = New System.Drawing.Size(192, 20)
        Me.UserString1Box.TabIndex = 15
        Me.UserString1Box.Visible = False
        '
        'UserBool1Box
        '
        Me.UserBool1Box.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserBool1Box.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AircraftBindingSource, "UserBool1", True))
        Me.UserBool1Box.Location = New System.Drawing.Point(320, 265)
        Me.UserBool1Box.Name = "UserBool1Box"
        Me.UserBool1Box.Size = New System.Drawing.Size(97, 17)
        Me.UserBool1Box.TabIndex = 17
        Me.UserBool1Box.Text = "CheckBox1"
        Me.UserBool1Box.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserBool1Box.UseVisualStyleBackColor = True
        Me.UserBool1Box.Visible = False
        '
        'UserString2Box
        '
        Me.UserString2Box.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "UserString2", True))
        Me.UserString2Box.Location = New System.Drawing.Point(88, 289)
        Me.UserString2Box.Name = "UserString2Box"
        Me.UserString2Box.Size = New System.Drawing.Size(192, 20)
        Me.UserString2Box.TabIndex = 21
        Me.UserString2Box.Visible = False
        '
        'UserString2Label
        '
        Me.UserString2Label.Location = New System.Drawing.Point(2, 292)
        Me.UserString2Label.Name = "UserString2Label"
        Me.UserString2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserString2Label.Size = New System.Drawing.Size(80, 13)
        Me.UserString2Label.TabIndex = 317
        Me.UserString2Label.Text = "UserString2"
        Me.UserString2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.UserString2Label.Visible = False
        '
        'UserString3Box
        '
        Me.UserString3Box.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "UserString3", True))
        Me.UserString3Box.Location = New System.Drawing.Point(88, 315)
        Me.UserString3Box.Name = "UserString3Box"
        Me.UserString3Box.Size = New System.Drawing.Size(192, 20)
        Me.UserString3Box.TabIndex = 27
        Me.UserString3Box.Visible = False
        '
        'UserString3Label
        '
        Me.UserString3Label.Location = New System.Drawing.Point(2, 318)
        Me.UserString3Label.Name = "UserString3Label"
        Me.UserString3Label.Size = New System.Drawing.Size(80, 13)
        Me.UserString3Label.TabIndex = 319
        Me.UserString3Label.Text = "UserString3"
        Me.UserString3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.UserString3Label.Visible = False
        '
        'UserBool3Box
        '
        Me.UserBool3Box.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserBool3Box.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AircraftBindingSource, "UserBool3", True))
        Me.UserBool3Box.Location = New System.Drawing.Point(320, 317)
        Me.UserBool3Box.Name = "UserBool3Box"
        Me.UserBool3Box.Size = New System.Drawing.Size(97, 17)
        Me.UserBool3Box.TabIndex = 29
        Me.UserBool3Box.Text = "CheckBox3"
        Me.UserBool3Box.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserBool3Box.UseVisualStyleBackColor = True
        Me.UserBool3Box.Visible = False
        '
        'UserBool2Box
        '
        Me.UserBool2Box.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserBool2Box.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AircraftBindingSource, "UserBool2", True))
        Me.UserBool2Box.Location = New System.Drawing.Point(320, 291)
        Me.UserBool2Box.Name = "UserBool2Box"
        Me.UserBool2Box.Size = New System.Drawing.Size(97, 17)
        Me.UserBool2Box.TabIndex = 23
        Me.UserBool2Box.Text = "CheckBox2"
        Me.UserBool2Box.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UserBool2Box.UseVisualStyleBackColor = True
        Me.UserBool2Box.Visible = False
        '
        'UserInt1Label
        '
        Me.UserInt1Label.Location = New System.Drawing.Point(432, 266)
        Me.UserInt1Label.Name = "UserInt1Label"
        Me.UserInt1Label.Size = New System.Drawing.Size(80, 13)
        Me.UserInt1Label.TabIndex = 323
        Me.UserInt1Label.Text = "UserInt1"
        Me.UserInt1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.UserInt1Label.Visible = False
        '
        'UserInt3Label
        '
        Me.UserInt3Label.Location = New System.Drawing.Point(432, 318)
        Me.UserInt3Label.Name = "UserInt3Label"
        Me.UserInt3Label.Size = New System.Drawing.Size(80, 13)
        Me.UserInt3Label.TabIndex = 324
        Me.UserInt3Label.Text = "UserInt3"
        Me.UserInt3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.UserInt3Label.Visible = False
        '
        'UserInt2Label
        '
        Me.UserInt2Label.Location = New System.Drawing.Point(433, 292)
        Me.UserInt2Label.Name = "UserInt2Label"
        Me.UserInt2Label.Size = New System.Drawing.Size(80, 13)
        Me.UserInt2Label.TabIndex = 325
        Me.UserInt2Label.Text = "UserInt2"
        Me.UserInt2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.UserInt2Label.Visible = False
        '
        'UserInt1Box
        '
        Me.UserInt1Box.CausesValidation = False
        Me.UserInt1Box.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "UserInt1", True))
        Me.UserInt1Box.Location = New System.Drawing.Point(519, 263)
        Me.UserInt1Box.Name = "UserInt1Box"
        Me.UserInt1Box.Size = New System.Drawing.Size(36, 20)
        Me.UserInt1Box.TabIndex = 19
        Me.UserInt1Box.Visible = False
        '
        'UserInt2Box
        '
        Me.UserInt2Box.CausesValidation = False
        Me.UserInt2Box.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "UserInt2", True))
        Me.UserInt2Box.Location = New System.Drawing.Point(519, 289)
        Me.UserInt2Box.Name = "UserInt2Box"
        Me.UserInt2Box.Size = New System.Drawing.Size(36, 20)
        Me.UserInt2Box.TabIndex = 25
        Me.UserInt2Box.Visible = False
        '
        'UserInt3Box
        '
        Me.UserInt3Box.AllowDrop = True
        Me.UserInt3Box.CausesValidation = False
        Me.UserInt3Box.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "UserInt3", True))
        Me.UserInt3Box.Location = New System.Drawing.Point(519, 315)
        Me.UserInt3Box.Name = "UserInt3Box"
        Me.UserInt3Box.Size = New System.Drawing.Size(36, 20)
        Me.UserInt3Box.TabIndex = 31
        Me.UserInt3Box.Visible = False
        '
        'UserTagBox
        '
        Me.UserTagBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "UserTag", True))
        Me.UserTagBox.Location = New System.Drawing.Point(88, 212)
        Me.UserTagBox.Name = "UserTagBox"
        Me.UserTagBox.Size = New System.Drawing.Size(100, 20)
        Me.UserTagBox.TabIndex = 11
        Me.UserTagBox.Visible = False
        '
        'UserTagLabel
        '
        Me.UserTagLabel.Location = New System.Drawing.Point(2, 215)
        Me.UserTagLabel.Name = "UserTagLabel"
        Me.UserTagLabel.Size = New System.Drawing.Size(80, 13)
        Me.UserTagLabel.TabIndex = 332
        Me.UserTagLabel.Text = "UserTag"
        Me.UserTagLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.UserTagLabel.Visible = False
        '
        'InterestedBox
        '
        Me.InterestedBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.InterestedBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.AircraftBindingSource, "Interested", True))
        Me.InterestedBox.Location = New System.Drawing.Point(458, 214)
        Me.InterestedBox.Name = "InterestedBox"
        Me.InterestedBox.Size = New System.Drawing.Size(97, 17)
        Me.InterestedBox.TabIndex = 13
        Me.InterestedBox.Text = "Interested"
        Me.InterestedBox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.InterestedBox.UseVisualStyleBackColor = True
        Me.InterestedBox.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(240, 576)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 333
        Me.CloseButton.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.CloseButton, "Closes the Application")
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'PathLabel1
        '
        Me.PathLabel1.AutoSize = True
        Me.PathLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathLabel1.Location = New System.Drawing.Point(12, 669)
        Me.PathLabel1.Name = "PathLabel1"
        Me.PathLabel1.Size = New System.Drawing.Size(82, 12)
        Me.PathLabel1.TabIndex = 335
        Me.PathLabel1.Text = "BaseStation path - "
        '
        'PathLabel2
        '
        Me.PathLabel2.AutoSize = True
        Me.PathLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathLabel2.Location = New System.Drawing.Point(92, 669)
        Me.PathLabel2.Name = "PathLabel2"
        Me.PathLabel2.Size = New System.Drawing.Size(0, 12)
        Me.PathLabel2.TabIndex = 229
        '
        'ClearPopButton
        '
        Me.ClearPopButton.Location = New System.Drawing.Point(246, 113)
        Me.ClearPopButton.Name = "ClearPopButton"
        Me.ClearPopButton.Size = New System.Drawing.Size(75, 23)
        Me.ClearPopButton.TabIndex = 311
        Me.ClearPopButton.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearPopButton, "Clears all Input Boxes and Messages on this Window.")
        Me.ClearPopButton.UseVisualStyleBackColor = True
        '
        'StopPopulateButton
        '
        Me.StopPopulateButton.Location = New System.Drawing.Point(401, 113)
        Me.StopPopulateButton.Name = "StopPopulateButton"
        Me.StopPopulateButton.Size = New System.Drawing.Size(75, 23)
        Me.StopPopulateButton.TabIndex = 310
        Me.StopPopulateButton.Text = "Stop"
        Me.ToolTip1.SetToolTip(Me.StopPopulateButton, "Stops the Populate process")
        Me.StopPopulateButton.UseVisualStyleBackColor = True
        '
        'RePopulateButton
        '
        Me.RePopulateButton.Location = New System.Drawing.Point(145, 113)
        Me.RePopulateButton.Name = "RePopulateButton"
        Me.RePopulateButton.Size = New System.Drawing.Size(75, 23)
        Me.RePopulateButton.TabIndex = 3
        Me.RePopulateButton.Text = "Re-Populate"
        Me.ToolTip1.SetToolTip(Me.RePopulateButton, resources.GetString("RePopulateButton.ToolTip"))
        Me.RePopulateButton.UseVisualStyleBackColor = True
        '
        'ClearRePopButton
        '
        Me.ClearRePopButton.Location = New System.Drawing.Point(246, 113)
        Me.ClearRePopButton.Name = "ClearRePopButton"
        Me.ClearRePopButton.Size = New System.Drawing.Size(75, 23)
        Me.ClearRePopButton.TabIndex = 4
        Me.ClearRePopButton.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.ClearRePopButton, "Clears all Input Boxes and Messages on this Window.")
        Me.ClearRePopButton.UseVisualStyleBackColor = True
        '
        'StopRePopButton
        '
        Me.StopRePopButton.Location = New System.Drawing.Point(401, 113)
        Me.StopRePopButton.Name = "StopRePopButton"
        Me.StopRePopButton.Size = New System.Drawing.Size(75, 23)
        Me.StopRePopButton.TabIndex = 5
        Me.StopRePopButton.Text = "Stop"
        Me.ToolTip1.SetToolTip(Me.StopRePopButton, "Stops the Populate process.")
        Me.StopRePopButton.UseVisualStyleBackColor = True
        '
        'FlagStopButton
        '
        Me.FlagStopButton.Location = New System.Drawing.Point(411, 118)
        Me.FlagStopButton.Name = "FlagStopButton"
        Me.FlagStopButton.Size = New System.Drawing.Size(75, 23)
        Me.FlagStopButton.TabIndex = 12
        Me.FlagStopButton.Text = "Stop"
        Me.ToolTip1.SetToolTip(Me.FlagStopButton, "Stops the Populate process.")
        Me.FlagStopButton.UseVisualStyleBackColor = True
        '
        'FlagClearButton
        '
        Me.FlagClearButton.Location = New System.Drawing.Point(268, 118)
        Me.FlagClearButton.Name = "FlagClearButton"
        Me.FlagClearButton.Size = New System.Drawing.Size(75, 23)
        Me.FlagClearButton.TabIndex = 11
        Me.FlagClearButton.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.FlagClearButton, "Clears all Input Boxes and Messages on this Window.")
        Me.FlagClearButton.UseVisualStyleBackColor = True
        '
        'FlagPopulateButton
        '
        Me.FlagPopulateButton.Location = New System.Drawing.Point(155, 118)
        Me.FlagPopulateButton.Name = "FlagPopulateButton"
        Me.FlagPopulateButton.Size = New System.Drawing.Size(84, 23)
        Me.FlagPopulateButton.TabIndex = 10
        Me.FlagPopulateButton.Text = "Populate Flag"
        Me.ToolTip1.SetToolTip(Me.FlagPopulateButton, resources.GetString("FlagPopulateButton.ToolTip"))
        Me.FlagPopulateButton.UseVisualStyleBackColor = True
        '
        'PictureURL1Label
        '
        Me.PictureURL1Label.Location = New System.Drawing.Point(14, 240)
        Me.PictureURL1Label.Name = "PictureURL1Label"
        Me.PictureURL1Label.Size = New System.Drawing.Size(68, 13)
        Me.PictureURL1Label.TabIndex = 336
        Me.PictureURL1Label.Text = "PictureURL1"
        Me.PictureURL1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PictureURL1Label.Visible = False
        '
        'PictureURL2Label
        '
        Me.PictureURL2Label.Location = New System.Drawing.Point(203, 242)
        Me.PictureURL2Label.Name = "PictureURL2Label"
        Me.PictureURL2Label.Size = New System.Drawing.Size(68, 13)
        Me.PictureURL2Label.TabIndex = 337
        Me.PictureURL2Label.Text = "PictureURL2"
        Me.PictureURL2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PictureURL2Label.Visible = False
        '
        'PictureURL3Label
        '
        Me.PictureURL3Label.Location = New System.Drawing.Point(383, 242)
        Me.PictureURL3Label.Name = "PictureURL3Label"
        Me.PictureURL3Label.Size = New System.Drawing.Size(68, 13)
        Me.PictureURL3Label.TabIndex = 338
        Me.PictureURL3Label.Text = "PictureURL3"
        Me.PictureURL3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PictureURL3Label.Visible = False
        '
        'PictureURL1Box
        '
        Me.PictureURL1Box.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "PictureURL1", True))
        Me.PictureURL1Box.Location = New System.Drawing.Point(88, 237)
        Me.PictureURL1Box.Name = "PictureURL1Box"
        Me.PictureURL1Box.Size = New System.Drawing.Size(100, 20)
        Me.PictureURL1Box.TabIndex = 339
        Me.PictureURL1Box.Visible = False
        '
        'PictureURL2Box
        '
        Me.PictureURL2Box.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "PictureURL2", True))
        Me.PictureURL2Box.Location = New System.Drawing.Point(276, 239)
        Me.PictureURL2Box.Name = "PictureURL2Box"
        Me.PictureURL2Box.Size = New System.Drawing.Size(100, 20)
        Me.PictureURL2Box.TabIndex = 340
        Me.PictureURL2Box.Visible = False
        '
        'PictureURL3Box
        '
        Me.PictureURL3Box.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "PictureURL3", True))
        Me.PictureURL3Box.Location = New System.Drawing.Point(454, 239)
        Me.PictureURL3Box.Name = "PictureURL3Box"
        Me.PictureURL3Box.Size = New System.Drawing.Size(100, 20)
        Me.PictureURL3Box.TabIndex = 341
        Me.PictureURL3Box.Visible = False
        '
        'AlertBox
        '
        Me.AlertBox.Location = New System.Drawing.Point(386, 21)
        Me.AlertBox.Multiline = True
        Me.AlertBox.Name = "AlertBox"
        Me.AlertBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AlertBox.Size = New System.Drawing.Size(190, 124)
        Me.AlertBox.TabIndex = 344
        Me.AlertBox.Visible = False
        '
        'NotSeensLabel
        '
        Me.NotSeensLabel.AutoSize = True
        Me.NotSeensLabel.ForeColor = System.Drawing.Color.Red
        Me.NotSeensLabel.Location = New System.Drawing.Point(383, 5)
        Me.NotSeensLabel.Name = "NotSeensLabel"
        Me.NotSeensLabel.Size = New System.Drawing.Size(136, 13)
        Me.NotSeensLabel.TabIndex = 345
        Me.NotSeensLabel.Text = "Not Seens this A-P Session"
        Me.NotSeensLabel.Visible = False
        '
        'PopulatedBox
        '
        Me.PopulatedBox.Location = New System.Drawing.Point(2, 21)
        Me.PopulatedBox.Multiline = True
        Me.PopulatedBox.Name = "PopulatedBox"
        Me.PopulatedBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.PopulatedBox.Size = New System.Drawing.Size(190, 124)
        Me.PopulatedBox.TabIndex = 346
        Me.PopulatedBox.Visible = False
        '
        'PopulatedLabel
        '
        Me.PopulatedLabel.AutoSize = True
        Me.PopulatedLabel.ForeColor = System.Drawing.Color.Red
        Me.PopulatedLabel.Location = New System.Drawing.Point(0, 5)
        Me.PopulatedLabel.Name = "PopulatedLabel"
        Me.PopulatedLabel.Size = New System.Drawing.Size(134, 13)
        Me.PopulatedLabel.TabIndex = 347
        Me.PopulatedLabel.Text = "Populated this A-P Session"
        Me.PopulatedLabel.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(253, 700)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 348
        Me.Label14.Text = "Log Data"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(196, 76)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 27
        Me.PictureBox2.TabStop = False
        '
        'UnknownsBox
        '
        Me.UnknownsBox.Location = New System.Drawing.Point(194, 21)
        Me.UnknownsBox.Multiline = True
        Me.UnknownsBox.Name = "UnknownsBox"
        Me.UnknownsBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.UnknownsBox.Size = New System.Drawing.Size(190, 124)
        Me.UnknownsBox.TabIndex = 350
        Me.UnknownsBox.Visible = False
        '
        'UnknownsLabel
        '
        Me.UnknownsLabel.AutoSize = True
        Me.UnknownsLabel.ForeColor = System.Drawing.Color.Red
        Me.UnknownsLabel.Location = New System.Drawing.Point(191, 5)
        Me.UnknownsLabel.Name = "UnknownsLabel"
        Me.UnknownsLabel.Size = New System.Drawing.Size(137, 13)
        Me.UnknownsLabel.TabIndex = 349
        Me.UnknownsLabel.Text = "Unknowns this A-P Session"
        Me.UnknownsLabel.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(4, 341)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(586, 207)
        Me.TabControl1.TabIndex = 350
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.GetButton)
        Me.TabPage1.Controls.Add(Me.ClearButton)
        Me.TabPage1.Controls.Add(Me.UpdateButton)
        Me.TabPage1.Controls.Add(Me.RegLookupButton)
        Me.TabPage1.Controls.Add(Me.GASLoadButton)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.DeleteButton)
        Me.TabPage1.Controls.Add(Me.UpdateGroupBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(578, 181)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Single Records"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.ClearPopButton)
        Me.TabPage2.Controls.Add(Me.StopPopulateButton)
        Me.TabPage2.Controls.Add(Me.EndCodeBox)
        Me.TabPage2.Controls.Add(Me.PopulateButton)
        Me.TabPage2.Controls.Add(Me.StartCodeBox)
        Me.TabPage2.Controls.Add(Me.StartCodeLabel)
        Me.TabPage2.Controls.Add(Me.EndCodeLabel)
        Me.TabPage2.Controls.Add(Me.PopulateCountBox)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.UnknownCheckBox)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(578, 181)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Populate"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.NotSeensLabel)
        Me.TabPage3.Controls.Add(Me.AlertBox)
        Me.TabPage3.Controls.Add(Me.UnknownsBox)
        Me.TabPage3.Controls.Add(Me.UnknownsLabel)
        Me.TabPage3.Controls.Add(Me.StartButton)
        Me.TabPage3.Controls.Add(Me.StopButton)
        Me.TabPage3.Controls.Add(Me.PopulatedBox)
        Me.TabPage3.Controls.Add(Me.PopulatedLabel)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(578, 181)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Auto Populate"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.StopRePopButton)
        Me.TabPage4.Controls.Add(Me.ClearRePopButton)
        Me.TabPage4.Controls.Add(Me.RePopulateButton)
        Me.TabPage4.Controls.Add(Me.RPEndCodeBox)
        Me.TabPage4.Controls.Add(Me.RPStartCodeBox)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(578, 181)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Re Populate"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label8.Location = New System.Drawing.Point(85, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "End Code"
        '
        'RPEndCodeBox
        '
        Me.RPEndCodeBox.Location = New System.Drawing.Point(145, 58)
        Me.RPEndCodeBox.Name = "RPEndCodeBox"
        Me.RPEndCodeBox.Size = New System.Drawing.Size(100, 20)
        Me.RPEndCodeBox.TabIndex = 2
        '
        'RPStartCodeBox
        '
        Me.RPStartCodeBox.Location = New System.Drawing.Point(145, 34)
        Me.RPStartCodeBox.Name = "RPStartCodeBox"
        Me.RPStartCodeBox.Size = New System.Drawing.Size(100, 20)
        Me.RPStartCodeBox.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label7.Location = New System.Drawing.Point(82, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Start Code"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.Label16)
        Me.TabPage5.Controls.Add(Me.FlagStopButton)
        Me.TabPage5.Controls.Add(Me.FlagClearButton)
        Me.TabPage5.Controls.Add(Me.FlagPopulateButton)
        Me.TabPage5.Controls.Add(Me.FPEndCodeBox)
        Me.TabPage5.Controls.Add(Me.FPStartCodeBox)
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(578, 181)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Flag Populate"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label16.Location = New System.Drawing.Point(95, 70)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "End Code"
        '
        'FPEndCodeBox
        '
        Me.FPEndCodeBox.Location = New System.Drawing.Point(155, 63)
        Me.FPEndCodeBox.Name = "FPEndCodeBox"
        Me.FPEndCodeBox.Size = New System.Drawing.Size(100, 20)
        Me.FPEndCodeBox.TabIndex = 9
        '
        'FPStartCodeBox
        '
        Me.FPStartCodeBox.Location = New System.Drawing.Point(155, 39)
        Me.FPStartCodeBox.Name = "FPStartCodeBox"
        Me.FPStartCodeBox.Size = New System.Drawing.Size(100, 20)
        Me.FPStartCodeBox.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label17.Location = New System.Drawing.Point(92, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "Start Code"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(0, 110)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(592, 17)
        Me.TextBox1.TabIndex = 351
        Me.TextBox1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(592, 46)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'RestartTimer
        '
        Me.RestartTimer.Interval = 5000
        '
        'CountryBox
        '
        Me.CountryBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "ModeSCountry", True))
        Me.CountryBox.Location = New System.Drawing.Point(397, 133)
        Me.CountryBox.Name = "CountryBox"
        Me.CountryBox.Size = New System.Drawing.Size(157, 20)
        Me.CountryBox.TabIndex = 352
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(348, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 353
        Me.Label12.Text = "Country"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(195, 215)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 355
        Me.Label15.Text = "ICAO Operator"
        '
        'ICAOOperatorBox
        '
        Me.ICAOOperatorBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AircraftBindingSource, "OperatorFlagCode", True))
        Me.ICAOOperatorBox.Location = New System.Drawing.Point(276, 212)
        Me.ICAOOperatorBox.Name = "ICAOOperatorBox"
        Me.ICAOOperatorBox.Size = New System.Drawing.Size(50, 20)
        Me.ICAOOperatorBox.TabIndex = 354
        '
        'SessionsBindingSource
        '
        Me.SessionsBindingSource.DataMember = "Sessions"
        Me.SessionsBindingSource.DataSource = Me.BaseStation
        '
        'FlightsBindingSource
        '
        Me.FlightsBindingSource.DataMember = "Flights"
        Me.FlightsBindingSource.DataSource = Me.BaseStation
        '
        'AircraftTableAdapter
        '
        Me.AircraftTableAdapter.ClearBeforeFill = True
        '
        'SessionsTableAdapter
        '
        Me.SessionsTableAdapter.ClearBeforeFill = True
        '
        'FlightsTableAdapter
        '
        Me.FlightsTableAdapter.ClearBeforeFill = True
        '
        'Form1
        '
        Me.AcceptButton = Me.GetButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(592, 684)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ICAOOperatorBox)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CountryBox)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.PictureURL3Box)
        Me.Controls.Add(Me.PictureURL2Box)
        Me.Controls.Add(Me.PictureURL1Box)
        Me.Controls.Add(Me.PictureURL3Label)
        Me.Controls.Add(Me.PictureURL2Label)
        Me.Controls.Add(Me.PictureURL1Label)
        Me.Controls.Add(Me.PathLabel2)
        Me.Controls.Add(Me.PathLabel1)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.InterestedBox)
        Me.Controls.Add(Me.UserTagLabel)
        Me.Controls.Add(Me.UserTagBox)
        Me.Controls.Add(Me.UserInt3Box)
        Me.Controls.Add(Me.UserInt2Box)
        Me.Controls.Add(Me.UserInt1Box)
        Me.Controls.Add(Me.UserInt2Label)
        Me.Controls.Add(Me.UserInt3Label)
        Me.Controls.Add(Me.UserInt1Label)
        Me.Controls.Add(Me.UserBool2Box)
        Me.Controls.Add(Me.UserBool3Box)
        Me.Controls.Add(Me.UserString3Box)
        Me.Controls.Add(Me.UserString3Label)
        Me.Controls.Add(Me.UserBool1Box)
        Me.Controls.Add(Me.UserString2Box)
        Me.Controls.Add(Me.UserString2Label)
        Me.Controls.Add(Me.UserString1Box)
        Me.Controls.Add(Me.UserString1Label)
        Me.Controls.Add(Me.CounterLabel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ICAOBox)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.OperatorBox)
        Me.Controls.Add(Me.SerialNoBox)
        Me.Controls.Add(Me.TypeBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RegistrationBox)
        Me.Controls.Add(Me.CodeBox)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "DALTETEC-1 Populate"
        CType(Me.AircraftBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BaseStation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.UpdateGroupBox.ResumeLayout(False)
        Me.UpdateGroupBox.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SessionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlightsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
