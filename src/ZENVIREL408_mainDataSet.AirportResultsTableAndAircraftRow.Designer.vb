Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Airport_ProbResultsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnProject_ID = New Global.System.Data.DataColumn("Project ID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_ID)
            Me.columnLDOR_prob = New Global.System.Data.DataColumn("LDOR_prob", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_prob)
            Me.columnLDUS_prob = New Global.System.Data.DataColumn("LDUS_prob", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_prob)
            Me.columnTOOR_prob = New Global.System.Data.DataColumn("TOOR_prob", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_prob)
            Me.columnLDVO_prob = New Global.System.Data.DataColumn("LDVO_prob", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_prob)
            Me.columnTOVO_prob = New Global.System.Data.DataColumn("TOVO_prob", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_prob)
            Me.columnTotal_prob = New Global.System.Data.DataColumn("Total_prob", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_prob)
            Me.columnLDOR_prob_risk = New Global.System.Data.DataColumn("LDOR_prob_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_prob_risk)
            Me.columnLDUS_prob_risk = New Global.System.Data.DataColumn("LDUS_prob_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_prob_risk)
            Me.columnTOOR_prob_risk = New Global.System.Data.DataColumn("TOOR_prob_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_prob_risk)
            Me.columnLDVO_prob_risk = New Global.System.Data.DataColumn("LDVO_prob_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_prob_risk)
            Me.columnTOVO_prob_risk = New Global.System.Data.DataColumn("TOVO_prob_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_prob_risk)
            Me.columnTotal_prob_risk = New Global.System.Data.DataColumn("Total_prob_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_prob_risk)
            Me.columnLDOR_CIAP = New Global.System.Data.DataColumn("LDOR_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_CIAP)
            Me.columnLDUS_CIAP = New Global.System.Data.DataColumn("LDUS_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_CIAP)
            Me.columnTOOR_CIAP = New Global.System.Data.DataColumn("TOOR_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_CIAP)
            Me.columnLDVO_CIAP = New Global.System.Data.DataColumn("LDVO_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_CIAP)
            Me.columnTOVO_CIAP = New Global.System.Data.DataColumn("TOVO_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_CIAP)
            Me.columnTotal_CIAP = New Global.System.Data.DataColumn("Total_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CIAP)
            Me.columnLDOR_CIAP_risk = New Global.System.Data.DataColumn("LDOR_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_CIAP_risk)
            Me.columnLDUS_CIAP_risk = New Global.System.Data.DataColumn("LDUS_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_CIAP_risk)
            Me.columnTOOR_CIAP_risk = New Global.System.Data.DataColumn("TOOR_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_CIAP_risk)
            Me.columnLDVO_CIAP_risk = New Global.System.Data.DataColumn("LDVO_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_CIAP_risk)
            Me.columnTOVO_CIAP_risk = New Global.System.Data.DataColumn("TOVO_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_CIAP_risk)
            Me.columnTotal_CIAP_risk = New Global.System.Data.DataColumn("Total_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CIAP_risk)
            Me.columnLDOR_OATLS = New Global.System.Data.DataColumn("LDOR_OATLS", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_OATLS)
            Me.columnLDUS_OATLS = New Global.System.Data.DataColumn("LDUS_OATLS", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_OATLS)
            Me.columnTOOR_OATLS = New Global.System.Data.DataColumn("TOOR_OATLS", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_OATLS)
            Me.columnLDVO_OATLS = New Global.System.Data.DataColumn("LDVO_OATLS", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_OATLS)
            Me.columnTOVO_OATLS = New Global.System.Data.DataColumn("TOVO_OATLS", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_OATLS)
            Me.columnTotal_OATLS = New Global.System.Data.DataColumn("Total_OATLS", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_OATLS)
            Me.columnLDOR_OATLS_risk = New Global.System.Data.DataColumn("LDOR_OATLS_risk", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_OATLS_risk)
            Me.columnLDUS_OATLS_risk = New Global.System.Data.DataColumn("LDUS_OATLS_risk", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_OATLS_risk)
            Me.columnTOOR_OATLS_risk = New Global.System.Data.DataColumn("TOOR_OATLS_risk", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_OATLS_risk)
            Me.columnLDVO_OATLS_risk = New Global.System.Data.DataColumn("LDVO_OATLS_risk", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_OATLS_risk)
            Me.columnTOVO_OATLS_risk = New Global.System.Data.DataColumn("TOVO_OATLS_risk", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_OATLS_risk)
            Me.columnTotal_OATLS_risk = New Global.System.Data.DataColumn("Total_OATLS_risk", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_OATLS_risk)
            Me.columnLDOR_CITLS = New Global.System.Data.DataColumn("LDOR_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_CITLS)
            Me.columnLDUS_CITLS = New Global.System.Data.DataColumn("LDUS_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_CITLS)
            Me.columnTOOR_CITLS = New Global.System.Data.DataColumn("TOOR_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_CITLS)
            Me.columnLDVO_CITLS = New Global.System.Data.DataColumn("LDVO_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_CITLS)
            Me.columnTOVO_CITLS = New Global.System.Data.DataColumn("TOVO_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_CITLS)
            Me.columnTotal_CITLS = New Global.System.Data.DataColumn("Total_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CITLS)
            Me.columnLDOR_CITLS_risk = New Global.System.Data.DataColumn("LDOR_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_CITLS_risk)
            Me.columnLDUS_CITLS_risk = New Global.System.Data.DataColumn("LDUS_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_CITLS_risk)
            Me.columnTOOR_CITLS_risk = New Global.System.Data.DataColumn("TOOR_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_CITLS_risk)
            Me.columnLDVO_CITLS_risk = New Global.System.Data.DataColumn("LDVO_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_CITLS_risk)
            Me.columnTOVO_CITLS_risk = New Global.System.Data.DataColumn("TOVO_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_CITLS_risk)
            Me.columnTotal_CITLS_risk = New Global.System.Data.DataColumn("Total_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CITLS_risk)
            Me.columnLDOR_NOD = New Global.System.Data.DataColumn("LDOR_NOD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_NOD)
            Me.columnLDUS_NOD = New Global.System.Data.DataColumn("LDUS_NOD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_NOD)
            Me.columnTOOR_NOD = New Global.System.Data.DataColumn("TOOR_NOD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_NOD)
            Me.columnLDVO_NOD = New Global.System.Data.DataColumn("LDVO_NOD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_NOD)
            Me.columnTOVO_NOD = New Global.System.Data.DataColumn("TOVO_NOD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_NOD)
            Me.columnTotal_NOD = New Global.System.Data.DataColumn("Total_NOD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_NOD)
            Me.columnLDOR_CIAP.MaxLength = 255
            Me.columnLDUS_CIAP.MaxLength = 255
            Me.columnTOOR_CIAP.MaxLength = 255
            Me.columnLDVO_CIAP.MaxLength = 255
            Me.columnTOVO_CIAP.MaxLength = 255
            Me.columnTotal_CIAP.MaxLength = 255
            Me.columnLDOR_CIAP_risk.MaxLength = 255
            Me.columnLDUS_CIAP_risk.MaxLength = 255
            Me.columnTOOR_CIAP_risk.MaxLength = 255
            Me.columnLDVO_CIAP_risk.MaxLength = 255
            Me.columnTOVO_CIAP_risk.MaxLength = 255
            Me.columnTotal_CIAP_risk.MaxLength = 255
            Me.columnLDOR_CITLS.MaxLength = 255
            Me.columnLDUS_CITLS.MaxLength = 255
            Me.columnTOOR_CITLS.MaxLength = 255
            Me.columnLDVO_CITLS.MaxLength = 255
            Me.columnTOVO_CITLS.MaxLength = 255
            Me.columnTotal_CITLS.MaxLength = 255
            Me.columnLDOR_CITLS_risk.MaxLength = 255
            Me.columnLDUS_CITLS_risk.MaxLength = 255
            Me.columnTOOR_CITLS_risk.MaxLength = 255
            Me.columnLDVO_CITLS_risk.MaxLength = 255
            Me.columnTOVO_CITLS_risk.MaxLength = 255
            Me.columnTotal_CITLS_risk.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAirport_ProbResultsRow() As Airport_ProbResultsRow
            Return CType(Me.NewRow,Airport_ProbResultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Airport_ProbResultsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Airport_ProbResultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Airport_ProbResultsRowChangedEvent) Is Nothing) Then
                RaiseEvent Airport_ProbResultsRowChanged(Me, New Airport_ProbResultsRowChangeEvent(CType(e.Row,Airport_ProbResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Airport_ProbResultsRowChangingEvent) Is Nothing) Then
                RaiseEvent Airport_ProbResultsRowChanging(Me, New Airport_ProbResultsRowChangeEvent(CType(e.Row,Airport_ProbResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Airport_ProbResultsRowDeletedEvent) Is Nothing) Then
                RaiseEvent Airport_ProbResultsRowDeleted(Me, New Airport_ProbResultsRowChangeEvent(CType(e.Row,Airport_ProbResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Airport_ProbResultsRowDeletingEvent) Is Nothing) Then
                RaiseEvent Airport_ProbResultsRowDeleting(Me, New Airport_ProbResultsRowChangeEvent(CType(e.Row,Airport_ProbResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAirport_ProbResultsRow(ByVal row As Airport_ProbResultsRow)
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
            attribute2.FixedValue = "Airport_ProbResultsDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AircraftRow
        Inherits Global.System.Data.DataRow
        
        Private tableAircraft As AircraftDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAircraft = CType(Me.Table,AircraftDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableAircraft.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableAircraft.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Aircraft_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.Aircraft_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aircraft_name' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.Aircraft_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ICAO_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.ICAO_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ICAO_Code' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.ICAO_CodeColumn) = value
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
        Public Property Type_code() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.Type_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type_code' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.Type_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MTOW() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.MTOWColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MTOW' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.MTOWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Take_Off_Dist() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.Take_Off_DistColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Take_Off_Dist' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.Take_Off_DistColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Landing_Dist() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.Landing_DistColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Landing_Dist' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.Landing_DistColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IATA_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.IATA_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IATA_Code' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.IATA_CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Commuter() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.CommuterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Commuter' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.CommuterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wingspan() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.WingspanColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wingspan' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.WingspanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dist_Btw_Gears_Center() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.Dist_Btw_Gears_CenterColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dist_Btw_Gears_Center' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.Dist_Btw_Gears_CenterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Seating() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.SeatingColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Seating' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.SeatingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Length() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.LengthColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Length' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.LengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Height() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.HeightColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Height' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.HeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Landing_Gear() As String
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.Landing_GearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Landing_Gear' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.Landing_GearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V2() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.V2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'V2' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.V2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
