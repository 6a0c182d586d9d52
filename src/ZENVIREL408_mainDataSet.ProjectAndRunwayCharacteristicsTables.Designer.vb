Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qryProjectListDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveqryProjectListRow(ByVal row As qryProjectListRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ZENVIREL408_mainDataSet = New ZENVIREL408_mainDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "qryProjectListDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Project_CharacteristicsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnProject_ID As Global.System.Data.DataColumn
        
        Private columnAirport_Hub As Global.System.Data.DataColumn
        
        Private columnAirport_Commuter_Op As Global.System.Data.DataColumn
        
        Private columnAirport_Elevation As Global.System.Data.DataColumn
        
        Private columnAirport_SignificantTerrain As Global.System.Data.DataColumn
        
        Private columnGrowth As Global.System.Data.DataColumn
        
        Private columnTLS As Global.System.Data.DataColumn
        
        Private columnApt_Annual_Volume As Global.System.Data.DataColumn
        
        Private columnAnalyst As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Project_Characteristics"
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
        Public ReadOnly Property Project_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Airport_HubColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAirport_Hub
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Airport_Commuter_OpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAirport_Commuter_Op
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Airport_ElevationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAirport_Elevation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Airport_SignificantTerrainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAirport_SignificantTerrain
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GrowthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrowth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Apt_Annual_VolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApt_Annual_Volume
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AnalystColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnalyst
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Project_CharacteristicsRow
            Get
                Return CType(Me.Rows(index),Project_CharacteristicsRow)
            End Get
        End Property
        
        Public Event Project_CharacteristicsRowChanging As Project_CharacteristicsRowChangeEventHandler
        
        Public Event Project_CharacteristicsRowChanged As Project_CharacteristicsRowChangeEventHandler
        
        Public Event Project_CharacteristicsRowDeleting As Project_CharacteristicsRowChangeEventHandler
        
        Public Event Project_CharacteristicsRowDeleted As Project_CharacteristicsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProject_CharacteristicsRow(ByVal row As Project_CharacteristicsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProject_CharacteristicsRow(ByVal Project_ID As Short, ByVal Airport_Hub As Boolean, ByVal Airport_Commuter_Op As Boolean, ByVal Airport_Elevation As Single, ByVal Airport_SignificantTerrain As Boolean, ByVal Growth As Single, ByVal TLS As Double, ByVal Apt_Annual_Volume As Integer, ByVal Analyst As String) As Project_CharacteristicsRow
            Dim rowProject_CharacteristicsRow As Project_CharacteristicsRow = CType(Me.NewRow,Project_CharacteristicsRow)
            Dim columnValuesArray() As Object = New Object() {Project_ID, Airport_Hub, Airport_Commuter_Op, Airport_Elevation, Airport_SignificantTerrain, Growth, TLS, Apt_Annual_Volume, Analyst}
            rowProject_CharacteristicsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProject_CharacteristicsRow)
            Return rowProject_CharacteristicsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByProject_ID(ByVal Project_ID As Short) As Project_CharacteristicsRow
            Return CType(Me.Rows.Find(New Object() {Project_ID}),Project_CharacteristicsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Project_CharacteristicsDataTable = CType(MyBase.Clone,Project_CharacteristicsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Project_CharacteristicsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProject_ID = MyBase.Columns("Project ID")
            Me.columnAirport_Hub = MyBase.Columns("Airport_Hub")
            Me.columnAirport_Commuter_Op = MyBase.Columns("Airport_Commuter_Op")
            Me.columnAirport_Elevation = MyBase.Columns("Airport_Elevation")
            Me.columnAirport_SignificantTerrain = MyBase.Columns("Airport_SignificantTerrain")
            Me.columnGrowth = MyBase.Columns("Growth")
            Me.columnTLS = MyBase.Columns("TLS")
            Me.columnApt_Annual_Volume = MyBase.Columns("Apt_Annual_Volume")
            Me.columnAnalyst = MyBase.Columns("Analyst")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnProject_ID = New Global.System.Data.DataColumn("Project ID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_ID)
            Me.columnAirport_Hub = New Global.System.Data.DataColumn("Airport_Hub", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAirport_Hub)
            Me.columnAirport_Commuter_Op = New Global.System.Data.DataColumn("Airport_Commuter_Op", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAirport_Commuter_Op)
            Me.columnAirport_Elevation = New Global.System.Data.DataColumn("Airport_Elevation", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAirport_Elevation)
            Me.columnAirport_SignificantTerrain = New Global.System.Data.DataColumn("Airport_SignificantTerrain", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAirport_SignificantTerrain)
            Me.columnGrowth = New Global.System.Data.DataColumn("Growth", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrowth)
            Me.columnTLS = New Global.System.Data.DataColumn("TLS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTLS)
            Me.columnApt_Annual_Volume = New Global.System.Data.DataColumn("Apt_Annual_Volume", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApt_Annual_Volume)
            Me.columnAnalyst = New Global.System.Data.DataColumn("Analyst", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnalyst)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnProject_ID}, true))
            Me.columnProject_ID.AllowDBNull = false
            Me.columnProject_ID.Unique = true
            Me.columnAnalyst.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProject_CharacteristicsRow() As Project_CharacteristicsRow
            Return CType(Me.NewRow,Project_CharacteristicsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Project_CharacteristicsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Project_CharacteristicsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Project_CharacteristicsRowChangedEvent) Is Nothing) Then
                RaiseEvent Project_CharacteristicsRowChanged(Me, New Project_CharacteristicsRowChangeEvent(CType(e.Row,Project_CharacteristicsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Project_CharacteristicsRowChangingEvent) Is Nothing) Then
                RaiseEvent Project_CharacteristicsRowChanging(Me, New Project_CharacteristicsRowChangeEvent(CType(e.Row,Project_CharacteristicsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Project_CharacteristicsRowDeletedEvent) Is Nothing) Then
                RaiseEvent Project_CharacteristicsRowDeleted(Me, New Project_CharacteristicsRowChangeEvent(CType(e.Row,Project_CharacteristicsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Project_CharacteristicsRowDeletingEvent) Is Nothing) Then
                RaiseEvent Project_CharacteristicsRowDeleting(Me, New Project_CharacteristicsRowChangeEvent(CType(e.Row,Project_CharacteristicsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProject_CharacteristicsRow(ByVal row As Project_CharacteristicsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ZENVIREL408_mainDataSet = New ZENVIREL408_mainDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Project_CharacteristicsDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RWY_CharacteristicsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnProject_ID As Global.System.Data.DataColumn
        
        Private columnRWY_ID As Global.System.Data.DataColumn
        
        Private columnASDA As Global.System.Data.DataColumn
        
        Private columnLDA As Global.System.Data.DataColumn
        
        Private columnRSA_file_overrun As Global.System.Data.DataColumn
        
        Private columnRSA_file_undershoot As Global.System.Data.DataColumn
        
        Private columnIndex As Global.System.Data.DataColumn
        
        Private columnSide_RSA_right_width As Global.System.Data.DataColumn
        
        Private columnSide_RSA_left_width As Global.System.Data.DataColumn
        
        Private columnCTRL_IncProb As Global.System.Data.DataColumn
        
        Private columnCTRL_TotProb As Global.System.Data.DataColumn
        
        Private columnCTRL_TotProbRisk As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RWY_Characteristics"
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
        Public ReadOnly Property Project_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RWY_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRWY_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ASDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnASDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RSA_file_overrunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRSA_file_overrun
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RSA_file_undershootColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRSA_file_undershoot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Side_RSA_right_widthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSide_RSA_right_width
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Side_RSA_left_widthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSide_RSA_left_width
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CTRL_IncProbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCTRL_IncProb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CTRL_TotProbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCTRL_TotProb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CTRL_TotProbRiskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCTRL_TotProbRisk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategory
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As RWY_CharacteristicsRow
            Get
                Return CType(Me.Rows(index),RWY_CharacteristicsRow)
            End Get
        End Property
        
        Public Event RWY_CharacteristicsRowChanging As RWY_CharacteristicsRowChangeEventHandler
        
        Public Event RWY_CharacteristicsRowChanged As RWY_CharacteristicsRowChangeEventHandler
        
        Public Event RWY_CharacteristicsRowDeleting As RWY_CharacteristicsRowChangeEventHandler
        
        Public Event RWY_CharacteristicsRowDeleted As RWY_CharacteristicsRowChangeEventHandler
        
    End Class
    
End Class
