Public Class AnalysisTests

    Private Function Query(ByVal strDb As String, ByVal strSQL As String) As DataTable
        Dim dt As New DataTable
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strDb.Replace("\", "/"))
            cn.Open()
            Using da As New Mono.Data.Sqlite.SqliteDataAdapter(strSQL, cn)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Private ReadOnly Property MainDb As String
        Get
            Return Path.Combine(AppFolder, "ZENVIREL408_main.mdb")
        End Get
    End Property

    Private Function RunFrequency(ByVal frm As RunAnalysis) As DataTable
        Answer("No")
        frm.cmdIncProb.PerformClick()
        Return Query(gdbproject, "SELECT p.*, f.RUNWAY_ID, f.AIRCRAFT_TYPE FROM NOD_Probabilities p JOIN NOD_Final f ON f.NOD_ID = p.NOD_ID ORDER BY p.NOD_ID")
    End Function

    <Fact>
    Public Sub FrequencyStepGivesOneRowPerOperationWithDataAndFlagsTheUnknownAircraft()
        Reset()
        MakeAnalysisProject()
        Dim frm As New RunAnalysis
        frm.Show()
        Dim dtProb = RunFrequency(frm)
        frm.Close()

        Assert.Equal(4, dtProb.Rows.Count)
        Assert.DoesNotContain(dtProb.Rows.Cast(Of DataRow), Function(r) CStr(r("AIRCRAFT_TYPE")) = "ZZZZ")
        ' Operation 1: B738 landing on 09 at 10:15, wind 240/20, 15 C, visibility 10, ceiling 3000.
        Dim dblX = 20 * Math.Abs(Math.Cos((90 - (240 - 90)) * 0.01745329))
        Dim dblT = -20 * Math.Cos((240 - 90) * 0.01745329)
        Dim dblD = 5400 * (0.07 * 100 / 1000 + 1) * (0.01 * (5 / 9 * 27 - (15 - 1.981 * 100 / 1000)) + 1) + 22 * dblT
        Dim dblLogit = -13 + 0.05 * dblX + 0.3 + 0.04 * dblT + 0.7 - 0.01 * 15 - 0.05 * 10 - 0.2 + 1.5 * Math.Log10(dblD / 7500)
        Assert.InRange(CDbl(dtProb.Rows(0)("P_LDOR")) * (1 + Math.Exp(-dblLogit)), 0.99999, 1.00001)
        Assert.Equal("H", dtProb.Rows(0)("XWind"))
        Assert.True(IsDBNull(dtProb.Rows(0)("P_TOOR")))
        Assert.True(CDbl(dtProb.Rows(1)("P_TOOR")) > 0)

        Dim dtNOD = Query(gdbproject, "SELECT AIRCRAFT_TYPE, CTRL_Aircraft, CTRL_Climate FROM NOD_Final WHERE CTRL_Aircraft <> 0 OR CTRL_Climate <> 0")
        Assert.Equal("ZZZZ", dtNOD.Rows.Cast(Of DataRow).Single()("AIRCRAFT_TYPE"))
        Assert.Contains(Messages, Function(m) m.StartsWith("Analysis Information: Aircraft and/or weather data could not be found for 1 operations"))
        Assert.Equal(2, Query(MainDb, "SELECT * FROM RWY_Characteristics WHERE CTRL_IncProb <> 0").Rows.Count)
    End Sub

End Class
