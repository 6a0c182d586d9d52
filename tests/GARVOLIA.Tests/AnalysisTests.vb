''' <summary>
''' Exercises the RunAnalysis form on the project that MakeAnalysisProject builds. It clicks the
''' frequency, off-RSA total and risk buttons and reads the written tables back with SQLite, from
''' the project database (gdbproject) and from the main database (MainDb). Every test starts with
''' Reset and MakeAnalysisProject, and the tests of the total and risk steps run the frequency step
''' first, through RunFrequency or OffRSATotal. Replies to prompts are given with Answer before the
''' click that raises them, and prompt texts are read back from Messages. The last test goes through
''' frmMain's menu, where verification stops before RunAnalysis opens.
''' </summary>
Public Class AnalysisTests

    ''' <summary>
    ''' Opens a new connection for each call and disposes it before returning, so the DataTable
    ''' handed back is detached and stays readable after later resets. It also runs DELETE and
    ''' UPDATE statements (see the theory test), in which case the table comes back empty.
    ''' </summary>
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

    ''' <summary>
    ''' The main database file beside the program, holding RWY_Characteristics and its CTRL_ flags,
    ''' as opposed to the per-project gdbproject.
    ''' </summary>
    Private ReadOnly Property MainDb As String
        Get
            Return Path.Combine(AppFolder, "ZENVIREL408_main.mdb")
        End Get
    End Property

    ''' <summary>
    ''' Runs the frequency step for whatever runway option the form currently shows. It returns one
    ''' row per probability row, joined to its operation so that each row carries its runway and
    ''' aircraft type.
    ''' </summary>
    Private Function RunFrequency(ByVal frm As RunAnalysis) As DataTable
        ' The reply must be queued before the click that prompts; the visualization test below
        ' answers Yes instead and gets the Missing Data workbook.
        Answer("No")
        frm.cmdIncProb.PerformClick()
        ' The inner join drops operations with no probability row, and ordering by NOD_ID makes
        ' Rows(0) the first operation.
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

        ' Five operations go in and four come out; the ZZZZ operation gets no probability row at
        ' all.
        Assert.Equal(4, dtProb.Rows.Count)
        Assert.DoesNotContain(dtProb.Rows.Cast(Of DataRow), Function(r) CStr(r("AIRCRAFT_TYPE")) = "ZZZZ")
        ' Operation 1: B738 landing on 09 at 10:15, wind 240/20, 15 C, visibility 10, ceiling 3000.
        Dim dblX = 20 * Math.Abs(Math.Cos((90 - (240 - 90)) * 0.01745329))
        ' For runway heading 090 and wind from 240, the crosswind on the line above is
        ' 20·|cos(−60°)| = 10 and the tailwind here is −20·cos(150°) ≈ 17.32; 0.01745329 turns
        ' degrees into radians.
        Dim dblT = -20 * Math.Cos((240 - 90) * 0.01745329)
        ' The first product is 5400 · 1.007 · 1.001981 ≈ 5448.6, and 22 · 17.32 adds about 381, so
        ' dblD ≈ 5829.6.
        Dim dblD = 5400 * (0.07 * 100 / 1000 + 1) * (0.01 * (5 / 9 * 27 - (15 - 1.981 * 100 / 1000)) + 1) + 22 * dblT
        ' Summed term by term this comes to about −11.66 + 1.5·log10(0.7773) ≈ −11.82, so the
        ' expected P_LDOR is roughly 7.3e−6.
        Dim dblLogit = -13 + 0.05 * dblX + 0.3 + 0.04 * dblT + 0.7 - 0.01 * 15 - 0.05 * 10 - 0.2 + 1.5 * Math.Log10(dblD / 7500)
        ' Multiplying by 1 + e^(−logit) checks P = 1/(1 + e^(−logit)) to a relative 1e−5, which an
        ' absolute range on a value near 7e−6 could not.
        Assert.InRange(CDbl(dtProb.Rows(0)("P_LDOR")) * (1 + Math.Exp(-dblLogit)), 0.99999, 1.00001)
        Assert.Equal("H", dtProb.Rows(0)("XWind"))
        ' The first operation is a landing, so only its landing columns are filled, while the
        ' second operation has a positive take-off overrun probability.
        Assert.True(IsDBNull(dtProb.Rows(0)("P_TOOR")))
        Assert.True(CDbl(dtProb.Rows(1)("P_TOOR")) > 0)

        ' Operations left out of the probabilities carry a non-zero CTRL_Aircraft or CTRL_Climate
        ' flag; only the unknown aircraft is flagged here.
        Dim dtNOD = Query(gdbproject, "SELECT AIRCRAFT_TYPE, CTRL_Aircraft, CTRL_Climate FROM NOD_Final WHERE CTRL_Aircraft <> 0 OR CTRL_Climate <> 0")
        Assert.Equal("ZZZZ", dtNOD.Rows.Cast(Of DataRow).Single()("AIRCRAFT_TYPE"))
        Assert.Contains(Messages, Function(m) m.StartsWith("Analysis Information: Aircraft and/or weather data could not be found for 1 operations"))
        ' Both runways of the project, 09 and 27, are marked as done after an all-runways
        ' frequency run.
        Assert.Equal(2, Query(MainDb, "SELECT * FROM RWY_Characteristics WHERE CTRL_IncProb <> 0").Rows.Count)
    End Sub

    <Fact>
    Public Sub FrequencyStepFlagsEachOperationWithPartialDataAndTakesAnOperationOnARunwayNotInTheProject()
        Reset()
        MakeAnalysisProject()
        ' The DH8D (two operations) lacks its MTOW, the 20:00 weather its ceiling, and the B738
        ' arrival lands on a runway the project does not hold.
        Dim cn As New ADODB.Connection
        ' The Aircraft table lives in the main database (gdbmainname) and Climate and NOD_Final in
        ' the project database, so the same connection object is opened on each in turn.
        cn.Open(gdbmainname)
        cn.Execute("UPDATE Aircraft SET MTOW = NULL WHERE ICAO_Code = ""DH8D""")
        cn.Close()
        cn.Open(gdbproject)
        cn.Execute("UPDATE Climate SET Ceiling_m = NULL WHERE HOUR([DateTime]) = 20")
        cn.Execute("UPDATE NOD_Final SET RUNWAY_ID = ""18"" WHERE AIRCRAFT_TYPE = ""B738"" AND BOUND = ""A""")
        cn.Close()
        Dim frm As New RunAnalysis
        frm.Show()
        Dim dtProb = RunFrequency(frm)
        frm.Close()

        ' Four of the five operations are flagged, which leaves only the moved B738 arrival; it
        ' still gets a probability row although runway 18 is not in the project.
        Assert.Equal({"18"}, dtProb.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("RUNWAY_ID"))).ToArray())
        Assert.Equal(0.54, CDbl(dtProb.Rows(0)("CriticalityFactor")), 6)
        Dim dtNOD = Query(gdbproject, "SELECT AIRCRAFT_TYPE, Comment FROM NOD_Final WHERE CTRL_Aircraft <> 0 OR CTRL_Climate <> 0 ORDER BY NOD_ID")
        ' Partial data yields a comment naming the missing kind, while the unknown aircraft's
        ' comment is empty or NULL, since VB's & turns DBNull into an empty string.
        Assert.Equal({"DH8D: Missing partial aircraft data.", "DH8D: Missing partial aircraft data.", "B738: Missing partial climate data.", "ZZZZ: "},
                     dtNOD.Rows.Cast(Of DataRow).Select(Function(r) r("AIRCRAFT_TYPE") & ": " & r("Comment")).ToArray())
    End Sub

    ''' <summary>
    ''' Builds a fresh project, passing intCells to MakeAnalysisProject, then runs the frequency
    ''' step and the total step on a single runway.
    ''' </summary>
    Private Function OffRSATotal(ByVal intCells As Integer) As DataTable
        Reset()
        MakeAnalysisProject(intCells)
        Dim frm As New RunAnalysis
        frm.Show()
        RunFrequency(frm)
        ' RadioButton3 with the first entry of ComboBox2 limits the total step to one runway; the
        ' test below finds only RSA 09 rows.
        frm.RadioButton3.Checked = True
        frm.ComboBox2.SelectedIndex = 0
        frm.cmdTotProb.PerformClick()
        frm.Close()
        ' The join adds each row's runway and bound, so a row's RSA can be compared with the
        ' runway the operation used.
        Return Query(gdbproject, "SELECT r.*, f.RUNWAY_ID, f.BOUND FROM RSA_Probabilities r JOIN NOD_Final f ON f.NOD_ID = r.NOD_ID")
    End Function

    <Fact>
    Public Sub OffRSAStepOnOneRunwayWritesItsRowsAndAMoreCoveredDrawingLowersTheTotal()
        Dim dtFew = OffRSATotal(20)
        ' Each call resets and rebuilds the project, but dtFew was already copied into a detached
        ' table, so it survives the second run.
        Dim dtMany = OffRSATotal(400)
        Assert.NotEmpty(dtMany.Rows)
        ' Every row written by the single-runway run belongs to RSA 09 and has both its location
        ' probability and its total filled.
        Assert.All(dtMany.Rows.Cast(Of DataRow), Sub(r)
                                                      Assert.Equal("09", r("RSA"))
                                                      Assert.False(IsDBNull(r("RSA_Prob")) OrElse IsDBNull(r("Total_Prob")))
                                                  End Sub)
        ' Landing overruns towards RSA 09 are the arrivals on 27.
        Dim fnLDOR = Function(dt As DataTable) CDbl(dt.Rows.Cast(Of DataRow).Single(Function(r) Not IsDBNull(r("P_LDOR")))("Total_Prob"))
        Assert.Equal("27", dtMany.Rows.Cast(Of DataRow).Single(Function(r) Not IsDBNull(r("P_LDOR")))("RUNWAY_ID"))
        Assert.True(fnLDOR(dtMany) < fnLDOR(dtFew))
        ' Ordering by RWY_ID puts 09 first, so only the runway that was run carries CTRL_TotProb.
        Dim dtRWY = Query(MainDb, "SELECT RWY_ID, CTRL_TotProb FROM RWY_Characteristics ORDER BY RWY_ID")
        Assert.True(CBool(dtRWY.Rows(0)("CTRL_TotProb")))
        Assert.False(CBool(dtRWY.Rows(1)("CTRL_TotProb")))
    End Sub

    <Fact>
    Public Sub ARunOnOneRunwayAfterAnAllRunwaysRunInTheSameWindowOverwritesTheRunwayShown()
        Reset()
        MakeAnalysisProject()
        Dim frm As New RunAnalysis
        frm.Show()
        Dim fnCount = Function(strSQL As String) Query(gdbproject, strSQL).Rows.Count
        Dim intNOD As Integer = RunFrequency(frm).Rows.Count
        ' With no option changed, the total step covers both runways; 27 is written after 09.
        frm.cmdTotProb.PerformClick()
        Dim intRSA As Integer = fnCount("SELECT * FROM RSA_Probabilities")
        ' Both single-runway options are switched on and the first runway, 09, is chosen, so each
        ' of the next two clicks asks before replacing 09's results.
        frm.RadioButton2.Checked = True
        frm.RadioButton3.Checked = True
        frm.ComboBox1.SelectedIndex = 0
        Answer("Yes")
        frm.cmdIncProb.PerformClick()
        Assert.Contains("Project Analysis: Runway 09 has already been analyzed. Overwrite existing results?", Messages)
        ' Unchanged counts show that 09's rows were replaced rather than added to.
        Assert.Equal(intNOD, fnCount("SELECT * FROM NOD_Probabilities"))
        ' Clearing Messages here makes the next check see only the prompts raised by the
        ' total-step click.
        Messages.Clear()
        Answer("Yes")
        frm.cmdTotProb.PerformClick()
        frm.Close()
        Assert.Equal({"Project Analysis: Runway 09 has already been analyzed. Overwrite existing results?"}, Messages.ToArray())
        Assert.Equal(intRSA, fnCount("SELECT * FROM RSA_Probabilities"))
        ' The all-runways run wrote 27 last; the rows written last are now those of 09, the runway shown.
        Assert.Equal("09", Query(gdbproject, "SELECT RSA FROM RSA_Probabilities ORDER BY rowid DESC LIMIT 1").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub RiskStepForAllRunwaysWritesRowsForBothEnds()
        Reset()
        MakeAnalysisProject()
        Dim frm As New RunAnalysis
        frm.Show()
        RunFrequency(frm)
        ' With the default options the risk step runs for all runways.
        frm.cmdRisk.PerformClick()
        frm.Close()
        ' DISTINCT with a non-null Total_Prob lists each runway end that received computed risk
        ' rows.
        Dim dtRisk = Query(gdbproject, "SELECT DISTINCT RSA FROM RSA_Probabilities_Risk WHERE Total_Prob IS NOT NULL ORDER BY RSA")
        Assert.Equal({"09", "27"}, dtRisk.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("RSA"))).ToArray())
        Assert.Equal(2, Query(MainDb, "SELECT * FROM RWY_Characteristics WHERE CTRL_TotProbRisk <> 0").Rows.Count)
    End Sub

    <Fact>
    Public Sub VisualizingMissingDataWritesTheWorkbookListingTheUnknownAircraft()
        Reset()
        MakeAnalysisProject()
        Dim frm As New RunAnalysis
        frm.Show()
        ' Yes to the frequency step's prompt writes Missing Data.xlsx into the project folder.
        Answer("Yes")
        frm.cmdIncProb.PerformClick()
        frm.Close()
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xlApp.Workbooks.Open(Path.Combine(AppFolder, "My RSA Projects", ProjectName, "Missing Data.xlsx"))
        ' The first sheet lists aircraft types that have no aircraft data, starting at A2, and the
        ' second sheet reports on weather coverage.
        Assert.Equal("ZZZZ", wb.Worksheets(1).Range("A2").Value)
        Assert.Equal("All dates in NOD have weather conditions recorded.", wb.Worksheets(2).Range("A1").Value)
        xlApp.Quit()
    End Sub

    <Theory>
    <InlineData("DELETE FROM RWY_Characteristics", "Data required: Runway characteristics have not been defined for current project.")>
    <InlineData("UPDATE RWY_Characteristics SET RSA_file_overrun = NULL WHERE RWY_ID = '27'", "Data required: RSA file for overrun missing for the following runways: 27")>
    Public Sub RunAnalysisStopsAtTheVerificationMessage(ByVal strSQL As String, ByVal strMessage As String)
        Reset()
        MakeAnalysisProject()
        ' Each case breaks the runway data in the main database before the menu is used: the first
        ' removes all runways, the second removes 27's overrun drawing.
        Query(MainDb, strSQL)
        Dim bolShown As Boolean = False
        ' If RunAnalysis ever opens, the handler records it and closes it, so a failed check
        ' cannot leave a window open.
        WhenShown(Of RunAnalysis)(Sub(f)
                                      bolShown = True
                                      f.Close()
                                  End Sub)
        WhenShown(Of Disclaimer)(Sub(f) f.cmdAccept.PerformClick())
        Dim frm As New frmMain
        frm.Show()
        ' The main window verifies the project data before opening RunAnalysis; the assertions
        ' below require the message and that RunAnalysis was never shown.
        frm.RunAnalysis.PerformClick()
        frm.Close()
        Assert.Contains(Messages, Function(m) m.StartsWith(strMessage))
        Assert.False(bolShown)
    End Sub

End Class
