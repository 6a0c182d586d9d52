' Computes a probability per flight for five incident kinds on each selected runway and appends
' one row per flight and incident to the RSA_Probabilities_Risk table. For the first three kinds
' it reads a gridded drawing from an Excel workbook and builds a grid of cell codes per aircraft
' group. It collapses each grid column into a plain and a weighted width, then sums an exponential
' location model over the columns, using parameters from Location_Probability_Model_Parameters.
' The last two kinds use only the runway's side widths. Runways, model parameters and aircraft
' come from the main database, and flights come from the project database. Each processed runway's
' CTRL_TotProbRisk flag is set at the end, and both connections are closed at CloseDB.
Option Strict Off
Option Explicit On
Imports ADODB
Imports Microsoft.Office.Interop
Partial Module General

    ''' <summary>
    ''' Depends on module-level state set elsewhere: the paths gdbmainname and gdbproject,
    ''' gnumprojectID, gbolAllRSATotProb to choose all runways or only gstrRSACalcTotProb,
    ''' gstrprojectfolder for the drawing paths, and gbolICAO for the side-width rule. The method
    ''' only appends rows to RSA_Probabilities_Risk and deletes none, so each run for a runway adds
    ''' a further set of rows.
    ''' </summary>
    Public Sub RiskNew()

        Dim i, j As Integer
        Dim LcP, s As Integer
        Dim LcR As Double
        Dim gdbmain As ADODB.Connection
        Dim gdbProjectCn As ADODB.Connection
        Dim objmain As ADODB.Connection
        Dim LcPB1 As ProgressBar
        Dim LcP1, LcP2, LcP3, LcP4 As ProgressBar
        Dim Lc_tot_x_Raw, Lc_tot_y_Raw, Lc_plus_x_Raw, Lc_plus_y_Raw, Lc_minus_x_Raw, Lc_minus_y_Raw, Lc_total_X, Lc_total_Y, Lc_minus_X_total, Lc_plus_X_total, Lc_X_total, Lc_minus_Y_total, Lc_plus_Y_total, Lc_Y_total As Double
        Dim Lc_tot_x_adj_factor, Lc_tot_y_adj_factor, Lc_plus_x_adj_factor, Lc_plus_y_adj_factor, Lc_minus_x_adj_factor, Lc_minus_y_adj_factor As Double
        Dim Lc_tot_x_max_dist, Lc_tot_y_max_dist, Lc_plus_x_max_dist, Lc_plus_y_max_dist, Lc_minus_x_max_dist, Lc_minus_y_max_dist As Double

        ' Per-column results for the current incident. Index 1 holds the plain width, 2 the
        ' weighted width capped by RSAR, 3 is set to 0, and 4 holds the signed distance Ph_Area. A
        ' ReDim sizes it to lngPos columns before each incident.
        Dim LcRSARisk(120, 4) As Double
        Dim LcRSARiskRow(120) As Double
        Dim LcAF_Sum(5) As Double

        ' Drawing cell codes indexed by grid row, grid column and aircraft-group layer. A ReDim
        ' for each incident resizes it to the sheet's grid and resets every cell to Nothing.
        Dim LcSoloRisk(140, 120, 4) As String
        ' Drawing workbook path for each incident index. Indexes 1 and 2 both hold the overrun
        ' drawing, and index 3 holds the undershoot drawing.
        Dim LcRSAGeoFile(3) As String
        Dim aux As Integer


        Dim LcRSADefnOR, LcRSADefnUS As String
        Dim Getfile As String
        Dim rcsvrisk As Recordset
        Dim rwyorose As String
        Dim recprob As Recordset
        Dim reccalcrsarisk As Recordset


        Dim rsarisk As Recordset
        Dim rsaprob1 As Recordset
        Dim rsaprob2 As Recordset
        Dim rsaprob3 As Recordset
        Dim reccsvrisk As Recordset
        Dim rcsavrisk As Recordset
        Dim ihrcsa As Recordset
        Dim itablerisk As Recordset
        Dim itablerisk2 As Recordset
        Dim LcRM, LcRNOD, LcRM1 As ADODB.Recordset
        Dim xls As Excel.Application
        Dim wkb As Excel.Workbook
        Dim wks As Excel.Worksheet
        Dim xlsprob As Excel.Application
        Dim wkbprob As Excel.Workbook
        Dim wksprob As Excel.Worksheet
        Dim ColList1, RowList1 As Integer
        Dim ColList2, RowList2 As Integer
        Dim scrx, tolx, scry, toly As Double
        Dim AF_Sum As Double
        Dim NPKey As String
        Dim NPProb As Double
        Dim Pt_Delta As Double
        Dim WingColumn As Single
        Dim lngCol_x_a_Raw, lngCol_x_b_Raw, lngCol_y_a_Raw, lngCol_y_b_Raw As Double
        Dim lngCol_x_adj_factor, lngCol_x_max_dist, lngCol_y_adj_factor, lngCol_y_max_dist As Double
        Dim rstr_AirDensity As Recordset
        Dim r As ADODB.Recordset
        Dim LcAC As String
        Dim LcRW As String

        Dim OverAdjust As Double
        Dim UnderAdjust As Double
        Dim OR1_LDA As Double

        'Start a loop to run all the numeric procedures in all RSAs in the database

        Dim LcIncName(5) As String
        Dim recRWYProb As Recordset
        Dim recRSAData As Recordset
        Dim Result As Double
        Dim sngProgress As Integer
        Dim ProbFlag As Boolean
        Dim icount As Single
        Dim iaux As Integer
        Dim rstrSingleWingspan As Recordset
        Dim alpha_a, alpha_b, beta_a, beta_b As Double
        Dim scrx_a, scrx_b, scry_b, scry_a As Double
        Dim scrx_Move, scry_Move As Double
        Dim i_l As Double
        Dim aux2 As Double
        Dim ilow, jlow, jhigh As Double
        Dim K_Wd As Double
        Dim wingnum As Double
        Dim lngCol_D As Double
        Dim gstrTCGAircraftGrp As Single

        Dim K_d As Double

        Dim color_num As Double
        Dim i1 As Double
        Dim i2 As Double

        Dim iLcR, lngIncr_y, lngIncr_x, iIncr_x As Integer
        Dim Ac_group As Integer
        Dim intrestr As Double
        Dim V_P_Ar, V_N_Ar, V_E_Ar, RSAR As Double
        Dim AF_Exp_1, LcP_miss_2, LcP_scr_1, LcP_scx_2 As Double

        ' gdbmain serves the runway, model-parameter and aircraft tables. gdbProjectCn serves the
        ' flight tables and the output table. Both are opened through the Jet OLE DB provider.
        gdbmain = New ADODB.Connection
        gdbmain.Provider = "Microsoft.Jet.OLEDB.4.0"
        gdbmain.Open(gdbmainname)

        gdbProjectCn = New ADODB.Connection
        gdbProjectCn.Provider = "Microsoft.Jet.OLEDB.4.0"
        gdbProjectCn.Open(gdbproject)

        'open Recordset objects to read/write info from the database

        LcRM = CreateObject("ADODB.Recordset")
        ' LcRM reads model parameters, LcRNOD reads the flights of the current incident and LcRM1
        ' reads one aircraft row. Each is reopened many times, so each Open below is paired with a
        ' Close before the next Open on the same object.
        LcRNOD = CreateObject("ADODB.Recordset")
        recRWYProb = CreateObject("ADODB.Recordset")
        recprob = CreateObject("ADODB.Recordset")
        LcRM1 = CreateObject("ADODB.Recordset")

        ' One Excel instance serves every runway and incident. Each path that leaves the runway
        ' loop calls xls.Quit on it.
        xls = CreateObject("Excel.Application")

        ' The same filter is built again after the loop to flag the runways that were run.
        ' Doubling any double quote keeps the runway ID inside the quoted SQL literal.
        If gbolAllRSATotProb Then
            LcRW = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
        Else
            LcRW = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID _
                & " AND [RWY_ID] = " & Chr(34) & Replace(gstrRSACalcTotProb, Chr(34), Chr(34) & Chr(34)) & Chr(34)
        End If
        'UPGRADE_WARNING: Couldn't resolve default property of object recRWYProb. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        recRWYProb.Open(LcRW, gdbmain)

        ' MoveFirst is called only on a non-empty set, because ADO raises an error when moving on
        ' an empty recordset.
        If Not recRWYProb.EOF Then recRWYProb.MoveFirst()

        ' When no runway matches, the code warns, releases the recordset and Excel, and skips the
        ' Else so control reaches CloseDB directly.
        If recRWYProb.EOF Then

            MessageBox.Show("Selected RSA has not been defined.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            recRWYProb.Close()
            xls.Quit()

        Else

            ' One progress window is reused for every runway and stage. Its Maximum, Text and
            ' Value are reset at each stage below.
            LcPB1 = New ProgressBar()
            LcPB1.Width = 500
            LcPB1.ProgressBar1.Left = 115

            ' gstrRSACalcTotProb is rewritten with each runway ID, so after the loop it holds the
            ' last runway processed; Run Analysis takes the runway shown in its list again before a
            ' run on one runway.
            Do Until recRWYProb.EOF

                'UPGRADE_WARNING: Couldn't resolve default property of object recRWYProb(RWY_ID). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                gstrRSACalcTotProb = CStr(recRWYProb.Fields("RWY_ID").Value)

                ' A missing overrun drawing ends the whole run, not only this runway. Rows already
                ' added for earlier runways stay in the table, but no runway gets its
                ' CTRL_TotProbRisk flag, because the jump passes the flag loop.
                If recRWYProb.Fields("RSA_file_overrun").Value = Nothing Then
                    MessageBox.Show("Geometric drawing of RSA " & gstrRSACalcTotProb & " for overruns was not found. Please verify if a drawing excel file has been created for it.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    recRWYProb.Close()
                    xls.Quit()
                    LcPB1.Visible = False
                    GoTo CloseDB
                End If

                ' Drawings are looked up under the application's startup folder, in the project's
                ' RSA Drawings subfolder. Only the file name comes from the runway row.
                LcRSAGeoFile(1) = System.Windows.Forms.Application.StartupPath & _
                    "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & _
                    recRWYProb.Fields("RSA_file_overrun").Value

                'UPGRADE_WARNING: Couldn't resolve default property of object recRWYProb(RSA_file_overrun). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                LcRSAGeoFile(2) = System.Windows.Forms.Application.StartupPath & _
                    "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & _
                    recRWYProb.Fields("RSA_file_overrun").Value

                ' The undershoot drawing gets the same check, and a missing one ends the run in
                ' the same way.
                If recRWYProb.Fields("RSA_file_undershoot").Value = Nothing Then
                    MessageBox.Show("Geometric drawing of RSA " & gstrRSACalcTotProb & " for undershoots was not found. Please verify if a drawing excel file has been created for it.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    recRWYProb.Close()
                    xls.Quit()
                    LcPB1.Visible = False
                    GoTo CloseDB
                End If

                'UPGRADE_WARNING: Couldn't resolve default property of object recRWYProb(RSA_file_undershoot). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'

                LcRSAGeoFile(3) = System.Windows.Forms.Application.StartupPath & _
                    "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & _
                    recRWYProb.Fields("RSA_file_undershoot").Value

                ' The incident loop counter iLcR indexes these names. Indexes 1 to 3 go through
                ' the drawing grid, and 4 and 5 go through the side widths.
                LcIncName(1) = "LDOR"
                LcIncName(2) = "TOOR"
                LcIncName(3) = "LDUS"
                LcIncName(4) = "LDVO"
                LcIncName(5) = "TOVO"

                ' Flights for incidents 1 to 3 are selected by these RSA names from RWYtoRSA.
                ' Incidents 4 and 5 select flights by the runway ID itself.
                LcRSADefnOR = RWYtoRSA(gstrRSACalcTotProb, "OR")
                LcRSADefnUS = RWYtoRSA(gstrRSACalcTotProb, "US")

                ' The output table is opened once per runway and closed after incident 5. Every
                ' flight result is appended to it with AddNew and Update.
                recprob.Open("[RSA_Probabilities_Risk]", gdbProjectCn, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)

                ' x is fixed at 0 and enters only the two adjustment factors computed below.
                Dim x As Double
                Dim ADvo As Double

                x = 0

                Dim aver_wing As Double

                '' We are assuming a wingspan average of 15 m to limit the arent unprob zone


                Dim w, lngInt_x_Mov, lngInt_y_Mov, lngPos As Integer


                OR1_LDA = 1

                aver_wing = 15

                ' With x = 0 and aver_wing = 15, both factors come out as exactly 1: OverAdjust =
                ' 1/(0 + 1) and UnderAdjust = 1/(0.01 * (15 - 15) + 1). The weighted width in the
                ' overrun miss term is therefore used unscaled.
                OverAdjust = 1 / (0.07 * x / 1000 + 1)
                UnderAdjust = 1 / (0.01 * (aver_wing - (15 - 1.981 * (x / 1000))) + 1)

                'iniciar

                sngProgress = 0

                Dim kAC As Double

                ' kAC is the weight for each 'p' cell in the weighted width. For example, 4 'p'
                ' cells with i_l = 2 add 8 to V_P_Ar and about 9.09 to V_N_Ar.
                kAC = 1.1363636363636365 'create a new kAC for this particular line

                Dim iEnd_col, iIni_col As Integer
                Dim intmod3 As Integer
                Dim startx As Integer

                Dim x_AC As Integer
                Dim y_AC As Integer

                ' Ph_Area below measures each grid column's distance from column number x_AC.
                x_AC = 63
                y_AC = 10

                ' This sets up the progress bar for the runway as a whole. Each incident below
                ' resets Maximum to its own count.
                LcPB1.ProgressBar1.Maximum = 5
                LcPB1.ProgressBar1.Step = 1
                LcPB1.Visible = True
                LcPB1.Text = "Running RSA " & recRWYProb.Fields("RWY_ID").Value & "..."
                LcPB1.ProgressBar1.Value = 1
                LcPB1.ProgressBar1.Value = 0

                ' Handles incidents 1 to 3. For each one, the loop loads its location model,
                ' rebuilds the grid from the drawing, and then computes one probability per
                ' matching flight.
                For iLcR = 1 To 3

                    ' Only the first matching parameter row is read. If the incident has no row,
                    ' the MoveFirst below raises an error.
                    LcRW = "SELECT * FROM [Location_Probability_Model_Parameters] WHERE [Incident] = " & Chr(34) & LcIncName(iLcR) & Chr(34)

                    LcRM.Open(LcRW, gdbmain)
                    LcRM.MoveFirst()

                    ' The alpha pair is applied to a column's width and the beta pair to its
                    ' distance Ph_Area. Each adj_factor is the floor that the blends below mix
                    ' into the matching term.
                    alpha_a = LcRM.Fields("x_a_Raw").Value
                    alpha_b = LcRM.Fields("x_b_Raw").Value
                    beta_a = LcRM.Fields("y_a_Raw").Value
                    beta_b = LcRM.Fields("y_b_Raw").Value
                    scrx_Move = LcRM.Fields("x_adj_factor").Value
                    scrx_a = LcRM.Fields("x_max_dist").Value
                    scry_Move = LcRM.Fields("y_adj_factor").Value
                    scry_a = LcRM.Fields("y_max_dist").Value

                    LcRM.Close()

                    wkb = xls.Workbooks.Open(LcRSAGeoFile(iLcR))
                    wks = wkb.Worksheets(1)

                    wkb = xls.Workbooks.Open(LcRSAGeoFile(iLcR))
                    wks = wkb.Worksheets(1)

                    Dim Ph_Area As Double
                    Dim mat As String

                    'se define la iEnd_col

                    i_l = CDbl(wks.Range("E4").Value) 'The scalefactor has to be positive
                    ' intrestr starts at 1 here and is recomputed for each flight before it is
                    ' used.
                    intrestr = 1

                    ' The sheet describes its own grid. EB2 and EB3 give the first and last column
                    ' numbers, EB5 sizes the row count, and E4 gives the length each cell stands
                    ' for. For example, EB2 = 20, EB3 = 29 and EB5 = 30 give lngPos = 10 columns
                    ' and w = 20 rows.
                    iEnd_col = CInt(wks.Range("EB3").Value)
                    iIni_col = CInt(wks.Range("EB2").Value)
                    startx = CInt(wks.Range("EB5").Value) 'start row for x_0.

                    lngPos = iEnd_col - iIni_col + 1
                    ' w = startx - 10, so the rows read, offsets 1 to w below A15, are sheet rows
                    ' 16 to startx + 5.
                    w = startx - 11 + 1
                    ' i1 and aux are reset for each incident because each incident may read a
                    ' different drawing. Both feed the 'e' average computed after the grid loop.
                    i1 = 0
                    aux = 0

                    sngProgress = 0 'toqui lo puse con el numero de cols
                    ' The bar now counts grid columns, one step per pass of the outer loop. The
                    ' value is set directly, so Step has no effect here.
                    LcPB1.ProgressBar1.Maximum = lngPos
                    LcPB1.ProgressBar1.Step = 5
                    LcPB1.Text = "Running RSA " & recRWYProb.Fields("RWY_ID").Value & " (" & LcIncName(iLcR) & "): Calculating the virtual RSA..."
                    LcPB1.ProgressBar1.Value = 1
                    LcPB1.ProgressBar1.Value = 0
                    LcPB1.Visible = True

                    ' ReDim without Preserve clears every cell to Nothing. The Nothing test below
                    ' relies on this to tell unread cells apart from cells already written by a
                    ' neighbouring digit.
                    ReDim LcSoloRisk(w, lngPos, 6)
                    ReDim LcRSARiskRow(lngPos)

                    ' Offsets are taken from A15, so Offset(i, iIni_col + lngIncr_y - 2) is sheet
                    ' row 15 + i and column number iIni_col + lngIncr_y - 1. For lngIncr_y = 1
                    ' this reads column iIni_col.
                    Dim Rng As Excel.Range = wks.Range("A15")

                    ' The outer loop walks grid columns left to right, and the inner loop walks
                    ' rows. A digit can therefore write into columns to its right before those
                    ' columns are read.
                    For lngIncr_y = 1 To lngPos

                        Dim pendiente As Boolean

                        ' pendiente ensures aux counts columns that hold at least one 'e', not the
                        ' 'e' cells themselves. It is cleared for each column.
                        pendiente = False

                        For i = 1 To w

                            For lngIncr_x = 1 To 6
                                'UPGRADE_WARNING: Couldn't resolve default property of object Rng.Offset().Value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                mat = CStr(Rng.Offset(1 + i - 1, iIni_col + lngIncr_y - 2).Value)
                                ' Each of the six layers takes the sheet value unless a digit
                                ' spread has already written this cell. Comparing a String with
                                ' Nothing is also true for an empty string, so a blank stored
                                ' earlier is replaced. Numeric cells become text, so a sheet
                                ' number 1 is stored as "1" and matches the digit cases below.
                                If LcSoloRisk(i, lngIncr_y, lngIncr_x) = Nothing Then
                                    'UPGRADE_WARNING: Couldn't resolve default property of object LcSoloRisk(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    LcSoloRisk(i, lngIncr_y, lngIncr_x) = Rng.Offset(1 + i - 1, iIni_col + lngIncr_y - 2).Value
                                End If
                            Next

                            'THIS PART WORKS AS A FILTER --->  to show a slope line next to a start threshold (e) it is important to know its position
                            'If the code finds an "e" it looks for possible slope lines going upwards on the same row: if slope line is located several columns left
                            'of threshold it must be shown: it gets in (all columns where the slope line should be shown have values stored in Offsetcol
                            If CStr(Rng.Offset(1 + i - 1, iIni_col + lngIncr_y - 2).Value) = "e" Then
                                If pendiente = False Then
                                    ' Counts this column once, at its first 'e'.
                                    aux = aux + 1
                                    pendiente = True
                                End If

                                ' i1 adds i_l for every 'e' cell in every column. After all
                                ' columns are read, it is divided by aux.
                                i1 = i1 + i_l

                            End If
                            'ELSE IF (lngincr_y) = the start vertical profile
                            If CStr(Rng.Offset(1 + i - 1, iIni_col + lngIncr_y - 2).Value) = "1" Or CStr(Rng.Offset(1 + i - 1, iIni_col + lngIncr_y - 2).Value) = "2" Or CStr(Rng.Offset(1 + i - 1, iIni_col + lngIncr_y - 2).Value) = "3" Or CStr(Rng.Offset(1 + i - 1, iIni_col + lngIncr_y - 2).Value) = "4" Then
                                ' A digit 1 to 4 spreads along its row into each layer k, reaching
                                ' Round(OffsetCol(k) / i_l) columns on each side within columns 1
                                ' to lngPos. For example, OffsetCol(k) = 25 and i_l = 10 give
                                ' Math.Round(2.5) = 2, because halves round to even, so two
                                ' columns each way.
                                For lngIncr_x = 1 To 6
                                    For iIncr_x = 1 To Convert.ToInt32(Math.Round(OffsetCol(lngIncr_x) / i_l, 0))
                                        If lngIncr_y - iIncr_x >= 1 Then
                                            ' Columns to the left have already been read, so this
                                            ' overwrites whatever code they hold in that layer.
                                            LcSoloRisk(i, lngIncr_y - iIncr_x, lngIncr_x) = Rng.Offset(1 + i - 1, iIni_col + lngIncr_y - 2).Value
                                        End If

                                        If lngIncr_y + iIncr_x <= lngPos Then
                                            ' Columns to the right have not been read yet. Because
                                            ' these cells are no longer Nothing, the layer loop
                                            ' keeps the spread digit when it reaches that column.
                                            ' The sheet's own 'e' and digit tests for that column
                                            ' still read the sheet.
                                            LcSoloRisk(i, lngIncr_y + iIncr_x, lngIncr_x) = Rng.Offset(1 + i - 1, iIni_col + lngIncr_y - 2).Value
                                        End If
                                    Next
                                Next
                            End If

                        Next
                        ' Advances the progress bar by one column; sngProgress ends equal to
                        ' lngPos.
                        sngProgress = sngProgress + 1

                        LcPB1.ProgressBar1.Value = sngProgress
                    Next lngIncr_y

                    ' Turns the total into the average 'e' depth per column that holds an 'e'. For
                    ' example, i_l = 2 with two such columns holding 3 and 5 'e' cells gives i1 =
                    ' 16 / 2 = 8.
                    i1 = i1 / aux
                    Rng = Nothing

                    ' From here on the grid exists only in LcSoloRisk, so the workbook can be
                    ' closed before the flight loop.
                    wkb.Close()

                    ' Holds one row per grid column. The rows are rewritten for every flight.
                    ReDim LcRSARisk(lngPos, 4)

                    'se define la array de total probability (2) y conditional probabilities (3) para los sectores por row (LcPt_array(fs)=2*LcPt_Risk(average)+2
                    sngProgress = 0
                    ' The bar now shows a single step that completes when the incident's flight
                    ' loop ends.
                    LcPB1.ProgressBar1.Maximum = 1
                    LcPB1.ProgressBar1.Step = 1
                    LcPB1.Visible = True
                    LcPB1.Text = "Running RSA " & recRWYProb.Fields("RWY_ID").Value & " (" & LcIncName(iLcR) & "): Calculating total probability..."
                    LcPB1.ProgressBar1.Value = 1
                    LcPB1.ProgressBar1.Value = 0

                    'seleccion restrictors and incident type for every overall type of incident

                    Select Case iLcR

                        ' Case 1 (LDOR) takes flights with BOUND 'A' on the overrun RSA, with
                        ' P_LDOR as the base probability.
                        Case 1

                            LcAC = "A"
                            LcRW = LcRSADefnOR


                            ' Joins each flight's base probabilities to its aircraft type. The RSA
                            ' name is quote-doubled in the same way as the runway ID.
                            LcRNOD.Open("SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = " & _
                                Chr(34) & LcAC & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(LcRW, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbProjectCn)

                            If Not LcRNOD.EOF Then
                                LcRNOD.MoveFirst()
                                Do Until LcRNOD.EOF

                                    If iLcR = 3 Then GoTo nov
                                    ' Reads the MTOW and Wingspan of the flight's aircraft type.
                                    ' MTOW feeds intrestr, and Wingspan picks the grid layer.
                                    LcRM1.Open("SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [ICAO_Code] = " & _
                                        Chr(34) & Replace("" & LcRNOD.Fields("AIRCRAFT_TYPE").Value, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbmain)

                                    ' The aircraft type is tried first as an ICAO code, then as an
                                    ' IATA code. If neither matches, that flight gets no row and
                                    ' the next flight of this incident is read.
                                    If LcRM1.EOF Then
                                        LcRM1.Close()
                                        LcRM1.Open("SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [IATA_Code] = " & _
                                            Chr(34) & Replace("" & LcRNOD.Fields("AIRCRAFT_TYPE").Value, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbmain)
                                        If LcRM1.EOF Then
                                            LcRM1.Close()
                                            LcRNOD.MoveNext()
                                            Continue Do
                                        End If
                                    End If

                                    ' intrestr is the weight of 'e' cells for this flight,
                                    ' computed from the average depth i1 and MTOW. When i1 = 0 it
                                    ' stays 1, which keeps Log and the division away from zero.
                                    ' For example, i1 * 0.3048 = 10 and MTOW * 0.4535924 = 1000
                                    ' give a bracket of 3.0057 - 20.4978 + 31.1482 = 13.6561. Its
                                    ' square is about 186.49, and times 1/20 and the leading
                                    ' factor this gives about 4.32.
                                    If i1 = 0 Then
                                        intrestr = 1
                                    Else
                                        intrestr = 0.46382189239332094 * (1 / (2 * i1 * 0.3048)) * (3.0057 - 6.8326 * Math.Log(LcRM1.Fields("MTOW").Value * 0.4535924) / Math.Log(10) + 31.1482 * Math.Log(i1 * 0.3048) / Math.Log(10)) ^ 2
                                    End If

                                    'UPGRADE_WARNING: Data of type Single has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                                    Ac_group = AircraftGroup(LcRM1.Fields("Wingspan").Value)

                                    LcRM1.Close()
nov:

                                    ' Reset for each flight, so the value written to the table is
                                    ' this flight's sum alone.
                                    LcAF_Sum(iLcR) = 0 '

                                    'number of aivros that were contemplated per ro

                                    For lngIncr_y = 1 To lngPos

                                        V_P_Ar = 0
                                        V_N_Ar = 0
                                        V_E_Ar = 0

                                        ' Ph_Area is the signed distance of this column from
                                        ' column x_AC, in cell lengths. For example, column 70
                                        ' with i_l = 10 gives 70 and column 60 gives -30. The Abs
                                        ' calls below measure both sides by magnitude.
                                        Ph_Area = (iIni_col + lngIncr_y - 1 - x_AC) * i_l

                                        ' RSAR starts at 1000000, so in a column with no digit
                                        ' cell, column 2 gets the full weighted width.
                                        RSAR = 1000000

                                        For i = 1 To w

                                            'Plane_Glide
                                            mat = LcSoloRisk(i, lngIncr_y, Ac_group)

                                            'UPGRADE_WARNING: Couldn't resolve default property of object LcSoloRisk(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                            Select Case LcSoloRisk(i, lngIncr_y, Ac_group)
                                                ' Each recognised code adds i_l to the plain width.
                                                ' The weighted width adds i_l times kAC for 'p',
                                                ' times intrestr for 'e' and times 1 otherwise, and
                                                ' any other value, blank included, adds nothing. For
                                                ' example, codes n, p, e with i_l = 1 and intrestr =
                                                ' 0.5 give V_P_Ar = 3 and V_N_Ar of about 2.64.
                                                Case "p"
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * kAC
                                                Case "n"
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                Case "e"
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * intrestr
                                                Case "1"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1

                                                    ' At a digit cell, the cap is the weighted width so
                                                    ' far in this column plus Deltarisk for that digit
                                                    ' and group, and the smallest cap in the column is
                                                    ' kept. For example, V_N_Ar = 5 at a '2' with
                                                    ' Deltarisk = 3 gives a cap of 8. A later '1' at
                                                    ' V_N_Ar = 7 with Deltarisk = 0 lowers it to 7.
                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(1, Ac_group))

                                                Case "2"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(2, Ac_group))
                                                Case "3"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(3, Ac_group))
                                                Case "4"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(4, Ac_group))
                                            End Select

                                        Next i

                                        'ends a new theoretical curve where a Ph_F = P_F_adim. is calculated
                                        LcRSARisk(lngIncr_y, 1) = V_P_Ar
                                        ' Column 2 is the weighted width limited by the digit cap.
                                        ' The overrun miss term uses this value.
                                        LcRSARisk(lngIncr_y, 2) = Math.Min(V_N_Ar, RSAR)

                                        LcRSARisk(lngIncr_y, 3) = 0
                                        LcRSARisk(lngIncr_y, 4) = Ph_Area

                                        'thresholds @ lda

                                        If iLcR = 3 Then
                                            AF_Exp_1 = Math.Abs(Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4))) ^ beta_b) - Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4) + i_l)) ^ (beta_b)))
                                            LcP_miss_2 = 1 - Math.Round(Math.Exp(alpha_a * (LcRSARisk(lngIncr_y, 1)) ^ (alpha_b)), 12)

                                            LcP_scr_1 = (1 - scry_Move) * AF_Exp_1 + scry_Move
                                            LcP_scx_2 = (1 - scrx_Move) * LcP_miss_2 + scrx_Move

                                            LcAF_Sum(iLcR) = LcAF_Sum(iLcR) + (((LcP_scx_2) * LcP_miss_2 * LcP_scr_1) * AF_Exp_1) / 2
                                        Else
                                            ' AF_Exp_1 is the change in exp(beta_a * d ^ beta_b)
                                            ' between d = |Ph_Area| and d = |Ph_Area + i_l| across
                                            ' this column. LcP_miss_2 is 1 - exp(alpha_a * width ^
                                            ' alpha_b), rounded to 12 places, where width is
                                            ' column 2 scaled by OverAdjust and UnderAdjust.
                                            AF_Exp_1 = Math.Abs(Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4))) ^ beta_b) - Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4) + i_l)) ^ (beta_b)))
                                            LcP_miss_2 = 1 - Math.Round(Math.Exp(alpha_a * (LcRSARisk(lngIncr_y, 2) * OverAdjust * UnderAdjust) ^ (alpha_b)), 12)

                                            ' Each term is blended toward its adj_factor floor: (1
                                            ' - m) * v + m maps v = 0 to m and v = 1 to 1. With m
                                            ' = 0.2 and v = 0.5 the result is 0.6.
                                            LcP_scr_1 = (1 - scry_Move) * AF_Exp_1 + scry_Move
                                            LcP_scx_2 = (1 - scrx_Move) * LcP_miss_2 + scrx_Move

                                            ' Each column adds half the product of the blended
                                            ' miss term, the miss term, the blended location term
                                            ' and the location term. The sum runs over every grid
                                            ' column.
                                            LcAF_Sum(iLcR) = LcAF_Sum(iLcR) + (((LcP_scx_2) * LcP_miss_2 * LcP_scr_1) * AF_Exp_1) / 2
                                        End If

                                    Next


                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob.Fields(NOD_ID). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob.Fields(RSA). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob.Fields(P_LDOR). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob.Fields(RSA_Prob). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob.Fields(Total_Prob). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    recprob.AddNew()
                                    recprob.Fields("NOD_ID").Value = LcRNOD.Fields("NOD_ID").Value
                                    recprob.Fields("RSA").Value = gstrRSACalcTotProb
                                    recprob.Fields("P_LDOR").Value = LcRNOD.Fields("P_LDOR").Value
                                    ' RSA_Prob is stored as 1 minus the summed column terms.
                                    ' Total_Prob scales the flight's P_LDOR by that same value.
                                    recprob.Fields("RSA_Prob").Value = 1 - LcAF_Sum(iLcR)
                                    recprob.Fields("Total_Prob").Value = LcRNOD.Fields("P_LDOR").Value * (1 - LcAF_Sum(iLcR))
                                    recprob.Update()

                                    ' Moves to the next flight. The skip path for an unknown
                                    ' aircraft type moves on by itself before Continue Do.
                                    LcRNOD.MoveNext()
                                Loop
                            End If

                            ' Closed here so the same object can be reopened with the next
                            ' incident's query.
                            LcRNOD.Close()


                        ' Case 2 (TOOR) takes flights with BOUND 'D' on the overrun RSA. It
                        ' follows the steps of case 1, with P_TOOR as the base probability.
                        Case 2
                            LcAC = "D"
                            LcRW = LcRSADefnOR
                            LcRNOD.Open("SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = " & _
                                Chr(34) & LcAC & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(LcRW, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbProjectCn)

                            If Not LcRNOD.EOF Then
                                LcRNOD.MoveFirst()
                                Do Until LcRNOD.EOF


                                    If iLcR = 3 Then GoTo nob
                                    LcRM1.Open("SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [ICAO_Code] = " & _
                                        Chr(34) & Replace("" & LcRNOD.Fields("AIRCRAFT_TYPE").Value, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbmain)

                                    If LcRM1.EOF Then
                                        LcRM1.Close()
                                        LcRM1.Open("SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [IATA_Code] = " & _
                                        Chr(34) & Replace("" & LcRNOD.Fields("AIRCRAFT_TYPE").Value, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbmain)
                                        If LcRM1.EOF Then
                                            LcRM1.Close()
                                            LcRNOD.MoveNext()
                                            Continue Do
                                        End If
                                    End If

                                    If i1 = 0 Then
                                        intrestr = 1
                                    Else
                                        intrestr = 0.46382189239332094 * (1 / (2 * i1 * 0.3048)) * (3.0057 - 6.8326 * Math.Log(LcRM1.Fields("MTOW").Value * 0.4535924) / Math.Log(10) + 31.1482 * Math.Log(i1 * 0.3048) / Math.Log(10)) ^ 2
                                    End If


                                    'UPGRADE_WARNING: Data of type Single has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                                    Ac_group = AircraftGroup(LcRM1.Fields("Wingspan").Value)

                                    LcRM1.Close()
nob:
                                    LcAF_Sum(iLcR) = 0 '

                                    'number of aivros that were contemplated per ro

                                    For lngIncr_y = 1 To lngPos

                                        V_P_Ar = 0
                                        V_N_Ar = 0
                                        V_E_Ar = 0

                                        Ph_Area = (iIni_col + lngIncr_y - 1 - x_AC) * i_l

                                        ' This case starts the cap at 99999999999999 rather than
                                        ' 1000000. For columns whose weighted width stays below
                                        ' 1000000, the two give the same result.
                                        RSAR = 99999999999999.0#

                                        For i = 1 To w

                                            'Plane_Glide
                                            'UPGRADE_WARNING: Couldn't resolve default property of object LcSoloRisk(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                            Select Case LcSoloRisk(i, lngIncr_y, Ac_group)
                                                Case "p"
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * kAC
                                                Case "n"
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                Case "e"
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * intrestr
                                                Case "1"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1

                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(1, Ac_group))
                                                Case "2"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(2, Ac_group))
                                                Case "3"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(3, Ac_group))
                                                Case "4"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(4, Ac_group))
                                            End Select

                                        Next i

                                        'ends a new theoretical curve where a Ph_F = P_F_adim. is calculated
                                        LcRSARisk(lngIncr_y, 1) = V_P_Ar
                                        LcRSARisk(lngIncr_y, 2) = Math.Min(V_N_Ar, RSAR)

                                        LcRSARisk(lngIncr_y, 3) = 0
                                        LcRSARisk(lngIncr_y, 4) = Ph_Area

                                        'thresholds @ lda

                                        If iLcR = 3 Then
                                            AF_Exp_1 = Math.Abs(Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4))) ^ beta_b) - Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4) + i_l)) ^ (beta_b)))
                                            LcP_miss_2 = 1 - Math.Round(Math.Exp(alpha_a * (LcRSARisk(lngIncr_y, 1)) ^ (alpha_b)), 12)

                                            LcP_scr_1 = (1 - scry_Move) * AF_Exp_1 + scry_Move
                                            LcP_scx_2 = (1 - scrx_Move) * LcP_miss_2 + scrx_Move

                                            LcAF_Sum(iLcR) = LcAF_Sum(iLcR) + (((LcP_scx_2) * LcP_miss_2 * LcP_scr_1) * AF_Exp_1) / 2
                                        Else
                                            AF_Exp_1 = Math.Abs(Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4))) ^ beta_b) - Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4) + i_l)) ^ (beta_b)))
                                            LcP_miss_2 = 1 - Math.Round(Math.Exp(alpha_a * (LcRSARisk(lngIncr_y, 2) * OverAdjust * UnderAdjust) ^ (alpha_b)), 12)

                                            LcP_scr_1 = (1 - scry_Move) * AF_Exp_1 + scry_Move
                                            LcP_scx_2 = (1 - scrx_Move) * LcP_miss_2 + scrx_Move

                                            LcAF_Sum(iLcR) = LcAF_Sum(iLcR) + (((LcP_scx_2) * LcP_miss_2 * LcP_scr_1) * AF_Exp_1) / 2
                                        End If

                                    Next

                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob(NOD_ID). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob(RSA). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob(P_TOOR). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob(RSA_Prob). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob(Total_Prob). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    recprob.AddNew()
                                    recprob.Fields("NOD_ID").Value = LcRNOD.Fields("NOD_ID").Value
                                    recprob.Fields("RSA").Value = gstrRSACalcTotProb
                                    recprob.Fields("P_TOOR").Value = LcRNOD.Fields("P_TOOR").Value
                                    ' As in case 1, RSA_Prob is 1 minus the column sum, and
                                    ' Total_Prob scales P_TOOR by it.
                                    recprob.Fields("RSA_Prob").Value = 1 - LcAF_Sum(iLcR)
                                    recprob.Fields("Total_Prob").Value = LcRNOD.Fields("P_TOOR").Value * (1 - LcAF_Sum(iLcR))
                                    recprob.Update()
                                    LcRNOD.MoveNext()

                                Loop
                            End If
                            LcRNOD.Close()

                        ' Case 3 (LDUS) takes flights with BOUND 'A' on the undershoot RSA. The
                        ' grid was read from the undershoot drawing in this pass.
                        Case 3

                            LcAC = "A"
                            LcRW = LcRSADefnUS
                            LcRNOD.Open("SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = " & _
                                Chr(34) & LcAC & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(LcRW, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbProjectCn)

                            If Not LcRNOD.EOF Then
                                LcRNOD.MoveFirst()
                                Do Until LcRNOD.EOF

                                    LcRM1.Open("SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [ICAO_Code] = " & _
                                        Chr(34) & Replace("" & LcRNOD.Fields("AIRCRAFT_TYPE").Value, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbmain)

                                    ' As in cases 1 and 2, a type that matches neither an ICAO nor
                                    ' an IATA code leaves the flight without a row.
                                    If LcRM1.EOF Then
                                        LcRM1.Close()
                                        LcRM1.Open("SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [IATA_Code] = " & _
                                            Chr(34) & Replace("" & LcRNOD.Fields("AIRCRAFT_TYPE").Value, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbmain)
                                        If LcRM1.EOF Then
                                            LcRM1.Close()
                                            LcRNOD.MoveNext()
                                            Continue Do
                                        End If
                                    End If

                                    If i1 = 0 Then
                                        intrestr = 1
                                    Else
                                        intrestr = 0.46382189239332094 * (1 / (2 * i1 * 0.3048)) * (3.0057 - 6.8326 * Math.Log(LcRM1.Fields("MTOW").Value * 0.4535924) / Math.Log(10) + 31.1482 * Math.Log(i1 * 0.3048) / Math.Log(10)) ^ 2
                                    End If
                                    'UPGRADE_WARNING: Data of type Single has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                                    Ac_group = AircraftGroup(LcRM1.Fields("Wingspan").Value)

                                    LcRM1.Close()

                                    LcAF_Sum(iLcR) = 0 '

                                    'number of aivros that were contemplated per ro

                                    For lngIncr_y = 1 To lngPos

                                        V_P_Ar = 0
                                        V_N_Ar = 0
                                        V_E_Ar = 0

                                        Ph_Area = (iIni_col + lngIncr_y - 1 - x_AC) * i_l

                                        RSAR = 99999999999999.0#

                                        For i = 1 To w

                                            'Plane_Glide
                                            'UPGRADE_WARNING: Couldn't resolve default property of object LcSoloRisk(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                            Select Case LcSoloRisk(i, lngIncr_y, Ac_group)
                                                Case "p"
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * kAC
                                                Case "n"
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                Case "e"
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * intrestr
                                                Case "1"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1

                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(1, Ac_group))
                                                Case "2"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(2, Ac_group))
                                                Case "3"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(3, Ac_group))
                                                Case "4"
                                                    'OK
                                                    V_P_Ar = V_P_Ar + i_l
                                                    V_N_Ar = V_N_Ar + i_l * 1
                                                    RSAR = Math.Min(RSAR, V_N_Ar + Deltarisk(4, Ac_group))
                                            End Select

                                        Next i

                                        'ends a new theoretical curve where a Ph_F = P_F_adim. is calculated
                                        LcRSARisk(lngIncr_y, 1) = V_P_Ar
                                        LcRSARisk(lngIncr_y, 2) = Math.Min(V_N_Ar, RSAR)

                                        LcRSARisk(lngIncr_y, 3) = 0
                                        LcRSARisk(lngIncr_y, 4) = Ph_Area

                                        'thresholds @ lda

                                        If iLcR = 3 Then
                                            ' For iLcR = 3, the miss term uses the plain width in
                                            ' column 1 instead of the capped weighted width, and
                                            ' applies no OverAdjust or UnderAdjust scaling.
                                            AF_Exp_1 = Math.Abs(Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4))) ^ beta_b) - Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4) + i_l)) ^ (beta_b)))
                                            LcP_miss_2 = 1 - Math.Round(Math.Exp(alpha_a * (LcRSARisk(lngIncr_y, 1)) ^ (alpha_b)), 12)

                                            LcP_scr_1 = (1 - scry_Move) * AF_Exp_1 + scry_Move
                                            LcP_scx_2 = (1 - scrx_Move) * LcP_miss_2 + scrx_Move

                                            LcAF_Sum(iLcR) = LcAF_Sum(iLcR) + (((LcP_scx_2) * LcP_miss_2 * LcP_scr_1) * AF_Exp_1) / 2
                                        Else
                                            AF_Exp_1 = Math.Abs(Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4))) ^ beta_b) - Math.Exp(beta_a * (Math.Abs(LcRSARisk(lngIncr_y, 4) + i_l)) ^ (beta_b)))
                                            LcP_miss_2 = 1 - Math.Round(Math.Exp(alpha_a * (LcRSARisk(lngIncr_y, 2) * OverAdjust * UnderAdjust) ^ (alpha_b)), 12)

                                            LcP_scr_1 = (1 - scry_Move) * AF_Exp_1 + scry_Move
                                            LcP_scx_2 = (1 - scrx_Move) * LcP_miss_2 + scrx_Move

                                            LcAF_Sum(iLcR) = LcAF_Sum(iLcR) + (((LcP_scx_2) * LcP_miss_2 * LcP_scr_1) * AF_Exp_1) / 2
                                        End If

                                    Next
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob(NOD_ID). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob(RSA). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob(P_LDUS). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob(RSA_Prob). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    'UPGRADE_WARNING: Couldn't resolve default property of object recprob(Total_Prob). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    recprob.AddNew()
                                    recprob.Fields("NOD_ID").Value = LcRNOD.Fields("NOD_ID").Value
                                    recprob.Fields("RSA").Value = gstrRSACalcTotProb
                                    recprob.Fields("P_LDUS").Value = LcRNOD.Fields("P_LDUS").Value
                                    ' Stored as 1 minus the column sum, in the same way as the
                                    ' overrun cases.
                                    recprob.Fields("RSA_Prob").Value = 1 - LcAF_Sum(iLcR)
                                    recprob.Fields("Total_Prob").Value = LcRNOD.Fields("P_LDUS").Value * (1 - LcAF_Sum(iLcR))
                                    recprob.Update()

                                    LcRNOD.MoveNext()

                                Loop
                            End If
                            LcRNOD.Close()


                    End Select

                    ' Cleared after the incident. The reset for each flight inside the cases
                    ' already covers every flight.
                    LcAF_Sum(iLcR) = 0


                    sngProgress = 1
                    LcPB1.ProgressBar1.Value = sngProgress


                Next


                'Calculated next lands vert of overruns (4 and 5) in a x dist ahd and undershoots in x dist behind threshold (4,5,6,if there*


                '*******************LANDS VERTICAL OF OVERUNS: undershoot***************


                For iLcR = 4 To 5
                    ' Incidents 4 and 5 read only the beta pair and the y adjustment from their
                    ' parameter row. No drawing is opened for them.
                    LcRW = "SELECT * FROM [Location_Probability_Model_Parameters] WHERE [Incident] = " & Chr(34) & LcIncName(iLcR) & Chr(34)
                    LcRM.Open(LcRW, gdbmain)
                    LcRM.MoveFirst()

                    beta_a = LcRM.Fields("y_a_Raw").Value
                    beta_b = LcRM.Fields("y_b_Raw").Value
                    scry_Move = LcRM.Fields("y_adj_factor").Value
                    scry_a = LcRM.Fields("y_max_dist").Value
                    LcRM.Close()

                    ' A Null field prints as an empty string, so a missing side width skips the
                    ' incident. Setting iLcR to 5 makes Next step to 6, so an empty width found at
                    ' incident 4 skips incident 5 as well. The parameter row has already been read
                    ' by then.
                    If (recRWYProb.Fields("Side_RSA_right_width").Value).ToString = "" Or (recRWYProb.Fields("Side_RSA_left_width").Value).ToString = "" Then

                        iLcR = 5

                    Else


                        sngProgress = 0 'toqui lo puse con el numero de cols
                        LcPB1.ProgressBar1.Maximum = 1
                        LcPB1.ProgressBar1.Step = 1
                        LcPB1.Visible = True
                        LcPB1.Text = "Running RSA " & recRWYProb.Fields("RWY_ID").Value & " (" & LcIncName(iLcR) & "): Calculating total probability..."
                        LcPB1.ProgressBar1.Value = 1
                        LcPB1.ProgressBar1.Value = 0

                        Select Case iLcR

                            Case 4

                                LcAC = "A"
                                LcRW = gstrRSACalcTotProb
                                ' Case 4 (LDVO) selects flights by the runway ID itself rather
                                ' than an RSA name. Each flight's Wingspan is read from
                                ' NOD_Probabilities.
                                LcRNOD.Open("SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDVO, [NOD_Probabilities].Wingspan FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = " & _
                                Chr(34) & LcAC & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(LcRW, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbProjectCn)

                                If Not LcRNOD.EOF Then
                                    LcRNOD.MoveFirst()
                                    Do Until LcRNOD.EOF

                                        ' With gbolICAO the full side widths are used. Otherwise
                                        ' half the flight's wingspan is first taken off each side,
                                        ' with Math.Max flooring the result at 0. For example, a
                                        ' right width of 75 and a wingspan of 30 give 60 for that
                                        ' side, and a wingspan of 160 gives 0.
                                        If gbolICAO Then

                                            AF_Sum = Math.Exp(beta_a * Math.Max(0, recRWYProb.Fields("Side_RSA_right_width").Value) ^ beta_b) + Math.Exp(beta_a * Math.Max(0, recRWYProb.Fields("Side_RSA_left_width").Value) ^ beta_b)
                                        Else
                                            AF_Sum = Math.Exp(beta_a * (Math.Max(0, recRWYProb.Fields("Side_RSA_right_width").Value - LcRNOD.Fields("Wingspan").Value / 2)) ^ beta_b) + Math.Exp(beta_a * (Math.Max(0, recRWYProb.Fields("Side_RSA_left_width").Value - LcRNOD.Fields("Wingspan").Value / 2)) ^ beta_b)
                                        End If
                                        LcP_scr_1 = (1 - scry_Move) * AF_Sum + scry_Move
                                        ' The blended term times the sum of the two side terms,
                                        ' halved. Unlike incidents 1 to 3, this value is stored as
                                        ' RSA_Prob directly, not subtracted from 1.
                                        LcAF_Sum(iLcR) = LcP_scr_1 * AF_Sum / 2

                                        recprob.AddNew()
                                        recprob.Fields("NOD_ID").Value = LcRNOD.Fields("NOD_ID").Value
                                        recprob.Fields("RSA").Value = gstrRSACalcTotProb

                                        recprob.Fields("P_LDVO").Value = LcRNOD.Fields("P_LDVO").Value
                                        recprob.Fields("RSA_Prob").Value = LcAF_Sum(iLcR)
                                        recprob.Fields("Total_Prob").Value = (LcRNOD.Fields("P_LDVO").Value * LcAF_Sum(iLcR))
                                        recprob.Update()

                                        LcRNOD.MoveNext()
                                    Loop
                                End If
                                LcRNOD.Close()

                            ' Case 5 (TOVO) takes flights with BOUND 'D' and applies the same
                            ' side-width rule, with P_TOVO as the base probability.
                            Case 5

                                LcAC = "D"
                                LcRW = gstrRSACalcTotProb

                                LcRNOD.Open("SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].wingspan, [NOD_Probabilities].P_TOVO FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = " & _
                                    Chr(34) & LcAC & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(LcRW, Chr(34), Chr(34) & Chr(34)) & Chr(34), gdbProjectCn)

                                If Not LcRNOD.EOF Then
                                    LcRNOD.MoveFirst()
                                    Do Until LcRNOD.EOF

                                        If gbolICAO Then

                                            AF_Sum = Math.Exp(beta_a * Math.Max(0, recRWYProb.Fields("Side_RSA_right_width").Value) ^ beta_b) + Math.Exp(beta_a * Math.Max(0, recRWYProb.Fields("Side_RSA_left_width").Value) ^ beta_b)
                                        Else
                                            AF_Sum = Math.Exp(beta_a * (Math.Max(0, recRWYProb.Fields("Side_RSA_right_width").Value - LcRNOD.Fields("Wingspan").Value / 2)) ^ beta_b) + Math.Exp(beta_a * (Math.Max(0, recRWYProb.Fields("Side_RSA_left_width").Value - LcRNOD.Fields("Wingspan").Value / 2)) ^ beta_b)
                                        End If
                                        ' The same blend toward y_adj_factor, then halved as in
                                        ' case 4. The result is stored directly as RSA_Prob.
                                        LcP_scr_1 = (1 - scry_Move) * AF_Sum + scry_Move
                                        LcAF_Sum(iLcR) = LcP_scr_1 * AF_Sum / 2


                                        recprob.AddNew()
                                        recprob.Fields("NOD_ID").Value = LcRNOD.Fields("NOD_ID").Value
                                        recprob.Fields("RSA").Value = gstrRSACalcTotProb

                                        recprob.Fields("P_TOVO").Value = LcRNOD.Fields("P_TOVO").Value
                                        recprob.Fields("RSA_Prob").Value = LcAF_Sum(iLcR)
                                        recprob.Fields("Total_Prob").Value = (LcRNOD.Fields("P_TOVO").Value * LcAF_Sum(iLcR))
                                        recprob.Update()

                                        LcRNOD.MoveNext()

                                    Loop
                                End If
                                LcRNOD.Close()

                        End Select


                        sngProgress = 1
                        LcPB1.ProgressBar1.Value = sngProgress

                    End If

                Next

                ' Hides the bar between runways. The next runway makes it visible again with its
                ' own text.
                LcPB1.ProgressBar1.Value = 0
                LcPB1.Visible = False

                recprob.Close()

                recRWYProb.MoveNext()
            Loop
            ' Excel is quit once every runway is done. Each drawing workbook was already closed
            ' after its incident.
            xls.Quit()

            r = CreateObject("ADODB.Recordset")

            ' Runways here are the ones calculated above.
            If gbolAllRSATotProb Then
                LcRW = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
            Else
                LcRW = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID _
                    & " AND [RWY_ID] = " & Chr(34) & Replace(gstrRSACalcTotProb, Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End If

            'UPGRADE_WARNING: Couldn't resolve default property of object gdbmain. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            r.Open(LcRW, gdbmain, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Opened with a dynamic, optimistic cursor so that each runway row can be updated in
            ' place.
            If Not r.EOF Then r.MoveFirst()

            Do While Not r.EOF

                ' Marks each runway calculated in this run. The missing-drawing exits jump past
                ' this loop, so in those runs no flag is changed.
                r.Fields("CTRL_TotProbRisk").Value = True

                r.Update()
                r.MoveNext()

            Loop
            r.Close()

        End If '.EOF

' Reached from the normal end, from the no-runway branch and from both missing-drawing jumps.
CloseDB:
        gdbProjectCn.Close()
        gdbmain.Close()


    End Sub

End Module
