'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableFlights As FlightsDataTable
    
    Private tableSessions As SessionsDataTable
    
    Private tableAircraft As AircraftDataTable
    
    Private relationFK_Flights_SessionID_ As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Flights")) Is Nothing) Then
                MyBase.Tables.Add(New FlightsDataTable(ds.Tables("Flights")))
            End If
            If (Not (ds.Tables("Sessions")) Is Nothing) Then
                MyBase.Tables.Add(New SessionsDataTable(ds.Tables("Sessions")))
            End If
            If (Not (ds.Tables("Aircraft")) Is Nothing) Then
                MyBase.Tables.Add(New AircraftDataTable(ds.Tables("Aircraft")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Flights() As FlightsDataTable
        Get
            Return Me.tableFlights
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Sessions() As SessionsDataTable
        Get
            Return Me.tableSessions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Aircraft() As AircraftDataTable
        Get
            Return Me.tableAircraft
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("Flights")) Is Nothing) Then
                MyBase.Tables.Add(New FlightsDataTable(ds.Tables("Flights")))
            End If
            If (Not (ds.Tables("Sessions")) Is Nothing) Then
                MyBase.Tables.Add(New SessionsDataTable(ds.Tables("Sessions")))
            End If
            If (Not (ds.Tables("Aircraft")) Is Nothing) Then
                MyBase.Tables.Add(New AircraftDataTable(ds.Tables("Aircraft")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableFlights = CType(MyBase.Tables("Flights"),FlightsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFlights) Is Nothing) Then
                Me.tableFlights.InitVars
            End If
        End If
        Me.tableSessions = CType(MyBase.Tables("Sessions"),SessionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSessions) Is Nothing) Then
                Me.tableSessions.InitVars
            End If
        End If
        Me.tableAircraft = CType(MyBase.Tables("Aircraft"),AircraftDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAircraft) Is Nothing) Then
                Me.tableAircraft.InitVars
            End If
        End If
        Me.relationFK_Flights_SessionID_ = Me.Relations("FK_Flights_SessionID_")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFlights = New FlightsDataTable
        MyBase.Tables.Add(Me.tableFlights)
        Me.tableSessions = New SessionsDataTable
        MyBase.Tables.Add(Me.tableSessions)
        Me.tableAircraft = New AircraftDataTable
        MyBase.Tables.Add(Me.tableAircraft)
        Me.relationFK_Flights_SessionID_ = New Global.System.Data.DataRelation("FK_Flights_SessionID_", New Global.System.Data.DataColumn() {Me.tableSessions.SessionIDColumn}, New Global.System.Data.DataColumn() {Me.tableFlights.SessionIDColumn}, false)
        Me.Relations.Add(Me.relationFK_Flights_SessionID_)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFlights() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSessions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAircraft() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet1 = New DataSet1
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub FlightsRowChangeEventHandler(ByVal sender As Object, ByVal e As FlightsRowChangeEvent)
    
    Public Delegate Sub SessionsRowChangeEventHandler(ByVal sender As Object, ByVal e As SessionsRowChangeEvent)
    
    Public Delegate Sub AircraftRowChangeEventHandler(ByVal sender As Object, ByVal e As AircraftRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class FlightsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFlightID As Global.System.Data.DataColumn
        
        Private columnSessionID As Global.System.Data.DataColumn
        
        Private columnAircraftID As Global.System.Data.DataColumn
        
        Private columnStartTime As Global.System.Data.DataColumn
        
        Private columnEndTime As Global.System.Data.DataColumn
        
        Private columnCallsign As Global.System.Data.DataColumn
        
        Private columnNumPosMsgRec As Global.System.Data.DataColumn
        
        Private columnNumADSBMsgRec As Global.System.Data.DataColumn
        
        Private columnNumModeSMsgRec As Global.System.Data.DataColumn
        
        Private columnNumIDMsgRec As Global.System.Data.DataColumn
        
        Private columnNumSurPosMsgRec As Global.System.Data.DataColumn
        
        Private columnNumAirPosMsgRec As Global.System.Data.DataColumn
        
        Private columnNumAirVelMsgRec As Global.System.Data.DataColumn
        
        Private columnNumSurAltMsgRec As Global.System.Data.DataColumn
        
        Private columnNumSurIDMsgRec As Global.System.Data.DataColumn
        
        Private columnNumAirToAirMsgRec As Global.System.Data.DataColumn
        
        Private columnNumAirCallRepMsgRec As Global.System.Data.DataColumn
        
        Private columnFirstIsOnGround As Global.System.Data.DataColumn
        
        Private columnLastIsOnGround As Global.System.Data.DataColumn
        
        Private columnFirstLat As Global.System.Data.DataColumn
        
        Private columnLastLat As Global.System.Data.DataColumn
        
        Private columnFirstLon As Global.System.Data.DataColumn
        
        Private columnLastLon As Global.System.Data.DataColumn
        
        Private columnFirstGroundSpeed As Global.System.Data.DataColumn
        
        Private columnLastGroundSpeed As Global.System.Data.DataColumn
        
        Private columnFirstAltitude As Global.System.Data.DataColumn
        
        Private columnLastAltitude As Global.System.Data.DataColumn
        
        Private columnFirstVerticalRate As Global.System.Data.DataColumn
        
        Private columnLastVerticalRate As Global.System.Data.DataColumn
        
        Private columnFirstTrack As Global.System.Data.DataColumn
        
        Private columnLastTrack As Global.System.Data.DataColumn
        
        Private columnFirstSquawk As Global.System.Data.DataColumn
        
        Private columnLastSquawk As Global.System.Data.DataColumn
        
        Private columnHadAlert As Global.System.Data.DataColumn
        
        Private columnHadEmergency As Global.System.Data.DataColumn
        
        Private columnHadSPI As Global.System.Data.DataColumn
        
        Private columnUserNotes As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Flights"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlightIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlightID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SessionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AircraftIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAircraftID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CallsignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCallsign
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumPosMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumPosMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumADSBMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumADSBMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumModeSMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumModeSMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumIDMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumIDMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumSurPosMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumSurPosMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumAirPosMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumAirPosMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumAirVelMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumAirVelMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumSurAltMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumSurAltMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumSurIDMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumSurIDMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumAirToAirMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumAirToAirMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumAirCallRepMsgRecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumAirCallRepMsgRec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstIsOnGroundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstIsOnGround
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastIsOnGroundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastIsOnGround
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstLatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstLat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastLatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastLat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstLonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstLon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastLonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastLon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstGroundSpeedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstGroundSpeed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastGroundSpeedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastGroundSpeed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstAltitudeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstAltitude
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastAltitudeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastAltitude
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstVerticalRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstVerticalRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastVerticalRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastVerticalRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstTrackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstTrack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastTrackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastTrack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstSquawkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstSquawk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastSquawkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastSquawk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HadAlertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHadAlert
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HadEmergencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHadEmergency
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HadSPIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHadSPI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserNotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FlightsRow
            Get
                Return CType(Me.Rows(index),FlightsRow)
            End Get
        End Property
        
        Public Event FlightsRowChanging As FlightsRowChangeEventHandler
        
        Public Event FlightsRowChanged As FlightsRowChangeEventHandler
        
        Public Event FlightsRowDeleting As FlightsRowChangeEventHandler
        
        Public Event FlightsRowDeleted As FlightsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFlightsRow(ByVal row As FlightsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFlightsRow( _
                    ByVal FlightID As Long,  _
                    ByVal parentSessionsRowByFK_Flights_SessionID_ As SessionsRow,  _
                    ByVal AircraftID As Long,  _
                    ByVal StartTime As Date,  _
                    ByVal EndTime As Date,  _
                    ByVal Callsign As String,  _
                    ByVal NumPosMsgRec As Long,  _
                    ByVal NumADSBMsgRec As Long,  _
                    ByVal NumModeSMsgRec As Long,  _
                    ByVal NumIDMsgRec As Long,  _
                    ByVal NumSurPosMsgRec As Long,  _
                    ByVal NumAirPosMsgRec As Long,  _
                    ByVal NumAirVelMsgRec As Long,  _
                    ByVal NumSurAltMsgRec As Long,  _
                    ByVal NumSurIDMsgRec As Long,  _
                    ByVal NumAirToAirMsgRec As Long,  _
                    ByVal NumAirCallRepMsgRec As Long,  _
                    ByVal FirstIsOnGround As Boolean,  _
                    ByVal LastIsOnGround As Boolean,  _
                    ByVal FirstLat As Single,  _
                    ByVal LastLat As Single,  _
                    ByVal FirstLon As Single,  _
                    ByVal LastLon As Single,  _
                    ByVal FirstGroundSpeed As Single,  _
                    ByVal LastGroundSpeed As Single,  _
                    ByVal FirstAltitude As Long,  _
                    ByVal LastAltitude As Long,  _
                    ByVal FirstVerticalRate As Long,  _
                    ByVal LastVerticalRate As Long,  _
                    ByVal FirstTrack As Single,  _
                    ByVal LastTrack As Single,  _
                    ByVal FirstSquawk As Long,  _
                    ByVal LastSquawk As Long,  _
                    ByVal HadAlert As Boolean,  _
                    ByVal HadEmergency As Boolean,  _
                    ByVal HadSPI As Boolean,  _
                    ByVal UserNotes As String) As FlightsRow
            Dim rowFlightsRow As FlightsRow = CType(Me.NewRow,FlightsRow)
            rowFlightsRow.ItemArray = New Object() {FlightID, parentSessionsRowByFK_Flights_SessionID_(0), AircraftID, StartTime, EndTime, Callsign, NumPosMsgRec, NumADSBMsgRec, NumModeSMsgRec, NumIDMsgRec, NumSurPosMsgRec, NumAirPosMsgRec, NumAirVelMsgRec, NumSurAltMsgRec, NumSurIDMsgRec, NumAirToAirMsgRec, NumAirCallRepMsgRec, FirstIsOnGround, LastIsOnGround, FirstLat, LastLat, FirstLon, LastLon, FirstGroundSpeed, LastGroundSpeed, FirstAltitude, LastAltitude, FirstVerticalRate, LastVerticalRate, FirstTrack, LastTrack, FirstSquawk, LastSquawk, HadAlert, HadEmergency, HadSPI, UserNotes}
            Me.Rows.Add(rowFlightsRow)
            Return rowFlightsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByFlightID(ByVal FlightID As Long) As FlightsRow
            Return CType(Me.Rows.Find(New Object() {FlightID}),FlightsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FlightsDataTable = CType(MyBase.Clone,FlightsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FlightsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFlightID = MyBase.Columns("FlightID")
            Me.columnSessionID = MyBase.Columns("SessionID")
            Me.columnAircraftID = MyBase.Columns("AircraftID")
            Me.columnStartTime = MyBase.Columns("StartTime")
            Me.columnEndTime = MyBase.Columns("EndTime")
            Me.columnCallsign = MyBase.Columns("Callsign")
            Me.columnNumPosMsgRec = MyBase.Columns("NumPosMsgRec")
            Me.columnNumADSBMsgRec = MyBase.Columns("NumADSBMsgRec")
            Me.columnNumModeSMsgRec = MyBase.Columns("NumModeSMsgRec")
            Me.columnNumIDMsgRec = MyBase.Columns("NumIDMsgRec")
            Me.columnNumSurPosMsgRec = MyBase.Columns("NumSurPosMsgRec")
            Me.columnNumAirPosMsgRec = MyBase.Columns("NumAirPosMsgRec")
            Me.columnNumAirVelMsgRec = MyBase.Columns("NumAirVelMsgRec")
            Me.columnNumSurAltMsgRec = MyBase.Columns("NumSurAltMsgRec")
            Me.columnNumSurIDMsgRec = MyBase.Columns("NumSurIDMsgRec")
            Me.columnNumAirToAirMsgRec = MyBase.Columns("NumAirToAirMsgRec")
            Me.columnNumAirCallRepMsgRec = MyBase.Columns("NumAirCallRepMsgRec")
            Me.columnFirstIsOnGround = MyBase.Columns("FirstIsOnGround")
            Me.columnLastIsOnGround = MyBase.Columns("LastIsOnGround")
            Me.columnFirstLat = MyBase.Columns("FirstLat")
            Me.columnLastLat = MyBase.Columns("LastLat")
            Me.columnFirstLon = MyBase.Columns("FirstLon")
            Me.columnLastLon = MyBase.Columns("LastLon")
            Me.columnFirstGroundSpeed = MyBase.Columns("FirstGroundSpeed")
            Me.columnLastGroundSpeed = MyBase.Columns("LastGroundSpeed")
            Me.columnFirstAltitude = MyBase.Columns("FirstAltitude")
            Me.columnLastAltitude = MyBase.Columns("LastAltitude")
            Me.columnFirstVerticalRate = MyBase.Columns("FirstVerticalRate")
            Me.columnLastVerticalRate = MyBase.Columns("LastVerticalRate")
            Me.columnFirstTrack = MyBase.Columns("FirstTrack")
            Me.columnLastTrack = MyBase.Columns("LastTrack")
            Me.columnFirstSquawk = MyBase.Columns("FirstSquawk")
            Me.columnLastSquawk = MyBase.Columns("LastSquawk")
            Me.columnHadAlert = MyBase.Columns("HadAlert")
            Me.columnHadEmergency = MyBase.Columns("HadEmergency")
            Me.columnHadSPI = MyBase.Columns("HadSPI")
            Me.columnUserNotes = MyBase.Columns("UserNotes")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFlightID = New Global.System.Data.DataColumn("FlightID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlightID)
            Me.columnSessionID = New Global.System.Data.DataColumn("SessionID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionID)
            Me.columnAircraftID = New Global.System.Data.DataColumn("AircraftID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAircraftID)
            Me.columnStartTime = New Global.System.Data.DataColumn("StartTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartTime)
            Me.columnEndTime = New Global.System.Data.DataColumn("EndTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndTime)
            Me.columnCallsign = New Global.System.Data.DataColumn("Callsign", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCallsign)
            Me.columnNumPosMsgRec = New Global.System.Data.DataColumn("NumPosMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumPosMsgRec)
            Me.columnNumADSBMsgRec = New Global.System.Data.DataColumn("NumADSBMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumADSBMsgRec)
            Me.columnNumModeSMsgRec = New Global.System.Data.DataColumn("NumModeSMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumModeSMsgRec)
            Me.columnNumIDMsgRec = New Global.System.Data.DataColumn("NumIDMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumIDMsgRec)
            Me.columnNumSurPosMsgRec = New Global.System.Data.DataColumn("NumSurPosMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumSurPosMsgRec)
            Me.columnNumAirPosMsgRec = New Global.System.Data.DataColumn("NumAirPosMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAirPosMsgRec)
            Me.columnNumAirVelMsgRec = New Global.System.Data.DataColumn("NumAirVelMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAirVelMsgRec)
            Me.columnNumSurAltMsgRec = New Global.System.Data.DataColumn("NumSurAltMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumSurAltMsgRec)
            Me.columnNumSurIDMsgRec = New Global.System.Data.DataColumn("NumSurIDMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumSurIDMsgRec)
            Me.columnNumAirToAirMsgRec = New Global.System.Data.DataColumn("NumAirToAirMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAirToAirMsgRec)
            Me.columnNumAirCallRepMsgRec = New Global.System.Data.DataColumn("NumAirCallRepMsgRec", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAirCallRepMsgRec)
            Me.columnFirstIsOnGround = New Global.System.Data.DataColumn("FirstIsOnGround", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstIsOnGround)
            Me.columnLastIsOnGround = New Global.System.Data.DataColumn("LastIsOnGround", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastIsOnGround)
            Me.columnFirstLat = New Global.System.Data.DataColumn("FirstLat", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstLat)
            Me.columnLastLat = New Global.System.Data.DataColumn("LastLat", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastLat)
            Me.columnFirstLon = New Global.System.Data.DataColumn("FirstLon", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstLon)
            Me.columnLastLon = New Global.System.Data.DataColumn("LastLon", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastLon)
            Me.columnFirstGroundSpeed = New Global.System.Data.DataColumn("FirstGroundSpeed", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstGroundSpeed)
            Me.columnLastGroundSpeed = New Global.System.Data.DataColumn("LastGroundSpeed", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastGroundSpeed)
            Me.columnFirstAltitude = New Global.System.Data.DataColumn("FirstAltitude", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstAltitude)
            Me.columnLastAltitude = New Global.System.Data.DataColumn("LastAltitude", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastAltitude)
            Me.columnFirstVerticalRate = New Global.System.Data.DataColumn("FirstVerticalRate", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstVerticalRate)
            Me.columnLastVerticalRate = New Global.System.Data.DataColumn("LastVerticalRate", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastVerticalRate)
            Me.columnFirstTrack = New Global.System.Data.DataColumn("FirstTrack", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstTrack)
            Me.columnLastTrack = New Global.System.Data.DataColumn("LastTrack", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastTrack)
            Me.columnFirstSquawk = New Global.System.Data.DataColumn("FirstSquawk", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstSquawk)
            Me.columnLastSquawk = New Global.System.Data.DataColumn("LastSquawk", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastSquawk)
            Me.columnHadAlert = New Global.System.Data.DataColumn("HadAlert", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHadAlert)
            Me.columnHadEmergency = New Global.System.Data.DataColumn("HadEmergency", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHadEmergency)
            Me.columnHadSPI = New Global.System.Data.DataColumn("HadSPI", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHadSPI)
            Me.columnUserNotes = New Global.System.Data.DataColumn("UserNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNotes)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFlightID}, true))
            Me.columnFlightID.AllowDBNull = false
            Me.columnFlightID.Unique = true
            Me.columnSessionID.AllowDBNull = false
            Me.columnAircraftID.AllowDBNull = false
            Me.columnStartTime.AllowDBNull = false
            Me.columnCallsign.MaxLength = 20
            Me.columnUserNotes.MaxLength = 300
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFlightsRow() As FlightsRow
            Return CType(Me.NewRow,FlightsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FlightsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FlightsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FlightsRowChanged(Me, New FlightsRowChangeEvent(CType(e.Row,FlightsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FlightsRowChanging(Me, New FlightsRowChangeEvent(CType(e.Row,FlightsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FlightsRowDeleted(Me, New FlightsRowChangeEvent(CType(e.Row,FlightsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FlightsRowDeleting(Me, New FlightsRowChangeEvent(CType(e.Row,FlightsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFlightsRow(ByVal row As FlightsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet1 = New DataSet1
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FlightsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class SessionsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSessionID As Global.System.Data.DataColumn
        
        Private columnLocationID As Global.System.Data.DataColumn
        
        Private columnStartTime As Global.System.Data.DataColumn
        
        Private columnEndTime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Sessions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SessionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SessionsRow
            Get
                Return CType(Me.Rows(index),SessionsRow)
            End Get
        End Property
        
        Public Event SessionsRowChanging As SessionsRowChangeEventHandler
        
        Public Event SessionsRowChanged As SessionsRowChangeEventHandler
        
        Public Event SessionsRowDeleting As SessionsRowChangeEventHandler
        
        Public Event SessionsRowDeleted As SessionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSessionsRow(ByVal row As SessionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSessionsRow(ByVal SessionID As Long, ByVal LocationID As Long, ByVal StartTime As Date, ByVal EndTime As Date) As SessionsRow
            Dim rowSessionsRow As SessionsRow = CType(Me.NewRow,SessionsRow)
            rowSessionsRow.ItemArray = New Object() {SessionID, LocationID, StartTime, EndTime}
            Me.Rows.Add(rowSessionsRow)
            Return rowSessionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBySessionID(ByVal SessionID As Long) As SessionsRow
            Return CType(Me.Rows.Find(New Object() {SessionID}),SessionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SessionsDataTable = CType(MyBase.Clone,SessionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SessionsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSessionID = MyBase.Columns("SessionID")
            Me.columnLocationID = MyBase.Columns("LocationID")
            Me.columnStartTime = MyBase.Columns("StartTime")
            Me.columnEndTime = MyBase.Columns("EndTime")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSessionID = New Global.System.Data.DataColumn("SessionID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionID)
            Me.columnLocationID = New Global.System.Data.DataColumn("LocationID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationID)
            Me.columnStartTime = New Global.System.Data.DataColumn("StartTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartTime)
            Me.columnEndTime = New Global.System.Data.DataColumn("EndTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSessionID}, true))
            Me.columnSessionID.AllowDBNull = false
            Me.columnSessionID.Unique = true
            Me.columnLocationID.AllowDBNull = false
            Me.columnStartTime.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSessionsRow() As SessionsRow
            Return CType(Me.NewRow,SessionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SessionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SessionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SessionsRowChanged(Me, New SessionsRowChangeEvent(CType(e.Row,SessionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SessionsRowChanging(Me, New SessionsRowChangeEvent(CType(e.Row,SessionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SessionsRowDeleted(Me, New SessionsRowChangeEvent(CType(e.Row,SessionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SessionsRowDeleting(Me, New SessionsRowChangeEvent(CType(e.Row,SessionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSessionsRow(ByVal row As SessionsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet1 = New DataSet1
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SessionsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class AircraftDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAircraftID As Global.System.Data.DataColumn
        
        Private columnFirstCreated As Global.System.Data.DataColumn
        
        Private columnLastModified As Global.System.Data.DataColumn
        
        Private columnModeS As Global.System.Data.DataColumn
        
        Private columnModeSCountry As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnRegistration As Global.System.Data.DataColumn
        
        Private columnCurrentRegDate As Global.System.Data.DataColumn
        
        Private columnPreviousID As Global.System.Data.DataColumn
        
        Private columnFirstRegDate As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnDeRegDate As Global.System.Data.DataColumn
        
        Private columnManufacturer As Global.System.Data.DataColumn
        
        Private columnICAOTypeCode As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnSerialNo As Global.System.Data.DataColumn
        
        Private columnPopularName As Global.System.Data.DataColumn
        
        Private columnGenericName As Global.System.Data.DataColumn
        
        Private columnAircraftClass As Global.System.Data.DataColumn
        
        Private columnEngines As Global.System.Data.DataColumn
        
        Private columnOwnershipStatus As Global.System.Data.DataColumn
        
        Private columnRegisteredOwners As Global.System.Data.DataColumn
        
        Private columnMTOW As Global.System.Data.DataColumn
        
        Private columnTotalHours As Global.System.Data.DataColumn
        
        Private columnYearBuilt As Global.System.Data.DataColumn
        
        Private columnCofACategory As Global.System.Data.DataColumn
        
        Private columnCofAExpiry As Global.System.Data.DataColumn
        
        Private columnUserNotes As Global.System.Data.DataColumn
        
        Private columnInterested As Global.System.Data.DataColumn
        
        Private columnUserTag As Global.System.Data.DataColumn
        
        Private columnInfoURL As Global.System.Data.DataColumn
        
        Private columnPictureURL1 As Global.System.Data.DataColumn
        
        Private columnPictureURL2 As Global.System.Data.DataColumn
        
        Private columnPictureURL3 As Global.System.Data.DataColumn
        
        Private columnUserBool1 As Global.System.Data.DataColumn
        
        Private columnUserBool2 As Global.System.Data.DataColumn
        
        Private columnUserBool3 As Global.System.Data.DataColumn
        
        Private columnUserBool4 As Global.System.Data.DataColumn
        
        Private columnUserBool5 As Global.System.Data.DataColumn
        
        Private columnUserString1 As Global.System.Data.DataColumn
        
        Private columnUserString2 As Global.System.Data.DataColumn
        
        Private columnUserString3 As Global.System.Data.DataColumn
        
        Private columnUserString4 As Global.System.Data.DataColumn
        
        Private columnUserString5 As Global.System.Data.DataColumn
        
        Private columnUserInt1 As Global.System.Data.DataColumn
        
        Private columnUserInt2 As Global.System.Data.DataColumn
        
        Private columnUserInt3 As Global.System.Data.DataColumn
        
        Private columnUserInt4 As Global.System.Data.DataColumn
        
        Private columnUserInt5 As Global.System.Data.DataColumn
        
        Private columnOperatorFlagCode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Aircraft"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AircraftIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAircraftID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastModifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastModified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModeSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModeS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModeSCountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModeSCountry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RegistrationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegistration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrentRegDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrentRegDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PreviousIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreviousID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirstRegDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstRegDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DeRegDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeRegDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManufacturerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManufacturer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ICAOTypeCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICAOTypeCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PopularNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPopularName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GenericNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenericName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AircraftClassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAircraftClass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EnginesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEngines
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OwnershipStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOwnershipStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RegisteredOwnersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegisteredOwners
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MTOWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMTOW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YearBuiltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYearBuilt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CofACategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCofACategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CofAExpiryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCofAExpiry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserNotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InterestedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInterested
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserTagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserTag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InfoURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInfoURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureURL1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureURL1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureURL2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureURL2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureURL3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureURL3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserBool1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserBool1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserBool2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserBool2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserBool3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserBool3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserBool4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserBool4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserBool5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserBool5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserString1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserString1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserString2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserString2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserString3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserString3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserString4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserString4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserString5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserString5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserInt1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserInt1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserInt2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserInt2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserInt3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserInt3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserInt4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserInt4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserInt5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserInt5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OperatorFlagCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperatorFlagCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AircraftRow
            Get
                Return CType(Me.Rows(index),AircraftRow)
            End Get
        End Property
        
        Public Event AircraftRowChanging As AircraftRowChangeEventHandler
        
        Public Event AircraftRowChanged As AircraftRowChangeEventHandler
        
        Public Event AircraftRowDeleting As AircraftRowChangeEventHandler
        
        Public Event AircraftRowDeleted As AircraftRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAircraftRow(ByVal row As AircraftRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAircraftRow( _
                    ByVal AircraftID As Long,  _
                    ByVal FirstCreated As Date,  _
                    ByVal LastModified As Date,  _
                    ByVal ModeS As String,  _
                    ByVal ModeSCountry As String,  _
                    ByVal Country As String,  _
                    ByVal Registration As String,  _
                    ByVal CurrentRegDate As String,  _
                    ByVal PreviousID As String,  _
                    ByVal FirstRegDate As String,  _
                    ByVal Status As String,  _
                    ByVal DeRegDate As String,  _
                    ByVal Manufacturer As String,  _
                    ByVal ICAOTypeCode As String,  _
                    ByVal Type As String,  _
                    ByVal SerialNo As String,  _
                    ByVal PopularName As String,  _
                    ByVal GenericName As String,  _
                    ByVal AircraftClass As String,  _
                    ByVal Engines As String,  _
                    ByVal OwnershipStatus As String,  _
                    ByVal RegisteredOwners As String,  _
                    ByVal MTOW As String,  _
                    ByVal TotalHours As String,  _
                    ByVal YearBuilt As String,  _
                    ByVal CofACategory As String,  _
                    ByVal CofAExpiry As String,  _
                    ByVal UserNotes As String,  _
                    ByVal Interested As Boolean,  _
                    ByVal UserTag As String,  _
                    ByVal InfoURL As String,  _
                    ByVal PictureURL1 As String,  _
                    ByVal PictureURL2 As String,  _
                    ByVal PictureURL3 As String,  _
                    ByVal UserBool1 As Boolean,  _
                    ByVal UserBool2 As Boolean,  _
                    ByVal UserBool3 As Boolean,  _
                    ByVal UserBool4 As Boolean,  _
                    ByVal UserBool5 As Boolean,  _
                    ByVal UserString1 As String,  _
                    ByVal UserString2 As String,  _
                    ByVal UserString3 As String,  _
                    ByVal UserString4 As String,  _
                    ByVal UserString5 As String,  _
                    ByVal UserInt1 As Long,  _
                    ByVal UserInt2 As Long,  _
                    ByVal UserInt3 As Long,  _
                    ByVal UserInt4 As Long,  _
                    ByVal UserInt5 As Long,  _
                    ByVal OperatorFlagCode As String) As AircraftRow
            Dim rowAircraftRow As AircraftRow = CType(Me.NewRow,AircraftRow)
            rowAircraftRow.ItemArray = New Object() {AircraftID, FirstCreated, LastModified, ModeS, ModeSCountry, Country, Registration, CurrentRegDate, PreviousID, FirstRegDate, Status, DeRegDate, Manufacturer, ICAOTypeCode, Type, SerialNo, PopularName, GenericName, AircraftClass, Engines, OwnershipStatus, RegisteredOwners, MTOW, TotalHours, YearBuilt, CofACategory, CofAExpiry, UserNotes, Interested, UserTag, InfoURL, PictureURL1, PictureURL2, PictureURL3, UserBool1, UserBool2, UserBool3, UserBool4, UserBool5, UserString1, UserString2, UserString3, UserString4, UserString5, UserInt1, UserInt2, UserInt3, UserInt4, UserInt5, OperatorFlagCode}
            Me.Rows.Add(rowAircraftRow)
            Return rowAircraftRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByAircraftID(ByVal AircraftID As Long) As AircraftRow
            Return CType(Me.Rows.Find(New Object() {AircraftID}),AircraftRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AircraftDataTable = CType(MyBase.Clone,AircraftDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AircraftDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAircraftID = MyBase.Columns("AircraftID")
            Me.columnFirstCreated = MyBase.Columns("FirstCreated")
            Me.columnLastModified = MyBase.Columns("LastModified")
            Me.columnModeS = MyBase.Columns("ModeS")
            Me.columnModeSCountry = MyBase.Columns("ModeSCountry")
            Me.columnCountry = MyBase.Columns("Country")
            Me.columnRegistration = MyBase.Columns("Registration")
            Me.columnCurrentRegDate = MyBase.Columns("CurrentRegDate")
            Me.columnPreviousID = MyBase.Columns("PreviousID")
            Me.columnFirstRegDate = MyBase.Columns("FirstRegDate")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnDeRegDate = MyBase.Columns("DeRegDate")
            Me.columnManufacturer = MyBase.Columns("Manufacturer")
            Me.columnICAOTypeCode = MyBase.Columns("ICAOTypeCode")
            Me.columnType = MyBase.Columns("Type")
            Me.columnSerialNo = MyBase.Columns("SerialNo")
            Me.columnPopularName = MyBase.Columns("PopularName")
            Me.columnGenericName = MyBase.Columns("GenericName")
            Me.columnAircraftClass = MyBase.Columns("AircraftClass")
            Me.columnEngines = MyBase.Columns("Engines")
            Me.columnOwnershipStatus = MyBase.Columns("OwnershipStatus")
            Me.columnRegisteredOwners = MyBase.Columns("RegisteredOwners")
            Me.columnMTOW = MyBase.Columns("MTOW")
            Me.columnTotalHours = MyBase.Columns("TotalHours")
            Me.columnYearBuilt = MyBase.Columns("YearBuilt")
            Me.columnCofACategory = MyBase.Columns("CofACategory")
            Me.columnCofAExpiry = MyBase.Columns("CofAExpiry")
            Me.columnUserNotes = MyBase.Columns("UserNotes")
            Me.columnInterested = MyBase.Columns("Interested")
            Me.columnUserTag = MyBase.Columns("UserTag")
            Me.columnInfoURL = MyBase.Columns("InfoURL")
            Me.columnPictureURL1 = MyBase.Columns("PictureURL1")
            Me.columnPictureURL2 = MyBase.Columns("PictureURL2")
            Me.columnPictureURL3 = MyBase.Columns("PictureURL3")
            Me.columnUserBool1 = MyBase.Columns("UserBool1")
            Me.columnUserBool2 = MyBase.Columns("UserBool2")
            Me.columnUserBool3 = MyBase.Columns("UserBool3")
            Me.columnUserBool4 = MyBase.Columns("UserBool4")
            Me.columnUserBool5 = MyBase.Columns("UserBool5")
            Me.columnUserString1 = MyBase.Columns("UserString1")
            Me.columnUserString2 = MyBase.Columns("UserString2")
            Me.columnUserString3 = MyBase.Columns("UserString3")
            Me.columnUserString4 = MyBase.Columns("UserString4")
            Me.columnUserString5 = MyBase.Columns("UserString5")
            Me.columnUserInt1 = MyBase.Columns("UserInt1")
            Me.columnUserInt2 = MyBase.Columns("UserInt2")
            Me.columnUserInt3 = MyBase.Columns("UserInt3")
            Me.columnUserInt4 = MyBase.Columns("UserInt4")
            Me.columnUserInt5 = MyBase.Columns("UserInt5")
            Me.columnOperatorFlagCode = MyBase.Columns("OperatorFlagCode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAircraftID = New Global.System.Data.DataColumn("AircraftID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAircraftID)
            Me.columnFirstCreated = New Global.System.Data.DataColumn("FirstCreated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstCreated)
            Me.columnLastModified = New Global.System.Data.DataColumn("LastModified", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastModified)
            Me.columnModeS = New Global.System.Data.DataColumn("ModeS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModeS)
            Me.columnModeSCountry = New Global.System.Data.DataColumn("ModeSCountry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModeSCountry)
            Me.columnCountry = New Global.System.Data.DataColumn("Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry)
            Me.columnRegistration = New Global.System.Data.DataColumn("Registration", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegistration)
            Me.columnCurrentRegDate = New Global.System.Data.DataColumn("CurrentRegDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentRegDate)
            Me.columnPreviousID = New Global.System.Data.DataColumn("PreviousID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreviousID)
            Me.columnFirstRegDate = New Global.System.Data.DataColumn("FirstRegDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstRegDate)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnDeRegDate = New Global.System.Data.DataColumn("DeRegDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeRegDate)
            Me.columnManufacturer = New Global.System.Data.DataColumn("Manufacturer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManufacturer)
            Me.columnICAOTypeCode = New Global.System.Data.DataColumn("ICAOTypeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICAOTypeCode)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnSerialNo = New Global.System.Data.DataColumn("SerialNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNo)
            Me.columnPopularName = New Global.System.Data.DataColumn("PopularName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopularName)
            Me.columnGenericName = New Global.System.Data.DataColumn("GenericName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenericName)
            Me.columnAircraftClass = New Global.System.Data.DataColumn("AircraftClass", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAircraftClass)
            Me.columnEngines = New Global.System.Data.DataColumn("Engines", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEngines)
            Me.columnOwnershipStatus = New Global.System.Data.DataColumn("OwnershipStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwnershipStatus)
            Me.columnRegisteredOwners = New Global.System.Data.DataColumn("RegisteredOwners", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegisteredOwners)
            Me.columnMTOW = New Global.System.Data.DataColumn("MTOW", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMTOW)
            Me.columnTotalHours = New Global.System.Data.DataColumn("TotalHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalHours)
            Me.columnYearBuilt = New Global.System.Data.DataColumn("YearBuilt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearBuilt)
            Me.columnCofACategory = New Global.System.Data.DataColumn("CofACategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCofACategory)
            Me.columnCofAExpiry = New Global.System.Data.DataColumn("CofAExpiry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCofAExpiry)
            Me.columnUserNotes = New Global.System.Data.DataColumn("UserNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNotes)
            Me.columnInterested = New Global.System.Data.DataColumn("Interested", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInterested)
            Me.columnUserTag = New Global.System.Data.DataColumn("UserTag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserTag)
            Me.columnInfoURL = New Global.System.Data.DataColumn("InfoURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfoURL)
            Me.columnPictureURL1 = New Global.System.Data.DataColumn("PictureURL1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPictureURL1)
            Me.columnPictureURL2 = New Global.System.Data.DataColumn("PictureURL2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPictureURL2)
            Me.columnPictureURL3 = New Global.System.Data.DataColumn("PictureURL3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPictureURL3)
            Me.columnUserBool1 = New Global.System.Data.DataColumn("UserBool1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserBool1)
            Me.columnUserBool2 = New Global.System.Data.DataColumn("UserBool2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserBool2)
            Me.columnUserBool3 = New Global.System.Data.DataColumn("UserBool3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserBool3)
            Me.columnUserBool4 = New Global.System.Data.DataColumn("UserBool4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserBool4)
            Me.columnUserBool5 = New Global.System.Data.DataColumn("UserBool5", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserBool5)
            Me.columnUserString1 = New Global.System.Data.DataColumn("UserString1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserString1)
            Me.columnUserString2 = New Global.System.Data.DataColumn("UserString2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserString2)
            Me.columnUserString3 = New Global.System.Data.DataColumn("UserString3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserString3)
            Me.columnUserString4 = New Global.System.Data.DataColumn("UserString4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserString4)
            Me.columnUserString5 = New Global.System.Data.DataColumn("UserString5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserString5)
            Me.columnUserInt1 = New Global.System.Data.DataColumn("UserInt1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserInt1)
            Me.columnUserInt2 = New Global.System.Data.DataColumn("UserInt2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserInt2)
            Me.columnUserInt3 = New Global.System.Data.DataColumn("UserInt3", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserInt3)
            Me.columnUserInt4 = New Global.System.Data.DataColumn("UserInt4", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserInt4)
            Me.columnUserInt5 = New Global.System.Data.DataColumn("UserInt5", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserInt5)
            Me.columnOperatorFlagCode = New Global.System.Data.DataColumn("OperatorFlagCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorFlagCode)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnModeS}, false))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint2", New Global.System.Data.DataColumn() {Me.columnAircraftID}, true))
            Me.columnAircraftID.AllowDBNull = false
            Me.columnAircraftID.Unique = true
            Me.columnFirstCreated.AllowDBNull = false
            Me.columnLastModified.AllowDBNull = false
            Me.columnModeS.AllowDBNull = false
            Me.columnModeS.Unique = true
            Me.columnModeS.MaxLength = 6
            Me.columnModeSCountry.MaxLength = 24
            Me.columnCountry.MaxLength = 24
            Me.columnRegistration.MaxLength = 20
            Me.columnCurrentRegDate.MaxLength = 10
            Me.columnPreviousID.MaxLength = 10
            Me.columnFirstRegDate.MaxLength = 10
            Me.columnStatus.MaxLength = 10
            Me.columnDeRegDate.MaxLength = 10
            Me.columnManufacturer.MaxLength = 60
            Me.columnICAOTypeCode.MaxLength = 10
            Me.columnType.MaxLength = 40
            Me.columnSerialNo.MaxLength = 30
            Me.columnPopularName.MaxLength = 20
            Me.columnGenericName.MaxLength = 20
            Me.columnAircraftClass.MaxLength = 20
            Me.columnEngines.MaxLength = 40
            Me.columnOwnershipStatus.MaxLength = 10
            Me.columnRegisteredOwners.MaxLength = 100
            Me.columnMTOW.MaxLength = 10
            Me.columnTotalHours.MaxLength = 20
            Me.columnYearBuilt.MaxLength = 4
            Me.columnCofACategory.MaxLength = 30
            Me.columnCofAExpiry.MaxLength = 10
            Me.columnUserNotes.MaxLength = 300
            Me.columnInterested.AllowDBNull = false
            Me.columnUserTag.MaxLength = 5
            Me.columnInfoURL.MaxLength = 150
            Me.columnPictureURL1.MaxLength = 150
            Me.columnPictureURL2.MaxLength = 150
            Me.columnPictureURL3.MaxLength = 150
            Me.columnUserBool1.AllowDBNull = false
            Me.columnUserBool2.AllowDBNull = false
            Me.columnUserBool3.AllowDBNull = false
            Me.columnUserBool4.AllowDBNull = false
            Me.columnUserBool5.AllowDBNull = false
            Me.columnUserString1.MaxLength = 20
            Me.columnUserString2.MaxLength = 20
            Me.columnUserString3.MaxLength = 20
            Me.columnUserString4.MaxLength = 20
            Me.columnUserString5.MaxLength = 20
            Me.columnOperatorFlagCode.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAircraftRow() As AircraftRow
            Return CType(Me.NewRow,AircraftRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AircraftRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AircraftRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AircraftRowChanged(Me, New AircraftRowChangeEvent(CType(e.Row,AircraftRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AircraftRowChanging(Me, New AircraftRowChangeEvent(CType(e.Row,AircraftRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AircraftRowDeleted(Me, New AircraftRowChangeEvent(CType(e.Row,AircraftRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AircraftRowDeleting(Me, New AircraftRowChangeEvent(CType(e.Row,AircraftRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAircraftRow(ByVal row As AircraftRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet1 = New DataSet1
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AircraftDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FlightsRow
        Inherits Global.System.Data.DataRow
        
        Private tableFlights As FlightsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFlights = CType(Me.Table,FlightsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlightID() As Long
            Get
                Return CType(Me(Me.tableFlights.FlightIDColumn),Long)
            End Get
            Set
                Me(Me.tableFlights.FlightIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SessionID() As Long
            Get
                Return CType(Me(Me.tableFlights.SessionIDColumn),Long)
            End Get
            Set
                Me(Me.tableFlights.SessionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AircraftID() As Long
            Get
                Return CType(Me(Me.tableFlights.AircraftIDColumn),Long)
            End Get
            Set
                Me(Me.tableFlights.AircraftIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartTime() As Date
            Get
                Return CType(Me(Me.tableFlights.StartTimeColumn),Date)
            End Get
            Set
                Me(Me.tableFlights.StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFlights.EndTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndTime' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.EndTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Callsign() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlights.CallsignColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Callsign' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.CallsignColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumPosMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumPosMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumPosMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumPosMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumADSBMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumADSBMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumADSBMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumADSBMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumModeSMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumModeSMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumModeSMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumModeSMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumIDMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumIDMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumIDMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumIDMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumSurPosMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumSurPosMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumSurPosMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumSurPosMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumAirPosMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumAirPosMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumAirPosMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumAirPosMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumAirVelMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumAirVelMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumAirVelMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumAirVelMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumSurAltMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumSurAltMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumSurAltMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumSurAltMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumSurIDMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumSurIDMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumSurIDMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumSurIDMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumAirToAirMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumAirToAirMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumAirToAirMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumAirToAirMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumAirCallRepMsgRec() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.NumAirCallRepMsgRecColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumAirCallRepMsgRec' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.NumAirCallRepMsgRecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstIsOnGround() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlights.FirstIsOnGroundColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstIsOnGround' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.FirstIsOnGroundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastIsOnGround() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlights.LastIsOnGroundColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastIsOnGround' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.LastIsOnGroundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstLat() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFlights.FirstLatColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstLat' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.FirstLatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastLat() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFlights.LastLatColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastLat' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.LastLatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstLon() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFlights.FirstLonColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstLon' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.FirstLonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastLon() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFlights.LastLonColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastLon' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.LastLonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstGroundSpeed() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFlights.FirstGroundSpeedColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstGroundSpeed' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.FirstGroundSpeedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastGroundSpeed() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFlights.LastGroundSpeedColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastGroundSpeed' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.LastGroundSpeedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstAltitude() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.FirstAltitudeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstAltitude' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.FirstAltitudeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastAltitude() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.LastAltitudeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastAltitude' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.LastAltitudeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstVerticalRate() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.FirstVerticalRateColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstVerticalRate' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.FirstVerticalRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastVerticalRate() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.LastVerticalRateColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastVerticalRate' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.LastVerticalRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstTrack() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFlights.FirstTrackColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstTrack' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.FirstTrackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastTrack() As Single
            Get
                Try 
                    Return CType(Me(Me.tableFlights.LastTrackColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastTrack' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.LastTrackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstSquawk() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.FirstSquawkColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstSquawk' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.FirstSquawkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastSquawk() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFlights.LastSquawkColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastSquawk' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.LastSquawkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HadAlert() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlights.HadAlertColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HadAlert' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.HadAlertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HadEmergency() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlights.HadEmergencyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HadEmergency' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.HadEmergencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HadSPI() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFlights.HadSPIColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HadSPI' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.HadSPIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tableFlights.UserNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserNotes' in table 'Flights' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFlights.UserNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SessionsRow() As SessionsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Flights_SessionID_")),SessionsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Flights_SessionID_"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndTimeNull() As Boolean
            Return Me.IsNull(Me.tableFlights.EndTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndTimeNull()
            Me(Me.tableFlights.EndTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCallsignNull() As Boolean
            Return Me.IsNull(Me.tableFlights.CallsignColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCallsignNull()
            Me(Me.tableFlights.CallsignColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumPosMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumPosMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumPosMsgRecNull()
            Me(Me.tableFlights.NumPosMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumADSBMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumADSBMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumADSBMsgRecNull()
            Me(Me.tableFlights.NumADSBMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumModeSMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumModeSMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumModeSMsgRecNull()
            Me(Me.tableFlights.NumModeSMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumIDMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumIDMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumIDMsgRecNull()
            Me(Me.tableFlights.NumIDMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumSurPosMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumSurPosMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumSurPosMsgRecNull()
            Me(Me.tableFlights.NumSurPosMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumAirPosMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumAirPosMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumAirPosMsgRecNull()
            Me(Me.tableFlights.NumAirPosMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumAirVelMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumAirVelMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumAirVelMsgRecNull()
            Me(Me.tableFlights.NumAirVelMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumSurAltMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumSurAltMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumSurAltMsgRecNull()
            Me(Me.tableFlights.NumSurAltMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumSurIDMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumSurIDMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumSurIDMsgRecNull()
            Me(Me.tableFlights.NumSurIDMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumAirToAirMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumAirToAirMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumAirToAirMsgRecNull()
            Me(Me.tableFlights.NumAirToAirMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumAirCallRepMsgRecNull() As Boolean
            Return Me.IsNull(Me.tableFlights.NumAirCallRepMsgRecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumAirCallRepMsgRecNull()
            Me(Me.tableFlights.NumAirCallRepMsgRecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstIsOnGroundNull() As Boolean
            Return Me.IsNull(Me.tableFlights.FirstIsOnGroundColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstIsOnGroundNull()
            Me(Me.tableFlights.FirstIsOnGroundColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastIsOnGroundNull() As Boolean
            Return Me.IsNull(Me.tableFlights.LastIsOnGroundColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastIsOnGroundNull()
            Me(Me.tableFlights.LastIsOnGroundColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstLatNull() As Boolean
            Return Me.IsNull(Me.tableFlights.FirstLatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstLatNull()
            Me(Me.tableFlights.FirstLatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastLatNull() As Boolean
            Return Me.IsNull(Me.tableFlights.LastLatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastLatNull()
            Me(Me.tableFlights.LastLatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstLonNull() As Boolean
            Return Me.IsNull(Me.tableFlights.FirstLonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstLonNull()
            Me(Me.tableFlights.FirstLonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastLonNull() As Boolean
            Return Me.IsNull(Me.tableFlights.LastLonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastLonNull()
            Me(Me.tableFlights.LastLonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstGroundSpeedNull() As Boolean
            Return Me.IsNull(Me.tableFlights.FirstGroundSpeedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstGroundSpeedNull()
            Me(Me.tableFlights.FirstGroundSpeedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastGroundSpeedNull() As Boolean
            Return Me.IsNull(Me.tableFlights.LastGroundSpeedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastGroundSpeedNull()
            Me(Me.tableFlights.LastGroundSpeedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstAltitudeNull() As Boolean
            Return Me.IsNull(Me.tableFlights.FirstAltitudeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstAltitudeNull()
            Me(Me.tableFlights.FirstAltitudeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastAltitudeNull() As Boolean
            Return Me.IsNull(Me.tableFlights.LastAltitudeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastAltitudeNull()
            Me(Me.tableFlights.LastAltitudeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstVerticalRateNull() As Boolean
            Return Me.IsNull(Me.tableFlights.FirstVerticalRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstVerticalRateNull()
            Me(Me.tableFlights.FirstVerticalRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastVerticalRateNull() As Boolean
            Return Me.IsNull(Me.tableFlights.LastVerticalRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastVerticalRateNull()
            Me(Me.tableFlights.LastVerticalRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstTrackNull() As Boolean
            Return Me.IsNull(Me.tableFlights.FirstTrackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstTrackNull()
            Me(Me.tableFlights.FirstTrackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastTrackNull() As Boolean
            Return Me.IsNull(Me.tableFlights.LastTrackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastTrackNull()
            Me(Me.tableFlights.LastTrackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstSquawkNull() As Boolean
            Return Me.IsNull(Me.tableFlights.FirstSquawkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstSquawkNull()
            Me(Me.tableFlights.FirstSquawkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastSquawkNull() As Boolean
            Return Me.IsNull(Me.tableFlights.LastSquawkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastSquawkNull()
            Me(Me.tableFlights.LastSquawkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHadAlertNull() As Boolean
            Return Me.IsNull(Me.tableFlights.HadAlertColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHadAlertNull()
            Me(Me.tableFlights.HadAlertColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHadEmergencyNull() As Boolean
            Return Me.IsNull(Me.tableFlights.HadEmergencyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHadEmergencyNull()
            Me(Me.tableFlights.HadEmergencyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHadSPINull() As Boolean
            Return Me.IsNull(Me.tableFlights.HadSPIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHadSPINull()
            Me(Me.tableFlights.HadSPIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserNotesNull() As Boolean
            Return Me.IsNull(Me.tableFlights.UserNotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserNotesNull()
            Me(Me.tableFlights.UserNotesColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SessionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSessions As SessionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSessions = CType(Me.Table,SessionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SessionID() As Long
            Get
                Return CType(Me(Me.tableSessions.SessionIDColumn),Long)
            End Get
            Set
                Me(Me.tableSessions.SessionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationID() As Long
            Get
                Return CType(Me(Me.tableSessions.LocationIDColumn),Long)
            End Get
            Set
                Me(Me.tableSessions.LocationIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartTime() As Date
            Get
                Return CType(Me(Me.tableSessions.StartTimeColumn),Date)
            End Get
            Set
                Me(Me.tableSessions.StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSessions.EndTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndTime' in table 'Sessions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSessions.EndTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndTimeNull() As Boolean
            Return Me.IsNull(Me.tableSessions.EndTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndTimeNull()
            Me(Me.tableSessions.EndTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFlightsRows() As FlightsRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("FK_Flights_SessionID_")),FlightsRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AircraftRow
        Inherits Global.System.Data.DataRow
        
        Private tableAircraft As AircraftDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAircraft = CType(Me.Table,AircraftDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AircraftID() As Long
            Get
                Return CType(Me(Me.tableAircraft.AircraftIDColumn),Long)
            End Get
            Set
                Me(Me.tableAircraft.AircraftIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstCreated() As Date
            Get
                Return CType(Me(Me.tableAircraft.FirstCreatedColumn),Date)
            End Get
            Set
                Me(Me.tableAircraft.FirstCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastModified() As Date
            Get
                Return CType(Me(Me.tableAircraft.LastModifiedColumn),Date)
            End Get
            Set
                Me(Me.tableAircraft.LastModifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ModeS() As String
            Get
                Return CType(Me(Me.tableAircraft.ModeSColumn),String)
            End Get
            Set
                Me(Me.tableAircraft.ModeSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ModeSCountry() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.ModeSCountryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModeSCountry' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.ModeSCountryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Country() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.CountryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Country' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.CountryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Registration() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.RegistrationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Registration' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.RegistrationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentRegDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.CurrentRegDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentRegDate' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.CurrentRegDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreviousID() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.PreviousIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreviousID' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.PreviousIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirstRegDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.FirstRegDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstRegDate' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.FirstRegDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeRegDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.DeRegDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeRegDate' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.DeRegDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Manufacturer() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.ManufacturerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Manufacturer' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.ManufacturerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ICAOTypeCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.ICAOTypeCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ICAOTypeCode' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.ICAOTypeCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.SerialNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNo' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.SerialNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PopularName() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.PopularNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PopularName' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.PopularNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GenericName() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.GenericNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenericName' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.GenericNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AircraftClass() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.AircraftClassColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AircraftClass' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.AircraftClassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Engines() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.EnginesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Engines' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.EnginesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OwnershipStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.OwnershipStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OwnershipStatus' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.OwnershipStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegisteredOwners() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.RegisteredOwnersColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegisteredOwners' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.RegisteredOwnersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MTOW() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.MTOWColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MTOW' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.MTOWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.TotalHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalHours' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.TotalHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property YearBuilt() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.YearBuiltColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YearBuilt' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.YearBuiltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CofACategory() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.CofACategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CofACategory' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.CofACategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CofAExpiry() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.CofAExpiryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CofAExpiry' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.CofAExpiryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserNotes' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Interested() As Boolean
            Get
                Return CType(Me(Me.tableAircraft.InterestedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAircraft.InterestedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserTag() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserTagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserTag' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserTagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InfoURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.InfoURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InfoURL' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.InfoURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PictureURL1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.PictureURL1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PictureURL1' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.PictureURL1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PictureURL2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.PictureURL2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PictureURL2' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.PictureURL2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PictureURL3() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.PictureURL3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PictureURL3' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.PictureURL3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserBool1() As Boolean
            Get
                Return CType(Me(Me.tableAircraft.UserBool1Column),Boolean)
            End Get
            Set
                Me(Me.tableAircraft.UserBool1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserBool2() As Boolean
            Get
                Return CType(Me(Me.tableAircraft.UserBool2Column),Boolean)
            End Get
            Set
                Me(Me.tableAircraft.UserBool2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserBool3() As Boolean
            Get
                Return CType(Me(Me.tableAircraft.UserBool3Column),Boolean)
            End Get
            Set
                Me(Me.tableAircraft.UserBool3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserBool4() As Boolean
            Get
                Return CType(Me(Me.tableAircraft.UserBool4Column),Boolean)
            End Get
            Set
                Me(Me.tableAircraft.UserBool4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserBool5() As Boolean
            Get
                Return CType(Me(Me.tableAircraft.UserBool5Column),Boolean)
            End Get
            Set
                Me(Me.tableAircraft.UserBool5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserString1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserString1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserString1' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserString1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserString2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserString2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserString2' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserString2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserString3() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserString3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserString3' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserString3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserString4() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserString4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserString4' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserString4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserString5() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserString5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserString5' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserString5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserInt1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserInt1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserInt1' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserInt1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserInt2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserInt2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserInt2' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserInt2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserInt3() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserInt3Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserInt3' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserInt3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserInt4() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserInt4Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserInt4' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserInt4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserInt5() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.UserInt5Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserInt5' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.UserInt5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperatorFlagCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.OperatorFlagCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperatorFlagCode' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.OperatorFlagCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeSCountryNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.ModeSCountryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeSCountryNull()
            Me(Me.tableAircraft.ModeSCountryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.CountryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountryNull()
            Me(Me.tableAircraft.CountryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegistrationNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.RegistrationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegistrationNull()
            Me(Me.tableAircraft.RegistrationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrentRegDateNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.CurrentRegDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrentRegDateNull()
            Me(Me.tableAircraft.CurrentRegDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreviousIDNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.PreviousIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreviousIDNull()
            Me(Me.tableAircraft.PreviousIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirstRegDateNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.FirstRegDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirstRegDateNull()
            Me(Me.tableAircraft.FirstRegDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableAircraft.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeRegDateNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.DeRegDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeRegDateNull()
            Me(Me.tableAircraft.DeRegDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManufacturerNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.ManufacturerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManufacturerNull()
            Me(Me.tableAircraft.ManufacturerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsICAOTypeCodeNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.ICAOTypeCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetICAOTypeCodeNull()
            Me(Me.tableAircraft.ICAOTypeCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableAircraft.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNoNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.SerialNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNoNull()
            Me(Me.tableAircraft.SerialNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPopularNameNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.PopularNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPopularNameNull()
            Me(Me.tableAircraft.PopularNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGenericNameNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.GenericNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGenericNameNull()
            Me(Me.tableAircraft.GenericNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAircraftClassNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.AircraftClassColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAircraftClassNull()
            Me(Me.tableAircraft.AircraftClassColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnginesNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.EnginesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnginesNull()
            Me(Me.tableAircraft.EnginesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOwnershipStatusNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.OwnershipStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOwnershipStatusNull()
            Me(Me.tableAircraft.OwnershipStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegisteredOwnersNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.RegisteredOwnersColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegisteredOwnersNull()
            Me(Me.tableAircraft.RegisteredOwnersColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMTOWNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.MTOWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMTOWNull()
            Me(Me.tableAircraft.MTOWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalHoursNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.TotalHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalHoursNull()
            Me(Me.tableAircraft.TotalHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYearBuiltNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.YearBuiltColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYearBuiltNull()
            Me(Me.tableAircraft.YearBuiltColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCofACategoryNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.CofACategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCofACategoryNull()
            Me(Me.tableAircraft.CofACategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCofAExpiryNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.CofAExpiryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCofAExpiryNull()
            Me(Me.tableAircraft.CofAExpiryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserNotesNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserNotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserNotesNull()
            Me(Me.tableAircraft.UserNotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserTagNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserTagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserTagNull()
            Me(Me.tableAircraft.UserTagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInfoURLNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.InfoURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInfoURLNull()
            Me(Me.tableAircraft.InfoURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPictureURL1Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.PictureURL1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPictureURL1Null()
            Me(Me.tableAircraft.PictureURL1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPictureURL2Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.PictureURL2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPictureURL2Null()
            Me(Me.tableAircraft.PictureURL2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPictureURL3Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.PictureURL3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPictureURL3Null()
            Me(Me.tableAircraft.PictureURL3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserString1Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserString1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserString1Null()
            Me(Me.tableAircraft.UserString1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserString2Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserString2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserString2Null()
            Me(Me.tableAircraft.UserString2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserString3Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserString3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserString3Null()
            Me(Me.tableAircraft.UserString3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserString4Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserString4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserString4Null()
            Me(Me.tableAircraft.UserString4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserString5Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserString5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserString5Null()
            Me(Me.tableAircraft.UserString5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserInt1Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserInt1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserInt1Null()
            Me(Me.tableAircraft.UserInt1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserInt2Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserInt2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserInt2Null()
            Me(Me.tableAircraft.UserInt2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserInt3Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserInt3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserInt3Null()
            Me(Me.tableAircraft.UserInt3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserInt4Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserInt4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserInt4Null()
            Me(Me.tableAircraft.UserInt4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserInt5Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.UserInt5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserInt5Null()
            Me(Me.tableAircraft.UserInt5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperatorFlagCodeNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.OperatorFlagCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperatorFlagCodeNull()
            Me(Me.tableAircraft.OperatorFlagCodeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FlightsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FlightsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As FlightsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As FlightsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SessionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SessionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SessionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SessionsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AircraftRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AircraftRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AircraftRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AircraftRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
