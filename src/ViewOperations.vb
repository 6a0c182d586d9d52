' Shows the NOD_Final rows of the project database in a grid and lets the user replace them with
' rows read from the HOD worksheet of a chosen Excel workbook. Importing asks before erasing
' NOD_Final and three probability tables, clears three CTRL flags on the current project's
' RWY_Characteristics rows, then appends each dated sheet row after checking its runway
' designation. The grid query and column setup run both on load and at the end of every import
' path, so the record count label matches the table afterwards. The other two buttons open a
' chosen workbook or the HOD template in a visible Excel instance.
Imports Microsoft.Office.Interop
Public Class ViewOperations

    ''' <summary>
    ''' Fills the grid through OleDb from the project database, sorted by USER_ID. The header
    ''' renames look columns up by name, so any column dropped or renamed in the SELECT makes
    ''' Columns.Item fail here and in the matching block at the end of the import handler.
    ''' </summary>
    Private Sub ViewOperations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CmdOledb As OleDb.OleDbCommand
        Dim ConnOLdb As OleDb.OleDbConnection
        Dim StrConnectionString As String

        StrConnectionString = GetConnectionStringProjectDatabase()
        ConnOLdb = New OleDb.OleDbConnection(StrConnectionString)

        CmdOledb = New OleDb.OleDbCommand("SELECT USER_ID, ACTUAL_DATE, RUNWAY_ID, BOUND, AIRCRAFT_TYPE, FLIGHT_Category, FLIGHT_Type FROM NOD_Final ORDER BY USER_ID", ConnOLdb)

        ConnOLdb.Open()
        Dim DtAdapter As OleDb.OleDbDataAdapter
        Dim DtSet1 As DataSet
        DtAdapter = New OleDb.OleDbDataAdapter(CmdOledb)
        DtSet1 = New DataSet

        DtAdapter.Fill(DtSet1, "NOD_Final")

        DataGridView1.DataSource = DtSet1.Tables("NOD_Final").DefaultView
        DataGridView1.Columns.Item("USER_ID").HeaderText = "HOD ID"
        DataGridView1.Columns.Item("ACTUAL_DATE").HeaderText = "DATE&TIME"
        DataGridView1.Columns.Item("RUNWAY_ID").HeaderText = "RUNWAY"
        DataGridView1.Columns.Item("BOUND").HeaderText = "Arr/Dep"
        DataGridView1.Columns.Item("AIRCRAFT_TYPE").HeaderText = "FAA_Code"
        DataGridView1.Columns.Item("FLIGHT_Category").HeaderText = "FLIGHT_Category"
        DataGridView1.Columns.Item("FLIGHT_Type").HeaderText = "FLIGHT_Type"
        DataGridView1.Columns.Item("ACTUAL_DATE").Width = 120


        ' RowCount counts grid rows, so it also includes the blank new-row line if the grid allows
        ' users to add rows.
        lblTotRecords.Text = "Total number of records: " & DataGridView1.RowCount.ToString

        'Clean up ADO variables
        ConnOLdb.Close()
        ConnOLdb = Nothing
    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses two ADODB connections through the Jet 4.0 provider: gdbmainname for runway settings and
    ''' gdbproject for the NOD tables. Every exit, including an early one, goes through ExitSub so
    ''' that the connections close and the grid is reloaded.
    ''' </summary>
    Private Sub cmdImportNOD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportNOD.Click

        Dim CmdOledb As OleDb.OleDbCommand
        Dim ConnOLdb As OleDb.OleDbConnection

        Dim DBMainConnection As ADODB.Connection
        'Define the temp project connection
        Dim DBProjectConnection As ADODB.Connection
        Dim TempFileConnection As ADODB.Connection

        Dim TempNODFinalRst As ADODB.Recordset, RWY_Char_test As ADODB.Recordset
        Dim AuxProject_table As String

        'Assign project connection strings
        DBMainConnection = New ADODB.Connection
        DBMainConnection.Provider = "Microsoft.Jet.OLEDB.4.0"
        DBMainConnection.Open(gdbmainname)

        DBProjectConnection = New ADODB.Connection
        DBProjectConnection.Provider = "Microsoft.Jet.OLEDB.4.0"
        DBProjectConnection.Open(gdbproject)

        'Check if has records
        TempNODFinalRst = CreateObject("ADODB.Recordset")
        RWY_Char_test = CreateObject("ADODB.Recordset")

        AuxProject_table = "SELECT * FROM [NOD_Final]"
        ' Forward-only cursor, opened only to test whether NOD_Final has at least one row.
        TempNODFinalRst.Open(AuxProject_table, DBProjectConnection, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

        If Not TempNODFinalRst.EOF Then
            Dim UserResponse As DialogResult
            UserResponse = MessageBox.Show("Current NOD table has records. Erase existing records?", "Database Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If UserResponse = Windows.Forms.DialogResult.No Then
                ' Answering No skips the erase, the flag reset and the file import, but ExitSub
                ' still closes the connections and reloads the grid.
                GoTo ExitSub
            Else
                ' The three probability tables are emptied together with NOD_Final, even if no
                ' file is imported afterwards.
                DBProjectConnection.Execute("DELETE * FROM [NOD_Final]")
                DBProjectConnection.Execute("DELETE * FROM [NOD_Probabilities]")
                DBProjectConnection.Execute("DELETE * FROM [RSA_Probabilities]")
                DBProjectConnection.Execute("DELETE * FROM [RSA_Probabilities_Risk]")

                MessageBox.Show("Existing records have been erased.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        'reset checking flags for IncProb and totprob routines. Used to decide whether IncProb and/or TOtProb tables should be re-built, which is a lengthy process.
        AuxProject_table = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
        ' Dynamic cursor with optimistic locking lets each runway row of project gnumprojectID be
        ' edited in place, and Update writes it back row by row. The reset happens once the table
        ' is empty or the user agreed to erase it, even if the file dialog is then cancelled.
        RWY_Char_test.Open(AuxProject_table, DBMainConnection, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not RWY_Char_test.EOF Then
            RWY_Char_test.MoveFirst()
            Do Until RWY_Char_test.EOF
                RWY_Char_test.Fields("CTRL_IncProb").Value = False
                RWY_Char_test.Fields("CTRL_TotProb").Value = False
                RWY_Char_test.Fields("CTRL_TotProbRisk").Value = False
                RWY_Char_test.Update()
                RWY_Char_test.MoveNext()
            Loop
        End If
        RWY_Char_test.Close()
        TempNODFinalRst.Close()

        TempNODFinalRst = Nothing
        ' Reopens NOD_Final by table name with an updatable lock so AddNew and Update can append
        ' rows, since the earlier recordset served only the emptiness test.
        TempNODFinalRst = CreateObject("ADODB.Recordset")
        TempNODFinalRst.Open("[NOD_Final]", DBProjectConnection, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

        'Start verifying that current excel file has all the necessary data. First request that the source Excel file be identified
        TempFileConnection = New ADODB.Connection

        ' oProgress is a separate form whose ProgressBar1 control tracks how many sheet rows have
        ' been read.
        Dim oProgress As New ProgressBar

        Dim strSSURPFolder As String = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder

        OpenFileDialog1.InitialDirectory = strSSURPFolder
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Select Excel File Containing HOD Data for " & Me.Text
        OpenFileDialog1.ShowDialog()

        ' A cancelled dialog leaves FileName empty, so nothing is read and control falls through
        ' to ExitSub.
        If Not OpenFileDialog1.FileName = "" Then
            With TempFileConnection
                ' Names ending in xls use Jet with Excel 8.0, and any other name uses ACE 12.0
                ' with Excel 12.0 Xml. For example, a chosen file hod.xlsx gives Data
                ' Source=...hod.xlsx;Extended Properties="Excel 12.0 Xml;HDR=yes;IMEX=1";. HDR=yes
                ' takes the first sheet row as field names and IMEX=1 reads mixed columns as text.
                If OpenFileDialog1.FileName.EndsWith("xls") Then
                    .Provider = "Microsoft.Jet.OLEDB.4.0"
                Else
                    .Provider = "Microsoft.ACE.OLEDB.12.0"
                End If
                .ConnectionString = "Data Source=" & OpenFileDialog1.FileName & ";Extended Properties=" & Chr(34) & If(OpenFileDialog1.FileName.EndsWith("xls"), "Excel 8.0", "Excel 12.0 Xml") & ";HDR=yes;IMEX=1" & Chr(34) & ";"
                .Open()
            End With

            Dim FileRS As New ADODB.Recordset
            ' [HOD$] reads the worksheet named HOD. A static cursor is needed so RecordCount gives
            ' the real row count used as the progress maximum.
            FileRS.Open("SELECT * FROM [HOD$]", TempFileConnection, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockReadOnly)

            If FileRS.EOF Then
                MessageBox.Show("The Excel file provided has no data.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                FileRS.Close()
                TempFileConnection.Close()
            Else
                oProgress.ProgressBar1.Maximum = FileRS.RecordCount
                oProgress.ProgressBar1.Step = 100
                Dim counter As Integer = 0
                oProgress.Visible = True
                oProgress.ProgressBar1.Value = counter

                Dim auxPrefix As String
                'Assign source fields to their respective fields in NOD_Final
                FileRS.MoveFirst()
                Do Until FileRS.EOF
                    ' Rows whose Date&Time cell is empty or null (DBNull.ToString gives an empty
                    ' string) are skipped but still counted for the progress bar.
                    If Not FileRS.Fields("Date&Time").Value.ToString = "" Then
                        TempNODFinalRst.AddNew()
                        TempNODFinalRst.Fields("USER_ID").Value = FileRS.Fields("HOD_ID").Value
                        TempNODFinalRst.Fields("ACTUAL_DATE").Value = FileRS.Fields("DATE&TIME").Value

                        ' The last character sets the required length: a designation ending in a
                        ' digit needs at least 2 characters (07 passes, 7 fails), one ending in a
                        ' letter needs at least 3 (07R passes, 7R fails).
                        auxPrefix = Strings.Right(CStr(FileRS.Fields("RUNWAY_DESIGNATION").Value), 1)
                        If IsNumeric(auxPrefix) Then
                            If Not Len(FileRS.Fields("RUNWAY_DESIGNATION").Value) >= 2 Then
                                MessageBox.Show("Some runway designations are not in the required format (e.g., 07, 12, 07R, 12R). Please verify the Excel file containing the HOD.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                FileRS.Close()
                                TempFileConnection.Close()

                                ' CancelUpdate drops only the pending AddNew row. Rows already
                                ' committed by earlier Update calls stay in NOD_Final, so a
                                ' rejected designation leaves the rows imported before it.
                                TempNODFinalRst.CancelUpdate()
                                oProgress.Visible = False
                                GoTo ExitSub
                            End If
                        Else
                            If Not Len(FileRS.Fields("RUNWAY_DESIGNATION").Value) >= 3 Then
                                MessageBox.Show("Some runway designations are not in the required format (e.g., 07, 12, 07R, 12R). Please verify the Excel file containing the HOD.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                FileRS.Close()
                                TempFileConnection.Close()

                                TempNODFinalRst.CancelUpdate()
                                oProgress.Visible = False
                                GoTo ExitSub
                            End If
                        End If

                        TempNODFinalRst.Fields("RUNWAY_ID").Value = FileRS.Fields("RUNWAY_DESIGNATION").Value
                        TempNODFinalRst.Fields("BOUND").Value = FileRS.Fields("BOUND").Value
                        ' FLIGHT_NO is stored in acid, a column the grid does not show.
                        TempNODFinalRst.Fields("acid").Value = FileRS.Fields("FLIGHT_NO").Value
                        TempNODFinalRst.Fields("AIRCRAFT_TYPE").Value = FileRS.Fields("FAA_Code").Value
                        TempNODFinalRst.Fields("FLIGHT_Category").Value = FileRS.Fields("FLIGHT_Category").Value
                        TempNODFinalRst.Fields("FLIGHT_Type").Value = FileRS.Fields("FLIGHT_Type").Value

                        ' Each sheet row is committed on its own as soon as its fields are set.
                        TempNODFinalRst.Update()

                    End If
                    FileRS.MoveNext()
                    'Update the progress bar
                    counter = counter + 1
                    ' The counter rises once per sheet row, skipped or not, so it ends exactly at
                    ' RecordCount, which is the Maximum.
                    oProgress.ProgressBar1.Value = counter
                Loop

                oProgress.ProgressBar1.Value = 0
                oProgress.Visible = False
                FileRS.Close()
                TempFileConnection.Close()
                MessageBox.Show("Records have been imported into project's database.", "Database Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

ExitSub:
        ' Reached after a normal import, a No answer, a cancelled dialog or a rejected
        ' designation. The Excel connection has already been closed on every path that opened it.
        TempNODFinalRst.Close()
        DBProjectConnection.Close()
        DBMainConnection.Close()

        Dim StrProjectConnectionString As String
        StrProjectConnectionString = GetConnectionStringProjectDatabase()
        ConnOLdb = New OleDb.OleDbConnection(StrProjectConnectionString)

        ' Same query and column setup as the load handler, except that BOUND keeps its own name as
        ' header here instead of Arr/Dep.
        CmdOledb = New OleDb.OleDbCommand("SELECT USER_ID, ACTUAL_DATE, RUNWAY_ID, BOUND, AIRCRAFT_TYPE, FLIGHT_Category, FLIGHT_Type FROM NOD_Final ORDER BY USER_ID", ConnOLdb)

        ConnOLdb.Open()
        Dim DtAdapter As OleDb.OleDbDataAdapter
        Dim DtSet1 As DataSet
        DtAdapter = New OleDb.OleDbDataAdapter(CmdOledb)
        DtSet1 = New DataSet

        DtAdapter.Fill(DtSet1, "NOD_Final")

        DataGridView1.DataSource = DtSet1.Tables("NOD_Final").DefaultView
        DataGridView1.Columns.Item("USER_ID").HeaderText = "HOD ID"
        DataGridView1.Columns.Item("ACTUAL_DATE").HeaderText = "DATE&TIME"
        DataGridView1.Columns.Item("RUNWAY_ID").HeaderText = "RUNWAY"
        DataGridView1.Columns.Item("BOUND").HeaderText = "BOUND"
        DataGridView1.Columns.Item("AIRCRAFT_TYPE").HeaderText = "FAA_Code"
        DataGridView1.Columns.Item("FLIGHT_Category").HeaderText = "FLIGHT_Category"
        DataGridView1.Columns.Item("FLIGHT_Type").HeaderText = "FLIGHT_Type"
        DataGridView1.Columns.Item("ACTUAL_DATE").Width = 120

        lblTotRecords.Text = "Total number of records: " & DataGridView1.RowCount.ToString

        'Clean up ADO variables
        ConnOLdb.Close()
        ConnOLdb = Nothing
    End Sub

    ''' <summary>
    ''' Opens the chosen workbook in a new maximized, visible Excel instance for viewing or editing.
    ''' The instance is left running under the user's control.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Dim strSSURPFolder As String = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder

        OpenFileDialog1.InitialDirectory = strSSURPFolder
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Select Excel File Containing HOD Input Records for " & gstrairportname
        OpenFileDialog1.ShowDialog()

        If Not OpenFileDialog1.FileName = "" Then
            Dim xlWBTemplate As Microsoft.Office.Interop.Excel.Workbook
            Dim oExcel As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")

            xlWBTemplate = oExcel.Workbooks.Open(OpenFileDialog1.FileName)

            oExcel.WindowState = Excel.XlWindowState.xlMaximized
            oExcel.Visible = True

        End If

    End Sub

    Private Sub cmdCreateNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateNew.Click
        ' The template is expected in the application's startup folder. Workbooks to be imported
        ' later need a worksheet named HOD with the column headers that the import handler reads.
        Dim strtemplatePath As String = Application.StartupPath & "\Template - HOD Input File.xltx"

        'Open Excel HOD template
        Dim xlWBTemplate As Microsoft.Office.Interop.Excel.Workbook
        Dim oExcel As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")

        xlWBTemplate = oExcel.Workbooks.Open(strtemplatePath)

        oExcel.WindowState = Excel.XlWindowState.xlMaximized
        oExcel.Visible = True
    End Sub

End Class
