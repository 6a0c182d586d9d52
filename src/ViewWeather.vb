' Shows the project's Climate weather table in a grid and imports weather rows into it from an
' Excel workbook. On load, and again at the end of every import, an OleDb adapter fills a DataSet
' from Climate and the grid's columns are relabelled and formatted. The import uses ADODB
' connections to two Access databases named in GlobalVariables: the project database, which holds
' Climate and three probability tables, and the main database, which holds RWY_Characteristics.
' The import optionally erases old data, clears three control flags on the project's runway rows
' and then copies the workbook's Climate sheet row by row. Two other buttons start Excel on an
' existing workbook or on the input template.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Public Class ViewWeather


    ''' <summary>
    ''' Reads the whole Climate table into a disconnected DataSet and binds the grid to its
    ''' DefaultView. The headers name imported units rather than the stored column suffixes, because
    ''' the import copies the workbook values with no conversion.
    ''' </summary>
    Private Sub ViewWeather_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dbconn As OleDbCommand
        Dim connection As OleDbConnection
        Dim connstring As String
        Dim dbSQLtext = "SELECT * FROM Climate"

        connstring = GlobalVariables.GetConnectionStringProjectDatabase
        Dim strClimateTable As String = "Climate"

        connection = New OleDbConnection(connstring)
        dbconn = New OleDbCommand(dbSQLtext, connection)
        connection.Open()

        Dim adapter As New OleDbDataAdapter(dbconn)
        Dim ds As New DataSet
        adapter.Fill(ds, strClimateTable)
        DataGridView1.DataSource = ds.Tables(strClimateTable).DefaultView
        ' Columns are looked up by name, so if Climate lacks any of these columns the lookup
        ' returns nothing and this line throws.
        DataGridView1.Columns("DateTime").HeaderText = "Date&Time"
        DataGridView1.Columns("Visibility_km").HeaderText = "Visibility (SM)"
        DataGridView1.Columns("Wind Speed_kph").HeaderText = "Wind Speed (knots)"
        DataGridView1.Columns("Dry Temp_C").HeaderText = "Air Temp (°F)"
        DataGridView1.Columns("Ceiling_m").HeaderText = "Ceiling (ft)"
        ' The "###" format rounds to a whole number and prints nothing for zero (2.6 shows "3" and
        ' 0 shows ""). "###.#" keeps one decimal, so 12.34 shows "12.3".
        DataGridView1.Columns("Visibility_km").DefaultCellStyle.Format = "###"
        DataGridView1.Columns("Wind Speed_kph").DefaultCellStyle.Format = "###.#"
        DataGridView1.Columns("Dry Temp_C").DefaultCellStyle.Format = "###.#"
        DataGridView1.Columns("Ceiling_m").DefaultCellStyle.Format = "###"
        DataGridView1.Columns("DateTime").Width = 120

        lblTotRecords.Text = "Total number of records: " & DataGridView1.RowCount.ToString()

        ' The DataSet stays bound after the close because Fill has already copied the rows.
        connection.Close()
        connection = Nothing
    End Sub

    Private Sub cmdDone_Click(sender As Object, e As EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub


    Private Sub cmdImportNOD_Click(sender As Object, e As EventArgs) Handles cmdImportNOD.Click
        Dim dbconn As OleDbCommand
        Dim connection As OleDbConnection
        Dim connstring As String
        ' This query is used only by the grid refresh after the FINISH label.
        Dim dbSQLtext = "SELECT * FROM Climate"

        Dim rsa_conn_main As New ADODB.Connection
        rsa_conn_main.Provider = "Microsoft.Jet.OLEDB.4.0"
        rsa_conn_main.Open(GlobalVariables.gdbmainname)

        Dim rsa_conn_project As New ADODB.Connection
        rsa_conn_project.Provider = "Microsoft.Jet.OLEDB.4.0"
        rsa_conn_project.Open(GlobalVariables.gdbproject)

        Dim rs_NOD As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim rs_RWY As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim sql As String
        Dim rs_excel As ADODB.Recordset
        Dim ConnExcel As ADODB.Connection
        Dim dlgAnswerNOD As DialogResult
        sql = "SELECT * FROM [Climate]"
        ' This first open only tests whether Climate already has rows. It is reopened later for
        ' appending.
        rs_NOD.Open(sql, rsa_conn_project, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

        If rs_NOD.EOF = False Then
            dlgAnswerNOD = MessageBox.Show("Current Weather table has records. Erase existing records?", "Database Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Answering No jumps to FINISH, which skips both the flag reset and the import. rs_NOD
            ' is still open from the test above, so the close at FINISH still has something to
            ' close.
            If dlgAnswerNOD = DialogResult.No Then GoTo FINISH
            rsa_conn_project.Execute("DELETE * FROM [Climate]")
            rsa_conn_project.Execute("DELETE * FROM [NOD_Probabilities]")
            rsa_conn_project.Execute("DELETE * FROM [RSA_Probabilities]")
            rsa_conn_project.Execute("DELETE * FROM [RSA_Probabilities_Risk]")
            MessageBox.Show("Existing records have been erased.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

        ' The project ID is concatenated into the SQL as a bare number. This reset runs whenever
        ' the user did not answer No, even if Climate was empty or the file dialog is later
        ' cancelled.
        sql = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & GlobalVariables.gnumprojectID
        rs_RWY.Open(sql, rsa_conn_main, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs_RWY.EOF = False Then
            rs_RWY.MoveFirst()
            Do Until rs_RWY.EOF
                rs_RWY("CTRL_IncProb").Value = False
                rs_RWY("CTRL_TotProb").Value = False
                rs_RWY("CTRL_TotProbRisk").Value = False
                ' Each runway row is written back one at a time before the cursor moves on.
                rs_RWY.Update()
                rs_RWY.MoveNext()
            Loop
        End If
        rs_RWY.Close()

        rs_NOD.Close()
        rs_NOD = Nothing
        ' Opening by bare table name lets ADO read the whole table as an updatable source for the
        ' AddNew calls below.
        rs_NOD = CreateObject("ADODB.Recordset")

        rs_NOD.Open("[Climate]", rsa_conn_project, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        ' The ProgressBar1 member shows that ProgressBar is a form in the project, not the Windows
        ' Forms control.
        Dim pbar As New ProgressBar
        ConnExcel = New ADODB.Connection
        Dim strProjectEnviroPath As String
        strProjectEnviroPath = Application.StartupPath & "\My RSA Projects\" & GlobalVariables.gstrprojectfolder

        OpenFileDialog1.InitialDirectory = strProjectEnviroPath
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Select Excel File Containing Weather Data for " & Me.Text
        ' The dialog result is ignored. A cancel leaves FileName as the "" set just above, and the
        ' check below relies on that.
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then

            With ConnExcel
                ' The test is case-sensitive and looks only at the ending. "data.xls" uses Jet,
                ' while "data.xlsx" and "DATA.XLS" both go to the ACE provider.
                If OpenFileDialog1.FileName.EndsWith("xls") Then
                    .Provider = "Microsoft.Jet.OLEDB.4.0"
                Else
                    .Provider = "Microsoft.ACE.OLEDB.12.0"
                End If
                ' HDR=yes takes the first sheet row as field names, and IMEX=1 makes the driver
                ' read mixed-type columns as text.
                .ConnectionString = "Data Source=" & OpenFileDialog1.FileName & ";" & "Extended Properties=""" & If(OpenFileDialog1.FileName.EndsWith("xls"), "Excel 8.0", "Excel 12.0 Xml") & ";HDR=yes;IMEX=1"";"
                .Open()
            End With
            rs_excel = New ADODB.Recordset

            ' The workbook needs a sheet named Climate whose header row matches the field names
            ' read in the loop below.
            rs_excel.Open("SELECT * FROM [Climate$]", ConnExcel, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockReadOnly)

            If rs_excel.EOF = True Then
                MessageBox.Show("The Excel file provided has no data.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                rs_excel.Close()
                ConnExcel.Close()
                GoTo FINISH
            Else
                Dim progress As Integer
                ' The static cursor is what makes RecordCount a real count here. The bar's maximum
                ' equals the number of sheet rows, so the final value matches the maximum.
                pbar.ProgressBar1.Maximum = rs_excel.RecordCount
                pbar.ProgressBar1.Step = 100
                progress = 0
                pbar.Visible = True
                pbar.ProgressBar1.Value = progress

                rs_excel.MoveFirst()
                Do Until rs_excel.EOF
                    ' A DBNull date gives "" from ToString, so rows with an empty Date&Time are
                    ' skipped but still advance the progress count.
                    If rs_excel.Fields("Date&Time").Value.ToString() <> "" Then
                        rs_NOD.AddNew()
                        ' Values go in unchanged, so for example knots from Wind Speed_knots land
                        ' in Wind Speed_kph and Fahrenheit in Dry Temp_C.
                        rs_NOD.Fields("DateTime").Value = rs_excel.Fields("Date&Time").Value
                        rs_NOD.Fields("Visibility_km").Value = rs_excel.Fields("Visibility_SM").Value
                        rs_NOD.Fields("Wind Direction_deg").Value = rs_excel.Fields("Wind Direction_deg").Value
                        rs_NOD.Fields("Wind Speed_kph").Value = rs_excel.Fields("Wind Speed_knots").Value
                        rs_NOD.Fields("Dry Temp_C").Value = rs_excel.Fields("Air Temp_F").Value
                        rs_NOD.Fields("Ceiling_m").Value = rs_excel.Fields("Ceiling_ft").Value
                        rs_NOD.Fields("Thunderstorms").Value = rs_excel.Fields("Thunderstorms").Value
                        rs_NOD.Fields("Rain").Value = rs_excel.Fields("Rain").Value
                        rs_NOD.Fields("Rain Showers").Value = rs_excel.Fields("Rain Showers").Value
                        rs_NOD.Fields("Freezing Rain").Value = rs_excel.Fields("Freezing Rain").Value
                        rs_NOD.Fields("Freezing Drizzle").Value = rs_excel.Fields("Freezing Drizzle").Value
                        rs_NOD.Fields("Snow").Value = rs_excel.Fields("Snow").Value
                        rs_NOD.Fields("Snow Pellets").Value = rs_excel.Fields("Snow Pellets").Value
                        rs_NOD.Fields("Ice Crystals").Value = rs_excel.Fields("Ice Crystals").Value
                        rs_NOD.Fields("Snow Showers").Value = rs_excel.Fields("Snow Showers").Value
                        rs_NOD.Fields("Ice Pellets").Value = rs_excel.Fields("Ice Pellets").Value
                        rs_NOD.Fields("Ice Pellet Showers").Value = rs_excel.Fields("Ice Pellet Showers").Value
                        rs_NOD.Fields("Fog").Value = rs_excel.Fields("Fog").Value
                        rs_NOD.Fields("Gusts").Value = rs_excel.Fields("Gusts").Value
                        rs_NOD.Update()
                    End If
                    rs_excel.MoveNext()
                    progress = progress + 1
                    pbar.ProgressBar1.Value = progress
                Loop
                pbar.ProgressBar1.Value = 0
                pbar.Visible = False

                rs_excel.Close()
                ConnExcel.Close()
                MessageBox.Show("Records have been imported into project's database.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

' Control reaches this label after a No answer, an empty sheet, a cancelled dialog or a finished
' import. In every case the recordset and both connections are closed and the grid is reloaded.
FINISH:

        rs_NOD.Close()
        rsa_conn_project.Close()
        rsa_conn_main.Close()

        ' This block repeats the load handler, so any change to column labels or formats has to be
        ' made in both places.
        connstring = GlobalVariables.GetConnectionStringProjectDatabase
        Dim strClimateTable As String = "Climate"

        connection = New OleDbConnection(connstring)
        dbconn = New OleDbCommand(dbSQLtext, connection)
        connection.Open()

        Dim adapter As New OleDbDataAdapter(dbconn)
        Dim ds As New DataSet
        adapter.Fill(ds, strClimateTable)
        DataGridView1.DataSource = ds.Tables(strClimateTable).DefaultView
        DataGridView1.Columns("DateTime").HeaderText = "Date&Time"
        DataGridView1.Columns("Visibility_km").HeaderText = "Visibility (SM)"
        DataGridView1.Columns("Wind Speed_kph").HeaderText = "Wind Speed (knots)"
        DataGridView1.Columns("Dry Temp_C").HeaderText = "Air Temp (°F)"
        DataGridView1.Columns("Ceiling_m").HeaderText = "Ceiling (ft)"
        DataGridView1.Columns("Visibility_km").DefaultCellStyle.Format = "###"
        DataGridView1.Columns("Wind Speed_kph").DefaultCellStyle.Format = "###.#"
        DataGridView1.Columns("Dry Temp_C").DefaultCellStyle.Format = "###.#"
        DataGridView1.Columns("Ceiling_m").DefaultCellStyle.Format = "###"
        DataGridView1.Columns("DateTime").Width = 120

        lblTotRecords.Text = "Total number of records: " & DataGridView1.RowCount.ToString()
        connection.Close()
        connection = Nothing
    End Sub

 
    ''' <summary>
    ''' Opens the chosen workbook in a visible Excel instance for editing. The form keeps no
    ''' reference, so Excel stays open under the user's control.
    ''' </summary>
    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click
        Dim strAppLocalPath As String
        strAppLocalPath = Application.StartupPath & "\My RSA Projects\" & GlobalVariables.gstrprojectfolder

        OpenFileDialog1.InitialDirectory = strAppLocalPath
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Select Excel File Containing Weather Input Records for " & GlobalVariables.gstrairportname
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then
            Dim xlApp As Excel.Application = CreateObject("Excel.Application")
            Dim xlWorkBook As Excel.Workbook
            xlWorkBook = xlApp.Workbooks.Open(OpenFileDialog1.FileName)
            xlApp.WindowState = Excel.XlWindowState.xlMaximized
            xlApp.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' With the default arguments, Workbooks.Open on an .xltx template opens a new workbook based
    ''' on it, so saving does not overwrite the template next to the executable.
    ''' </summary>
    Private Sub cmdCreateNew_Click(sender As Object, e As EventArgs) Handles cmdCreateNew.Click
        Dim strTemplatePath As String
        strTemplatePath = Application.StartupPath & "\Template - Weather Input File.xltx"
        Dim xlApp As Excel.Application = CreateObject("Excel.Application")
        Dim xlWorkBook As Excel.Workbook
        xlWorkBook = xlApp.Workbooks.Open(strTemplatePath)
        xlApp.WindowState = Excel.XlWindowState.xlMaximized
        xlApp.Visible = True
    End Sub

  
End Class
