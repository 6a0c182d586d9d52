Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AircraftRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Approach_Speed() As Single
            Get
                Try 
                    Return CType(Me(Me.tableAircraft.Approach_SpeedColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Approach_Speed' in table 'Aircraft' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAircraft.Approach_SpeedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAircraft_nameNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.Aircraft_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAircraft_nameNull()
            Me(Me.tableAircraft.Aircraft_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsICAO_CodeNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.ICAO_CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetICAO_CodeNull()
            Me(Me.tableAircraft.ICAO_CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManufacturerNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.ManufacturerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManufacturerNull()
            Me(Me.tableAircraft.ManufacturerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsType_codeNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.Type_codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetType_codeNull()
            Me(Me.tableAircraft.Type_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMTOWNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.MTOWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMTOWNull()
            Me(Me.tableAircraft.MTOWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTake_Off_DistNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.Take_Off_DistColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTake_Off_DistNull()
            Me(Me.tableAircraft.Take_Off_DistColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLanding_DistNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.Landing_DistColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLanding_DistNull()
            Me(Me.tableAircraft.Landing_DistColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIATA_CodeNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.IATA_CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIATA_CodeNull()
            Me(Me.tableAircraft.IATA_CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommuterNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.CommuterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommuterNull()
            Me(Me.tableAircraft.CommuterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWingspanNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.WingspanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWingspanNull()
            Me(Me.tableAircraft.WingspanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDist_Btw_Gears_CenterNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.Dist_Btw_Gears_CenterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDist_Btw_Gears_CenterNull()
            Me(Me.tableAircraft.Dist_Btw_Gears_CenterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeatingNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.SeatingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeatingNull()
            Me(Me.tableAircraft.SeatingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLengthNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.LengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLengthNull()
            Me(Me.tableAircraft.LengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHeightNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.HeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHeightNull()
            Me(Me.tableAircraft.HeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLanding_GearNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.Landing_GearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLanding_GearNull()
            Me(Me.tableAircraft.Landing_GearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsV2Null() As Boolean
            Return Me.IsNull(Me.tableAircraft.V2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetV2Null()
            Me(Me.tableAircraft.V2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsApproach_SpeedNull() As Boolean
            Return Me.IsNull(Me.tableAircraft.Approach_SpeedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetApproach_SpeedNull()
            Me(Me.tableAircraft.Approach_SpeedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Location_Probability_Model_ParametersRow
        Inherits Global.System.Data.DataRow
        
        Private tableLocation_Probability_Model_Parameters As Location_Probability_Model_ParametersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLocation_Probability_Model_Parameters = CType(Me.Table,Location_Probability_Model_ParametersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Incident() As String
            Get
                Try 
                    Return CType(Me(Me.tableLocation_Probability_Model_Parameters.IncidentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Incident' in table 'Location_Probability_Model_Parameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation_Probability_Model_Parameters.IncidentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property x_a_Raw() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLocation_Probability_Model_Parameters.x_a_RawColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'x_a_Raw' in table 'Location_Probability_Model_Parameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation_Probability_Model_Parameters.x_a_RawColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property x_b_Raw() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLocation_Probability_Model_Parameters.x_b_RawColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'x_b_Raw' in table 'Location_Probability_Model_Parameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation_Probability_Model_Parameters.x_b_RawColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property y_a_Raw() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLocation_Probability_Model_Parameters.y_a_RawColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'y_a_Raw' in table 'Location_Probability_Model_Parameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation_Probability_Model_Parameters.y_a_RawColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property y_b_Raw() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLocation_Probability_Model_Parameters.y_b_RawColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'y_b_Raw' in table 'Location_Probability_Model_Parameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLocation_Probability_Model_Parameters.y_b_RawColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncidentNull() As Boolean
            Return Me.IsNull(Me.tableLocation_Probability_Model_Parameters.IncidentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncidentNull()
            Me(Me.tableLocation_Probability_Model_Parameters.IncidentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isx_a_RawNull() As Boolean
            Return Me.IsNull(Me.tableLocation_Probability_Model_Parameters.x_a_RawColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setx_a_RawNull()
            Me(Me.tableLocation_Probability_Model_Parameters.x_a_RawColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isx_b_RawNull() As Boolean
            Return Me.IsNull(Me.tableLocation_Probability_Model_Parameters.x_b_RawColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setx_b_RawNull()
            Me(Me.tableLocation_Probability_Model_Parameters.x_b_RawColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isy_a_RawNull() As Boolean
            Return Me.IsNull(Me.tableLocation_Probability_Model_Parameters.y_a_RawColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sety_a_RawNull()
            Me(Me.tableLocation_Probability_Model_Parameters.y_a_RawColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isy_b_RawNull() As Boolean
            Return Me.IsNull(Me.tableLocation_Probability_Model_Parameters.y_b_RawColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Sety_b_RawNull()
            Me(Me.tableLocation_Probability_Model_Parameters.y_b_RawColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProjectsRow
        Inherits Global.System.Data.DataRow
        
        Private tableProjects As ProjectsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProjects = CType(Me.Table,ProjectsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Airport_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjects.Airport_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Airport Name' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.Airport_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Airport_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjects.Airport_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Airport Code' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.Airport_CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Airport_Location() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjects.Airport_LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Airport Location' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.Airport_LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_File() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProjects.Date_FileColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date File' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.Date_FileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property File_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjects.File_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'File Name' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.File_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableProjects.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project Name' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProjects.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_ID() As Integer
            Get
                Return CType(Me(Me.tableProjects.Project_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableProjects.Project_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAirport_NameNull() As Boolean
            Return Me.IsNull(Me.tableProjects.Airport_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAirport_NameNull()
            Me(Me.tableProjects.Airport_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAirport_CodeNull() As Boolean
            Return Me.IsNull(Me.tableProjects.Airport_CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAirport_CodeNull()
            Me(Me.tableProjects.Airport_CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAirport_LocationNull() As Boolean
            Return Me.IsNull(Me.tableProjects.Airport_LocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAirport_LocationNull()
            Me(Me.tableProjects.Airport_LocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_FileNull() As Boolean
            Return Me.IsNull(Me.tableProjects.Date_FileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_FileNull()
            Me(Me.tableProjects.Date_FileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFile_NameNull() As Boolean
            Return Me.IsNull(Me.tableProjects.File_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFile_NameNull()
            Me(Me.tableProjects.File_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableProjects.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableProjects.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qryProjectListRow
        Inherits Global.System.Data.DataRow
        
        Private tableqryProjectList As qryProjectListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryProjectList = CType(Me.Table,qryProjectListDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Combo() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryProjectList.ComboColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Combo' in table 'qryProjectList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryProjectList.ComboColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Airport_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryProjectList.Airport_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Airport Name' in table 'qryProjectList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryProjectList.Airport_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Airport_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryProjectList.Airport_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Airport Code' in table 'qryProjectList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryProjectList.Airport_CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Airport_Location() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryProjectList.Airport_LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Airport Location' in table 'qryProjectList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryProjectList.Airport_LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Date_File() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqryProjectList.Date_FileColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date File' in table 'qryProjectList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryProjectList.Date_FileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property File_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryProjectList.File_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'File Name' in table 'qryProjectList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryProjectList.File_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_ID() As Integer
            Get
                Return CType(Me(Me.tableqryProjectList.Project_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableqryProjectList.Project_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryProjectList.Project_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project Name' in table 'qryProjectList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryProjectList.Project_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsComboNull() As Boolean
            Return Me.IsNull(Me.tableqryProjectList.ComboColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetComboNull()
            Me(Me.tableqryProjectList.ComboColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAirport_NameNull() As Boolean
            Return Me.IsNull(Me.tableqryProjectList.Airport_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAirport_NameNull()
            Me(Me.tableqryProjectList.Airport_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAirport_CodeNull() As Boolean
            Return Me.IsNull(Me.tableqryProjectList.Airport_CodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAirport_CodeNull()
            Me(Me.tableqryProjectList.Airport_CodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAirport_LocationNull() As Boolean
            Return Me.IsNull(Me.tableqryProjectList.Airport_LocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAirport_LocationNull()
            Me(Me.tableqryProjectList.Airport_LocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDate_FileNull() As Boolean
            Return Me.IsNull(Me.tableqryProjectList.Date_FileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDate_FileNull()
            Me(Me.tableqryProjectList.Date_FileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFile_NameNull() As Boolean
            Return Me.IsNull(Me.tableqryProjectList.File_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFile_NameNull()
            Me(Me.tableqryProjectList.File_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProject_NameNull() As Boolean
            Return Me.IsNull(Me.tableqryProjectList.Project_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProject_NameNull()
            Me(Me.tableqryProjectList.Project_NameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Project_CharacteristicsRow
        Inherits Global.System.Data.DataRow
        
        Private tableProject_Characteristics As Project_CharacteristicsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProject_Characteristics = CType(Me.Table,Project_CharacteristicsDataTable)
        End Sub
        
    End Class
    
End Class
