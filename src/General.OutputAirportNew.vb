' Builds the airport-wide summary workbook for one project from its per-runway results. Type
' "Normal" selects the plain result columns and tables, and any other value selects the _risk
' ones. It first checks that every runway of the project has a RWY_ProbResults row, then fills a
' copy of the Excel template: per-runway results go on sheet 7, a cumulative distribution for each
' accident type on sheets 1 to 5 and for the total on sheet 6, and project and runway inputs on
' sheet 9. Figures the template computes on sheet 7 are then stored in Airport_ProbResults, and
' the workbook is saved to the project folder and left open in Excel. The labelled exits at the
' end fall through to jump3, so each GoTo path closes both connections.
Imports System.IO
Imports ADODB
Imports System.Math
Imports System.Text.RegularExpressions

Partial Module General

    'output data to RSA output format from access
    Sub OutputAirportNew(ByVal Type As String)
        Dim ObjExcel As Microsoft.Office.Interop.Excel.Application
        Dim ObjBook, ObjBook2 As Microsoft.Office.Interop.Excel.Workbook
        Dim ObjSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim objRange As Microsoft.Office.Interop.Excel.Range

        Dim rs As Recordset
        Dim rs1 As Recordset
        Dim rs2 As Recordset
        Dim rs3 As Recordset
        rs = New Recordset
        rs1 = New Recordset
        rs2 = New Recordset
        rs3 = New Recordset
        ' db reads the runway, runway result, project and airport result tables from gdbmainname,
        ' and dbmain reads the RSA_Probabilities tables from gdbproject. Both stay open until
        ' jump3.
        Dim db As ADODB.Connection
        Dim dbmain As ADODB.Connection
        Dim cmd As ADODB.Command
        db = New Connection
        dbmain = New Connection
        db.Provider = "Microsoft.Jet.OLEDB.4.0"
        db.Open(gdbmainname)
        dbmain.Provider = "Microsoft.Jet.OLEDB.4.0"
        dbmain.Open(gdbproject)

        ' One Excel instance is started per call. It is quit on the early exits, and after a
        ' successful save it stays running.
        ObjExcel = New Microsoft.Office.Interop.Excel.Application

        Dim strFile As String
        Dim sql As String


        ' Accident type codes sit at indexes 1 to 5 and match worksheets 1 to 5 in the
        ' distribution loop and the P_ column names of the probability tables. Index 0 is left
        ' empty.
        Dim ComArray(5) As String
        ComArray(1) = "LDOR"
        ComArray(2) = "TOOR"
        ComArray(3) = "LDUS"
        ComArray(4) = "LDVO"
        ComArray(5) = "TOVO"

        'check if all individual output created 40 03 27
        sql = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
        ' The runway list is checked before the template is opened, so a missing per-runway result
        ' stops the routine with nothing written.
        rs.Open(sql, db)

        ' A project with no runway rows gets a message and leaves through jump3, which only closes
        ' the connections.
        If rs.EOF = True Then
            MessageBox.Show("Project has not been defined.", "Please load project first.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            rs.Close()
            ObjExcel.Quit()
            GoTo jump3

        Else
            rs.MoveFirst()
            Do While rs.EOF = False
                ' The project id is joined into the SQL text, while the runway id goes in as a
                ' parameter of up to 255 wide characters. A fresh Command is built each pass, so
                ' it holds only one parameter.
                sql = "SELECT * FROM [RWY_ProbResults] WHERE [Project ID] = " & gnumprojectID & " AND " & "[RWY_ID] = ?"
                cmd = New ADODB.Command
                cmd.ActiveConnection = db
                cmd.CommandText = sql
                cmd.Parameters.Append(cmd.CreateParameter("RWY_ID", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, rs.Fields("RWY_ID").Value))
                rs2.Open(cmd)
                ' A single runway without a results row aborts the whole summary. Both recordsets
                ' are closed and Excel is quit here because jump3 does neither.
                If rs2.EOF = True Then
                    MessageBox.Show("Individual output for RWY " & rs.Fields("RWY_ID").Value & " has not been created. Please create individual RWY output first, prior to airport summary output.", "Individual RWY output required.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    rs.Close()
                    rs2.Close()
                    ObjExcel.Quit()
                    GoTo jump3
                End If
                rs.MoveNext()
                rs2.Close()
            Loop
        End If
        'end of check 40 03 27


        'Display progress bar 40 03 22
        Dim frm As New ProgressBar
        Dim iProgress As Integer
        iProgress = 0
        ' The seven steps are the runway pass, the five accident types and the final save. The bar
        ' starts at 1 so it shows movement while the template opens.
        frm.ProgressBar1.Maximum = 7
        frm.ProgressBar1.Step = 1
        frm.Visible = True
        frm.Text = "Creating Output for Airport..."
        frm.ProgressBar1.Value = 1
        ' The template must sit beside the executable. The writes below rely on its sheet order: 1
        ' to 5 per type, 6 total, 7 summary, 9 inputs.
        strFile = Application.StartupPath & "\Template - Airport Output.xlsx"
        ObjBook = ObjExcel.Workbooks.Open(strFile)


        ' Manual calculation stops Excel from recalculating after every cell write. It is switched
        ' back on before the summary cells are read for Airport_ProbResults.
        ObjExcel.Calculation = Microsoft.Office.Interop.Excel.XlCalculation.xlCalculationManual
        ObjSheet = ObjBook.Worksheets(7)
        ObjSheet.Unprotect() '20 08 23

        Dim i, j As Integer

        'write prob and CIAP for each RWY
        rs.MoveFirst()
        ' j counts runways and sets the column offset from column I, so the first runway fills I,
        ' the second J, and so on. Its final value later decides how many spare columns are
        ' trimmed.
        j = 0
        Do While rs.EOF = False
            sql = "SELECT * FROM [RWY_ProbResults] WHERE [Project ID] = " & gnumprojectID & " AND " & "[RWY_ID] = ?"
            cmd = New ADODB.Command
            cmd.ActiveConnection = db
            cmd.CommandText = sql
            cmd.Parameters.Append(cmd.CreateParameter("RWY_ID", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, rs.Fields("RWY_ID").Value))
            rs2.Open(cmd)

            ' The prob, CIAP and OATLS values come from the plain columns in normal mode and from
            ' the _risk columns otherwise. The NOD columns are the same in both modes.
            If Type = "Normal" Then
                ' Each block has the runway id in its top row and the five types below it in
                ' ComArray order, LDOR on row 6 through TOVO on row 10 for this block.
                objRange = ObjSheet.Range("I5")
                objRange.Offset(0, j).Value = rs.Fields("RWY_ID").Value
                objRange.Offset(1, j).Value = rs2.Fields("LDOR_prob").Value
                objRange.Offset(2, j).Value = rs2.Fields("TOOR_prob").Value
                objRange.Offset(3, j).Value = rs2.Fields("LDUS_prob").Value
                objRange.Offset(4, j).Value = rs2.Fields("LDVO_prob").Value
                objRange.Offset(5, j).Value = rs2.Fields("TOVO_prob").Value
                objRange = Nothing

                objRange = ObjSheet.Range("I14")
                objRange.Offset(0, j).Value = rs.Fields("RWY_ID").Value
                objRange.Offset(1, j).Value = rs2.Fields("LDOR_CIAP").Value
                objRange.Offset(2, j).Value = rs2.Fields("TOOR_CIAP").Value
                objRange.Offset(3, j).Value = rs2.Fields("LDUS_CIAP").Value
                objRange.Offset(4, j).Value = rs2.Fields("LDVO_CIAP").Value
                objRange.Offset(5, j).Value = rs2.Fields("TOVO_CIAP").Value
                objRange = Nothing

                objRange = ObjSheet.Range("I23")
                objRange.Offset(0, j).Value = rs.Fields("RWY_ID").Value
                objRange.Offset(1, j).Value = rs2.Fields("LDOR_OATLS").Value
                objRange.Offset(2, j).Value = rs2.Fields("TOOR_OATLS").Value
                objRange.Offset(3, j).Value = rs2.Fields("LDUS_OATLS").Value
                objRange.Offset(4, j).Value = rs2.Fields("LDVO_OATLS").Value
                objRange.Offset(5, j).Value = rs2.Fields("TOVO_OATLS").Value
                objRange = Nothing

                objRange = ObjSheet.Range("I33")
                objRange.Offset(0, j).Value = rs.Fields("RWY_ID").Value
                objRange.Offset(1, j).Value = rs2.Fields("LDOR_NOD").Value
                objRange.Offset(2, j).Value = rs2.Fields("TOOR_NOD").Value
                objRange.Offset(3, j).Value = rs2.Fields("LDUS_NOD").Value
                objRange.Offset(4, j).Value = rs2.Fields("LDVO_NOD").Value
                objRange.Offset(5, j).Value = rs2.Fields("TOVO_NOD").Value
                ' The seventh row of the NOD block holds the runway total, end plus side. For
                ' example, 12 end and 4 side gives 16 on row 39.
                objRange.Offset(6, j).Value = rs2.Fields("Total_NOD_end").Value + rs2.Fields("Total_NOD_side").Value
                objRange = Nothing
            Else
                objRange = ObjSheet.Range("I5")
                objRange.Offset(0, j).Value = rs.Fields("RWY_ID").Value
                objRange.Offset(1, j).Value = rs2.Fields("LDOR_prob_risk").Value
                objRange.Offset(2, j).Value = rs2.Fields("TOOR_prob_risk").Value
                objRange.Offset(3, j).Value = rs2.Fields("LDUS_prob_risk").Value
                objRange.Offset(4, j).Value = rs2.Fields("LDVO_prob_risk").Value
                objRange.Offset(5, j).Value = rs2.Fields("TOVO_prob_risk").Value
                objRange = Nothing

                objRange = ObjSheet.Range("I14")
                objRange.Offset(0, j).Value = rs.Fields("RWY_ID").Value
                objRange.Offset(1, j).Value = rs2.Fields("LDOR_CIAP_risk").Value
                objRange.Offset(2, j).Value = rs2.Fields("TOOR_CIAP_risk").Value
                objRange.Offset(3, j).Value = rs2.Fields("LDUS_CIAP_risk").Value
                objRange.Offset(4, j).Value = rs2.Fields("LDVO_CIAP_risk").Value
                objRange.Offset(5, j).Value = rs2.Fields("TOVO_CIAP_risk").Value
                objRange = Nothing

                objRange = ObjSheet.Range("I23")
                objRange.Offset(0, j).Value = rs.Fields("RWY_ID").Value
                objRange.Offset(1, j).Value = rs2.Fields("LDOR_OATLS_risk").Value
                objRange.Offset(2, j).Value = rs2.Fields("TOOR_OATLS_risk").Value
                objRange.Offset(3, j).Value = rs2.Fields("LDUS_OATLS_risk").Value
                objRange.Offset(4, j).Value = rs2.Fields("LDVO_OATLS_risk").Value
                objRange.Offset(5, j).Value = rs2.Fields("TOVO_OATLS_risk").Value
                objRange = Nothing

                objRange = ObjSheet.Range("I33")
                objRange.Offset(0, j).Value = rs.Fields("RWY_ID").Value
                objRange.Offset(1, j).Value = rs2.Fields("LDOR_NOD").Value
                objRange.Offset(2, j).Value = rs2.Fields("TOOR_NOD").Value
                objRange.Offset(3, j).Value = rs2.Fields("LDUS_NOD").Value
                objRange.Offset(4, j).Value = rs2.Fields("LDVO_NOD").Value
                objRange.Offset(5, j).Value = rs2.Fields("TOVO_NOD").Value
                objRange.Offset(6, j).Value = rs2.Fields("Total_NOD_end").Value + rs2.Fields("Total_NOD_side").Value
                objRange = Nothing
            End If

            j = j + 1
            ' rs2 must be closed before it is reopened for the next runway. rs stays open until
            ' the loop ends.
            rs2.Close()
            rs.MoveNext()
        Loop

        rs.Close()
        ' iProgress reaches 1 here, the value the bar already shows.
        iProgress = iProgress + 1
        frm.ProgressBar1.Value = iProgress 'Step 1

        '20 09 17
        '47 03 16
        'write NOD table 
        Dim ic2 As Integer
        Dim iNOD2 As Integer
        Dim iNOD3 As Integer

        ' For each type, the non-null P_ values are counted per Total_Prob value. HAVING drops
        ' probability values with no entries of that type.
        For ic2 = 1 To 5
            If Type = "Normal" Then
                sql = "SELECT Total_Prob, Count(P_" & ComArray(ic2) & ") AS CountOfNOD FROM [RSA_Probabilities] GROUP BY Total_Prob HAVING (((Count(P_" & ComArray(ic2) & ")) > 0)) ORDER BY Total_Prob"
            Else
                sql = "SELECT Total_Prob, Count(P_" & ComArray(ic2) & ") AS CountOfNOD FROM [RSA_Probabilities_Risk] GROUP BY Total_Prob HAVING (((Count(P_" & ComArray(ic2) & ")) > 0)) ORDER BY Total_Prob"
            End If
            rs3.Open(sql, dbmain)
            ' A type with no rows leaves its sheet as in the template, but the progress bar still
            ' advances below.
            If rs3.EOF = True Then
                rs3.Close()
            Else
                rs3.MoveFirst()
                iNOD2 = 0 'total nod
                iNOD3 = 0 'count
                ' The first pass sums the counts, because the total is the denominator needed
                ' before any percent can be written.
                Do While rs3.EOF = False
                    iNOD2 = iNOD2 + rs3.Fields("CountOfNOD").Value
                    rs3.MoveNext()
                Loop
                ' The second pass writes rows from A2 down: probability, count and cumulative
                ' percent. With counts 2, 3 and 5 the total is 10 and the percents are 20, 50 and
                ' 100, so the last row reads 100.
                rs3.MoveFirst()
                ObjSheet = ObjBook.Worksheets(ic2)
                ObjSheet.Range("G1").value = iNOD2  'save total nod
                Dim m As Integer
                m = 1
                With ObjSheet.Range("A1")
                    Do While rs3.EOF = False
                        .Offset(m, 0).value = rs3.Fields("Total_Prob").Value
                        .Offset(m, 1).value = rs3.Fields("CountOfNOD").Value
                        iNOD3 = iNOD3 + rs3.Fields("CountOfNOD").Value
                        .Offset(m, 2).value = iNOD3 / iNOD2 * 100 'save percent
                        m = m + 1
                        rs3.MoveNext()
                    Loop
                End With
                rs3.Close()
            End If
            iProgress = iProgress + 1
            frm.ProgressBar1.Value = iProgress 'Step 2 - 6 '20 09 17

        Next ic2

        'write worst case for Total
        If Type = "Normal" Then
            ' The total distribution groups every row by Total_Prob without a HAVING filter. It is
            ' written to sheet 6 in the same three-column layout.
            sql = "SELECT Total_Prob, Count(Total_Prob) AS CountOfNOD FROM [RSA_Probabilities] GROUP BY Total_Prob ORDER BY Total_Prob"
        Else
            sql = "SELECT Total_Prob, Count(Total_Prob) AS CountOfNOD FROM [RSA_Probabilities_Risk] GROUP BY Total_Prob ORDER BY Total_Prob"
        End If
        rs3.Open(sql, dbmain)
        ' An empty table sends control to jump1, which closes rs3, reports, closes the workbook
        ' unsaved and quits Excel. Otherwise rs3 stays open until after the Airport_ProbResults
        ' update.
        If rs3.EOF = True Then
            GoTo jump1
        End If
        rs3.MoveFirst()
        iNOD2 = 0 'total nod
        iNOD3 = 0 'count

        Do While rs3.EOF = False
            iNOD2 = iNOD2 + rs3.Fields("CountOfNOD").Value
            rs3.MoveNext()
        Loop
        rs3.MoveFirst()
        ObjSheet = ObjBook.Worksheets(6)
        ObjSheet.Range("G1").value = iNOD2  'save total nod
        Dim iCount As Integer
        iCount = 1
        With ObjSheet.Range("A1")

            Do While rs3.EOF = False
                .Offset(iCount, 0).value = rs3.Fields("Total_Prob").Value
                .Offset(iCount, 1).value = rs3.Fields("CountOfNOD").Value
                iNOD3 = iNOD3 + rs3.Fields("CountOfNOD").Value
                .Offset(iCount, 2).value = iNOD3 / iNOD2 * 100 'save percent
                iCount = iCount + 1
                rs3.MoveNext()
            Loop
        End With


        'write airport data 
        sql = "SELECT * FROM [Project_Characteristics] WHERE [Project ID] = " & gnumprojectID
        ' The first Project_Characteristics row of the project feeds both the summary sheet and
        ' the Inputs sheet.
        rs1.Open(sql, db)
        ObjSheet = ObjBook.Worksheets(7)

        ObjSheet.Range("E14").value = rs1.Fields("Apt_Annual_Volume").Value
        ' Growth is stored as a percent and written as a fraction, so 3 becomes 0.03.
        ObjSheet.Range("E15").value = rs1.Fields("Growth").Value / 100
        ObjSheet.Range("E16").value = rs1.Fields("TLS").Value
        ObjSheet.Range("C20").value = rs1.Fields("Analyst").Value

        ObjSheet = ObjBook.Worksheets(9) ' Inputs
        ' Sheet 9 is unprotected for the airport and runway writes and protected again after the
        ' spare rows are deleted.
        ObjSheet.Unprotect() '20 08 08
        ObjSheet.Range("E3").value = rs1.Fields("Analyst").Value
        ObjSheet.Range("H3").Value = Convert.ToString(gnumprojectID) & " - " & gstrairportname ' 20 09 15 re-orginize the order of item
        ObjSheet.Range("H4").value = Date.Today

        ' E6 records the project folder under the startup directory, the same folder the summary
        ' is saved into.
        ObjSheet.Range("E6").value = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\"
        ObjSheet.Range("E10").value = rs1.Fields("Airport_Elevation").Value
        ObjSheet.Range("E11").value = rs1.Fields("Apt_Annual_Volume").Value
        ObjSheet.Range("E12").value = rs1.Fields("Growth").Value / 100
        ObjSheet.Range("E16").value = rs1.Fields("TLS").Value 'align with airport output
        ' The commuter and hub flags are written as Yes or No text rather than as booleans.
        If rs1.Fields("Airport_Commuter_Op").Value Then
            ObjSheet.Range("E17").Value = "Yes"
        Else
            ObjSheet.Range("E17").Value = "No"
        End If
        If rs1.Fields("Airport_Hub").Value Then
            ObjSheet.Range("E18").Value = "Yes"
        Else
            ObjSheet.Range("E18").Value = "No"
        End If

        rs1.Close()
        ' G20 carries the prepared-areas note only when gbolICAO is set; otherwise it is emptied.
        If gbolICAO = True Then
            ObjSheet.Range("G20").Value = "Analysis performed considering prepared areas."
        Else
            ObjSheet.Range("G20").Value = ""
        End If

        'write RWY data
        sql = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
        rs1.Open(sql, db)
        ObjSheet = ObjBook.Worksheets(9)
        rs1.MoveFirst()

        ' i counts runways, and runway n goes to row 23 + n, so the first is on row 24.
        i = 0
        Do While rs1.EOF = False
            i = i + 1
            ObjSheet.Cells(23 + i, 1).value = rs1.Fields("RWY_ID").Value
            ObjSheet.Cells(23 + i, 2).value = rs1.Fields("ASDA").Value
            ObjSheet.Cells(23 + i, 3).value = rs1.Fields("LDA").Value
            ObjSheet.Cells(23 + i, 4).value = rs1.Fields("Category").Value
            ObjSheet.Cells(23 + i, 5).value = rs1.Fields("Side_RSA_left_width").Value
            ObjSheet.Cells(23 + i, 6).value = rs1.Fields("Side_RSA_right_width").Value
            ' Each drawing column shows the file name with the last write time of that file in the
            ' project's RSA Drawings folder.
            ObjSheet.Cells(23 + i, 7).value = rs1.Fields("RSA_file_overrun").Value & " (" & Convert.ToString(File.GetLastWriteTime(Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & rs1.Fields("RSA_file_overrun").Value)) & ")"
            ObjSheet.Cells(23 + i, 8).value = rs1.Fields("RSA_file_undershoot").Value & " (" & Convert.ToString(File.GetLastWriteTime(Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & rs1.Fields("RSA_file_undershoot").Value)) & ")"
            rs1.MoveNext()
        Loop
        rs1.Close()

        'delete unused row
        Dim k As Integer
        ' Each deletion of row 24 + i shifts the rows below up, so the loop removes the forty rows
        ' after the last runway. With 2 runways, rows 24 and 25 stay and row 26 is deleted forty
        ' times.
        For k = 1 To 40
            ObjSheet.Rows(23 + i + 1).delete
        Next k

        ' The sheet is protected without a password, and deleting columns stays allowed.
        ObjSheet.Protect(, True, True, True, AllowDeletingColumns:=True) 'protect sheet 20 08 08

        ObjSheet = ObjBook.Worksheets(7)

        ObjSheet.Range("C18").value = gstrairportname
        ObjSheet.Range("C19").value = Date.Today


        ' D2 labels the mode, and risk mode also replaces the title in D1.
        If Type = "Normal" Then
            ObjSheet.Range("D2").value = "Normal Analysis"
        Else
            ObjSheet.Range("D2").value = "Risk Analysis"
            ObjSheet.Range("D1").value = "Risk of Accident - Summary of Results"
        End If

        ' Turning calculation back on lets the summary formulas take in the values written above
        ' before they are read below.
        ObjExcel.Calculation = Microsoft.Office.Interop.Excel.XlCalculation.xlCalculationAutomatic
        ' Columns from I + j onward were not filled. Deleting column 9 + j repeatedly pulls the
        ' next one into place, so 16 - j deletions clear up to column X. With 3 runways, column L
        ' is deleted 13 times; with 16 or more runways nothing is deleted.
        For i = 8 + j + 1 To 24 ' efficiency improvement 47 04 07
            ObjSheet.Columns(8 + j + 1).Delete
        Next
        ObjSheet.Range("A1").value = ""

        'write to access table "Project_Probresults" 20 06 30
        sql = "SELECT * FROM [Airport_ProbResults] WHERE [Project ID] = " & gnumprojectID
        ' The recordset is updatable. An existing row for the project is
        ' updated in place, otherwise one is added, so the table holds one row per project from
        ' this routine.
        rs2.Open(sql, db, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no row yet, a new one is added, and the Project ID set below fills it.
        If rs2.EOF Then
            rs2.AddNew()
        End If
        If Type = "Normal" Then
            rs2.Fields("Project ID").Value = gnumprojectID
            ' Probability and OATLS cells are stored only when non-empty, so a blank result leaves
            ' whatever the row already holds; CIAP, CITLS and NOD cells are always copied. The
            ' rows read are C7 LDOR, C8 TOOR, C9 LDUS, C10 LDVO, C11 TOVO and C12 the total.
            If Convert.ToString(ObjSheet.Range("C7").Value) <> "" Then rs2.Fields("LDOR_prob").Value = ObjSheet.Range("C7").Value
            If Convert.ToString(ObjSheet.Range("C9").Value) <> "" Then rs2.Fields("LDUS_prob").Value = ObjSheet.Range("C9").Value
            If Convert.ToString(ObjSheet.Range("C8").Value) <> "" Then rs2.Fields("TOOR_prob").Value = ObjSheet.Range("C8").Value
            If Convert.ToString(ObjSheet.Range("C10").Value) <> "" Then rs2.Fields("LDVO_prob").Value = ObjSheet.Range("C10").Value
            If Convert.ToString(ObjSheet.Range("C11").Value) <> "" Then rs2.Fields("TOVO_prob").Value = ObjSheet.Range("C11").Value
            If Convert.ToString(ObjSheet.Range("C12").Value) <> "" Then rs2.Fields("Total_prob").Value = ObjSheet.Range("C12").Value
            rs2.Fields("LDOR_CIAP").Value = ObjSheet.Range("D7").Value
            rs2.Fields("LDUS_CIAP").Value = ObjSheet.Range("D9").Value
            rs2.Fields("TOOR_CIAP").Value = ObjSheet.Range("D8").Value
            rs2.Fields("LDVO_CIAP").Value = ObjSheet.Range("D10").Value
            rs2.Fields("TOVO_CIAP").Value = ObjSheet.Range("D11").Value
            rs2.Fields("Total_CIAP").Value = ObjSheet.Range("D12").Value
            If Convert.ToString(ObjSheet.Range("E7").Value) <> "" Then rs2.Fields("LDOR_OATLS").Value = ObjSheet.Range("E7").Value
            If Convert.ToString(ObjSheet.Range("E9").Value) <> "" Then rs2.Fields("LDUS_OATLS").Value = ObjSheet.Range("E9").Value
            If Convert.ToString(ObjSheet.Range("E8").Value) <> "" Then rs2.Fields("TOOR_OATLS").Value = ObjSheet.Range("E8").Value
            If Convert.ToString(ObjSheet.Range("E10").Value) <> "" Then rs2.Fields("LDVO_OATLS").Value = ObjSheet.Range("E10").Value
            If Convert.ToString(ObjSheet.Range("E11").Value) <> "" Then rs2.Fields("TOVO_OATLS").Value = ObjSheet.Range("E11").Value
            If Convert.ToString(ObjSheet.Range("E12").Value) <> "" Then rs2.Fields("Total_OATLS").Value = ObjSheet.Range("E12").Value
            rs2.Fields("LDOR_CITLS").Value = ObjSheet.Range("F7").Value
            rs2.Fields("LDUS_CITLS").Value = ObjSheet.Range("F9").Value
            rs2.Fields("TOOR_CITLS").Value = ObjSheet.Range("F8").Value
            rs2.Fields("LDVO_CITLS").Value = ObjSheet.Range("F10").Value
            rs2.Fields("TOVO_CITLS").Value = ObjSheet.Range("F11").Value
            rs2.Fields("Total_CITLS").Value = ObjSheet.Range("F12").Value
            rs2.Fields("LDOR_NOD").Value = ObjSheet.Range("C28").Value
            rs2.Fields("LDUS_NOD").Value = ObjSheet.Range("C30").Value
            rs2.Fields("TOOR_NOD").Value = ObjSheet.Range("C29").Value
            rs2.Fields("LDVO_NOD").Value = ObjSheet.Range("C31").Value
            rs2.Fields("TOVO_NOD").Value = ObjSheet.Range("C32").Value
            rs2.Fields("Total_NOD").Value = ObjSheet.Range("C33").Value
        Else
            ' Risk mode fills the _risk columns of the same row, so one row carries both modes.
            ' The NOD columns have no risk variant and take the values of whichever mode ran last.
            rs2.Fields("Project ID").Value = gnumprojectID
            If Convert.ToString(ObjSheet.Range("C7").Value) <> "" Then rs2.Fields("LDOR_prob_risk").Value = ObjSheet.Range("C7").Value
            If Convert.ToString(ObjSheet.Range("C9").Value) <> "" Then rs2.Fields("LDUS_prob_risk").Value = ObjSheet.Range("C9").Value
            If Convert.ToString(ObjSheet.Range("C8").Value) <> "" Then rs2.Fields("TOOR_prob_risk").Value = ObjSheet.Range("C8").Value
            If Convert.ToString(ObjSheet.Range("C10").Value) <> "" Then rs2.Fields("LDVO_prob_risk").Value = ObjSheet.Range("C10").Value
            If Convert.ToString(ObjSheet.Range("C11").Value) <> "" Then rs2.Fields("TOVO_prob_risk").Value = ObjSheet.Range("C11").Value
            If Convert.ToString(ObjSheet.Range("C12").Value) <> "" Then rs2.Fields("Total_prob_risk").Value = ObjSheet.Range("C12").Value
            rs2.Fields("LDOR_CIAP_risk").Value = ObjSheet.Range("D7").Value
            rs2.Fields("LDUS_CIAP_risk").Value = ObjSheet.Range("D9").Value
            rs2.Fields("TOOR_CIAP_risk").Value = ObjSheet.Range("D8").Value
            rs2.Fields("LDVO_CIAP_risk").Value = ObjSheet.Range("D10").Value
            rs2.Fields("TOVO_CIAP_risk").Value = ObjSheet.Range("D11").Value
            rs2.Fields("Total_CIAP_risk").Value = ObjSheet.Range("D12").Value
            If Convert.ToString(ObjSheet.Range("E7").Value) <> "" Then rs2.Fields("LDOR_OATLS_risk").Value = ObjSheet.Range("E7").Value
            If Convert.ToString(ObjSheet.Range("E9").Value) <> "" Then rs2.Fields("LDUS_OATLS_risk").Value = ObjSheet.Range("E9").Value
            If Convert.ToString(ObjSheet.Range("E8").Value) <> "" Then rs2.Fields("TOOR_OATLS_risk").Value = ObjSheet.Range("E8").Value
            If Convert.ToString(ObjSheet.Range("E10").Value) <> "" Then rs2.Fields("LDVO_OATLS_risk").Value = ObjSheet.Range("E10").Value
            If Convert.ToString(ObjSheet.Range("E11").Value) <> "" Then rs2.Fields("TOVO_OATLS_risk").Value = ObjSheet.Range("E11").Value
            If Convert.ToString(ObjSheet.Range("E12").Value) <> "" Then rs2.Fields("Total_OATLS_risk").Value = ObjSheet.Range("E12").Value
            rs2.Fields("LDOR_CITLS_risk").Value = ObjSheet.Range("F7").Value
            rs2.Fields("LDUS_CITLS_risk").Value = ObjSheet.Range("F9").Value
            rs2.Fields("TOOR_CITLS_risk").Value = ObjSheet.Range("F8").Value
            rs2.Fields("LDVO_CITLS_risk").Value = ObjSheet.Range("F10").Value
            rs2.Fields("TOVO_CITLS_risk").Value = ObjSheet.Range("F11").Value
            rs2.Fields("Total_CITLS_risk").Value = ObjSheet.Range("F12").Value
            rs2.Fields("LDOR_NOD").Value = ObjSheet.Range("C28").Value
            rs2.Fields("LDUS_NOD").Value = ObjSheet.Range("C30").Value
            rs2.Fields("TOOR_NOD").Value = ObjSheet.Range("C29").Value
            rs2.Fields("LDVO_NOD").Value = ObjSheet.Range("C31").Value
            rs2.Fields("TOVO_NOD").Value = ObjSheet.Range("C32").Value
            rs2.Fields("Total_NOD").Value = ObjSheet.Range("C33").Value
        End If

        ' Update writes the new or changed row to Airport_ProbResults.
        rs2.Update()
        rs2.Close()
        'end of writing to access table

        rs3.Close()

        ' Activating sheet 7 makes it the sheet shown when the saved workbook is opened.
        ObjSheet.Activate()

        Dim strsavefile As String
        ' Normal and risk summaries get separate default names in the project folder.
        If Type = "Normal" Then
            strsavefile = "Airport Summary - " & gstrprojectfolder & ".xlsx"
        Else
            strsavefile = "Airport Summary-Risk - " & gstrprojectfolder & ".xlsx"
        End If
        ObjSheet.Protect(, True, True, True, AllowDeletingColumns:=True)
        ' An existing default file is not overwritten without asking: the user picks a name
        ' instead.
        If File.Exists(Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & strsavefile) = True Then

            frmMain.SaveFileDialog1.InitialDirectory = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\"
            frmMain.SaveFileDialog1.Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
            frmMain.SaveFileDialog1.Title = "Save Airport Output As"
            frmMain.SaveFileDialog1.FileName = ""
            frmMain.SaveFileDialog1.ShowDialog()
            ' FileName was cleared before the dialog, so an empty name means it was cancelled. The
            ' workbook is then closed unsaved, Excel is quit, and jump2 skips the last progress
            ' step.
            If frmMain.SaveFileDialog1.FileName <> "" Then
                ' A save error, such as a target file already open, is told and the workbook is
                ' still shown.
                On Error Resume Next
                ' A name ending in xls is saved in the Excel 8 format; any other name, .xlsx
                ' included, is saved as an Open XML workbook.
                If frmMain.SaveFileDialog1.FileName.EndsWith("xls") Then
                    ObjExcel.ActiveWorkbook.SaveAs(Filename:=frmMain.SaveFileDialog1.FileName, FileFormat:=Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8)
                Else
                    ObjExcel.ActiveWorkbook.SaveAs(Filename:=frmMain.SaveFileDialog1.FileName, FileFormat:=Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook)

                End If
                ObjExcel.Visible = False
                If Err.Number <> 0 Then MessageBox.Show("The airport output could not be saved." & vbCrLf & Err.Description, "Save failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                On Error GoTo 0
            Else
                ObjExcel.ActiveWorkbook.Close(False)
                ObjExcel.Quit()
                GoTo jump2
            End If

        Else
            On Error Resume Next
            ' ActiveWorkbook is the template opened above, since this Excel instance opened no
            ' other book.
            ObjBook2 = ObjExcel.ActiveWorkbook
            ' With no existing file, the summary is saved straight to the default name without
            ' asking.
            ObjBook2.SaveAs(Filename:=Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & strsavefile, FileFormat:=Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook)
            ObjExcel.Visible = False
            If Err.Number <> 0 Then MessageBox.Show("The airport output could not be saved." & vbCrLf & Err.Description, "Save failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            On Error GoTo 0
        End If


        iProgress = iProgress + 1
        frm.ProgressBar1.Value = iProgress 'Step 7
        ' Excel is left running and visible with the workbook, so closing it is up to the user.
        ObjExcel.Visible = True

        GoTo jump2
' This label is reached only when the total distribution query returns no rows.
jump1:
        rs3.Close()
        MessageBox.Show("No data found in RSA_Probabilities.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ObjBook.Close(False)
        ObjExcel.Quit()
' Success, cancel and empty data all arrive here, and the progress form is reset and hidden.
jump2:
        frm.ProgressBar1.Value = 0
        frm.Visible = False
' Every exit reaches this label, including the early ones taken before the progress form exists.
jump3:
        dbmain.Close()
        db.Close()

    End Sub

End Module
