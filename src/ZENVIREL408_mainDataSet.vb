' Defines a typed ADO.NET DataSet with two typed tables. One table holds rows of model parameters:
' a string Incident key followed by 42 Double factors. The other table exposes result columns
' keyed by project and runway. Each table builds its columns in a fixed order in InitClass and
' keeps references to them in fields. InitVars re-reads those references by column name after
' Clone or deserialization. Row events from the base DataTable are re-raised as typed events, and
' GetTypedTableSchema gives XML serialization a schema, adding the DataSet's schema to the
' caller's set only when an identical copy is not already present.
Option Strict Off
Option Explicit On

Partial Public Class ZENVIREL408_mainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Frequency_Model_ParametersDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Builds and attaches a row in one call. The 43 arguments go into the row by position, not
        ''' by name, so their order must match the column order created in InitClass. Note that some
        ''' related columns are not adjacent: Aircraft_Class_DEF, Ceiling_1000_2500,
        ''' TailHeadWind_More_12 and Temperature_More_25 come last, after Night. If a column is
        ''' inserted or moved in InitClass without changing this signature and the array below in
        ''' the same way, values land silently in the wrong column, because every slot except
        ''' Incident is a Double.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFrequency_Model_ParametersRow( _
                    ByVal Incident As String,  _
                    ByVal Constant As Double,  _
                    ByVal Adjusted_Constant As Double,  _
                    ByVal User_Class_F As Double,  _
                    ByVal User_Class_G As Double,  _
                    ByVal User_Class_TC As Double,  _
                    ByVal Aircraft_Class_AB As Double,  _
                    ByVal Aircraft_Class_D As Double,  _
                    ByVal Aircraft_Class_DE As Double,  _
                    ByVal Aircraft_Class_F As Double,  _
                    ByVal Ceiling_Less_200 As Double,  _
                    ByVal Ceiling_200_1000 As Double,  _
                    ByVal Visibility As Double,  _
                    ByVal Visibility_Less_2 As Double,  _
                    ByVal Visibility_2_4 As Double,  _
                    ByVal Visibility_4_8 As Double,  _
                    ByVal Fog As Double,  _
                    ByVal Xwind As Double,  _
                    ByVal Xwind_5_12 As Double,  _
                    ByVal Xwind_2_5 As Double,  _
                    ByVal Xwind_More_12 As Double,  _
                    ByVal Gusts As Double,  _
                    ByVal TailHeadWind As Double,  _
                    ByVal TailHeadWind_2_5 As Double,  _
                    ByVal TailHeadWind_5_12 As Double,  _
                    ByVal Icing As Double,  _
                    ByVal Slush As Double,  _
                    ByVal Snow As Double,  _
                    ByVal Frozen_Precipitation As Double,  _
                    ByVal Rain As Double,  _
                    ByVal Temperature As Double,  _
                    ByVal Temperature_Less_5 As Double,  _
                    ByVal Temperature_5_15 As Double,  _
                    ByVal Thunderstorm As Double,  _
                    ByVal Turboprop As Double,  _
                    ByVal ForeignDomestic As Double,  _
                    ByVal HubNoHub As Double,  _
                    ByVal Criticality_Factor As Double,  _
                    ByVal Night As Double,  _
                    ByVal Aircraft_Class_DEF As Double,  _
                    ByVal Ceiling_1000_2500 As Double,  _
                    ByVal TailHeadWind_More_12 As Double,  _
                    ByVal Temperature_More_25 As Double) As Frequency_Model_ParametersRow
            ' NewRow creates its row through NewRowFromBuilder, so this cast to the typed row
            ' always succeeds. The row stays detached until Rows.Add, so no row events fire yet.
            Dim rowFrequency_Model_ParametersRow As Frequency_Model_ParametersRow = CType(Me.NewRow,Frequency_Model_ParametersRow)
            ' The array index is the column index. For example, Incident is 0, Constant is 1,
            ' Xwind is 17, Xwind_5_12 is 18 and Xwind_2_5 is 19, because the 5_12 band was added
            ' before the 2_5 band. The last element, Temperature_More_25, is index 42.
            Dim columnValuesArray() As Object = New Object() {Incident, Constant, Adjusted_Constant, User_Class_F, _
                    User_Class_G, User_Class_TC, Aircraft_Class_AB, Aircraft_Class_D, Aircraft_Class_DE, Aircraft_Class_F, _
                    Ceiling_Less_200, Ceiling_200_1000, Visibility, Visibility_Less_2, Visibility_2_4, Visibility_4_8, _
                    Fog, Xwind, Xwind_5_12, Xwind_2_5, Xwind_More_12, Gusts, TailHeadWind, TailHeadWind_2_5, TailHeadWind_5_12, _
                    Icing, Slush, Snow, Frozen_Precipitation, Rain, Temperature, Temperature_Less_5, Temperature_5_15, _
                    Thunderstorm, Turboprop, ForeignDomestic, HubNoHub, Criticality_Factor, Night, Aircraft_Class_DEF, Ceiling_1000_2500, TailHeadWind_More_12, Temperature_More_25}
            ' Assigning ItemArray converts and validates each value against its column. An
            ' Incident string longer than the 255-character MaxLength set in InitClass throws
            ' here, before the row is added.
            rowFrequency_Model_ParametersRow.ItemArray = columnValuesArray
            ' Adding the row raises RowChanging and then RowChanged with the Add action, which
            ' reach the typed events through the OnRowChanging and OnRowChanged overrides. A
            ' constraint violation throws here, and the row is not added.
            Me.Rows.Add(rowFrequency_Model_ParametersRow)
            Return rowFrequency_Model_ParametersRow
        End Function
        
        ''' <summary>
        ''' Enumerating the table walks Rows, so For Each over the table yields the typed row
        ''' objects in the order of the collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Base Clone copies the schema into a fresh instance obtained from CreateInstance, without
        ''' rows. InitVars then points the clone's column fields at the clone's own Columns
        ''' collection. Without this step, the typed column accessors on the copy would keep
        ''' referring to columns of the original table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Frequency_Model_ParametersDataTable = CType(MyBase.Clone,Frequency_Model_ParametersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Base Clone and Copy call this to obtain an empty table of the same class, so copies stay
        ''' typed rather than becoming plain DataTable objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Frequency_Model_ParametersDataTable
        End Function
        
        ''' <summary>
        ''' Re-binds every column field by looking up its name in Columns. It must run whenever the
        ''' columns already exist but the fields may not refer to them, as after Clone. The string
        ''' indexer of DataColumnCollection returns Nothing for an unknown name, so a renamed column
        ''' leaves its field as Nothing instead of throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIncident = MyBase.Columns("Incident")
            Me.columnConstant = MyBase.Columns("Constant")
            Me.columnAdjusted_Constant = MyBase.Columns("Adjusted_Constant")
            Me.columnUser_Class_F = MyBase.Columns("User_Class_F")
            Me.columnUser_Class_G = MyBase.Columns("User_Class_G")
            Me.columnUser_Class_TC = MyBase.Columns("User_Class_TC")
            Me.columnAircraft_Class_AB = MyBase.Columns("Aircraft_Class_AB")
            Me.columnAircraft_Class_D = MyBase.Columns("Aircraft_Class_D")
            Me.columnAircraft_Class_DE = MyBase.Columns("Aircraft_Class_DE")
            Me.columnAircraft_Class_F = MyBase.Columns("Aircraft_Class_F")
            Me.columnCeiling_Less_200 = MyBase.Columns("Ceiling_Less_200")
            Me.columnCeiling_200_1000 = MyBase.Columns("Ceiling_200_1000")
            Me.columnVisibility = MyBase.Columns("Visibility")
            Me.columnVisibility_Less_2 = MyBase.Columns("Visibility_Less_2")
            Me.columnVisibility_2_4 = MyBase.Columns("Visibility_2_4")
            Me.columnVisibility_4_8 = MyBase.Columns("Visibility_4_8")
            Me.columnFog = MyBase.Columns("Fog")
            Me.columnXwind = MyBase.Columns("Xwind")
            Me.columnXwind_5_12 = MyBase.Columns("Xwind_5_12")
            Me.columnXwind_2_5 = MyBase.Columns("Xwind_2_5")
            Me.columnXwind_More_12 = MyBase.Columns("Xwind_More_12")
            Me.columnGusts = MyBase.Columns("Gusts")
            Me.columnTailHeadWind = MyBase.Columns("TailHeadWind")
            Me.columnTailHeadWind_2_5 = MyBase.Columns("TailHeadWind_2_5")
            Me.columnTailHeadWind_5_12 = MyBase.Columns("TailHeadWind_5_12")
            Me.columnIcing = MyBase.Columns("Icing")
            Me.columnSlush = MyBase.Columns("Slush")
            Me.columnSnow = MyBase.Columns("Snow")
            Me.columnFrozen_Precipitation = MyBase.Columns("Frozen_Precipitation")
            Me.columnRain = MyBase.Columns("Rain")
            Me.columnTemperature = MyBase.Columns("Temperature")
            Me.columnTemperature_Less_5 = MyBase.Columns("Temperature_Less_5")
            Me.columnTemperature_5_15 = MyBase.Columns("Temperature_5_15")
            Me.columnThunderstorm = MyBase.Columns("Thunderstorm")
            Me.columnTurboprop = MyBase.Columns("Turboprop")
            Me.columnForeignDomestic = MyBase.Columns("ForeignDomestic")
            Me.columnHubNoHub = MyBase.Columns("HubNoHub")
            Me.columnCriticality_Factor = MyBase.Columns("Criticality_Factor")
            Me.columnNight = MyBase.Columns("Night")
            Me.columnAircraft_Class_DEF = MyBase.Columns("Aircraft_Class_DEF")
            Me.columnCeiling_1000_2500 = MyBase.Columns("Ceiling_1000_2500")
            Me.columnTailHeadWind_More_12 = MyBase.Columns("TailHeadWind_More_12")
            Me.columnTemperature_More_25 = MyBase.Columns("Temperature_More_25")
        End Sub
        
        ''' <summary>
        ''' Creates the schema once: every column is appended in turn, and this order fixes the
        ''' positions that AddFrequency_Model_ParametersRow fills through ItemArray.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Incident is the only String column; every other column is Double. Each column is
            ' created with no expression (the Nothing argument) and is written as an XML element
            ' rather than an attribute.
            Me.columnIncident = New Global.System.Data.DataColumn("Incident", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncident)
            Me.columnConstant = New Global.System.Data.DataColumn("Constant", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConstant)
            Me.columnAdjusted_Constant = New Global.System.Data.DataColumn("Adjusted_Constant", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjusted_Constant)
            Me.columnUser_Class_F = New Global.System.Data.DataColumn("User_Class_F", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Class_F)
            Me.columnUser_Class_G = New Global.System.Data.DataColumn("User_Class_G", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Class_G)
            Me.columnUser_Class_TC = New Global.System.Data.DataColumn("User_Class_TC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Class_TC)
            Me.columnAircraft_Class_AB = New Global.System.Data.DataColumn("Aircraft_Class_AB", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAircraft_Class_AB)
            Me.columnAircraft_Class_D = New Global.System.Data.DataColumn("Aircraft_Class_D", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAircraft_Class_D)
            Me.columnAircraft_Class_DE = New Global.System.Data.DataColumn("Aircraft_Class_DE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAircraft_Class_DE)
            Me.columnAircraft_Class_F = New Global.System.Data.DataColumn("Aircraft_Class_F", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAircraft_Class_F)
            Me.columnCeiling_Less_200 = New Global.System.Data.DataColumn("Ceiling_Less_200", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCeiling_Less_200)
            Me.columnCeiling_200_1000 = New Global.System.Data.DataColumn("Ceiling_200_1000", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCeiling_200_1000)
            Me.columnVisibility = New Global.System.Data.DataColumn("Visibility", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisibility)
            Me.columnVisibility_Less_2 = New Global.System.Data.DataColumn("Visibility_Less_2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisibility_Less_2)
            Me.columnVisibility_2_4 = New Global.System.Data.DataColumn("Visibility_2_4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisibility_2_4)
            Me.columnVisibility_4_8 = New Global.System.Data.DataColumn("Visibility_4_8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisibility_4_8)
            Me.columnFog = New Global.System.Data.DataColumn("Fog", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFog)
            Me.columnXwind = New Global.System.Data.DataColumn("Xwind", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXwind)
            Me.columnXwind_5_12 = New Global.System.Data.DataColumn("Xwind_5_12", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXwind_5_12)
            Me.columnXwind_2_5 = New Global.System.Data.DataColumn("Xwind_2_5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXwind_2_5)
            Me.columnXwind_More_12 = New Global.System.Data.DataColumn("Xwind_More_12", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXwind_More_12)
            Me.columnGusts = New Global.System.Data.DataColumn("Gusts", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGusts)
            Me.columnTailHeadWind = New Global.System.Data.DataColumn("TailHeadWind", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTailHeadWind)
            Me.columnTailHeadWind_2_5 = New Global.System.Data.DataColumn("TailHeadWind_2_5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTailHeadWind_2_5)
            Me.columnTailHeadWind_5_12 = New Global.System.Data.DataColumn("TailHeadWind_5_12", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTailHeadWind_5_12)
            Me.columnIcing = New Global.System.Data.DataColumn("Icing", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIcing)
            Me.columnSlush = New Global.System.Data.DataColumn("Slush", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlush)
            Me.columnSnow = New Global.System.Data.DataColumn("Snow", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSnow)
            Me.columnFrozen_Precipitation = New Global.System.Data.DataColumn("Frozen_Precipitation", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrozen_Precipitation)
            Me.columnRain = New Global.System.Data.DataColumn("Rain", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRain)
            Me.columnTemperature = New Global.System.Data.DataColumn("Temperature", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperature)
            Me.columnTemperature_Less_5 = New Global.System.Data.DataColumn("Temperature_Less_5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperature_Less_5)
            Me.columnTemperature_5_15 = New Global.System.Data.DataColumn("Temperature_5_15", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperature_5_15)
            Me.columnThunderstorm = New Global.System.Data.DataColumn("Thunderstorm", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThunderstorm)
            Me.columnTurboprop = New Global.System.Data.DataColumn("Turboprop", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTurboprop)
            Me.columnForeignDomestic = New Global.System.Data.DataColumn("ForeignDomestic", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeignDomestic)
            Me.columnHubNoHub = New Global.System.Data.DataColumn("HubNoHub", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHubNoHub)
            Me.columnCriticality_Factor = New Global.System.Data.DataColumn("Criticality_Factor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriticality_Factor)
            Me.columnNight = New Global.System.Data.DataColumn("Night", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNight)
            Me.columnAircraft_Class_DEF = New Global.System.Data.DataColumn("Aircraft_Class_DEF", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAircraft_Class_DEF)
            Me.columnCeiling_1000_2500 = New Global.System.Data.DataColumn("Ceiling_1000_2500", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCeiling_1000_2500)
            Me.columnTailHeadWind_More_12 = New Global.System.Data.DataColumn("TailHeadWind_More_12", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTailHeadWind_More_12)
            Me.columnTemperature_More_25 = New Global.System.Data.DataColumn("Temperature_More_25", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperature_More_25)
            ' This is the only length limit in the table. Values assigned to Incident that are
            ' longer than 255 characters are rejected when they are set.
            Me.columnIncident.MaxLength = 255
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row with default column values. The caller fills it in and then
        ''' adds it through Rows.Add; until then the table does not contain it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFrequency_Model_ParametersRow() As Frequency_Model_ParametersRow
            Return CType(Me.NewRow,Frequency_Model_ParametersRow)
        End Function
        
        ''' <summary>
        ''' DataTable calls this for every row it creates, including rows from NewRow, loading and
        ''' merging. As a result every row in this table is a Frequency_Model_ParametersRow, which
        ''' is what makes the CType casts in this class safe.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Frequency_Model_ParametersRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports the typed row class to the base DataTable, so arrays of rows that it builds
        ''' internally use that element type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Frequency_Model_ParametersRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so plain RowChanged subscribers are notified before the
        ''' typed event. The backing delegate is checked so that the wrapper event-args object is
        ''' only allocated when someone is listening. The e.Action value passes through unchanged,
        ''' for example Add after Rows.Add or Change after an edit ends.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Frequency_Model_ParametersRowChangedEvent) Is Nothing) Then
                RaiseEvent Frequency_Model_ParametersRowChanged(Me, New Frequency_Model_ParametersRowChangeEvent(CType(e.Row,Frequency_Model_ParametersRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before a change is committed. An exception thrown by a handler propagates out of
        ''' the operation that triggered it, such as Rows.Add or EndEdit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Frequency_Model_ParametersRowChangingEvent) Is Nothing) Then
                RaiseEvent Frequency_Model_ParametersRowChanging(Me, New Frequency_Model_ParametersRowChangeEvent(CType(e.Row,Frequency_Model_ParametersRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised after a row is marked deleted. The row object is still passed on, but it is now
        ''' in the Deleted state, so reading its current values throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Frequency_Model_ParametersRowDeletedEvent) Is Nothing) Then
                RaiseEvent Frequency_Model_ParametersRowDeleted(Me, New Frequency_Model_ParametersRowChangeEvent(CType(e.Row,Frequency_Model_ParametersRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before a row is deleted, while its values can still be read. Any typed handler
        ''' runs after the base DataTable's RowDeleting subscribers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Frequency_Model_ParametersRowDeletingEvent) Is Nothing) Then
                RaiseEvent Frequency_Model_ParametersRowDeleting(Me, New Frequency_Model_ParametersRowChangeEvent(CType(e.Row,Frequency_Model_ParametersRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection entirely, rather than leaving it marked
        ''' Deleted. As a result, an adapter update later sees no pending delete for it; to keep a
        ''' pending delete, use the row's Delete method instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFrequency_Model_ParametersRow(ByVal row As Frequency_Model_ParametersRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Supplies the XML schema type for this table during serialization, in the same way as the
        ''' XmlSchemaProviderAttribute on RWY_ProbResultsDataTable names this function. The returned
        ''' complex type accepts any content from the XML Schema namespace (zero or more items),
        ''' followed by one required diffgram element. It also carries fixed attributes that name
        ''' the DataSet's namespace and this table type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A throwaway DataSet instance is created only to read its Namespace and its
            ' serializable schema; none of its data is used.
            Dim ds As ZENVIREL408_mainDataSet = New ZENVIREL408_mainDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' A MaxOccurs of Decimal.MaxValue is how XmlSchemaAny is marked as unbounded.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 makes the diffgram element required
            ' exactly once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Frequency_Model_ParametersDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset schema is compared against the schemas already in xs and added only when
            ' needed, so that repeated calls do not register duplicate schemas for the same
            ' namespace.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only schemas with the same target namespace are candidates. When none are present,
            ' the comparison is skipped and the schema is added directly.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is truncated for each candidate so that stale bytes from a longer
                        ' earlier schema never take part in the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different serialized length cannot match, so the byte-by-byte
                        ' scan only runs when the lengths are equal.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances both streams one byte at a time until s1 is exhausted or a
                            ' pair of bytes differs. For example, with two 10-byte streams that
                            ' first differ at the fourth byte, the loop stops with s1.Position at
                            ' 4, which is not 10, so that candidate is rejected.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so an identical
                            ' schema is already registered and the type is returned without adding
                            ' anything.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every path out of the Try,
                    ' including the early Return when a match is found.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no schema exists for the namespace, or when none of the existing ones
            ' is byte-for-byte identical. The dataset schema is added to the set before the type
            ' is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RWY_ProbResultsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Creates a standalone table. BeginInit and EndInit bracket the column setup done in
        ''' InitClass, so initialization-time settings are applied once, after all columns exist.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RWY_ProbResults"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings from an existing table, not its columns or rows.
        ''' table.DataSet must not be Nothing, because it is dereferenced in each comparison below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its DataSet's value. Otherwise they are left alone, so this table keeps following
            ' whatever DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through ToString, which gives the culture name. Two CultureInfo
            ' objects with the same name therefore count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, because they are not
            ' inherited from a DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Deserialization path: the base constructor restores columns and rows from the
        ''' SerializationInfo. InitVars then has to re-bind the column fields, because InitClass
        ''' does not run on this path.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each of these read-only properties returns the cached column object, letting callers use
        ''' row indexers and expressions without string column names. The value is only as current
        ''' as the last InitClass or InitVars call on this instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Project_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RWY_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRWY_ID
            End Get
        End Property
        
        ''' <summary>
        ''' The _prob group has five columns, LDOR, LDUS, TOOR, LDVO and TOVO, and the _prob_risk
        ''' group that follows uses the same five prefixes in the same order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_prob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_prob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_prob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_prob
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_probColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_prob
            End Get
        End Property
        
        ''' <summary>
        ''' The _prob_risk columns mirror the _prob columns one for one, so any code that walks both
        ''' groups by prefix can pair them by position.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_prob_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDUS_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDUS_prob_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_prob_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_prob_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_prob_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_prob_risk
            End Get
        End Property
        
        ''' <summary>
        ''' The _CIAP group has four columns, LDOR, TOOR, LDVO and TOVO, with no LDUS entry, unlike
        ''' the _prob group. Code that loops over all five prefixes must handle this absence.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_CIAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_CIAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_CIAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOVO_CIAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOVO_CIAP
            End Get
        End Property
        
        ''' <summary>
        ''' The _CIAP_risk accessors follow the prefix order of the _CIAP group, starting with LDOR
        ''' and then TOOR.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDOR_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDOR_CIAP_risk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TOOR_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOR_CIAP_risk
            End Get
        End Property
        
        ''' <summary>
        ''' Like the other accessors, this returns the column cached in a field rather than looking
        ''' it up by name on each call, so a renamed column only shows up here after InitVars runs
        ''' again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LDVO_CIAP_riskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLDVO_CIAP_risk
            End Get
        End Property
        
    End Class
    
End Class
