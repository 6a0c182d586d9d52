Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AircraftDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAircraftRow( _
                    ByVal Aircraft_name As String,  _
                    ByVal ICAO_Code As String,  _
                    ByVal Manufacturer As String,  _
                    ByVal Type_code As String,  _
                    ByVal MTOW As Single,  _
                    ByVal Take_Off_Dist As Single,  _
                    ByVal Landing_Dist As Double,  _
                    ByVal IATA_Code As String,  _
                    ByVal Commuter As Boolean,  _
                    ByVal Wingspan As Single,  _
                    ByVal Dist_Btw_Gears_Center As Single,  _
                    ByVal Seating As Single,  _
                    ByVal Length As Single,  _
                    ByVal Height As Single,  _
                    ByVal Landing_Gear As String,  _
                    ByVal V2 As Single,  _
                    ByVal Approach_Speed As Single) As AircraftRow
            Dim rowAircraftRow As AircraftRow = CType(Me.NewRow,AircraftRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Aircraft_name, ICAO_Code, Manufacturer, Type_code, MTOW, Take_Off_Dist, Landing_Dist, IATA_Code, Commuter, Wingspan, Dist_Btw_Gears_Center, Seating, Length, Height, Landing_Gear, V2, Approach_Speed}
            rowAircraftRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAircraftRow)
            Return rowAircraftRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As AircraftRow
            Return CType(Me.Rows.Find(New Object() {ID}),AircraftRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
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
            Me.columnID = MyBase.Columns("ID")
            Me.columnAircraft_name = MyBase.Columns("Aircraft_name")
            Me.columnICAO_Code = MyBase.Columns("ICAO_Code")
            Me.columnManufacturer = MyBase.Columns("Manufacturer")
            Me.columnType_code = MyBase.Columns("Type_code")
            Me.columnMTOW = MyBase.Columns("MTOW")
            Me.columnTake_Off_Dist = MyBase.Columns("Take_Off_Dist")
            Me.columnLanding_Dist = MyBase.Columns("Landing_Dist")
            Me.columnIATA_Code = MyBase.Columns("IATA_Code")
            Me.columnCommuter = MyBase.Columns("Commuter")
            Me.columnWingspan = MyBase.Columns("Wingspan")
            Me.columnDist_Btw_Gears_Center = MyBase.Columns("Dist_Btw_Gears_Center")
            Me.columnSeating = MyBase.Columns("Seating")
            Me.columnLength = MyBase.Columns("Length")
            Me.columnHeight = MyBase.Columns("Height")
            Me.columnLanding_Gear = MyBase.Columns("Landing_Gear")
            Me.columnV2 = MyBase.Columns("V2")
            Me.columnApproach_Speed = MyBase.Columns("Approach_Speed")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnAircraft_name = New Global.System.Data.DataColumn("Aircraft_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAircraft_name)
            Me.columnICAO_Code = New Global.System.Data.DataColumn("ICAO_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICAO_Code)
            Me.columnManufacturer = New Global.System.Data.DataColumn("Manufacturer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManufacturer)
            Me.columnType_code = New Global.System.Data.DataColumn("Type_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType_code)
            Me.columnMTOW = New Global.System.Data.DataColumn("MTOW", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMTOW)
            Me.columnTake_Off_Dist = New Global.System.Data.DataColumn("Take_Off_Dist", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTake_Off_Dist)
            Me.columnLanding_Dist = New Global.System.Data.DataColumn("Landing_Dist", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLanding_Dist)
            Me.columnIATA_Code = New Global.System.Data.DataColumn("IATA_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIATA_Code)
            Me.columnCommuter = New Global.System.Data.DataColumn("Commuter", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommuter)
            Me.columnWingspan = New Global.System.Data.DataColumn("Wingspan", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWingspan)
            Me.columnDist_Btw_Gears_Center = New Global.System.Data.DataColumn("Dist_Btw_Gears_Center", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDist_Btw_Gears_Center)
            Me.columnSeating = New Global.System.Data.DataColumn("Seating", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeating)
            Me.columnLength = New Global.System.Data.DataColumn("Length", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLength)
            Me.columnHeight = New Global.System.Data.DataColumn("Height", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeight)
            Me.columnLanding_Gear = New Global.System.Data.DataColumn("Landing_Gear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLanding_Gear)
            Me.columnV2 = New Global.System.Data.DataColumn("V2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV2)
            Me.columnApproach_Speed = New Global.System.Data.DataColumn("Approach_Speed", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApproach_Speed)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            ' Jet numbers an empty table's first row 1, so a new row's ID matches the one the database gives it (edits find the row).
            Me.columnID.AutoIncrementSeed = 1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnAircraft_name.MaxLength = 255
            Me.columnICAO_Code.MaxLength = 255
            Me.columnManufacturer.MaxLength = 255
            Me.columnType_code.MaxLength = 255
            Me.columnIATA_Code.MaxLength = 255
            Me.columnLanding_Gear.MaxLength = 255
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
            attribute2.FixedValue = "AircraftDataTable"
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
    Public Class Location_Probability_Model_ParametersDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIncident As Global.System.Data.DataColumn
        
        Private columnx_a_Raw As Global.System.Data.DataColumn
        
        Private columnx_b_Raw As Global.System.Data.DataColumn
        
        Private columny_a_Raw As Global.System.Data.DataColumn
        
        Private columny_b_Raw As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Location_Probability_Model_Parameters"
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
        Public ReadOnly Property x_a_RawColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnx_a_Raw
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property x_b_RawColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnx_b_Raw
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property y_a_RawColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columny_a_Raw
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property y_b_RawColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columny_b_Raw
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Location_Probability_Model_ParametersRow
            Get
                Return CType(Me.Rows(index),Location_Probability_Model_ParametersRow)
            End Get
        End Property
        
        Public Event Location_Probability_Model_ParametersRowChanging As Location_Probability_Model_ParametersRowChangeEventHandler
        
        Public Event Location_Probability_Model_ParametersRowChanged As Location_Probability_Model_ParametersRowChangeEventHandler
        
        Public Event Location_Probability_Model_ParametersRowDeleting As Location_Probability_Model_ParametersRowChangeEventHandler
        
        Public Event Location_Probability_Model_ParametersRowDeleted As Location_Probability_Model_ParametersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLocation_Probability_Model_ParametersRow(ByVal row As Location_Probability_Model_ParametersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLocation_Probability_Model_ParametersRow( _
                    ByVal Incident As String,  _
                    ByVal x_a_Raw As Double,  _
                    ByVal x_b_Raw As Double,  _
                    ByVal y_a_Raw As Double,  _
                    ByVal y_b_Raw As Double) As Location_Probability_Model_ParametersRow
            Dim rowLocation_Probability_Model_ParametersRow As Location_Probability_Model_ParametersRow = CType(Me.NewRow,Location_Probability_Model_ParametersRow)
            Dim columnValuesArray() As Object = New Object() {Incident, x_a_Raw, x_b_Raw, y_a_Raw, y_b_Raw}
            rowLocation_Probability_Model_ParametersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLocation_Probability_Model_ParametersRow)
            Return rowLocation_Probability_Model_ParametersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Overloads Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Location_Probability_Model_ParametersDataTable = CType(MyBase.Clone,Location_Probability_Model_ParametersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Location_Probability_Model_ParametersDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIncident = MyBase.Columns("Incident")
            Me.columnx_a_Raw = MyBase.Columns("x_a_Raw")
            Me.columnx_b_Raw = MyBase.Columns("x_b_Raw")
            Me.columny_a_Raw = MyBase.Columns("y_a_Raw")
            Me.columny_b_Raw = MyBase.Columns("y_b_Raw")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIncident = New Global.System.Data.DataColumn("Incident", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncident)
            Me.columnx_a_Raw = New Global.System.Data.DataColumn("x_a_Raw", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnx_a_Raw)
            Me.columnx_b_Raw = New Global.System.Data.DataColumn("x_b_Raw", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnx_b_Raw)
            Me.columny_a_Raw = New Global.System.Data.DataColumn("y_a_Raw", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columny_a_Raw)
            Me.columny_b_Raw = New Global.System.Data.DataColumn("y_b_Raw", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columny_b_Raw)
            Me.columnIncident.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLocation_Probability_Model_ParametersRow() As Location_Probability_Model_ParametersRow
            Return CType(Me.NewRow,Location_Probability_Model_ParametersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Location_Probability_Model_ParametersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Location_Probability_Model_ParametersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Location_Probability_Model_ParametersRowChanged(Me, New Location_Probability_Model_ParametersRowChangeEvent(CType(e.Row,Location_Probability_Model_ParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Location_Probability_Model_ParametersRowChanging(Me, New Location_Probability_Model_ParametersRowChangeEvent(CType(e.Row,Location_Probability_Model_ParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Location_Probability_Model_ParametersRowDeleted(Me, New Location_Probability_Model_ParametersRowChangeEvent(CType(e.Row,Location_Probability_Model_ParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Location_Probability_Model_ParametersRowDeleting(Me, New Location_Probability_Model_ParametersRowChangeEvent(CType(e.Row,Location_Probability_Model_ParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLocation_Probability_Model_ParametersRow(ByVal row As Location_Probability_Model_ParametersRow)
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
            attribute2.FixedValue = "Location_Probability_Model_ParametersDataTable"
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
    
End Class
