''' <summary>
''' Adds projects straight into the main database with SQLite, then deletes them through frmMain's
''' File &gt; Delete Project and the Delete dialog, checking rows, folders, globals and the project
''' list afterwards. strTables is shared by AddProject and RowsOf, so a project made by AddProject
''' counts 5 rows and a deleted one counts 0. The confirmation reply is queued with Answer before
''' DeleteThroughMenu clicks. MainWindow resets state and accepts the Disclaimer so that the main
''' form can show.
''' </summary>
Public Class DeleteTests

    ''' <summary>
    ''' Projects must stay first: AddProject skips it and inserts the project row separately to
    ''' obtain the ID that the other four rows use.
    ''' </summary>
    Private ReadOnly strTables As String() = {"Projects", "Project_Characteristics", "RWY_Characteristics", "RWY_ProbResults", "Airport_ProbResults"}

    ''' <summary>
    ''' Returns an opened connection that the caller owns and disposes with Using.
    ''' </summary>
    Private Function MainDb() As Mono.Data.Sqlite.SqliteConnection
        Dim cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(AppFolder, "ZENVIREL408_main.mdb"))
        cn.Open()
        Return cn
    End Function

    ''' <summary>Adds a project with one row in each of its tables and its folder; returns its ID.</summary>
    Private Function AddProject(ByVal strName As String) As Integer
        Using cn = MainDb()
            ' The batch inserts the project and selects last_insert_rowid() in the same command,
            ' so ExecuteScalar returns the new Project ID. The names give list entries such as
            ' "Alpha - Alpha Airport".
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO Projects ([Airport Name], [Airport Code], [Airport Location], [Date File], [File Name], [Project Name]) VALUES (@a, 'AAA', 'Here', '2024-01-02', @f, @p); SELECT last_insert_rowid()", cn)
            cmd.Parameters.AddWithValue("@a", strName & " Airport")
            cmd.Parameters.AddWithValue("@f", strName & ".mdb")
            cmd.Parameters.AddWithValue("@p", strName)
            Dim numID As Integer = CInt(cmd.ExecuteScalar())
            For Each strTable In strTables.Skip(1)
                ' A table name cannot be a parameter, so it is concatenated in brackets, and only
                ' the Project ID is bound.
                cmd = New Mono.Data.Sqlite.SqliteCommand("INSERT INTO [" & strTable & "] ([Project ID]) VALUES (@id)", cn)
                cmd.Parameters.AddWithValue("@id", numID)
                cmd.ExecuteNonQuery()
            Next
            ' CreateDirectory also makes the project folder that the drawings folder sits in.
            Directory.CreateDirectory(Path.Combine(AppFolder, "My RSA Projects", strName, "RSA Drawings"))
            Return numID
        End Using
    End Function

    Private Function RowsOf(ByVal numID As Integer) As Integer
        Dim numRows As Integer
        Using cn = MainDb()
            For Each strTable In strTables
                Dim cmd As New Mono.Data.Sqlite.SqliteCommand("SELECT COUNT(*) FROM [" & strTable & "] WHERE [Project ID] = @id", cn)
                cmd.Parameters.AddWithValue("@id", numID)
                numRows += CInt(cmd.ExecuteScalar())
            Next
        End Using
        Return numRows
    End Function

    ''' <summary>
    ''' Uses the default frmMain instance, the one whose title ProjectTests reads through
    ''' My.MyProject.Forms.
    ''' </summary>
    Private Function MainWindow() As frmMain
        Reset()
        WhenShown(Of Disclaimer)(Sub(f) f.cmdAccept.PerformClick())
        Dim frm As frmMain = Global.GARVOLIA.My.MyProject.Forms.frmMain
        frm.Show()
        Return frm
    End Function

    ''' <summary>File > Delete Project on the named project; the dialog is closed if it stays open.</summary>
    Private Sub DeleteThroughMenu(ByVal frm As frmMain, ByVal strProject As String)
        WhenShown(Of Delete)(Sub(f)
                                 ' Items read "project - project Airport", matching what
                                 ' AddProject writes; FindStringExact gives −1 if the project is
                                 ' missing.
                                 f.ComboBox1.SelectedIndex = f.ComboBox1.FindStringExact(strProject & " - " & strProject & " Airport")
                                 ' BeginInvoke posts the click to the dialog's message loop, so it
                                 ' runs after this shown handler has returned instead of inside
                                 ' it.
                                 f.BeginInvoke(New MethodInvoker(Sub()
                                                                     f.cmdDeleteProject.PerformClick()
                                                                     If Not f.IsDisposed Then f.Close()
                                                                 End Sub))
                             End Sub)
        ' The confirmation raised during the dialog's delete is answered by the Answer queued
        ' before this call.
        frm.DeleteProject.PerformClick()
    End Sub

    <Fact>
    Public Sub DeletingTheLoadedProjectRemovesItsRowsAndFolderAndUnloadsIt()
        Dim frm = MainWindow()
        Dim numAlpha = AddProject("Alpha"), numBeta = AddProject("Beta")
        WhenShown(Of ProjectList)(Sub(f)
                                      f.ComboBox1.SelectedIndex = f.ComboBox1.FindStringExact("Beta - Beta Airport")
                                      f.cmdLoadAirportFile.PerformClick()
                                  End Sub)
        ' Opening Beta through ProjectList makes it the loaded project, which the delete must then
        ' unload.
        frm.OpenProject.PerformClick()
        Assert.Equal(numBeta, gnumprojectID)

        Answer("Yes")
        DeleteThroughMenu(frm, "Beta")

        Assert.Equal(0, RowsOf(numBeta))
        Assert.Equal(5, RowsOf(numAlpha))
        Assert.False(Directory.Exists(Path.Combine(AppFolder, "My RSA Projects", "Beta")))
        Assert.True(Directory.Exists(Path.Combine(AppFolder, "My RSA Projects", "Alpha")))
        ' Unloading clears every project global back to an empty string or zero.
        Assert.Equal({"", "", 0, ""}, New Object() {gdbproject, gstrprojectfolder, gnumprojectID, gstrairportname})
        Assert.Equal("Runway Safety Area Risk Analysis (RSARA)", frm.Text)
        Dim lst As New ProjectList
        lst.Show()
        ' A new ProjectList re-reads the main database, so only Alpha is left.
        Assert.Equal({"Alpha - Alpha Airport"}, lst.ComboBox1.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Combo"))).ToArray())
        lst.Close()
        frm.Close()
    End Sub

    <Fact>
    Public Sub DecliningTheConfirmationDeletesNothingAndKeepsTheLoadedProject()
        Dim frm = MainWindow()
        Dim numAlpha = AddProject("Alpha")
        ' Marks Alpha as loaded by setting the globals directly instead of going through
        ' ProjectList.
        gnumprojectID = numAlpha : gstrprojectfolder = "Alpha"

        Answer("No")
        DeleteThroughMenu(frm, "Alpha")

        Assert.Equal(5, RowsOf(numAlpha))
        Assert.True(Directory.Exists(Path.Combine(AppFolder, "My RSA Projects", "Alpha")))
        Assert.Equal(numAlpha, gnumprojectID)
        ' The confirmation is still shown when it is declined, and its text starts with the
        ' project name.
        Assert.Contains(Messages, Function(m) m.StartsWith("Database change: Project Alpha"))
        frm.Close()
    End Sub

End Class
