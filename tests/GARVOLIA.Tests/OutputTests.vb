Imports Mono.Data.Sqlite

Public Class OutputTests

    ' Minimal project with analysis results for runways 09 and 27 (replaced by the shared analysis fixture once available).
    Private Sub LoadAnalysedProject()
        Dim strFolder As String = Path.Combine(AppFolder, "My RSA Projects", "Alpha")
        Directory.CreateDirectory(strFolder)
        File.Copy(Path.Combine(AppFolder, "Template - RSA Project Database.mdb"), Path.Combine(strFolder, "alpha.mdb"))
        Exec(Path.Combine(AppFolder, "ZENVIREL408_main.mdb"),
             "INSERT INTO Projects ([Project ID], [Airport Name], [Project Name], [File Name]) VALUES (1, 'Alpha Field', 'Alpha', 'alpha.mdb');" &
             "INSERT INTO Project_Characteristics ([Project ID], Growth, TLS, Apt_Annual_Volume, Analyst, Airport_Elevation) VALUES (1, 3, 0.0000005, 10000, 'Ann', 100);" &
             "INSERT INTO RWY_Characteristics ([Project ID], RWY_ID, ASDA, LDA, Category) VALUES (1, '09', 2000, 1900, 'C'), (1, '27', 2000, 1800, 'C');")
        Exec(Path.Combine(strFolder, "alpha.mdb"),
             "INSERT INTO NOD_Probabilities (NOD_ID) VALUES (1), (2), (3);" &
             "INSERT INTO RSA_Probabilities (NOD_ID, RSA, P_LDOR, P_LDUS, P_TOOR, Total_Prob) VALUES (1, '09', 0.000001, 0.0000002, NULL, 0.0000012), (2, '09', 0.000001, 0.0000002, NULL, 0.0000006), (3, '09', NULL, NULL, 0.0000003, 0.0000003), (1, '27', 0.0000004, NULL, NULL, 0.0000004);" &
             "INSERT INTO RSA_Probabilities_Risk SELECT NOD_ID, RSA, P_LDOR, P_LDUS, P_LDVO, P_TOOR, P_TOVO, RSA_Prob, Total_Prob / 10 FROM RSA_Probabilities;")
        gstrprojectfolder = "Alpha" : gnumprojectID = 1 : gstrairportname = "Alpha Field"
        gdbproject = AppFolder & "\My RSA Projects\Alpha\alpha.mdb"
    End Sub

    Private Sub Exec(ByVal strDb As String, ByVal strSQL As String)
        Using cn As New SqliteConnection("Data Source=" & strDb)
            cn.Open()
            Using cmd As New SqliteCommand(strSQL, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Function Query(ByVal strSQL As String) As Object
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(AppFolder, "ZENVIREL408_main.mdb"))
            cn.Open()
            Using cmd As New SqliteCommand(strSQL, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Function ProjectFile(ByVal strName As String) As String
        Return Path.Combine(AppFolder, "My RSA Projects", "Alpha", strName)
    End Function

    <Fact>
    Public Sub RunwayOutputsWriteHistogramWorkbooksAndRunwayResults()
        Reset()
        LoadAnalysedProject()
        Dim f As New OutputRWYResults
        f.Show()
        f.cmdHistogram.PerformClick()
        f.cmdHistogramRisk.PerformClick()
        f.Close()
        For Each strRwy As String In {"09", "27"}
            Assert.True(File.Exists(ProjectFile("Hist RSA " & strRwy & ".xlsx")))
            Assert.True(File.Exists(ProjectFile("Hist-Risk RSA " & strRwy & ".xlsx")))
        Next
        ' Mean of Total_Prob over the runway's LDOR rows, as the summary sheet's formula gives it.
        Assert.Equal(0.0000009, CDbl(Query("SELECT LDOR_prob FROM RWY_ProbResults WHERE [Project ID] = 1 AND RWY_ID = '09'")), 12)
        Assert.Equal(0.00000009, CDbl(Query("SELECT LDOR_prob_risk FROM RWY_ProbResults WHERE [Project ID] = 1 AND RWY_ID = '09'")), 13)
        Assert.Equal("Above TLS", Query("SELECT LDOR_CIAP FROM RWY_ProbResults WHERE RWY_ID = '09'"))
        Assert.Equal(2L, Query("SELECT LDOR_NOD FROM RWY_ProbResults WHERE RWY_ID = '09'"))
        Assert.Equal(3L, Query("SELECT Total_NOD_end FROM RWY_ProbResults WHERE RWY_ID = '09'"))
        Assert.Equal(0.0000007, CDbl(Query("SELECT Total_prob_end FROM RWY_ProbResults WHERE RWY_ID = '09'")), 12)
        Assert.Equal(2L, Query("SELECT COUNT(*) FROM RWY_ProbResults"))
    End Sub

    <Fact>
    Public Sub AirportOutputWeighsTheRunwayResults()
        Reset()
        LoadAnalysedProject()
        Dim f As New OutputRWYResults
        f.Show()
        f.cmdHistogram.PerformClick()
        f.cmdHistogramRisk.PerformClick()
        f.Close()
        Dim a As New OutputAPTResults
        a.Show()
        a.cmdAirportSummary.PerformClick()
        a.cmdAirportSummaryRisk.PerformClick()
        a.Close()
        Assert.True(File.Exists(ProjectFile("Airport Summary - Alpha.xlsx")))
        Assert.True(File.Exists(ProjectFile("Airport Summary-Risk - Alpha.xlsx")))
        ' LDOR: runway 09 mean 9E-7 over 2 operations, runway 27 mean 4E-7 over 1.
        Assert.Equal((2 * 0.0000009 + 0.0000004) / 3, CDbl(Query("SELECT LDOR_prob FROM Airport_ProbResults WHERE [Project ID] = 1")), 12)
        Assert.Equal((2 * 0.00000009 + 0.00000004) / 3, CDbl(Query("SELECT LDOR_prob_risk FROM Airport_ProbResults WHERE [Project ID] = 1")), 13)
        Assert.Equal(3L, Query("SELECT LDOR_NOD FROM Airport_ProbResults"))
        Assert.Equal(1L, Query("SELECT COUNT(*) FROM Airport_ProbResults"))
    End Sub

    <Fact>
    Public Sub AirportOutputBeforeTheRunwayOutputsStopsWithTheMessage()
        Reset()
        LoadAnalysedProject()
        Dim a As New OutputAPTResults
        a.Show()
        a.cmdAirportSummary.PerformClick()
        a.Close()
        Assert.Contains(Messages, Function(m) m.StartsWith("Individual RWY output required.: Individual output for RWY 09 has not been created."))
        Assert.False(File.Exists(ProjectFile("Airport Summary - Alpha.xlsx")))
        Assert.Equal(0L, Query("SELECT COUNT(*) FROM Airport_ProbResults"))
    End Sub

End Class
