Imports Excel = Microsoft.Office.Interop.Excel

Public Class ExcelInputTests

    ''' <summary>
    ''' Folder of the KTST project under My RSA Projects, which LoadProject creates.
    ''' </summary>
    Private ReadOnly strProjectPath As String = Path.Combine(AppFolder, "My RSA Projects", "KTST")

    ' A project loaded as ProjectList leaves it: folders, database copied from the template, globals.
    Private Sub LoadProject()
        ' CreateDirectory makes the KTST folder along with its RSA Drawings subfolder.
        Directory.CreateDirectory(Path.Combine(strProjectPath, "RSA Drawings"))
        ' File.Copy without overwrite throws if KTST.mdb exists; each test calls Reset before
        ' this.
        File.Copy(Path.Combine(AppFolder, "Template - RSA Project Database.mdb"), Path.Combine(strProjectPath, "KTST.mdb"))
        ' Project ID 1 matches the Projects and runway rows that the RSA layout test inserts into
        ' the main database.
        gstrprojectfolder = "KTST" : gstrairportname = "Test Field" : gnumprojectID = 1
        gdbproject = Path.Combine(strProjectPath, "KTST.mdb")
    End Sub

    Private Function Query(ByVal strDb As String, ByVal strSQL As String) As DataTable
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strDb)
            Dim dt As New DataTable
            cn.Open()
            Using da As New Mono.Data.Sqlite.SqliteDataAdapter(strSQL, cn)
                da.Fill(dt)
            End Using
            Return dt
        End Using
    End Function

    <Fact>
    Public Sub HodWorkbookImportsIntoNodFinalAndABadRunwayStopsTheImport()
        Reset()
        LoadProject()
        ' Each row fills the HOD template's columns in order, and the Nothing in H2 leaves its
        ' acid cell empty.
        Dim strGood As String = MakeWorkbook("Template - HOD Input File.xltx", Path.Combine(strProjectPath, "hod.xlsx"), {
            New Object() {"H1", #2020-01-05 10:30:00#, "07", "A", "AB12", "B738", "Commercial", "Pax"},
            New Object() {"H2", #2020-01-05 11:00:00#, "25R", "D", Nothing, "C172", "GA", "Local"},
            New Object() {"H3", #2020-01-06 09:15:00#, "07", "D", "AB13", "B738", "Commercial", "Pax"}})
        ' B1 is well formed and B2 carries the runway 7R; the import stops at B2.
        Dim strBad As String = MakeWorkbook("Template - HOD Input File.xltx", Path.Combine(strProjectPath, "bad.xlsx"), {
            New Object() {"B1", #2020-02-01 08:00:00#, "12", "A", "X1", "A320", "Commercial", "Pax"},
            New Object() {"B2", #2020-02-01 09:00:00#, "7R", "A", "X2", "A320", "Commercial", "Pax"}})
        Dim f As New ViewOperations
        f.Show()

        ' PickFile is set before the click so that the dialog the click opens returns this file.
        PickFile(f.OpenFileDialog1, strGood)
        f.cmdImportNOD.PerformClick()
        Dim dt As DataTable = Query(gdbproject, "SELECT USER_ID, RUNWAY_ID, acid, AIRCRAFT_TYPE FROM NOD_Final ORDER BY USER_ID")
        Assert.Equal({"H1", "H2", "H3"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
        Assert.Equal("25R", dt.Rows(1)(1))
        ' H2 keeps its runway 25R, and its empty acid cell is stored as NULL.
        Assert.True(IsDBNull(dt.Rows(1)(2)))
        Assert.Equal(3, f.DataGridView1.RowCount)
        Assert.Contains("Database Update: Records have been imported into project's database.", Messages)

        ' Yes answers the prompt about existing records, so H1 to H3 are erased before the second
        ' import.
        Answer("Yes")
        PickFile(f.OpenFileDialog1, strBad)
        f.cmdImportNOD.PerformClick()
        Assert.Contains(Messages, Function(m) m.Contains("not in the required format"))
        ' Rows read before the bad runway are kept, and nothing after it is written.
        Assert.Equal("12", Query(gdbproject, "SELECT RUNWAY_ID FROM NOD_Final WHERE USER_ID = 'B1'").Rows(0)(0))
        Assert.Empty(Query(gdbproject, "SELECT * FROM NOD_Final WHERE USER_ID <> 'B1'").Rows)
        Assert.Equal(1, f.DataGridView1.RowCount)

        ' These clicks have no assertions; they only have to run through with the good workbook
        ' chosen.
        f.cmdCreateNew.PerformClick()
        PickFile(f.OpenFileDialog1, strGood)
        f.cmdOpen.PerformClick()
        f.Close()
    End Sub

    <Fact>
    Public Sub WeatherWorkbookImportsIntoClimateReplacingEarlierRecords()
        Reset()
        LoadProject()
        ' Row one fills all 19 columns, while row two stops after the eighth, so its later flag
        ' columns are empty.
        Dim strFile As String = MakeWorkbook("Template - Weather Input File.xltx", Path.Combine(strProjectPath, "wx.xlsx"), {
            New Object() {#2020-01-05 10:00:00#, 10, 270, 12, 41, 2500, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1},
            New Object() {#2020-01-05 11:00:00#, 2.5, 250, 8, 39, Nothing, 0, 1}})
        Dim f As New ViewWeather
        f.Show()

        PickFile(f.OpenFileDialog1, strFile)
        ' The same workbook is imported twice; the Yes reply makes the second import erase the
        ' first, giving 2 rows, not 4.
        f.cmdImportNOD.PerformClick()
        Answer("Yes")
        PickFile(f.OpenFileDialog1, strFile)
        f.cmdImportNOD.PerformClick()

        Dim dt As DataTable = Query(gdbproject, "SELECT Visibility_km, [Wind Speed_kph], Ceiling_m, Thunderstorms, Rain, Gusts FROM Climate ORDER BY [DateTime]")
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal({10.0, 12.0, 2500.0}, {dt.Rows(0)(0), dt.Rows(0)(1), dt.Rows(0)(2)})
        ' Flags read 1 or 0 become True or False; the Gusts 1 in the last column of row one is
        ' True.
        Assert.Equal({True, False, True}, {dt.Rows(0)(3), dt.Rows(0)(4), dt.Rows(0)(5)})
        Assert.Equal(2.5, dt.Rows(1)(0))
        Assert.True(IsDBNull(dt.Rows(1)(2)))
        ' Row two's Rain 1 sits in column eight; its empty Gusts cell is stored as False and its
        ' empty ceiling as NULL.
        Assert.Equal({True, False}, {dt.Rows(1)(4), dt.Rows(1)(5)})
        Assert.Equal(2, f.DataGridView1.RowCount)
        Assert.Contains("Database Update: Existing records have been erased.", Messages)

        f.cmdCreateNew.PerformClick()
        PickFile(f.OpenFileDialog1, strFile)
        f.cmdOpen.PerformClick()
        f.Close()
    End Sub

    <Fact>
    Public Sub RsaLayoutMakesCopiesAndOpensDrawingsThatReadAsInExcelAndMirrorsSideWidths()
        Reset()
        LoadProject()
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(AppFolder, "ZENVIREL408_main.mdb"))
            cn.Open()
            ' The main database gets project 1 with runways 07 and 25, which the layout form lists
            ' and updates.
            Using cmd As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO Projects ([Project ID], [Project Name], [File Name]) VALUES (1, 'KTST', 'KTST.mdb'); INSERT INTO RWY_Characteristics ([Project ID], RWY_ID, ASDA, LDA) VALUES (1, '07', 9000, 9000), (1, '25', 9000, 9000);", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim strDrawings As String = Path.Combine(strProjectPath, "RSA Drawings")
        ' A drawing outside RSA Drawings, used to see browsing copy it in.
        Dim strElsewhere As String = Path.Combine(strProjectPath, "US07.xlsx")
        File.Copy(Path.Combine(AppFolder, "Template - RSA Drawing.xlsx"), strElsewhere)
        Dim f As New RSALayout
        f.Show()

        ' The save dialog returns a bare name, and the new drawing is made in RSA Drawings under
        ' that name.
        PickFile(f.SaveFileDialog1, "OR07.xlsx")
        f.cmdNewOR.PerformClick()
        ' Browsing to a file elsewhere copies it into RSA Drawings and stores only its file name.
        PickFile(f.OpenFileDialog1, strElsewhere)
        f.cmdBrowseUS.PerformClick()
        Assert.Equal("OR07.xlsx", f.RSA_file_overrunTextBox.Text)
        Assert.Equal("US07.xlsx", f.RSA_file_undershootTextBox.Text)
        Assert.True(File.Exists(Path.Combine(strDrawings, "OR07.xlsx")))
        Assert.True(File.Exists(Path.Combine(strDrawings, "US07.xlsx")))
        f.cmdOpenOR.PerformClick()
        f.cmdOpenUS.PerformClick()

        f.Side_RSA_right_widthTextBox.Text = "150"
        f.Side_RSA_left_widthTextBox.Text = "100"
        f.ComboBox1.DroppedDown = True
        ' Done saves the widths for 07 and writes them to 25 with right and left swapped.
        f.cmdDone.PerformClick()
        Dim dt As DataTable = Query(Path.Combine(AppFolder, "ZENVIREL408_main.mdb"), "SELECT RWY_ID, Side_RSA_right_width, Side_RSA_left_width, RSA_file_overrun, RSA_file_undershoot FROM RWY_Characteristics ORDER BY RWY_ID")
        Assert.Equal({"07", 150.0, 100.0, "OR07.xlsx", "US07.xlsx"}, dt.Rows(0).ItemArray)
        ' Runway 25 reads left 150 and right 100, the mirror of 07's right 150 and left 100.
        Assert.Equal({150.0, 100.0}, {dt.Rows(1)(2), dt.Rows(1)(1)})

        ' The new drawing reads as the analysis reads it: text String, number Double, empty Nothing,
        ' a formula its value, computed again after a cell it uses changes.
        Dim ws = (New Excel.Application).Workbooks.Open(Path.Combine(strDrawings, "OR07.xlsx")).Worksheets(1)
        ' Excel hands back a String for text, a Double for numbers and Nothing for an empty cell.
        Assert.IsType(Of String)(ws.Cells(1, 1).Value)
        Assert.Equal(10.0, ws.Range("E4").Value)
        Assert.Null(ws.Cells(16, 20).Value)
        Assert.Equal(-430.0, ws.Range("T15").Value)
        ws.Range("E4").Value = 20
        ' T15 doubles in step with E4 going from 10 to 20.
        Assert.Equal(-860.0, ws.Range("T15").Value)
    End Sub

End Class
