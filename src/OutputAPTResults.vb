' Form for airport summary output and for opening a saved histogram workbook in Excel. The two
' summary buttons differ only in the mode string passed to OutputAirportNew. The open button
' starts the file dialog in the current project's folder.
Imports Microsoft.Office.Interop

Public Class OutputAPTResults

    Private Sub OutputResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub

    Private Sub cmdAirportSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAirportSummary.Click

        Call OutputAirportNew("Normal")


    End Sub

    Private Sub cmdAirportSummaryRisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAirportSummaryRisk.Click

        Call OutputAirportNew("Risk")

    End Sub

    Private Sub cmdOpenAirportSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenAirportSummary.Click

        Dim fileName As String = ""
        Dim initialDir, sPath As String

        sPath = System.Windows.Forms.Application.StartupPath
        ' Project folder under the application's startup directory, named by the global project
        ' folder, with a trailing backslash.
        initialDir = sPath & "" & "\My RSA Projects\" & gstrprojectfolder & "\"
        OpenFileDialog1.InitialDirectory = initialDir
        ' Clearing the name first means a cancelled dialog leaves it blank, which the check below
        ' treats as "nothing chosen".
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Select Histogram Excel File"

        OpenFileDialog1.ShowDialog()

        ' Get the file name from the dialog box. 
        fileName = OpenFileDialog1.FileName
        If fileName = "" Then
            Exit Sub
        End If

        Dim oEX As Excel.Application
        Dim oWB As Excel.Workbook

        ' Starts a separate Excel instance through late binding.
        oEX = CreateObject("Excel.Application")

        oWB = oEX.Workbooks.Open(fileName)
        oEX.WindowState = Excel.XlWindowState.xlMaximized
        ' Excel is shown and left open for the user; this form never closes it.
        oEX.Visible = True


    End Sub
End Class
