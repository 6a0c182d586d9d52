Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RWY_ProbResultsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnProject_ID = New Global.System.Data.DataColumn("Project ID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject_ID)
            Me.columnRWY_ID = New Global.System.Data.DataColumn("RWY_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRWY_ID)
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
            Me.columnLDOR_CIAP = New Global.System.Data.DataColumn("LDOR_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_CIAP)
            Me.columnTOOR_CIAP = New Global.System.Data.DataColumn("TOOR_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_CIAP)
            Me.columnLDVO_CIAP = New Global.System.Data.DataColumn("LDVO_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_CIAP)
            Me.columnTOVO_CIAP = New Global.System.Data.DataColumn("TOVO_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_CIAP)
            Me.columnLDOR_CIAP_risk = New Global.System.Data.DataColumn("LDOR_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_CIAP_risk)
            Me.columnTOOR_CIAP_risk = New Global.System.Data.DataColumn("TOOR_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_CIAP_risk)
            Me.columnLDVO_CIAP_risk = New Global.System.Data.DataColumn("LDVO_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_CIAP_risk)
            Me.columnTOVO_CIAP_risk = New Global.System.Data.DataColumn("TOVO_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_CIAP_risk)
            Me.columnLDOR_OATLS = New Global.System.Data.DataColumn("LDOR_OATLS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_OATLS)
            Me.columnLDUS_OATLS = New Global.System.Data.DataColumn("LDUS_OATLS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_OATLS)
            Me.columnTOOR_OATLS = New Global.System.Data.DataColumn("TOOR_OATLS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_OATLS)
            Me.columnLDVO_OATLS = New Global.System.Data.DataColumn("LDVO_OATLS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_OATLS)
            Me.columnTOVO_OATLS = New Global.System.Data.DataColumn("TOVO_OATLS", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_OATLS)
            Me.columnLDOR_OATLS_risk = New Global.System.Data.DataColumn("LDOR_OATLS_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_OATLS_risk)
            Me.columnLDUS_OATLS_risk = New Global.System.Data.DataColumn("LDUS_OATLS_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_OATLS_risk)
            Me.columnTOOR_OATLS_risk = New Global.System.Data.DataColumn("TOOR_OATLS_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_OATLS_risk)
            Me.columnLDVO_OATLS_risk = New Global.System.Data.DataColumn("LDVO_OATLS_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_OATLS_risk)
            Me.columnTOVO_OATLS_risk = New Global.System.Data.DataColumn("TOVO_OATLS_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_OATLS_risk)
            Me.columnLDOR_CITLS = New Global.System.Data.DataColumn("LDOR_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_CITLS)
            Me.columnTOOR_CITLS = New Global.System.Data.DataColumn("TOOR_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_CITLS)
            Me.columnLDVO_CITLS = New Global.System.Data.DataColumn("LDVO_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_CITLS)
            Me.columnTOVO_CITLS = New Global.System.Data.DataColumn("TOVO_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_CITLS)
            Me.columnLDOR_CITLS_risk = New Global.System.Data.DataColumn("LDOR_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDOR_CITLS_risk)
            Me.columnTOOR_CITLS_risk = New Global.System.Data.DataColumn("TOOR_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOR_CITLS_risk)
            Me.columnLDVO_CITLS_risk = New Global.System.Data.DataColumn("LDVO_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDVO_CITLS_risk)
            Me.columnTOVO_CITLS_risk = New Global.System.Data.DataColumn("TOVO_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOVO_CITLS_risk)
            Me.columnLDUS_CIAP = New Global.System.Data.DataColumn("LDUS_CIAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_CIAP)
            Me.columnLDUS_CIAP_risk = New Global.System.Data.DataColumn("LDUS_CIAP_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_CIAP_risk)
            Me.columnLDUS_CITLS = New Global.System.Data.DataColumn("LDUS_CITLS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_CITLS)
            Me.columnLDUS_CITLS_risk = New Global.System.Data.DataColumn("LDUS_CITLS_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLDUS_CITLS_risk)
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
            Me.columnTotal_prob_end = New Global.System.Data.DataColumn("Total_prob_end", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_prob_end)
            Me.columnTotal_prob_side = New Global.System.Data.DataColumn("Total_prob_side", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_prob_side)
            Me.columnTotal_prob_end_risk = New Global.System.Data.DataColumn("Total_prob_end_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_prob_end_risk)
            Me.columnTotal_prob_side_risk = New Global.System.Data.DataColumn("Total_prob_side_risk", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_prob_side_risk)
            Me.columnTotal_CIAP_end = New Global.System.Data.DataColumn("Total_CIAP_end", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CIAP_end)
            Me.columnTotal_CIAP_side = New Global.System.Data.DataColumn("Total_CIAP_side", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CIAP_side)
            Me.columnTotal_CIAP_end_risk = New Global.System.Data.DataColumn("Total_CIAP_end_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CIAP_end_risk)
            Me.columnTotal_CIAP_side_risk = New Global.System.Data.DataColumn("Total_CIAP_side_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CIAP_side_risk)
            Me.columnTotal_OATLS_end = New Global.System.Data.DataColumn("Total_OATLS_end", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_OATLS_end)
            Me.columnTotal_OATLS_side = New Global.System.Data.DataColumn("Total_OATLS_side", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_OATLS_side)
            Me.columnTotal_OATLS_end_risk = New Global.System.Data.DataColumn("Total_OATLS_end_risk", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_OATLS_end_risk)
            Me.columnTotal_OATLS_side_risk = New Global.System.Data.DataColumn("Total_OATLS_side_risk", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_OATLS_side_risk)
            Me.columnTotal_CITLS_end = New Global.System.Data.DataColumn("Total_CITLS_end", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CITLS_end)
            Me.columnTotal_CITLS_side = New Global.System.Data.DataColumn("Total_CITLS_side", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CITLS_side)
            Me.columnTotal_CITLS_end_risk = New Global.System.Data.DataColumn("Total_CITLS_end_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CITLS_end_risk)
            Me.columnTotal_CITLS_side_risk = New Global.System.Data.DataColumn("Total_CITLS_side_risk", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_CITLS_side_risk)
            Me.columnTotal_NOD_end = New Global.System.Data.DataColumn("Total_NOD_end", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_NOD_end)
            Me.columnTotal_NOD_side = New Global.System.Data.DataColumn("Total_NOD_side", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_NOD_side)
            Me.columnRWY_ID.MaxLength = 3
            Me.columnLDOR_CIAP.MaxLength = 255
            Me.columnTOOR_CIAP.MaxLength = 255
            Me.columnLDVO_CIAP.MaxLength = 255
            Me.columnTOVO_CIAP.MaxLength = 255
            Me.columnLDOR_CIAP_risk.MaxLength = 255
            Me.columnTOOR_CIAP_risk.MaxLength = 255
            Me.columnLDVO_CIAP_risk.MaxLength = 255
            Me.columnTOVO_CIAP_risk.MaxLength = 255
            Me.columnLDOR_CITLS.MaxLength = 255
            Me.columnTOOR_CITLS.MaxLength = 255
            Me.columnLDVO_CITLS.MaxLength = 255
            Me.columnTOVO_CITLS.MaxLength = 255
            Me.columnLDOR_CITLS_risk.MaxLength = 255
            Me.columnTOOR_CITLS_risk.MaxLength = 255
            Me.columnLDVO_CITLS_risk.MaxLength = 255
            Me.columnTOVO_CITLS_risk.MaxLength = 255
            Me.columnLDUS_CIAP.MaxLength = 255
            Me.columnLDUS_CIAP_risk.MaxLength = 255
            Me.columnLDUS_CITLS.MaxLength = 255
            Me.columnLDUS_CITLS_risk.MaxLength = 255
            Me.columnTotal_CIAP_end.MaxLength = 255
            Me.columnTotal_CIAP_side.MaxLength = 255
            Me.columnTotal_CIAP_end_risk.MaxLength = 255
            Me.columnTotal_CIAP_side_risk.MaxLength = 255
            Me.columnTotal_CITLS_end.MaxLength = 255
            Me.columnTotal_CITLS_side.MaxLength = 255
            Me.columnTotal_CITLS_end_risk.MaxLength = 255
            Me.columnTotal_CITLS_side_risk.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewRWY_ProbResultsRow() As RWY_ProbResultsRow
            Return CType(Me.NewRow,RWY_ProbResultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RWY_ProbResultsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RWY_ProbResultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RWY_ProbResultsRowChangedEvent) Is Nothing) Then
                RaiseEvent RWY_ProbResultsRowChanged(Me, New RWY_ProbResultsRowChangeEvent(CType(e.Row,RWY_ProbResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RWY_ProbResultsRowChangingEvent) Is Nothing) Then
                RaiseEvent RWY_ProbResultsRowChanging(Me, New RWY_ProbResultsRowChangeEvent(CType(e.Row,RWY_ProbResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RWY_ProbResultsRowDeletedEvent) Is Nothing) Then
                RaiseEvent RWY_ProbResultsRowDeleted(Me, New RWY_ProbResultsRowChangeEvent(CType(e.Row,RWY_ProbResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RWY_ProbResultsRowDeletingEvent) Is Nothing) Then
                RaiseEvent RWY_ProbResultsRowDeleting(Me, New RWY_ProbResultsRowChangeEvent(CType(e.Row,RWY_ProbResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveRWY_ProbResultsRow(ByVal row As RWY_ProbResultsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
            attribute2.FixedValue = "RWY_ProbResultsDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Airport_ProbResultsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnProject_ID As Global.System.Data.DataColumn
        
        Private columnLDOR_prob As Global.System.Data.DataColumn
        
        Private columnLDUS_prob As Global.System.Data.DataColumn
        
        Private columnTOOR_prob As Global.System.Data.DataColumn
        
        Private columnLDVO_prob As Global.System.Data.DataColumn
        
        Private columnTOVO_prob As Global.System.Data.DataColumn
        
        Private columnTotal_prob As Global.System.Data.DataColumn
        
        Private columnLDOR_prob_risk As Global.System.Data.DataColumn
        
        Private columnLDUS_prob_risk As Global.System.Data.DataColumn
        
        Private columnTOOR_prob_risk As Global.System.Data.DataColumn
        
        Private columnLDVO_prob_risk As Global.System.Data.DataColumn
        
        Private columnTOVO_prob_risk As Global.System.Data.DataColumn
        
        Private columnTotal_prob_risk As Global.System.Data.DataColumn
        
        Private columnLDOR_CIAP As Global.System.Data.DataColumn
        
        Private columnLDUS_CIAP As Global.System.Data.DataColumn
        
        Private columnTOOR_CIAP As Global.System.Data.DataColumn
        
        Private columnLDVO_CIAP As Global.System.Data.DataColumn
        
        Private columnTOVO_CIAP As Global.System.Data.DataColumn
        
        Private columnTotal_CIAP As Global.System.Data.DataColumn
        
        Private columnLDOR_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnLDUS_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnTOOR_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnLDVO_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnTOVO_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnTotal_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnLDOR_OATLS As Global.System.Data.DataColumn
        
        Private columnLDUS_OATLS As Global.System.Data.DataColumn
        
        Private columnTOOR_OATLS As Global.System.Data.DataColumn
        
        Private columnLDVO_OATLS As Global.System.Data.DataColumn
        
        Private columnTOVO_OATLS As Global.System.Data.DataColumn
        
        Private columnTotal_OATLS As Global.System.Data.DataColumn
        
        Private columnLDOR_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnLDUS_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnTOOR_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnLDVO_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnTOVO_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnTotal_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnLDOR_CITLS As Global.System.Data.DataColumn
        
        Private columnLDUS_CITLS As Global.System.Data.DataColumn
        
        Private columnTOOR_CITLS As Global.System.Data.DataColumn
        
        Private columnLDVO_CITLS As Global.System.Data.DataColumn
        
        Private columnTOVO_CITLS As Global.System.Data.DataColumn
        
        Private columnTotal_CITLS As Global.System.Data.DataColumn
        
        Private columnLDOR_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnLDUS_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnTOOR_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnLDVO_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnTOVO_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnTotal_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnLDOR_NOD As Global.System.Data.DataColumn
        
        Private columnLDUS_NOD As Global.System.Data.DataColumn
        
        Private columnTOOR_NOD As Global.System.Data.DataColumn
        
        Private columnLDVO_NOD As Global.System.Data.DataColumn
        
        Private columnTOVO_NOD As Global.System.Data.DataColumn
        
        Private columnTotal_NOD As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Airport_ProbResults"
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
        Public ReadOnly Property LDOR_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_prob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_prob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_prob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_prob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_prob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_prob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_prob_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_prob_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_prob_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_prob_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_prob_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_prob_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_CIAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_CIAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_CIAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_CIAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_CIAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CIAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_CIAP_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_CIAP_risk
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event Airport_ProbResultsRowChanging As Airport_ProbResultsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event Airport_ProbResultsRowChanged As Airport_ProbResultsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event Airport_ProbResultsRowDeleting As Airport_ProbResultsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event Airport_ProbResultsRowDeleted As Airport_ProbResultsRowChangeEventHandler
        
    End Class
    
End Class
