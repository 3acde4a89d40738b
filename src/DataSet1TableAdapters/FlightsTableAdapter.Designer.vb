Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FlightsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SQLite.SQLiteDataAdapter
        
        Private _connection As Global.System.Data.SQLite.SQLiteConnection
        
        Private _commandCollection() As Global.System.Data.SQLite.SQLiteCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SQLite.SQLiteDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SQLite.SQLiteConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SQLite.SQLiteCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SQLite.SQLiteCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping
            Me._adapter = New Global.System.Data.SQLite.SQLiteDataAdapter
            tableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Flights"
            tableMapping.ColumnMappings.Add("FlightID", "FlightID")
            tableMapping.ColumnMappings.Add("SessionID", "SessionID")
            tableMapping.ColumnMappings.Add("AircraftID", "AircraftID")
            tableMapping.ColumnMappings.Add("StartTime", "StartTime")
            tableMapping.ColumnMappings.Add("EndTime", "EndTime")
            tableMapping.ColumnMappings.Add("Callsign", "Callsign")
            tableMapping.ColumnMappings.Add("NumPosMsgRec", "NumPosMsgRec")
            tableMapping.ColumnMappings.Add("NumADSBMsgRec", "NumADSBMsgRec")
            tableMapping.ColumnMappings.Add("NumModeSMsgRec", "NumModeSMsgRec")
            tableMapping.ColumnMappings.Add("NumIDMsgRec", "NumIDMsgRec")
            tableMapping.ColumnMappings.Add("NumSurPosMsgRec", "NumSurPosMsgRec")
            tableMapping.ColumnMappings.Add("NumAirPosMsgRec", "NumAirPosMsgRec")
            tableMapping.ColumnMappings.Add("NumAirVelMsgRec", "NumAirVelMsgRec")
            tableMapping.ColumnMappings.Add("NumSurAltMsgRec", "NumSurAltMsgRec")
            tableMapping.ColumnMappings.Add("NumSurIDMsgRec", "NumSurIDMsgRec")
            tableMapping.ColumnMappings.Add("NumAirToAirMsgRec", "NumAirToAirMsgRec")
            tableMapping.ColumnMappings.Add("NumAirCallRepMsgRec", "NumAirCallRepMsgRec")
            tableMapping.ColumnMappings.Add("FirstIsOnGround", "FirstIsOnGround")
            tableMapping.ColumnMappings.Add("LastIsOnGround", "LastIsOnGround")
            tableMapping.ColumnMappings.Add("FirstLat", "FirstLat")
            tableMapping.ColumnMappings.Add("LastLat", "LastLat")
            tableMapping.ColumnMappings.Add("FirstLon", "FirstLon")
            tableMapping.ColumnMappings.Add("LastLon", "LastLon")
            tableMapping.ColumnMappings.Add("FirstGroundSpeed", "FirstGroundSpeed")
            tableMapping.ColumnMappings.Add("LastGroundSpeed", "LastGroundSpeed")
            tableMapping.ColumnMappings.Add("FirstAltitude", "FirstAltitude")
            tableMapping.ColumnMappings.Add("LastAltitude", "LastAltitude")
            tableMapping.ColumnMappings.Add("FirstVerticalRate", "FirstVerticalRate")
            tableMapping.ColumnMappings.Add("LastVerticalRate", "LastVerticalRate")
            tableMapping.ColumnMappings.Add("FirstTrack", "FirstTrack")
            tableMapping.ColumnMappings.Add("LastTrack", "LastTrack")
            tableMapping.ColumnMappings.Add("FirstSquawk", "FirstSquawk")
            tableMapping.ColumnMappings.Add("LastSquawk", "LastSquawk")
            tableMapping.ColumnMappings.Add("HadAlert", "HadAlert")
            tableMapping.ColumnMappings.Add("HadEmergency", "HadEmergency")
            tableMapping.ColumnMappings.Add("HadSPI", "HadSPI")
            tableMapping.ColumnMappings.Add("UserNotes", "UserNotes")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Flights] WHERE (([FlightID] = @Original_FlightID) AND ([SessionID] ="& _ 
                " @Original_SessionID) AND ([AircraftID] = @Original_AircraftID) AND ([StartTim"& _ 
                "e] = @Original_StartTime) AND ((@IsNull_EndTime = 1 AND [EndTime] IS NULL) OR (["& _ 
                "EndTime] = @Original_EndTime)) AND ((@IsNull_Callsign = 1 AND [Callsign] IS NULL"& _ 
                ") OR ([Callsign] = @Original_Callsign)) AND ((@IsNull_NumPosMsgRec = 1 AND [NumP"& _ 
                "osMsgRec] IS NULL) OR ([NumPosMsgRec] = @Original_NumPosMsgRec)) AND ((@IsNull_N"& _ 
                "umADSBMsgRec = 1 AND [NumADSBMsgRec] IS NULL) OR ([NumADSBMsgRec] = @Original_Nu"& _ 
                "mADSBMsgRec)) AND ((@IsNull_NumModeSMsgRec = 1 AND [NumModeSMsgRec] IS NULL) OR "& _ 
                "([NumModeSMsgRec] = @Original_NumModeSMsgRec)) AND ((@IsNull_NumIDMsgRec = 1 AND"& _ 
                " [NumIDMsgRec] IS NULL) OR ([NumIDMsgRec] = @Original_NumIDMsgRec)) AND ((@IsNul"& _ 
                "l_NumSurPosMsgRec = 1 AND [NumSurPosMsgRec] IS NULL) OR ([NumSurPosMsgRec] = @Or"& _ 
                "iginal_NumSurPosMsgRec)) AND ((@IsNull_NumAirPosMsgRec = 1 AND [NumAirPosMsgRec]"& _ 
                " IS NULL) OR ([NumAirPosMsgRec] = @Original_NumAirPosMsgRec)) AND ((@IsNull_NumA"& _ 
                "irVelMsgRec = 1 AND [NumAirVelMsgRec] IS NULL) OR ([NumAirVelMsgRec] = @Original"& _ 
                "_NumAirVelMsgRec)) AND ((@IsNull_NumSurAltMsgRec = 1 AND [NumSurAltMsgRec] IS NU"& _ 
                "LL) OR ([NumSurAltMsgRec] = @Original_NumSurAltMsgRec)) AND ((@IsNull_NumSurIDMs"& _ 
                "gRec = 1 AND [NumSurIDMsgRec] IS NULL) OR ([NumSurIDMsgRec] = @Original_NumSurID"& _ 
                "MsgRec)) AND ((@IsNull_NumAirToAirMsgRec = 1 AND [NumAirToAirMsgRec] IS NULL) OR"& _ 
                " ([NumAirToAirMsgRec] = @Original_NumAirToAirMsgRec)) AND ((@IsNull_NumAirCallRe"& _ 
                "pMsgRec = 1 AND [NumAirCallRepMsgRec] IS NULL) OR ([NumAirCallRepMsgRec] = @Orig"& _ 
                "inal_NumAirCallRepMsgRec)) AND ((@IsNull_FirstIsOnGround = 1 AND [FirstIsOnGroun"& _ 
                "d] IS NULL) OR ([FirstIsOnGround] = @Original_FirstIsOnGround)) AND ((@IsNull_La"& _ 
                "stIsOnGround = 1 AND [LastIsOnGround] IS NULL) OR ([LastIsOnGround] = @Original_"& _ 
                "LastIsOnGround)) AND ((@IsNull_FirstLat = 1 AND [FirstLat] IS NULL) OR ([FirstLa"& _ 
                "t] = @Original_FirstLat)) AND ((@IsNull_LastLat = 1 AND [LastLat] IS NULL) OR (["& _ 
                "LastLat] = @Original_LastLat)) AND ((@IsNull_FirstLon = 1 AND [FirstLon] IS NULL"& _ 
                ") OR ([FirstLon] = @Original_FirstLon)) AND ((@IsNull_LastLon = 1 AND [LastLon] "& _ 
                "IS NULL) OR ([LastLon] = @Original_LastLon)) AND ((@IsNull_FirstGroundSpeed = 1 "& _ 
                "AND [FirstGroundSpeed] IS NULL) OR ([FirstGroundSpeed] = @Original_FirstGroundSp"& _ 
                "eed)) AND ((@IsNull_LastGroundSpeed = 1 AND [LastGroundSpeed] IS NULL) OR ([Last"& _ 
                "GroundSpeed] = @Original_LastGroundSpeed)) AND ((@IsNull_FirstAltitude = 1 AND ["& _ 
                "FirstAltitude] IS NULL) OR ([FirstAltitude] = @Original_FirstAltitude)) AND ((@I"& _ 
                "sNull_LastAltitude = 1 AND [LastAltitude] IS NULL) OR ([LastAltitude] = @Origina"& _ 
                "l_LastAltitude)) AND ((@IsNull_FirstVerticalRate = 1 AND [FirstVerticalRate] IS "& _ 
                "NULL) OR ([FirstVerticalRate] = @Original_FirstVerticalRate)) AND ((@IsNull_Last"& _ 
                "VerticalRate = 1 AND [LastVerticalRate] IS NULL) OR ([LastVerticalRate] = @Origi"& _ 
                "nal_LastVerticalRate)) AND ((@IsNull_FirstTrack = 1 AND [FirstTrack] IS NULL) OR"& _ 
                " ([FirstTrack] = @Original_FirstTrack)) AND ((@IsNull_LastTrack = 1 AND [LastTra"& _ 
                "ck] IS NULL) OR ([LastTrack] = @Original_LastTrack)) AND ((@IsNull_FirstSquawk ="& _ 
                " 1 AND [FirstSquawk] IS NULL) OR ([FirstSquawk] = @Original_FirstSquawk)) AND (("& _ 
                "@IsNull_LastSquawk = 1 AND [LastSquawk] IS NULL) OR ([LastSquawk] = @Original_La"& _ 
                "stSquawk)) AND ((@IsNull_HadAlert = 1 AND [HadAlert] IS NULL) OR ([HadAlert] = @"& _ 
                "Original_HadAlert)) AND ((@IsNull_HadEmergency = 1 AND [HadEmergency] IS NULL) O"& _ 
                "R ([HadEmergency] = @Original_HadEmergency)) AND ((@IsNull_HadSPI = 1 AND [HadSP"& _ 
                "I] IS NULL) OR ([HadSPI] = @Original_HadSPI)) AND ((@IsNull_UserNotes = 1 AND [U"& _ 
                "serNotes] IS NULL) OR ([UserNotes] = @Original_UserNotes)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FlightID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FlightID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_SessionID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "SessionID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_AircraftID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "AircraftID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_StartTime"
            param.DbType = Global.System.Data.DbType.DateTime
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "StartTime"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_EndTime"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "EndTime"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_EndTime"
            param.DbType = Global.System.Data.DbType.DateTime
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "EndTime"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_Callsign"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "Callsign"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_Callsign"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Callsign"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumADSBMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumADSBMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumADSBMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumADSBMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumModeSMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumModeSMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumModeSMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumModeSMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumIDMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumIDMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumSurPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumSurPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumSurPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumAirPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumAirPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumAirPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumAirVelMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumAirVelMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumAirVelMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirVelMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumSurAltMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumSurAltMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumSurAltMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurAltMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumSurIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumSurIDMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumSurIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurIDMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumAirToAirMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumAirToAirMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumAirToAirMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirToAirMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumAirCallRepMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumAirCallRepMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumAirCallRepMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirCallRepMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstIsOnGround"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstIsOnGround"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstIsOnGround"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "FirstIsOnGround"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastIsOnGround"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastIsOnGround"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastIsOnGround"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "LastIsOnGround"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstLat"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstLat"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstLat"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstLat"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastLat"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastLat"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastLat"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastLat"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstLon"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstLon"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstLon"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstLon"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastLon"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastLon"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastLon"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastLon"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstGroundSpeed"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstGroundSpeed"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstGroundSpeed"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstGroundSpeed"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastGroundSpeed"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastGroundSpeed"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastGroundSpeed"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastGroundSpeed"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstAltitude"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstAltitude"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstAltitude"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstAltitude"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastAltitude"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastAltitude"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastAltitude"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastAltitude"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstVerticalRate"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstVerticalRate"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstVerticalRate"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstVerticalRate"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastVerticalRate"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastVerticalRate"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastVerticalRate"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastVerticalRate"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstTrack"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstTrack"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstTrack"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstTrack"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastTrack"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastTrack"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastTrack"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastTrack"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstSquawk"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstSquawk"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstSquawk"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstSquawk"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastSquawk"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastSquawk"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastSquawk"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastSquawk"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_HadAlert"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "HadAlert"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_HadAlert"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadAlert"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_HadEmergency"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "HadEmergency"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_HadEmergency"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadEmergency"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_HadSPI"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "HadSPI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_HadSPI"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadSPI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_UserNotes"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "UserNotes"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_UserNotes"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "UserNotes"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Flights] ([FlightID], [SessionID], [AircraftID], [StartTime], [EndTi"& _ 
                "me], [Callsign], [NumPosMsgRec], [NumADSBMsgRec], [NumModeSMsgRec], [NumIDMsgRe"& _ 
                "c], [NumSurPosMsgRec], [NumAirPosMsgRec], [NumAirVelMsgRec], [NumSurAltMsgRec],"& _ 
                " [NumSurIDMsgRec], [NumAirToAirMsgRec], [NumAirCallRepMsgRec], [FirstIsOnGround]"& _ 
                ", [LastIsOnGround], [FirstLat], [LastLat], [FirstLon], [LastLon], [FirstGroundSp"& _ 
                "eed], [LastGroundSpeed], [FirstAltitude], [LastAltitude], [FirstVerticalRate], ["& _ 
                "LastVerticalRate], [FirstTrack], [LastTrack], [FirstSquawk], [LastSquawk], [HadA"& _ 
                "lert], [HadEmergency], [HadSPI], [UserNotes]) VALUES (@FlightID, @SessionID, @Ai"& _ 
                "rcraftID, @StartTime, @EndTime, @Callsign, @NumPosMsgRec, @NumADSBMsgRec, @NumMo"& _ 
                "deSMsgRec, @NumIDMsgRec, @NumSurPosMsgRec, @NumAirPosMsgRec, @NumAirVelMsgRec, @"& _ 
                "NumSurAltMsgRec, @NumSurIDMsgRec, @NumAirToAirMsgRec, @NumAirCallRepMsgRec, @Fir"& _ 
                "stIsOnGround, @LastIsOnGround, @FirstLat, @LastLat, @FirstLon, @LastLon, @FirstGr"& _ 
                "oundSpeed, @LastGroundSpeed, @FirstAltitude, @LastAltitude, @FirstVerticalRate, "& _ 
                "@LastVerticalRate, @FirstTrack, @LastTrack, @FirstSquawk, @LastSquawk, @HadAlert"& _ 
                ", @HadEmergency, @HadSPI, @UserNotes)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FlightID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FlightID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@SessionID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "SessionID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@AircraftID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "AircraftID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@StartTime"
            param.DbType = Global.System.Data.DbType.DateTime
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "StartTime"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@EndTime"
            param.DbType = Global.System.Data.DbType.DateTime
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "EndTime"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Callsign"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Callsign"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumPosMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumADSBMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumADSBMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumModeSMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumModeSMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumIDMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumSurPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurPosMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumAirPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirPosMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumAirVelMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirVelMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumSurAltMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurAltMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumSurIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurIDMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumAirToAirMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirToAirMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumAirCallRepMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirCallRepMsgRec"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstIsOnGround"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "FirstIsOnGround"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastIsOnGround"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "LastIsOnGround"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstLat"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstLat"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastLat"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastLat"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstLon"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstLon"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastLon"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastLon"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstGroundSpeed"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstGroundSpeed"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastGroundSpeed"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastGroundSpeed"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstAltitude"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstAltitude"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastAltitude"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastAltitude"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstVerticalRate"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstVerticalRate"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastVerticalRate"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastVerticalRate"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstTrack"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstTrack"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastTrack"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastTrack"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstSquawk"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstSquawk"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastSquawk"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastSquawk"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@HadAlert"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadAlert"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@HadEmergency"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadEmergency"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@HadSPI"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadSPI"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@UserNotes"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "UserNotes"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Flights] SET [FlightID] = @FlightID, [SessionID] = @SessionID, [AircraftI"& _ 
                "D] = @AircraftID, [StartTime] = @StartTime, [EndTime] = @EndTime, [Callsign] = @"& _ 
                "Callsign, [NumPosMsgRec] = @NumPosMsgRec, [NumADSBMsgRec] = @NumADSBMsgRec, [Num"& _ 
                "ModeSMsgRec] = @NumModeSMsgRec, [NumIDMsgRec] = @NumIDMsgRec, [NumSurPosMsgRec] "& _ 
                "= @NumSurPosMsgRec, [NumAirPosMsgRec] = @NumAirPosMsgRec, [NumAirVelMsgRec] = @N"& _ 
                "umAirVelMsgRec, [NumSurAltMsgRec] = @NumSurAltMsgRec, [NumSurIDMsgRec] = @NumSur"& _ 
                "IDMsgRec, [NumAirToAirMsgRec] = @NumAirToAirMsgRec, [NumAirCallRepMsgRec] = @NumA"& _ 
                "irCallRepMsgRec, [FirstIsOnGround] = @FirstIsOnGround, [LastIsOnGround] = @LastI"& _ 
                "sOnGround, [FirstLat] = @FirstLat, [LastLat] = @LastLat, [FirstLon] = @FirstLon,"& _ 
                " [LastLon] = @LastLon, [FirstGroundSpeed] = @FirstGroundSpeed, [LastGroundSpeed]"& _ 
                " = @LastGroundSpeed, [FirstAltitude] = @FirstAltitude, [LastAltitude] = @LastAlt"& _ 
                "itude, [FirstVerticalRate] = @FirstVerticalRate, [LastVerticalRate] = @LastVerti"& _ 
                "calRate, [FirstTrack] = @FirstTrack, [LastTrack] = @LastTrack, [FirstSquawk] = @"& _ 
                "FirstSquawk, [LastSquawk] = @LastSquawk, [HadAlert] = @HadAlert, [HadEmergency] "& _ 
                "= @HadEmergency, [HadSPI] = @HadSPI, [UserNotes] = @UserNotes WHERE (([FlightID]"& _ 
                " = @Original_FlightID) AND ([SessionID] = @Original_SessionID) AND ([AircraftID]"& _ 
                " = @Original_AircraftID) AND ([StartTime] = @Original_StartTime) AND ((@IsNull_E"& _ 
                "ndTime = 1 AND [EndTime] IS NULL) OR ([EndTime] = @Original_EndTime)) AND ((@IsN"& _ 
                "ull_Callsign = 1 AND [Callsign] IS NULL) OR ([Callsign] = @Original_Callsign)) AN"& _ 
                "D ((@IsNull_NumPosMsgRec = 1 AND [NumPosMsgRec] IS NULL) OR ([NumPosMsgRec] = @O"& _ 
                "riginal_NumPosMsgRec)) AND ((@IsNull_NumADSBMsgRec = 1 AND [NumADSBMsgRec] IS NU"& _ 
                "LL) OR ([NumADSBMsgRec] = @Original_NumADSBMsgRec)) AND ((@IsNull_NumModeSMsgRec"& _ 
                " = 1 AND [NumModeSMsgRec] IS NULL) OR ([NumModeSMsgRec] = @Original_NumModeSMsgR"& _ 
                "ec)) AND ((@IsNull_NumIDMsgRec = 1 AND [NumIDMsgRec] IS NULL) OR ([NumIDMsgRec]"& _ 
                " = @Original_NumIDMsgRec)) AND ((@IsNull_NumSurPosMsgRec = 1 AND [NumSurPosMsgRe"& _ 
                "c] IS NULL) OR ([NumSurPosMsgRec] = @Original_NumSurPosMsgRec)) AND ((@IsNull_Nu"& _ 
                "mAirPosMsgRec = 1 AND [NumAirPosMsgRec] IS NULL) OR ([NumAirPosMsgRec] = @Origin"& _ 
                "al_NumAirPosMsgRec)) AND ((@IsNull_NumAirVelMsgRec = 1 AND [NumAirVelMsgRec] IS "& _ 
                "NULL) OR ([NumAirVelMsgRec] = @Original_NumAirVelMsgRec)) AND ((@IsNull_NumSurAl"& _ 
                "tMsgRec = 1 AND [NumSurAltMsgRec] IS NULL) OR ([NumSurAltMsgRec] = @Original_Num"& _ 
                "SurAltMsgRec)) AND ((@IsNull_NumSurIDMsgRec = 1 AND [NumSurIDMsgRec] IS NULL) OR"& _ 
                " ([NumSurIDMsgRec] = @Original_NumSurIDMsgRec)) AND ((@IsNull_NumAirToAirMsgRec "& _ 
                "= 1 AND [NumAirToAirMsgRec] IS NULL) OR ([NumAirToAirMsgRec] = @Original_NumAirT"& _ 
                "oAirMsgRec)) AND ((@IsNull_NumAirCallRepMsgRec = 1 AND [NumAirCallRepMsgRec] IS "& _ 
                "NULL) OR ([NumAirCallRepMsgRec] = @Original_NumAirCallRepMsgRec)) AND ((@IsNull"& _ 
                "_FirstIsOnGround = 1 AND [FirstIsOnGround] IS NULL) OR ([FirstIsOnGround] = @Ori"& _ 
                "ginal_FirstIsOnGround)) AND ((@IsNull_LastIsOnGround = 1 AND [LastIsOnGround] IS"& _ 
                " NULL) OR ([LastIsOnGround] = @Original_LastIsOnGround)) AND ((@IsNull_FirstLat "& _ 
                "= 1 AND [FirstLat] IS NULL) OR ([FirstLat] = @Original_FirstLat)) AND ((@IsNull_"& _ 
                "LastLat = 1 AND [LastLat] IS NULL) OR ([LastLat] = @Original_LastLat)) AND ((@IsN"& _ 
                "ull_FirstLon = 1 AND [FirstLon] IS NULL) OR ([FirstLon] = @Original_FirstLon)) AN"& _ 
                "D ((@IsNull_LastLon = 1 AND [LastLon] IS NULL) OR ([LastLon] = @Original_LastLon"& _ 
                ")) AND ((@IsNull_FirstGroundSpeed = 1 AND [FirstGroundSpeed] IS NULL) OR ([First"& _ 
                "GroundSpeed] = @Original_FirstGroundSpeed)) AND ((@IsNull_LastGroundSpeed = 1 AN"& _ 
                "D [LastGroundSpeed] IS NULL) OR ([LastGroundSpeed] = @Original_LastGroundSpeed))"& _ 
                " AND ((@IsNull_FirstAltitude = 1 AND [FirstAltitude] IS NULL) OR ([FirstAltitude"& _ 
                "] = @Original_FirstAltitude)) AND ((@IsNull_LastAltitude = 1 AND [LastAltitude] "& _ 
                "IS NULL) OR ([LastAltitude] = @Original_LastAltitude)) AND ((@IsNull_FirstVertic"& _ 
                "alRate = 1 AND [FirstVerticalRate] IS NULL) OR ([FirstVerticalRate] = @Original_"& _ 
                "FirstVerticalRate)) AND ((@IsNull_LastVerticalRate = 1 AND [LastVerticalRate] IS"& _ 
                " NULL) OR ([LastVerticalRate] = @Original_LastVerticalRate)) AND ((@IsNull_First"& _ 
                "Track = 1 AND [FirstTrack] IS NULL) OR ([FirstTrack] = @Original_FirstTrack)) AN"& _ 
                "D ((@IsNull_LastTrack = 1 AND [LastTrack] IS NULL) OR ([LastTrack] = @Original_L"& _ 
                "astTrack)) AND ((@IsNull_FirstSquawk = 1 AND [FirstSquawk] IS NULL) OR ([FirstSq"& _ 
                "uawk] = @Original_FirstSquawk)) AND ((@IsNull_LastSquawk = 1 AND [LastSquawk] IS"& _ 
                " NULL) OR ([LastSquawk] = @Original_LastSquawk)) AND ((@IsNull_HadAlert = 1 AND "& _ 
                "[HadAlert] IS NULL) OR ([HadAlert] = @Original_HadAlert)) AND ((@IsNull_HadEmerg"& _ 
                "ency = 1 AND [HadEmergency] IS NULL) OR ([HadEmergency] = @Original_HadEmergency"& _ 
                ")) AND ((@IsNull_HadSPI = 1 AND [HadSPI] IS NULL) OR ([HadSPI] = @Original_HadSP"& _ 
                "I)) AND ((@IsNull_UserNotes = 1 AND [UserNotes] IS NULL) OR ([UserNotes] = @Orig"& _ 
                "inal_UserNotes)))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FlightID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FlightID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@SessionID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "SessionID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@AircraftID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "AircraftID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@StartTime"
            param.DbType = Global.System.Data.DbType.DateTime
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "StartTime"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@EndTime"
            param.DbType = Global.System.Data.DbType.DateTime
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "EndTime"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Callsign"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Callsign"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumPosMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumADSBMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumADSBMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumModeSMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumModeSMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumIDMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumSurPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurPosMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumAirPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirPosMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumAirVelMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirVelMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumSurAltMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurAltMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumSurIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurIDMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumAirToAirMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirToAirMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@NumAirCallRepMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirCallRepMsgRec"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstIsOnGround"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "FirstIsOnGround"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastIsOnGround"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "LastIsOnGround"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstLat"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstLat"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastLat"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastLat"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstLon"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstLon"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastLon"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastLon"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstGroundSpeed"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstGroundSpeed"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastGroundSpeed"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastGroundSpeed"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstAltitude"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstAltitude"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastAltitude"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastAltitude"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstVerticalRate"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstVerticalRate"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastVerticalRate"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastVerticalRate"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstTrack"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstTrack"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastTrack"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastTrack"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@FirstSquawk"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstSquawk"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastSquawk"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastSquawk"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@HadAlert"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadAlert"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@HadEmergency"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadEmergency"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@HadSPI"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadSPI"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@UserNotes"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "UserNotes"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FlightID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FlightID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_SessionID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "SessionID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_AircraftID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "AircraftID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_StartTime"
            param.DbType = Global.System.Data.DbType.DateTime
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "StartTime"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_EndTime"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "EndTime"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_EndTime"
            param.DbType = Global.System.Data.DbType.DateTime
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "EndTime"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_Callsign"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "Callsign"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_Callsign"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Callsign"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumADSBMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumADSBMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumADSBMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumADSBMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumModeSMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumModeSMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumModeSMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumModeSMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumIDMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumIDMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumSurPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumSurPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumSurPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumAirPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumAirPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumAirPosMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirPosMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumAirVelMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumAirVelMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumAirVelMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirVelMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumSurAltMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumSurAltMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumSurAltMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurAltMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumSurIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumSurIDMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumSurIDMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumSurIDMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumAirToAirMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumAirToAirMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumAirToAirMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirToAirMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_NumAirCallRepMsgRec"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "NumAirCallRepMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_NumAirCallRepMsgRec"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "NumAirCallRepMsgRec"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstIsOnGround"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstIsOnGround"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstIsOnGround"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "FirstIsOnGround"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastIsOnGround"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastIsOnGround"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastIsOnGround"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "LastIsOnGround"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstLat"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstLat"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstLat"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstLat"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastLat"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastLat"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastLat"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastLat"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstLon"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstLon"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstLon"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstLon"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastLon"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastLon"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastLon"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastLon"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstGroundSpeed"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstGroundSpeed"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstGroundSpeed"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstGroundSpeed"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastGroundSpeed"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastGroundSpeed"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastGroundSpeed"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastGroundSpeed"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstAltitude"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstAltitude"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstAltitude"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstAltitude"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastAltitude"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastAltitude"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastAltitude"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastAltitude"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstVerticalRate"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstVerticalRate"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstVerticalRate"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstVerticalRate"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastVerticalRate"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastVerticalRate"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastVerticalRate"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastVerticalRate"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstTrack"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstTrack"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstTrack"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "FirstTrack"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastTrack"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastTrack"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastTrack"
            param.DbType = Global.System.Data.DbType.Single
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastTrack"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_FirstSquawk"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "FirstSquawk"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_FirstSquawk"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FirstSquawk"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_LastSquawk"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "LastSquawk"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_LastSquawk"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "LastSquawk"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_HadAlert"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "HadAlert"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_HadAlert"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadAlert"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_HadEmergency"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "HadEmergency"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_HadEmergency"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadEmergency"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_HadSPI"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "HadSPI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_HadSPI"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "HadSPI"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@IsNull_UserNotes"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "UserNotes"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_UserNotes"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "UserNotes"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SQLite.SQLiteConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SQLite.SQLiteCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SQLite.SQLiteCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [FlightID], [SessionID], [AircraftID], [StartTime], [EndTime], [Callsign],"& _ 
                " [NumPosMsgRec], [NumADSBMsgRec], [NumModeSMsgRec], [NumIDMsgRec], [NumSurPosMsg"& _ 
                "Rec], [NumAirPosMsgRec], [NumAirVelMsgRec], [NumSurAltMsgRec], [NumSurIDMsgRec],"& _ 
                " [NumAirToAirMsgRec], [NumAirCallRepMsgRec], [FirstIsOnGround], [LastIsOnGround]"& _ 
                ", [FirstLat], [LastLat], [FirstLon], [LastLon], [FirstGroundSpeed], [LastGroundS"& _ 
                "peed], [FirstAltitude], [LastAltitude], [FirstVerticalRate], [LastVerticalRate],"& _ 
                " [FirstTrack], [LastTrack], [FirstSquawk], [LastSquawk], [HadAlert], [HadEmergen"& _ 
                "cy], [HadSPI], [UserNotes] FROM [Flights]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet1.FlightsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet1.FlightsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet1.FlightsDataTable = New DataSet1.FlightsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSet1.FlightsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSet1) As Integer
            Return Me.Adapter.Update(dataSet, "Flights")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete( _
                    ByVal Original_FlightID As Long,  _
                    ByVal Original_SessionID As Long,  _
                    ByVal Original_AircraftID As Long,  _
                    ByVal Original_StartTime As Date,  _
                    ByVal Original_EndTime As Global.System.Nullable(Of Date),  _
                    ByVal Original_Callsign As String,  _
                    ByVal Original_NumPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumADSBMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumModeSMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumIDMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumSurPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumAirPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumAirVelMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumSurAltMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumSurIDMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumAirToAirMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumAirCallRepMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_FirstIsOnGround As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_LastIsOnGround As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_FirstLat As Global.System.Nullable(Of Single),  _
                    ByVal Original_LastLat As Global.System.Nullable(Of Single),  _
                    ByVal Original_FirstLon As Global.System.Nullable(Of Single),  _
                    ByVal Original_LastLon As Global.System.Nullable(Of Single),  _
                    ByVal Original_FirstGroundSpeed As Global.System.Nullable(Of Single),  _
                    ByVal Original_LastGroundSpeed As Global.System.Nullable(Of Single),  _
                    ByVal Original_FirstAltitude As Global.System.Nullable(Of Long),  _
                    ByVal Original_LastAltitude As Global.System.Nullable(Of Long),  _
                    ByVal Original_FirstVerticalRate As Global.System.Nullable(Of Long),  _
                    ByVal Original_LastVerticalRate As Global.System.Nullable(Of Long),  _
                    ByVal Original_FirstTrack As Global.System.Nullable(Of Single),  _
                    ByVal Original_LastTrack As Global.System.Nullable(Of Single),  _
                    ByVal Original_FirstSquawk As Global.System.Nullable(Of Long),  _
                    ByVal Original_LastSquawk As Global.System.Nullable(Of Long),  _
                    ByVal Original_HadAlert As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_HadEmergency As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_HadSPI As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_UserNotes As String) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_FlightID,Long)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_SessionID,Long)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_AircraftID,Long)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_StartTime,Date)
            If (Original_EndTime.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_EndTime.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Original_Callsign Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_Callsign,String)
            End If
            If (Original_NumPosMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_NumPosMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Original_NumADSBMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_NumADSBMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Original_NumModeSMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_NumModeSMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Original_NumIDMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_NumIDMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Original_NumSurPosMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_NumSurPosMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Original_NumAirPosMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_NumAirPosMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Original_NumAirVelMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_NumAirVelMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Original_NumSurAltMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_NumSurAltMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Original_NumSurIDMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_NumSurIDMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Original_NumAirToAirMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(Original_NumAirToAirMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Original_NumAirCallRepMsgRec.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(Original_NumAirCallRepMsgRec.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstIsOnGround.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(Original_FirstIsOnGround.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Original_LastIsOnGround.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_LastIsOnGround.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstLat.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(Original_FirstLat.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Original_LastLat.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(Original_LastLat.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstLon.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(Original_FirstLon.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Original_LastLon.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(Original_LastLon.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstGroundSpeed.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(Original_FirstGroundSpeed.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Original_LastGroundSpeed.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(Original_LastGroundSpeed.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstAltitude.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(Original_FirstAltitude.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Original_LastAltitude.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(Original_LastAltitude.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstVerticalRate.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(Original_FirstVerticalRate.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Original_LastVerticalRate.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(Original_LastVerticalRate.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstTrack.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(Original_FirstTrack.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Original_LastTrack.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(Original_LastTrack.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstSquawk.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(Original_FirstSquawk.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Original_LastSquawk.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(Original_LastSquawk.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Original_HadAlert.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(Original_HadAlert.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (Original_HadEmergency.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(Original_HadEmergency.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Original_HadSPI.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(Original_HadSPI.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Original_UserNotes Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(69).Value = CType(Original_UserNotes,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal FlightID As Long,  _
                    ByVal SessionID As Long,  _
                    ByVal AircraftID As Long,  _
                    ByVal StartTime As Date,  _
                    ByVal EndTime As Global.System.Nullable(Of Date),  _
                    ByVal Callsign As String,  _
                    ByVal NumPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumADSBMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumModeSMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumIDMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumSurPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumAirPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumAirVelMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumSurAltMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumSurIDMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumAirToAirMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumAirCallRepMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal FirstIsOnGround As Global.System.Nullable(Of Boolean),  _
                    ByVal LastIsOnGround As Global.System.Nullable(Of Boolean),  _
                    ByVal FirstLat As Global.System.Nullable(Of Single),  _
                    ByVal LastLat As Global.System.Nullable(Of Single),  _
                    ByVal FirstLon As Global.System.Nullable(Of Single),  _
                    ByVal LastLon As Global.System.Nullable(Of Single),  _
                    ByVal FirstGroundSpeed As Global.System.Nullable(Of Single),  _
                    ByVal LastGroundSpeed As Global.System.Nullable(Of Single),  _
                    ByVal FirstAltitude As Global.System.Nullable(Of Long),  _
                    ByVal LastAltitude As Global.System.Nullable(Of Long),  _
                    ByVal FirstVerticalRate As Global.System.Nullable(Of Long),  _
                    ByVal LastVerticalRate As Global.System.Nullable(Of Long),  _
                    ByVal FirstTrack As Global.System.Nullable(Of Single),  _
                    ByVal LastTrack As Global.System.Nullable(Of Single),  _
                    ByVal FirstSquawk As Global.System.Nullable(Of Long),  _
                    ByVal LastSquawk As Global.System.Nullable(Of Long),  _
                    ByVal HadAlert As Global.System.Nullable(Of Boolean),  _
                    ByVal HadEmergency As Global.System.Nullable(Of Boolean),  _
                    ByVal HadSPI As Global.System.Nullable(Of Boolean),  _
                    ByVal UserNotes As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(FlightID,Long)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(SessionID,Long)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(AircraftID,Long)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(StartTime,Date)
            If (EndTime.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(EndTime.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Callsign Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Callsign,String)
            End If
            If (NumPosMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(NumPosMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (NumADSBMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(NumADSBMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (NumModeSMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(NumModeSMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (NumIDMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(NumIDMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (NumSurPosMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(NumSurPosMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (NumAirPosMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(NumAirPosMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (NumAirVelMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(NumAirVelMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (NumSurAltMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(NumSurAltMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (NumSurIDMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(NumSurIDMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (NumAirToAirMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(NumAirToAirMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (NumAirCallRepMsgRec.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(NumAirCallRepMsgRec.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (FirstIsOnGround.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(FirstIsOnGround.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (LastIsOnGround.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(LastIsOnGround.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (FirstLat.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(FirstLat.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (LastLat.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(LastLat.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (FirstLon.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(FirstLon.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (LastLon.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(LastLon.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (FirstGroundSpeed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(FirstGroundSpeed.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (LastGroundSpeed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(LastGroundSpeed.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (FirstAltitude.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(FirstAltitude.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (LastAltitude.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(LastAltitude.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (FirstVerticalRate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(FirstVerticalRate.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (LastVerticalRate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(LastVerticalRate.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (FirstTrack.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(FirstTrack.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (LastTrack.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(LastTrack.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (FirstSquawk.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(FirstSquawk.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (LastSquawk.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(LastSquawk.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (HadAlert.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(HadAlert.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (HadEmergency.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(HadEmergency.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (HadSPI.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(HadSPI.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (UserNotes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(UserNotes,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal FlightID As Long,  _
                    ByVal SessionID As Long,  _
                    ByVal AircraftID As Long,  _
                    ByVal StartTime As Date,  _
                    ByVal EndTime As Global.System.Nullable(Of Date),  _
                    ByVal Callsign As String,  _
                    ByVal NumPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumADSBMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumModeSMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumIDMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumSurPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumAirPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumAirVelMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumSurAltMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumSurIDMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumAirToAirMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal NumAirCallRepMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal FirstIsOnGround As Global.System.Nullable(Of Boolean),  _
                    ByVal LastIsOnGround As Global.System.Nullable(Of Boolean),  _
                    ByVal FirstLat As Global.System.Nullable(Of Single),  _
                    ByVal LastLat As Global.System.Nullable(Of Single),  _
                    ByVal FirstLon As Global.System.Nullable(Of Single),  _
                    ByVal LastLon As Global.System.Nullable(Of Single),  _
                    ByVal FirstGroundSpeed As Global.System.Nullable(Of Single),  _
                    ByVal LastGroundSpeed As Global.System.Nullable(Of Single),  _
                    ByVal FirstAltitude As Global.System.Nullable(Of Long),  _
                    ByVal LastAltitude As Global.System.Nullable(Of Long),  _
                    ByVal FirstVerticalRate As Global.System.Nullable(Of Long),  _
                    ByVal LastVerticalRate As Global.System.Nullable(Of Long),  _
                    ByVal FirstTrack As Global.System.Nullable(Of Single),  _
                    ByVal LastTrack As Global.System.Nullable(Of Single),  _
                    ByVal FirstSquawk As Global.System.Nullable(Of Long),  _
                    ByVal LastSquawk As Global.System.Nullable(Of Long),  _
                    ByVal HadAlert As Global.System.Nullable(Of Boolean),  _
                    ByVal HadEmergency As Global.System.Nullable(Of Boolean),  _
                    ByVal HadSPI As Global.System.Nullable(Of Boolean),  _
                    ByVal UserNotes As String,  _
                    ByVal Original_FlightID As Long,  _
                    ByVal Original_SessionID As Long,  _
                    ByVal Original_AircraftID As Long,  _
                    ByVal Original_StartTime As Date,  _
                    ByVal Original_EndTime As Global.System.Nullable(Of Date),  _
                    ByVal Original_Callsign As String,  _
                    ByVal Original_NumPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumADSBMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumModeSMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumIDMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumSurPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumAirPosMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumAirVelMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumSurAltMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumSurIDMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumAirToAirMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_NumAirCallRepMsgRec As Global.System.Nullable(Of Long),  _
                    ByVal Original_FirstIsOnGround As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_LastIsOnGround As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_FirstLat As Global.System.Nullable(Of Single),  _
                    ByVal Original_LastLat As Global.System.Nullable(Of Single),  _
                    ByVal Original_FirstLon As Global.System.Nullable(Of Single),  _
                    ByVal Original_LastLon As Global.System.Nullable(Of Single),  _
                    ByVal Original_FirstGroundSpeed As Global.System.Nullable(Of Single),  _
                    ByVal Original_LastGroundSpeed As Global.System.Nullable(Of Single),  _
                    ByVal Original_FirstAltitude As Global.System.Nullable(Of Long),  _
                    ByVal Original_LastAltitude As Global.System.Nullable(Of Long),  _
                    ByVal Original_FirstVerticalRate As Global.System.Nullable(Of Long),  _
                    ByVal Original_LastVerticalRate As Global.System.Nullable(Of Long),  _
                    ByVal Original_FirstTrack As Global.System.Nullable(Of Single),  _
                    ByVal Original_LastTrack As Global.System.Nullable(Of Single),  _
                    ByVal Original_FirstSquawk As Global.System.Nullable(Of Long),  _
                    ByVal Original_LastSquawk As Global.System.Nullable(Of Long),  _
                    ByVal Original_HadAlert As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_HadEmergency As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_HadSPI As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_UserNotes As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(FlightID,Long)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(SessionID,Long)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(AircraftID,Long)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(StartTime,Date)
            If (EndTime.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(EndTime.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Callsign Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Callsign,String)
            End If
            If (NumPosMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(NumPosMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (NumADSBMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(NumADSBMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (NumModeSMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(NumModeSMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (NumIDMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(NumIDMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (NumSurPosMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(NumSurPosMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (NumAirPosMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(NumAirPosMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (NumAirVelMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(NumAirVelMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (NumSurAltMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(NumSurAltMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (NumSurIDMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(NumSurIDMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (NumAirToAirMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(NumAirToAirMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (NumAirCallRepMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(NumAirCallRepMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (FirstIsOnGround.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(FirstIsOnGround.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (LastIsOnGround.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(LastIsOnGround.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (FirstLat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(FirstLat.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (LastLat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(LastLat.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (FirstLon.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(FirstLon.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (LastLon.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(LastLon.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (FirstGroundSpeed.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(FirstGroundSpeed.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (LastGroundSpeed.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(LastGroundSpeed.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (FirstAltitude.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(FirstAltitude.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (LastAltitude.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(LastAltitude.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (FirstVerticalRate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(FirstVerticalRate.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (LastVerticalRate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(LastVerticalRate.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (FirstTrack.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(FirstTrack.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (LastTrack.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(LastTrack.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (FirstSquawk.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(FirstSquawk.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (LastSquawk.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(LastSquawk.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (HadAlert.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(HadAlert.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (HadEmergency.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(HadEmergency.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (HadSPI.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(HadSPI.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (UserNotes Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(UserNotes,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_FlightID,Long)
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Original_SessionID,Long)
            Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_AircraftID,Long)
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Original_StartTime,Date)
            If (Original_EndTime.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_EndTime.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Original_Callsign Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_Callsign,String)
            End If
            If (Original_NumPosMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_NumPosMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Original_NumADSBMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_NumADSBMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Original_NumModeSMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_NumModeSMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Original_NumIDMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_NumIDMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Original_NumSurPosMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_NumSurPosMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Original_NumAirPosMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_NumAirPosMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Original_NumAirVelMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_NumAirVelMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Original_NumSurAltMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_NumSurAltMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Original_NumSurIDMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_NumSurIDMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Original_NumAirToAirMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_NumAirToAirMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_NumAirCallRepMsgRec.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_NumAirCallRepMsgRec.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstIsOnGround.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_FirstIsOnGround.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Original_LastIsOnGround.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_LastIsOnGround.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstLat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_FirstLat.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_LastLat.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_LastLat.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstLon.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_FirstLon.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_LastLon.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_LastLon.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstGroundSpeed.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_FirstGroundSpeed.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_LastGroundSpeed.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_LastGroundSpeed.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstAltitude.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_FirstAltitude.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_LastAltitude.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_LastAltitude.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstVerticalRate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_FirstVerticalRate.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_LastVerticalRate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_LastVerticalRate.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstTrack.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_FirstTrack.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_LastTrack.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_LastTrack.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_FirstSquawk.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_FirstSquawk.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_LastSquawk.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_LastSquawk.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_HadAlert.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_HadAlert.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_HadEmergency.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_HadEmergency.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_HadSPI.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_HadSPI.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_UserNotes Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_UserNotes,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
