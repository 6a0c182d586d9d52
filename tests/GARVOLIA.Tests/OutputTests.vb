Imports Mono.Data.Sqlite

Public Class OutputTests

    ' The shared project (runways 09 and 27) through the program's three analysis steps.
    Private Sub AnalyseProject()
        Reset()
        MakeAnalysisProject()
        Dim frm As New RunAnalysis
        frm.Show()
        ' No is queued for the frequency step's prompt; the total step runs before the risk step.
        Answer("No")
        frm.cmdIncProb.PerformClick()
        frm.cmdTotProb.PerformClick()
        frm.cmdRisk.PerformClick()
        frm.Close()
    End Sub

    ''' <summary>
    ''' With the default option, both histogram kinds are made for every runway.
    ''' </summary>
    Private Sub MakeRunwayOutputs()
        Dim f As New OutputRWYResults
        f.Show()
        f.cmdHistogram.PerformClick()
        f.cmdHistogramRisk.PerformClick()
        f.Close()
    End Sub

    ''' <summary>
    ''' Returns only the first column of the first row; SQLite counts come back as Long, hence 2L
    ''' and 0L below.
    ''' </summary>
    Private Function Query(ByVal strDb As String, ByVal strSQL As String) As Object
        Using cn As New SqliteConnection("Data Source=" & strDb.Replace("\", "/"))
            cn.Open()
            Using cmd As New SqliteCommand(strSQL, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The same query against the main database, which holds RWY_ProbResults and
    ''' Airport_ProbResults.
    ''' </summary>
    Private Function Main(ByVal strSQL As String) As Object
        Return Query(Path.Combine(AppFolder, "ZENVIREL408_main.mdb"), strSQL)
    End Function

    ''' <summary>
    ''' Path of a file in the current project's folder.
    ''' </summary>
    Private Function ProjectFile(ByVal strName As String) As String
        Return Path.Combine(AppFolder, "My RSA Projects", ProjectName, strName)
    End Function

    <Fact>
    Public Sub RunwayOutputsWriteHistogramWorkbooksAndRunwayResults()
        AnalyseProject()
        MakeRunwayOutputs()
        For Each strRwy As String In {"09", "27"}
            Assert.True(File.Exists(ProjectFile("Hist RSA " & strRwy & ".xlsx")))
            Assert.True(File.Exists(ProjectFile("Hist-Risk RSA " & strRwy & ".xlsx")))
            ' The summary sheet's mean: Total_Prob averaged over the runway's rows of each incident type.
            For Each strInc As String In {"LDOR", "TOOR", "LDUS", "LDVO", "TOVO"}
                ' A row belongs to an incident type when its P_ column for that type is not NULL,
                ' and only rows of the runway's RSA count.
                Dim strWhere As String = " WHERE RSA = '" & strRwy & "' AND P_" & strInc & " IS NOT NULL"
                Assert.Equal(CDbl(Query(gdbproject, "SELECT AVG(Total_Prob) FROM RSA_Probabilities" & strWhere)),
                             CDbl(Main("SELECT " & strInc & "_prob FROM RWY_ProbResults WHERE RWY_ID = '" & strRwy & "'")), 15)
                Assert.Equal(CDbl(Query(gdbproject, "SELECT AVG(Total_Prob) FROM RSA_Probabilities_Risk" & strWhere)),
                             CDbl(Main("SELECT " & strInc & "_prob_risk FROM RWY_ProbResults WHERE RWY_ID = '" & strRwy & "'")), 15)
                ' Both sides are SQLite Longs, so the row count is compared with the stored _NOD
                ' value as objects.
                Assert.Equal(Query(gdbproject, "SELECT COUNT(*) FROM RSA_Probabilities" & strWhere), Main("SELECT " & strInc & "_NOD FROM RWY_ProbResults WHERE RWY_ID = '" & strRwy & "'"))
            Next
        Next
        ' Total_prob_end averages over 09's rows with a positive landing overrun, landing
        ' undershoot or take-off overrun probability.
        Assert.Equal(CDbl(Query(gdbproject, "SELECT AVG(Total_Prob) FROM RSA_Probabilities WHERE RSA = '09' AND (P_LDOR > 0 OR P_LDUS > 0 OR P_TOOR > 0)")),
                     CDbl(Main("SELECT Total_prob_end FROM RWY_ProbResults WHERE RWY_ID = '09'")), 15)
        Assert.Equal("Above TLS", Main("SELECT LDOR_CIAP FROM RWY_ProbResults WHERE RWY_ID = '09'"))
        ' One result row is kept for each runway of the project.
        Assert.Equal(2L, Main("SELECT COUNT(*) FROM RWY_ProbResults WHERE [Project ID] = " & gnumprojectID))
    End Sub

    <Fact>
    Public Sub AirportOutputWeighsTheRunwayResults()
        AnalyseProject()
        MakeRunwayOutputs()
        Dim a As New OutputAPTResults
        a.Show()
        a.cmdAirportSummary.PerformClick()
        a.cmdAirportSummaryRisk.PerformClick()
        a.Close()
        Assert.True(File.Exists(ProjectFile("Airport Summary - " & ProjectName & ".xlsx")))
        Assert.True(File.Exists(ProjectFile("Airport Summary-Risk - " & ProjectName & ".xlsx")))
        ' Runway means weighed by their operations: the mean over all runways' rows of the type.
        For Each strInc As String In {"LDOR", "TOOR", "LDUS", "LDVO", "TOVO"}
            Assert.Equal(CDbl(Query(gdbproject, "SELECT AVG(Total_Prob) FROM RSA_Probabilities WHERE P_" & strInc & " IS NOT NULL")),
                         CDbl(Main("SELECT " & strInc & "_prob FROM Airport_ProbResults WHERE [Project ID] = " & gnumprojectID)), 15)
            Assert.Equal(CDbl(Query(gdbproject, "SELECT AVG(Total_Prob) FROM RSA_Probabilities_Risk WHERE P_" & strInc & " IS NOT NULL")),
                         CDbl(Main("SELECT " & strInc & "_prob_risk FROM Airport_ProbResults WHERE [Project ID] = " & gnumprojectID)), 15)
        Next
        ' The airport total averages over every row, whatever its type, and Total_NOD counts them
        ' all.
        Assert.Equal(CDbl(Query(gdbproject, "SELECT AVG(Total_Prob) FROM RSA_Probabilities")), CDbl(Main("SELECT Total_prob FROM Airport_ProbResults")), 15)
        Assert.Equal(Query(gdbproject, "SELECT COUNT(*) FROM RSA_Probabilities"), Main("SELECT Total_NOD FROM Airport_ProbResults"))
        ' A single airport row is kept.
        Assert.Equal(1L, Main("SELECT COUNT(*) FROM Airport_ProbResults"))
    End Sub

    <Fact>
    Public Sub IndividualRunwayOutputsOnlyTheChosenRunway()
        AnalyseProject()
        Dim f As New OutputRWYResults
        f.Show()
        ' RadioButton2 with the second entry of ComboBox1 limits the output to runway 27.
        f.RadioButton2.Checked = True
        f.ComboBox1.SelectedIndex = 1
        f.cmdHistogram.PerformClick()
        f.Close()
        Assert.True(File.Exists(ProjectFile("Hist RSA 27.xlsx")))
        Assert.False(File.Exists(ProjectFile("Hist RSA 09.xlsx")))
        ' group_concat over a single row returns just "27", which shows that no 09 row was
        ' written.
        Assert.Equal("27", Main("SELECT group_concat(RWY_ID) FROM RWY_ProbResults"))
    End Sub

    <Fact>
    Public Sub AirportOutputBeforeTheRunwayOutputsStopsWithTheMessage()
        AnalyseProject()
        Dim a As New OutputAPTResults
        a.Show()
        a.cmdAirportSummary.PerformClick()
        a.Close()
        ' The check stops at the first runway without output, 09, before any workbook or result
        ' row is written.
        Assert.Contains(Messages, Function(m) m.StartsWith("Individual RWY output required.: Individual output for RWY 09 has not been created."))
        Assert.False(File.Exists(ProjectFile("Airport Summary - " & ProjectName & ".xlsx")))
        Assert.Equal(0L, Main("SELECT COUNT(*) FROM Airport_ProbResults"))
    End Sub

End Class
