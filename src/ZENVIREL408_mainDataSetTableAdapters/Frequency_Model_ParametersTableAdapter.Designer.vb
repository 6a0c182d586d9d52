Namespace ZENVIREL408_mainDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class Frequency_Model_ParametersTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Frequency_Model_Parameters"
            tableMapping.ColumnMappings.Add("Incident", "Incident")
            tableMapping.ColumnMappings.Add("Constant", "Constant")
            tableMapping.ColumnMappings.Add("Adjusted_Constant", "Adjusted_Constant")
            tableMapping.ColumnMappings.Add("User_Class_F", "User_Class_F")
            tableMapping.ColumnMappings.Add("User_Class_G", "User_Class_G")
            tableMapping.ColumnMappings.Add("User_Class_TC", "User_Class_TC")
            tableMapping.ColumnMappings.Add("Aircraft_Class_AB", "Aircraft_Class_AB")
            tableMapping.ColumnMappings.Add("Aircraft_Class_D", "Aircraft_Class_D")
            tableMapping.ColumnMappings.Add("Aircraft_Class_DE", "Aircraft_Class_DE")
            tableMapping.ColumnMappings.Add("Aircraft_Class_F", "Aircraft_Class_F")
            tableMapping.ColumnMappings.Add("Ceiling_Less_200", "Ceiling_Less_200")
            tableMapping.ColumnMappings.Add("Ceiling_200_1000", "Ceiling_200_1000")
            tableMapping.ColumnMappings.Add("Visibility", "Visibility")
            tableMapping.ColumnMappings.Add("Visibility_Less_2", "Visibility_Less_2")
            tableMapping.ColumnMappings.Add("Visibility_2_4", "Visibility_2_4")
            tableMapping.ColumnMappings.Add("Visibility_4_8", "Visibility_4_8")
            tableMapping.ColumnMappings.Add("Fog", "Fog")
            tableMapping.ColumnMappings.Add("Xwind", "Xwind")
            tableMapping.ColumnMappings.Add("Xwind_5_12", "Xwind_5_12")
            tableMapping.ColumnMappings.Add("Xwind_2_5", "Xwind_2_5")
            tableMapping.ColumnMappings.Add("Xwind_More_12", "Xwind_More_12")
            tableMapping.ColumnMappings.Add("Gusts", "Gusts")
            tableMapping.ColumnMappings.Add("TailHeadWind", "TailHeadWind")
            tableMapping.ColumnMappings.Add("TailHeadWind_2_5", "TailHeadWind_2_5")
            tableMapping.ColumnMappings.Add("TailHeadWind_5_12", "TailHeadWind_5_12")
            tableMapping.ColumnMappings.Add("Icing", "Icing")
            tableMapping.ColumnMappings.Add("Slush", "Slush")
            tableMapping.ColumnMappings.Add("Snow", "Snow")
            tableMapping.ColumnMappings.Add("Frozen_Precipitation", "Frozen_Precipitation")
            tableMapping.ColumnMappings.Add("Rain", "Rain")
            tableMapping.ColumnMappings.Add("Temperature", "Temperature")
            tableMapping.ColumnMappings.Add("Temperature_Less_5", "Temperature_Less_5")
            tableMapping.ColumnMappings.Add("Temperature_5_15", "Temperature_5_15")
            tableMapping.ColumnMappings.Add("Thunderstorm", "Thunderstorm")
            tableMapping.ColumnMappings.Add("Turboprop", "Turboprop")
            tableMapping.ColumnMappings.Add("ForeignDomestic", "ForeignDomestic")
            tableMapping.ColumnMappings.Add("HubNoHub", "HubNoHub")
            tableMapping.ColumnMappings.Add("Criticality_Factor", "Criticality_Factor")
            tableMapping.ColumnMappings.Add("Night", "Night")
            tableMapping.ColumnMappings.Add("Aircraft_Class_DEF", "Aircraft_Class_DEF")
            tableMapping.ColumnMappings.Add("Ceiling_1000_2500", "Ceiling_1000_2500")
            tableMapping.ColumnMappings.Add("TailHeadWind_More_12", "TailHeadWind_More_12")
            tableMapping.ColumnMappings.Add("Temperature_More_25", "Temperature_More_25")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `Frequency_Model_Parameters` (`Incident`, `Constant`, `Adjusted_Constant`, "& _ 
                "`User_Class_F`, `User_Class_G`, `User_Class_TC`, `Aircraft_Class_AB`, `Aircraft_Class_D`, "& _ 
                "`Aircraft_Class_DE`, `Aircraft_Class_F`, `Ceiling_Less_200`, `Ceiling_200_1000`, `Visibility`, "& _ 
                "`Visibility_Less_2`, `Visibility_2_4`, `Visibility_4_8`, `Fog`, `Xwind`, `Xwind_5_12`, `Xwind_2_5`, "& _ 
                "`Xwind_More_12`, `Gusts`, `TailHeadWind`, `TailHeadWind_2_5`, `TailHeadWind_5_12`, `Icing`, `Slush`, "& _ 
                "`Snow`, `Frozen_Precipitation`, `Rain`, `Temperature`, `Temperature_Less_5`, `Temperature_5_15`, "& _ 
                "`Thunderstorm`, `Turboprop`, `ForeignDomestic`, `HubNoHub`, `Criticality_Factor`, `Night`, "& _ 
                "`Aircraft_Class_DEF`, `Ceiling_1000_2500`, `TailHeadWind_More_12`, `Temperature_More_25`) VALUES "& _ 
                "(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Incident", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Incident", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Constant", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Constant", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Adjusted_Constant", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Adjusted_Constant", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("User_Class_F", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_Class_F", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("User_Class_G", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_Class_G", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("User_Class_TC", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_Class_TC", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Aircraft_Class_AB", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Aircraft_Class_AB", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Aircraft_Class_D", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Aircraft_Class_D", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Aircraft_Class_DE", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Aircraft_Class_DE", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Aircraft_Class_F", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Aircraft_Class_F", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Ceiling_Less_200", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Ceiling_Less_200", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Ceiling_200_1000", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Ceiling_200_1000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Visibility", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Visibility", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Visibility_Less_2", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Visibility_Less_2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Visibility_2_4", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Visibility_2_4", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Visibility_4_8", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Visibility_4_8", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Fog", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Fog", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Xwind", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Xwind", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Xwind_5_12", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Xwind_5_12", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Xwind_2_5", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Xwind_2_5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Xwind_More_12", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Xwind_More_12", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Gusts", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Gusts", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TailHeadWind", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TailHeadWind", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TailHeadWind_2_5", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TailHeadWind_2_5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TailHeadWind_5_12", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TailHeadWind_5_12", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Icing", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Icing", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Slush", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Slush", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Snow", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Snow", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Frozen_Precipitation", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Frozen_Precipitation", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Rain", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Rain", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Temperature", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Temperature", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Temperature_Less_5", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Temperature_Less_5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Temperature_5_15", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Temperature_5_15", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Thunderstorm", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Thunderstorm", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Turboprop", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Turboprop", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ForeignDomestic", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ForeignDomestic", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("HubNoHub", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HubNoHub", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Criticality_Factor", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Criticality_Factor", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Night", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Night", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Aircraft_Class_DEF", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Aircraft_Class_DEF", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Ceiling_1000_2500", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Ceiling_1000_2500", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TailHeadWind_More_12", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TailHeadWind_More_12", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Temperature_More_25", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Temperature_More_25", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\ZENVIREL408_main.mdb"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Incident, Constant, Adjusted_Constant, User_Class_F, User_Class_G, User_C"& _ 
                "lass_TC, Aircraft_Class_AB, Aircraft_Class_D, Aircraft_Class_DE, Aircraft_Class_F"& _ 
                ", Ceiling_Less_200, Ceiling_200_1000, Visibility, Visibility_Less_2, Visibility_"& _ 
                "2_4, Visibility_4_8, Fog, Xwind, Xwind_5_12, Xwind_2_5, Xwind_More_12, Gusts, Ta"& _ 
                "ilHeadWind, TailHeadWind_2_5, TailHeadWind_5_12, Icing, Slush, Snow, Frozen_Prec"& _ 
                "ipitation, Rain, Temperature, Temperature_Less_5, Temperature_5_15, Thunderstorm"& _ 
                ", Turboprop, ForeignDomestic, HubNoHub, Criticality_Factor, Night, Aircraft_Clas"& _ 
                "s_DEF, Ceiling_1000_2500, TailHeadWind_More_12, Temperature_More_25 FROM Frequen"& _ 
                "cy_Model_Parameters"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ZENVIREL408_mainDataSet.Frequency_Model_ParametersDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As ZENVIREL408_mainDataSet.Frequency_Model_ParametersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ZENVIREL408_mainDataSet.Frequency_Model_ParametersDataTable = New ZENVIREL408_mainDataSet.Frequency_Model_ParametersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As ZENVIREL408_mainDataSet.Frequency_Model_ParametersDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As ZENVIREL408_mainDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "Frequency_Model_Parameters")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Incident As String, ByVal Constant As Global.System.Nullable(Of Double), ByVal Adjusted_Constant As Global.System.Nullable(Of Double), ByVal User_Class_F As Global.System.Nullable(Of Double), ByVal User_Class_G As Global.System.Nullable(Of Double), ByVal User_Class_TC As Global.System.Nullable(Of Double), ByVal Aircraft_Class_AB As Global.System.Nullable(Of Double), ByVal Aircraft_Class_D As Global.System.Nullable(Of Double), ByVal Aircraft_Class_DE As Global.System.Nullable(Of Double), ByVal Aircraft_Class_F As Global.System.Nullable(Of Double), ByVal Ceiling_Less_200 As Global.System.Nullable(Of Double), ByVal Ceiling_200_1000 As Global.System.Nullable(Of Double), ByVal Visibility As Global.System.Nullable(Of Double), ByVal Visibility_Less_2 As Global.System.Nullable(Of Double), ByVal Visibility_2_4 As Global.System.Nullable(Of Double), ByVal Visibility_4_8 As Global.System.Nullable(Of Double), ByVal Fog As Global.System.Nullable(Of Double), ByVal Xwind As Global.System.Nullable(Of Double), ByVal Xwind_5_12 As Global.System.Nullable(Of Double), ByVal Xwind_2_5 As Global.System.Nullable(Of Double), ByVal Xwind_More_12 As Global.System.Nullable(Of Double), ByVal Gusts As Global.System.Nullable(Of Double), ByVal TailHeadWind As Global.System.Nullable(Of Double), ByVal TailHeadWind_2_5 As Global.System.Nullable(Of Double), ByVal TailHeadWind_5_12 As Global.System.Nullable(Of Double), ByVal Icing As Global.System.Nullable(Of Double), ByVal Slush As Global.System.Nullable(Of Double), ByVal Snow As Global.System.Nullable(Of Double), ByVal Frozen_Precipitation As Global.System.Nullable(Of Double), ByVal Rain As Global.System.Nullable(Of Double), ByVal Temperature As Global.System.Nullable(Of Double), ByVal Temperature_Less_5 As Global.System.Nullable(Of Double), ByVal Temperature_5_15 As Global.System.Nullable(Of Double), ByVal Thunderstorm As Global.System.Nullable(Of Double), ByVal Turboprop As Global.System.Nullable(Of Double), ByVal ForeignDomestic As Global.System.Nullable(Of Double), ByVal HubNoHub As Global.System.Nullable(Of Double), ByVal Criticality_Factor As Global.System.Nullable(Of Double), ByVal Night As Global.System.Nullable(Of Double), ByVal Aircraft_Class_DEF As Global.System.Nullable(Of Double), ByVal Ceiling_1000_2500 As Global.System.Nullable(Of Double), ByVal TailHeadWind_More_12 As Global.System.Nullable(Of Double), ByVal Temperature_More_25 As Global.System.Nullable(Of Double)) As Integer
            If (Incident Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Incident,String)
            End If
            If (Constant.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Constant.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Adjusted_Constant.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Adjusted_Constant.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (User_Class_F.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(User_Class_F.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (User_Class_G.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(User_Class_G.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (User_Class_TC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(User_Class_TC.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Aircraft_Class_AB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Aircraft_Class_AB.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Aircraft_Class_D.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Aircraft_Class_D.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Aircraft_Class_DE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Aircraft_Class_DE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Aircraft_Class_F.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Aircraft_Class_F.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Ceiling_Less_200.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Ceiling_Less_200.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Ceiling_200_1000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Ceiling_200_1000.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Visibility.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Visibility.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Visibility_Less_2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Visibility_Less_2.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Visibility_2_4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Visibility_2_4.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Visibility_4_8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Visibility_4_8.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Fog.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Fog.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Xwind.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Xwind.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Xwind_5_12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Xwind_5_12.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Xwind_2_5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Xwind_2_5.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Xwind_More_12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Xwind_More_12.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Gusts.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Gusts.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (TailHeadWind.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(TailHeadWind.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (TailHeadWind_2_5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(TailHeadWind_2_5.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (TailHeadWind_5_12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(TailHeadWind_5_12.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Icing.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Icing.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Slush.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Slush.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Snow.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Snow.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Frozen_Precipitation.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Frozen_Precipitation.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Rain.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Rain.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Temperature.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Temperature.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Temperature_Less_5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Temperature_Less_5.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Temperature_5_15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Temperature_5_15.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Thunderstorm.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Thunderstorm.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Turboprop.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Turboprop.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ForeignDomestic.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ForeignDomestic.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (HubNoHub.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(HubNoHub.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Criticality_Factor.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Criticality_Factor.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Night.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Night.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Aircraft_Class_DEF.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Aircraft_Class_DEF.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Ceiling_1000_2500.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Ceiling_1000_2500.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (TailHeadWind_More_12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(TailHeadWind_More_12.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Temperature_More_25.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Temperature_More_25.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
