' Computes a probability value for each runway safety area (RSA) and each recorded operation, and
' writes the results to the project's RSA_Probabilities table. For every selected runway row,
' three incident cases (LDOR, TOOR, LDUS) are run in turn. Each case reads its fit parameters from
' the main database and opens an Excel drawing whose grid cells are coded "p", "n", "e" or 3, then
' sums the coded lengths column by column into an area under the fitted curves. Each NOD record of
' the matching bound and runway then gets one row with RSA_Prob = 1 - area and Total_Prob = its
' own probability times that value. CTRL_TotProb is set on the runway rows only when every RSA
' completes. The command helper below supplies the "?" parameters for these queries.
Partial Module General
    Public Sub TotProb()

        Dim strbound As String
        Dim strdwg(3), strln(3) As String
        Dim bolExcel As Boolean
        ' con opens gdbmainname, which is read for runway rows, location-model parameters and
        ' aircraft MTOW and receives the CTRL_TotProb flag. conproject opens gdbproject, which
        ' holds the NOD tables and RSA_Probabilities. Both stay open for the whole run and are
        ' closed only at NoCalculation.
        Dim con, conproject As ADODB.Connection
        Dim iter As Integer
        Dim dx_m, velmaxg, PF As Double
        Dim sum1 As Single
        ' auxlen holds, per drawing column, the total length of "e" cells. Only the
        ' reviewed-drawing branch fills it, after a ReDim there sizes it to the column count.
        Dim auxlen(120) As Double
        Dim pys As Double
        Dim dx_pls, dx_pos, auxobsnd, auxelement, auxord, inc_dx, cont4 As Integer
        Dim arc_rfe As Double
        Dim area_elem(3) As Double
        Dim Pf_Growth, aux_y_2 As Double
        Dim nodini, nod_res As Integer
        Dim strdef11, strdef22 As String
        Dim rstAircraft As ADODB.Recordset
        ' elementosrwy has one row per drawing column, indexed from 1. Columns 1 to 3 hold the
        ' three accumulated segment lengths and column 4 holds the signed distance Le of that
        ' column from the origin column.
        Dim elementosrwy(120, 4) As Double

        con = New ADODB.Connection
        con.Provider = "Microsoft.Jet.OLEDB.4.0"
        con.Open(gdbmainname)

        conproject = New ADODB.Connection
        conproject.Provider = "Microsoft.Jet.OLEDB.4.0"
        conproject.Open(gdbproject)


        ' These recordset objects are reused across every RSA and every incident. Each must
        ' therefore be closed before it is opened again, and every path below closes what it
        ' opens, including the skip path for unknown aircraft.
        Dim rst_location_probaux As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim rst_NOD_probaux As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim rst_RWY_Characteristics As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim rst_RSA_Prob As ADODB.Recordset = CreateObject("ADODB.Recordset")
        rstAircraft = CreateObject("ADODB.Recordset")
        Dim rstac As ADODB.Recordset
        Dim strdef1, rstSQL As String
        Dim Threshold_elevation, Thres_Profile As Double
        Dim RSACalc_num As Integer
        Dim fact, Ax, Bx, Ang_NOD_Seg1, Ang_NOD_seg2, Ang_NOD_seg3 As Double
        ' A single Excel instance serves the whole run. Each drawing workbook is opened and closed
        ' once per incident, and the instance is quit at NoCalculation on both the normal and the
        ' early-exit paths.
        Dim app As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")
        Dim wb As Microsoft.Office.Interop.Excel.Workbook, ws As Microsoft.Office.Interop.Excel.Worksheet
        Dim Ay, By, Le As Double

        'End variable declaration


        If (gbolAllRSATotProb) Then
            ' When gbolAllRSATotProb is set, every runway row of the project is processed.
            ' Otherwise only the row whose RWY_ID equals gstrRSACalcTotProb is processed, and that
            ' value is bound as a parameter rather than joined into the text.
            rstSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
            rst_RWY_Characteristics.Open(rstSQL, con)
        Else
            rstSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = ?"
            rst_RWY_Characteristics.Open(NewSqlCommand(con, rstSQL, gstrRSACalcTotProb))
        End If

        ' An empty selection shows a message and jumps straight to cleanup. Nothing is written and
        ' no flag is set.
        If rst_RWY_Characteristics.EOF Then
            MessageBox.Show("Selected RSA has not been defined.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            rst_RWY_Characteristics.Close()
            GoTo NoCalculation
        End If
        rst_RWY_Characteristics.MoveFirst()
        ' This single progress form is reused by every RSA. It is filled once per incident and
        ' hidden again after each RSA.
        Dim W As New ProgressBar
        Do While rst_RWY_Characteristics.EOF = False

            ' The global is overwritten with each row's RWY_ID. It is the value written into the
            ' RSA column of every output row. After the loop it holds the last processed id, which
            ' the single-RSA flag query further down uses to select that same row.
            gstrRSACalcTotProb = rst_RWY_Characteristics.Fields("RWY_ID").Value
            ' A missing drawing name stops the whole run, not just this RSA. Rows already written
            ' for earlier RSAs stay in RSA_Probabilities, but no CTRL_TotProb flag is set for any
            ' of them.
            If rst_RWY_Characteristics.Fields("RSA_file_overrun").Value = Nothing Then
                MessageBox.Show("Geometric drawing of RSA " & gstrRSACalcTotProb & " for overruns was not found. Please verify if a drawing excel file has been created for it.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                rst_RWY_Characteristics.Close()
                W.Visible = False
                GoTo NoCalculation
            End If
            ' Indices of strdwg line up with strln and RSACalc_num. Indices 1 (LDOR) and 2 (TOOR)
            ' both use the overrun drawing, and index 3 (LDUS) uses the undershoot drawing.
            strdwg(1) = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & rst_RWY_Characteristics.Fields("RSA_file_overrun").Value
            strdwg(2) = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & rst_RWY_Characteristics.Fields("RSA_file_overrun").Value
            If rst_RWY_Characteristics.Fields("RSA_file_undershoot").Value = Nothing Then
                MessageBox.Show("Geometric drawing of RSA " & gstrRSACalcTotProb & " for undershoots was not found. Please verify if a drawing excel file has been created for it.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                rst_RWY_Characteristics.Close()
                W.Visible = False
                GoTo NoCalculation
            End If
            strdwg(3) = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & rst_RWY_Characteristics.Fields("RSA_file_undershoot").Value

            strln(1) = "LDOR"
            strln(2) = "TOOR"
            strln(3) = "LDUS"
            ' The RWYtoRSA results supply the runway ids for the NOD queries. The "OR" result is
            ' used for LDOR and TOOR, and the "US" result for LDUS.
            strdef11 = RWYtoRSA(gstrRSACalcTotProb, "OR")
            strdef22 = RWYtoRSA(gstrRSACalcTotProb, "US")

            ' The table is opened once per RSA, receives new rows through AddNew/Update, and is
            ' closed after the three incidents so that the next RSA can open it again.
            rst_RSA_Prob.Open("[RSA_Probabilities]", conproject, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            velmaxg = 0
            Threshold_elevation = 15 'ft
            fact = 1
            ' With velmaxg set to 0 just above, PF = 1 / (0 + 1) = 1, so it leaves the LDOR/TOOR
            ' lengths unchanged.
            PF = 1 / ((0.07 * velmaxg * 3.28083 / 1000) + 1) 'pavement friction factor (0.07 dry pavement; 0.40 wet pavement)
            ' With Threshold_elevation 15 and velmaxg 0, the inner term is 15 - (15 - 0) = 0, so
            ' Thres_Profile = 1 / (0 + 1) = 1. Like PF, it scales only the LDOR and TOOR lengths.
            Thres_Profile = 1 / ((0.01 * (Threshold_elevation - (15 - 1.981 * (velmaxg * 3.28083 / 1000)))) + 1)
            ' arc_rfe is the weight applied to "p" cells in the second and third segment sums.
            arc_rfe = 1.1363636363636365
            ' nodini is the drawing column used as the origin for the distance Le, which is
            ' negative for columns before it and positive after it.
            nodini = 63
            nod_res = 10
            iter = 0
            ' The bar advances one step per incident, so it reaches 3 at the end of each RSA.
            W.ProgressBar1.Maximum = 3
            W.ProgressBar1.Step = 1
            W.Visible = True
            W.Text = "Running RSA " & rst_RWY_Characteristics.Fields("RWY_ID").Value & "..."

            For RSACalc_num = 1 To 3
                ' Only the first row matching the incident code is read. Ax and Bx shape the
                ' Pf_Growth term from accumulated length, and Ay and By shape the distance term
                ' aux_y_2.
                rstSQL = "SELECT * FROM [Location_Probability_Model_Parameters] WHERE [Incident] = """ & strln(RSACalc_num) & """"
                rst_location_probaux.Open(rstSQL, con, ADODB.CursorTypeEnum.adOpenUnspecified, ADODB.LockTypeEnum.adLockUnspecified)
                rst_location_probaux.MoveFirst()
                Ax = rst_location_probaux.Fields("x_a_Raw").Value
                Bx = rst_location_probaux.Fields("x_b_Raw").Value
                Ay = rst_location_probaux.Fields("y_a_Raw").Value
                By = rst_location_probaux.Fields("y_b_Raw").Value
                rst_location_probaux.Close()


                wb = app.Workbooks.Open(strdwg(RSACalc_num))

                ws = wb.Worksheets(1)

                ' A DX3 cell holding "yes" selects Case True, where "e" cells get an
                ' aircraft-dependent weight. Any other value, including a blank cell, selects Case
                ' False, where "e" cells count like "n".
                If ws.Range("DX3").Value() = "yes" Then
                    bolExcel = True
                Else
                    bolExcel = False  'quiere decir que el coordinador no lo ha revisado
                End If
                Select Case bolExcel  'verifica si los datos en el dibujo han sido revisado por el coordinador de ingenaria y los acepto
                    Case False
                        ' dx_m is the cell size read from E5 and multiplied by 3.28083. It serves
                        ' both as the length each coded cell adds and as the width of a column
                        ' strip in the distance term.
                        dx_m = ws.Range("E5", System.Reflection.Missing.Value).Value() * 3.28083
                        pys = 1
                        auxord = ws.Range("EB3", System.Reflection.Missing.Value).Value()
                        auxobsnd = ws.Range("EB4", System.Reflection.Missing.Value).Value()
                        auxelement = ws.Range("EB6", System.Reflection.Missing.Value).Value()
                        ' Worked example: EB3 = 64 and EB4 = 100 give inc_dx = 37 columns. EB6 =
                        ' 30 gives cont4 = 20 rows, namely sheet rows 11 to 30.
                        inc_dx = auxobsnd - auxord + 1
                        cont4 = auxelement - 11 + 1
                        ' ReDim discards the previous incident's values. Its bounds run from 0 to
                        ' inc_dx, so the 1-based column index below always fits.
                        ReDim elementosrwy(inc_dx, 4)
                        ' A10 is the anchor for every cell read. Row offsets 1 to cont4 reach rows
                        ' 11 to EB6, and the column offset auxord + dx_pls - 2 reaches columns
                        ' auxord to EB4.
                        Dim CS As Microsoft.Office.Interop.Excel.Range = ws.Range("A10", System.Reflection.Missing.Value)

                        For dx_pls = 1 To inc_dx
                            Ang_NOD_Seg1 = 0
                            Ang_NOD_seg2 = 0
                            Ang_NOD_seg3 = 0
                            ' Le is the column's distance from column nodini in dx_m units. For
                            ' example, auxord 70, dx_pls 1 and nodini 63 give Le = 7 * dx_m, while
                            ' a column before 63 gives a negative Le.
                            Le = (auxord + dx_pls - 1 - nodini) * dx_m
                            For dx_pos = 1 To cont4
                                ' An empty cell yields Nothing, which matches no code and adds no
                                ' length. A numeric 3 is read as the text "3" and so matches
                                ' CStr(3).
                                Dim dy As String = CS.Offset((1 + dx_pos - 1), (auxord + dx_pls - 2)).Value()
                                ' Every recognised code adds one dx_m to the first sum. "p" cells
                                ' add dx_m times arc_rfe to the second and third sums, while "n"
                                ' and 3 add dx_m, with the third sum also multiplied by fact.
                                If dy = "p" Then
                                    Ang_NOD_Seg1 = Ang_NOD_Seg1 + dx_m
                                    Ang_NOD_seg2 = Ang_NOD_seg2 + dx_m * arc_rfe
                                    Ang_NOD_seg3 = Ang_NOD_seg3 + dx_m * arc_rfe
                                ElseIf dy = "n" Then
                                    Ang_NOD_Seg1 = Ang_NOD_Seg1 + dx_m
                                    Ang_NOD_seg2 = Ang_NOD_seg2 + dx_m * 1
                                    Ang_NOD_seg3 = Ang_NOD_seg3 + dx_m * 1 * fact
                                ElseIf dy = "e" Then
                                    Ang_NOD_Seg1 = Ang_NOD_Seg1 + dx_m
                                    Ang_NOD_seg2 = Ang_NOD_seg2 + dx_m * pys
                                    Ang_NOD_seg3 = Ang_NOD_seg3 + dx_m * pys
                                ElseIf dy = CStr(3) Then
                                    Ang_NOD_Seg1 = Ang_NOD_Seg1 + dx_m
                                    Ang_NOD_seg2 = Ang_NOD_seg2 + dx_m * 1
                                    Ang_NOD_seg3 = Ang_NOD_seg3 + dx_m * 1 * fact
                                End If
                            Next

                            elementosrwy(dx_pls, 1) = Ang_NOD_Seg1
                            elementosrwy(dx_pls, 2) = Ang_NOD_seg2
                            elementosrwy(dx_pls, 3) = Ang_NOD_seg3
                            elementosrwy(dx_pls, 4) = Le

                            ' LDUS uses the first sum plus one extra cell, without PF or
                            ' Thres_Profile. LDOR and TOOR use the second sum scaled by PF *
                            ' Thres_Profile.
                            If RSACalc_num = 3 Then
                                ' Because ^ binds tighter than *, each term is Exp(Ay * d ^ By).
                                ' The result is the absolute difference of that curve at d = |Le|
                                ' and d = |Le + dx_m|, which is the share belonging to this column
                                ' strip.
                                aux_y_2 = Math.Abs(Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4))) ^ By) - Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4) + dx_m)) ^ By))
                                Pf_Growth = (1 - (Math.Exp(Ax * ((elementosrwy(dx_pls, 1) + dx_m) ^ Bx))))
                                ' Each column adds half of Pf_Growth times its strip share. The
                                ' total is used below as RSA_Prob = 1 - area.
                                area_elem(RSACalc_num) = area_elem(RSACalc_num) + ((Pf_Growth * aux_y_2) / 2)
                            Else
                                aux_y_2 = Math.Abs(Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4))) ^ By) - Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4) + dx_m)) ^ By))
                                Pf_Growth = (1 - (Math.Exp(Ax * ((elementosrwy(dx_pls, 2) * PF * Thres_Profile) ^ Bx))))
                                area_elem(RSACalc_num) = area_elem(RSACalc_num) + ((Pf_Growth * aux_y_2) / 2)
                            End If

                        Next

                        CS = Nothing
                        ' The workbook is closed before the database writes, but Excel itself
                        ' keeps running for the next incident.
                        wb.Close()

                        ' Each case differs only in the NOD bound, the runway id and which
                        ' probability column it copies into the output.
                        Select Case RSACalc_num

                            Case 1  'LDOR1
                                strbound = "A"
                                strdef1 = strdef11
                                ' This selects NOD records of bound "A" on the overrun runway id.
                                ' Each matching record produces exactly one output row that uses
                                ' the same area.
                                rstSQL = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = """ & strbound & """ AND [NOD_Final].RUNWAY_ID = ?"
                                rst_NOD_probaux.Open(NewSqlCommand(conproject, rstSQL, strdef1))
                                If Not (rst_NOD_probaux.EOF) Then
                                    rst_NOD_probaux.MoveFirst()
                                    Do While rst_NOD_probaux.EOF = False
                                        rst_RSA_Prob.AddNew()
                                        rst_RSA_Prob.Fields("NOD_ID").Value = rst_NOD_probaux.Fields("NOD_ID").Value
                                        rst_RSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        rst_RSA_Prob.Fields("P_LDOR").Value = rst_NOD_probaux.Fields("P_LDOR").Value
                                        ' Worked example: an area of 0.2 gives RSA_Prob = 0.8. A
                                        ' P_LDOR of 0.001 then gives Total_Prob = 0.001 * 0.8 =
                                        ' 0.0008.
                                        rst_RSA_Prob.Fields("RSA_Prob").Value = 1 - area_elem(RSACalc_num)
                                        rst_RSA_Prob.Fields("Total_Prob").Value = rst_NOD_probaux.Fields("P_LDOR").Value * (1 - area_elem(RSACalc_num))
                                        rst_RSA_Prob.Update()
                                        rst_NOD_probaux.MoveNext()
                                    Loop
                                End If
                                rst_NOD_probaux.Close()

                            Case 2 'TOOR1
                                ' TOOR reads departures (bound "D") on the same overrun runway id
                                ' and fills P_TOOR.
                                strbound = "D"
                                strdef1 = strdef11
                                rstSQL = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = """ & strbound & """ AND [NOD_Final].RUNWAY_ID = ?"
                                rst_NOD_probaux.Open(NewSqlCommand(conproject, rstSQL, strdef1))
                                If Not (rst_NOD_probaux.EOF) Then
                                    rst_NOD_probaux.MoveFirst()
                                    Do While rst_NOD_probaux.EOF = False
                                        rst_RSA_Prob.AddNew()
                                        rst_RSA_Prob.Fields("NOD_ID").Value = rst_NOD_probaux.Fields("NOD_ID").Value
                                        rst_RSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        rst_RSA_Prob.Fields("P_TOOR").Value = rst_NOD_probaux.Fields("P_TOOR").Value
                                        rst_RSA_Prob.Fields("RSA_Prob").Value = 1 - area_elem(RSACalc_num)
                                        rst_RSA_Prob.Fields("Total_Prob").Value = rst_NOD_probaux.Fields("P_TOOR").Value * (1 - area_elem(RSACalc_num))
                                        rst_RSA_Prob.Update()
                                        rst_NOD_probaux.MoveNext()
                                    Loop
                                End If
                                rst_NOD_probaux.Close()

                            Case 3 ' LDUS
                                ' LDUS reads bound "A" on the undershoot runway id strdef22 and
                                ' fills P_LDUS.
                                strbound = "A"
                                strdef1 = strdef22
                                rstSQL = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = """ & strbound & """ AND [NOD_Final].RUNWAY_ID = ?"
                                rst_NOD_probaux.Open(NewSqlCommand(conproject, rstSQL, strdef1))
                                If Not (rst_NOD_probaux.EOF) Then
                                    rst_NOD_probaux.MoveFirst()
                                    Do While rst_NOD_probaux.EOF = False
                                        rst_RSA_Prob.AddNew()
                                        rst_RSA_Prob.Fields("NOD_ID").Value = rst_NOD_probaux.Fields("NOD_ID").Value
                                        rst_RSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        rst_RSA_Prob.Fields("P_LDUS").Value = rst_NOD_probaux.Fields("P_LDUS").Value
                                        rst_RSA_Prob.Fields("RSA_Prob").Value = 1 - area_elem(RSACalc_num)
                                        rst_RSA_Prob.Fields("Total_Prob").Value = rst_NOD_probaux.Fields("P_LDUS").Value * (1 - area_elem(RSACalc_num))
                                        rst_RSA_Prob.Update()
                                        rst_NOD_probaux.MoveNext()
                                    Loop
                                End If
                                rst_NOD_probaux.Close()

                        End Select

                    Case True
                        wb = app.Workbooks.Open(strdwg(RSACalc_num))
                        ws = wb.Worksheets(1)
                        ' The reviewed branch reads the same sheet cells as Case False. The
                        ' difference lies only in how "e" cells are weighted.
                        dx_m = ws.Range("E5", System.Reflection.Missing.Value).Value() * 3.28083
                        pys = 1
                        auxord = ws.Range("EB3", System.Reflection.Missing.Value).Value()
                        auxobsnd = ws.Range("EB4", System.Reflection.Missing.Value).Value()
                        auxelement = ws.Range("EB6", System.Reflection.Missing.Value).Value()
                        inc_dx = auxobsnd - auxord + 1
                        cont4 = auxelement - 11 + 1
                        ReDim elementosrwy(inc_dx, 4)
                        ' Resizing auxlen also zeroes it. This is required because "e" cells add
                        ' to it per column, and values from the previous incident would otherwise
                        ' carry over.
                        ReDim auxlen(inc_dx)
                        Dim CS As Microsoft.Office.Interop.Excel.Range = ws.Range("A10", System.Reflection.Missing.Value)

                        ' sum1 collects the total "e" length across the whole drawing. It is
                        ' turned into a per-column average after the scan.
                        sum1 = 0
                        For dx_pls = 1 To inc_dx
                            Ang_NOD_Seg1 = 0
                            Ang_NOD_seg2 = 0
                            Ang_NOD_seg3 = 0
                            Le = (auxord + dx_pls - 1 - nodini) * dx_m
                            For dx_pos = 1 To cont4
                                Dim dy As String = CS.Offset((1 + dx_pos - 1), (auxord + dx_pls - 2)).Value()
                                If dy = "p" Then
                                    Ang_NOD_Seg1 = Ang_NOD_Seg1 + dx_m
                                    Ang_NOD_seg2 = Ang_NOD_seg2 + dx_m * arc_rfe
                                    Ang_NOD_seg3 = Ang_NOD_seg3 + dx_m * arc_rfe
                                ElseIf dy = "n" Then
                                    Ang_NOD_Seg1 = Ang_NOD_Seg1 + dx_m
                                    Ang_NOD_seg2 = Ang_NOD_seg2 + dx_m * 1
                                    Ang_NOD_seg3 = Ang_NOD_seg3 + dx_m * 1 * fact
                                ElseIf dy = "e" Then
                                    ' Here "e" cells are left out of the second and third sums.
                                    ' Their length goes into auxlen and sum1 instead, so that it
                                    ' can be added back later scaled by an aircraft-dependent pys.
                                    Ang_NOD_Seg1 = Ang_NOD_Seg1 + dx_m
                                    Ang_NOD_seg2 = Ang_NOD_seg2
                                    Ang_NOD_seg3 = Ang_NOD_seg3
                                    auxlen(dx_pls) = auxlen(dx_pls) + dx_m
                                    sum1 = sum1 + dx_m
                                ElseIf dy = CStr(3) Then
                                    Ang_NOD_Seg1 = Ang_NOD_Seg1 + dx_m
                                    Ang_NOD_seg2 = Ang_NOD_seg2 + dx_m * 1
                                    Ang_NOD_seg3 = Ang_NOD_seg3 + dx_m * 1 * fact
                                End If
                            Next

                            elementosrwy(dx_pls, 1) = Ang_NOD_Seg1
                            elementosrwy(dx_pls, 2) = Ang_NOD_seg2
                            elementosrwy(dx_pls, 3) = Ang_NOD_seg3
                            elementosrwy(dx_pls, 4) = Le

                            ' Only LDUS gets its area in this scan, because LDOR and TOOR need
                            ' each record's aircraft and are summed per record below.
                            If RSACalc_num = 3 Then
                                aux_y_2 = Math.Abs(Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4))) ^ By) - Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4) + dx_m)) ^ By))
                                Pf_Growth = (1 - (Math.Exp(Ax * ((elementosrwy(dx_pls, 1) + dx_m) ^ Bx))))
                                area_elem(RSACalc_num) = area_elem(RSACalc_num) + ((Pf_Growth * aux_y_2) / 2)
                            End If

                        Next

                        ' Worked example: with dx_m = 10, four "e" cells spread over 40 columns
                        ' give 40 / 40 = 1. A drawing with no "e" cells leaves sum1 at 0.
                        sum1 = sum1 / inc_dx
                        CS = Nothing
                        wb.Close()

                        Select Case RSACalc_num

                            Case 1 'LDOR1
                                strbound = "A"
                                strdef1 = strdef11
                                ' AIRCRAFT_TYPE is also selected here, because each record's MTOW
                                ' lookup needs it.
                                rstSQL = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = """ & strbound & """ AND [NOD_Final].RUNWAY_ID = ?"
                                rst_NOD_probaux.Open(NewSqlCommand(conproject, rstSQL, strdef1))
                                If Not (rst_NOD_probaux.EOF) Then
                                    rst_NOD_probaux.MoveFirst()
                                    Do While rst_NOD_probaux.EOF = False
                                        If RSACalc_num <> 3 Then
                                            ' The ICAO code is tried first, then IATA. If neither
                                            ' matches, this record is skipped and gets no row;
                                            ' later records of the operation are still
                                            ' processed.
                                            rstSQL = "SELECT [MTOW] FROM [Aircraft] WHERE [ICAO_Code] = ?"
                                            rstAircraft.Open(NewSqlCommand(con, rstSQL, rst_NOD_probaux.Fields("AIRCRAFT_TYPE").Value))
                                            If rstAircraft.EOF Then
                                                rstAircraft.Close()
                                                rstSQL = "SELECT [MTOW] FROM [Aircraft] WHERE [IATA_Code] = ?"
                                                rstAircraft.Open(NewSqlCommand(con, rstSQL, rst_NOD_probaux.Fields("AIRCRAFT_TYPE").Value))
                                                If rstAircraft.EOF Then
                                                    rstAircraft.Close()
                                                    rst_NOD_probaux.MoveNext()
                                                    Continue Do
                                                End If
                                            End If
                                            ' When sum1 is 0, pys is set to 1, which also avoids
                                            ' taking the log of 0. Otherwise pys is derived from
                                            ' log10 of the aircraft's MTOW and log10 of sum1, with
                                            ' the bracket squared and divided by 2 * sum1.
                                            If sum1 = 0 Then
                                                pys = 1
                                            Else
                                                pys = 0.46382189239332094 * (1 / (2 * sum1)) * (3.0057 - 6.8326 * Math.Log(CDbl(rstAircraft.Fields("MTOW").Value)) / Math.Log(10) + 31.1482 * Math.Log(sum1) / Math.Log(10)) ^ 2
                                            End If
                                            rstAircraft.Close()
                                            ' The area is reset before each record, so every row
                                            ' reflects only that record's aircraft-specific pys.
                                            area_elem(RSACalc_num) = 0
                                            For dx_pls = 1 To inc_dx
                                                aux_y_2 = Math.Abs(Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4))) ^ By) - Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4) + dx_m)) ^ By))
                                                ' Each column's length is its second sum plus its
                                                ' "e" length times pys, and that total is then
                                                ' scaled by PF * Thres_Profile before the Pf_Growth
                                                ' curve.
                                                Pf_Growth = (1 - (Math.Exp(Ax * (((elementosrwy(dx_pls, 2) + auxlen(dx_pls) * pys) * PF * Thres_Profile) ^ Bx))))
                                                area_elem(RSACalc_num) = area_elem(RSACalc_num) + ((Pf_Growth * aux_y_2) / 2)
                                            Next
                                        End If
                                        ' Execution only reaches this point when the aircraft was
                                        ' found. The Continue Do above skips both the row and the
                                        ' MoveNext here, because the skip path already advanced
                                        ' the recordset.
                                        rst_RSA_Prob.AddNew()
                                        rst_RSA_Prob.Fields("NOD_ID").Value = rst_NOD_probaux.Fields("NOD_ID").Value
                                        rst_RSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        rst_RSA_Prob.Fields("P_LDOR").Value = rst_NOD_probaux.Fields("P_LDOR").Value
                                        rst_RSA_Prob.Fields("RSA_Prob").Value = 1 - area_elem(RSACalc_num)
                                        rst_RSA_Prob.Fields("Total_Prob").Value = rst_NOD_probaux.Fields("P_LDOR").Value * (1 - area_elem(RSACalc_num))
                                        rst_RSA_Prob.Update()
                                        rst_NOD_probaux.MoveNext()
                                    Loop
                                End If
                                rst_NOD_probaux.Close()

                            Case 2 'TOOR1
                                strbound = "D"
                                strdef1 = strdef11
                                rstSQL = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = """ & strbound & """ AND [NOD_Final].RUNWAY_ID = ?"
                                rst_NOD_probaux.Open(NewSqlCommand(conproject, rstSQL, strdef1))
                                If Not (rst_NOD_probaux.EOF) Then
                                    rst_NOD_probaux.MoveFirst()
                                    Do While rst_NOD_probaux.EOF = False
                                        If RSACalc_num <> 3 Then
                                            ' The same ICAO-then-IATA lookup as in the LDOR case
                                            ' applies here. A record whose type matches neither
                                            ' code gets no TOOR row.
                                            rstSQL = "SELECT [MTOW] FROM [Aircraft] WHERE [ICAO_Code] = ?"
                                            rstAircraft.Open(NewSqlCommand(con, rstSQL, rst_NOD_probaux.Fields("AIRCRAFT_TYPE").Value))
                                            If rstAircraft.EOF Then
                                                rstAircraft.Close()
                                                rstSQL = "SELECT [MTOW] FROM [Aircraft] WHERE [IATA_Code] = ?"
                                                rstAircraft.Open(NewSqlCommand(con, rstSQL, rst_NOD_probaux.Fields("AIRCRAFT_TYPE").Value))
                                                If rstAircraft.EOF Then
                                                    rstAircraft.Close()
                                                    rst_NOD_probaux.MoveNext()
                                                    Continue Do
                                                End If
                                            End If
                                            If sum1 = 0 Then
                                                pys = 1
                                            Else
                                                pys = 0.46382189239332094 * (1 / (2 * sum1)) * (3.0057 - 6.8326 * Math.Log(CDbl(rstAircraft.Fields("MTOW").Value)) / Math.Log(10) + 31.1482 * Math.Log(sum1) / Math.Log(10)) ^ 2
                                            End If
                                            rstAircraft.Close()
                                            area_elem(RSACalc_num) = 0
                                            For dx_pls = 1 To inc_dx
                                                aux_y_2 = Math.Abs(Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4))) ^ By) - Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4) + dx_m)) ^ By))
                                                Pf_Growth = (1 - (Math.Exp(Ax * (((elementosrwy(dx_pls, 2) + auxlen(dx_pls) * pys) * PF * Thres_Profile) ^ Bx))))
                                                area_elem(RSACalc_num) = area_elem(RSACalc_num) + ((Pf_Growth * aux_y_2) / 2)
                                            Next
                                        End If
                                        rst_RSA_Prob.AddNew()
                                        rst_RSA_Prob.Fields("NOD_ID").Value = rst_NOD_probaux.Fields("NOD_ID").Value
                                        rst_RSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        rst_RSA_Prob.Fields("P_TOOR").Value = rst_NOD_probaux.Fields("P_TOOR").Value
                                        rst_RSA_Prob.Fields("RSA_Prob").Value = 1 - area_elem(RSACalc_num)
                                        rst_RSA_Prob.Fields("Total_Prob").Value = rst_NOD_probaux.Fields("P_TOOR").Value * (1 - area_elem(RSACalc_num))
                                        rst_RSA_Prob.Update()
                                        rst_NOD_probaux.MoveNext()
                                    Loop
                                End If
                                rst_NOD_probaux.Close()

                            Case 3 'LDUS
                                strbound = "A"
                                strdef1 = strdef22
                                rstSQL = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = """ & strbound & """ AND [NOD_Final].RUNWAY_ID = ?"
                                rst_NOD_probaux.Open(NewSqlCommand(conproject, rstSQL, strdef1))
                                If Not (rst_NOD_probaux.EOF) Then
                                    rst_NOD_probaux.MoveFirst()
                                    Do While rst_NOD_probaux.EOF = False
                                        ' In this case the condition is always false, so no
                                        ' aircraft lookup or skipping happens. Every LDUS record
                                        ' gets a row that uses the area already summed in the
                                        ' column scan.
                                        If RSACalc_num <> 3 Then
                                            rstSQL = "SELECT [MTOW] FROM [Aircraft] WHERE [ICAO_Code] = ?"
                                            rstAircraft.Open(NewSqlCommand(con, rstSQL, rst_NOD_probaux.Fields("AIRCRAFT_TYPE").Value))
                                            If rstAircraft.EOF Then
                                                rstAircraft.Close()
                                                rstSQL = "SELECT [MTOW] FROM [Aircraft] WHERE [IATA_Code] = ?"
                                                rstAircraft.Open(NewSqlCommand(con, rstSQL, rst_NOD_probaux.Fields("AIRCRAFT_TYPE").Value))
                                                If rstAircraft.EOF Then
                                                    rstAircraft.Close()
                                                    rst_NOD_probaux.MoveNext()
                                                    Continue Do
                                                End If
                                            End If
                                            If sum1 = 0 Then
                                                pys = 1
                                            Else
                                                pys = 0.46382189239332094 * (1 / (2 * sum1)) * (3.0057 - 6.8326 * Math.Log(CDbl(rstAircraft.Fields("MTOW").Value)) / Math.Log(10) + 31.1482 * Math.Log(sum1) / Math.Log(10)) ^ 2
                                            End If
                                            rstAircraft.Close()
                                            area_elem(RSACalc_num) = 0
                                            For dx_pls = 1 To inc_dx
                                                aux_y_2 = Math.Abs(Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4))) ^ By) - Math.Exp(Ay * (Math.Abs(elementosrwy(dx_pls, 4) + dx_m)) ^ By))
                                                Pf_Growth = (1 - (Math.Exp(Ax * (((elementosrwy(dx_pls, 1) + auxlen(dx_pls) * pys) * PF * Thres_Profile) ^ Bx))))
                                                area_elem(RSACalc_num) = area_elem(RSACalc_num) + ((Pf_Growth * aux_y_2) / 2)
                                            Next
                                        End If
                                        rst_RSA_Prob.AddNew()
                                        rst_RSA_Prob.Fields("NOD_ID").Value = rst_NOD_probaux.Fields("NOD_ID").Value
                                        rst_RSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        rst_RSA_Prob.Fields("P_LDUS").Value = rst_NOD_probaux.Fields("P_LDUS").Value
                                        rst_RSA_Prob.Fields("RSA_Prob").Value = 1 - area_elem(RSACalc_num)
                                        rst_RSA_Prob.Fields("Total_Prob").Value = rst_NOD_probaux.Fields("P_LDUS").Value * (1 - area_elem(RSACalc_num))
                                        rst_RSA_Prob.Update()
                                        rst_NOD_probaux.MoveNext()
                                    Loop
                                End If
                                rst_NOD_probaux.Close()

                        End Select
                End Select

                ' area_elem is declared outside the runway loop, so it is reset here so that the
                ' next RSA starts each incident from zero.
                area_elem(RSACalc_num) = 0
                iter = iter + 1
                W.ProgressBar1.Value = iter
            Next

            ' The bar is cleared and hidden between RSAs. The form is shown again with the next
            ' RSA's name when the next row is processed.
            W.ProgressBar1.Value = 0
            W.Visible = False
            rst_RSA_Prob.Close()

            ' The loop moves to the next runway row. The same result tables are reused for it.
            rst_RWY_Characteristics.MoveNext()

        Loop

        rstac = CreateObject("ADODB.Recordset")
        ' The flag selection comes from gbolAllRSATotProb and gstrRSACalcTotProb.
        If (gbolAllRSATotProb) Then
            rstSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
            ' A dynamic cursor with optimistic lock lets the flag be updated in place.
            rstac.Open(rstSQL, con, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            rstSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = ?"
            rstac.Open(NewSqlCommand(con, rstSQL, gstrRSACalcTotProb), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If

        ' When the loop began, this filter matched at least one row, since an empty selection had
        ' already jumped to NoCalculation.
        rstac.MoveFirst()

        Do While rstac.EOF = False

            ' The flag is set only after every selected RSA has finished. Any early exit through
            ' NoCalculation leaves all flags unchanged.
            rstac.Fields("CTRL_TotProb").Value = True
            rstac.Update()

            rstac.MoveNext()
        Loop
        rstac.Close()

' This label is reached both at the normal end and from each GoTo. The recordsets are closed
' before each jump, so only Excel and the two connections remain to release.
NoCalculation:
        app.Quit()
        conproject.Close()
        con.Close()
    End Sub

    ''' <summary>
    ''' NewSqlCommand builds an ADO command on conn whose "?" markers are filled by values in the
    ''' order given. Every call in this module passes exactly one value.
    ''' </summary>
    Private Function NewSqlCommand(conn As ADODB.Connection, sql As String, ParamArray values() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sql
        For Each value As Object In values
            Dim text As String = ""
            ' Nothing and DBNull both become empty text, so a missing aircraft type or runway id
            ' is sent as an empty string rather than as null.
            If value IsNot Nothing AndAlso Not IsDBNull(value) Then text = CStr(value)
            ' Each value becomes a Unicode text input parameter. The size is the text length, but
            ' never less than 1, so an empty string is still given a size of 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, text.Length), text))
        Next
        Return cmd
    End Function
End Module
