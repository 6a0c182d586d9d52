Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RWY_ProbResultsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnProject_ID As Global.System.Data.DataColumn
        
        Private columnRWY_ID As Global.System.Data.DataColumn
        
        Private columnLDOR_prob As Global.System.Data.DataColumn
        
        Private columnLDUS_prob As Global.System.Data.DataColumn
        
        Private columnTOOR_prob As Global.System.Data.DataColumn
        
        Private columnLDVO_prob As Global.System.Data.DataColumn
        
        Private columnTOVO_prob As Global.System.Data.DataColumn
        
        Private columnLDOR_prob_risk As Global.System.Data.DataColumn
        
        Private columnLDUS_prob_risk As Global.System.Data.DataColumn
        
        Private columnTOOR_prob_risk As Global.System.Data.DataColumn
        
        Private columnLDVO_prob_risk As Global.System.Data.DataColumn
        
        Private columnTOVO_prob_risk As Global.System.Data.DataColumn
        
        Private columnLDOR_CIAP As Global.System.Data.DataColumn
        
        Private columnTOOR_CIAP As Global.System.Data.DataColumn
        
        Private columnLDVO_CIAP As Global.System.Data.DataColumn
        
        Private columnTOVO_CIAP As Global.System.Data.DataColumn
        
        Private columnLDOR_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnTOOR_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnLDVO_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnTOVO_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnLDOR_OATLS As Global.System.Data.DataColumn
        
        Private columnLDUS_OATLS As Global.System.Data.DataColumn
        
        Private columnTOOR_OATLS As Global.System.Data.DataColumn
        
        Private columnLDVO_OATLS As Global.System.Data.DataColumn
        
        Private columnTOVO_OATLS As Global.System.Data.DataColumn
        
        Private columnLDOR_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnLDUS_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnTOOR_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnLDVO_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnTOVO_OATLS_risk As Global.System.Data.DataColumn
        
        Private columnLDOR_CITLS As Global.System.Data.DataColumn
        
        Private columnTOOR_CITLS As Global.System.Data.DataColumn
        
        Private columnLDVO_CITLS As Global.System.Data.DataColumn
        
        Private columnTOVO_CITLS As Global.System.Data.DataColumn
        
        Private columnLDOR_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnTOOR_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnLDVO_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnTOVO_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnLDUS_CIAP As Global.System.Data.DataColumn
        
        Private columnLDUS_CIAP_risk As Global.System.Data.DataColumn
        
        Private columnLDUS_CITLS As Global.System.Data.DataColumn
        
        Private columnLDUS_CITLS_risk As Global.System.Data.DataColumn
        
        Private columnLDOR_NOD As Global.System.Data.DataColumn
        
        Private columnLDUS_NOD As Global.System.Data.DataColumn
        
        Private columnTOOR_NOD As Global.System.Data.DataColumn
        
        Private columnLDVO_NOD As Global.System.Data.DataColumn
        
        Private columnTOVO_NOD As Global.System.Data.DataColumn
        
        Private columnTotal_prob_end As Global.System.Data.DataColumn
        
        Private columnTotal_prob_side As Global.System.Data.DataColumn
        
        Private columnTotal_prob_end_risk As Global.System.Data.DataColumn
        
        Private columnTotal_prob_side_risk As Global.System.Data.DataColumn
        
        Private columnTotal_CIAP_end As Global.System.Data.DataColumn
        
        Private columnTotal_CIAP_side As Global.System.Data.DataColumn
        
        Private columnTotal_CIAP_end_risk As Global.System.Data.DataColumn
        
        Private columnTotal_CIAP_side_risk As Global.System.Data.DataColumn
        
        Private columnTotal_OATLS_end As Global.System.Data.DataColumn
        
        Private columnTotal_OATLS_side As Global.System.Data.DataColumn
        
        Private columnTotal_OATLS_end_risk As Global.System.Data.DataColumn
        
        Private columnTotal_OATLS_side_risk As Global.System.Data.DataColumn
        
        Private columnTotal_CITLS_end As Global.System.Data.DataColumn
        
        Private columnTotal_CITLS_side As Global.System.Data.DataColumn
        
        Private columnTotal_CITLS_end_risk As Global.System.Data.DataColumn
        
        Private columnTotal_CITLS_side_risk As Global.System.Data.DataColumn
        
        Private columnTotal_NOD_end As Global.System.Data.DataColumn
        
        Private columnTotal_NOD_side As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_CIAP_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_OATLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_OATLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_OATLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_OATLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_CIAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_CIAP_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_CITLSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_CITLS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_CITLS_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_CITLS_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_NODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_NOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_prob_endColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_prob_end
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_prob_sideColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_prob_side
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_prob_end_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_prob_end_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_prob_side_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_prob_side_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_CIAP_endColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CIAP_end
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_CIAP_sideColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CIAP_side
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_CIAP_end_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CIAP_end_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_CIAP_side_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CIAP_side_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_OATLS_endColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_OATLS_end
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_OATLS_sideColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_OATLS_side
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_OATLS_end_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_OATLS_end_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_OATLS_side_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_OATLS_side_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_CITLS_endColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CITLS_end
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_CITLS_sideColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CITLS_side
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_CITLS_end_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CITLS_end_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_CITLS_side_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_CITLS_side_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_NOD_endColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_NOD_end
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_NOD_sideColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_NOD_side
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As RWY_ProbResultsRow
            Get
                Return CType(Me.Rows(index),RWY_ProbResultsRow)
            End Get
        End Property
        
        Public Event RWY_ProbResultsRowChanging As RWY_ProbResultsRowChangeEventHandler
        
        Public Event RWY_ProbResultsRowChanged As RWY_ProbResultsRowChangeEventHandler
        
        Public Event RWY_ProbResultsRowDeleting As RWY_ProbResultsRowChangeEventHandler
        
        Public Event RWY_ProbResultsRowDeleted As RWY_ProbResultsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRWY_ProbResultsRow(ByVal row As RWY_ProbResultsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRWY_ProbResultsRow( _
                    ByVal Project_ID As Short,  _
                    ByVal RWY_ID As String,  _
                    ByVal LDOR_prob As Double,  _
                    ByVal LDUS_prob As Double,  _
                    ByVal TOOR_prob As Double,  _
                    ByVal LDVO_prob As Double,  _
                    ByVal TOVO_prob As Double,  _
                    ByVal LDOR_prob_risk As Double,  _
                    ByVal LDUS_prob_risk As Double,  _
                    ByVal TOOR_prob_risk As Double,  _
                    ByVal LDVO_prob_risk As Double,  _
                    ByVal TOVO_prob_risk As Double,  _
                    ByVal LDOR_CIAP As String,  _
                    ByVal TOOR_CIAP As String,  _
                    ByVal LDVO_CIAP As String,  _
                    ByVal TOVO_CIAP As String,  _
                    ByVal LDOR_CIAP_risk As String,  _
                    ByVal TOOR_CIAP_risk As String,  _
                    ByVal LDVO_CIAP_risk As String,  _
                    ByVal TOVO_CIAP_risk As String,  _
                    ByVal LDOR_OATLS As Double,  _
                    ByVal LDUS_OATLS As Double,  _
                    ByVal TOOR_OATLS As Double,  _
                    ByVal LDVO_OATLS As Double,  _
                    ByVal TOVO_OATLS As Double,  _
                    ByVal LDOR_OATLS_risk As Double,  _
                    ByVal LDUS_OATLS_risk As Double,  _
                    ByVal TOOR_OATLS_risk As Double,  _
                    ByVal LDVO_OATLS_risk As Double,  _
                    ByVal TOVO_OATLS_risk As Double,  _
                    ByVal LDOR_CITLS As String,  _
                    ByVal TOOR_CITLS As String,  _
                    ByVal LDVO_CITLS As String,  _
                    ByVal TOVO_CITLS As String,  _
                    ByVal LDOR_CITLS_risk As String,  _
                    ByVal TOOR_CITLS_risk As String,  _
                    ByVal LDVO_CITLS_risk As String,  _
                    ByVal TOVO_CITLS_risk As String,  _
                    ByVal LDUS_CIAP As String,  _
                    ByVal LDUS_CIAP_risk As String,  _
                    ByVal LDUS_CITLS As String,  _
                    ByVal LDUS_CITLS_risk As String,  _
                    ByVal LDOR_NOD As Integer,  _
                    ByVal LDUS_NOD As Integer,  _
                    ByVal TOOR_NOD As Integer,  _
                    ByVal LDVO_NOD As Integer,  _
                    ByVal TOVO_NOD As Integer,  _
                    ByVal Total_prob_end As Double,  _
                    ByVal Total_prob_side As Double,  _
                    ByVal Total_prob_end_risk As Double,  _
                    ByVal Total_prob_side_risk As Double,  _
                    ByVal Total_CIAP_end As String,  _
                    ByVal Total_CIAP_side As String,  _
                    ByVal Total_CIAP_end_risk As String,  _
                    ByVal Total_CIAP_side_risk As String,  _
                    ByVal Total_OATLS_end As Single,  _
                    ByVal Total_OATLS_side As Single,  _
                    ByVal Total_OATLS_end_risk As Single,  _
                    ByVal Total_OATLS_side_risk As Single,  _
                    ByVal Total_CITLS_end As String,  _
                    ByVal Total_CITLS_side As String,  _
                    ByVal Total_CITLS_end_risk As String,  _
                    ByVal Total_CITLS_side_risk As String,  _
                    ByVal Total_NOD_end As Integer,  _
                    ByVal Total_NOD_side As Integer) As RWY_ProbResultsRow
            Dim rowRWY_ProbResultsRow As RWY_ProbResultsRow = CType(Me.NewRow,RWY_ProbResultsRow)
            Dim columnValuesArray() As Object = New Object() {Project_ID, RWY_ID, LDOR_prob, LDUS_prob, TOOR_prob, LDVO_prob, TOVO_prob, LDOR_prob_risk, LDUS_prob_risk, TOOR_prob_risk, LDVO_prob_risk, TOVO_prob_risk, LDOR_CIAP, TOOR_CIAP, LDVO_CIAP, TOVO_CIAP, LDOR_CIAP_risk, TOOR_CIAP_risk, LDVO_CIAP_risk, TOVO_CIAP_risk, LDOR_OATLS, LDUS_OATLS, TOOR_OATLS, LDVO_OATLS, TOVO_OATLS, LDOR_OATLS_risk, LDUS_OATLS_risk, TOOR_OATLS_risk, LDVO_OATLS_risk, TOVO_OATLS_risk, LDOR_CITLS, TOOR_CITLS, LDVO_CITLS, TOVO_CITLS, LDOR_CITLS_risk, TOOR_CITLS_risk, LDVO_CITLS_risk, TOVO_CITLS_risk, LDUS_CIAP, LDUS_CIAP_risk, LDUS_CITLS, LDUS_CITLS_risk, LDOR_NOD, LDUS_NOD, TOOR_NOD, LDVO_NOD, TOVO_NOD, Total_prob_end, Total_prob_side, Total_prob_end_risk, Total_prob_side_risk, Total_CIAP_end, Total_CIAP_side, Total_CIAP_end_risk, Total_CIAP_side_risk, Total_OATLS_end, Total_OATLS_side, Total_OATLS_end_risk, Total_OATLS_side_risk, Total_CITLS_end, Total_CITLS_side, Total_CITLS_end_risk, Total_CITLS_side_risk, Total_NOD_end, Total_NOD_side}
            rowRWY_ProbResultsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRWY_ProbResultsRow)
            Return rowRWY_ProbResultsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RWY_ProbResultsDataTable = CType(MyBase.Clone,RWY_ProbResultsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RWY_ProbResultsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProject_ID = MyBase.Columns("Project ID")
            Me.columnRWY_ID = MyBase.Columns("RWY_ID")
            Me.columnLDOR_prob = MyBase.Columns("LDOR_prob")
            Me.columnLDUS_prob = MyBase.Columns("LDUS_prob")
            Me.columnTOOR_prob = MyBase.Columns("TOOR_prob")
            Me.columnLDVO_prob = MyBase.Columns("LDVO_prob")
            Me.columnTOVO_prob = MyBase.Columns("TOVO_prob")
            Me.columnLDOR_prob_risk = MyBase.Columns("LDOR_prob_risk")
            Me.columnLDUS_prob_risk = MyBase.Columns("LDUS_prob_risk")
            Me.columnTOOR_prob_risk = MyBase.Columns("TOOR_prob_risk")
            Me.columnLDVO_prob_risk = MyBase.Columns("LDVO_prob_risk")
            Me.columnTOVO_prob_risk = MyBase.Columns("TOVO_prob_risk")
            Me.columnLDOR_CIAP = MyBase.Columns("LDOR_CIAP")
            Me.columnTOOR_CIAP = MyBase.Columns("TOOR_CIAP")
            Me.columnLDVO_CIAP = MyBase.Columns("LDVO_CIAP")
            Me.columnTOVO_CIAP = MyBase.Columns("TOVO_CIAP")
            Me.columnLDOR_CIAP_risk = MyBase.Columns("LDOR_CIAP_risk")
            Me.columnTOOR_CIAP_risk = MyBase.Columns("TOOR_CIAP_risk")
            Me.columnLDVO_CIAP_risk = MyBase.Columns("LDVO_CIAP_risk")
            Me.columnTOVO_CIAP_risk = MyBase.Columns("TOVO_CIAP_risk")
            Me.columnLDOR_OATLS = MyBase.Columns("LDOR_OATLS")
            Me.columnLDUS_OATLS = MyBase.Columns("LDUS_OATLS")
            Me.columnTOOR_OATLS = MyBase.Columns("TOOR_OATLS")
            Me.columnLDVO_OATLS = MyBase.Columns("LDVO_OATLS")
            Me.columnTOVO_OATLS = MyBase.Columns("TOVO_OATLS")
            Me.columnLDOR_OATLS_risk = MyBase.Columns("LDOR_OATLS_risk")
            Me.columnLDUS_OATLS_risk = MyBase.Columns("LDUS_OATLS_risk")
            Me.columnTOOR_OATLS_risk = MyBase.Columns("TOOR_OATLS_risk")
            Me.columnLDVO_OATLS_risk = MyBase.Columns("LDVO_OATLS_risk")
            Me.columnTOVO_OATLS_risk = MyBase.Columns("TOVO_OATLS_risk")
            Me.columnLDOR_CITLS = MyBase.Columns("LDOR_CITLS")
            Me.columnTOOR_CITLS = MyBase.Columns("TOOR_CITLS")
            Me.columnLDVO_CITLS = MyBase.Columns("LDVO_CITLS")
            Me.columnTOVO_CITLS = MyBase.Columns("TOVO_CITLS")
            Me.columnLDOR_CITLS_risk = MyBase.Columns("LDOR_CITLS_risk")
            Me.columnTOOR_CITLS_risk = MyBase.Columns("TOOR_CITLS_risk")
            Me.columnLDVO_CITLS_risk = MyBase.Columns("LDVO_CITLS_risk")
            Me.columnTOVO_CITLS_risk = MyBase.Columns("TOVO_CITLS_risk")
            Me.columnLDUS_CIAP = MyBase.Columns("LDUS_CIAP")
            Me.columnLDUS_CIAP_risk = MyBase.Columns("LDUS_CIAP_risk")
            Me.columnLDUS_CITLS = MyBase.Columns("LDUS_CITLS")
            Me.columnLDUS_CITLS_risk = MyBase.Columns("LDUS_CITLS_risk")
            Me.columnLDOR_NOD = MyBase.Columns("LDOR_NOD")
            Me.columnLDUS_NOD = MyBase.Columns("LDUS_NOD")
            Me.columnTOOR_NOD = MyBase.Columns("TOOR_NOD")
            Me.columnLDVO_NOD = MyBase.Columns("LDVO_NOD")
            Me.columnTOVO_NOD = MyBase.Columns("TOVO_NOD")
            Me.columnTotal_prob_end = MyBase.Columns("Total_prob_end")
            Me.columnTotal_prob_side = MyBase.Columns("Total_prob_side")
            Me.columnTotal_prob_end_risk = MyBase.Columns("Total_prob_end_risk")
            Me.columnTotal_prob_side_risk = MyBase.Columns("Total_prob_side_risk")
            Me.columnTotal_CIAP_end = MyBase.Columns("Total_CIAP_end")
            Me.columnTotal_CIAP_side = MyBase.Columns("Total_CIAP_side")
            Me.columnTotal_CIAP_end_risk = MyBase.Columns("Total_CIAP_end_risk")
            Me.columnTotal_CIAP_side_risk = MyBase.Columns("Total_CIAP_side_risk")
            Me.columnTotal_OATLS_end = MyBase.Columns("Total_OATLS_end")
            Me.columnTotal_OATLS_side = MyBase.Columns("Total_OATLS_side")
            Me.columnTotal_OATLS_end_risk = MyBase.Columns("Total_OATLS_end_risk")
            Me.columnTotal_OATLS_side_risk = MyBase.Columns("Total_OATLS_side_risk")
            Me.columnTotal_CITLS_end = MyBase.Columns("Total_CITLS_end")
            Me.columnTotal_CITLS_side = MyBase.Columns("Total_CITLS_side")
            Me.columnTotal_CITLS_end_risk = MyBase.Columns("Total_CITLS_end_risk")
            Me.columnTotal_CITLS_side_risk = MyBase.Columns("Total_CITLS_side_risk")
            Me.columnTotal_NOD_end = MyBase.Columns("Total_NOD_end")
            Me.columnTotal_NOD_side = MyBase.Columns("Total_NOD_side")
        End Sub
        
    End Class
    
End Class
