Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RWY_ProbResultsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_OATLS_sideNull()
            Me(Me.tableRWY_ProbResults.Total_OATLS_sideColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_OATLS_end_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_OATLS_end_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_OATLS_end_riskNull()
            Me(Me.tableRWY_ProbResults.Total_OATLS_end_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_OATLS_side_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_OATLS_side_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_OATLS_side_riskNull()
            Me(Me.tableRWY_ProbResults.Total_OATLS_side_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CITLS_endNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_CITLS_endColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CITLS_endNull()
            Me(Me.tableRWY_ProbResults.Total_CITLS_endColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CITLS_sideNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_CITLS_sideColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CITLS_sideNull()
            Me(Me.tableRWY_ProbResults.Total_CITLS_sideColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CITLS_end_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_CITLS_end_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CITLS_end_riskNull()
            Me(Me.tableRWY_ProbResults.Total_CITLS_end_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CITLS_side_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_CITLS_side_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CITLS_side_riskNull()
            Me(Me.tableRWY_ProbResults.Total_CITLS_side_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_NOD_endNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_NOD_endColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_NOD_endNull()
            Me(Me.tableRWY_ProbResults.Total_NOD_endColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_NOD_sideNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_NOD_sideColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_NOD_sideNull()
            Me(Me.tableRWY_ProbResults.Total_NOD_sideColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Airport_ProbResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAirport_ProbResults As Airport_ProbResultsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAirport_ProbResults = CType(Me.Table,Airport_ProbResultsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_ID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.Project_IDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project ID' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.Project_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDOR_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_prob' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDOR_probColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDUS_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_prob' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDUS_probColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOOR_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_prob' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOOR_probColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDVO_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_prob' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDVO_probColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOVO_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_prob' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOVO_probColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.Total_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_prob' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.Total_probColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDOR_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_prob_risk' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDOR_prob_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDUS_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_prob_risk' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDUS_prob_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOOR_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_prob_risk' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOOR_prob_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDVO_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_prob_risk' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDVO_prob_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOVO_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_prob_risk' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOVO_prob_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.Total_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_prob_risk' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.Total_prob_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDOR_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_CIAP' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDOR_CIAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDUS_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_CIAP' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDUS_CIAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOOR_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_CIAP' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOOR_CIAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDVO_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_CIAP' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDVO_CIAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOVO_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_CIAP' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOVO_CIAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.Total_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CIAP' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.Total_CIAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_CIAP_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDOR_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_CIAP_risk' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDOR_CIAP_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_CIAP_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDUS_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_CIAP_risk' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDUS_CIAP_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_CIAP_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOOR_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_CIAP_risk' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOOR_CIAP_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_CIAP_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDVO_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_CIAP_risk' in table 'Airport_ProbResults' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDVO_CIAP_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_CIAP_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOVO_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_CIAP_risk' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOVO_CIAP_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CIAP_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.Total_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CIAP_risk' in table 'Airport_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.Total_CIAP_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_OATLS() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDOR_OATLSColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_OATLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDOR_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_OATLS() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDUS_OATLSColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_OATLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDUS_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_OATLS() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOOR_OATLSColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_OATLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOOR_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_OATLS() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDVO_OATLSColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_OATLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDVO_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_OATLS() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOVO_OATLSColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_OATLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOVO_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_OATLS() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.Total_OATLSColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_OATLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.Total_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_OATLS_risk() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDOR_OATLS_riskColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_OATLS_risk' in table 'Airport_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDOR_OATLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_OATLS_risk() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDUS_OATLS_riskColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_OATLS_risk' in table 'Airport_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDUS_OATLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_OATLS_risk() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOOR_OATLS_riskColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_OATLS_risk' in table 'Airport_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOOR_OATLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_OATLS_risk() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDVO_OATLS_riskColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_OATLS_risk' in table 'Airport_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDVO_OATLS_riskColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
