''' <summary>The Jet rules the program's SQL and adapters rest on, on the main database beside the program.</summary>
Public Class JetTests

    <Fact>
    Public Sub AdoTakesJetSqlAndUpdatesTheCurrentRowInPlace()
        Reset()
        Dim cn As New ADODB.Connection
        ' All statements below are Jet SQL run through ADO on the main database.
        cn.Provider = "Microsoft.Jet.OLEDB.4.0"
        cn.Open(gdbmainname)
        ' The # date delimiters become quotes before execution, and O'Hare sits in double quotes,
        ' so its apostrophe does not end the literal.
        cn.Execute("INSERT INTO Projects ([Project Name], [Date File]) VALUES (""O'Hare"", #2024-03-05 14:00:00#)".Replace("#", "'"))
        cn.Execute("INSERT INTO RWY_Characteristics ([Project ID], RWY_ID) VALUES (7, ""09"")")
        cn.Execute("INSERT INTO RWY_Characteristics ([Project ID], RWY_ID) VALUES (7, ""27"")")
        Dim rs As ADODB.Recordset = CreateObject("ADODB.Recordset")
        ' Cursor type 2 is dynamic and lock type 3 optimistic, which lets the recordset write
        ' back; YEAR, MONTH, DAY and HOUR pick the single stored date.
        rs.Open("SELECT [Project Name] FROM Projects WHERE YEAR([Date File]) = 2024 AND MONTH([Date File]) = 3 AND DAY([Date File]) = 5 AND HOUR([Date File]) = 14", cn, 2, 3)
        Assert.Equal("O'Hare", rs.Fields("Project Name").Value)
        rs.Close()
        rs.Open("[RWY_Characteristics]", cn, 2, 3)
        ' Rows come in insertion order, field names match whatever their case, an unset number is
        ' NULL and an unset yes/no is False.
        Assert.Equal("09", rs.Fields("rwy_id").Value)
        Assert.Equal(DBNull.Value, rs.Fields("ASDA").Value)
        Assert.Equal(False, rs.Fields("CTRL_IncProb").Value)
        rs.MoveNext()
        ' The string "8500" is stored as the number 8500, and Update writes the current row, 27,
        ' back in place.
        rs.Fields("ASDA").Value = "8500"
        rs.Fields("CTRL_IncProb").Value = True
        rs.Update()
        rs.Close()
        ' DELETE * is Jet syntax; afterwards only the edited 27 row is left.
        cn.Execute("DELETE * FROM RWY_Characteristics WHERE RWY_ID = ""09""")
        rs.Open("SELECT * FROM RWY_Characteristics", cn, 2, 3)
        Assert.Equal("27", rs.Fields("RWY_ID").Value)
        Assert.Equal(8500.0, rs.Fields("ASDA").Value)
        Assert.Equal(True, rs.Fields("CTRL_IncProb").Value)
        rs.MoveNext()
        Assert.True(rs.EOF)
        rs.Close()
        cn.Close()
    End Sub

    <Fact>
    Public Sub AdapterBindsQuestionMarksByPositionAndStoresAnEmptyYesNoAsNo()
        Reset()
        Dim ds As New ZENVIREL408_mainDataSet
        ' The generated adapter binds its ? parameters by position when Update inserts the row,
        ' and Fill reads it back.
        Dim adp As New ZENVIREL408_mainDataSetTableAdapters.Project_CharacteristicsTableAdapter
        Dim row = ds.Project_Characteristics.NewProject_CharacteristicsRow()
        row("Project ID") = 3 : row("Growth") = 1.5 : row("Analyst") = "Ann"
        ds.Project_Characteristics.Rows.Add(row)
        adp.Update(ds.Project_Characteristics)
        adp.Fill(ds.Project_Characteristics)
        Dim r = ds.Project_Characteristics(0)
        ' Yes/no columns left unset come back False, while the unset Airport_Elevation stays NULL.
        Assert.Equal({"3", "1.5", "Ann", "False", "False"}, {r("Project ID").ToString(), r("Growth").ToString(), r("Analyst").ToString(), r("Airport_Hub").ToString(), r("Airport_SignificantTerrain").ToString()})
        Assert.True(r.IsNull("Airport_Elevation"))
    End Sub

End Class
