''' <summary>
''' Drives project creation, Save As, the airport and runway editor, the project list, model
''' parameters, status and aircraft forms, then checks the main database with SQLite and the
''' program's globals. AirportData runs its own dialog loop, so CreateProject registers a WhenShown
''' handler before the click that opens it, and Later defers that handler's steps onto a timer tick
''' inside that loop; the click returns once Done closes the dialog. Several tests create a first
''' project so that writes to the second must land on its own Project ID.
''' </summary>
Public Class ProjectTests

    ''' <summary>
    ''' Runs a statement on the main database and returns the first column of its first row; it is
    ''' also called just to execute a DELETE.
    ''' </summary>
    Private Function Scalar(ByVal strSQL As String) As Object
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(AppFolder, "ZENVIREL408_main.mdb"))
            cn.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(strSQL, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Runs the steps a moment later from the form's own message loop, once its dialog loop runs, so the message boxes they raise get answered.</summary>
    Private Sub Later(ByVal frm As Form, ByVal act As Action)
        ' A WinForms Timer ticks on the UI thread, so the action runs from whichever message loop
        ' is pumping then, here the dialog's.
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 ' Disposing first stops a second tick while the action sits in
                                 ' nested loops such as message boxes or ShowDialog.
                                 tmr.Dispose()
                                 act()
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>File > New Project through the form; Airport Characteristics, opened by it, runs the action and is closed with Done.</summary>
    Private Sub CreateProject(ByVal strName As String, ByVal strAirport As String, Optional ByVal actAirport As Action(Of AirportData) = Nothing)
        Dim f As New NewProject
        f.Show()
        f.Project_NameTextBox.Text = strName
        f.Airport_NameTextBox.Text = strAirport
        f.Airport_CodeTextBox.Text = "ZZZ"
        ' The handler must be registered before the click below opens AirportData; actAirport
        ' fills the dialog before Done saves and closes it.
        WhenShown(Of AirportData)(Sub(a) Later(a, Sub()
                                                        If actAirport IsNot Nothing Then actAirport(a)
                                                        a.cmdDone.PerformClick()
                                                    End Sub))
        ' Because AirportData is modal, this click returns only after Done has run, so the
        ' callers' assertions see saved data.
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
        ' Creating a project also writes its characteristics row, and that row starts with Growth
        ' 2.5.
        Assert.Equal(CLng(gnumprojectID), Scalar("SELECT [Project ID] FROM Project_Characteristics"))
        Assert.Equal(2.5, Scalar("SELECT Growth FROM Project_Characteristics"))
        Assert.Equal("Runway Safety Area Probability Analysis - Alpha Field", GARVOLIA.My.MyProject.Forms.frmMain.Text)
        Dim f As New NewProject
        f.Show()
        ' Setting Text fires the check at once: the message and the disabled button appear without
        ' any click.
        f.Project_NameTextBox.Text = "Two words"
        Assert.Contains("Database requirement: Project name must not have space in between words.", Messages)
        Assert.False(f.cmdCreateProject.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub NewProjectRefusesANameInUseAndCreatesTheSuggestedOne()
        Reset()
        CreateProject("Riverton", "Riverton Field")
        Dim lngFirst As Long = CLng(gnumprojectID)
        Dim f As New NewProject
        f.Show()
        ' RIVERTON differs from Riverton only in case and is still refused, so the name check
        ' ignores case.
        f.Project_NameTextBox.Text = "RIVERTON"
        f.Airport_NameTextBox.Text = "Other Field"
        WhenShown(Of AirportData)(Sub(a) Later(a, Sub() a.cmdDone.PerformClick()))
        f.cmdCreateProject.PerformClick()
        Assert.Contains("Database requirement: Project name must be different than existing projects. Sugested name: RIVERTON1", Messages)
        ' The refused attempt creates no row or folder and leaves the first project loaded.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Projects"))
        Assert.Equal({"Riverton"}, Directory.GetFileSystemEntries(Path.Combine(AppFolder, "My RSA Projects")).Select(Function(d) Path.GetFileName(d)).ToArray())
        Assert.Equal({lngFirst.ToString(), "Riverton"}, {gnumprojectID.ToString(), gstrprojectfolder})
        Assert.True(f.Visible)
        ' The suggested name is put in the box, so a second click creates it.
        Assert.Equal("RIVERTON1", f.Project_NameTextBox.Text)
        f.cmdCreateProject.PerformClick()
        Assert.Equal("RIVERTON1.mdb", Scalar("SELECT [File Name] FROM Projects WHERE [Project ID] = " & gnumprojectID))
        Assert.True(File.Exists(Path.Combine(AppFolder, "My RSA Projects", "RIVERTON1", "RIVERTON1.mdb")))
    End Sub

    <Fact>
    Public Sub AirportDataSavesValuesAndAddsRefusesAndDeletesRunways()
        Reset()
        CreateProject("Beta", "Beta Field", Sub(a)
                                                a.Airport_ElevationTextBox.Text = "350"
                                                a.AnalystTextBox.Text = "Ann"
                                                a.Airport_HubCheckBox.Checked = True
                                                a.cmdAddRWY.PerformClick()
                                                ' A one-digit runway ID is refused with the message
                                                ' checked below, and 09 is then saved.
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
        Assert.Equal(True, Scalar("SELECT Airport_Hub FROM Project_Characteristics"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM RWY_Characteristics"))
        Assert.Equal(8000.0, Scalar("SELECT ASDA FROM RWY_Characteristics WHERE RWY_ID = '09' AND [Project ID] = " & gnumprojectID))
        ' Answer is called once for each of the two delete clicks below.
        Answer("Yes") : Answer("Yes")
        WhenShown(Of AirportData)(Sub(a) Later(a, Sub()
                                                        ' The hub box reloads as checked, which shows that
                                                        ' the first session saved it.
                                                        Assert.True(a.Airport_HubCheckBox.Checked)
                                                        a.cmdDeleteRWY.PerformClick()
                                                        ' With no runway left, a second delete removes nothing.
                                                        a.cmdDeleteRWY.PerformClick()
                                                        a.cmdDone.PerformClick()
                                                    End Sub))
        Dim frm As New AirportData
        ' Opened directly here, ShowDialog returns once the deferred steps click Done.
        frm.ShowDialog()
        Assert.Contains("Database change: Runway 09 will be permanently deleted from the project database. Continue?", Messages)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM RWY_Characteristics"))
    End Sub

    ''' <summary>Moves focus to the box and types the text over its own, one character at a time, as a user does.</summary>
    Private Sub TypeInto(ByVal box As TextBox, ByVal strText As String)
        box.Focus()
        box.SelectAll()
        For Each ch As Char In strText
            box.SelectedText = ch
        Next
    End Sub

    <Fact>
    Public Sub AirportDataStoresWhatIsTypedOnASecondProject()
        Reset()
        ' Alpha is created first, so Beta's values must land on Beta's Project ID and not on the
        ' first row.
        CreateProject("Alpha", "Alpha Field")
        CreateProject("Beta", "Beta Field", Sub(a)
                                                TypeInto(a.Airport_ElevationTextBox, "5525")
                                                TypeInto(a.Apt_Annual_VolumeTextBox, "12000")
                                                a.Airport_HubCheckBox.Focus()
                                                a.Airport_HubCheckBox.Checked = True
                                                a.cmdAddRWY.PerformClick()
                                                TypeInto(a.RWY_IDTextBox, "09")
                                                TypeInto(a.ASDATextBox, "8000")
                                                a.cmdSaveRWY.PerformClick()
                                                ' Elevation is typed again after the runway save;
                                                ' the stored 7000 shows that the last value typed is
                                                ' the one kept.
                                                TypeInto(a.Airport_ElevationTextBox, "7000")
                                                TypeInto(a.AnalystTextBox, "Ann")
                                            End Sub)
        ' SQLite's || renders the real as "7000.0", the integer as "12000" and the checked box as
        ' 1.
        Assert.Equal("7000.0|12000|1|Ann", Scalar("SELECT Airport_Elevation || '|' || Apt_Annual_Volume || '|' || Airport_Hub || '|' || Analyst FROM Project_Characteristics WHERE [Project ID] = " & gnumprojectID))
        Assert.Equal(8000.0, Scalar("SELECT ASDA FROM RWY_Characteristics WHERE RWY_ID = '09' AND [Project ID] = " & gnumprojectID))
    End Sub

    <Fact>
    Public Sub OpenExistingProjectListsProjectsAndLoadsTheChosenOne()
        Reset()
        CreateProject("Alpha", "Alpha Field")
        CreateProject("Beta", "Beta Field")
        Dim lngBeta As Long = CLng(Scalar("SELECT [Project ID] FROM Projects WHERE [Project Name] = 'Beta'"))
        ' Clearing the globals makes the load below responsible for setting them.
        gdbproject = "" : gnumprojectID = 0
        Dim f As New ProjectList
        f.Show()
        Assert.Equal({"Alpha - Alpha Field", "Beta - Beta Field"}, f.ComboBox1.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Combo"))).ToArray())
        f.ComboBox1.SelectedIndex = 1
        ' Choosing a project shows its database file name before anything is loaded.
        Assert.Equal("Beta.mdb", f.lblFileName.Text)
        f.cmdLoadAirportFile.PerformClick()
        ' The loaded path is built from StartupPath with backslash separators.
        Assert.Equal(Application.StartupPath & "\My RSA Projects\Beta\Beta.mdb", gdbproject)
        Assert.Equal(lngBeta, CLng(gnumprojectID))
        Assert.Equal("Beta Field", gstrairportname)
        Assert.Equal("Runway Safety Area Probability Analysis - Beta Field", GARVOLIA.My.MyProject.Forms.frmMain.Text)
    End Sub

    <Fact>
    Public Sub SaveAsCopiesProjectDatabaseDrawingsCharacteristicsAndRunways()
        Reset()
        CreateProject("Alpha", "Alpha Field", Sub(a)
                                                  a.Airport_ElevationTextBox.Text = "120"
                                                  a.Apt_Annual_VolumeTextBox.Text = "40000"
                                                  a.AnalystTextBox.Text = "Ann"
                                                  a.cmdAddRWY.PerformClick()
                                                  a.RWY_IDTextBox.Text = "18"
                                                  a.ASDATextBox.Text = "9000"
                                                  a.cmdSaveRWY.PerformClick()
                                              End Sub)
        Dim lngOld As Long = CLng(gnumprojectID)
        ' A file with known text in Alpha's drawings folder, used to check that Save As copies
        ' drawing contents.
        File.WriteAllText(Path.Combine(AppFolder, "My RSA Projects", "Alpha", "RSA Drawings", "RWY18.xlsx"), "drawing")
        Dim f As New SaveAs
        f.Show()
        f.Project_NameTextBox.Text = "Gamma"
        f.Airport_NameTextBox.Text = "Alpha Field"
        WhenShown(Of AirportData)(Sub(a) Later(a, Sub() a.cmdDone.PerformClick()))
        f.cmdCreateProject.PerformClick()
        Dim strFolder As String = Path.Combine(AppFolder, "My RSA Projects", "Gamma")
        Assert.True(File.Exists(Path.Combine(strFolder, "Gamma.mdb")))
        Assert.Equal("drawing", File.ReadAllText(Path.Combine(strFolder, "RSA Drawings", "RWY18.xlsx")))
        Assert.NotEqual(lngOld, CLng(gnumprojectID))
        Assert.Equal("120.0|40000|Ann", Scalar("SELECT Airport_Elevation || '|' || Apt_Annual_Volume || '|' || Analyst FROM Project_Characteristics WHERE [Project ID] = " & gnumprojectID))
        Assert.Equal(9000.0, Scalar("SELECT ASDA FROM RWY_Characteristics WHERE RWY_ID = '18' AND [Project ID] = " & gnumprojectID))
        ' Two runway rows: Alpha's 18 and Gamma's copy of it.
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM RWY_Characteristics"))
        ' A name in use is refused before anything is copied; a project with no characteristics row
        ' gives the new one none, and its runways are still copied.
        Dim lngGamma As Long = CLng(gnumprojectID)
        ' Executed through Scalar only for its effect; its result is ignored.
        Call Scalar("DELETE FROM Project_Characteristics WHERE [Project ID] = " & lngGamma)
        Dim g As New SaveAs
        g.Show()
        g.Project_NameTextBox.Text = "ALPHA"
        g.cmdCreateProject.PerformClick()
        Assert.Contains("Database requirement: Project name must be different than existing projects. Sugested name: ALPHA1", Messages)
        ' The refused name leaves Gamma loaded.
        Assert.Equal(lngGamma, CLng(gnumprojectID))
        g.Project_NameTextBox.Text = "Delta"
        WhenShown(Of AirportData)(Sub(a) Later(a, Sub() a.cmdDone.PerformClick()))
        g.cmdCreateProject.PerformClick()
        Assert.Equal("Delta.mdb", Scalar("SELECT [File Name] FROM Projects WHERE [Project ID] = " & gnumprojectID))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Project_Characteristics WHERE [Project ID] = " & gnumprojectID))
        Assert.Equal(9000.0, Scalar("SELECT ASDA FROM RWY_Characteristics WHERE RWY_ID = '18' AND [Project ID] = " & gnumprojectID))
    End Sub

    <Fact>
    Public Sub ModelParametersShowTheFiveIncidentsInBothGrids()
        Reset()
        Dim f As New ModelParameters
        f.Show()
        Dim incidents = {"LDOR", "LDUS", "LDVO", "TOOR", "TOVO"}
        For Each grd As DataGridView In {f.Frequency_Model_ParametersDataGridView, f.Location_Probability_Model_ParametersDataGridView}
            ' Names are sorted before comparing, so only the set of incidents is checked, not grid
            ' order.
            Assert.Equal(incidents, grd.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(x) x).ToArray())
        Next
        f.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub CheckProjectStatusShowsTheProjectAndItsRunwayFlags()
        Reset()
        CreateProject("Delta", "Delta Field", Sub(a)
                                                  a.cmdAddRWY.PerformClick()
                                                  a.RWY_IDTextBox.Text = "27"
                                                  a.cmdSaveRWY.PerformClick()
                                              End Sub)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(AppFolder, "ZENVIREL408_main.mdb"))
            cn.Open()
            ' Sets CTRL_IncProb on every runway row, here only 27.
            Call New Mono.Data.Sqlite.SqliteCommand("UPDATE RWY_Characteristics SET CTRL_IncProb = 1", cn).ExecuteNonQuery()
        End Using
        Dim f As New CheckStatusAnalysis
        f.Show()
        Assert.Equal("Delta", f.Project_NameTextBox.Text)
        Assert.Equal("Delta Field", f.Airport_NameTextBox.Text)
        Dim row As DataGridViewRow = f.RWY_CharacteristicsDataGridView.Rows(0)
        Assert.Equal("27", row.Cells(0).Value)
        ' With only CTRL_IncProb set, the three flag cells read True, False, False.
        Assert.Equal({True, False, False}, {row.Cells(1).Value, row.Cells(2).Value, row.Cells(3).Value})
        f.cmdDone.PerformClick()
    End Sub

    <Fact>
    Public Sub AircraftDatabaseAddsEditsAndDeletesAircraftThatStayAfterReopening()
        Reset()
        Dim f As New AircraftDatabase
        f.Show()
        For Each strName As String In {"Alpha Jet", "Beta Prop"}
            f.BindingNavigatorAddNewItem.PerformClick()
            ' DoEvents processes pending messages after AddNew before the new record's fields are
            ' filled.
            Application.DoEvents()
            f.Aircraft_nameTextBox.Text = strName
            f.MTOWTextBox.Text = "7500"
            f.cmdUpdate.PerformClick()
        Next
        ' This edits the current record, the last one added (Beta Prop), and the next Update saves
        ' it.
        f.ManufacturerTextBox.Text = "Maker"
        f.cmdUpdate.PerformClick()
        f.BindingNavigatorMoveFirstItem.PerformClick()
        ' Moving first selects Alpha Jet, which is deleted and saved.
        f.BindingNavigatorDeleteItem.PerformClick()
        f.cmdUpdate.PerformClick()
        f.cmdDone.PerformClick()
        ' Done disposes the form, so a new instance must reread the database.
        Assert.True(f.IsDisposed)
        Dim g As New AircraftDatabase
        g.Show()
        Assert.Equal(1, g.BindingSource1.Count)
        Assert.Equal({"Beta Prop", "Maker"}, {g.Aircraft_nameTextBox.Text, g.ManufacturerTextBox.Text})
        ' Only Beta Prop remains, with its manufacturer and its MTOW stored as 7500.0.
        Assert.Equal("Beta Prop|Maker|7500.0", Scalar("SELECT group_concat(Aircraft_name || '|' || Manufacturer || '|' || MTOW) FROM Aircraft"))
        g.cmdDone.PerformClick()
    End Sub

End Class
