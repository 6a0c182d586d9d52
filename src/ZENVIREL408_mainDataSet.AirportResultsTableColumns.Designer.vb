Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Airport_ProbResultsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOOR_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_CIAP_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDVO_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_CIAP_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOVO_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_CIAP_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property Total_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CIAP_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDOR_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDUS_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOOR_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDVO_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOVO_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property Total_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDOR_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDUS_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOOR_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDVO_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOVO_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property Total_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDOR_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDUS_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOOR_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDVO_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOVO_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property Total_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDOR_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDUS_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOOR_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDVO_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOVO_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property Total_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDOR_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDUS_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOOR_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property LDVO_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property TOVO_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public ReadOnly Property Total_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         ),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Airport_ProbResultsRow
            Get
                Return CType(Me.Rows(index),Airport_ProbResultsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public Overloads Sub AddAirport_ProbResultsRow(ByVal row As Airport_ProbResultsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public Overloads Function AddAirport_ProbResultsRow( _
                    ByVal Project_ID As Short,  _
                    ByVal LDOR_prob As Double,  _
                    ByVal LDUS_prob As Double,  _
                    ByVal TOOR_prob As Double,  _
                    ByVal LDVO_prob As Double,  _
                    ByVal TOVO_prob As Double,  _
                    ByVal Total_prob As Double,  _
                    ByVal LDOR_prob_risk As Double,  _
                    ByVal LDUS_prob_risk As Double,  _
                    ByVal TOOR_prob_risk As Double,  _
                    ByVal LDVO_prob_risk As Double,  _
                    ByVal TOVO_prob_risk As Double,  _
                    ByVal Total_prob_risk As Double,  _
                    ByVal LDOR_CIAP As String,  _
                    ByVal LDUS_CIAP As String,  _
                    ByVal TOOR_CIAP As String,  _
                    ByVal LDVO_CIAP As String,  _
                    ByVal TOVO_CIAP As String,  _
                    ByVal Total_CIAP As String,  _
                    ByVal LDOR_CIAP_risk As String,  _
                    ByVal LDUS_CIAP_risk As String,  _
                    ByVal TOOR_CIAP_risk As String,  _
                    ByVal LDVO_CIAP_risk As String,  _
                    ByVal TOVO_CIAP_risk As String,  _
                    ByVal Total_CIAP_risk As String,  _
                    ByVal LDOR_OATLS As Single,  _
                    ByVal LDUS_OATLS As Single,  _
                    ByVal TOOR_OATLS As Single,  _
                    ByVal LDVO_OATLS As Single,  _
                    ByVal TOVO_OATLS As Single,  _
                    ByVal Total_OATLS As Single,  _
                    ByVal LDOR_OATLS_risk As Single,  _
                    ByVal LDUS_OATLS_risk As Single,  _
                    ByVal TOOR_OATLS_risk As Single,  _
                    ByVal LDVO_OATLS_risk As Single,  _
                    ByVal TOVO_OATLS_risk As Single,  _
                    ByVal Total_OATLS_risk As Single,  _
                    ByVal LDOR_CITLS As String,  _
                    ByVal LDUS_CITLS As String,  _
                    ByVal TOOR_CITLS As String,  _
                    ByVal LDVO_CITLS As String,  _
                    ByVal TOVO_CITLS As String,  _
                    ByVal Total_CITLS As String,  _
                    ByVal LDOR_CITLS_risk As String,  _
                    ByVal LDUS_CITLS_risk As String,  _
                    ByVal TOOR_CITLS_risk As String,  _
                    ByVal LDVO_CITLS_risk As String,  _
                    ByVal TOVO_CITLS_risk As String,  _
                    ByVal Total_CITLS_risk As String,  _
                    ByVal LDOR_NOD As Integer,  _
                    ByVal LDUS_NOD As Integer,  _
                    ByVal TOOR_NOD As Integer,  _
                    ByVal LDVO_NOD As Integer,  _
                    ByVal TOVO_NOD As Integer,  _
                    ByVal Total_NOD As Integer) As Airport_ProbResultsRow
            Dim rowAirport_ProbResultsRow As Airport_ProbResultsRow = CType(Me.NewRow,Airport_ProbResultsRow)
            Dim columnValuesArray() As Object = New Object() {Project_ID, LDOR_prob, LDUS_prob, TOOR_prob, LDVO_prob, TOVO_prob, Total_prob, LDOR_prob_risk, LDUS_prob_risk, TOOR_prob_risk, LDVO_prob_risk, TOVO_prob_risk, Total_prob_risk, LDOR_CIAP, LDUS_CIAP, TOOR_CIAP, LDVO_CIAP, TOVO_CIAP, Total_CIAP, LDOR_CIAP_risk, LDUS_CIAP_risk, TOOR_CIAP_risk, LDVO_CIAP_risk, TOVO_CIAP_risk, Total_CIAP_risk, LDOR_OATLS, LDUS_OATLS, TOOR_OATLS, LDVO_OATLS, TOVO_OATLS, Total_OATLS, LDOR_OATLS_risk, LDUS_OATLS_risk, TOOR_OATLS_risk, LDVO_OATLS_risk, TOVO_OATLS_risk, Total_OATLS_risk, LDOR_CITLS, LDUS_CITLS, TOOR_CITLS, LDVO_CITLS, TOVO_CITLS, Total_CITLS, LDOR_CITLS_risk, LDUS_CITLS_risk, TOOR_CITLS_risk, LDVO_CITLS_risk, TOVO_CITLS_risk, Total_CITLS_risk, LDOR_NOD, LDUS_NOD, TOOR_NOD, LDVO_NOD, TOVO_NOD, Total_NOD}
            rowAirport_ProbResultsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAirport_ProbResultsRow)
            Return rowAirport_ProbResultsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Airport_ProbResultsDataTable = CType(MyBase.Clone,Airport_ProbResultsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Airport_ProbResultsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(  _
         )>  _
        Friend Sub InitVars()
            Me.columnProject_ID = MyBase.Columns("Project ID")
            Me.columnLDOR_prob = MyBase.Columns("LDOR_prob")
            Me.columnLDUS_prob = MyBase.Columns("LDUS_prob")
            Me.columnTOOR_prob = MyBase.Columns("TOOR_prob")
            Me.columnLDVO_prob = MyBase.Columns("LDVO_prob")
            Me.columnTOVO_prob = MyBase.Columns("TOVO_prob")
            Me.columnTotal_prob = MyBase.Columns("Total_prob")
            Me.columnLDOR_prob_risk = MyBase.Columns("LDOR_prob_risk")
            Me.columnLDUS_prob_risk = MyBase.Columns("LDUS_prob_risk")
            Me.columnTOOR_prob_risk = MyBase.Columns("TOOR_prob_risk")
            Me.columnLDVO_prob_risk = MyBase.Columns("LDVO_prob_risk")
            Me.columnTOVO_prob_risk = MyBase.Columns("TOVO_prob_risk")
            Me.columnTotal_prob_risk = MyBase.Columns("Total_prob_risk")
            Me.columnLDOR_CIAP = MyBase.Columns("LDOR_CIAP")
            Me.columnLDUS_CIAP = MyBase.Columns("LDUS_CIAP")
            Me.columnTOOR_CIAP = MyBase.Columns("TOOR_CIAP")
            Me.columnLDVO_CIAP = MyBase.Columns("LDVO_CIAP")
            Me.columnTOVO_CIAP = MyBase.Columns("TOVO_CIAP")
            Me.columnTotal_CIAP = MyBase.Columns("Total_CIAP")
            Me.columnLDOR_CIAP_risk = MyBase.Columns("LDOR_CIAP_risk")
            Me.columnLDUS_CIAP_risk = MyBase.Columns("LDUS_CIAP_risk")
            Me.columnTOOR_CIAP_risk = MyBase.Columns("TOOR_CIAP_risk")
            Me.columnLDVO_CIAP_risk = MyBase.Columns("LDVO_CIAP_risk")
            Me.columnTOVO_CIAP_risk = MyBase.Columns("TOVO_CIAP_risk")
            Me.columnTotal_CIAP_risk = MyBase.Columns("Total_CIAP_risk")
            Me.columnLDOR_OATLS = MyBase.Columns("LDOR_OATLS")
            Me.columnLDUS_OATLS = MyBase.Columns("LDUS_OATLS")
            Me.columnTOOR_OATLS = MyBase.Columns("TOOR_OATLS")
            Me.columnLDVO_OATLS = MyBase.Columns("LDVO_OATLS")
            Me.columnTOVO_OATLS = MyBase.Columns("TOVO_OATLS")
            Me.columnTotal_OATLS = MyBase.Columns("Total_OATLS")
            Me.columnLDOR_OATLS_risk = MyBase.Columns("LDOR_OATLS_risk")
            Me.columnLDUS_OATLS_risk = MyBase.Columns("LDUS_OATLS_risk")
            Me.columnTOOR_OATLS_risk = MyBase.Columns("TOOR_OATLS_risk")
            Me.columnLDVO_OATLS_risk = MyBase.Columns("LDVO_OATLS_risk")
            Me.columnTOVO_OATLS_risk = MyBase.Columns("TOVO_OATLS_risk")
            Me.columnTotal_OATLS_risk = MyBase.Columns("Total_OATLS_risk")
            Me.columnLDOR_CITLS = MyBase.Columns("LDOR_CITLS")
            Me.columnLDUS_CITLS = MyBase.Columns("LDUS_CITLS")
            Me.columnTOOR_CITLS = MyBase.Columns("TOOR_CITLS")
            Me.columnLDVO_CITLS = MyBase.Columns("LDVO_CITLS")
            Me.columnTOVO_CITLS = MyBase.Columns("TOVO_CITLS")
            Me.columnTotal_CITLS = MyBase.Columns("Total_CITLS")
            Me.columnLDOR_CITLS_risk = MyBase.Columns("LDOR_CITLS_risk")
            Me.columnLDUS_CITLS_risk = MyBase.Columns("LDUS_CITLS_risk")
            Me.columnTOOR_CITLS_risk = MyBase.Columns("TOOR_CITLS_risk")
            Me.columnLDVO_CITLS_risk = MyBase.Columns("LDVO_CITLS_risk")
            Me.columnTOVO_CITLS_risk = MyBase.Columns("TOVO_CITLS_risk")
            Me.columnTotal_CITLS_risk = MyBase.Columns("Total_CITLS_risk")
            Me.columnLDOR_NOD = MyBase.Columns("LDOR_NOD")
            Me.columnLDUS_NOD = MyBase.Columns("LDUS_NOD")
            Me.columnTOOR_NOD = MyBase.Columns("TOOR_NOD")
            Me.columnLDVO_NOD = MyBase.Columns("LDVO_NOD")
            Me.columnTOVO_NOD = MyBase.Columns("TOVO_NOD")
            Me.columnTotal_NOD = MyBase.Columns("Total_NOD")
        End Sub
        
    End Class
    
End Class
