Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Frequency_Model_ParametersRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Aircraft_Class_D() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_DColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aircraft_Class_D' in table 'Frequency_Model_Parameters' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Aircraft_Class_DE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_DEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aircraft_Class_DE' in table 'Frequency_Model_Parameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_DEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Aircraft_Class_F() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_FColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aircraft_Class_F' in table 'Frequency_Model_Parameters' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_FColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ceiling_Less_200() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Ceiling_Less_200Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ceiling_Less_200' in table 'Frequency_Model_Parameters' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Ceiling_Less_200Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ceiling_200_1000() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Ceiling_200_1000Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ceiling_200_1000' in table 'Frequency_Model_Parameters' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Ceiling_200_1000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Visibility() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.VisibilityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Visibility' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.VisibilityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Visibility_Less_2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Visibility_Less_2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Visibility_Less_2' in table 'Frequency_Model_Parameters' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Visibility_Less_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Visibility_2_4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Visibility_2_4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Visibility_2_4' in table 'Frequency_Model_Parameters' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Visibility_2_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Visibility_4_8() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Visibility_4_8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Visibility_4_8' in table 'Frequency_Model_Parameters' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Visibility_4_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fog() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.FogColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fog' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.FogColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Xwind() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.XwindColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Xwind' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.XwindColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Xwind_5_12() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Xwind_5_12Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Xwind_5_12' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Xwind_5_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Xwind_2_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Xwind_2_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Xwind_2_5' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Xwind_2_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Xwind_More_12() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Xwind_More_12Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Xwind_More_12' in table 'Frequency_Model_Parameters' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Xwind_More_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gusts() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.GustsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gusts' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.GustsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TailHeadWind() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.TailHeadWindColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TailHeadWind' in table 'Frequency_Model_Parameters' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.TailHeadWindColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TailHeadWind_2_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.TailHeadWind_2_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TailHeadWind_2_5' in table 'Frequency_Model_Parameters' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.TailHeadWind_2_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TailHeadWind_5_12() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.TailHeadWind_5_12Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TailHeadWind_5_12' in table 'Frequency_Model_Parameters' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.TailHeadWind_5_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Icing() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.IcingColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Icing' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.IcingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Slush() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.SlushColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Slush' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.SlushColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Snow() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.SnowColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Snow' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.SnowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Frozen_Precipitation() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Frozen_PrecipitationColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Frozen_Precipitation' in table 'Frequency_Model_Parameters' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Frozen_PrecipitationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rain() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.RainColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rain' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.RainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Temperature() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.TemperatureColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Temperature' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.TemperatureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Temperature_Less_5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Temperature_Less_5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Temperature_Less_5' in table 'Frequency_Model_Parameters' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Temperature_Less_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Temperature_5_15() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Temperature_5_15Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Temperature_5_15' in table 'Frequency_Model_Parameters' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Temperature_5_15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Thunderstorm() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.ThunderstormColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Thunderstorm' in table 'Frequency_Model_Parameters' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.ThunderstormColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Turboprop() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.TurbopropColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Turboprop' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.TurbopropColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ForeignDomestic() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.ForeignDomesticColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ForeignDomestic' in table 'Frequency_Model_Parameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.ForeignDomesticColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HubNoHub() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.HubNoHubColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HubNoHub' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.HubNoHubColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Criticality_Factor() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Criticality_FactorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Criticality_Factor' in table 'Frequency_Model_Parameters' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Criticality_FactorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Night() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.NightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Night' in table 'Frequency_Model_Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.NightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Aircraft_Class_DEF() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_DEFColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aircraft_Class_DEF' in table 'Frequency_Model_Parameters' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_DEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ceiling_1000_2500() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Ceiling_1000_2500Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ceiling_1000_2500' in table 'Frequency_Model_Parameters' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Ceiling_1000_2500Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TailHeadWind_More_12() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.TailHeadWind_More_12Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TailHeadWind_More_12' in table 'Frequency_Model_Parameters' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.TailHeadWind_More_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Temperature_More_25() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFrequency_Model_Parameters.Temperature_More_25Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Temperature_More_25' in table 'Frequency_Model_Parameters' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequency_Model_Parameters.Temperature_More_25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncidentNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.IncidentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncidentNull()
            Me(Me.tableFrequency_Model_Parameters.IncidentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConstantNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.ConstantColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConstantNull()
            Me(Me.tableFrequency_Model_Parameters.ConstantColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjusted_ConstantNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Adjusted_ConstantColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjusted_ConstantNull()
            Me(Me.tableFrequency_Model_Parameters.Adjusted_ConstantColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_Class_FNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.User_Class_FColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_Class_FNull()
            Me(Me.tableFrequency_Model_Parameters.User_Class_FColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_Class_GNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.User_Class_GColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_Class_GNull()
            Me(Me.tableFrequency_Model_Parameters.User_Class_GColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUser_Class_TCNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.User_Class_TCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUser_Class_TCNull()
            Me(Me.tableFrequency_Model_Parameters.User_Class_TCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAircraft_Class_ABNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Aircraft_Class_ABColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAircraft_Class_ABNull()
            Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_ABColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAircraft_Class_DNull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Aircraft_Class_DColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAircraft_Class_DNull()
            Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_DColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAircraft_Class_DENull() As Boolean
            Return Me.IsNull(Me.tableFrequency_Model_Parameters.Aircraft_Class_DEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAircraft_Class_DENull()
            Me(Me.tableFrequency_Model_Parameters.Aircraft_Class_DEColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
