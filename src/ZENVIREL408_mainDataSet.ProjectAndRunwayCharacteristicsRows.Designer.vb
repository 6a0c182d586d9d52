Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Project_CharacteristicsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_ID() As Short
            Get
                Return CType(Me(Me.tableProject_Characteristics.Project_IDColumn),Short)
            End Get
            Set
                Me(Me.tableProject_Characteristics.Project_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Airport_Hub() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject_Characteristics.Airport_HubColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Airport_Hub' in table 'Project_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Characteristics.Airport_HubColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Airport_Commuter_Op() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject_Characteristics.Airport_Commuter_OpColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Airport_Commuter_Op' in table 'Project_Characteristics' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Characteristics.Airport_Commuter_OpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Airport_Elevation() As Single
            Get
                Try 
                    Return CType(Me(Me.tableProject_Characteristics.Airport_ElevationColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Airport_Elevation' in table 'Project_Characteristics' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Characteristics.Airport_ElevationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Airport_SignificantTerrain() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProject_Characteristics.Airport_SignificantTerrainColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Airport_SignificantTerrain' in table 'Project_Characteristics'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Characteristics.Airport_SignificantTerrainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Growth() As Single
            Get
                Try 
                    Return CType(Me(Me.tableProject_Characteristics.GrowthColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Growth' in table 'Project_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Characteristics.GrowthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TLS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProject_Characteristics.TLSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TLS' in table 'Project_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Characteristics.TLSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Apt_Annual_Volume() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProject_Characteristics.Apt_Annual_VolumeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Apt_Annual_Volume' in table 'Project_Characteristics' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Characteristics.Apt_Annual_VolumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Analyst() As String
            Get
                Try 
                    Return CType(Me(Me.tableProject_Characteristics.AnalystColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Analyst' in table 'Project_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProject_Characteristics.AnalystColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAirport_HubNull() As Boolean
            Return Me.IsNull(Me.tableProject_Characteristics.Airport_HubColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAirport_HubNull()
            Me(Me.tableProject_Characteristics.Airport_HubColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAirport_Commuter_OpNull() As Boolean
            Return Me.IsNull(Me.tableProject_Characteristics.Airport_Commuter_OpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAirport_Commuter_OpNull()
            Me(Me.tableProject_Characteristics.Airport_Commuter_OpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAirport_ElevationNull() As Boolean
            Return Me.IsNull(Me.tableProject_Characteristics.Airport_ElevationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAirport_ElevationNull()
            Me(Me.tableProject_Characteristics.Airport_ElevationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAirport_SignificantTerrainNull() As Boolean
            Return Me.IsNull(Me.tableProject_Characteristics.Airport_SignificantTerrainColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAirport_SignificantTerrainNull()
            Me(Me.tableProject_Characteristics.Airport_SignificantTerrainColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrowthNull() As Boolean
            Return Me.IsNull(Me.tableProject_Characteristics.GrowthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrowthNull()
            Me(Me.tableProject_Characteristics.GrowthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTLSNull() As Boolean
            Return Me.IsNull(Me.tableProject_Characteristics.TLSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTLSNull()
            Me(Me.tableProject_Characteristics.TLSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsApt_Annual_VolumeNull() As Boolean
            Return Me.IsNull(Me.tableProject_Characteristics.Apt_Annual_VolumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetApt_Annual_VolumeNull()
            Me(Me.tableProject_Characteristics.Apt_Annual_VolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAnalystNull() As Boolean
            Return Me.IsNull(Me.tableProject_Characteristics.AnalystColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAnalystNull()
            Me(Me.tableProject_Characteristics.AnalystColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RWY_CharacteristicsRow
        Inherits Global.System.Data.DataRow
        
        Private tableRWY_Characteristics As RWY_CharacteristicsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRWY_Characteristics = CType(Me.Table,RWY_CharacteristicsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_ID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.Project_IDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project ID' in table 'RWY_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.Project_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RWY_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.RWY_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RWY_ID' in table 'RWY_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.RWY_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASDA() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.ASDAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASDA' in table 'RWY_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.ASDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDA() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.LDAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDA' in table 'RWY_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.LDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RSA_file_overrun() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.RSA_file_overrunColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RSA_file_overrun' in table 'RWY_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.RSA_file_overrunColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RSA_file_undershoot() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.RSA_file_undershootColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RSA_file_undershoot' in table 'RWY_Characteristics' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.RSA_file_undershootColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index() As Integer
            Get
                Return CType(Me(Me.tableRWY_Characteristics.IndexColumn),Integer)
            End Get
            Set
                Me(Me.tableRWY_Characteristics.IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Side_RSA_right_width() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.Side_RSA_right_widthColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Side_RSA_right_width' in table 'RWY_Characteristics' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.Side_RSA_right_widthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Side_RSA_left_width() As Single
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.Side_RSA_left_widthColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Side_RSA_left_width' in table 'RWY_Characteristics' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.Side_RSA_left_widthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CTRL_IncProb() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.CTRL_IncProbColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CTRL_IncProb' in table 'RWY_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.CTRL_IncProbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CTRL_TotProb() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.CTRL_TotProbColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CTRL_TotProb' in table 'RWY_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.CTRL_TotProbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CTRL_TotProbRisk() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.CTRL_TotProbRiskColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CTRL_TotProbRisk' in table 'RWY_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.CTRL_TotProbRiskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Category() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_Characteristics.CategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Category' in table 'RWY_Characteristics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_Characteristics.CategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_IDNull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.Project_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_IDNull()
            Me(Me.tableRWY_Characteristics.Project_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRWY_IDNull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.RWY_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRWY_IDNull()
            Me(Me.tableRWY_Characteristics.RWY_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASDANull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.ASDAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASDANull()
            Me(Me.tableRWY_Characteristics.ASDAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLDANull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.LDAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLDANull()
            Me(Me.tableRWY_Characteristics.LDAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRSA_file_overrunNull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.RSA_file_overrunColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRSA_file_overrunNull()
            Me(Me.tableRWY_Characteristics.RSA_file_overrunColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRSA_file_undershootNull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.RSA_file_undershootColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRSA_file_undershootNull()
            Me(Me.tableRWY_Characteristics.RSA_file_undershootColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSide_RSA_right_widthNull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.Side_RSA_right_widthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSide_RSA_right_widthNull()
            Me(Me.tableRWY_Characteristics.Side_RSA_right_widthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSide_RSA_left_widthNull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.Side_RSA_left_widthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSide_RSA_left_widthNull()
            Me(Me.tableRWY_Characteristics.Side_RSA_left_widthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCTRL_IncProbNull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.CTRL_IncProbColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCTRL_IncProbNull()
            Me(Me.tableRWY_Characteristics.CTRL_IncProbColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCTRL_TotProbNull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.CTRL_TotProbColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCTRL_TotProbNull()
            Me(Me.tableRWY_Characteristics.CTRL_TotProbColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCTRL_TotProbRiskNull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.CTRL_TotProbRiskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCTRL_TotProbRiskNull()
            Me(Me.tableRWY_Characteristics.CTRL_TotProbRiskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNull() As Boolean
            Return Me.IsNull(Me.tableRWY_Characteristics.CategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNull()
            Me(Me.tableRWY_Characteristics.CategoryColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Frequency_Model_ParametersRow
        Inherits Global.System.Data.DataRow
        
        Private tableFrequency_Model_Parameters As Frequency_Model_ParametersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFrequency_Model_Parameters = CType(Me.Table,Frequency_Model_ParametersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Incident() As String
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.IncidentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Incident' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.IncidentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Constant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.ConstantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Constant' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.ConstantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjusted_Constant() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Adjusted_ConstantColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjusted_Constant' in table 'Frequency_Model_Parameters' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Adjusted_ConstantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Class_F() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.User_Class_FColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Class_F' in table 'Frequency_Model_Parameters' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.User_Class_FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Class_G() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.User_Class_GColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Class_G' in table 'Frequency_Model_Parameters' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.User_Class_GColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User_Class_TC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.User_Class_TCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User_Class_TC' in table 'Frequency_Model_Parameters' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.User_Class_TCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Aircraft_Class_AB() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_ABColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aircraft_Class_AB' in table 'Frequency_Model_Parameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_ABColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
