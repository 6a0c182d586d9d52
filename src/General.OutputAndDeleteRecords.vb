Imports ADODB
Imports System.Data.OleDb
Imports System.IO
Imports System.Math
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel


Partial Module General

    Public Sub OutputHistogram(ByVal Type As String)
        '****************************************************************************************
        'Purpose:   To create new Excel workbooks for each RSA analyzed.  Each file is a 
        '           histogram frequency table for each conflict scenario (LDOR, TOOR and LDUS)
        '           and for the total.  Also includes Traffic Volume Growth and TLS data.

        'Called by: OutputMain and OutputRiskMain

        'Input:   Data in RSA_Probabilities (for each RSA), Growth data from Project_Characteristics

        'Output:    New Excel workbook for each RSA analyzed
        '           Data in an Excel histogram frequency table for each workbook

        'Gen: 4/25/08
        'Rev: 6/6/08

        '1 - Ensures data is present
        '2 - Sets recordset column to import data
        '3 - Creates a loop for each RSA imported and saved to its respective Excel workbook
        '4 - Exports data to each sheet in the new workbook
        '   5 - Copies a template from local hard drive
        '6 - Creates a loop to cycle through the three (3) conflict scenarios
        '           7 - Exports two (2) columns of data to each scenario sheet in the new workbook
        '           8 - Imports and saves data to a recordset
        '           9 - Exports two columns of data to the total sheet in the new workbook
        '           10 - Calls growth data and saves to a recordset
        '           11 - Declares sheet for final manipulation of data
        '           12 - Exports growth and TLS data to current sheet
        '           13 - Formats title for Normal or Risk analysis
        '           14 - Activates the default sheet on open
        '15 - Names the file accounting for normal or risk analysis
        '16 - Shows Excel

        '****************************************************************************************

        Dim scenstring(3) As String
        ' conn is the main database, which holds runway and project characteristics. conn2 is the
        ' project database, which holds the probability tables.
        Dim conn As New ADODB.Connection
        Dim conn2 As New ADODB.Connection
        Dim rst As ADODB.Recordset
        Dim rst2 As ADODB.Recordset
        Dim rst3 As ADODB.Recordset
        Dim x As Integer
        Dim z As Integer
        Dim intProgress As Integer
        Dim strCriteria As String
        Dim strFileName As String
        Dim strRSAID As String
        Dim p As ProgressBar

        Dim objExcel As Excel.Application
        Dim objWB As Excel.Workbook
        Dim objWS As Excel.Worksheet

        scenstring(1) = "LDOR"
        scenstring(2) = "TOOR"
        scenstring(3) = "LDUS"

        'Load the Data Provider
        conn.Provider = "Microsoft.Jet.OLEDB.4.0"
        conn.Open(gdbmainname)
        conn2.Provider = "Microsoft.Jet.OLEDB.4.0"
        conn2.Open(gdbproject)

        'Start or ready Excel for automation
        objExcel = CreateObject("Excel.Application")
        rst = CreateObject("ADODB.Recordset")
        rst2 = CreateObject("ADODB.Recordset")
        rst3 = CreateObject("ADODB.Recordset")


        '1 - Ensures data is present
        If gbolAllRSAOutput = True Then
            strCriteria = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
        Else
            ' Embedded double quotes are doubled so the ID stays inside the quoted Jet SQL
            ' literal.
            strCriteria = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = " & """" & Replace(gstrRSAHistogram, """", """""") & """"
        End If

        rst2.Open(strCriteria, conn, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified)

        ' With no matching runway rows nothing is written. Both connections are closed before
        ' leaving.
        If rst2.EOF = True Then
            MessageBox.Show("Selected RSA has not been defined.", "RSA data is required.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            objExcel.Quit()
            rst2.Close()
            conn2.Close()
            conn.Close()
            Exit Sub
        End If

        rst2.MoveFirst()

        p = New ProgressBar

        '3 - Creates a loop for each RSA imported and saved to its respective Excel workbook
        Do Until rst2.EOF = True
            'Copies template from local hard drive
            strFileName = System.Windows.Forms.Application.StartupPath + "\Histogram template.xls"
            objWB = objExcel.Workbooks.Open(strFileName)

            intProgress = 0

            ' Four steps: one per conflict scenario plus one for the total.
            p.ProgressBar1.Maximum = 4
            p.ProgressBar1.Step = 1
            p.Visible = True
            p.Text = "Creating Output for RSA " & rst2.Fields("RWY_ID").Value & "..."

            ' Appending "" turns a Null RWY_ID into an empty string. The doubled quotes let
            ' strRSAID sit inside the quoted literals below.
            strRSAID = Replace(rst2.Fields("RWY_ID").Value & "", """", """""")

            '6 - Creates a loop to cycle through the three (3) conflict scenarios
            For z = 1 To 3

                ' Any Type other than "Normal" reads the Risk table.
                If Type = "Normal" Then
                    ' Count skips Nulls, so each row is a distinct Total_Prob and the number of
                    ' its records with a non-null P_<scenario>. For example, if three records
                    ' share Total_Prob 0.2 and two have P_LDOR set, the LDOR row reads 0.2, 2.
                    ' HAVING drops the bins where that count is zero.
                    strCriteria = "SELECT Total_Prob, Count(P_" & scenstring(z) & ") AS CountOfNOD FROM [RSA_Probabilities] " & _
                                  "WHERE [RSA] = " & """" & strRSAID & """" & _
                                  " GROUP BY Total_Prob " & _
                                  "HAVING (((Count(P_" & scenstring(z) & ")) > 0)) ORDER BY Total_Prob"
                Else
                    strCriteria = "SELECT Total_Prob, Count(P_" & scenstring(z) & ") AS CountOfNOD FROM [RSA_Probabilities_Risk] " & _
                                  "WHERE [RSA] = " & """" & strRSAID & """" & _
                                  " GROUP BY Total_Prob " & _
                                  "HAVING (((Count(P_" & scenstring(z) & ")) > 0)) ORDER BY Total_Prob"
                End If
                rst.Open(strCriteria, conn2, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified)

                ' A scenario with no rows leaves its template sheet unchanged. Skipper0 still
                ' closes rst, so it can be reopened, and still advances the progress bar.
                If rst.EOF = True Then GoTo Skipper0

                rst.MoveFirst()

                ' The sheet index follows scenstring, so the template must keep LDOR, TOOR and
                ' LDUS as sheets 1 to 3, with the total on sheet 4 and growth/TLS on sheet 5.
                objWS = objWB.Worksheets(z) 'assign the worksheet of the scenario to the variable

                objWS.Range("B1").Value = "RSA " & rst2.Fields("RWY_ID").Value & " - " & scenstring(z)

                ' The count starts at 1 so data begins in row 2, under the header row.
                x = 1

                With objWS.Range("A1")
                    While Not rst.EOF()

                        'Copy Total_Prob
                        .Offset(x, 0).Value = rst.Fields("Total_Prob").Value
                        'Copy CountOfNOD
                        .Offset(x, 1).Value = rst.Fields("CountOfNOD").Value

                        x = x + 1

                        rst.MoveNext()

                    End While
                End With

Skipper0:
                rst.Close()
                intProgress = intProgress + 1
                p.ProgressBar1.Value = intProgress

            Next


            'Call total data
            If Type = "Normal" Then
                ' The total counts every record per Total_Prob, whatever the scenario columns
                ' hold.
                strCriteria = "SELECT Total_Prob, Count(Total_Prob) AS CountOfNOD FROM [RSA_Probabilities] WHERE [RSA] = " & """" & strRSAID & """" & _
                                  " GROUP BY Total_Prob " & _
                                  "ORDER BY Total_Prob"
            Else
                strCriteria = "SELECT Total_Prob, Count(Total_Prob) AS CountOfNOD FROM [RSA_Probabilities_Risk] WHERE [RSA] = " & """" & strRSAID & """" & _
                                  " GROUP BY Total_Prob " & _
                                  "ORDER BY Total_Prob"
            End If

            rst.Open(strCriteria, conn2, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified)

            ' With no total data the workbook is closed without SaveAs, a message is shown, and
            ' the next RSA follows.
            If rst.EOF = True Then GoTo DidntWork
            'Export Total to the fourth sheet
            rst.MoveFirst()

            objWS = objWB.Worksheets(4)

            objWS.Range("B1").Value = "RSA " & rst2.Fields("RWY_ID").Value & " - " & "Total"

            x = 1

            With objWS.Range("A1")
                While Not rst.EOF()

                    'Copy Total_Prob
                    .Offset(x, 0).Value = rst.Fields("Total_Prob").Value
                    'Copy CountOfNOD
                    .Offset(x, 1).Value = rst.Fields("CountOfNOD").Value

                    x = x + 1

                    rst.MoveNext()

                End While
            End With

            'Call and export growth data
            strCriteria = "SELECT * FROM [Project_Characteristics] WHERE [Project ID] = " & gnumprojectID

            rst3.Open(strCriteria, conn, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified)

            objWS = objWB.Worksheets(5)
            ' Growth is stored as a percent and the sheet wants a fraction, e.g. 3 becomes 0.03.
            objWS.Range("D24").Value = rst3.Fields("Growth").Value / 100 'Pulling growth data
            objWS.Range("G24").Value = rst3.Fields("TLS").Value 'Pulling TLS data
            rst3.Close()

            If Type = "Normal" Then
                objWS.Range("E2").Value = "Normal Analysis"
            Else
                objWS.Range("E2").Value = "Risk Analysis"
            End If

            '14 - Activates the default sheet on open
            objWS.Activate()

            ' The file name matches the SaveAs format 56 (Excel 97-2003 .xls). SaveAs uses
            ' ActiveWorkbook, which is objWB because it was the last workbook opened.
            If Type = "Normal" Then
                strFileName = "Hist RSA " & rst2.Fields("RWY_ID").Value & ".xls"
            Else 'Risk
                strFileName = "Hist-Risk RSA " & rst2.Fields("RWY_ID").Value & ".xls"
            End If

            'Save as filename defined above
            objExcel.ActiveWorkbook.SaveAs(System.Windows.Forms.Application.StartupPath + "\My RSA Projects\" + gstrprojectfolder + "\" + strFileName, Excel.XlFileFormat.xlExcel8)

            objExcel.Visible = False

            rst.Close()

            intProgress = intProgress + 1
            p.ProgressBar1.Value = intProgress
            ' Jumps past the DidntWork block, so a saved workbook stays open and only the failure
            ' path closes its workbook.
            GoTo NextRunway
DidntWork:
            rst.Close()
            MessageBox.Show("No data found in RSA_Probabilities for " & rst2.Fields("RWY_ID").Value & ".", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            objWB.Close()
NextRunway:
            rst2.MoveNext()
            ' Progress is reset per RSA, because the bar counts steps within one workbook.
            p.ProgressBar1.Value = 0
            p.Visible = False
        Loop
        p.Dispose()

        'Reopens the saved workbooks
        Do Until rst2.EOF = True

            strFileName = "Hist RSA " & rst2.Fields("RWY_ID").Value & ".xls"

            objWB = objExcel.Workbooks.Open(System.Windows.Forms.Application.StartupPath + "\My RSA Projects\" + gstrprojectfolder + "\" + strFileName)

        Loop
        '16 - Shows Excel
        objExcel.Visible = True

        conn2.Close()
        conn.Close()
    End Sub


    Public Sub MissingDataOutput()
        '****************************************************************************************
        'Purpose:   Provides a workbook of data used to identify missing data used in the 
        '           analyses

        'Called by:  OutputMain

        'Input:     Data in Missing_Aircraft, Missing_Weather, NOD_Probabilities, Missing_Weather,
        '           and Missing_Aircraft

        'Output:    Microsoft Excel file with worksheets: Missing Aircraft and Missing Weather.
        '           Missing Aircraft lists missing aircraft from the mdb's aircraft database and 
        '           the missing weather worksheet lists dates in which the weather information was
        '           not included in the imported NOD.

        'Gen: 6/16/08
        'Rev: 6/16/08

        '1 - Declare variables and connect to project mdb
        '2 - Ensure NOD have been created
        '3 - Create an Excel workbook with template
        '4 - Export data to new workbook
        '   5 - Move data to a recordset
        '   6 - Export recordset to worksheet
        '   7 - Moves to next worksheet in the new workbook
        '8 - Save the Excel workbook
        '9 - Close the mdb connection
        '****************************************************************************************

        Dim strType(3) As String
        Dim cn As ADODB.Connection
        Dim rs As ADODB.Recordset
        Dim rs1 As ADODB.Recordset
        Dim intcnt As Integer
        Dim strCriteria As String


        '1 - Declare variables and connect to project mdb
        cn = New ADODB.Connection

        cn.Provider = "Microsoft.Jet.OLEDB.4.0"

        cn.Open(gdbproject)

        rs = CreateObject("ADODB.Recordset")
        rs1 = CreateObject("ADODB.Recordset")

        '2 - Ensure NOD have been created
        strCriteria = "SELECT * FROM [NOD_Probabilities]"
        ' The missing-data tables are only meaningful after NOD_Probabilities is filled, so an
        ' empty table stops the sub before Excel starts.
        rs1.Open(strCriteria, cn, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified)

        If rs1.EOF = True Then
            MessageBox.Show("Missing data is compiled after the frequency probability is calculated. Please run analysis of runways first.", "Frequency probability analysis is required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            rs1.Close()
            cn.Close()
            Exit Sub
        Else
            rs1.Close()
        End If

        '3 - Create an Excel workbook with template
        Dim objExcel As Excel.Application
        Dim objWB As Excel.Workbook
        Dim objWS As Excel.Worksheet


        objExcel = CreateObject("Excel.Application")
        objExcel.Visible = True
        ' This new workbook is the active one, so the final ActiveWorkbook.SaveAs writes it as
        ' .xlsx (format 51).
        objWB = objExcel.Workbooks.Add

        '4 - Export data to new workbook

        '   5 - Move data to a recordset
        strCriteria = "SELECT * FROM [Missing_Aircraft]"
        rs.Open(strCriteria, cn, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified)

        'Identify the first sheet in the workbook
        objWS = objWB.Worksheets(1)
        objWS.Name = "Missing Aircraft"

        '   6 - Export recordset to worksheet - for Cells
        If rs.EOF = True Then
            objWS.Range("A1").Value = "All aircraft in Historical Operations are in the software's aircraft database."
        Else

            rs.MoveFirst()

            objWS.Range("A1").Value = "Aircraft(s) missing information in the database."
            ' Rows start at A2, under the header written to A1.
            intcnt = 1

            With objWS.Range("A1")

                While Not rs.EOF()

                    .Offset(intcnt, 0).Value = rs.Fields("AIRCRAFT_TYPE").Value

                    intcnt = intcnt + 1
                    rs.MoveNext()

                End While
            End With
        End If

        rs.Close()

        '7 - Moves to next worksheet in the new workbook
        strCriteria = "SELECT * FROM [Missing_Weather]"

        rs.Open(strCriteria, cn, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified)

        'Identify the second sheet in the workbook
        objWS = objWB.Worksheets(2)
        ' Worksheets(2) needs the new workbook to come with at least two sheets.
        objWS.Name = "Missing Weather"
        ' Widened so the date/time values in column A are readable.
        objWS.Range("A1").ColumnWidth = 20

        If rs.EOF = True Then
            objWS.Range("A1").Value = "All dates in NOD have weather conditions recorded."
        Else

            rs.MoveFirst()

            objWS.Range("A1").Value = "Date/Time missing information in the database."
            intcnt = 1

            With objWS.Range("A1")

                While Not rs.EOF()

                    .Offset(intcnt, 0).Value = rs.Fields("ACTUAL_DATE").Value

                    intcnt = intcnt + 1
                    rs.MoveNext()

                End While
            End With
        End If

        rs.Close()


        '8 - Save the Excel workbook
        objExcel.ActiveWorkbook.SaveAs(System.Windows.Forms.Application.StartupPath + "\My RSA Projects\" + gstrprojectfolder + "\Missing Data.xlsx", Excel.XlFileFormat.xlOpenXMLWorkbook)

        '9 - Close the mdb connection
        cn.Close()

    End Sub

    Public Function RWYtoRSA(ByVal RSA As String, ByVal incident As String) As String
        '****************************************************************************************
        'Purpose:   Transforms unique ID of each RSA into the unique ID of each 
        '           runway end

        'Gen: 7/23/08
        'Rev: 11/28/08
        '****************************************************************************************

        Dim direction As String
        Dim runwayrsanumber As String
        Dim runwayrsanumberR As Integer
        Dim drctnrsa As String
        Dim rwyID As String

        ' For "US" incidents the ID is returned unchanged, without the reciprocal-end mapping.
        If incident = "US" Then
            rwyID = RSA
            Return rwyID

        End If

        ' The ID must start with a two-digit runway number and may end in one side letter. For
        ' example "09L" gives "27R" and "27R" gives "09L". A single-digit prefix such as "9L"
        ' makes Convert.ToInt32 throw.
        direction = Right(RSA, 1)
        runwayrsanumber = Left(RSA, 2)

        If Convert.ToInt32(runwayrsanumber) > 18 Then
            runwayrsanumberR = Convert.ToInt32(runwayrsanumber) - 18
            ' Subtracting 18 can leave one digit, so it is padded, e.g. 19 gives "01". The add-18
            ' branch gives at least 19 for "01" to "18", so it needs no padding.
            If runwayrsanumberR < 10 Then
                drctnrsa = "0" + Convert.ToString(runwayrsanumberR)
            Else
                drctnrsa = Convert.ToString(runwayrsanumberR)
            End If

        Else
            runwayrsanumberR = Convert.ToInt32(runwayrsanumber) + 18
            drctnrsa = Convert.ToString(runwayrsanumberR)
        End If

        ' The opposite end of a runway swaps left and right, so L and R trade places and C stays.
        ' With no side letter the last character is a digit and falls to Case Else, which returns
        ' the number alone.
        Select Case direction

            Case "R"

                rwyID = drctnrsa + "L"

            Case "L"

                rwyID = drctnrsa + "R"

            Case "C"

                rwyID = drctnrsa + "C"

            Case Else

                rwyID = drctnrsa

        End Select
        Return rwyID

    End Function

    Public Sub DeleteRecordsNODProb()
        '****************************************************************************************
        'Purpose:   Deletes historical operation incursions for those runways
        '           for which probability of each conflict type is to be determined

        'Called by:  Sub CalculateFrequency();

        'Input:     Data in gstrRWYCalcIncProb; Data in the NOD_Probabilities

        'Output:    Deleted records from NOD_Probabilites for those runways
        '           in gstrRWYCalcIncProb

        'Gen: 1/25/08
        'Rev: 4/25/08 - Revised to execute for all runways if gbolAllRWYIncProb = True
        '     5/16/08
        '****************************************************************************************

        Dim mconn As New ADODB.Connection
        Dim rst As ADODB.Recordset
        Dim strCriteria As String

        mconn.Provider = "Microsoft.Jet.OLEDB.4.0"
        mconn.Open(gdbproject)


        'if all runways are to be deleted
        If gbolAllRWYIncProb = True Then
            ' Jet accepts DELETE * syntax. This path clears every runway and skips the NOD_Final
            ' lookup.
            strCriteria = "DELETE * FROM [NOD_Probabilities]"
            mconn.Execute(strCriteria)
            mconn.Close()
            Exit Sub
        End If
        'Otherwise if selected runways are to be deleted
        rst = CreateObject("ADODB.Recordset")

        strCriteria = "SELECT * FROM [NOD_Final] WHERE [RUNWAY_ID] = " & """" & Replace(gstrRWYCalcIncProb, """", """""") & """"

        ' Only the NOD_IDs of this runway are read from NOD_Final. Their matching rows are removed
        ' from NOD_Probabilities, and NOD_Final itself is never changed.
        rst.Open(strCriteria, mconn, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)

        'Skip the rest of the code if no records found for a runway in the database
        If rst.EOF Then
            ' No NOD_Final records for the runway means there is nothing to delete.
            MessageBox.Show("NOD table has no tower records.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            rst.Close()
            mconn.Close()
            Exit Sub

        Else
            rst.MoveFirst()
            Do Until rst.EOF = True

                ' NOD_ID is placed unquoted, so it is treated as a numeric key. Each ID issues its
                ' own DELETE.
                strCriteria = "DELETE * FROM [NOD_Probabilities] WHERE [NOD_ID] = " & CStr(rst.Fields("NOD_ID").Value)
                mconn.Execute(strCriteria)

                rst.MoveNext()
            Loop

            rst.Close()
            mconn.Close()


        End If

    End Sub


    Public Sub DeleteRecordsTotProb()
        '****************************************************************************************
        'Purpose:   Deletes RSA total probabilities for those RSA where total probabilities
        '           are to be recalculated.

        'Called by: Sub TotalProbability()

        'Input: Data in gbolAllRSATotProb

        'Output:    Delete data in table RSA_Probabilities for those RSA to be re-evaluated

        'Gen: 3/8/08
        'Rev: 3/8/08
        '     5/16/08
        '****************************************************************************************

        Dim mconn As New ADODB.Connection
        Dim mstrSelect As String

        mconn.Provider = "Microsoft.Jet.OLEDB.4.0"
        mconn.Open(gdbproject)


        ' Either every RSA is cleared or only the one named in gstrRSACalcTotProb, quoted with
        ' embedded quotes doubled.
        If gbolAllRSATotProb = True Then

            mconn.Execute("DELETE * FROM [RSA_Probabilities]")

        Else
            'If all RSAs were not selected to be recalculated
            mstrSelect = "DELETE * FROM [RSA_Probabilities] WHERE [RSA] = " & """" & Replace(gstrRSACalcTotProb, """", """""") & """"

            mconn.Execute(mstrSelect)

        End If

        mconn.Close()

    End Sub

    Public Sub DeleteRecordsTotProbRisk()
        '****************************************************************************************
        'Purpose:   Deletes RSA total probabilities for those RSA where total probabilities
        '           are to be recalculated.

        'Called by: Sub TotalProbability()

        'Input: Data in gbolAllRSATotProb

        'Output:    Delete data in table RSA_Probabilities_Risk for those RSA to be re-evaluated

        'Gen: 6/11/08
        'Rev: 6/11/08
        '****************************************************************************************

        Dim mconn As New ADODB.Connection
        Dim mstrSelect As String

        mconn.Provider = "Microsoft.Jet.OLEDB.4.0"
        mconn.Open(gdbproject)


        ' Same selection rule as DeleteRecordsTotProb, keyed on the same globals, but it applies
        ' to the Risk table.
        If gbolAllRSATotProb = True Then

            mconn.Execute("DELETE * FROM [RSA_Probabilities_Risk]")

        Else
            'If all RSAs were not selected to be recalculated
            mstrSelect = "DELETE * FROM [RSA_Probabilities_Risk] WHERE [RSA] = " & """" & Replace(gstrRSACalcTotProb, """", """""") & """"

            mconn.Execute(mstrSelect)

        End If

        mconn.Close()

    End Sub


End Module
