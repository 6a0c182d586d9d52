Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RWY_ProbResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tableRWY_ProbResults As RWY_ProbResultsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_CIAP_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOVO_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_CIAP_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOVO_CIAP_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_OATLS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDOR_OATLSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_OATLS' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDOR_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_OATLS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDUS_OATLSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_OATLS' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDUS_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_OATLS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOOR_OATLSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_OATLS' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOOR_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_OATLS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDVO_OATLSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_OATLS' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDVO_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_OATLS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOVO_OATLSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_OATLS' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOVO_OATLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_OATLS_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDOR_OATLS_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_OATLS_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDOR_OATLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_OATLS_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDUS_OATLS_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_OATLS_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDUS_OATLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_OATLS_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOOR_OATLS_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_OATLS_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOOR_OATLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_OATLS_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDVO_OATLS_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_OATLS_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDVO_OATLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_OATLS_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOVO_OATLS_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_OATLS_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOVO_OATLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDOR_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_CITLS' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDOR_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOOR_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_CITLS' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOOR_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDVO_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_CITLS' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDVO_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOVO_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_CITLS' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOVO_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDOR_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_CITLS_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDOR_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOOR_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_CITLS_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOOR_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDVO_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_CITLS_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDVO_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOVO_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_CITLS_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOVO_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDUS_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_CIAP' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDUS_CIAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_CIAP_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDUS_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_CIAP_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDUS_CIAP_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDUS_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_CITLS' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDUS_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDUS_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_CITLS_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDUS_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDOR_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_NOD' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDOR_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDUS_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_NOD' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDUS_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOOR_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_NOD' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOOR_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDVO_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_NOD' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDVO_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOVO_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_NOD' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOVO_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_prob_end() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_prob_endColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_prob_end' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_prob_endColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_prob_side() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_prob_sideColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_prob_side' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_prob_sideColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_prob_end_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_prob_end_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_prob_end_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_prob_end_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_prob_side_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_prob_side_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_prob_side_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_prob_side_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CIAP_end() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_CIAP_endColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CIAP_end' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_CIAP_endColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CIAP_side() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_CIAP_sideColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CIAP_side' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_CIAP_sideColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CIAP_end_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_CIAP_end_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CIAP_end_risk' in table 'RWY_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_CIAP_end_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CIAP_side_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_CIAP_side_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CIAP_side_risk' in table 'RWY_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_CIAP_side_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_OATLS_end() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_OATLS_endColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_OATLS_end' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_OATLS_endColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_OATLS_side() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_OATLS_sideColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_OATLS_side' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_OATLS_sideColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_OATLS_end_risk() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_OATLS_end_riskColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_OATLS_end_risk' in table 'RWY_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_OATLS_end_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_OATLS_side_risk() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_OATLS_side_riskColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_OATLS_side_risk' in table 'RWY_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_OATLS_side_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CITLS_end() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_CITLS_endColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CITLS_end' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_CITLS_endColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
