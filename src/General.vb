' Module-level procedures that estimate, for each runway operation record, the probability of a
' runway overrun or undershoot. LoadMainDatabase points the global main-database path at a file
' beside the executable. IncProb works against two Jet databases: the main database, which holds
' Aircraft, Project_Characteristics and RWY_Characteristics, and the project database in
' gdbproject, which holds NOD_Final, Climate and NOD_Probabilities. For each NOD_Final row it
' looks up the matching hourly climate row and the aircraft. It turns these into 0/1 indicator
' counts and category codes, feeds the indicators into logistic equations, and appends one
' NOD_Probabilities row. Rows that lack data are flagged through CTRL_Climate, CTRL_Aircraft and
' Comment, and the globals gbolMissingData and gnumbMissingNOD record this. A later run with
' gbolRerun set then revisits only those flagged rows.
Partial Module General

    Sub LoadMainDatabase()
        ' The main database is expected in the application's startup folder, and the path is set
        ' before InitiateVariables runs.
        gdbmainname = Application.StartupPath & "\ZENVIREL408_main.mdb"
        InitiateVariables()
    End Sub

    Sub IncProb()

        ' adoConn opens the main database (aircraft, project and runway characteristics); adoConn1
        ' opens the project database (NOD, climate and output tables). Both stay open until the
        ' end of the method.
        Dim adoConn As New ADODB.Connection
        adoConn.Provider = "Microsoft.Jet.OLEDB.4.0"
        adoConn.Open(gdbmainname)
        Dim adoConn1 As New ADODB.Connection
        adoConn1.Provider = "Microsoft.Jet.OLEDB.4.0"
        adoConn1.Open(gdbproject)
        Dim rs As ADODB.Recordset
        Dim adoRes As ADODB.Recordset
        Dim rsRecs As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim adoRes1 As ADODB.Recordset = CreateObject("ADODB.Recordset")
        adoRes = CreateObject("ADODB.Recordset")
        rs = CreateObject("ADODB.Recordset")
        Dim adoRes2 As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim P As Double
        Dim C_Climate As Boolean
        Dim C_aircraft As Boolean
        Dim i As Integer
        Dim progress_bar As ProgressBar
        Dim countNO As Integer
        Dim countIM As Integer
        Dim countVIM As Integer
        Dim countLAW As Integer
        Dim countVHAW As Integer
        Dim countXWM As Integer
        Dim countXWH As Integer
        Dim countXWVH As Integer
        Dim countTS As Integer
        Dim countIC As Integer
        Dim countSN As Integer
        Dim countFG As Integer
        Dim countLHW As Integer
        Dim countTempLow As Integer
        Dim countTempMid As Integer
        Dim countTempHigh As Integer
        Dim XWind As Double
        Dim RWYA As Double
        Dim Y As Integer
        Dim M As Integer
        Dim D As Integer
        Dim H As Integer
        Dim vD As Date
        Dim countLDUS As Integer
        Dim countTOOR As Integer
        Dim countAB As Integer
        Dim countMIL As Integer
        Dim countCOR As Integer
        Dim countIOR As Integer
        Dim countLOR As Integer
        Dim countFOR As Integer
        Dim countCAR As Integer
        Dim countGAV As Integer
        Dim sqlstring As String
        Dim count_Terrain As Integer
        ' Resetting the missing-data globals on every call means they describe only this run.
        gbolMissingData = False
        gnumbMissingNOD = 0
        Dim bolRerun As Boolean
        If gbolRerun = True Then
            bolRerun = True
        Else
            bolRerun = False
        End If

        ' ----------------------------------------------
        ' NOD_Final

        'Create SQL String
        If gbolAllRWYIncProb = True Then
            sqlstring = "SELECT * FROM [NOD_Final]"
        Else
            ' Doubling any embedded quote keeps the runway ID inside the SQL string literal.
            sqlstring = "SELECT * FROM [NOD_Final] WHERE [RUNWAY_ID] = " & ControlChars.Quote & Replace(gstrRWYCalcIncProb, ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote
        End If

        'Open recordset for query
        rsRecs.Open(sqlstring, adoConn1, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        ' If no NOD rows exist, the method only warns; nothing is written and both connections are
        ' closed.
        If rsRecs.EOF = True Then
            MessageBox.Show("NOD table has no tower records.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else

            ' Project Characteristics

            sqlstring = "SELECT * FROM [Project_Characteristics] WHERE [Project ID] = " & CStr(gnumprojectID)
            ' The project row supplies the airport-level options (commuter operations, HUB,
            ' significant terrain) used for every NOD record.
            adoRes2.Open(sqlstring, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If adoRes2.EOF = True Then
                MessageBox.Show("Project_Characteristics table has no records.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                adoRes2.MoveFirst()

                ' Each processed NOD record is appended to this table through AddNew/Update.
                adoRes1.Open("[NOD_Probabilities]", adoConn1, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                progress_bar = New ProgressBar
                rsRecs.MoveFirst()
                i = 0
                ' Counting rows first gives the progress bar its Maximum; the cursor is then
                ' rewound and the Value is set directly on each iteration.
                While rsRecs.EOF = False
                    i = i + 1
                    rsRecs.MoveNext()
                End While
                progress_bar.ProgressBar1.Maximum = i
                progress_bar.ProgressBar1.Step = 100
                i = 0
                progress_bar.Visible = True

                rsRecs.MoveFirst()

                While (rsRecs.EOF = False)

                    ' On a rerun, rows whose two CTRL flags are both False were completed earlier,
                    ' so they are skipped. Only rows flagged as missing data are recalculated.
                    If bolRerun = True Then
                        If rsRecs.Fields("CTRL_Climate").Value = False And rsRecs.Fields("CTRL_Aircraft").Value = False Then
                            GoTo nextiteration
                        End If
                    End If

                    ' Appending "" turns a Null RUNWAY_ID into an empty string so Left does not
                    ' fail. The first two characters must be numeric because they are later used
                    ' as the runway heading, as in "09L".
                    If IsNumeric(Left(rsRecs.Fields("RUNWAY_ID").Value & "", 2)) = False Then
                        rsRecs.Fields("Comment").Value = "Missing RUNWAY_ID."
                        rsRecs.Update()
                        GoTo nextiteration
                    End If

                    C_Climate = True
                    C_aircraft = True

                    ' Check for Climate data for this date and time.
                    vD = rsRecs.Fields("ACTUAL_DATE").Value
                    Y = Year(rsRecs.Fields("ACTUAL_DATE").Value)
                    M = Month(rsRecs.Fields("ACTUAL_DATE").Value)
                    D = vD.Day
                    H = Hour(rsRecs.Fields("ACTUAL_DATE").Value)

                    'Open recordset for query
                    sqlstring = "SELECT * FROM [Climate] WHERE YEAR([DateTime]) = " & CStr(Y) & " AND MONTH([DateTime]) = " & CStr(M) & " AND DAY([DateTime]) = " & CStr(D) & " AND HOUR([DateTime]) = " & CStr(H)
                    adoRes.Open(sqlstring, adoConn1)
                    If adoRes.EOF = True Then
                        rsRecs.Fields("CTRL_Climate").Value = True
                        C_Climate = False
                        gbolMissingData = True
                    End If

                    ' Checking aircraft data for this AIRCRAFT_TYPE
                    sqlstring = "SELECT * FROM [Aircraft] WHERE [ICAO_Code] = " & ControlChars.Quote & Replace(rsRecs.Fields("AIRCRAFT_TYPE").Value & "", ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote
                    rs.Open(sqlstring, adoConn)
                    If rs.EOF = True Then
                        rs.Close()
                        sqlstring = "SELECT * FROM [Aircraft] WHERE [IATA_Code] = " & ControlChars.Quote & Replace(rsRecs.Fields("AIRCRAFT_TYPE").Value & "", ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote
                        rs.Open(sqlstring, adoConn)
                        If rs.EOF = True Then
                            rsRecs.Fields("CTRL_Aircraft").Value = True
                            C_aircraft = False
                            gbolMissingData = True
                        End If
                    End If

                    ' A record missing either climate or aircraft data is counted once, even when
                    ' both are missing.
                    If C_Climate = False Or C_aircraft = False Then
                        gnumbMissingNOD = gnumbMissingNOD + 1
                    End If

                    ' If both Climate and Aircraft data is present then
                    If C_Climate = True And C_aircraft = True Then

                        ' Clearing both flags marks the record as complete, so a rerun will skip
                        ' it.
                        rsRecs.Fields("CTRL_Climate").Value = False
                        rsRecs.Fields("CTRL_Aircraft").Value = False

                        adoRes1.AddNew()
                        adoRes1.Fields("NOD_ID").Value = rsRecs.Fields("NOD_ID").Value

                        ' Every indicator is reset per record because the equations below add all
                        ' of them. An indicator that is not set for this record must therefore
                        ' contribute zero.
                        countAB = 0
                        countCOR = 0
                        countIOR = 0
                        countLOR = 0
                        adoRes1.Fields("EquipClass").Value = "C"
                        countMIL = 0
                        countFOR = 0
                        countLDUS = 0
                        countTOOR = 0
                        countVIM = 0
                        countIM = 0
                        countLAW = 0
                        countVHAW = 0
                        countXWM = 0
                        countXWH = 0
                        countXWVH = 0
                        countTS = 0
                        countIC = 0
                        countSN = 0
                        countFG = 0
                        countLHW = 0
                        countTempLow = 0
                        countTempMid = 0
                        countTempHigh = 0
                        countNO = 0
                        count_Terrain = 0
                        countCAR = 0
                        countGAV = 0

                        ' These are default categories that the checks below overwrite. A value
                        ' stays at its default when no threshold matches, for example visibility
                        ' at or above the last bound stays "VH".
                        adoRes1.Fields("EquipClass").Value = "C"
                        adoRes1.Fields("UserClass").Value = "Com"
                        adoRes1.Fields("Foreign").Value = False
                        adoRes1.Fields("CeilingHeight").Value = "H"
                        adoRes1.Fields("Visibility").Value = "VH"
                        adoRes1.Fields("XWind").Value = "L"
                        adoRes1.Fields("ElectStorm").Value = False
                        adoRes1.Fields("Icing").Value = False
                        adoRes1.Fields("Snow").Value = False
                        adoRes1.Fields("Fog").Value = False
                        adoRes1.Fields("Wet").Value = False

                        ' From here to the On Error GoTo 0 below, any failure reading or
                        ' converting a field (for example a Null MTOW or a non-numeric ceiling)
                        ' jumps to err_nextiteration instead of stopping the run.
                        On Error GoTo err_nextiteration

                        ' The MTOW ladder picks one class: above the top threshold gives AB, the
                        ' next band gives D, the third band gives E, and anything lower gives F.
                        ' In the D band the class becomes D only when the commuter test passes.
                        ' Otherwise it stays "C" with no indicator set.
                        If rs.Fields("MTOW").Value > 115666.062 Then
                            countAB = 1
                            adoRes1.Fields("EquipClass").Value = "AB"
                        ElseIf rs.Fields("MTOW").Value > 18597.2884 Then
                            ' checking if commuter airports. If commuter airport then only of equipClass D if Airport_Commuter_OP = Commuter.
                            If (adoRes2.Fields("Airport_Commuter_OP").Value = True) Then
                                If (rsRecs.Fields("FLIGHT_Category").Value = "COM") Then
                                    countCOR = 1
                                    adoRes1.Fields("EquipClass").Value = "D"
                                End If
                            Else
                                If (rs.Fields("Commuter").Value = True) Then
                                    countCOR = 1
                                    adoRes1.Fields("EquipClass").Value = "D"
                                End If
                            End If
                        ElseIf rs.Fields("MTOW").Value > 5669.905 Then
                            countIOR = 1
                            adoRes1.Fields("EquipClass").Value = "E"
                        Else
                            countLOR = 1
                            adoRes1.Fields("EquipClass").Value = "F"
                        End If
                        If Right(rs.Fields("Type_code").Value, 1) = "T" Then
                            countMIL = 1
                        End If

                        ' Categories other than CAR and GA keep the default "Com" user class, and
                        ' both user indicators stay 0.
                        Select Case rsRecs.Fields("FLIGHT_Category").Value
                            Case "CAR"
                                countCAR = 1
                                countGAV = 0
                                adoRes1.Fields("UserClass").Value = "Car"
                            Case "GA"
                                countCAR = 0
                                countGAV = 1
                                adoRes1.Fields("UserClass").Value = "Gav"
                        End Select

                        ' FOR Flight Type
                        If rsRecs.Fields("FLIGHT_Type").Value <> "D" Then
                            countFOR = 1
                            adoRes1.Fields("Foreign").Value = True
                        End If

                        ' "UNL" is tested before CDbl because converting that text would raise an
                        ' error. For example, a 300 m ceiling gives 300 × 3.28083 ≈ 984 ft, below
                        ' 1000, so it is "L". Ceilings above 2500 ft keep the default "H".
                        If CStr(adoRes.Fields("Ceiling_m").Value) = "UNL" Then
                            countLDUS = 0
                            countTOOR = 0
                            adoRes1.Fields("CeilingHeight").Value = "H"

                        ElseIf CDbl(adoRes.Fields("Ceiling_m").Value) * 3.28083 < 1000 Then
                            'Low Ceiling: less than 1000 ft
                            countLDUS = 1
                            adoRes1.Fields("CeilingHeight").Value = "L"

                        ElseIf CDbl(adoRes.Fields("Ceiling_m").Value) * 3.28083 <= 2500 Then
                            'Medium Ceiling: 1000 to 2500 ft
                            countTOOR = 1
                            adoRes1.Fields("CeilingHeight").Value = "M"
                        End If

                        ' The visibility bands are tested from lowest upward, so only the first
                        ' matching band sets its indicator.
                        If adoRes.Fields("Visibility_km").Value < 3.218688 Then
                            countVIM = 1
                            adoRes1.Fields("Visibility").Value = "VL"

                        ElseIf adoRes.Fields("Visibility_km").Value < 6.437376 Then
                            countIM = 1
                            adoRes1.Fields("Visibility").Value = "L"

                        ElseIf adoRes.Fields("Visibility_km").Value < 9.656064 Then
                            countLAW = 1
                            adoRes1.Fields("Visibility").Value = "M"
                        ElseIf adoRes.Fields("Visibility_km").Value < 12.874752 Then
                            countVHAW = 1
                            adoRes1.Fields("Visibility").Value = "H"
                        End If

                        ' The runway number is scaled to a heading, so a RUNWAY_ID of "09L" gives
                        ' RWYA = 90.
                        RWYA = CDbl(Left(rsRecs.Fields("RUNWAY_ID").Value, 2)) * 10

                        ' The crosswind is the wind speed times the absolute cosine of (90 − (wind
                        ' direction − runway heading)), after a fixed unit factor. With wind from
                        ' 90 on runway 09 the cosine argument is 90°, so XWind is 0. With wind
                        ' from 180 the argument is 0°, so a 20 kph wind gives 20 × 0.5399568 ≈
                        ' 10.8, which is "H".
                        XWind = CDbl(adoRes.Fields("Wind Speed_kph").Value * 0.5399568 * Math.Abs(Math.Cos(CDbl((90 - (adoRes.Fields("Wind Direction_deg").Value - RWYA)) * 0.01745329))))

                        If XWind > 12 Then
                            countXWVH = 1
                            adoRes1.Fields("XWind").Value = "VH"
                        ElseIf XWind > 5 Then
                            countXWH = 1
                            adoRes1.Fields("XWind").Value = "H"
                        ElseIf XWind > 2 Then
                            countXWM = 1
                            adoRes1.Fields("XWind").Value = "M"
                        End If

                        If adoRes.Fields("Thunderstorms").Value = True Then
                            countTS = 1
                            adoRes1.Fields("ElectStorm").Value = True
                        End If

                        ' Any one of the five freezing or ice conditions is enough to set the
                        ' icing indicator.
                        If adoRes.Fields("Freezing Rain").Value = True _
                                        Or adoRes.Fields("Freezing Drizzle").Value = True _
                                        Or adoRes.Fields("Ice Crystals").Value = True _
                                        Or adoRes.Fields("Ice Pellets").Value = True _
                                        Or adoRes.Fields("Ice Pellet Showers").Value = True Then
                            countIC = 1
                            adoRes1.Fields("Icing").Value = True
                        End If

                        If adoRes.Fields("Snow").Value = True _
                                        Or adoRes.Fields("Snow Showers").Value = True _
                                        Or adoRes.Fields("Snow Pellets").Value = True Then
                            countSN = 1
                            adoRes1.Fields("Snow").Value = True
                        End If

                        If adoRes.Fields("Fog").Value = True Then
                            countFG = 1
                            adoRes1.Fields("Fog").Value = True
                        End If

                        ' Either the dry or the wet temperature can trigger a band, and low is
                        ' checked first. Dry 10 with wet 3 is low. Dry 20 with wet 18 sets no
                        ' band, because values from 15 to 25 carry no indicator.
                        If adoRes.Fields("Dry Temp_C").Value < 5 Or _
                            adoRes.Fields("Wet Temp_C").Value < 5 Then
                            countTempLow = 1
                        ElseIf adoRes.Fields("Dry Temp_C").Value < 15 Or _
                            adoRes.Fields("Wet Temp_C").Value < 15 Then
                            countTempMid = 1
                        ElseIf adoRes.Fields("Dry Temp_C").Value > 25 Or _
                            adoRes.Fields("Wet Temp_C").Value > 25 Then
                            countTempHigh = 1
                        End If

                        adoRes1.Fields("Temperature").Value = adoRes.Fields("Dry Temp_C").Value

                        'Go back three hours for Wet/Dry Surface
                        adoRes.Close()
                        vD = vD.AddHours(-3)
                        Y = vD.Year
                        M = vD.Month
                        D = vD.Day
                        H = vD.Hour
                        'Open recordset for query
                        sqlstring = "SELECT * FROM [Climate] WHERE YEAR([DateTime]) = " & CStr(Y) & " AND MONTH([DateTime]) = " & CStr(M) & " AND DAY([DateTime]) = " & CStr(D) & " AND HOUR([DateTime]) = " & CStr(H)
                        adoRes.Open(sqlstring, adoConn1)
                        ' A missing earlier climate row only adds a comment; Wet stays False and
                        ' the probability row is still saved.
                        If adoRes.EOF = True Then
                            rsRecs.Fields("Comment").Value = "No rain info for wet/dry surface."
                        Else
                            If adoRes.Fields("Rain").Value = True Or _
                            adoRes.Fields("Rain Showers").Value = True Then
                                adoRes1.Fields("Wet").Value = True
                            End If
                        End If
                        ' Errors after this point are no longer redirected to err_nextiteration.
                        On Error GoTo 0

                        ' Determining if airport is HUB
                        If adoRes2.Fields("Airport_HUB").Value = True Then
                            countNO = 0
                        Else
                            countNO = 1
                        End If

                        ' Determining if airport is in a Significant Terrain Area
                        If adoRes2.Fields("Airport_SignificantTerrain").Value = False Then
                            count_Terrain = 0
                        Else
                            count_Terrain = 1
                        End If

                        ' Arrivals ("A") get the overrun (P_LDOR) and undershoot (P_LDUS)
                        ' probabilities, and departures ("D") get P_TOOR. Any other BOUND value
                        ' saves the row with none of these fields set.
                        If rsRecs.Fields("BOUND").Value = "A" Then

                            ' P_LDOR Arrivals
                            P = -15.456 + 0.551 * countAB - 2.113 * countCOR - 1.064 * countIOR _
                                - 0.876 * countLOR + 0.445 * countMIL - 0.857 * countFOR + 1.832 * countLDUS _
                                + 1.639 * countTOOR + 2.428 * countVIM + 1.186 * countIM + 1.741 * countLAW _
                                + 0.322 * countVHAW - 0.532 * countXWM + 1.556 * countXWH + 1.518 * countXWVH _
                                + 0.986 * countTS + 1.926 * countIC + 1.499 * countSN - 1.009 * countTempLow _
                                - 0.631 * countTempMid + 0.265 * countTempHigh + 1.006 * countNO + 0.924 * count_Terrain
                            ' The logistic transform maps the linear score to a probability
                            ' between 0 and 1. With every indicator 0, P = -15.456 and the result
                            ' is about 1.9e-7.
                            adoRes1.Fields("P_LDOR").Value = (1 / (1 + Math.Exp(-P)))

                            ' P_LDUS Arrivals
                            P = -14.9642 + 0.036 * countAB - 1.699 * countCOR - 0.427 * countIOR + 1.76 * countLOR _
                                + 0.288 * countCAR + 0.908 * countGAV - 1.042 * countFOR + 0.199 * countLDUS + 1.463 * countTOOR _
                                + 2.074 * countVIM + 0.069 * countIM - 0.185 * countLAW - 0.295 * countVHAW + 1.83 * countFG _
                                - 1.705 * countLHW - 0.505 * countTempLow - 0.874 * countTempMid - 0.446 * countTempHigh + 2.815 * countIC _
                                + 2.412 * countSN
                            adoRes1.Fields("P_LDUS").Value = (1 / (1 + Math.Exp(-P)))

                        ElseIf rsRecs.Fields("BOUND").Value = "D" Then

                            ' P_TOOR Departures 
                            P = -16.6515 + 0.721 * countAB - 0.619 * countCOR - 0.009 * countIOR _
                                + 1.669 * countLOR + 1.336 * countCAR + 1.052 * countGAV _
                                + 1.225 * countLDUS + 1.497 * countTOOR + 0.201 * countVIM - 1.941 * countIM _
                                - 0.366 * countLAW + 0.317 * countVHAW + 1.66 * countFG - 0.292 * countXWM _
                                + 1.598 * countXWH + 1.781 * countXWVH - 0.536 * countTempLow - 0.507 * countTempMid _
                                + 0.502 * countTempHigh + 1.805 * countIC + 2.567 * countSN
                            adoRes1.Fields("P_TOOR").Value = (1 / (1 + Math.Exp(-P)))

                        End If
                        ' The completed row is saved, and the jump over the error block avoids
                        ' undoing it.
                        adoRes1.Update()
                        GoTo nextargument

err_nextiteration:
                        ' On Error GoTo -1 clears the active error so handling can be reset, and
                        ' GoTo 0 then turns the handler off. The pending new row is discarded, and
                        ' both flags are raised so a rerun will retry this record.
                        On Error GoTo -1
                        On Error GoTo 0
                        adoRes1.CancelUpdate()
                        rsRecs.Fields("CTRL_Climate").Value = True
                        rsRecs.Fields("CTRL_Aircraft").Value = True
                        rsRecs.Fields("Comment").Value = "Missing partial Aircraft/Climate data."
                    End If

nextargument:
                    ' This saves the CTRL flags and Comment set on the NOD record in every path
                    ' that reaches here, including the missing-data and error paths.
                    rsRecs.Update()
                    adoRes.Close()
                    rs.Close()

nextiteration:
                    ' Skipped records jump straight here, so the progress value still advances
                    ' once per NOD row.
                    rsRecs.MoveNext()
                    i = i + 1
                    progress_bar.ProgressBar1.Value = i
                End While
                progress_bar.ProgressBar1.Value = 0
                progress_bar.Visible = False
                adoRes1.Close()

                Dim rsRWY As ADODB.Recordset
                rsRWY = CreateObject("ADODB.Recordset")

                ' After the loop, the runway characteristic rows for this project are marked as
                ' calculated. These are all runways, or only the selected one, matching the NOD
                ' query above. This happens even when some records lacked data.
                If gbolAllRWYIncProb Then
                    sqlstring = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & CStr(gnumprojectID)
                Else
                    sqlstring = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & CStr(gnumprojectID) & " AND [RWY_ID] = " & ControlChars.Quote & Replace(gstrRWYCalcIncProb, ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote
                End If
                rsRWY.Open(sqlstring, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If rsRWY.EOF = False Then rsRWY.MoveFirst()

                While rsRWY.EOF = False

                    rsRWY.Fields("CTRL_IncProb").Value = True
                    rsRWY.Update()

                    rsRWY.MoveNext()
                End While
                rsRWY.Close()
            End If
        End If

        ' Both connections are closed on every path that reaches the end of the method, including
        ' the empty-table warnings.
        adoConn1.Close()
        adoConn.Close()
    End Sub
End Module
