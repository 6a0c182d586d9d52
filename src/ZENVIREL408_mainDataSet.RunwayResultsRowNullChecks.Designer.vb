Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RWY_ProbResultsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CITLS_side() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_CITLS_sideColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CITLS_side' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_CITLS_sideColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CITLS_end_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_CITLS_end_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CITLS_end_risk' in table 'RWY_ProbResults' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_CITLS_end_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_CITLS_side_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_CITLS_side_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_CITLS_side_risk' in table 'RWY_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_CITLS_side_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_NOD_end() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_NOD_endColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_NOD_end' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_NOD_endColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total_NOD_side() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.Total_NOD_sideColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_NOD_side' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.Total_NOD_sideColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_IDNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Project_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_IDNull()
            Me(Me.tableRWY_ProbResults.Project_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRWY_IDNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.RWY_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRWY_IDNull()
            Me(Me.tableRWY_ProbResults.RWY_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_probNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDOR_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_probNull()
            Me(Me.tableRWY_ProbResults.LDOR_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_probNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDUS_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_probNull()
            Me(Me.tableRWY_ProbResults.LDUS_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_probNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOOR_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_probNull()
            Me(Me.tableRWY_ProbResults.TOOR_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_probNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDVO_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_probNull()
            Me(Me.tableRWY_ProbResults.LDVO_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_probNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOVO_probColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_probNull()
            Me(Me.tableRWY_ProbResults.TOVO_probColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDOR_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_prob_riskNull()
            Me(Me.tableRWY_ProbResults.LDOR_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDUS_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_prob_riskNull()
            Me(Me.tableRWY_ProbResults.LDUS_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOOR_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_prob_riskNull()
            Me(Me.tableRWY_ProbResults.TOOR_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDVO_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_prob_riskNull()
            Me(Me.tableRWY_ProbResults.LDVO_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_prob_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOVO_prob_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_prob_riskNull()
            Me(Me.tableRWY_ProbResults.TOVO_prob_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDOR_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_CIAPNull()
            Me(Me.tableRWY_ProbResults.LDOR_CIAPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOOR_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_CIAPNull()
            Me(Me.tableRWY_ProbResults.TOOR_CIAPColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDVO_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_CIAPNull()
            Me(Me.tableRWY_ProbResults.LDVO_CIAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOVO_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_CIAPNull()
            Me(Me.tableRWY_ProbResults.TOVO_CIAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDOR_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_CIAP_riskNull()
            Me(Me.tableRWY_ProbResults.LDOR_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOOR_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_CIAP_riskNull()
            Me(Me.tableRWY_ProbResults.TOOR_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDVO_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_CIAP_riskNull()
            Me(Me.tableRWY_ProbResults.LDVO_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOVO_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_CIAP_riskNull()
            Me(Me.tableRWY_ProbResults.TOVO_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDOR_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_OATLSNull()
            Me(Me.tableRWY_ProbResults.LDOR_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDUS_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_OATLSNull()
            Me(Me.tableRWY_ProbResults.LDUS_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOOR_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_OATLSNull()
            Me(Me.tableRWY_ProbResults.TOOR_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDVO_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_OATLSNull()
            Me(Me.tableRWY_ProbResults.LDVO_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_OATLSNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOVO_OATLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_OATLSNull()
            Me(Me.tableRWY_ProbResults.TOVO_OATLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDOR_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_OATLS_riskNull()
            Me(Me.tableRWY_ProbResults.LDOR_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDUS_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_OATLS_riskNull()
            Me(Me.tableRWY_ProbResults.LDUS_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOOR_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_OATLS_riskNull()
            Me(Me.tableRWY_ProbResults.TOOR_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDVO_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_OATLS_riskNull()
            Me(Me.tableRWY_ProbResults.LDVO_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_OATLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOVO_OATLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_OATLS_riskNull()
            Me(Me.tableRWY_ProbResults.TOVO_OATLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDOR_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_CITLSNull()
            Me(Me.tableRWY_ProbResults.LDOR_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOOR_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_CITLSNull()
            Me(Me.tableRWY_ProbResults.TOOR_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDVO_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_CITLSNull()
            Me(Me.tableRWY_ProbResults.LDVO_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOVO_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_CITLSNull()
            Me(Me.tableRWY_ProbResults.TOVO_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDOR_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_CITLS_riskNull()
            Me(Me.tableRWY_ProbResults.LDOR_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOOR_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_CITLS_riskNull()
            Me(Me.tableRWY_ProbResults.TOOR_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDVO_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_CITLS_riskNull()
            Me(Me.tableRWY_ProbResults.LDVO_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOVO_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_CITLS_riskNull()
            Me(Me.tableRWY_ProbResults.TOVO_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_CIAPNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDUS_CIAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_CIAPNull()
            Me(Me.tableRWY_ProbResults.LDUS_CIAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_CIAP_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDUS_CIAP_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_CIAP_riskNull()
            Me(Me.tableRWY_ProbResults.LDUS_CIAP_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_CITLSNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDUS_CITLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_CITLSNull()
            Me(Me.tableRWY_ProbResults.LDUS_CITLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_CITLS_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDUS_CITLS_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_CITLS_riskNull()
            Me(Me.tableRWY_ProbResults.LDUS_CITLS_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDOR_NODNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDOR_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDOR_NODNull()
            Me(Me.tableRWY_ProbResults.LDOR_NODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDUS_NODNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDUS_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDUS_NODNull()
            Me(Me.tableRWY_ProbResults.LDUS_NODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOOR_NODNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOOR_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOOR_NODNull()
            Me(Me.tableRWY_ProbResults.TOOR_NODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDVO_NODNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.LDVO_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDVO_NODNull()
            Me(Me.tableRWY_ProbResults.LDVO_NODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOVO_NODNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.TOVO_NODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOVO_NODNull()
            Me(Me.tableRWY_ProbResults.TOVO_NODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_prob_endNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_prob_endColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_prob_endNull()
            Me(Me.tableRWY_ProbResults.Total_prob_endColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_prob_sideNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_prob_sideColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_prob_sideNull()
            Me(Me.tableRWY_ProbResults.Total_prob_sideColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_prob_end_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_prob_end_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_prob_end_riskNull()
            Me(Me.tableRWY_ProbResults.Total_prob_end_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_prob_side_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_prob_side_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_prob_side_riskNull()
            Me(Me.tableRWY_ProbResults.Total_prob_side_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CIAP_endNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_CIAP_endColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CIAP_endNull()
            Me(Me.tableRWY_ProbResults.Total_CIAP_endColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CIAP_sideNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_CIAP_sideColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CIAP_sideNull()
            Me(Me.tableRWY_ProbResults.Total_CIAP_sideColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CIAP_end_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_CIAP_end_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CIAP_end_riskNull()
            Me(Me.tableRWY_ProbResults.Total_CIAP_end_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_CIAP_side_riskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_CIAP_side_riskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_CIAP_side_riskNull()
            Me(Me.tableRWY_ProbResults.Total_CIAP_side_riskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_OATLS_endNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_OATLS_endColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal_OATLS_endNull()
            Me(Me.tableRWY_ProbResults.Total_OATLS_endColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal_OATLS_sideNull() As Boolean
            Return Me.IsNull(Me.tableRWY_ProbResults.Total_OATLS_sideColumn)
        End Function
        
    End Class
    
End Class
