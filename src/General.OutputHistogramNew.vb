' Builds Excel histogram workbooks of total probability values for runway safety areas, one
' workbook per selected runway, and writes the figures Excel computes back into the project
' database. The main database supplies runway and project data and holds RWY_ProbResults, while
' the project database supplies the probability rows. A first pass checks that every selected
' runway, and the RSA that RWYtoRSA returns for it, has probability rows. A second pass fills a
' template's sheets 1 to 7 with grouped counts and cumulative percentages and sheet 8 with project
' values, recalculates, copies sheet 8's cells into RWY_ProbResults, and saves the workbook. Excel
' is made visible at the end only when a save was attempted; otherwise the Finally block quits it.
Imports System.Convert
Imports System.Math
Imports ADODB
Imports System.IO
Imports System.Reflection
Imports Microsoft.Office.Interop
Partial Module General
    ''' <summary>
    ''' Type "Normal" reads RSA_Probabilities and writes the plain result fields; any other value
    ''' reads RSA_Probabilities_Risk and writes the _risk fields. The results are the saved
    ''' workbooks, the RWY_ProbResults rows and warning messages when data is missing.
    ''' </summary>
    Public Sub OutputHistogramNew(ByVal Type As String)
        Dim i As Integer, j As Integer, TotalProbValue As Integer, strRWY As String
        Dim NODcount As Integer, RecordCount As Integer, CumFreq As Integer, strSQL As String
        ' A new Excel instance is started through COM on each call and stays hidden while
        ' workbooks are filled.
        Dim strExcelFile As String, ExcelApp As Excel.Application = CreateObject("Excel.Application")
        Dim excelbook As Excel.Workbook, excelsheet As Excel.Worksheet, strRSA As String
        Dim db As Connection = New ADODB.Connection
        Dim db2 As Connection = New ADODB.Connection
        ' These recordsets are reused for many queries, so each must be closed before it is opened
        ' again; every path below closes the one it opened.
        Dim rs As Recordset = CreateObject("ADODB.Recordset")
        Dim rs2 As Recordset = CreateObject("ADODB.Recordset")
        Dim rs3 As Recordset = CreateObject("ADODB.Recordset")
        Dim rw As Recordset = CreateObject("ADODB.Recordset")
        ' Index 0 stays empty: entries 1 to 5 name the P_ columns to histogram, and the loop index
        ' over them is also the worksheet number in the template.
        Dim colTotalProb(5) As String, strSaveName As String, progress As ProgressBar
        Dim bolProgressBar As Boolean
        ' Becomes True once any workbook save is attempted and decides at the end whether Excel is
        ' shown.
        Dim NODexist As Boolean
        Dim strColumn() As String
        Dim SDTemp As Integer, TotalNOD As Integer

        Try
            colTotalProb(1) = "LDOR"
            colTotalProb(2) = "TOOR"
            colTotalProb(3) = "LDUS"
            colTotalProb(4) = "LDVO"
            colTotalProb(5) = "TOVO"
            bolProgressBar = False

            db.Provider = "Microsoft.Jet.OLEDB.4.0"
            ' db holds runway definitions, project characteristics and RWY_ProbResults; db2 holds
            ' the NOD and RSA probability tables.
            db.Open(gdbmainname)

            db2.Provider = "Microsoft.Jet.OLEDB.4.0"
            db2.Open(gdbproject)

            ' An aggregate without GROUP BY returns one row even on an empty table (giving 0), so
            ' it is read without an EOF check; TotalNOD is written to K5 of every runway's sheet
            ' 8.
            strSQL = "SELECT COUNT(NOD_ID) as CountOfNOD FROM [NOD_Probabilities]"
            rs3.Open(strSQL, db2)
            rs3.MoveFirst()
            TotalNOD = rs3.Fields("CountOfNOD").Value
            rs3.Close()
            Dim rsRWY As Recordset = CreateObject("ADODB.Recordset")
            ' With gbolAllRSAOutput set, every runway of the project is processed; otherwise only
            ' the one named in gstrRSAHistogram, whose double quotes are doubled so it stays one
            ' Jet string literal.
            If gbolAllRSAOutput = True Then
                strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID 'Name of all runways
            Else
                strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = """ & Replace(gstrRSAHistogram, """", """""") & """"
            End If
            rsRWY.Open(strSQL, db, CursorTypeEnum.adOpenDynamic)
            ' No matching runway: warn and jump to ExitSub, after which the Finally block quits
            ' the still-hidden Excel.
            If rsRWY.EOF = True Then
                MessageBox.Show("Selected RSA has not been defined.", "RSA data is required.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                rsRWY.Close()
                GoTo ExitSub
            End If
            rsRWY.MoveFirst()

            'Verify that RSAs have been defined for both runway ends before generating outputs
            Do While rsRWY.EOF = False
                If Type = "Normal" Then
                    ' Prefixing "" turns a null RWY_ID into an empty string before Replace; the
                    ' same quote doubling is used in every query built from a runway id.
                    strSQL = "SELECT Total_Prob FROM [RSA_Probabilities] WHERE [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """"
                Else
                    strSQL = "SELECT Total_Prob FROM [RSA_Probabilities_Risk] WHERE [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """"
                End If
                rs.Open(strSQL, db2)
                ' Any runway without rows stops the whole run here, before any workbook is
                ' created.
                If rs.EOF = True Then
                    MessageBox.Show("No data found in RSA_Probabilities for RWY " & rsRWY.Fields("RWY_ID").Value & ".", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    rsRWY.Close()
                    rs.Close()
                    GoTo ExitSub
                Else
                    rs.Close()
                    ' RWYtoRSA with "OR" gives a second RSA name that must also have probability
                    ' rows; the message asks for the opposite runway end to be analysed first.
                    strRSA = RWYtoRSA(rsRWY.Fields("RWY_ID").Value, "OR")
                    If Type = "Normal" Then
                        strSQL = "SELECT Total_Prob FROM [RSA_Probabilities] WHERE [RSA] = " & """" & Replace(strRSA, """", """""") & """"
                    Else
                        strSQL = "SELECT Total_Prob FROM [RSA_Probabilities_Risk] WHERE [RSA] = " & """" & Replace(strRSA, """", """""") & """"
                    End If
                    rs.Open(strSQL, db2)
                    If rs.EOF = True Then
                        MessageBox.Show("No data found in RSA_Probabilities for RWY " & strRSA & ". Please make sure two opposite runway ends have been analyzed prior to generating the output.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        rsRWY.Close()
                        rs.Close()
                        GoTo ExitSub
                    End If
                End If
                rsRWY.MoveNext()
                rs.Close()
            Loop

            ' The check loop left rsRWY at EOF; the dynamic cursor allows moving back to the first
            ' runway for the output pass.
            rsRWY.MoveFirst()
            progress = New ProgressBar
            Do While rsRWY.EOF = False
                ' The template is opened afresh for each runway so every runway gets its own
                ' workbook; manual calculation stops Excel recalculating after each cell write.
                strExcelFile = Application.StartupPath & "\Template - RWY Output.xlsx"
                excelbook = ExcelApp.Workbooks.Open(strExcelFile)
                ExcelApp.Calculation = Excel.XlCalculation.xlCalculationManual
                RecordCount = 0
                ' Six steps: one per histogram type in the For loop, skipped types included, plus
                ' one after the save; sheets 6 and 7 add no step.
                progress.ProgressBar1.Maximum = 6
                progress.ProgressBar1.Step = 1
                progress.Visible = True
                progress.Text = "Creating Output for RSA " & rsRWY.Fields("RWY_ID").Value & "..."
                progress.ProgressBar1.Value = RecordCount

                Dim z As Integer
                For z = 1 To 5
                    If Type = "Normal" Then 'Define SQL Query for Normal
                        ' Count(P_x) counts rows with a non-null P_x for each distinct Total_Prob,
                        ' HAVING drops values where none are non-null, and ascending order makes
                        ' the cumulative column run from low to high; z = 3 gives P_LDUS.
                        strSQL = "SELECT Total_Prob, Count(P_" & colTotalProb(z) & ") AS CountOfNOD FROM [RSA_Probabilities] " & "WHERE [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " GROUP BY Total_Prob " & "HAVING (((Count(P_" & colTotalProb(z) & ")) > 0)) ORDER BY Total_Prob"
                    Else
                        strSQL = "SELECT Total_Prob, Count(P_" & colTotalProb(z) & ") AS CountOfNOD FROM [RSA_Probabilities_Risk] " & "WHERE [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " GROUP BY Total_Prob " & "HAVING (((Count(P_" & colTotalProb(z) & ")) > 0)) ORDER BY Total_Prob"
                    End If
                    rs2.Open(strSQL, db2)
                    ' With no rows, sheet z keeps its template contents, but the progress bar
                    ' still steps at nextType.
                    If rs2.EOF = True Then
                        GoTo nextType
                    End If
                    rs2.MoveFirst()
                    RecordCount = 0
                    CumFreq = 0
                    ' The grand total must be known before any percentage is written, so a first
                    ' pass sums the counts and MoveFirst rewinds for the writing pass; HAVING
                    ' guarantees each count is above zero, so RecordCount is positive here.
                    Do While rs2.EOF = False
                        RecordCount = RecordCount + rs2.Fields("CountOfNOD").Value
                        rs2.MoveNext()
                    Loop
                    rs2.MoveFirst()
                    excelsheet = excelbook.Worksheets(z)
                    excelsheet.Range("B1").Value = "RSA " & rsRWY.Fields("RWY_ID").Value & " - " & colTotalProb(z) 'Excel: Display information about the probability measure chosen
                    excelsheet.Range("G1").Value = RecordCount 'Excel: Total number of NOD
                    j = 1
                    With excelsheet.Range("A1")
                        While rs2.EOF = False
                            ' Rows start at A2 because j begins at 1. Example: counts 2, 3 and 5
                            ' give RecordCount 10 and cumulative values 20, 50 and 100, so column
                            ' C ends at 100.
                            .Offset(j, 0).Value = rs2.Fields("Total_Prob").Value 'Excel: Probability value (0-100%)
                            .Offset(j, 1).Value = rs2.Fields("CountOfNOD").Value 'Excel: Total number of NOD at each probability value
                            CumFreq = CumFreq + rs2.Fields("CountOfNOD").Value
                            .Offset(j, 2).Value = CumFreq / RecordCount * 100 'Excel: Cumulative frequency
                            j = j + 1
                            rs2.MoveNext()
                        End While
                    End With
nextType:
                    rs2.Close()
                    progress.ProgressBar1.Value = progress.ProgressBar1.Value + 1
                Next

                '________________sheet 6 - Total OR and US__________
                'SQL: collect all scores from total_prob where RWY End needs to be displayed at its OR position
                'a) OR = strRWY data only
                'b) OR could be US for strRWY - strRSA 
                'c) P_LDOR <>0, P_LDUS <>0, P_TOOR <>0
                If Type = "Normal" Then
                    ' AND binds tighter than OR, so this reads (RSA matches AND P_LDOR > 0) OR
                    ' (RSA matches AND P_LDUS > 0) OR (RSA matches AND P_TOOR > 0): a row is
                    ' counted once if any of the three is positive, not once per positive column.
                    strSQL = "SELECT Total_Prob, Count(Total_Prob) AS CountOfNOD FROM [RSA_Probabilities] WHERE [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " AND [P_LDOR] > 0 OR [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " AND [P_LDUS] > 0 OR [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " AND [P_TOOR] > 0  GROUP BY Total_Prob ORDER BY Total_Prob"
                Else
                    strSQL = "SELECT Total_Prob, Count(Total_Prob) AS CountOfNOD FROM [RSA_Probabilities_Risk] WHERE [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " AND [P_LDOR] > 0 OR [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " AND [P_LDUS] > 0 OR [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " AND [P_TOOR] > 0  GROUP BY Total_Prob ORDER BY Total_Prob"
                End If
                rs.Open(strSQL, db2)
                If rs.EOF = True Then
                    GoTo nexttype2
                End If
                rs.MoveFirst()
                RecordCount = 0
                CumFreq = 0
                Do While rs.EOF = False
                    ' Same two-pass scheme as the per-type sheets: the total first, then
                    ' cumulative percentages of it.
                    RecordCount = RecordCount + rs.Fields("CountOfNOD").Value
                    rs.MoveNext()
                Loop
                rs.MoveFirst()
                excelsheet = excelbook.Worksheets(6)
                ' Sheet 6 merges the three end-of-runway types into one histogram; sheet 7 below
                ' does the same for the two VO types.
                excelsheet.Range("B1").Value = "RSA " & rsRWY.Fields("RWY_ID").Value & " - " & "Total OR and US"
                excelsheet.Range("G1").Value = RecordCount
                j = 1
                With excelsheet.Range("A1")
                    While rs.EOF = False
                        .Offset(j, 0).Value = rs.Fields("Total_Prob").Value
                        .Offset(j, 1).Value = rs.Fields("CountOfNOD").Value
                        CumFreq = CumFreq + rs.Fields("CountOfNOD").Value
                        .Offset(j, 2).Value = CumFreq / RecordCount * 100
                        j = j + 1
                        rs.MoveNext()
                    End While
                End With
nexttype2:
                rs.Close()

                '________________sheet 7 - Side VO___________
                'SQL: collect all scores from total_prob where RWY End needs to be displayed at its VO position
                'a) LH P_LDVO <>0 or P_TOVO <>0
                If Type = "Normal" Then
                    ' Same precedence: a row of this RSA counts once if P_LDVO or P_TOVO is
                    ' positive.
                    strSQL = "SELECT Total_Prob, Count(Total_Prob) AS CountOfNOD FROM [RSA_Probabilities] WHERE [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " AND [P_LDVO] > 0 OR [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " AND [P_TOVO] > 0  GROUP BY Total_Prob ORDER BY Total_Prob"
                Else
                    strSQL = "SELECT Total_Prob, Count(Total_Prob) AS CountOfNOD FROM [RSA_Probabilities_Risk] WHERE [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " AND [P_LDVO] > 0 OR [RSA] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """" & " AND [P_TOVO] > 0  GROUP BY Total_Prob ORDER BY Total_Prob"
                End If

                rs.Open(strSQL, db2)
                If rs.EOF = True Then
                    GoTo nexttype3
                End If
                rs.MoveFirst()
                RecordCount = 0
                CumFreq = 0
                Do While rs.EOF = False
                    RecordCount = RecordCount + rs.Fields("CountOfNOD").Value
                    rs.MoveNext()
                Loop
                rs.MoveFirst()
                excelsheet = excelbook.Worksheets(7)
                excelsheet.Range("B1").Value = "Side RSA on RWY " & rsRWY.Fields("RWY_ID").Value & " - " & "Total VO"
                excelsheet.Range("G1").Value = RecordCount
                j = 1
                With excelsheet.Range("A1")
                    While rs.EOF = False
                        .Offset(j, 0).Value = rs.Fields("Total_Prob").Value
                        .Offset(j, 1).Value = rs.Fields("CountOfNOD").Value
                        CumFreq = CumFreq + rs.Fields("CountOfNOD").Value
                        .Offset(j, 2).Value = CumFreq / RecordCount * 100
                        j = j + 1
                        rs.MoveNext()
                    End While
                End With
nexttype3:
                rs.Close()

                '________________sheet 8 - Apt Characteristics______________________________________
                strSQL = "SELECT * FROM [Project_Characteristics] WHERE [Project ID] = " & gnumprojectID
                ' The same project values are written to sheet 8 for every runway; only the first
                ' row returned is read.
                rs.Open(strSQL, db)
                excelsheet = excelbook.Worksheets(8)
                ' Growth is stored as a percentage and the cell takes a fraction, so 3 becomes
                ' 0.03; a null field turns into an empty string and writes 0.
                If rs.Fields("Growth").Value.ToString <> "" Then
                    excelsheet.Range("E5").Value = rs.Fields("Growth").Value / 100
                Else
                    excelsheet.Range("E5").Value = 0
                End If

                excelsheet.Range("E4").Value = rs.Fields("Apt_Annual_Volume").Value
                excelsheet.Range("E6").Value = rs.Fields("TLS").Value
                excelsheet.Range("K5").Value = TotalNOD

                rs.Close()
                ' The runway id goes into two cells of the summary sheet, E8 and E15; F3, and for
                ' risk also B2, label the kind of analysis.
                excelsheet.Range("E8").Value = rsRWY.Fields("RWY_ID").Value
                excelsheet.Range("E15").Value = rsRWY.Fields("RWY_ID").Value
                If Type = "Normal" Then
                    excelsheet.Range("F3").Value = "Normal Analysis"
                Else
                    excelsheet.Range("F3").Value = "Risk Analysis"
                    excelsheet.Range("B2").Value = "Risk of Accident"
                End If
                ' Switching back to automatic recalculates the workbook, so the formula cells on
                ' sheet 8 read below reflect the histograms and project values just written.
                ExcelApp.Calculation = Excel.XlCalculation.xlCalculationAutomatic

                strSQL = "SELECT * FROM [RWY_ProbResults] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = " & """" & Replace("" & rsRWY.Fields("RWY_ID").Value, """", """""") & """"
                ' Opened updatable with a dynamic cursor and optimistic locking; if no row exists
                ' for this project and runway, AddNew starts one, so a run either updates the
                ' first matching row or inserts one.
                rw.Open(strSQL, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If rw.EOF = True Then
                    rw.AddNew()
                End If
                If Type = "Normal" Then
                    rw.Fields("Project ID").Value = gnumprojectID
                    rw.Fields("RWY_ID").Value = rsRWY.Fields("RWY_ID").Value
                    ' Convert.ToString of an empty cell gives "", so the guarded prob and OATLS
                    ' fields keep their stored value when a cell is blank, while CIAP, CITLS and
                    ' NOD fields are always assigned. Rows 10, 11, 12 and 13 hold LDOR, TOOR, LDUS
                    ' and the end total; rows 16, 17 and 18 hold LDVO, TOVO and the side total.
                    If Convert.ToString(excelsheet.Range("C10").Value) <> "" Then
                        rw.Fields("LDOR_prob").Value = excelsheet.Range("C10").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C12").Value) <> "" Then
                        rw.Fields("LDUS_prob").Value = excelsheet.Range("C12").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C11").Value) <> "" Then
                        rw.Fields("TOOR_prob").Value = excelsheet.Range("C11").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C16").Value) <> "" Then
                        rw.Fields("LDVO_prob").Value = excelsheet.Range("C16").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C17").Value) <> "" Then
                        rw.Fields("TOVO_prob").Value = excelsheet.Range("C17").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C13").Value) <> "" Then
                        rw.Fields("Total_prob_end").Value = excelsheet.Range("C13").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C18").Value) <> "" Then
                        rw.Fields("Total_prob_side").Value = excelsheet.Range("C18").Value
                    End If
                    ' Column D feeds the CIAP fields, E the OATLS fields, F the CITLS fields and J
                    ' the NOD fields, with the same row layout as column C.
                    rw.Fields("LDOR_CIAP").Value = excelsheet.Range("D10").Value
                    rw.Fields("LDUS_CIAP").Value = excelsheet.Range("D12").Value
                    rw.Fields("TOOR_CIAP").Value = excelsheet.Range("D11").Value
                    rw.Fields("LDVO_CIAP").Value = excelsheet.Range("D16").Value
                    rw.Fields("TOVO_CIAP").Value = excelsheet.Range("D17").Value
                    rw.Fields("Total_CIAP_end").Value = excelsheet.Range("D13").Value
                    rw.Fields("Total_CIAP_side").Value = excelsheet.Range("D18").Value
                    If Convert.ToString(excelsheet.Range("E10").Value) <> "" Then
                        rw.Fields("LDOR_OATLS").Value = excelsheet.Range("E10").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E12").Value) <> "" Then
                        rw.Fields("LDUS_OATLS").Value = excelsheet.Range("E12").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E11").Value) <> "" Then
                        rw.Fields("TOOR_OATLS").Value = excelsheet.Range("E11").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E16").Value) <> "" Then
                        rw.Fields("LDVO_OATLS").Value = excelsheet.Range("E16").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E17").Value) <> "" Then
                        rw.Fields("TOVO_OATLS").Value = excelsheet.Range("E17").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E13").Value) <> "" Then
                        rw.Fields("Total_OATLS_end").Value = excelsheet.Range("E13").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E18").Value) <> "" Then
                        rw.Fields("Total_OATLS_side").Value = excelsheet.Range("E18").Value
                    End If
                    rw.Fields("LDOR_CITLS").Value = excelsheet.Range("F10").Value
                    rw.Fields("LDUS_CITLS").Value = excelsheet.Range("F12").Value
                    rw.Fields("TOOR_CITLS").Value = excelsheet.Range("F11").Value
                    rw.Fields("LDVO_CITLS").Value = excelsheet.Range("F16").Value
                    rw.Fields("TOVO_CITLS").Value = excelsheet.Range("F17").Value
                    rw.Fields("Total_CITLS_end").Value = excelsheet.Range("F13").Value
                    rw.Fields("Total_CITLS_side").Value = excelsheet.Range("F18").Value
                    rw.Fields("LDOR_NOD").Value = excelsheet.Range("J10").Value
                    rw.Fields("LDUS_NOD").Value = excelsheet.Range("J12").Value
                    rw.Fields("TOOR_NOD").Value = excelsheet.Range("J11").Value
                    rw.Fields("LDVO_NOD").Value = excelsheet.Range("J16").Value
                    rw.Fields("TOVO_NOD").Value = excelsheet.Range("J17").Value
                    rw.Fields("Total_NOD_end").Value = excelsheet.Range("J13").Value
                    rw.Fields("Total_NOD_side").Value = excelsheet.Range("J18").Value
                Else
                    ' The risk branch fills the _risk columns, so normal and risk results live
                    ' side by side in one row.
                    rw.Fields("Project ID").Value = gnumprojectID
                    rw.Fields("RWY_ID").Value = rsRWY.Fields("RWY_ID").Value
                    If Convert.ToString(excelsheet.Range("C10").Value) <> "" Then
                        rw.Fields("LDOR_prob_risk").Value = excelsheet.Range("C10").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C12").Value) <> "" Then
                        rw.Fields("LDUS_prob_risk").Value = excelsheet.Range("C12").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C11").Value) <> "" Then
                        rw.Fields("TOOR_prob_risk").Value = excelsheet.Range("C11").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C16").Value) <> "" Then
                        rw.Fields("LDVO_prob_risk").Value = excelsheet.Range("C16").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C17").Value) <> "" Then
                        rw.Fields("TOVO_prob_risk").Value = excelsheet.Range("C17").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C13").Value) <> "" Then
                        rw.Fields("Total_prob_end_risk").Value = excelsheet.Range("C13").Value
                    End If
                    If Convert.ToString(excelsheet.Range("C18").Value) <> "" Then
                        rw.Fields("Total_prob_side_risk").Value = excelsheet.Range("C18").Value
                    End If

                    rw.Fields("LDOR_CIAP_risk").Value = excelsheet.Range("D10").Value
                    rw.Fields("LDUS_CIAP_risk").Value = excelsheet.Range("D12").Value
                    rw.Fields("TOOR_CIAP_risk").Value = excelsheet.Range("D11").Value
                    rw.Fields("LDVO_CIAP_risk").Value = excelsheet.Range("D16").Value
                    rw.Fields("TOVO_CIAP_risk").Value = excelsheet.Range("D17").Value
                    rw.Fields("Total_CIAP_end_risk").Value = excelsheet.Range("D13").Value
                    rw.Fields("Total_CIAP_side_risk").Value = excelsheet.Range("D18").Value
                    If Convert.ToString(excelsheet.Range("E10").Value) <> "" Then
                        rw.Fields("LDOR_OATLS_risk").Value = excelsheet.Range("E10").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E12").Value) <> "" Then
                        rw.Fields("LDUS_OATLS_risk").Value = excelsheet.Range("E12").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E11").Value) <> "" Then
                        rw.Fields("TOOR_OATLS_risk").Value = excelsheet.Range("E11").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E16").Value) <> "" Then
                        rw.Fields("LDVO_OATLS_risk").Value = excelsheet.Range("E16").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E17").Value) <> "" Then
                        rw.Fields("TOVO_OATLS_risk").Value = excelsheet.Range("E17").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E13").Value) <> "" Then
                        rw.Fields("Total_OATLS_end_risk").Value = excelsheet.Range("E13").Value
                    End If
                    If Convert.ToString(excelsheet.Range("E18").Value) <> "" Then
                        rw.Fields("Total_OATLS_side_risk").Value = excelsheet.Range("E18").Value
                    End If
                    rw.Fields("LDOR_CITLS_risk").Value = excelsheet.Range("F10").Value
                    rw.Fields("LDUS_CITLS_risk").Value = excelsheet.Range("F12").Value
                    rw.Fields("TOOR_CITLS_risk").Value = excelsheet.Range("F11").Value
                    rw.Fields("LDVO_CITLS_risk").Value = excelsheet.Range("F16").Value
                    rw.Fields("TOVO_CITLS_risk").Value = excelsheet.Range("F17").Value
                    rw.Fields("Total_CITLS_end_risk").Value = excelsheet.Range("F13").Value
                    rw.Fields("Total_CITLS_side_risk").Value = excelsheet.Range("F18").Value
                    ' The NOD fields have no _risk variant, so whichever analysis ran last leaves
                    ' its counts in them.
                    rw.Fields("LDOR_NOD").Value = excelsheet.Range("J10").Value
                    rw.Fields("LDUS_NOD").Value = excelsheet.Range("J12").Value
                    rw.Fields("TOOR_NOD").Value = excelsheet.Range("J11").Value
                    rw.Fields("LDVO_NOD").Value = excelsheet.Range("J16").Value
                    rw.Fields("TOVO_NOD").Value = excelsheet.Range("J17").Value
                    rw.Fields("Total_NOD_end").Value = excelsheet.Range("J13").Value
                    rw.Fields("Total_NOD_side").Value = excelsheet.Range("J18").Value
                End If
                ' Writes the new or changed row; closing rw lets the next runway reopen it.
                rw.Update()
                rw.Close()

                'Save worksheet as xlsx file
                excelsheet.Activate()

                ' Risk outputs use a separate prefix, so normal and risk files for the same runway
                ' do not overwrite each other.
                If Type = "Normal" Then
                    strExcelFile = "Hist RSA " & rsRWY.Fields("RWY_ID").Value & ".xlsx"
                Else
                    strExcelFile = "Hist-Risk RSA " & rsRWY.Fields("RWY_ID").Value & ".xlsx"
                End If
                ' When a file of that name already exists, the user picks a name; FileName is
                ' cleared first so a cancelled dialog leaves it empty.
                If File.Exists(Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & strExcelFile) Then
                    frmMain.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\"
                    frmMain.SaveFileDialog1.Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
                    frmMain.SaveFileDialog1.Title = "Save Histogram Output for RWY " & rsRWY.Fields("RWY_ID").Value & " As"
                    frmMain.SaveFileDialog1.FileName = ""
                    frmMain.SaveFileDialog1.ShowDialog()
                    If frmMain.SaveFileDialog1.FileName <> "" Then
                        Try
                            ' NODexist is set before SaveAs, so the flag marks that a save was
                            ' attempted and a workbook whose save failed is still shown.
                            NODexist = True
                            ' A name ending in "xls" is saved in the Excel 97-2003 format. The test is
                            ' case-sensitive, so a name ending in upper-case XLS is saved as xlsx.
                            If frmMain.SaveFileDialog1.FileName.EndsWith("xls") = True Then
                                ExcelApp.ActiveWorkbook.SaveAs(frmMain.SaveFileDialog1.FileName, Excel.XlFileFormat.xlExcel8)
                            Else
                                ExcelApp.ActiveWorkbook.SaveAs(frmMain.SaveFileDialog1.FileName, Excel.XlFileFormat.xlOpenXMLWorkbook)
                            End If
                            ' After a save the workbook stays open in the hidden instance and is
                            ' shown with the others if Excel is made visible at the end.
                            ExcelApp.Visible = False
                        Catch ex As Exception
                            MessageBox.Show("The histogram output for RWY " & rsRWY.Fields("RWY_ID").Value & " could not be saved." & vbCrLf & ex.Message, "Save failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try
                    Else
                        ' Cancel discards the filled workbook without a prompt and jumps past the
                        ' progress step to the next runway.
                        ExcelApp.ActiveWorkbook.Close(False)
                        GoTo NextRSA
                    End If
                Else
                    Try
                        NODexist = True
                        ' With no existing file, the workbook is saved straight into the project
                        ' folder as xlsx; a failed save is reported and the loop goes on to the
                        ' next runway.
                        ExcelApp.ActiveWorkbook.SaveAs(Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & strExcelFile, Excel.XlFileFormat.xlOpenXMLWorkbook)
                        ExcelApp.Visible = False
                    Catch ex As Exception
                        MessageBox.Show("The histogram output for RWY " & rsRWY.Fields("RWY_ID").Value & " could not be saved." & vbCrLf & ex.Message, "Save failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                End If
NextRecord:
                progress.ProgressBar1.Value = progress.ProgressBar1.Value + 1
NextRSA:
                rsRWY.MoveNext()
                ' The progress bar is reset and hidden after each runway and shown again for the
                ' next one.
                progress.ProgressBar1.Value = 0
                progress.Visible = False
            Loop
            'Open files in Excel
            Do While rsRWY.EOF = False
                If Type = "Normal" Then
                    strExcelFile = "Hist RSA " & rsRWY.Fields("RWY_ID").Value & ".xlsx"
                Else
                    strExcelFile = "Hist-Risk RSA " & rsRWY.Fields("RWY_ID").Value & ".xlsx"
                End If
                excelbook = ExcelApp.Workbooks.Open(Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & strExcelFile)
            Loop
            ' Showing Excel leaves every saved workbook open for the user and also keeps the
            ' Finally block from quitting the instance.
            If NODexist = True Then
                ExcelApp.Visible = True
            End If
ExitSub:
            ' Reached by normal completion and by every early exit above; both connections are
            ' closed here.
            db2.Close()
            db.Close()
        Finally
            ' Runs also when an exception escapes, which then still reaches the caller since the
            ' outer Try has no Catch; a hidden Excel is quit with alerts off, so open workbooks
            ' are discarded without prompts.
            If ExcelApp IsNot Nothing AndAlso ExcelApp.Visible = False Then
                ExcelApp.DisplayAlerts = False
                ExcelApp.Quit()
            End If
            ' The state checks skip connections already closed at ExitSub and close those left
            ' open by an exception.
            If db2.State <> ObjectStateEnum.adStateClosed Then db2.Close()
            If db.State <> ObjectStateEnum.adStateClosed Then db.Close()
        End Try
    End Sub

End Module
