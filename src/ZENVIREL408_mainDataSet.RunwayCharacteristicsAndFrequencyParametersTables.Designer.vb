Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RWY_CharacteristicsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        '''<summary>
        '''Add a RWY_CharacteristicsRow to the RWY_CharacteristicsDataTable
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRWY_CharacteristicsRow(ByVal row As RWY_CharacteristicsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRWY_CharacteristicsRow(ByVal Project_ID As Short, ByVal RWY_ID As String, ByVal ASDA As Single, ByVal LDA As Single, ByVal RSA_file_overrun As String, ByVal RSA_file_undershoot As String, ByVal Side_RSA_right_width As Single, ByVal Side_RSA_left_width As Single, ByVal CTRL_IncProb As Boolean, ByVal CTRL_TotProb As Boolean, ByVal CTRL_TotProbRisk As Boolean, ByVal Category As String) As RWY_CharacteristicsRow
            Dim rowRWY_CharacteristicsRow As RWY_CharacteristicsRow = CType(Me.NewRow,RWY_CharacteristicsRow)
            Dim columnValuesArray() As Object = New Object() {Project_ID, RWY_ID, ASDA, LDA, RSA_file_overrun, RSA_file_undershoot, Nothing, Side_RSA_right_width, Side_RSA_left_width, CTRL_IncProb, CTRL_TotProb, CTRL_TotProbRisk, Category}
            rowRWY_CharacteristicsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRWY_CharacteristicsRow)
            Return rowRWY_CharacteristicsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIndex(ByVal Index As Integer) As RWY_CharacteristicsRow
            Return CType(Me.Rows.Find(New Object() {Index}),RWY_CharacteristicsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RWY_CharacteristicsDataTable = CType(MyBase.Clone,RWY_CharacteristicsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RWY_CharacteristicsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProject_ID = MyBase.Columns("Project ID")
            Me.columnRWY_ID = MyBase.Columns("RWY_ID")
            Me.columnASDA = MyBase.Columns("ASDA")
            Me.columnLDA = MyBase.Columns("LDA")
            Me.columnRSA_file_overrun = MyBase.Columns("RSA_file_overrun")
            Me.columnRSA_file_undershoot = MyBase.Columns("RSA_file_undershoot")
            Me.columnIndex = MyBase.Columns("Index")
            Me.columnSide_RSA_right_width = MyBase.Columns("Side_RSA_right_width")
            Me.columnSide_RSA_left_width = MyBase.Columns("Side_RSA_left_width")
            Me.columnCTRL_IncProb = MyBase.Columns("CTRL_IncProb")
            Me.columnCTRL_TotProb = MyBase.Columns("CTRL_TotProb")
            Me.columnCTRL_TotProbRisk = MyBase.Columns("CTRL_TotProbRisk")
            Me.columnCategory = MyBase.Columns("Category")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnProject_ID = New Global.System.Data.DataColumn("Project ID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_ID)
            Me.columnRWY_ID = New Global.System.Data.DataColumn("RWY_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRWY_ID)
            Me.columnASDA = New Global.System.Data.DataColumn("ASDA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASDA)
            Me.columnLDA = New Global.System.Data.DataColumn("LDA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDA)
            Me.columnRSA_file_overrun = New Global.System.Data.DataColumn("RSA_file_overrun", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRSA_file_overrun)
            Me.columnRSA_file_undershoot = New Global.System.Data.DataColumn("RSA_file_undershoot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRSA_file_undershoot)
            Me.columnIndex = New Global.System.Data.DataColumn("Index", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex)
            Me.columnSide_RSA_right_width = New Global.System.Data.DataColumn("Side_RSA_right_width", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSide_RSA_right_width)
            Me.columnSide_RSA_left_width = New Global.System.Data.DataColumn("Side_RSA_left_width", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSide_RSA_left_width)
            Me.columnCTRL_IncProb = New Global.System.Data.DataColumn("CTRL_IncProb", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCTRL_IncProb)
            Me.columnCTRL_TotProb = New Global.System.Data.DataColumn("CTRL_TotProb", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCTRL_TotProb)
            Me.columnCTRL_TotProbRisk = New Global.System.Data.DataColumn("CTRL_TotProbRisk", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCTRL_TotProbRisk)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIndex}, true))
            Me.columnRWY_ID.MaxLength = 3
            Me.columnRSA_file_overrun.MaxLength = 255
            Me.columnRSA_file_undershoot.MaxLength = 255
            Me.columnIndex.AutoIncrement = true
            Me.columnIndex.AllowDBNull = false
            Me.columnIndex.Unique = true
            Me.columnCategory.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRWY_CharacteristicsRow() As RWY_CharacteristicsRow
            Return CType(Me.NewRow,RWY_CharacteristicsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RWY_CharacteristicsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RWY_CharacteristicsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RWY_CharacteristicsRowChangedEvent) Is Nothing) Then
                RaiseEvent RWY_CharacteristicsRowChanged(Me, New RWY_CharacteristicsRowChangeEvent(CType(e.Row,RWY_CharacteristicsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RWY_CharacteristicsRowChangingEvent) Is Nothing) Then
                RaiseEvent RWY_CharacteristicsRowChanging(Me, New RWY_CharacteristicsRowChangeEvent(CType(e.Row,RWY_CharacteristicsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RWY_CharacteristicsRowDeletedEvent) Is Nothing) Then
                RaiseEvent RWY_CharacteristicsRowDeleted(Me, New RWY_CharacteristicsRowChangeEvent(CType(e.Row,RWY_CharacteristicsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RWY_CharacteristicsRowDeletingEvent) Is Nothing) Then
                RaiseEvent RWY_CharacteristicsRowDeleting(Me, New RWY_CharacteristicsRowChangeEvent(CType(e.Row,RWY_CharacteristicsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRWY_CharacteristicsRow(ByVal row As RWY_CharacteristicsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ZENVIREL408_mainDataSet = New ZENVIREL408_mainDataSet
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
            attribute2.FixedValue = "RWY_CharacteristicsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Frequency_Model_ParametersDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIncident As Global.System.Data.DataColumn
        
        Private columnConstant As Global.System.Data.DataColumn
        
        Private columnAdjusted_Constant As Global.System.Data.DataColumn
        
        Private columnUser_Class_F As Global.System.Data.DataColumn
        
        Private columnUser_Class_G As Global.System.Data.DataColumn
        
        Private columnUser_Class_TC As Global.System.Data.DataColumn
        
        Private columnAircraft_Class_AB As Global.System.Data.DataColumn
        
        Private columnAircraft_Class_D As Global.System.Data.DataColumn
        
        Private columnAircraft_Class_DE As Global.System.Data.DataColumn
        
        Private columnAircraft_Class_F As Global.System.Data.DataColumn
        
        Private columnCeiling_Less_200 As Global.System.Data.DataColumn
        
        Private columnCeiling_200_1000 As Global.System.Data.DataColumn
        
        Private columnVisibility As Global.System.Data.DataColumn
        
        Private columnVisibility_Less_2 As Global.System.Data.DataColumn
        
        Private columnVisibility_2_4 As Global.System.Data.DataColumn
        
        Private columnVisibility_4_8 As Global.System.Data.DataColumn
        
        Private columnFog As Global.System.Data.DataColumn
        
        Private columnXwind As Global.System.Data.DataColumn
        
        Private columnXwind_5_12 As Global.System.Data.DataColumn
        
        Private columnXwind_2_5 As Global.System.Data.DataColumn
        
        Private columnXwind_More_12 As Global.System.Data.DataColumn
        
        Private columnGusts As Global.System.Data.DataColumn
        
        Private columnTailHeadWind As Global.System.Data.DataColumn
        
        Private columnTailHeadWind_2_5 As Global.System.Data.DataColumn
        
        Private columnTailHeadWind_5_12 As Global.System.Data.DataColumn
        
        Private columnIcing As Global.System.Data.DataColumn
        
        Private columnSlush As Global.System.Data.DataColumn
        
        Private columnSnow As Global.System.Data.DataColumn
        
        Private columnFrozen_Precipitation As Global.System.Data.DataColumn
        
        Private columnRain As Global.System.Data.DataColumn
        
        Private columnTemperature As Global.System.Data.DataColumn
        
        Private columnTemperature_Less_5 As Global.System.Data.DataColumn
        
        Private columnTemperature_5_15 As Global.System.Data.DataColumn
        
        Private columnThunderstorm As Global.System.Data.DataColumn
        
        Private columnTurboprop As Global.System.Data.DataColumn
        
        Private columnForeignDomestic As Global.System.Data.DataColumn
        
        Private columnHubNoHub As Global.System.Data.DataColumn
        
        Private columnCriticality_Factor As Global.System.Data.DataColumn
        
        Private columnNight As Global.System.Data.DataColumn
        
        Private columnAircraft_Class_DEF As Global.System.Data.DataColumn
        
        Private columnCeiling_1000_2500 As Global.System.Data.DataColumn
        
        Private columnTailHeadWind_More_12 As Global.System.Data.DataColumn
        
        Private columnTemperature_More_25 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Frequency_Model_Parameters"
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
        Public ReadOnly Property IncidentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncident
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConstantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConstant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adjusted_ConstantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjusted_Constant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_Class_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Class_F
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_Class_GColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Class_G
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property User_Class_TCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUser_Class_TC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Aircraft_Class_ABColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAircraft_Class_AB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Aircraft_Class_DColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAircraft_Class_D
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Aircraft_Class_DEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAircraft_Class_DE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Aircraft_Class_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAircraft_Class_F
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ceiling_Less_200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCeiling_Less_200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ceiling_200_1000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCeiling_200_1000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VisibilityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisibility
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Visibility_Less_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisibility_Less_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Visibility_2_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisibility_2_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Visibility_4_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisibility_4_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FogColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFog
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XwindColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXwind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Xwind_5_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXwind_5_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Xwind_2_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXwind_2_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Xwind_More_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXwind_More_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GustsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGusts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TailHeadWindColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTailHeadWind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TailHeadWind_2_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTailHeadWind_2_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TailHeadWind_5_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTailHeadWind_5_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IcingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIcing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlushColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlush
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SnowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSnow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Frozen_PrecipitationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrozen_Precipitation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRain
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TemperatureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemperature
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Temperature_Less_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemperature_Less_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Temperature_5_15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemperature_5_15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ThunderstormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnThunderstorm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TurbopropColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTurboprop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ForeignDomesticColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeignDomestic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HubNoHubColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHubNoHub
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Criticality_FactorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriticality_Factor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Aircraft_Class_DEFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAircraft_Class_DEF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ceiling_1000_2500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCeiling_1000_2500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TailHeadWind_More_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTailHeadWind_More_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Temperature_More_25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemperature_More_25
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Frequency_Model_ParametersRow
            Get
                Return CType(Me.Rows(index),Frequency_Model_ParametersRow)
            End Get
        End Property
        
        Public Event Frequency_Model_ParametersRowChanging As Frequency_Model_ParametersRowChangeEventHandler
        
        Public Event Frequency_Model_ParametersRowChanged As Frequency_Model_ParametersRowChangeEventHandler
        
        Public Event Frequency_Model_ParametersRowDeleting As Frequency_Model_ParametersRowChangeEventHandler
        
        Public Event Frequency_Model_ParametersRowDeleted As Frequency_Model_ParametersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFrequency_Model_ParametersRow(ByVal row As Frequency_Model_ParametersRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
