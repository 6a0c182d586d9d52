' Computes, for each selected runway safety area, how likely an overrun, undershoot or veer-off is
' to stay inside it, and appends the figures per NOD to RSA_Probabilities in the project database.
' TotProbNew reads the RSA list from RWY_Characteristics in the main database and opens each
' drawing workbook in one hidden Excel instance. It walks the workbook's grid of cell codes so
' that each pass of the row loop reads one sheet column, building per-column effective lengths and
' along-runway distances. Exponential location curves, with parameters from
' Location_Probability_Model_Parameters, turn those into a summed value per incident type, which
' is then combined with each NOD's own probability. Veer-offs skip the drawing and use only the
' two side widths. One recordset on RSA_Probabilities stays open across all five incident types of
' an RSA and is closed before the next RSA is read.
Imports Microsoft.Office.Interop

Partial Module General
    ''' <summary>
    ''' For each selected RSA, the overrun and undershoot drawings are opened in a hidden Excel
    ''' instance. The location model is integrated across the drawn grid, and one
    ''' RSA_Probabilities row is appended per NOD and incident type. Veer-offs use the side
    ''' widths instead of a drawing. Afterwards CTRL_TotProb is set on the runways selected.
    ''' </summary>
    Public Sub TotProbNew()

        Dim strBound As String
        Dim strline As String
        Dim strRWY As String
        Dim ADODBrstTotProb As ADODB.Recordset
        ' Indexed 1 to 3 by incident type: the full paths of the workbooks read for LDOR, TOOR and
        ' LDUS.
        Dim strIncident(3) As String
        ' Incident codes indexed 1 to 5. The same index is integertypeissue, so the order here
        ' fixes which code the parameter query, the NOD columns and the progress texts use.
        Dim strOverrunsFile(5) As String
        ' For each drawing column from 1 to step_row, slot 1 holds the plain length of coded cells
        ' and slot 2 the length weighted by surface factors. Slot 3 holds the weighted length with
        ' beta, and slot 4 the along-runway distance of the column. Each drawing's ReDim replaces
        ' the declared size.
        Dim Disp_Dist(120, 4) As Double
        Dim adoConnection As ADODB.Connection
        Dim adoConnection2 As ADODB.Connection
        Dim adoRsRWYWidth As ADODB.Recordset
        Dim adoRsRSA_Prob As ADODB.Recordset
        Dim adoRsMTOW As ADODB.Recordset
        Dim adorsNOD As ADODB.Recordset
        Dim adorsRSA As ADODB.Recordset
        Dim ExcelRSA As Excel.Application
        Dim objWBTotProb As Excel.Workbook
        Dim objWSTotProb As Excel.Worksheet
        Dim integertypeissue As Integer
        Dim M1, M2, B1, B2, B3, A3 As Double
        Dim tmp_C_Far As Single
        Dim LDIST_Line As Double
        Dim bouIncident As Boolean
        Dim bolBuildingTotProb As Boolean
        Dim objPB As ProgressBar
        Dim pb_value As Integer
        Dim row As Integer
        Dim max_row As Integer
        Dim step_row As Integer
        Dim num_e_rows As Integer
        Dim col As Integer
        Dim max_col As Integer
        Dim step_col As Integer
        Dim max_col_NOD As Integer
        Dim DELTA_NODLDG As Integer
        ' Running sums for incident types 1 to 5. The overrun and undershoot passes add to them
        ' one column at a time, so each slot must start at zero. The reset after each type and the
        ' per-NOD reset keep it that way.
        Dim Dist_Arr() As Double
        ' For each drawing column, the length of its 'e' cells. It is used only in the building
        ' branch, to add those cells back into the weighted length with a per-aircraft weight.
        Dim DIST_LDG() As Double
        Dim Back_Dist As Integer
        Dim Total_Dist As Double
        Dim Total_Prob_far As Double
        Dim C_Scaled_Line As Double
        Dim D_Scaled_Line As Double
        Dim cell_value As String
        Dim strNODTotProb As String
        Dim strNODTotProbUS As String
        ' Location-model parameters, read per incident. X_a_min_alpha and X_b_gama are the
        ' coefficient and power of the curve over effective length, and X_x_max_lambda is its
        ' floor weight in A3. Y_a and Y_b do the same for the curve over distance, with
        ' y_adj_factor as its floor.
        Dim X_a_min_alpha, X_b_gama, X_x_max_lambda, x_max_dist As Double
        Dim Y_a As Double, Y_b As Double, y_max_lambda As Double, y_adj_factor As Double
        Dim beta As Double
        Dim dblElevation, dblTemperature, elev_factor, temp_factor, dblPavedFactor As Double

        ' Sized 5 so that incident types 1 to 5 index the array directly. DIST_LDG starts with 121
        ' entries and is resized for each building drawing.
        ReDim Dist_Arr(5)
        ReDim DIST_LDG(120)

        ' The connection to the main database supplies RWY_Characteristics, the model parameters
        ' and the Aircraft table.
        adoConnection = New ADODB.Connection
        adoConnection.Provider = "Microsoft.Jet.OLEDB.4.0"
        adoConnection.Open(gdbmainname)

        ' The connection to the project database supplies the NOD data and receives the
        ' RSA_Probabilities rows.
        adoConnection2 = New ADODB.Connection
        adoConnection2.Provider = "Microsoft.Jet.OLEDB.4.0"
        adoConnection2.Open(gdbproject)

        ADODBrstTotProb = CreateObject("ADODB.Recordset")
        adorsNOD = CreateObject("ADODB.Recordset")
        adorsRSA = CreateObject("ADODB.Recordset")
        adoRsRSA_Prob = CreateObject("ADODB.Recordset")
        adoRsMTOW = CreateObject("ADODB.Recordset")

        ' One hidden Excel instance serves every workbook of the run. Each workbook is closed
        ' after its grid is read, and the instance is quit at the end and before each early jump
        ' to clean_up.
        ExcelRSA = CreateObject("Excel.Application")
        ExcelRSA.Visible = False

        ' With the all-runways flag, every RSA of the project is processed. Otherwise only the
        ' RWY_ID in gstrRSACalcTotProb is processed, with embedded double quotes doubled so the
        ' value stays a single Jet string literal.
        If gbolAllRSATotProb Then
            strline = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
        Else
            strline = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = " & Chr(34) & Replace(gstrRSACalcTotProb, Chr(34), Chr(34) & Chr(34)) & Chr(34)
        End If

        ' Opened with the default cursor and only read forward here. The CTRL_TotProb flags are
        ' written later through a separate recordset.
        adorsRSA.Open(strline, adoConnection)
        If Not adorsRSA.EOF Then adorsRSA.MoveFirst()

        ' When no RSA matches, the code warns, quits Excel and jumps to clean_up, so no rows are
        ' written and CTRL_TotProb is left as it was.
        If adorsRSA.EOF Then
            MessageBox.Show("Selected RSA has not been defined.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ExcelRSA.Quit()
            adorsRSA.Close()
            GoTo clean_up
        End If

        ' A single progress window is reused for every RSA and incident type, and its maximum and
        ' text are reset at each stage.
        objPB = New ProgressBar
        objPB.Width = 500
        objPB.ProgressBar1.Left = 115

        Do Until adorsRSA.EOF
            ' The global is overwritten with each RSA's own RWY_ID, so after the loop it holds
            ' the last RSA processed, not the original selection; Run Analysis takes the runway
            ' shown in its list again before a run on one runway.
            gstrRSACalcTotProb = adorsRSA.Fields("RWY_ID").Value

            ' A missing overrun drawing ends the whole run, not only this RSA. Rows already
            ' appended for earlier RSAs stay in RSA_Probabilities, and the CTRL_TotProb update is
            ' skipped.
            If adorsRSA.Fields("RSA_file_overrun").Value = Nothing Then
                MessageBox.Show("Geometric drawing of RSA " & gstrRSACalcTotProb & " for overruns was not found. Please verify if a drawing excel file has been created for it.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ExcelRSA.Quit()
                adorsRSA.Close()
                objPB.Visible = False
                GoTo clean_up
            End If
            ' LDOR and TOOR both read the overrun drawing. Only their model parameters and the
            ' bound of their NODs differ.
            strIncident(1) = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" _
                    & adorsRSA.Fields("RSA_file_overrun").Value
            strIncident(2) = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" _
                    & adorsRSA.Fields("RSA_file_overrun").Value

            ' This check follows the overrun check, so an RSA missing both drawings reports only
            ' the overrun one.
            If adorsRSA.Fields("RSA_file_undershoot").Value = Nothing Then
                MessageBox.Show("Geometric drawing of RSA " & gstrRSACalcTotProb & " for undershoots was not found. Please verify if a drawing excel file has been created for it.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ExcelRSA.Quit()
                adorsRSA.Close()
                objPB.Visible = False
                GoTo clean_up
            End If

            ' Index 3, LDUS, reads the undershoot drawing.
            strIncident(3) = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & adorsRSA.Fields("RSA_file_undershoot").Value
            ' Codes 1 to 3 use the drawings above, and codes 4 and 5 use the side widths. Each
            ' code is the Incident key in the parameter query.
            strOverrunsFile(1) = "LDOR"
            strOverrunsFile(2) = "TOOR"
            strOverrunsFile(3) = "LDUS"
            strOverrunsFile(4) = "LDVO"
            strOverrunsFile(5) = "TOVO"

            ' RWYtoRSA with "OR" gives the RUNWAY_ID that filters the LDOR and TOOR NODs.
            strNODTotProb = RWYtoRSA(gstrRSACalcTotProb, "OR")
            ' RWYtoRSA with "US" gives the RUNWAY_ID that filters the LDUS NODs. The veer-off
            ' queries filter on the RSA's own RWY_ID instead.
            strNODTotProbUS = RWYtoRSA(gstrRSACalcTotProb, "US")

            'Construct Total Probability input table for NODs
            adoRsRSA_Prob.Open("[RSA_Probabilities]", adoConnection2, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

            ' Fixed site values. With elevation 0 and temperature 15, both correction factors
            ' below come to 1, so the weighted lengths pass through unchanged.
            dblElevation = 0
            dblTemperature = 15
            beta = 1
            ' Shrinks as elevation rises. At 0 it is 1 / (0.07 * 0 / 1000 + 1) = 1.
            elev_factor = 1 / (0.07 * dblElevation / 1000 + 1)
            ' Compares the temperature with a reference that falls with elevation (in thousands of
            ' feet after the 3.28083 conversion). At elevation 0 the reference is 15, so the
            ' factor is 1 / (0.01 * (15 - 15) + 1) = 1.
            temp_factor = 1 / (0.01 * (dblTemperature - (15 - 1.981 * (dblElevation * 3.28083 / 1000))) + 1)
            ' Weight for 'p' cells in M2 and B3. 'n' and '3' cells count at weight 1.
            dblPavedFactor = 1.1363636363636365
            ' Sheet column 63 is where distance is zero. Total_Dist is (sheet column - 63) *
            ' LDIST_Line, so earlier columns get negative distances.
            DELTA_NODLDG = 63
            max_col_NOD = 10

            'starting loop to calculate LDOR, TOOR and LDUS for this RSA
            For integertypeissue = 1 To 3
                ' The Incident code selects one parameter row. Such a row must exist, because
                ' MoveFirst and the field reads follow without an EOF test.
                strline = "SELECT * FROM [Location_Probability_Model_Parameters] WHERE [Incident] = " & Chr(34) & _
                    strOverrunsFile(integertypeissue) & Chr(34)
                ADODBrstTotProb.Open(strline, adoConnection)
                ADODBrstTotProb.MoveFirst()
                X_a_min_alpha = ADODBrstTotProb.Fields("x_a_Raw").Value
                X_b_gama = ADODBrstTotProb.Fields("x_b_Raw").Value
                Y_a = ADODBrstTotProb.Fields("y_a_Raw").Value
                Y_b = ADODBrstTotProb.Fields("y_b_Raw").Value
                X_x_max_lambda = ADODBrstTotProb.Fields("x_adj_factor").Value
                x_max_dist = ADODBrstTotProb.Fields("x_max_dist").Value
                y_adj_factor = ADODBrstTotProb.Fields("y_adj_factor").Value
                y_max_lambda = ADODBrstTotProb.Fields("y_max_dist").Value
                ADODBrstTotProb.Close()
                ' Sheet 1 holds the grid below A15 and the settings cells DX2, E4, EB2, EB3 and
                ' EB5.
                objWBTotProb = ExcelRSA.Workbooks.Open(strIncident(integertypeissue))
                objWSTotProb = objWBTotProb.Worksheets(1)
                ' A value of "yes" in DX2 selects the building branch, where 'e' cells are
                ' weighted per aircraft. Any other value, empty included, uses the simple branch,
                ' where 'e' cells count at full weight.
                If objWSTotProb.Range("DX2").Value = "yes" Then
                    bolBuildingTotProb = True
                Else
                    bolBuildingTotProb = False
                End If
                Select Case bolBuildingTotProb
                    Case False
                        ' E4 is the size of one grid cell. It is both the length each coded cell
                        ' contributes and the distance step from one column to the next.
                        LDIST_Line = objWSTotProb.Range("E4").Value
                        Total_Prob_far = 1
                        ' EB2 is the first sheet column read and EB3 the last, both inclusive.
                        Back_Dist = objWSTotProb.Range("EB2").Value
                        max_row = objWSTotProb.Range("EB3").Value
                        max_col = objWSTotProb.Range("EB5").Value
                        ' An inclusive count of columns, so Back_Dist 10 and max_row 130 give 121
                        ' passes.
                        step_row = max_row - Back_Dist + 1
                        ' Lateral cells read per column, starting at sheet row 16. For example,
                        ' EB5 = 20 gives 20 - 11 + 1 = 10 cells, rows 16 to 25.
                        step_col = max_col - 11 + 1
                        ' Resizing discards the previous drawing's values, and the loop rewrites
                        ' every entry from 1 to step_row.
                        ReDim Disp_Dist(step_row, 4)

                        pb_value = 0
                        ' The bar's maximum is the number of columns, and its value grows by one
                        ' per column.
                        objPB.ProgressBar1.Maximum = step_row
                        objPB.ProgressBar1.Step = 5
                        objPB.Text = "Running RSA " & adorsRSA.Fields("RWY_ID").Value & " (" & strOverrunsFile(integertypeissue) & "): Calculating the virtual RSA..."
                        objPB.ProgressBar1.Value = 1
                        objPB.ProgressBar1.Value = 0
                        objPB.Visible = True

                        ' Offset(col, Back_Dist + row - 2) from A15 means row walks sheet columns
                        ' and col walks sheet rows. With Back_Dist 10, row 1 and col 1, the cell
                        ' read is J16.
                        With objWSTotProb.Range("A15")
                            For row = 1 To step_row
                                ' The accumulators restart for each column, so each Disp_Dist row
                                ' holds only that column's cells.
                                M1 = 0
                                M2 = 0
                                B3 = 0
                                ' With Back_Dist 10 and LDIST_Line 3, row 1 gives (10 + 1 - 1 -
                                ' 63) * 3 = -159, and row 54 reaches distance 0.
                                Total_Dist = (Back_Dist + row - 1 - DELTA_NODLDG) * LDIST_Line
                                For col = 1 To step_col
                                    cell_value = .Offset(1 + col - 1, Back_Dist + row - 2).Value
                                    ' Codes other than p, n, e and 3, blanks included, add
                                    ' nothing, which shortens the column's effective length.
                                    Select Case cell_value
                                        Case "p"
                                            M1 = M1 + LDIST_Line
                                            M2 = M2 + LDIST_Line * dblPavedFactor
                                            B3 = B3 + LDIST_Line * dblPavedFactor
                                        Case "n"
                                            M1 = M1 + LDIST_Line
                                            M2 = M2 + LDIST_Line * 1
                                            B3 = B3 + LDIST_Line * 1 * beta
                                        ' Here Total_Prob_far is 1 and beta is 1, so an 'e' cell
                                        ' adds exactly what an 'n' cell adds.
                                        Case "e"
                                            M1 = M1 + LDIST_Line
                                            M2 = M2 + LDIST_Line * Total_Prob_far
                                            B3 = B3 + LDIST_Line * Total_Prob_far
                                        ' A '3' cell is handled exactly like an 'n' cell.
                                        Case "3"
                                            M1 = M1 + LDIST_Line
                                            M2 = M2 + LDIST_Line * 1
                                            B3 = B3 + LDIST_Line * 1 * beta
                                    End Select
                                Next col
                                Disp_Dist(row, 1) = M1
                                Disp_Dist(row, 2) = M2
                                Disp_Dist(row, 3) = B3
                                Disp_Dist(row, 4) = Total_Dist

                                'Calculate scaled or virtual lateral and longitudinal location probabilities 
                                If integertypeissue = 3 Then
                                    ' B2 and B1 blend the distance curve exp(Y_a * |d| ^ Y_b) with
                                    ' the floor y_adj_factor, at the column's start d and at its
                                    ' end d + LDIST_Line. A y_adj_factor of 0 leaves the bare
                                    ' curve, and a y_adj_factor of 1 gives a constant 1.
                                    B2 = (1 - y_adj_factor) * Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4)), Y_b)) + y_adj_factor
                                    B1 = (1 - y_adj_factor) * Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4) + LDIST_Line), Y_b)) + y_adj_factor

                                    ' D_Scaled_Line is the change of blend times curve between the
                                    ' column's two edges. Abs keeps it non-negative whichever edge
                                    ' is larger, on either side of the zero column.
                                    D_Scaled_Line = Math.Abs((B2 * Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4)), Y_b))) - (B1 * Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4) + LDIST_Line), Y_b))))

                                    ' A3 blends the length curve at the site-corrected weighted
                                    ' length M2 with the floor X_x_max_lambda.
                                    A3 = (1 - X_x_max_lambda) * Math.Exp(X_a_min_alpha * Math.Pow(Disp_Dist(row, 2) * elev_factor * temp_factor, X_b_gama)) + X_x_max_lambda
                                    ' For LDUS, C_Scaled_Line evaluates the length curve at the
                                    ' plain length M1 plus one cell, without site factors, and
                                    ' multiplies it by A3. C is 1 minus that product.
                                    C_Scaled_Line = 1 - (Math.Exp(X_a_min_alpha * Math.Pow(Disp_Dist(row, 1) + LDIST_Line, X_b_gama)) * A3)

                                    ' Each column adds half of C times D. After all columns, 1 -
                                    ' Dist_Arr becomes the RSA_Prob of every NOD of this type.
                                    Dist_Arr(integertypeissue) = Dist_Arr(integertypeissue) + ((C_Scaled_Line * D_Scaled_Line) / 2)

                                Else
                                    B2 = (1 - y_adj_factor) * Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4)), Y_b)) + y_adj_factor
                                    B1 = (1 - y_adj_factor) * Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4) + LDIST_Line), Y_b)) + y_adj_factor

                                    D_Scaled_Line = Math.Abs((B2 * Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4)), Y_b))) - (B1 * Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4) + LDIST_Line), Y_b))))

                                    A3 = (1 - X_x_max_lambda) * Math.Exp(X_a_min_alpha * Math.Pow(Disp_Dist(row, 2) * elev_factor * temp_factor, X_b_gama)) + X_x_max_lambda
                                    ' For LDOR and TOOR, A3 and C both use the same site-corrected
                                    ' M2. With E as the length curve at M2, C = 1 - E * ((1 -
                                    ' X_x_max_lambda) * E + X_x_max_lambda).
                                    C_Scaled_Line = 1 - (Math.Exp(X_a_min_alpha * Math.Pow(Disp_Dist(row, 2) * elev_factor * temp_factor, X_b_gama)) * A3)

                                    Dist_Arr(integertypeissue) = Dist_Arr(integertypeissue) + ((C_Scaled_Line * D_Scaled_Line) / 2)

                                End If

                                pb_value = pb_value + 1
                                objPB.ProgressBar1.Value = pb_value
                            Next row
                        End With

                        ' The workbook is closed before any NOD row is written. Every later step
                        ' of this type uses only Disp_Dist and Dist_Arr.
                        objWBTotProb.Close()
                        pb_value = 0

                        objPB.ProgressBar1.Maximum = 1
                        objPB.ProgressBar1.Step = 1
                        objPB.Visible = True
                        objPB.Text = "Running RSA " & adorsRSA.Fields("RWY_ID").Value & " (" & strOverrunsFile(integertypeissue) & "): Calculating total probability..."
                        objPB.ProgressBar1.Value = 1
                        objPB.ProgressBar1.Value = 0

                        ' The simple branch does not depend on the aircraft, so every NOD of a
                        ' type gets the same RSA_Prob.
                        Select Case integertypeissue
                            ' LDOR takes arriving NODs (bound A) of the overrun runway. TOOR takes
                            ' departing NODs (bound D) of the same runway, and LDUS takes arriving
                            ' NODs of the undershoot runway.
                            Case 1
                                strBound = "A"
                                strRWY = strNODTotProb
                                strline = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, " & _
                                "[NOD_Probabilities].P_TOOR FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID " & _
                                "WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                adorsNOD.Open(strline, adoConnection2)
                                ' When no NOD matches this bound and runway, nothing is appended
                                ' for the type.
                                If adorsNOD.EOF = False Then
                                    adorsNOD.MoveFirst()
                                    Do While adorsNOD.EOF = False
                                        ' Each appended row fills only the probability column of
                                        ' its own incident type. This code leaves the other P_
                                        ' columns unset.
                                        adoRsRSA_Prob.AddNew()
                                        adoRsRSA_Prob.Fields("NOD_ID").Value = adorsNOD.Fields("NOD_ID").Value
                                        adoRsRSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        adoRsRSA_Prob.Fields("P_LDOR").Value = adorsNOD.Fields("P_LDOR").Value
                                        adoRsRSA_Prob.Fields("RSA_Prob").Value = 1 - Dist_Arr(integertypeissue)
                                        ' Total_Prob is the NOD probability times RSA_Prob. For
                                        ' example, P_LDOR 0.002 with Dist_Arr 0.3 writes RSA_Prob
                                        ' 0.7 and Total_Prob 0.0014.
                                        adoRsRSA_Prob.Fields("Total_Prob").Value = adorsNOD.Fields("P_LDOR").Value * (1 - Dist_Arr(integertypeissue))
                                        adoRsRSA_Prob.Update()
                                        adorsNOD.MoveNext()
                                    Loop
                                End If
                                adorsNOD.Close()
                            Case 2
                                strBound = "D"
                                strRWY = strNODTotProb
                                strline = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, " & _
                                "[NOD_Probabilities].P_TOOR FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID " & _
                                "WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                adorsNOD.Open(strline, adoConnection2)
                                If adorsNOD.EOF = False Then
                                    adorsNOD.MoveFirst()
                                    Do While adorsNOD.EOF = False
                                        adoRsRSA_Prob.AddNew()
                                        adoRsRSA_Prob.Fields("NOD_ID").Value = adorsNOD.Fields("NOD_ID").Value
                                        adoRsRSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        ' TOOR rows carry P_TOOR in place of P_LDOR, with the same
                                        ' formula.
                                        adoRsRSA_Prob.Fields("P_TOOR").Value = adorsNOD.Fields("P_TOOR").Value
                                        adoRsRSA_Prob.Fields("RSA_Prob").Value = 1 - Dist_Arr(integertypeissue)
                                        adoRsRSA_Prob.Fields("Total_Prob").Value = adorsNOD.Fields("P_TOOR").Value * (1 - Dist_Arr(integertypeissue))
                                        adoRsRSA_Prob.Update()
                                        adorsNOD.MoveNext()
                                    Loop
                                End If
                                adorsNOD.Close()
                            Case 3
                                strBound = "A"
                                ' LDUS filters on the undershoot runway mapping, not on the
                                ' overrun one.
                                strRWY = strNODTotProbUS
                                strline = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, " & _
                                "[NOD_Probabilities].P_TOOR FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID " & _
                                "WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                adorsNOD.Open(strline, adoConnection2)
                                If adorsNOD.EOF = False Then
                                    adorsNOD.MoveFirst()
                                    Do While adorsNOD.EOF = False
                                        adoRsRSA_Prob.AddNew()
                                        adoRsRSA_Prob.Fields("NOD_ID").Value = adorsNOD.Fields("NOD_ID").Value
                                        adoRsRSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        adoRsRSA_Prob.Fields("P_LDUS").Value = adorsNOD.Fields("P_LDUS").Value
                                        adoRsRSA_Prob.Fields("RSA_Prob").Value = 1 - Dist_Arr(integertypeissue)
                                        adoRsRSA_Prob.Fields("Total_Prob").Value = adorsNOD.Fields("P_LDUS").Value * (1 - Dist_Arr(integertypeissue))
                                        adoRsRSA_Prob.Update()
                                        adorsNOD.MoveNext()
                                    Loop
                                End If
                                adorsNOD.Close()
                        End Select

                        pb_value = 1
                        objPB.ProgressBar1.Value = pb_value

                    Case True
                        ' Reads the same settings cells as the simple branch, so grid positions
                        ' and distances line up the same way.
                        objWBTotProb = ExcelRSA.Workbooks.Open(strIncident(integertypeissue))
                        objWSTotProb = objWBTotProb.Worksheets(1)
                        LDIST_Line = objWSTotProb.Range("E4").Value
                        Total_Prob_far = 1
                        Back_Dist = objWSTotProb.Range("EB2").Value
                        max_row = objWSTotProb.Range("EB3").Value
                        max_col = objWSTotProb.Range("EB5").Value
                        step_row = max_row - Back_Dist + 1
                        step_col = max_col - 11 + 1
                        ' Counts the columns that hold at least one 'e' cell, for the average
                        ' taken after the scan.
                        num_e_rows = 0

                        pb_value = 0
                        objPB.ProgressBar1.Maximum = step_row
                        objPB.ProgressBar1.Step = 5
                        objPB.Text = "Running RSA " & adorsRSA.Fields("RWY_ID").Value & " (" & strOverrunsFile(integertypeissue) & "): Calculating the virtual RSA..."
                        objPB.ProgressBar1.Value = 1
                        objPB.ProgressBar1.Value = 0
                        objPB.Visible = True

                        ' Both arrays are resized per drawing. The ReDim of DIST_LDG also zeroes
                        ' it, which matters because its entries are only ever added to.
                        ReDim Disp_Dist(step_row, 4)
                        ReDim DIST_LDG(step_row)

                        With objWSTotProb.Range("A15")
                            ' tmp_C_Far sums every 'e' length over the whole drawing and is
                            ' averaged once the scan ends.
                            tmp_C_Far = 0
                            For row = 1 To step_row
                                ' bouIncident makes each column count once in num_e_rows, however
                                ' many 'e' cells it holds.
                                bouIncident = False
                                M1 = 0
                                M2 = 0
                                B3 = 0
                                Total_Dist = (Back_Dist + row - 1 - DELTA_NODLDG) * LDIST_Line
                                For col = 1 To step_col
                                    cell_value = .Offset(1 + col - 1, Back_Dist + row - 2).Value
                                    Select Case cell_value
                                        Case "p"
                                            M1 = M1 + LDIST_Line
                                            M2 = M2 + LDIST_Line * dblPavedFactor
                                            B3 = B3 + LDIST_Line * dblPavedFactor
                                        Case "n"
                                            M1 = M1 + LDIST_Line
                                            M2 = M2 + LDIST_Line * 1
                                            B3 = B3 + LDIST_Line * 1 * beta
                                        Case "e"
                                            M1 = M1 + LDIST_Line
                                            ' An 'e' cell adds to the plain length M1 but not to
                                            ' M2 or B3. Its length goes into DIST_LDG and
                                            ' re-enters the weighted length later, scaled by the
                                            ' aircraft's Total_Prob_far.
                                            M2 = M2
                                            B3 = B3
                                            DIST_LDG(row) = DIST_LDG(row) + LDIST_Line
                                            tmp_C_Far = tmp_C_Far + LDIST_Line
                                            If bouIncident = False Then
                                                num_e_rows = num_e_rows + 1
                                                bouIncident = True
                                            End If
                                        Case "3"
                                            M1 = M1 + LDIST_Line
                                            M2 = M2 + LDIST_Line * 1
                                            B3 = B3 + LDIST_Line * 1 * beta
                                    End Select
                                Next col
                                Disp_Dist(row, 1) = M1
                                Disp_Dist(row, 2) = M2
                                Disp_Dist(row, 3) = B3
                                Disp_Dist(row, 4) = Total_Dist

                                If integertypeissue = 3 Then
                                    ' Only LDUS is summed during the scan, because LDOR and TOOR
                                    ' depend on each NOD's aircraft and are summed per NOD below.
                                    ' D here is the plain curve change between the column's edges,
                                    ' without blending.
                                    D_Scaled_Line = Math.Abs(Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4)), Y_b)) - Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4) + LDIST_Line), Y_b)))
                                    ' B2 blends that change with y_adj_factor, and each column
                                    ' adds C * D * B2 / 2.
                                    B2 = (1 - y_adj_factor) * D_Scaled_Line + y_adj_factor
                                    ' For LDUS the length term is M1 plus one cell with no site
                                    ' factors, so 'e' cells count at full length.
                                    A3 = (1 - X_x_max_lambda) * Math.Exp(X_a_min_alpha * Math.Pow(Disp_Dist(row, 1) + LDIST_Line, X_b_gama)) + X_x_max_lambda
                                    C_Scaled_Line = 1 - (Math.Exp(X_a_min_alpha * Math.Pow(Disp_Dist(row, 1) + LDIST_Line, X_b_gama)) * A3)
                                    Dist_Arr(integertypeissue) = Dist_Arr(integertypeissue) + ((C_Scaled_Line * (D_Scaled_Line * B2)) / 2)
                                End If

                                pb_value = pb_value + 1
                                objPB.ProgressBar1.Value = pb_value
                            Next row
                            ' The average 'e' length over columns that contain any. For example,
                            ' two such columns with 6 and 12 give 9. With no 'e' cells it stays 0,
                            ' and each NOD then gets Total_Prob_far = 1.
                            If num_e_rows > 0 Then tmp_C_Far = tmp_C_Far / num_e_rows
                        End With

                        objWBTotProb.Close()
                        pb_value = 0
                        objPB.ProgressBar1.Maximum = 1
                        objPB.ProgressBar1.Step = 1
                        objPB.Text = "Running RSA " & adorsRSA.Fields("RWY_ID").Value & " (" & strOverrunsFile(integertypeissue) & "): Calculating total probability..."
                        objPB.ProgressBar1.Value = 1
                        objPB.ProgressBar1.Value = 0
                        objPB.Visible = True

                        ' LDOR and TOOR need each NOD's aircraft, so these queries also return
                        ' AIRCRAFT_TYPE.
                        Select Case integertypeissue
                            Case 1
                                strBound = "A"
                                strRWY = strNODTotProb
                                strline = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, " & _
                                "[NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID " & _
                                "WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                adorsNOD.Open(strline, adoConnection2)
                                If adorsNOD.EOF = False Then
                                    adorsNOD.MoveFirst()
                                    Do While adorsNOD.EOF = False
                                        ' Everything inside this block runs only for LDOR and TOOR
                                        ' and rebuilds the column sum for each NOD's aircraft.
                                        If integertypeissue <> 3 Then
                                            ' MTOW is looked up by ICAO code first, then by IATA
                                            ' code. If neither matches, this NOD gets no row and
                                            ' the next NOD of this bound is read.
                                            strline = "SELECT [MTOW] FROM [Aircraft] WHERE [ICAO_Code] = " & Chr(34) & Replace(adorsNOD.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                            adoRsMTOW.Open(strline, adoConnection)
                                            If adoRsMTOW.EOF Then
                                                adoRsMTOW.Close()
                                                strline = "SELECT [MTOW] FROM [Aircraft] WHERE [IATA_Code] = " & Chr(34) & Replace(adorsNOD.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                                adoRsMTOW.Open(strline, adoConnection)
                                                If adoRsMTOW.EOF Then
                                                    adoRsMTOW.Close()
                                                    adorsNOD.MoveNext()
                                                    Continue Do
                                                End If
                                            End If
                                            ' With no 'e' cells the weight is 1 and MTOW is not
                                            ' read. Otherwise the weight comes from MTOW and the
                                            ' average 'e' length through the logarithmic
                                            ' expression, where Math.Log(x) / Math.Log(10) gives a
                                            ' base-10 log.
                                            If tmp_C_Far = 0 Then
                                                Total_Prob_far = 1
                                            Else
                                                Total_Prob_far = 0.46382189239332094 * (1 / (2 * tmp_C_Far * 0.304)) * (3.0057 - 6.8326 * Math.Log(adoRsMTOW.Fields("MTOW").Value * 0.4535924) / Math.Log(10) + 31.1482 * Math.Log(tmp_C_Far * 0.3048) / Math.Log(10)) ^ 2
                                            End If
                                            ' Closed once the weight is known, so the recordset
                                            ' can be reopened for the next NOD.
                                            adoRsMTOW.Close()
                                            ' Reset per NOD so each aircraft's sum starts at zero.
                                            ' The value left by the last NOD is cleared again
                                            ' after the type.
                                            Dist_Arr(integertypeissue) = 0
                                            For row = 1 To step_row
                                                D_Scaled_Line = Math.Abs(Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4)), Y_b)) - Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4) + LDIST_Line), Y_b)))
                                                B2 = (1 - y_adj_factor) * D_Scaled_Line + y_adj_factor
                                                ' The weighted length is M2 plus the column's 'e'
                                                ' length times Total_Prob_far, then site-corrected.
                                                ' A weight of 1 makes it equal to the simple
                                                ' branch's M2.
                                                A3 = (1 - X_x_max_lambda) * Math.Exp(X_a_min_alpha * Math.Pow((Disp_Dist(row, 2) + DIST_LDG(row) * Total_Prob_far) * elev_factor * temp_factor, X_b_gama)) + X_x_max_lambda
                                                C_Scaled_Line = 1 - (Math.Exp(X_a_min_alpha * Math.Pow((Disp_Dist(row, 2) + DIST_LDG(row) * Total_Prob_far) * elev_factor * temp_factor, X_b_gama)) * A3)
                                                Dist_Arr(integertypeissue) = Dist_Arr(integertypeissue) + ((C_Scaled_Line * (D_Scaled_Line * B2)) / 2)
                                            Next row
                                        End If
                                        ' Reached only after an aircraft match, because an
                                        ' unmatched NOD leaves through Continue Do before this
                                        ' point.
                                        adoRsRSA_Prob.AddNew()
                                        adoRsRSA_Prob.Fields("NOD_ID").Value = adorsNOD.Fields("NOD_ID").Value
                                        adoRsRSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        adoRsRSA_Prob.Fields("P_LDOR").Value = adorsNOD.Fields("P_LDOR").Value
                                        adoRsRSA_Prob.Fields("RSA_Prob").Value = 1 - Dist_Arr(integertypeissue)
                                        adoRsRSA_Prob.Fields("Total_Prob").Value = adorsNOD.Fields("P_LDOR").Value * (1 - Dist_Arr(integertypeissue))
                                        adoRsRSA_Prob.Update()
                                        adorsNOD.MoveNext()
                                    Loop
                                End If
                                adorsNOD.Close()
                            Case 2
                                strBound = "D"
                                strRWY = strNODTotProb
                                strline = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, " & _
                                "[NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID " & _
                                "WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                adorsNOD.Open(strline, adoConnection2)
                                If adorsNOD.EOF = False Then
                                    adorsNOD.MoveFirst()
                                    Do While adorsNOD.EOF = False
                                        ' The same per-aircraft sum as LDOR, applied to departing
                                        ' NODs.
                                        If integertypeissue <> 3 Then
                                            strline = "SELECT [MTOW] FROM [Aircraft] WHERE [ICAO_Code] = " & Chr(34) & Replace(adorsNOD.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                            adoRsMTOW.Open(strline, adoConnection)
                                            If adoRsMTOW.EOF Then
                                                adoRsMTOW.Close()
                                                strline = "SELECT [MTOW] FROM [Aircraft] WHERE [IATA_Code] = " & Chr(34) & Replace(adorsNOD.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                                adoRsMTOW.Open(strline, adoConnection)
                                                If adoRsMTOW.EOF Then
                                                    adoRsMTOW.Close()
                                                    adorsNOD.MoveNext()
                                                    Continue Do
                                                End If
                                            End If
                                            If tmp_C_Far = 0 Then
                                                Total_Prob_far = 1
                                            Else
                                                Total_Prob_far = 0.46382189239332094 * (1 / (2 * tmp_C_Far * 0.304)) * (3.0057 - 6.8326 * Math.Log(adoRsMTOW.Fields("MTOW").Value * 0.4535924) / Math.Log(10) + 31.1482 * Math.Log(tmp_C_Far * 0.3048) / Math.Log(10)) ^ 2
                                            End If
                                            adoRsMTOW.Close()
                                            Dist_Arr(integertypeissue) = 0
                                            For row = 1 To step_row
                                                D_Scaled_Line = Math.Abs(Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4)), Y_b)) - Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4) + LDIST_Line), Y_b)))
                                                B2 = (1 - y_adj_factor) * D_Scaled_Line + y_adj_factor
                                                A3 = (1 - X_x_max_lambda) * Math.Exp(X_a_min_alpha * Math.Pow((Disp_Dist(row, 2) + DIST_LDG(row) * Total_Prob_far) * elev_factor * temp_factor, X_b_gama)) + X_x_max_lambda
                                                C_Scaled_Line = 1 - (Math.Exp(X_a_min_alpha * Math.Pow((Disp_Dist(row, 2) + DIST_LDG(row) * Total_Prob_far) * elev_factor * temp_factor, X_b_gama)) * A3)
                                                Dist_Arr(integertypeissue) = Dist_Arr(integertypeissue) + ((C_Scaled_Line * (D_Scaled_Line * B2)) / 2)
                                            Next row
                                        End If
                                        adoRsRSA_Prob.AddNew()
                                        adoRsRSA_Prob.Fields("NOD_ID").Value = adorsNOD.Fields("NOD_ID").Value
                                        adoRsRSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        adoRsRSA_Prob.Fields("P_TOOR").Value = adorsNOD.Fields("P_TOOR").Value
                                        adoRsRSA_Prob.Fields("RSA_Prob").Value = 1 - Dist_Arr(integertypeissue)
                                        adoRsRSA_Prob.Fields("Total_Prob").Value = adorsNOD.Fields("P_TOOR").Value * (1 - Dist_Arr(integertypeissue))
                                        adoRsRSA_Prob.Update()
                                        adorsNOD.MoveNext()
                                    Loop
                                End If
                                adorsNOD.Close()
                            Case 3
                                strBound = "A"
                                strRWY = strNODTotProbUS
                                strline = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, " & _
                                "[NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID " & _
                                "WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                adorsNOD.Open(strline, adoConnection2)
                                If adorsNOD.EOF = False Then
                                    adorsNOD.MoveFirst()
                                    Do While adorsNOD.EOF = False
                                        ' For LDUS this test is false. Dist_Arr(3) keeps the sum
                                        ' built during the grid scan, and every NOD gets the same
                                        ' RSA_Prob without an Aircraft lookup.
                                        If integertypeissue <> 3 Then
                                            strline = "SELECT [MTOW] FROM [Aircraft] WHERE [ICAO_Code] = " & Chr(34) & Replace(adorsNOD.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                            adoRsMTOW.Open(strline, adoConnection)
                                            If adoRsMTOW.EOF Then
                                                adoRsMTOW.Close()
                                                strline = "SELECT [MTOW] FROM [Aircraft] WHERE [IATA_Code] = " & Chr(34) & Replace(adorsNOD.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                                adoRsMTOW.Open(strline, adoConnection)
                                                If adoRsMTOW.EOF Then
                                                    adoRsMTOW.Close()
                                                    adorsNOD.MoveNext()
                                                    Continue Do
                                                End If
                                            End If
                                            If tmp_C_Far = 0 Then
                                                Total_Prob_far = 1
                                            Else
                                                Total_Prob_far = 0.46382189239332094 * (1 / (2 * tmp_C_Far * 0.304)) * (3.0057 - 6.8326 * Math.Log(adoRsMTOW.Fields("MTOW").Value * 0.4535924) / Math.Log(10) + 31.1482 * Math.Log(tmp_C_Far * 0.3048) / Math.Log(10)) ^ 2
                                            End If
                                            adoRsMTOW.Close()
                                            Dist_Arr(integertypeissue) = 0
                                            For row = 1 To step_row
                                                D_Scaled_Line = Math.Abs(Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4)), Y_b)) - Math.Exp(Y_a * Math.Pow(Math.Abs(Disp_Dist(row, 4) + LDIST_Line), Y_b)))
                                                B2 = (1 - y_adj_factor) * D_Scaled_Line + y_adj_factor
                                                A3 = (1 - X_x_max_lambda) * Math.Exp(X_a_min_alpha * Math.Pow((Disp_Dist(row, 1) + DIST_LDG(row) * Total_Prob_far) * elev_factor * temp_factor, X_b_gama)) + X_x_max_lambda
                                                C_Scaled_Line = 1 - (Math.Exp(X_a_min_alpha * Math.Pow((Disp_Dist(row, 1) + DIST_LDG(row) * Total_Prob_far) * elev_factor * temp_factor, X_b_gama)) * A3)
                                                Dist_Arr(integertypeissue) = Dist_Arr(integertypeissue) + ((C_Scaled_Line * (D_Scaled_Line * B2)) / 2)
                                            Next row
                                        End If
                                        adoRsRSA_Prob.AddNew()
                                        adoRsRSA_Prob.Fields("NOD_ID").Value = adorsNOD.Fields("NOD_ID").Value
                                        adoRsRSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                        adoRsRSA_Prob.Fields("P_LDUS").Value = adorsNOD.Fields("P_LDUS").Value
                                        adoRsRSA_Prob.Fields("RSA_Prob").Value = 1 - Dist_Arr(integertypeissue)
                                        adoRsRSA_Prob.Fields("Total_Prob").Value = adorsNOD.Fields("P_LDUS").Value * (1 - Dist_Arr(integertypeissue))
                                        adoRsRSA_Prob.Update()
                                        adorsNOD.MoveNext()
                                    Loop
                                End If
                                adorsNOD.Close()
                        End Select
                End Select

                ' Cleared after each type so that the next RSA's pass over the same index starts
                ' from zero.
                Dist_Arr(integertypeissue) = 0
                pb_value = 1
                objPB.ProgressBar1.Value = pb_value

            Next integertypeissue

            ' Veer-off types 4 and 5 follow. They need no drawing.
            integertypeissue = 4

            Do While integertypeissue <= 5
                'Start issue types LDVO and TOVO
                strline = "SELECT * FROM [Location_Probability_Model_Parameters] WHERE [Incident] = " & Chr(34) & _
                    strOverrunsFile(integertypeissue) & Chr(34)
                ' Only the y parameters are read, because the veer-off model works from side
                ' widths alone.
                ADODBrstTotProb.Open(strline, adoConnection)
                ADODBrstTotProb.MoveFirst()
                Y_a = ADODBrstTotProb.Fields("y_a_Raw").Value
                Y_b = ADODBrstTotProb.Fields("y_b_Raw").Value
                y_adj_factor = ADODBrstTotProb.Fields("y_adj_factor").Value
                y_max_lambda = ADODBrstTotProb.Fields("y_max_dist").Value
                ADODBrstTotProb.Close()

                'only calculate if both sides are defined
                If adorsRSA.Fields("Side_RSA_right_width").Value.ToString = "" Or adorsRSA.Fields("Side_RSA_left_width").Value.ToString = "" Then
                    ' Setting 5 before the increment at the loop's end makes the index 6. A
                    ' missing width found at type 4 therefore skips both LDVO and TOVO.
                    integertypeissue = 5
                Else
                    pb_value = 0
                    objPB.ProgressBar1.Maximum = 1
                    objPB.ProgressBar1.Step = 1
                    objPB.Visible = True
                    objPB.Text = "Running RSA " & adorsRSA.Fields("RWY_ID").Value & " (" & strOverrunsFile(integertypeissue) & "): Calculating total probability..."
                    objPB.ProgressBar1.Value = 1
                    objPB.ProgressBar1.Value = 0

                    Select Case integertypeissue
                        Case 4
                            strBound = "A"
                            ' Veer-off NODs are filtered on the RSA's own RWY_ID, not on an
                            ' RWYtoRSA mapping.
                            strRWY = gstrRSACalcTotProb
                            strline = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDVO, [NOD_Probabilities].Wingspan " & _
                            "FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID " & _
                            "WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                            adorsNOD.Open(strline, adoConnection2)
                            If adorsNOD.EOF = False Then
                                adorsNOD.MoveFirst()
                                Do While adorsNOD.EOF = False
                                    ' Under the ICAO flag the raw side widths are used. Otherwise
                                    ' half the wingspan is taken off each side, so a right width
                                    ' of 75 with a wingspan of 60 gives 45. Math.Max clamps at 0,
                                    ' where exp(Y_a * 0 ^ Y_b) is 1 for a positive Y_b.
                                    If gbolICAO = True Then
                                        D_Scaled_Line = Math.Exp(Y_a * Math.Max(0, adorsRSA.Fields("Side_RSA_right_width").Value) ^ Y_b) + Math.Exp(Y_a * Math.Max(0, adorsRSA.Fields("Side_RSA_left_width").Value) ^ Y_b)
                                    Else
                                        D_Scaled_Line = Math.Exp(Y_a * Math.Max(0, adorsRSA.Fields("Side_RSA_right_width").Value - (adorsNOD.Fields("Wingspan").Value / 2)) ^ Y_b) + Math.Exp(Y_a * Math.Max(0, adorsRSA.Fields("Side_RSA_left_width").Value - (adorsNOD.Fields("Wingspan").Value / 2)) ^ Y_b)
                                    End If

                                    ' B2 blends the two-side sum with y_adj_factor, and the stored
                                    ' value is B2 * D / 2.
                                    B2 = (1 - y_adj_factor) * D_Scaled_Line + y_adj_factor
                                    Dist_Arr(integertypeissue) = (B2 * D_Scaled_Line) / 2

                                    adoRsRSA_Prob.AddNew()
                                    adoRsRSA_Prob.Fields("NOD_ID").Value = adorsNOD.Fields("NOD_ID").Value
                                    adoRsRSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                    adoRsRSA_Prob.Fields("P_LDVO").Value = adorsNOD.Fields("P_LDVO").Value
                                    ' Unlike the overrun and undershoot types, RSA_Prob here is
                                    ' the computed value itself, not 1 minus it.
                                    adoRsRSA_Prob.Fields("RSA_Prob").Value = Dist_Arr(integertypeissue)
                                    adoRsRSA_Prob.Fields("Total_Prob").Value = adorsNOD.Fields("P_LDVO").Value * Dist_Arr(integertypeissue)
                                    adoRsRSA_Prob.Update()
                                    adorsNOD.MoveNext()
                                Loop
                            End If

                            adorsNOD.Close()

                        Case 5
                            strBound = "D"
                            strRWY = gstrRSACalcTotProb
                            strline = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].wingspan, [NOD_Probabilities].P_TOVO " & _
                            "FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID " & _
                            "WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                            adorsNOD.Open(strline, adoConnection2)
                            If adorsNOD.EOF = False Then
                                adorsNOD.MoveFirst()
                                Do While adorsNOD.EOF = False
                                    ' TOVO applies the same width rule to departing NODs.
                                    If gbolICAO = True Then
                                        D_Scaled_Line = Math.Exp(Y_a * Math.Max(0, adorsRSA.Fields("Side_RSA_right_width").Value) ^ Y_b) + Math.Exp(Y_a * Math.Max(0, adorsRSA.Fields("Side_RSA_left_width").Value) ^ Y_b)
                                    Else
                                        D_Scaled_Line = Math.Exp(Y_a * Math.Max(0, adorsRSA.Fields("Side_RSA_right_width").Value - (adorsNOD.Fields("Wingspan").Value / 2)) ^ Y_b) + Math.Exp(Y_a * Math.Max(0, adorsRSA.Fields("Side_RSA_left_width").Value - (adorsNOD.Fields("Wingspan").Value / 2)) ^ Y_b)
                                    End If

                                    B2 = (1 - y_adj_factor) * D_Scaled_Line + y_adj_factor
                                    Dist_Arr(integertypeissue) = (B2 * D_Scaled_Line) / 2

                                    adoRsRSA_Prob.AddNew()
                                    adoRsRSA_Prob.Fields("NOD_ID").Value = adorsNOD.Fields("NOD_ID").Value
                                    adoRsRSA_Prob.Fields("RSA").Value = gstrRSACalcTotProb
                                    adoRsRSA_Prob.Fields("P_TOVO").Value = adorsNOD.Fields("P_TOVO").Value
                                    adoRsRSA_Prob.Fields("RSA_Prob").Value = Dist_Arr(integertypeissue)
                                    adoRsRSA_Prob.Fields("Total_Prob").Value = adorsNOD.Fields("P_TOVO").Value * Dist_Arr(integertypeissue)
                                    adoRsRSA_Prob.Update()
                                    adorsNOD.MoveNext()
                                Loop
                            End If
                            adorsNOD.Close()
                    End Select

                    pb_value = 1
                    objPB.ProgressBar1.Value = pb_value
                End If

                ' Moves from LDVO to TOVO, or past 5 to end the loop.
                integertypeissue = integertypeissue + 1
            Loop

            ' The bar is hidden between RSAs and shown again by the next RSA's first stage.
            objPB.ProgressBar1.Value = 0
            objPB.Visible = False

            'Clean up
            adoRsRSA_Prob.Close()

            ' The RSA_Probabilities recordset was closed just before this step. The next RSA
            ' reopens it, so each RSA's rows are saved before the following RSA starts.
            adorsRSA.MoveNext()
        Loop

        'Cleaning up virtual RSA excel
        ExcelRSA.Quit()

        ' Reached only when every RSA has been processed without an early exit.
        adoRsRWYWidth = CreateObject("ADODB.Recordset")

        ' CTRL_TotProb is set on the runways selected at the start.
        If gbolAllRSATotProb Then
            strline = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
        Else
            strline = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = " & Chr(34) & Replace(gstrRSACalcTotProb, Chr(34), Chr(34) & Chr(34)) & Chr(34)
        End If

        ' A dynamic, optimistic cursor is used because each row is changed and saved with Update.
        adoRsRWYWidth.Open(strline, adoConnection, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        adoRsRWYWidth.MoveFirst()
        Do While adoRsRWYWidth.EOF = False
            adoRsRWYWidth.Fields("CTRL_TotProb").Value = True
            adoRsRWYWidth.Update()
            adoRsRWYWidth.MoveNext()
        Loop

        adoRsRWYWidth.Close()

' Reached after the normal run and from each early exit, all of which have already quit Excel.
clean_up:
        'Cleaning up
        adoConnection2.Close()
        adoConnection.Close()
    End Sub
End Module
