Public Class ProjectTests

    ''' <summary>The table adapters open |DataDirectory|, which is the program's own folder when it runs; here it is set to the same.</summary>
    Public Sub New()
        AppDomain.CurrentDomain.SetData("DataDirectory", AppFolder)
    End Sub

    Private Function Scalar(ByVal strSQL As String) As Object
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(AppFolder, "ZENVIREL408_main.mdb"))
            cn.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(strSQL, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Runs the steps from the form's own message loop, so the message boxes they raise get answered.</summary>
    Private Sub Later(ByVal frm As Form, ByVal act As Action)
        frm.BeginInvoke(act)
    End Sub

    ''' <summary>File > New Project through the form; Airport Characteristics, opened by it, runs the action and is closed with Done.</summary>
    Private Sub CreateProject(ByVal strName As String, ByVal strAirport As String, Optional ByVal actAirport As Action(Of AirportData) = Nothing)
        Dim f As New NewProject
        f.Show()
        f.Project_NameTextBox.Text = strName
        f.Airport_NameTextBox.Text = strAirport
        f.Airport_CodeTextBox.Text = "ZZZ"
        WhenShown(Of AirportData)(Sub(a) Later(a, Sub()
                                                        If actAirport IsNot Nothing Then actAirport(a)
                                                        a.cmdDone.PerformClick()
                                                    End Sub))
        f.cmdCreateProject.PerformClick()
    End Sub

    <Fact>
    Public Sub NewProjectMakesRowFolderAndDatabaseThenOpensAirportData()
        Reset()
        CreateProject("Alpha", "Alpha Field")
        Dim strFolder As String = Path.Combine(AppFolder, "My RSA Projects", "Alpha")
        Assert.True(Directory.Exists(Path.Combine(strFolder, "RSA Drawings")))
        Assert.True(File.Exists(Path.Combine(strFolder, "Alpha.mdb")))
        Assert.Equal("Alpha.mdb", Scalar("SELECT [File Name] FROM Projects WHERE [Project Name] = 'Alpha'"))
        Assert.Equal(CLng(gnumprojectID), Scalar("SELECT [Project ID] FROM Project_Characteristics"))
        Assert.Equal(2.5, Scalar("SELECT Growth FROM Project_Characteristics"))
        Assert.Equal("Runway Safety Area Probability Analysis - Alpha Field", GARVOLIA.My.MyProject.Forms.frmMain.Text)
        Dim f As New NewProject
        f.Show()
        f.Project_NameTextBox.Text = "Two words"
        Assert.Contains("Database requirement: Project name must not have space in between words.", Messages)
        Assert.False(f.cmdCreateProject.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub AirportDataSavesValuesAndAddsRefusesAndDeletesRunways()
        Reset()
        CreateProject("Beta", "Beta Field", Sub(a)
                                                a.Airport_ElevationTextBox.Text = "350"
                                                a.AnalystTextBox.Text = "Ann"
                                                a.cmdAddRWY.PerformClick()
                                                a.RWY_IDTextBox.Text = "7"
                                                a.cmdSaveRWY.PerformClick()
                                                a.RWY_IDTextBox.Text = "09"
                                                a.ASDATextBox.Text = "8000"
                                                a.LDATextBox.Text = "7500"
                                                a.CategoryTextBox.Text = "CAT I"
                                                a.cmdSaveRWY.PerformClick()
                                            End Sub)
        Assert.Contains("Database requirement: RWY ID must have at least 2 digits.", Messages)
        Assert.Equal(350.0, Scalar("SELECT Airport_Elevation FROM Project_Characteristics"))
        Assert.Equal("Ann", Scalar("SELECT Analyst FROM Project_Characteristics"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM RWY_Characteristics"))
        Assert.Equal(8000.0, Scalar("SELECT ASDA FROM RWY_Characteristics WHERE RWY_ID = '09' AND [Project ID] = " & gnumprojectID))
        Answer("Yes")
        WhenShown(Of AirportData)(Sub(a) Later(a, Sub()
                                                        a.cmdDeleteRWY.PerformClick()
                                                        a.cmdDone.PerformClick()
                                                    End Sub))
        Dim frm As New AirportData
        frm.ShowDialog()
        Assert.Contains("Database change: Runway 09 will be permanently deleted from the project database. Continue?", Messages)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM RWY_Characteristics"))
    End Sub

End Class
