' Scores the runway safety areas of the current project, either all of them or the one selected,
' by reading each area's overrun and undershoot drawings from Excel and writing one probability
' row per aircraft movement and incident type to the project database. For each area, three passes
' (LDOR, TOOR and LDUS) each load model coefficients from the main database, copy the drawing's
' grid of cell codes into PRMRCTN and close the workbook. Each pass then looks up the MTOW and
' wingspan of every matching movement's aircraft and sums a term over the grid's columns. Result
' rows are appended to RSA_Probabilities_Risk, and the selected runway rows are then flagged
' through CTRL_TotProbRisk. Database paths, project id, project folder and the selection come from
' globals, and gstrRSACalcTotProb is overwritten with each area processed.
Partial Module General

    Public Sub Risk()

        ' Only indexes 1 to 3 of these two arrays are used, matched to the incident counter h, so
        ' Runway(h) is the drawing workbook and DataBound(h) the incident code (LDOR, TOOR, LDUS)
        ' for the same pass.
        Dim Runway(3) As String
        Dim DataBound(3) As String

        'declare new acces object
        Dim db As ADODB.Connection
        Dim dbproject As ADODB.Connection
        Dim Aa As Double
        Dim Ab As Double
        Dim A2 As Double
        Dim B2 As Double
        Dim CountProb As Single
        Dim rs1 As ADODB.Recordset
        Dim rs2 As ADODB.Recordset
        Dim rs3 As ADODB.Recordset
        Dim rs4 As ADODB.Recordset
        Dim rs5 As ADODB.Recordset
        Dim rscount As ADODB.Recordset
        Dim strSQL As String
        Dim App As Microsoft.Office.Interop.Excel.Application
        Dim PRM1oc As Double
        Dim PRM2oc As Double
        Dim BaseC As Integer
        Dim FactorW As Integer
        Dim AcGroup As Integer
        Dim Pla As Double
        Dim h As Integer
        Dim c As Integer
        Dim j As Integer
        Dim a As Integer
        Dim w As Integer
        Dim dx As Double
        Dim Alc As Double
        ' Indexed by h; the slot for the current pass holds the running column sum for one
        ' movement at a time.
        Dim CListoc(3) As Double
        Dim Clistcol(120) As Double
        Dim Ablim As Double
        Dim IllocS1 As Integer
        Dim IllocS2 As Integer
        Dim IallocR As Integer
        Dim NumFilas As Integer
        Dim NumColumn As Integer
        Dim DeltaAL2 As Double
        Dim As1 As String
        Dim As2 As String
        Dim strBound As String
        Dim strRWY As String
        ' Grid of cell codes read from the drawing, indexed by row, column and a layer from 1 to
        ' 6; it is redimensioned per incident once the sheet gives its real size, so these bounds
        ' are only the starting shape.
        Dim PRMRCTN(140, 120, 4) As String

        Dim PCl As Double
        Dim xacum As Double
        Dim bs As Double
        Dim Sumaux As Double
        Dim ArSlot As Double
        ' Per-column working values: 1 is the summed length of non-blank cells, 2 the weighted
        ' length capped by any feature cell, 3 is always set to zero, and 4 is the column's signed
        ' distance from the reference column.
        Dim ProbBlock(120, 4) As Double
        Dim ProgressCount As Integer
        ' ProgressBar here is a form type whose own ProgressBar1 control is stepped once per
        ' incident pass.
        Dim ProgressBar1 As ProgressBar

        Dim ratio As Double

        Dim myWB As Microsoft.Office.Interop.Excel.Workbook
        Dim myWS As Microsoft.Office.Interop.Excel.Worksheet
        Dim grad As Double
        Dim ratiolin As Double

        'create connection to data bases
        db = New ADODB.Connection
        db.Provider = "Microsoft.Jet.OLEDB.4.0"
        db.Open(gdbmainname)
        dbproject = New ADODB.Connection
        dbproject.Provider = "Microsoft.Jet.OLEDB.4.0"
        dbproject.Open(gdbproject)


        'define controls
        rs1 = CreateObject("ADODB.Recordset")
        rs3 = CreateObject("ADODB.Recordset")
        rs2 = CreateObject("ADODB.Recordset")
        rs4 = CreateObject("ADODB.Recordset")
        rs5 = CreateObject("ADODB.Recordset")

        ' One Excel instance serves the whole run and is quit on the normal path and on both early
        ' exits; workbooks are opened and closed inside the incident loop.
        App = CreateObject("Excel.Application")

        'verify if we calculate risks for all RSA's in the project or for selected RSA in the new combo box

        With rs2
            ' With the all-RSA flag set, every runway row of the project is processed, otherwise
            ' only the row whose RWY_ID equals the selected name; embedded double quotes are
            ' doubled so the name stays one Jet string literal.
            If gbolAllRSATotProb = True Then
                strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
            Else
                strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = " & Chr(34) & Replace(gstrRSACalcTotProb, Chr(34), Chr(34) & Chr(34)) & Chr(34)
            End If

            .Open(strSQL, db)

            ' An empty result means the chosen RSA has no runway row, so a warning is shown and
            ' nothing is computed; Excel and the connections are still released after the With
            ' block.
            If Not .EOF Then .MoveFirst()
            If .EOF Then
                MessageBox.Show("Selected RSA has not been defined.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                rs2.Close()
            Else

                ProgressBar1 = New ProgressBar

                'verify if at least somenone exists with overrun document defined
                While Not rs2.EOF

                    'assign RSA active
                    gstrRSACalcTotProb = rs2.Fields("RWY_ID").Value
                    ' A null or empty overrun file name stops the whole run, not just this RSA:
                    ' Excel is quit and both connections closed before leaving, and rows already
                    ' written for earlier RSAs stay in the results table.
                    If IsDBNull(rs2.Fields("RSA_file_overrun").Value) OrElse rs2.Fields("RSA_file_overrun").Value = Nothing Then
                        MessageBox.Show("Geometric drawing of RSA " & gstrRSACalcTotProb & " for overruns was not found. Please verify if a drawing excel file has been created for it.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        rs2.Close()
                        App.Quit()
                        ProgressBar1.Visible = False
                        dbproject.Close()
                        db.Close()
                        Exit Sub
                    Else
                        ' Both overrun passes read the same overrun drawing, so slots 1 and 2 hold
                        ' the same path, built under the application's startup folder and the
                        ' project folder.
                        Runway(1) = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & rs2.Fields("RSA_file_overrun").Value
                        Runway(2) = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & rs2.Fields("RSA_file_overrun").Value
                    End If

                    ' Same check for the undershoot drawing, which feeds only the third pass.
                    If IsDBNull(rs2.Fields("RSA_file_undershoot").Value) OrElse rs2.Fields("RSA_file_undershoot").Value = Nothing Then
                        MessageBox.Show("Geometric drawing of RSA " & gstrRSACalcTotProb & " for undershoots was not found. Please verify if a drawing excel file has been created for it.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        rs2.Close()
                        App.Quit()
                        ProgressBar1.Visible = False
                        dbproject.Close()
                        db.Close()
                        Exit Sub
                    Else
                        Runway(3) = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & rs2.Fields("RSA_file_undershoot").Value
                    End If

                    'select file data to be opened and verify that RSA files have been created

                    DataBound(1) = "LDOR"
                    DataBound(2) = "TOOR"
                    DataBound(3) = "LDUS"

                    'calculates the probability of having A or D (nodes not overruns) depending of the parallel runway position
                    As1 = RWYtoRSA(gstrRSACalcTotProb, "OR") ' "A"
                    As2 = RWYtoRSA(gstrRSACalcTotProb, "US") ' "D"

                    ' The results table is opened once per RSA and receives one appended row per
                    ' movement and incident; it is closed at the end of this RSA's passes.
                    rs4.Open("[RSA_Probabilities_Risk]", dbproject, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

                    grad = 0
                    Alc = 15
                    ArSlot = 1

                    ' With grad 0 and Alc 15, both factors come out as exactly 1: ratiolin =
                    ' 1/(0+1) and ratio = 1/(0.01*(15-(15-0))+1) = 1/(0+1), so the overrun passes
                    ' use the capped weighted length unscaled unless these inputs change.
                    ratiolin = 1 / (0.07 * grad * 3.28083 / 1000 + 1)
                    ratio = 1 / (0.01 * (Alc - (15 - 1.981 * (grad * 3.28083 / 1000))) + 1)

                    'PARAMETROS PARALELO
                    PCl = 1.1363636363636365
                    BaseC = 63
                    FactorW = 10

                    ProgressCount = 0
                    ' The bar advances by one after each of the three incident passes, then is
                    ' reset and hidden after each RSA.
                    ProgressBar1.ProgressBar1.Maximum = 3
                    ProgressBar1.ProgressBar1.Step = 1
                    ProgressBar1.Visible = True
                    ProgressBar1.Text = "Running RSA " & rs2.Fields("RWY_ID").Value & "..."

                    'loop for the 3 types of produce accidents: LDOR, TOOR, LDUS
                    For h = 1 To 3

                        ' Aa and Ab feed the length term Pla, and A2 and B2 feed the location term
                        ' PRM2oc below; only the first parameter row for the incident code is
                        ' read.
                        strSQL = "SELECT * FROM [Location_Probability_Model_Parameters] WHERE [Incident] = " & Chr(34) & DataBound(h) & Chr(34)
                        rs1.Open(strSQL, db)
                        rs1.MoveFirst()
                        Aa = rs1.Fields("x_a_Raw").Value
                        Ab = rs1.Fields("x_b_Raw").Value
                        A2 = rs1.Fields("y_a_Raw").Value
                        B2 = rs1.Fields("y_b_Raw").Value

                        rs1.Close()
                        'Excel opens the selected file
                        myWB = App.Workbooks.Open(Runway(h))
                        myWS = myWB.Worksheets.Item(1)
                        myWB = App.Workbooks.Open(Runway(h))
                        myWS = myWB.Worksheets.Item(1)

                        'Programa ARC Overun Risk Assesment - RESA Calculation Methodology ****
                        'Calculations for Num runs and number of NODs A or D in RWY A/D per Statistical area Zone
                        dx = myWS.Range("E5").Value * 3.28083
                        PRM1oc = 1
                        CountProb = 0

                        ' EB3 and EB4 give the first and last grid columns, and EB6 the last grid
                        ' row, with rows starting at 11; for example, EB3 = 20, EB4 = 80 and EB6 =
                        ' 40 give 61 columns and 30 rows.
                        IallocR = myWS.Range("EB3").Value
                        IllocS1 = myWS.Range("EB4").Value
                        IllocS2 = myWS.Range("EB6").Value
                        NumColumn = IllocS1 - IallocR + 1
                        NumFilas = IllocS2 - 11 + 1
                        ' ReDim without Preserve empties the grid for each incident, which matters
                        ' because the fill step below writes only empty slots.
                        ReDim PRMRCTN(NumFilas, NumColumn, 6)
                        ReDim Clistcol(NumColumn)

                        ' Offsets are taken from A10, so grid row w is sheet row 10 + w and grid
                        ' column a is sheet column IallocR + a - 1; a = 1 is column IallocR.
                        Dim xBase = myWS.Range("A10")


                        ' This first pass over the drawing copies each cell into all six layers
                        ' and counts e cells, then widens feature cells sideways.
                        For a = 1 To NumColumn
                            For w = 1 To NumFilas
                                For c = 1 To 6
                                    'gets the text of the cell and checks if the cell has a value "PRMRNCTN" array
                                    strSQL = xBase.Offset(1 + w - 1, IallocR + a - 2).Value

                                    ' A slot already filled by a neighbour's sideways spread keeps
                                    ' that value, so a feature code spread rightward wins over the
                                    ' cell's own content; in string comparison an empty string
                                    ' also equals Nothing, so blank slots are refilled.
                                    If PRMRCTN(w, a, c) = Nothing Then
                                        PRMRCTN(w, a, c) = xBase.Offset(1 + w - 1, IallocR + a - 2).Value
                                    End If
                                Next

                                'thrashold
                                If CStr(xBase.Offset(1 + w - 1, IallocR + a - 2).Value) = "e" Then
                                    CountProb = CountProb + dx
                                End If

                                ' A cell coded 1 to 4 is copied into the same row of OffsetCol(c)
                                ' columns on each side, a separate width for each layer, and is
                                ' clipped at the grid edges; leftward copies overwrite columns
                                ' already read.
                                If CStr(xBase.Offset(1 + w - 1, IallocR + a - 2).Value) = "1" Or CStr(xBase.Offset(1 + w - 1, IallocR + a - 2).Value) = "2" Or CStr(xBase.Offset(1 + w - 1, IallocR + a - 2).Value) = "3" Or CStr(xBase.Offset(1 + w - 1, IallocR + a - 2).Value) = "4" Then
                                    For c = 1 To 6
                                        'distance from the threshhold where a runway safety feature was introduced
                                        For j = 1 To OffsetCol(c)
                                            If a - j >= 1 Then
                                                PRMRCTN(w, a - j, c) = xBase.Offset(1 + w - 1, IallocR + a - 2).Value
                                            End If

                                            If a + j <= NumColumn Then
                                                PRMRCTN(w, a + j, c) = xBase.Offset(1 + w - 1, IallocR + a - 2).Value
                                            End If

                                        Next
                                    Next
                                End If


                            Next
                        Next

                        ' Averaged over all columns: with dx = 10, six e cells across three
                        ' columns give 60 / 3 = 20.
                        CountProb = CountProb / NumColumn

                        ' The range reference is dropped and the workbook closed before scoring;
                        ' from here on, PRMRCTN is the only copy of the drawing.
                        xBase = Nothing

                        myWB.Close()
                        ' ProbBlock is resized to this drawing's column count for the scoring
                        ' loops.
                        ReDim ProbBlock(NumColumn, 4)

                        ' The three branches run the same scoring and differ in bound letter,
                        ' runway identifier and probability field: case 1 uses A, As1 and P_LDOR;
                        ' case 2 uses D, As1 and P_TOOR; case 3 uses A, As2 and P_LDUS.
                        Select Case h

                            Case 1
                                'define NOD file to analyze A or D in rwy depending of Base RWY
                                'define RSA position relative to rwy base, rwy base could be (A or D)

                                strBound = "A"
                                strRWY = As1
                                ' Movements come from the project database, joining each NOD's
                                ' probabilities to its aircraft type; embedded quotes in the
                                ' runway name are doubled for the Jet literal.
                                strSQL = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                rs3.Open(strSQL, dbproject)
                                If Not rs3.EOF Then
                                    rs3.MoveFirst()
                                    While Not rs3.EOF
                                        'this module includes all probability for LDOR in this case

                                        If h <> 3 Then
                                            ' The aircraft type is matched first on ICAO_Code,
                                            ' then on IATA_Code; appending an empty string turns a
                                            ' null type into an empty one before the quotes are
                                            ' doubled.
                                            strSQL = "SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [ICAO_Code] = " & Chr(34) & Replace(rs3.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                            rs5.Open(strSQL, db)
                                            If rs5.EOF Then
                                                rs5.Close()
                                                strSQL = "SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [IATA_Code] = " & Chr(34) & Replace(rs3.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                                rs5.Open(strSQL, db)
                                                If rs5.EOF Then
                                                    rs5.Close()
                                                    ' If the type matches in neither column, this
                                                    ' movement gets no row, and the next movement is
                                                    ' read.
                                                    rs3.MoveNext()
                                                    Continue While
                                                End If
                                            End If

                                            ' With no e cells the term is 1, which also keeps
                                            ' Math.Log away from zero; otherwise PRM1oc squares a
                                            ' sum of the base-10 logs of the aircraft's MTOW and
                                            ' of the average e length per column, then divides by
                                            ' twice that length and scales by a constant.
                                            If CountProb = 0 Then
                                                PRM1oc = 1
                                            Else
                                                PRM1oc = (1 / (2 * (CountProb))) * 0.46382189239332094 * (3.0057 - (6.8326 * Math.Log(rs5.Fields("MTOW").Value) / Math.Log(10)) + (31.1482 * Math.Log(CountProb) / Math.Log(10))) ^ 2
                                            End If

                                            ' AcGroup selects which of the six grid layers is
                                            ' scored for this aircraft, so it must fall within the
                                            ' layer range filled above.
                                            AcGroup = AircraftGroup(rs5.Fields("Wingspan").Value)
                                            rs5.Close()
                                        End If

                                        ' CListoc(h) sums one term per column for this movement,
                                        ' so it is cleared before each movement.
                                        CListoc(h) = 0

                                        For a = 1 To NumColumn

                                            xacum = 0
                                            bs = 0
                                            Sumaux = 0

                                            ' traversing cell from the array table per row
                                            DeltaAL2 = (IallocR + a - 1 - BaseC) * dx

                                            ' Starting far above any column total makes
                                            ' Math.Min(bs, Ablim) equal bs when the column has no
                                            ' feature cell.
                                            Ablim = 99999999999999

                                            For w = 1 To NumFilas

                                                strSQL = PRMRCTN(w, a, AcGroup)
                                                ' Every non-blank code adds dx to xacum; bs adds dx
                                                ' weighted by PCl for p, by PRM1oc for e and by 1
                                                ' otherwise, and each feature code k caps the column
                                                ' at the bs reached so far plus Deltarisk(k,
                                                ' AcGroup).
                                                Select Case PRMRCTN(w, a, AcGroup)

                                                    Case "p"                            'Presence
                                                        xacum = xacum + dx
                                                        bs = bs + dx * PCl
                                                    Case "n"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1

                                                    Case "e"                            'calculates probability of deviation from centerline or takeoff depending of the model
                                                        xacum = xacum + dx
                                                        bs = bs + dx * PRM1oc


                                                    Case "1"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(1, AcGroup))

                                                    Case "2"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        ' Worked case with dx = 10: cells n, n, 2, n and
                                                        ' Deltarisk(2, g) = 5 give bs 30 at the feature, so
                                                        ' Ablim = 35; bs ends at 40, and the capped value
                                                        ' stored is 35.
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(2, AcGroup))
                                                    Case "3"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(3, AcGroup))

                                                    Case "4"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(4, AcGroup))

                                                    Case Else                           'if its blank then nothing happens

                                                End Select

                                            Next


                                            ProbBlock(a, 1) = xacum
                                            ProbBlock(a, 2) = Math.Min(bs, Ablim)
                                            ProbBlock(a, 3) = 0
                                            ProbBlock(a, 4) = DeltaAL2

                                            ' Both paths take the location term as the difference
                                            ' of exp(A2 * |d|^B2) between the column's edges d and
                                            ' d + dx; the undershoot pass uses the raw length
                                            ' xacum in Pla, the overrun passes use the capped
                                            ' weighted length times ratiolin and ratio, and each
                                            ' column adds half of Pla times that difference.
                                            If h = 3 Then
                                                PRM2oc = Math.Abs(Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4)))) ^ B2) - Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4) + dx))) ^ B2))
                                                Pla = 1 - Math.Exp(Aa * ProbBlock(a, 1) ^ Ab)
                                                CListoc(h) = CListoc(h) + (Pla * PRM2oc / 2)
                                            Else
                                                PRM2oc = Math.Abs(Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4)))) ^ B2) - Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4) + dx))) ^ B2))
                                                Pla = 1 - Math.Exp(Aa * (ProbBlock(a, 2) * ratiolin * ratio) ^ Ab)
                                                CListoc(h) = CListoc(h) + (Pla * PRM2oc / 2)
                                            End If

                                        Next

                                        ' One row per movement: RSA_Prob is 1 minus the column
                                        ' sum, and Total_Prob scales the movement's P_LDOR by it,
                                        ' so a sum of 0.2 with P_LDOR 0.001 stores 0.8 and 0.0008.
                                        rs4.AddNew()
                                        'ANADE NUMERO Y TIPO DEAERONAVE (deben ser los mismos para todos los sets)
                                        rs4.Fields("NOD_ID").Value = rs3.Fields("NOD_ID").Value
                                        rs4.Fields("RSA").Value = gstrRSACalcTotProb
                                        rs4.Fields("P_LDOR").Value = rs3.Fields("P_LDOR").Value
                                        rs4.Fields("RSA_Prob").Value = 1 - CListoc(h)
                                        rs4.Fields("Total_Prob").Value = rs3.Fields("P_LDOR").Value * (1 - CListoc(h))

                                        rs4.Update()

                                        rs3.MoveNext()
                                    End While
                                End If
                                ' The movement recordset is closed after each pass so it can be
                                ' reopened with the next pass's query.
                                rs3.Close()


                            Case 2
                                strBound = "D"
                                strRWY = As1
                                ' Same query as the first branch but with bound D; the runway is
                                ' still As1, the identifier obtained for overruns.
                                strSQL = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                rs3.Open(strSQL, dbproject)
                                If Not rs3.EOF Then
                                    rs3.MoveFirst()
                                    While Not rs3.EOF
                                        'this module includes all probability for TOOR in this case

                                        If h <> 3 Then
                                            strSQL = "SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [ICAO_Code] = " & Chr(34) & Replace(rs3.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                            rs5.Open(strSQL, db)
                                            If rs5.EOF Then
                                                rs5.Close()
                                                strSQL = "SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [IATA_Code] = " & Chr(34) & Replace(rs3.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                                rs5.Open(strSQL, db)
                                                If rs5.EOF Then
                                                    rs5.Close()
                                                    rs3.MoveNext()
                                                    Continue While
                                                End If
                                            End If

                                            If CountProb = 0 Then
                                                PRM1oc = 1
                                            Else
                                                PRM1oc = (1 / (2 * (CountProb))) * 0.46382189239332094 * (3.0057 - (6.8326 * Math.Log(rs5.Fields("MTOW").Value) / Math.Log(10)) + (31.1482 * Math.Log(CountProb) / Math.Log(10))) ^ 2
                                            End If

                                            AcGroup = AircraftGroup(rs5.Fields("Wingspan").Value)
                                            rs5.Close()
                                        End If

                                        CListoc(h) = 0

                                        For a = 1 To NumColumn

                                            xacum = 0
                                            bs = 0
                                            Sumaux = 0

                                            ' traversing cell from the array table per row
                                            DeltaAL2 = (IallocR + a - 1 - BaseC) * dx

                                            Ablim = 99999999999999

                                            For w = 1 To NumFilas

                                                Select Case PRMRCTN(w, a, AcGroup)

                                                    Case "p"                            'Presence
                                                        xacum = xacum + dx
                                                        bs = bs + dx * PCl
                                                    Case "n"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1

                                                    Case "e"                            'calculates probability of deviation from centerline or takeoff depending of the model
                                                        xacum = xacum + dx
                                                        bs = bs + dx * PRM1oc


                                                    Case "1"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(1, AcGroup))


                                                    Case "2"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(2, AcGroup))

                                                    Case "3"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(3, AcGroup))

                                                    Case "4"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(4, AcGroup))
                                                    Case Else                           'if its blank then nothing happens
                                                        Exit Select
                                                End Select

                                            Next

                                            ProbBlock(a, 1) = xacum
                                            ProbBlock(a, 2) = Math.Min(bs, Ablim)
                                            ProbBlock(a, 3) = 0
                                            ProbBlock(a, 4) = DeltaAL2

                                            If h = 3 Then
                                                PRM2oc = Math.Abs(Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4)))) ^ B2) - Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4) + dx))) ^ B2))
                                                Pla = 1 - Math.Exp(Aa * ProbBlock(a, 1) ^ Ab)
                                                CListoc(h) = CListoc(h) + (Pla * PRM2oc / 2)
                                            Else
                                                PRM2oc = Math.Abs(Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4)))) ^ B2) - Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4) + dx))) ^ B2))
                                                Pla = 1 - Math.Exp(Aa * (ProbBlock(a, 2) * ratiolin * ratio) ^ Ab)
                                                CListoc(h) = CListoc(h) + (Pla * PRM2oc / 2)
                                            End If

                                        Next

                                        ' Same result row as the first branch, but copying and
                                        ' scaling P_TOOR.
                                        rs4.AddNew()
                                        'ANADE NUMERO Y TIPO DEAERONAVE (deben ser los mismos para todos los sets)
                                        rs4.Fields("NOD_ID").Value = rs3.Fields("NOD_ID").Value
                                        rs4.Fields("RSA").Value = gstrRSACalcTotProb
                                        rs4.Fields("P_TOOR").Value = rs3.Fields("P_TOOR").Value
                                        rs4.Fields("RSA_Prob").Value = 1 - CListoc(h)
                                        rs4.Fields("Total_Prob").Value = rs3.Fields("P_TOOR").Value * (1 - CListoc(h))

                                        rs4.Update()

                                        rs3.MoveNext()
                                    End While
                                End If
                                rs3.Close()

                            Case 3
                                strBound = "A"
                                strRWY = As2
                                ' Undershoot movements use bound A on the runway identifier As2
                                ' from the US lookup.
                                strSQL = "SELECT [NOD_Probabilities].NOD_ID, [NOD_Probabilities].P_LDOR, [NOD_Probabilities].P_LDUS, [NOD_Probabilities].P_TOOR, [NOD_Final].AIRCRAFT_TYPE FROM [NOD_Probabilities] INNER JOIN [NOD_Final] ON [NOD_Probabilities].NOD_ID = [NOD_Final].NOD_ID WHERE [NOD_Final].BOUND = " & Chr(34) & strBound & Chr(34) & " AND [NOD_Final].RUNWAY_ID = " & Chr(34) & Replace(strRWY, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                rs3.Open(strSQL, dbproject)
                                If Not rs3.EOF Then
                                    rs3.MoveFirst()
                                    While Not rs3.EOF
                                        'this module includes all probability for LDUS in this case

                                        If h = 3 Then
                                            strSQL = "SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [ICAO_Code] = " & Chr(34) & Replace(rs3.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                            rs5.Open(strSQL, db)
                                            If rs5.EOF Then
                                                rs5.Close()
                                                strSQL = "SELECT [MTOW],[Wingspan] FROM [Aircraft] WHERE [IATA_Code] = " & Chr(34) & Replace(rs3.Fields("AIRCRAFT_TYPE").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34)
                                                rs5.Open(strSQL, db)
                                                If rs5.EOF Then
                                                    rs5.Close()
                                                    rs3.MoveNext()
                                                    Continue While
                                                End If
                                            End If

                                            If CountProb = 0 Then
                                                PRM1oc = 1
                                            Else
                                                PRM1oc = (1 / (2 * (CountProb))) * 0.46382189239332094 * (3.0057 - (6.8326 * Math.Log(rs5.Fields("MTOW").Value) / Math.Log(10)) + (31.1482 * Math.Log(CountProb) / Math.Log(10))) ^ 2
                                            End If

                                            AcGroup = AircraftGroup(rs5.Fields("Wingspan").Value)
                                            rs5.Close()
                                        End If

                                        CListoc(h) = 0

                                        For a = 1 To NumColumn

                                            xacum = 0
                                            bs = 0
                                            Sumaux = 0

                                            ' traversing cell from the array table per row
                                            DeltaAL2 = (IallocR + a - 1 - BaseC) * dx

                                            Ablim = 99999999999999

                                            For w = 1 To NumFilas

                                                Select Case PRMRCTN(w, a, AcGroup)

                                                    Case "p"                            'Presence
                                                        xacum = xacum + dx
                                                        bs = bs + dx * PCl
                                                    Case "n"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1

                                                    Case "e"                            'calculates probability of deviation from centerline or takeoff depending of the model
                                                        xacum = xacum + dx
                                                        bs = bs + dx * PRM1oc


                                                    Case "1"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(1, AcGroup))


                                                    Case "2"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(2, AcGroup))

                                                    Case "3"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(3, AcGroup))

                                                    Case "4"
                                                        xacum = xacum + dx
                                                        bs = bs + dx * 1
                                                        Ablim = Math.Min(Ablim, bs + Deltarisk(4, AcGroup))

                                                    Case Else                           'if its blank then nothing happens
                                                        Exit Select
                                                End Select

                                            Next

                                            ProbBlock(a, 1) = xacum
                                            ProbBlock(a, 2) = Math.Min(bs, Ablim)
                                            ProbBlock(a, 3) = 0
                                            ProbBlock(a, 4) = DeltaAL2

                                            ' Here h is 3, so only the first path runs, and Pla
                                            ' uses xacum, the plain length of non-blank cells,
                                            ' rather than the capped weighted one.
                                            If h = 3 Then
                                                PRM2oc = Math.Abs(Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4)))) ^ B2) - Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4) + dx))) ^ B2))
                                                Pla = 1 - Math.Exp(Aa * ProbBlock(a, 1) ^ Ab)
                                                CListoc(h) = CListoc(h) + (Pla * PRM2oc / 2)
                                            Else
                                                PRM2oc = Math.Abs(Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4)))) ^ B2) - Math.Exp(A2 * (Math.Abs((ProbBlock(a, 4) + dx))) ^ B2))
                                                Pla = 1 - Math.Exp(Aa * (ProbBlock(a, 2) * ratiolin * ratio) ^ Ab)
                                                CListoc(h) = CListoc(h) + (Pla * PRM2oc / 2)
                                            End If

                                        Next

                                        ' Result row for the undershoot pass, copying and scaling
                                        ' P_LDUS.
                                        rs4.AddNew()
                                        'ANADE NUMERO Y TIPO DEAERONAVE (deben ser los mismos para todos los sets)
                                        rs4.Fields("NOD_ID").Value = rs3.Fields("NOD_ID").Value
                                        rs4.Fields("RSA").Value = gstrRSACalcTotProb
                                        rs4.Fields("P_LDUS").Value = rs3.Fields("P_LDUS").Value
                                        rs4.Fields("RSA_Prob").Value = 1 - CListoc(h)
                                        rs4.Fields("Total_Prob").Value = rs3.Fields("P_LDUS").Value * (1 - CListoc(h))

                                        rs4.Update()

                                        rs3.MoveNext()
                                    End While
                                End If
                                rs3.Close()

                        End Select

                        ' The slot is cleared after the pass, so no sum carries from one incident
                        ' to the next.
                        CListoc(h) = 0

                        ProgressCount = ProgressCount + 1
                        ProgressBar1.ProgressBar1.Value = ProgressCount

                    Next

                    ProgressBar1.ProgressBar1.Value = 0
                    ProgressBar1.Visible = False


                    'release thje memory
                    rs4.Close()

                    rs2.MoveNext()

                End While

                'set nod has been calculated
                rscount = CreateObject("ADODB.Recordset")

                If gbolAllRWYIncProb = True Then
                    strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
                Else
                    strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = " & Chr(34) & Replace(gstrRWYCalcIncProb, Chr(34), Chr(34) & Chr(34)) & Chr(34)
                End If

                ' A dynamic, optimistic cursor lets each row be updated in place as the loop walks
                ' it.
                rscount.Open(strSQL, db, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                rscount.MoveFirst()
                While Not rscount.EOF
                    rscount.Fields("CTRL_TotProbRisk").Value = True
                    rscount.Update()
                    rscount.MoveNext()
                End While
                rscount.Close()
            End If
        End With
        ' Excel and both connections are also released on this normal path, including when no RSA
        ' row was found.
        App.Quit()
        dbproject.Close()
        db.Close()
    End Sub

End Module
