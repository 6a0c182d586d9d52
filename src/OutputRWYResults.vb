' A form that lets the user choose output for every runway or for a single runway, then create or
' open Excel histogram files. On load it reads the current project's runway rows from the main
' database into a combo box and starts in all-runways mode. The radio button and combo box store
' their choices in the shared globals gbolAllRSAOutput and gstrRSAHistogram rather than passing
' them as arguments. The status label is cleared when either choice changes and updated before and
' after each output run.
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports GARVOLIA.General
Imports GARVOLIA.GlobalVariables
Imports GARVOLIA.zenvirel_Misc
Imports GARVOLIA.clsConfModel
Imports GARVOLIA.clsSQL
Imports System.MidpointRounding
Imports System.IO
Imports Microsoft.Office.Interop

Public Class OutputRWYResults

    ''' <summary>
    ''' Choosing all runways disables the runway picker, since no single runway is needed. The flag
    ''' follows the checked state either way.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            Label2.Enabled = False
            ComboBox1.Enabled = False
            gbolAllRSAOutput = True
        Else
            Label2.Enabled = True
            ComboBox1.Enabled = True
            gbolAllRSAOutput = False
        End If
        lblStatus.Text = ""
    End Sub

    Private Sub OutputResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rsRWY As OleDb.OleDbCommand
        Dim cnRWY As OleDb.OleDbConnection
        Dim strprojectstring, strRWYsql As String
        strprojectstring = GetConnectionStringMainDatabase()
        cnRWY = New OleDb.OleDbConnection(strprojectstring)
        ' Note for select code use the . not an _
        strRWYsql = "SELECT * FROM RWY_Characteristics WHERE [Project ID] = ?"
        rsRWY = New OleDb.OleDbCommand(strRWYsql, cnRWY)
        ' OleDb parameters are matched by position, so "@ProjectID" only labels the value bound to
        ' the single ? placeholder.
        rsRWY.Parameters.AddWithValue("@ProjectID", gnumprojectID)
        cnRWY.Open()
        Dim RWYdataAdpt As System.Data.OleDb.OleDbDataAdapter
        Dim runwaydata As System.Data.DataSet
        RWYdataAdpt = New OleDb.OleDbDataAdapter(rsRWY)
        runwaydata = New DataSet

        ' Using a dataAdpter is a quicker way to view the data than using the control wizard
        RWYdataAdpt.Fill(runwaydata, "RWY_Characteristics")
        ' Each runway is shown by its RWY_ID, which is also the value. Setting DataSource can
        ' raise SelectedIndexChanged, which fills gstrRSAHistogram from the first row.
        ComboBox1.DataSource = runwaydata.Tables("RWY_Characteristics").DefaultView
        ComboBox1.ValueMember = "RWY_ID"
        ComboBox1.DisplayMember = "RWY_ID"

        ' When this changes the checked state, the CheckedChanged handler disables the picker and
        ' sets gbolAllRSAOutput to True.
        RadioButton1.Checked = True

        ' The dataset already holds the rows, so the combo box keeps working from the in-memory
        ' table after the connection closes.
        cnRWY.Close()
        cnRWY = Nothing
    End Sub

    Private Sub cmdHistogram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHistogram.Click

        lblStatus.Text = "Creating Excel output files."
        ' Repaints now so the status text shows before the output call blocks the UI thread.
        Me.Refresh()
        Call OutputHistogramNew("Normal")
        lblStatus.Text = "Excel files created."
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' SelectedItem is a row view from the bound DefaultView, so indexing it by column name
        ' gives that row's RWY_ID.
        gstrRSAHistogram = ComboBox1.SelectedItem("RWY_ID")
        lblStatus.Text = ""
    End Sub

    Private Sub cmdOpenHist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenHist.Click
        Dim xlsApp As Microsoft.Office.Interop.Excel.Application

        Dim xlsCreateWkb As Microsoft.Office.Interop.Excel.Workbook
        Dim strRWYExcelInputFileName As String
        ' The dialog starts in the project's own folder under "My RSA Projects" beside the
        ' application.
        strRWYExcelInputFileName = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\"
        OpenFileDialog1.InitialDirectory = strRWYExcelInputFileName
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Select Histogram Excel File"
        OpenFileDialog1.ShowDialog()
        ' An empty file name means the dialog was cancelled, so Excel starts only when a file was
        ' picked.
        If OpenFileDialog1.FileName <> "" Then
            ' Starts a new Excel instance, then makes it visible and maximised so the user takes
            ' over the opened workbook.
            xlsApp = CType(VB.CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
            xlsCreateWkb = xlsApp.Workbooks.Open(OpenFileDialog1.FileName)
            xlsApp.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
            xlsApp.Visible = True

        End If

    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub


    Private Sub cmdHistogramRisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHistogramRisk.Click

        lblStatus.Text = "Creating Excel output files."
        Me.Refresh()
        ' Same flow as the histogram button, but passes "Risk" instead of "Normal".
        Call OutputHistogramNew("Risk")
        lblStatus.Text = "Excel files created."

    End Sub

    Private Sub cmdAirportSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call OutputAirportNew("Normal")
    End Sub
End Class
