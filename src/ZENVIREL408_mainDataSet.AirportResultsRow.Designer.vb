Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Airport_ProbResultsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_OATLS_risk() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOVO_OATLS_riskColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_OATLS_risk' in table 'Airport_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOVO_OATLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_OATLS_risk() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.Total_OATLS_riskColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_OATLS_risk' in table 'Airport_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.Total_OATLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDOR_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_CITLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDOR_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDUS_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_CITLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDUS_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOOR_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_CITLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOOR_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDVO_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_CITLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDVO_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOVO_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_CITLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOVO_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CITLS() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.Total_CITLSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CITLS' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.Total_CITLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDOR_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_CITLS_risk' in table 'Airport_ProbResults' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDOR_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDUS_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_CITLS_risk' in table 'Airport_ProbResults' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDUS_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOOR_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_CITLS_risk' in table 'Airport_ProbResults' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOOR_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDVO_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_CITLS_risk' in table 'Airport_ProbResults' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDVO_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOVO_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_CITLS_risk' in table 'Airport_ProbResults' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOVO_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CITLS_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.Total_CITLS_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CITLS_risk' in table 'Airport_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.Total_CITLS_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDOR_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_NOD' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDOR_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDUS_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_NOD' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDUS_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOOR_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_NOD' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOOR_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.LDVO_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_NOD' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.LDVO_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.TOVO_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_NOD' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.TOVO_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_NOD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAirport_ProbResults.Total_NODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_NOD' in table 'Airport_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAirport_ProbResults.Total_NODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_IDNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.Project_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_IDNull()
            Me(Me.tableAirport_ProbResults.Project_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_probNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDOR_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_probNull()
            Me(Me.tableAirport_ProbResults.LDOR_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_probNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDUS_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_probNull()
            Me(Me.tableAirport_ProbResults.LDUS_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_probNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOOR_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_probNull()
            Me(Me.tableAirport_ProbResults.TOOR_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_probNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDVO_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_probNull()
            Me(Me.tableAirport_ProbResults.LDVO_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_probNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOVO_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_probNull()
            Me(Me.tableAirport_ProbResults.TOVO_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_probNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.Total_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_probNull()
            Me(Me.tableAirport_ProbResults.Total_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDOR_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_prob_riskNull()
            Me(Me.tableAirport_ProbResults.LDOR_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDUS_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_prob_riskNull()
            Me(Me.tableAirport_ProbResults.LDUS_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOOR_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_prob_riskNull()
            Me(Me.tableAirport_ProbResults.TOOR_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDVO_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_prob_riskNull()
            Me(Me.tableAirport_ProbResults.LDVO_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOVO_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_prob_riskNull()
            Me(Me.tableAirport_ProbResults.TOVO_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.Total_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_prob_riskNull()
            Me(Me.tableAirport_ProbResults.Total_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDOR_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_CIAPNull()
            Me(Me.tableAirport_ProbResults.LDOR_CIAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDUS_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_CIAPNull()
            Me(Me.tableAirport_ProbResults.LDUS_CIAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOOR_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_CIAPNull()
            Me(Me.tableAirport_ProbResults.TOOR_CIAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDVO_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_CIAPNull()
            Me(Me.tableAirport_ProbResults.LDVO_CIAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOVO_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_CIAPNull()
            Me(Me.tableAirport_ProbResults.TOVO_CIAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.Total_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CIAPNull()
            Me(Me.tableAirport_ProbResults.Total_CIAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDOR_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_CIAP_riskNull()
            Me(Me.tableAirport_ProbResults.LDOR_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDUS_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_CIAP_riskNull()
            Me(Me.tableAirport_ProbResults.LDUS_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOOR_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_CIAP_riskNull()
            Me(Me.tableAirport_ProbResults.TOOR_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDVO_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_CIAP_riskNull()
            Me(Me.tableAirport_ProbResults.LDVO_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOVO_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_CIAP_riskNull()
            Me(Me.tableAirport_ProbResults.TOVO_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.Total_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CIAP_riskNull()
            Me(Me.tableAirport_ProbResults.Total_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDOR_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_OATLSNull()
            Me(Me.tableAirport_ProbResults.LDOR_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDUS_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_OATLSNull()
            Me(Me.tableAirport_ProbResults.LDUS_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOOR_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_OATLSNull()
            Me(Me.tableAirport_ProbResults.TOOR_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDVO_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_OATLSNull()
            Me(Me.tableAirport_ProbResults.LDVO_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOVO_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_OATLSNull()
            Me(Me.tableAirport_ProbResults.TOVO_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.Total_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_OATLSNull()
            Me(Me.tableAirport_ProbResults.Total_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDOR_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_OATLS_riskNull()
            Me(Me.tableAirport_ProbResults.LDOR_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.LDUS_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_OATLS_riskNull()
            Me(Me.tableAirport_ProbResults.LDUS_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableAirport_ProbResults.TOOR_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_OATLS_riskNull()
            Me(Me.tableAirport_ProbResults.TOOR_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
