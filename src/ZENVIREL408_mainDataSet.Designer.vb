Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ZENVIREL408_mainDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableAircraft As AircraftDataTable
    
    Private tableLocation_Probability_Model_Parameters As Location_Probability_Model_ParametersDataTable
    
    Private tableProjects As ProjectsDataTable
    
    Private tableqryProjectList As qryProjectListDataTable
    
    Private tableProject_Characteristics As Project_CharacteristicsDataTable
    
    Private tableRWY_Characteristics As RWY_CharacteristicsDataTable
    
    Private tableFrequency_Model_Parameters As Frequency_Model_ParametersDataTable
    
    Private tableRWY_ProbResults As RWY_ProbResultsDataTable
    
    Private tableAirport_ProbResults As Airport_ProbResultsDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Aircraft")) Is Nothing) Then
                MyBase.Tables.Add(New AircraftDataTable(ds.Tables("Aircraft")))
            End If
            If (Not (ds.Tables("Location_Probability_Model_Parameters")) Is Nothing) Then
                MyBase.Tables.Add(New Location_Probability_Model_ParametersDataTable(ds.Tables("Location_Probability_Model_Parameters")))
            End If
            If (Not (ds.Tables("Projects")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectsDataTable(ds.Tables("Projects")))
            End If
            If (Not (ds.Tables("qryProjectList")) Is Nothing) Then
                MyBase.Tables.Add(New qryProjectListDataTable(ds.Tables("qryProjectList")))
            End If
            If (Not (ds.Tables("Project_Characteristics")) Is Nothing) Then
                MyBase.Tables.Add(New Project_CharacteristicsDataTable(ds.Tables("Project_Characteristics")))
            End If
            If (Not (ds.Tables("RWY_Characteristics")) Is Nothing) Then
                MyBase.Tables.Add(New RWY_CharacteristicsDataTable(ds.Tables("RWY_Characteristics")))
            End If
            If (Not (ds.Tables("Frequency_Model_Parameters")) Is Nothing) Then
                MyBase.Tables.Add(New Frequency_Model_ParametersDataTable(ds.Tables("Frequency_Model_Parameters")))
            End If
            If (Not (ds.Tables("RWY_ProbResults")) Is Nothing) Then
                MyBase.Tables.Add(New RWY_ProbResultsDataTable(ds.Tables("RWY_ProbResults")))
            End If
            If (Not (ds.Tables("Airport_ProbResults")) Is Nothing) Then
                MyBase.Tables.Add(New Airport_ProbResultsDataTable(ds.Tables("Airport_ProbResults")))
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
    Public ReadOnly Property Aircraft() As AircraftDataTable
        Get
            Return Me.tableAircraft
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Location_Probability_Model_Parameters() As Location_Probability_Model_ParametersDataTable
        Get
            Return Me.tableLocation_Probability_Model_Parameters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Projects() As ProjectsDataTable
        Get
            Return Me.tableProjects
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qryProjectList() As qryProjectListDataTable
        Get
            Return Me.tableqryProjectList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Project_Characteristics() As Project_CharacteristicsDataTable
        Get
            Return Me.tableProject_Characteristics
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RWY_Characteristics() As RWY_CharacteristicsDataTable
        Get
            Return Me.tableRWY_Characteristics
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Frequency_Model_Parameters() As Frequency_Model_ParametersDataTable
        Get
            Return Me.tableFrequency_Model_Parameters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RWY_ProbResults() As RWY_ProbResultsDataTable
        Get
            Return Me.tableRWY_ProbResults
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Airport_ProbResults() As Airport_ProbResultsDataTable
        Get
            Return Me.tableAirport_ProbResults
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
        Dim cln As ZENVIREL408_mainDataSet = CType(MyBase.Clone,ZENVIREL408_mainDataSet)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Aircraft")) Is Nothing) Then
                MyBase.Tables.Add(New AircraftDataTable(ds.Tables("Aircraft")))
            End If
            If (Not (ds.Tables("Location_Probability_Model_Parameters")) Is Nothing) Then
                MyBase.Tables.Add(New Location_Probability_Model_ParametersDataTable(ds.Tables("Location_Probability_Model_Parameters")))
            End If
            If (Not (ds.Tables("Projects")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectsDataTable(ds.Tables("Projects")))
            End If
            If (Not (ds.Tables("qryProjectList")) Is Nothing) Then
                MyBase.Tables.Add(New qryProjectListDataTable(ds.Tables("qryProjectList")))
            End If
            If (Not (ds.Tables("Project_Characteristics")) Is Nothing) Then
                MyBase.Tables.Add(New Project_CharacteristicsDataTable(ds.Tables("Project_Characteristics")))
            End If
            If (Not (ds.Tables("RWY_Characteristics")) Is Nothing) Then
                MyBase.Tables.Add(New RWY_CharacteristicsDataTable(ds.Tables("RWY_Characteristics")))
            End If
            If (Not (ds.Tables("Frequency_Model_Parameters")) Is Nothing) Then
                MyBase.Tables.Add(New Frequency_Model_ParametersDataTable(ds.Tables("Frequency_Model_Parameters")))
            End If
            If (Not (ds.Tables("RWY_ProbResults")) Is Nothing) Then
                MyBase.Tables.Add(New RWY_ProbResultsDataTable(ds.Tables("RWY_ProbResults")))
            End If
            If (Not (ds.Tables("Airport_ProbResults")) Is Nothing) Then
                MyBase.Tables.Add(New Airport_ProbResultsDataTable(ds.Tables("Airport_ProbResults")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
        Me.tableAircraft = CType(MyBase.Tables("Aircraft"),AircraftDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAircraft) Is Nothing) Then
                Me.tableAircraft.InitVars
            End If
        End If
        Me.tableLocation_Probability_Model_Parameters = CType(MyBase.Tables("Location_Probability_Model_Parameters"),Location_Probability_Model_ParametersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLocation_Probability_Model_Parameters) Is Nothing) Then
                Me.tableLocation_Probability_Model_Parameters.InitVars
            End If
        End If
        Me.tableProjects = CType(MyBase.Tables("Projects"),ProjectsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProjects) Is Nothing) Then
                Me.tableProjects.InitVars
            End If
        End If
        Me.tableqryProjectList = CType(MyBase.Tables("qryProjectList"),qryProjectListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryProjectList) Is Nothing) Then
                Me.tableqryProjectList.InitVars
            End If
        End If
        Me.tableProject_Characteristics = CType(MyBase.Tables("Project_Characteristics"),Project_CharacteristicsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProject_Characteristics) Is Nothing) Then
                Me.tableProject_Characteristics.InitVars
            End If
        End If
        Me.tableRWY_Characteristics = CType(MyBase.Tables("RWY_Characteristics"),RWY_CharacteristicsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRWY_Characteristics) Is Nothing) Then
                Me.tableRWY_Characteristics.InitVars
            End If
        End If
        Me.tableFrequency_Model_Parameters = CType(MyBase.Tables("Frequency_Model_Parameters"),Frequency_Model_ParametersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFrequency_Model_Parameters) Is Nothing) Then
                Me.tableFrequency_Model_Parameters.InitVars
            End If
        End If
        Me.tableRWY_ProbResults = CType(MyBase.Tables("RWY_ProbResults"),RWY_ProbResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRWY_ProbResults) Is Nothing) Then
                Me.tableRWY_ProbResults.InitVars
            End If
        End If
        Me.tableAirport_ProbResults = CType(MyBase.Tables("Airport_ProbResults"),Airport_ProbResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAirport_ProbResults) Is Nothing) Then
                Me.tableAirport_ProbResults.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ZENVIREL408_mainDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ZENVIREL408_mainDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAircraft = New AircraftDataTable()
        MyBase.Tables.Add(Me.tableAircraft)
        Me.tableLocation_Probability_Model_Parameters = New Location_Probability_Model_ParametersDataTable()
        MyBase.Tables.Add(Me.tableLocation_Probability_Model_Parameters)
        Me.tableProjects = New ProjectsDataTable()
        MyBase.Tables.Add(Me.tableProjects)
        Me.tableqryProjectList = New qryProjectListDataTable()
        MyBase.Tables.Add(Me.tableqryProjectList)
        Me.tableProject_Characteristics = New Project_CharacteristicsDataTable()
        MyBase.Tables.Add(Me.tableProject_Characteristics)
        Me.tableRWY_Characteristics = New RWY_CharacteristicsDataTable()
        MyBase.Tables.Add(Me.tableRWY_Characteristics)
        Me.tableFrequency_Model_Parameters = New Frequency_Model_ParametersDataTable()
        MyBase.Tables.Add(Me.tableFrequency_Model_Parameters)
        Me.tableRWY_ProbResults = New RWY_ProbResultsDataTable()
        MyBase.Tables.Add(Me.tableRWY_ProbResults)
        Me.tableAirport_ProbResults = New Airport_ProbResultsDataTable()
        MyBase.Tables.Add(Me.tableAirport_ProbResults)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAircraft() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLocation_Probability_Model_Parameters() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProjects() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeqryProjectList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProject_Characteristics() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRWY_Characteristics() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFrequency_Model_Parameters() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRWY_ProbResults() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAirport_ProbResults() As Boolean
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
        Dim ds As ZENVIREL408_mainDataSet = New ZENVIREL408_mainDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AircraftDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnAircraft_name As Global.System.Data.DataColumn
        
        Private columnICAO_Code As Global.System.Data.DataColumn
        
        Private columnManufacturer As Global.System.Data.DataColumn
        
        Private columnType_code As Global.System.Data.DataColumn
        
        Private columnMTOW As Global.System.Data.DataColumn
        
        Private columnTake_Off_Dist As Global.System.Data.DataColumn
        
        Private columnLanding_Dist As Global.System.Data.DataColumn
        
        Private columnIATA_Code As Global.System.Data.DataColumn
        
        Private columnCommuter As Global.System.Data.DataColumn
        
        Private columnWingspan As Global.System.Data.DataColumn
        
        Private columnDist_Btw_Gears_Center As Global.System.Data.DataColumn
        
        Private columnSeating As Global.System.Data.DataColumn
        
        Private columnLength As Global.System.Data.DataColumn
        
        Private columnHeight As Global.System.Data.DataColumn
        
        Private columnLanding_Gear As Global.System.Data.DataColumn
        
        Private columnV2 As Global.System.Data.DataColumn
        
        Private columnApproach_Speed As Global.System.Data.DataColumn
        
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
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Aircraft_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAircraft_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ICAO_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICAO_Code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManufacturerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManufacturer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Type_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType_code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MTOWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMTOW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Take_Off_DistColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTake_Off_Dist
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Landing_DistColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLanding_Dist
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IATA_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIATA_Code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommuterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommuter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WingspanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWingspan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dist_Btw_Gears_CenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDist_Btw_Gears_Center
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SeatingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeating
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Landing_GearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLanding_Gear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Approach_SpeedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApproach_Speed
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
        
    End Class
    
End Class
