' Gives the dataset's typed rows direct access to their cells. The frequency model parameters row
' gets a null test and a null setter for each of its columns, and the runway probability results
' row gets one typed property per column. Each member takes the matching DataColumn object from a
' table reference cached on the row and reads or writes the cell through the ordinary DataRow
' indexer or IsNull, so change events, row state and edit buffering behave as for any DataRow. The
' typed getters turn a DBNull cell into a StrongTypingException, so a caller must know a cell is
' filled before reading it.
Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Frequency_Model_ParametersRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Returns True only when the cell holds DBNull. It does this through DataRow.IsNull, using
        ''' the column object from the cached table reference, so there is no lookup by column name.
        ''' The attribute makes the debugger step over this member as code that is not the user's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAircraft_Class_FNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Aircraft_Class_FColumn)
        End Function
        
        ''' <summary>
        ''' Writes Convert.DBNull, the same value as DBNull.Value, through the row indexer.
        ''' ColumnChanging and ColumnChanged therefore fire, an Unchanged row becomes Modified, and
        ''' RejectChanges can restore the old value. Inside BeginEdit the write stays a proposed
        ''' value until EndEdit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAircraft_Class_FNull()
            Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_FColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The test and the setter of each pair use the same column object, so after
        ''' SetCeiling_Less_200Null this returns True until some other value is written to that
        ''' cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCeiling_Less_200Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Ceiling_Less_200Column)
        End Function
        
        ''' <summary>
        ''' A row that is Detached or Added keeps that state after this write; only an Unchanged row
        ''' moves to Modified.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCeiling_Less_200Null()
            Me(Me.tableFrequency_Model_Parameters.Ceiling_Less_200Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Each helper touches only its own column. Clearing Ceiling_200_1000 leaves
        ''' Ceiling_Less_200 and Ceiling_1000_2500 as they were, and nothing here keeps these
        ''' columns consistent with each other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCeiling_200_1000Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Ceiling_200_1000Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCeiling_200_1000Null()
            Me(Me.tableFrequency_Model_Parameters.Ceiling_200_1000Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A stored zero is not null: if Visibility holds 0 this returns False, and only a DBNull
        ''' cell returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVisibilityNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.VisibilityColumn)
        End Function
        
        ''' <summary>
        ''' Clears Visibility alone. Visibility_Less_2, Visibility_2_4 and Visibility_4_8 keep their
        ''' values and must be cleared by their own helpers if a caller wants them empty too.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVisibilityNull()
            Me(Me.tableFrequency_Model_Parameters.VisibilityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVisibility_Less_2Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Visibility_Less_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVisibility_Less_2Null()
            Me(Me.tableFrequency_Model_Parameters.Visibility_Less_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVisibility_2_4Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Visibility_2_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVisibility_2_4Null()
            Me(Me.tableFrequency_Model_Parameters.Visibility_2_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVisibility_4_8Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Visibility_4_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVisibility_4_8Null()
            Me(Me.tableFrequency_Model_Parameters.Visibility_4_8Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IsNull reads the row's default version, so while an edit is open it reports on the
        ''' proposed value rather than the last accepted one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFogNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.FogColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFogNull()
            Me(Me.tableFrequency_Model_Parameters.FogColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Xwind, Xwind_2_5, Xwind_5_12 and Xwind_More_12 are separate columns with separate
        ''' helpers, so a True here says nothing about the others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXwindNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.XwindColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXwindNull()
            Me(Me.tableFrequency_Model_Parameters.XwindColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Only the Xwind_5_12 cell is tested; no code here checks that just one of the Xwind
        ''' columns is filled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXwind_5_12Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Xwind_5_12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXwind_5_12Null()
            Me(Me.tableFrequency_Model_Parameters.Xwind_5_12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXwind_2_5Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Xwind_2_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXwind_2_5Null()
            Me(Me.tableFrequency_Model_Parameters.Xwind_2_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXwind_More_12Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Xwind_More_12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXwind_More_12Null()
            Me(Me.tableFrequency_Model_Parameters.Xwind_More_12Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A caller that needs to know whether a value was supplied tests here before reading the
        ''' cell, because the raw indexer returns DBNull.Value for a null cell rather than Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGustsNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.GustsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGustsNull()
            Me(Me.tableFrequency_Model_Parameters.GustsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTailHeadWindNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.TailHeadWindColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTailHeadWindNull()
            Me(Me.tableFrequency_Model_Parameters.TailHeadWindColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports on TailHeadWind_2_5 only; TailHeadWind, TailHeadWind_5_12 and
        ''' TailHeadWind_More_12 each have their own test.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTailHeadWind_2_5Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.TailHeadWind_2_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTailHeadWind_2_5Null()
            Me(Me.tableFrequency_Model_Parameters.TailHeadWind_2_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTailHeadWind_5_12Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.TailHeadWind_5_12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTailHeadWind_5_12Null()
            Me(Me.tableFrequency_Model_Parameters.TailHeadWind_5_12Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Every helper here dereferences the row's table reference, so each one relies on that
        ''' field being set before first use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIcingNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.IcingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIcingNull()
            Me(Me.tableFrequency_Model_Parameters.IcingColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Slush, Snow, Frozen_Precipitation and Rain are tested one column at a time. A caller
        ''' that wants to know whether any of them is set must call each test.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlushNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.SlushColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlushNull()
            Me(Me.tableFrequency_Model_Parameters.SlushColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnowNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.SnowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnowNull()
            Me(Me.tableFrequency_Model_Parameters.SnowColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' These helpers check no range or type of value; they only test for DBNull or write it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFrozen_PrecipitationNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Frozen_PrecipitationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFrozen_PrecipitationNull()
            Me(Me.tableFrequency_Model_Parameters.Frozen_PrecipitationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRainNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.RainColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRainNull()
            Me(Me.tableFrequency_Model_Parameters.RainColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Temperature, Temperature_Less_5, Temperature_5_15 and Temperature_More_25 each keep
        ''' their own null state and are cleared independently.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemperatureNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.TemperatureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemperatureNull()
            Me(Me.tableFrequency_Model_Parameters.TemperatureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemperature_Less_5Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Temperature_Less_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemperature_Less_5Null()
            Me(Me.tableFrequency_Model_Parameters.Temperature_Less_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemperature_5_15Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Temperature_5_15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemperature_5_15Null()
            Me(Me.tableFrequency_Model_Parameters.Temperature_5_15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsThunderstormNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.ThunderstormColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetThunderstormNull()
            Me(Me.tableFrequency_Model_Parameters.ThunderstormColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTurbopropNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.TurbopropColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTurbopropNull()
            Me(Me.tableFrequency_Model_Parameters.TurbopropColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' ForeignDomestic is tested and cleared exactly like the weather columns; no helper in
        ''' this row treats any column specially.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsForeignDomesticNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.ForeignDomesticColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetForeignDomesticNull()
            Me(Me.tableFrequency_Model_Parameters.ForeignDomesticColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHubNoHubNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.HubNoHubColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHubNoHubNull()
            Me(Me.tableFrequency_Model_Parameters.HubNoHubColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriticality_FactorNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Criticality_FactorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriticality_FactorNull()
            Me(Me.tableFrequency_Model_Parameters.Criticality_FactorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNightNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.NightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNightNull()
            Me(Me.tableFrequency_Model_Parameters.NightColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Aircraft_Class_DEF has its own pair, separate from Aircraft_Class_F, so testing one
        ''' gives no information about the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAircraft_Class_DEFNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Aircraft_Class_DEFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAircraft_Class_DEFNull()
            Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_DEFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCeiling_1000_2500Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Ceiling_1000_2500Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCeiling_1000_2500Null()
            Me(Me.tableFrequency_Model_Parameters.Ceiling_1000_2500Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTailHeadWind_More_12Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.TailHeadWind_More_12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTailHeadWind_More_12Null()
            Me(Me.tableFrequency_Model_Parameters.TailHeadWind_More_12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemperature_More_25Null() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Temperature_More_25Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemperature_More_25Null()
            Me(Me.tableFrequency_Model_Parameters.Temperature_More_25Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RWY_ProbResultsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Callers do not build these rows with New. The table creates them and passes a
        ''' DataRowBuilder, and Friend keeps this constructor inside the assembly. The base
        ''' constructor links the row to its table and creates its record.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' This must follow MyBase.New, which sets Table. Caching the table as
            ' RWY_ProbResultsDataTable lets every property reach its column object directly. The
            ' cast fails with InvalidCastException if the builder's table is of any other type.
            Me.tableRWY_ProbResults = CType(Me.Table,RWY_ProbResultsDataTable)
        End Sub
        
        ''' <summary>
        ''' Reads go through VB conversion of the boxed cell. DBNull cannot convert to Short, so the
        ''' InvalidCastException is caught and rethrown as a StrongTypingException that carries it
        ''' as the inner exception. The message names the column 'Project ID', with a space, while
        ''' the property uses an underscore.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Project_ID() As Short
            Get
                Try 
                    ' A cell holding 12 returns 12S. A DBNull cell does not return 0 but throws,
                    ' so a missing project id cannot be mistaken for zero.
                    Return CType(Me(Me.tableRWY_ProbResults.Project_IDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project ID' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Short is boxed and stored through the indexer, so the same change events and
                ' row-state rules as any DataRow write apply.
                Me(Me.tableRWY_ProbResults.Project_IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' VB conversion of DBNull to String also throws InvalidCastException, so a null RWY_ID is
        ''' reported as a StrongTypingException, not as Nothing or an empty string. A stored empty
        ''' string is returned as it is.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RWY_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.RWY_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RWY_ID' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.RWY_IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' All the Double properties behave alike: 0.0 in the cell returns 0.0, and only DBNull
        ''' raises a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDOR_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_prob' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter itself checks no range; a value such as 1.5 is passed to the indexer
                ' exactly as given.
                Me(Me.tableRWY_ProbResults.LDOR_probColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each error message names its own column, which is how a StrongTypingException from these
        ''' getters shows which cell was empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDUS_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_prob' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDUS_probColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOOR_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_prob' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOOR_probColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDVO_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_prob' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDVO_probColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A caller that catches the StrongTypingException can read the original
        ''' InvalidCastException from InnerException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_prob() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOVO_probColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_prob' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOVO_probColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' LDOR_prob_risk is a column of its own. Nothing in the row derives it from LDOR_prob or
        ''' updates one when the other is set, so each must be written separately.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDOR_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_prob_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDOR_prob_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDUS_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDUS_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDUS_prob_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDUS_prob_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOOR_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_prob_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOOR_prob_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDVO_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_prob_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDVO_prob_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_prob_risk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOVO_prob_riskColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_prob_risk' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOVO_prob_riskColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The CIAP properties are typed String, so the getter does no numeric conversion and
        ''' returns the stored text exactly; only DBNull makes it throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDOR_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_CIAP' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDOR_CIAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOOR_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_CIAP' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOOR_CIAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDVO_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_CIAP' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDVO_CIAPColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Nothing here passes Nothing to the indexer. What the column then stores
        ''' follows the DataRow rules, not code in this property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOVO_CIAP() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOVO_CIAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOVO_CIAP' in table 'RWY_ProbResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOVO_CIAPColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The *_CIAP_risk values are stored apart from the matching *_CIAP values, so setting
        ''' LDOR_CIAP leaves LDOR_CIAP_risk untouched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDOR_CIAP_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.LDOR_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The message is split across two lines only for length; the joined text has
                    ' the same form as the other messages.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDOR_CIAP_risk' in table 'RWY_ProbResults' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDOR_CIAP_riskColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TOOR_CIAP_risk is independent of TOOR_CIAP and TOOR_prob_risk; the row keeps no link
        ''' among them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOOR_CIAP_risk() As String
            Get
                Try 
                    Return CType(Me(Me.tableRWY_ProbResults.TOOR_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOOR_CIAP_risk' in table 'RWY_ProbResults' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.TOOR_CIAP_riskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LDVO_CIAP_risk() As String
            Get
                Try 
                    ' Reading any property of this row throws if its cell was never filled. A row
                    ' added with only some columns set can therefore be read without exceptions
                    ' only for those columns.
                    Return CType(Me(Me.tableRWY_ProbResults.LDVO_CIAP_riskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LDVO_CIAP_risk' in table 'RWY_ProbResults' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableRWY_ProbResults.LDVO_CIAP_riskColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
