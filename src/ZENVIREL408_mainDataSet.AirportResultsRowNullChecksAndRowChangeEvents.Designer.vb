Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Airport_ProbResultsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDVO_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_OATLS_riskNull()
            Me(Me.tableAirport_ProbResults.LDVO_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOVO_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_OATLS_riskNull()
            Me(Me.tableAirport_ProbResults.TOVO_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.Total_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_OATLS_riskNull()
            Me(Me.tableAirport_ProbResults.Total_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDOR_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_CITLSNull()
            Me(Me.tableAirport_ProbResults.LDOR_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDUS_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_CITLSNull()
            Me(Me.tableAirport_ProbResults.LDUS_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOOR_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_CITLSNull()
            Me(Me.tableAirport_ProbResults.TOOR_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDVO_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_CITLSNull()
            Me(Me.tableAirport_ProbResults.LDVO_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOVO_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_CITLSNull()
            Me(Me.tableAirport_ProbResults.TOVO_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.Total_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CITLSNull()
            Me(Me.tableAirport_ProbResults.Total_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDOR_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_CITLS_riskNull()
            Me(Me.tableAirport_ProbResults.LDOR_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDUS_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_CITLS_riskNull()
            Me(Me.tableAirport_ProbResults.LDUS_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOOR_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_CITLS_riskNull()
            Me(Me.tableAirport_ProbResults.TOOR_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDVO_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_CITLS_riskNull()
            Me(Me.tableAirport_ProbResults.LDVO_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOVO_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_CITLS_riskNull()
            Me(Me.tableAirport_ProbResults.TOVO_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.Total_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CITLS_riskNull()
            Me(Me.tableAirport_ProbResults.Total_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_NODNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDOR_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_NODNull()
            Me(Me.tableAirport_ProbResults.LDOR_NODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_NODNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDUS_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_NODNull()
            Me(Me.tableAirport_ProbResults.LDUS_NODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_NODNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOOR_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_NODNull()
            Me(Me.tableAirport_ProbResults.TOOR_NODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_NODNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDVO_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_NODNull()
            Me(Me.tableAirport_ProbResults.LDVO_NODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_NODNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOVO_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_NODNull()
            Me(Me.tableAirport_ProbResults.TOVO_NODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_NODNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.Total_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_NODNull()
            Me(Me.tableAirport_ProbResults.Total_NODColumn) = Global.System.Convert.DBNull
        End Sub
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Location_Probability_Model_ParametersRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Location_Probability_Model_ParametersRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Location_Probability_Model_ParametersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Location_Probability_Model_ParametersRow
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
    Public Class ProjectsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProjectsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProjectsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProjectsRow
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
    Public Class qryProjectListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As qryProjectListRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As qryProjectListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As qryProjectListRow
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
    Public Class Project_CharacteristicsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Project_CharacteristicsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Project_CharacteristicsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Project_CharacteristicsRow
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
    Public Class RWY_CharacteristicsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RWY_CharacteristicsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As RWY_CharacteristicsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As RWY_CharacteristicsRow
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
    Public Class Frequency_Model_ParametersRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Frequency_Model_ParametersRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Frequency_Model_ParametersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Frequency_Model_ParametersRow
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
    Public Class RWY_ProbResultsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RWY_ProbResultsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As RWY_ProbResultsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As RWY_ProbResultsRow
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
    Public Class Airport_ProbResultsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Airport_ProbResultsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Airport_ProbResultsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Airport_ProbResultsRow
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
    
    Public Delegate Sub AircraftRowChangeEventHandler(ByVal sender As Object, ByVal e As AircraftRowChangeEvent)
    
    Public Delegate Sub Airport_ProbResultsRowChangeEventHandler(ByVal sender As Object, ByVal e As Airport_ProbResultsRowChangeEvent)
    
    Public Delegate Sub Frequency_Model_ParametersRowChangeEventHandler(ByVal sender As Object, ByVal e As Frequency_Model_ParametersRowChangeEvent)
    
    Public Delegate Sub Location_Probability_Model_ParametersRowChangeEventHandler(ByVal sender As Object, ByVal e As Location_Probability_Model_ParametersRowChangeEvent)
    
    Public Delegate Sub Project_CharacteristicsRowChangeEventHandler(ByVal sender As Object, ByVal e As Project_CharacteristicsRowChangeEvent)
    
    Public Delegate Sub ProjectsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProjectsRowChangeEvent)
    
    Public Delegate Sub RWY_CharacteristicsRowChangeEventHandler(ByVal sender As Object, ByVal e As RWY_CharacteristicsRowChangeEvent)
    
    Public Delegate Sub RWY_ProbResultsRowChangeEventHandler(ByVal sender As Object, ByVal e As RWY_ProbResultsRowChangeEvent)
    
    Public Delegate Sub qryProjectListRowChangeEventHandler(ByVal sender As Object, ByVal e As qryProjectListRowChangeEvent)
    
End Class
