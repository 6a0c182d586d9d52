' Scores tower operation records from NOD_Final, either for all runways or only for the runway
' named in gstrRWYCalcIncProb, and writes one NOD_Probabilities row per scored record. Each record
' is matched to the Climate row for the same clock hour and to its Aircraft row, then weather and
' aircraft attributes are banded into 0/1 flags and a runway criticality factor is derived. Those
' values feed logistic models whose coefficients come from Frequency_Model_Parameters. The
' gdbproject database holds NOD_Final, Climate and NOD_Probabilities, and gdbmainname holds
' Project_Characteristics, Aircraft, RWY_Characteristics and Frequency_Model_Parameters. Records
' that lack data get CTRL flags and a Comment instead of a row, and every selected runway is
' finally marked CTRL_IncProb.
Partial Module General
    ''' <summary>
    ''' A single double-quote character, used to build SQL string literals. Embedded quotes are
    ''' doubled with Replace, so an id such as 09"X becomes "09""X" and cannot end the literal
    ''' early.
    ''' </summary>
    Private Const QT As String = """"

    ''' <summary>
    ''' Runs as one long loop whose flow depends on labels. ClimateEmpty and LastError0 cancel the
    ''' pending probability row and flag the NOD record. LoopNext saves the NOD record and closes
    ''' the per-record Climate and Aircraft recordsets. NextRecord only advances, so it suits paths
    ''' that opened nothing. LastStatements closes both connections and is also the early exit used
    ''' when the NOD or project lookup is empty.
    ''' </summary>
    Public Sub IncProbNew()

        ' The project connection uses gdbmainname, which holds the project, aircraft, runway and
        ' model-parameter tables. The second connection, opened on gdbproject, holds NOD_Final,
        ' Climate and NOD_Probabilities.
        Dim cndProjectDB As New ADODB.Connection
        cndProjectDB.Provider = "Microsoft.Jet.OLEDB.4.0"
        cndProjectDB.Open(gdbmainname)

        Dim cndVisualDB As New ADODB.Connection
        cndVisualDB.Provider = "Microsoft.Jet.OLEDB.4.0"
        cndVisualDB.Open(gdbproject)

        ' These recordsets are reused throughout. rstClimate, rstAircraft, rstRunway and rstTest
        ' are reopened for each record, so each must be closed before its next Open. Otherwise the
        ' next Open fails on an already-open recordset.
        Dim rstNOD As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim rstIncProb As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim rstClimate As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim rstAircraft As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim rstProject As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim rstRunway As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim rstTest As ADODB.Recordset = CreateObject("ADODB.Recordset")

        ' These globals are reset on every call and set again inside the loop. gbolMissingData
        ' becomes True when any record lacks climate or aircraft rows, and gnumbMissingNOD counts
        ' each record that was skipped or cancelled for missing data.
        gbolMissingData = False
        gnumbMissingNOD = 0
        Dim bolRerun As Boolean
        ' The global rerun flag is copied once, so the per-record skip test at the top of the loop
        ' reads a stable local value.
        If gbolRerun = True Then
            bolRerun = True
        Else
            bolRerun = False
        End If

        Dim strSQL As String

        ' The runway filter on the NOD query and the filter on the runway marking at the end both
        ' depend on gbolAllRWYIncProb. The two must stay in step so that the runways marked
        ' CTRL_IncProb are the ones whose records were scored.
        If gbolAllRWYIncProb = True Then
            strSQL = "SELECT * FROM [NOD_Final]"
        Else
            strSQL = "SELECT * FROM [NOD_Final]" & _
                    " WHERE [RUNWAY_ID] = " & QT & Replace(gstrRWYCalcIncProb, QT, QT & QT) & QT
        End If

        ' The NOD recordset is forward-only, but it is rewound with MoveFirst after the counting
        ' pass below. It is opened with optimistic locking so that the Comment and CTRL fields can
        ' be written back through Update.
        rstNOD.Open(strSQL, cndVisualDB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

        ' An empty NOD result shows a message and jumps straight to closing the connections.
        ' Nothing is written and no runway is marked.
        If rstNOD.EOF = True Then
            MessageBox.Show("NOD table has no tower records.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GoTo LastStatements
        End If

        ' gnumprojectID is concatenated as a bare number, with no quotes. Only the first matching
        ' project row is used, for the hub, commuter and elevation inputs.
        strSQL = "SELECT * FROM [Project_Characteristics] WHERE [Project ID] = " & gnumprojectID
        rstProject.Open(strSQL, cndProjectDB, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rstProject.EOF = True Then
            MessageBox.Show("Project_Characteristics table has no records.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GoTo LastStatements
        End If

        rstProject.MoveFirst()

        ' The recordset is opened on the table by name so that AddNew can append probability rows.
        ' Each row appended here is committed only by the Update after the probability block.
        rstIncProb.Open("[NOD_Probabilities]", cndVisualDB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

        ' The first pass only counts the NOD records, to size the progress bar's maximum. The
        ' second pass after MoveFirst does the work, and intCounter then tracks records visited.
        Dim frmProgress As New ProgressBar
        Dim intCounter As Integer
        rstNOD.MoveFirst()
        intCounter = 0
        Do While rstNOD.EOF = False
            intCounter = intCounter + 1
            rstNOD.MoveNext()
        Loop
        frmProgress.ProgressBar1.Maximum = intCounter
        frmProgress.ProgressBar1.Step = 100
        intCounter = 0
        frmProgress.Visible = True
        ' The bar is set to 1 and then back to 0 before the loop starts. It ends at zero.
        frmProgress.ProgressBar1.Value = 1
        frmProgress.ProgressBar1.Value = 0
        rstNOD.MoveFirst()
        Do While rstNOD.EOF = False
            Dim bolAircraft As Boolean
            Dim bolClimate As Boolean
            Dim strNOD_ID As String = (rstNOD.Fields("USER_ID").Value)
            ' In rerun mode, a record with both CTRL_Climate and CTRL_Aircraft False is skipped
            ' without being touched. Only records flagged on an earlier run are reprocessed.
            If bolRerun = True Then
                If rstNOD.Fields("CTRL_Climate").Value = False And rstNOD.Fields("CTRL_Aircraft").Value = False Then
                    GoTo NextRecord
                End If
            End If
            ' The old Comment is cleared first, so a note from an earlier run does not survive.
            ' The change is only saved when a later Update on this record runs.
            rstNOD.Fields("Comment").Value = ""

            ' The first two characters of RUNWAY_ID must be numeric because they become the runway
            ' heading further down. This path saves the note itself and jumps to NextRecord, since
            ' no Climate or Aircraft recordset is open yet that LoopNext would close.
            If IsNumeric(Left(rstNOD.Fields("RUNWAY_ID").Value, 2)) = False Then
                rstNOD.Fields("Comment").Value = "Missing RUNWAY_ID."
                rstNOD.Update()
                GoTo NextRecord
            End If

            ' These two flags start True and are cleared only by a failed lookup. Both must stay
            ' True for the record to be scored.
            bolClimate = True
            bolAircraft = True

            Dim datTemp As Date
            Dim intYear As Integer
            ' ACTUAL_DATE is split into year, month, day and hour so that Climate is matched by
            ' clock hour and minutes are ignored. For example, 14:45 matches a climate row stamped
            ' anywhere from 14:00 to 14:59.
            datTemp = CDate(rstNOD.Fields("ACTUAL_DATE").Value)
            intYear = Year(CDate(rstNOD.Fields("ACTUAL_DATE").Value))
            Dim intMonth As Integer
            intMonth = Month(CDate(rstNOD.Fields("ACTUAL_DATE").Value))
            Dim intDay As Integer
            intDay = datTemp.Day
            Dim intHour As Integer
            intHour = Hour(CDate(rstNOD.Fields("ACTUAL_DATE").Value))
            strSQL = "SELECT * FROM [Climate] WHERE YEAR([DateTime]) = " & intYear & " AND MONTH([DateTime]) = " & intMonth & _
                " AND DAY([DateTime]) = " & intDay & " AND HOUR([DateTime]) = " & intHour
            rstClimate.Open(strSQL, cndVisualDB, , )
            ' A missing climate hour flags the record for a later rerun and marks the run as
            ' having missing data. The recordset stays open, so LoopNext can close it.
            If rstClimate.EOF = True Then
                rstNOD.Fields("CTRL_Climate").Value = True
                bolClimate = False
                gbolMissingData = True
            End If

            ' The aircraft is looked up by ICAO code first and then by IATA code. Appending ""
            ' turns a Null AIRCRAFT_TYPE into an empty string before Replace. The first recordset
            ' is closed before the second Open because the same object is reused.
            strSQL = "SELECT * FROM [Aircraft] WHERE [ICAO_Code] = " & QT & Replace(rstNOD.Fields("AIRCRAFT_TYPE").Value & "", QT, QT & QT) & QT
            rstAircraft.Open(strSQL, cndProjectDB, , )
            If rstAircraft.EOF = True Then
                rstAircraft.Close()
                strSQL = "SELECT * FROM [Aircraft] WHERE [IATA_Code] = " & QT & Replace(rstNOD.Fields("AIRCRAFT_TYPE").Value & "", QT, QT & QT) & QT
                rstAircraft.Open(strSQL, cndProjectDB, , )
                If rstAircraft.EOF = True Then
                    rstNOD.Fields("CTRL_Aircraft").Value = True
                    bolAircraft = False
                    gbolMissingData = True
                End If
            End If

            ' A record is counted once here when either lookup failed. Such a record gets no
            ' probability row and goes on to LoopNext.
            If bolClimate = False Or bolAircraft = False Then
                gnumbMissingNOD = gnumbMissingNOD + 1
            End If

            ' When both lookups succeed, the CTRL flags are cleared so that a later rerun skips
            ' this record. They are set again if the ClimateEmpty or LastError0 path is taken
            ' below.
            If bolClimate = True And bolAircraft = True Then
                rstNOD.Fields("CTRL_Climate").Value = False
                rstNOD.Fields("CTRL_Aircraft").Value = False
                ' AddNew starts a pending row that every later path must settle. The Update after
                ' the model block commits it, and the ClimateEmpty, LastError0 and missing-runway
                ' paths call CancelUpdate instead.
                rstIncProb.AddNew()
                rstIncProb.Fields("NOD_ID").Value = rstNOD.Fields("NOD_ID").Value
                ' These 0/1 integers multiply model coefficients in the beta sums, so each
                ' contributes its coefficient only when set. The Double variables hold the
                ' continuous terms.
                Dim bolEquipClassAB As Integer = 0
                Dim bolEquipClassD As Integer = 0
                Dim i As Integer = 0
                Dim bolEquipClassF As Integer = 0
                Dim bolEquipClassDE As Integer = 0
                Dim bolTurboProp As Integer = 0
                Dim bolForeign As Integer = 0
                Dim bolCeilingHeightL As Integer = 0
                Dim bolCeilingHeightM As Integer = 0
                Dim bolVisibilityL As Integer = 0
                Dim bolVisibilityM As Integer = 0
                Dim bolVisibilityH As Integer = 0
                Dim bolXwindM As Integer = 0
                Dim bolXwindH As Integer = 0
                Dim bolXwindVH As Integer = 0
                Dim bolTailHeadWindH As Integer = 0
                Dim bolTailHeadWindM As Integer = 0
                Dim intGust As Integer = 0
                Dim intELECT_STRM As Integer = 0
                Dim intFREEZ_PRECIP As Integer = 0
                Dim intICE As Integer = 0
                Dim bolSnowSeason As Integer = 0
                Dim intTRNS As Integer = 0
                Dim bolFog As Integer = 0
                Dim intRain As Integer = 0
                Dim bolTemperture As Integer = 0
                Dim bolTemp5To15 As Integer = 0
                Dim bolWettedSurface As Integer = 0
                Dim intHUBaNoHub As Integer = 0
                Dim bolNbDay As Integer = 0
                Dim bolUserClassCar As Integer = 0
                Dim bolUserClassGA As Integer = 0
                Dim bolUserClasstTC As Integer = 0
                Dim intNight As Integer = 0
                Dim dblTempC As Double
                Dim dblRDR As Double
                Dim dblElevation As Double
                Dim dblTempFact As Double
                Dim dblWindFact As Double
                Dim dblCritFact1 As Double
                Dim dblCritFact2 As Double
                Dim dblCritFact3 As Double
                Dim dblVisibilityV As Double
                Dim dblRWYlength As Double
                Dim dblHeadWindV As Double
                Dim dblTailWindV As Double
                Dim strClimateSQL As String
                Dim strSAR As String
                Dim strParamSQL As String
                Dim dblBeta As Double
                Dim dblCritFact4 As Double
                Dim dblCritFact4Try As Double

                ' Baseline attribute values are written first, so any band not matched below keeps
                ' them. For example, visibility of 8 km or more stays "VH" and ceiling above 1000
                ' stays "H".
                rstIncProb.Fields("EquipClass").Value = "C"
                rstIncProb.Fields("UserClass").Value = "Com"
                rstIncProb.Fields("Turboprop").Value = False
                rstIncProb.Fields("Foreign").Value = False
                rstIncProb.Fields("CeilingHeight").Value = "H"
                rstIncProb.Fields("Visibility").Value = "VH"
                rstIncProb.Fields("XWind").Value = "L"
                rstIncProb.Fields("TailHeadWind").Value = "L"
                rstIncProb.Fields("ElectStorm").Value = False
                rstIncProb.Fields("FrozenPrecip").Value = False
                rstIncProb.Fields("Icing").Value = False
                rstIncProb.Fields("Snow").Value = False
                rstIncProb.Fields("Slush").Value = False
                rstIncProb.Fields("Fog").Value = False
                rstIncProb.Fields("Wet").Value = False
                rstIncProb.Fields("Gusts").Value = False
                rstIncProb.Fields("Night").Value = False

                ' Any runtime error while reading the aircraft fields is sent to LastError0. That
                ' path flags the record as missing aircraft data and cancels the pending row.
                On Error GoTo LastError0
                ' MTOW decides the equipment class. Above 255000 gives AB. From 41001 to 255000
                ' gives D only when the commuter test passes, and otherwise the class stays "C".
                ' From 12501 to 41000 gives E, and 12500 or less gives F. D and E both set the DE
                ' flag.
                If rstAircraft.Fields("MTOW").Value > 255000 Then
                    bolEquipClassAB = 1
                    rstIncProb.Fields("EquipClass").Value = "AB"
                Else
                    If rstAircraft.Fields("MTOW").Value > 41000 Then
                        ' At an airport with commuter operations, the flight category must be COM
                        ' for the D class. Otherwise the aircraft's own Commuter column decides.
                        If rstProject.Fields("Airport_Commuter_OP").Value = True Then
                            If rstNOD.Fields("FLIGHT_Category").Value = "COM" Then
                                bolEquipClassD = 1
                                bolEquipClassDE = 1
                                rstIncProb.Fields("EquipClass").Value = "D"

                            End If
                        Else
                            If rstAircraft.Fields("Commuter").Value = True Then
                                bolEquipClassD = 1
                                bolEquipClassDE = 1
                                rstIncProb.Fields("EquipClass").Value = "D"
                            End If
                        End If
                    Else
                        If rstAircraft.Fields("MTOW").Value > 12500 Then
                            i = 1
                            bolEquipClassDE = 1
                            rstIncProb.Fields("EquipClass").Value = "E"
                        Else
                            bolEquipClassF = 1
                            rstIncProb.Fields("EquipClass").Value = "F"
                        End If
                    End If
                End If

                ' A Type_code whose last character is T or P marks the aircraft as a turboprop.
                ' That flag later selects the 30 rather than the 22 tailwind coefficient in the
                ' wind factor.
                If Right(rstAircraft.Fields("Type_code").Value, 1) = "T" Or Right(rstAircraft.Fields("Type_code").Value, 1) = "P" Then
                    rstIncProb.Fields("Turboprop").Value = True
                    bolTurboProp = 1
                End If
                rstIncProb.Fields("Wingspan").Value = rstAircraft.Fields("Wingspan").Value
                On Error GoTo 0

                ' Only CAR, GA and T/C change the user class. Any other category keeps "Com" with
                ' all three user-class flags at 0, so no user-class coefficient is added.
                Select Case rstNOD.Fields("FLIGHT_Category").Value
                    Case "CAR"
                        bolUserClassCar = 1
                        bolUserClassGA = 0
                        bolUserClasstTC = 0
                        rstIncProb.Fields("UserClass").Value = "Car"
                    Case "GA"
                        bolUserClassCar = 0
                        bolUserClassGA = 1
                        bolUserClasstTC = 0
                        rstIncProb.Fields("UserClass").Value = "Gav"
                    Case "T/C"
                        bolUserClassCar = 0
                        bolUserClassGA = 0
                        bolUserClasstTC = 1
                        rstIncProb.Fields("UserClass").Value = "TC"
                End Select

                ' Any FLIGHT_Type other than "D", including an empty one, counts as foreign.
                If rstNOD.Fields("FLIGHT_Type").Value <> "D" Then
                    bolForeign = 1
                    rstIncProb.Fields("Foreign").Value = True
                End If

                ' An empty weather field sends the record to ClimateEmpty, which cancels the
                ' pending row. The same check is repeated for visibility, wind speed and
                ' temperature.
                If rstClimate.Fields("Ceiling_m").Value.ToString = "" Then
                    GoTo ClimateEmpty
                End If
                ' The ceiling "UNL" gives the high band. Otherwise below 200 is L and 200 to 1000
                ' is M, while values above 1000 keep the default H with both ceiling flags at 0.
                If CStr(rstClimate.Fields("Ceiling_m").Value) = "UNL" Then
                    bolCeilingHeightL = 0
                    bolCeilingHeightM = 0
                    rstIncProb.Fields("CeilingHeight").Value = "H"
                Else
                    If CDbl(rstClimate.Fields("Ceiling_m").Value) < 200 Then
                        bolCeilingHeightL = 1
                        rstIncProb.Fields("CeilingHeight").Value = "L"
                    Else
                        If CDbl(rstClimate.Fields("Ceiling_m").Value) <= 1000 Then
                            bolCeilingHeightM = 1
                            rstIncProb.Fields("CeilingHeight").Value = "M"
                        End If
                    End If
                End If

                If rstClimate.Fields("Visibility_km").Value.ToString = "" Then
                    GoTo ClimateEmpty
                End If
                ' Visibility is capped at 10 before banding and before use as a continuous model
                ' term. For example, 25 becomes 10, and 3 falls in band M because it is at least 2
                ' and below 4.
                dblVisibilityV = Math.Min(rstClimate.Fields("Visibility_km").Value, 10)
                rstIncProb.Fields("Visibilitymag").Value = dblVisibilityV

                If dblVisibilityV < 2 Then
                    bolVisibilityL = 1
                    rstIncProb.Fields("Visibility").Value = "L"
                Else
                    If dblVisibilityV < 4 Then
                        bolVisibilityM = 1
                        rstIncProb.Fields("Visibility").Value = "M"
                    Else
                        If dblVisibilityV < 8 Then
                            bolVisibilityH = 1
                            rstIncProb.Fields("Visibility").Value = "H"
                        End If
                    End If
                End If

                ' The runway heading in degrees is the two leading digits times ten. For example,
                ' "27L" gives 270 and "09" gives 90.
                dblRWYlength = CDbl(Left(rstNOD.Fields("RUNWAY_ID").Value, 2)) * 10

                If rstClimate.Fields("Wind Speed_kph").Value.ToString = "" Then
                    GoTo ClimateEmpty
                End If
                ' Multiplying the wind speed by |cos(90 - (direction - heading))| equals speed
                ' times |sin(angle)|, using 0.01745329 radians per degree. For example, 20 kph
                ' from 120 on heading 90 gives a 30 degree angle, 20 × 0.5 = 10, which falls in
                ' band H (above 5, up to 12). The value is stored as XWindmag.
                dblHeadWindV = rstClimate.Fields("Wind Speed_kph").Value * Math.Abs(Math.Cos((90 - (rstClimate.Fields("Wind Direction_deg").Value - dblRWYlength)) * 0.01745329))
                rstIncProb.Fields("XWindmag").Value = dblHeadWindV
                If dblHeadWindV > 12 Then
                    bolXwindVH = 1
                    rstIncProb.Fields("XWind").Value = "VH"
                Else
                    If dblHeadWindV > 5 Then
                        bolXwindH = 1
                        rstIncProb.Fields("XWind").Value = "H"
                    Else
                        If dblHeadWindV > 2 Then
                            bolXwindM = 1
                            rstIncProb.Fields("XWind").Value = "M"
                        End If
                    End If
                End If

                ' This term is the negative of speed times cos(angle), so a wind from behind is
                ' positive. For example, 10 kph from 270 on heading 90 gives cos(180) = -1 and so
                ' +10. A wind straight down the heading gives -10, which sets no tail-wind band.
                dblTailWindV = -rstClimate.Fields("Wind Speed_kph").Value * Math.Cos((rstClimate.Fields("Wind Direction_deg").Value - dblRWYlength) * 0.01745329)
                rstIncProb.Fields("TailHeadWindmag").Value = dblTailWindV
                If dblTailWindV > 5 Then
                    bolTailHeadWindH = 1
                    rstIncProb.Fields("TailHeadWind").Value = "H"
                Else
                    If dblTailWindV > 2 Then
                        bolTailHeadWindM = 1
                        rstIncProb.Fields("TailHeadWind").Value = "M"
                    End If
                End If

                ' Gusts, thunderstorms, freezing rain or drizzle and the three ice columns each
                ' set one 0/1 flag. Any one of the ice columns is enough for the icing flag.
                If rstClimate.Fields("Gusts").Value = True Then
                    intGust = 1
                    rstIncProb.Fields("Gusts").Value = True
                End If

                If rstClimate.Fields("Thunderstorms").Value = True Then
                    intELECT_STRM = 1
                    rstIncProb.Fields("ElectStorm").Value = True
                End If

                If rstClimate.Fields("Freezing Rain").Value = True Or rstClimate.Fields("Freezing Drizzle").Value = True Then
                    intFREEZ_PRECIP = 1
                    rstIncProb.Fields("FrozenPrecip").Value = True
                End If

                If rstClimate.Fields("Ice Crystals").Value = True Or rstClimate.Fields("Ice Pellets").Value = True Or _
                    rstClimate.Fields("Ice Pellet Showers").Value = True Then
                    intICE = 1
                    rstIncProb.Fields("Icing").Value = True
                End If

                ' An empty temperature field is the last check that sends the record to
                ' ClimateEmpty. Wet-surface data is handled separately after the climate recordset
                ' is reopened.
                If rstClimate.Fields("Dry Temp_C").Value.ToString = "" Then
                    GoTo ClimateEmpty
                End If

                ' The stored value is passed through (5/9) × (value - 32). For example, 50 gives
                ' 10, which sets the 5-to-15 flag. The raw field value, not the converted one, is
                ' copied to the Temperature column.
                dblTempC = (5 / 9) * (rstClimate.Fields("Dry Temp_C").Value - 32)
                rstIncProb.Fields("Temperature").Value = rstClimate.Fields("Dry Temp_C").Value

                If dblTempC < 5 Then
                    bolTemperture = 1
                Else
                    If dblTempC < 15 Then
                        bolTemp5To15 = 1
                    End If
                End If

                ' Any snow column sets the snow flag. A converted temperature from 0 to 3
                ' inclusive then also sets the slush flag, which raises the surface factor to 2
                ' below.
                If rstClimate.Fields("Snow").Value = True Or rstClimate.Fields("Snow Showers").Value = True Or _
                    rstClimate.Fields("Snow Pellets").Value = True Then
                    bolSnowSeason = 1
                    rstIncProb.Fields("Snow").Value = True
                    If dblTempC <= 3 And dblTempC >= 0 Then
                        intTRNS = 1
                        rstIncProb.Fields("Slush").Value = True
                    End If
                End If

                If rstClimate.Fields("Fog").Value = True Then
                    bolFog = 1
                    rstIncProb.Fields("Fog").Value = True
                End If

                ' Hours 0 through 6 and 18 through 23 count as night. For example, 06:59 is night
                ' and 07:00 is not.
                If intHour <= 6 Or intHour >= 18 Then
                    intNight = 1
                    rstIncProb.Fields("Night").Value = True
                End If

                ' The climate recordset is closed and reopened for the hour held in intHour, and
                ' only the rain columns are read from it. A missing row leaves Wet False and
                ' records a Comment, but the record is still scored.
                rstClimate.Close()

                intHour = intHour - 0
                strClimateSQL = "SELECT * FROM [Climate] WHERE YEAR([DateTime]) = " & intYear & " AND MONTH([DateTime]) = " & intMonth & _
                    " AND DAY([DateTime]) = " & intDay & " AND HOUR([DateTime]) = " & intHour
                rstClimate.Open(strClimateSQL, cndVisualDB, , )
                If rstClimate.EOF = True Then
                    rstNOD.Fields("Comment").Value = "No rain info for wet/dry surface."
                Else
                    If rstClimate.Fields("Rain").Value = True Or rstClimate.Fields("Rain Showers").Value = True Then
                        rstIncProb.Fields("Wet").Value = True
                        intRain = 1
                    End If
                End If
                On Error GoTo 0

                ' The hub term is inverted: a hub airport gives 0 and a non-hub airport gives 1.
                If rstProject.Fields("Airport_HUB").Value = True Then
                    intHUBaNoHub = 0
                Else
                    intHUBaNoHub = 1
                End If

                ' Arrivals (BOUND "A") use the aircraft's landing distance, and every other bound
                ' uses take-off distance. An empty distance jumps straight to LastError0, so the
                ' record is treated as missing aircraft data.
                If rstNOD.Fields("BOUND").Value = "A" Then
                    If rstAircraft.Fields("Landing_Dist").Value.ToString = "" Then
                        GoTo LastError0
                    End If
                    dblRDR = rstAircraft.Fields("Landing_Dist").Value
                    rstIncProb.Fields("RDR").Value = dblRDR
                Else
                    If rstAircraft.Fields("Take_Off_Dist").Value.ToString = "" Then
                        GoTo LastError0
                    End If
                    dblRDR = rstAircraft.Fields("Take_Off_Dist").Value
                    rstIncProb.Fields("RDR").Value = dblRDR
                End If

                ' A positive distance is scaled by factors for elevation, temperature, wind and
                ' surface, then divided by the runway's LDA for arrivals or ASDA otherwise. For
                ' example, with elevation 0, 25 degrees, 1500 and no turboprop: 1500 × 1.1 = 1650.
                ' A tailwind of 5 gives a factor of (1650 + 110)/1650, making 1760. Rain
                ' multiplies by 1.4 to give 2464, and an LDA of 3000 gives 0.821.
                If dblRDR > 0 Then
                    dblElevation = 0.07 * rstProject.Fields("Airport_Elevation").Value / 1000 + 1
                    dblTempFact = 0.01 * (dblTempC - (15 - (1.981 * rstProject.Fields("Airport_Elevation").Value) / 1000)) + 1

                    dblRDR = (dblRDR) * ((dblElevation) * (dblTempFact))

                    ' A tailwind (positive value) lengthens the distance by 30 per unit for
                    ' turboprops and 22 per unit otherwise. A headwind or calm uses 6, and because
                    ' that term is negative the distance shrinks.
                    If bolTurboProp = 1 Then
                        If dblTailWindV > 0 Then
                            dblWindFact = (dblRDR + 30 * dblTailWindV) / dblRDR
                        Else
                            dblWindFact = (dblRDR + 6 * dblTailWindV) / dblRDR
                        End If
                    Else
                        If dblTailWindV > 0 Then
                            dblWindFact = (dblRDR + 22 * dblTailWindV) / dblRDR
                        Else
                            dblWindFact = (dblRDR + 6 * dblTailWindV) / dblRDR
                        End If
                    End If

                    If intRain = 1 Then
                        dblCritFact1 = 1.4
                    Else
                        dblCritFact1 = 1
                    End If

                    If bolSnowSeason = 1 Then
                        dblCritFact2 = 1.6
                    Else
                        dblCritFact2 = 1
                    End If

                    If intTRNS = 1 Then
                        dblCritFact3 = 2
                    Else
                        dblCritFact3 = 1
                    End If

                    ' Only the largest of the rain (1.4), snow (1.6) and slush (2) factors
                    ' applies, so the surface penalties do not compound. Snow with slush gives 2,
                    ' not 1.4 × 1.6 × 2.
                    dblRDR = (dblRDR) * (dblWindFact) * (Math.Max(Math.Max(dblCritFact1, dblCritFact2), dblCritFact3))

                    strSAR = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = " & QT & _
                    Replace(rstNOD.Fields("RUNWAY_ID").Value & "", QT, QT & QT) & QT
                    rstRunway.Open(strSAR, cndProjectDB, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' Without a RWY_Characteristics row for this project and runway, the pending
                    ' probability row is cancelled and a Comment is set. The runway recordset is
                    ' closed first so that it can be reopened for the next record and for the
                    ' final marking.
                    If rstRunway.EOF = True Then
                        rstRunway.Close()
                        rstNOD.Fields("Comment").Value = "Missing runway data."
                        rstIncProb.CancelUpdate()
                        GoTo LoopNext
                    End If
                    rstRunway.MoveFirst()
                    If rstNOD.Fields("BOUND").Value = "A" Then
                        dblCritFact4Try = rstRunway.Fields("LDA").Value
                    Else
                        dblCritFact4Try = rstRunway.Fields("ASDA").Value
                    End If
                    rstRunway.Close()
                    dblCritFact4 = dblRDR / dblCritFact4Try
                Else
                    ' A distance of zero or less skips the runway lookup and uses a fixed
                    ' criticality factor: 0.54 for arrivals and 0.65 for other bounds.
                    If rstNOD.Fields("BOUND").Value = "A" Then
                        dblCritFact4 = 0.54
                    Else
                        dblCritFact4 = 0.65
                    End If
                End If
                rstIncProb.Fields("CriticalityFactor").Value = dblCritFact4

                ' Each model's linear predictor is its Adjusted_Constant plus each coefficient
                ' times its flag or continuous value. Probabilities come from 1/(1 + e^-beta), so
                ' a beta of 0 gives 0.5 and -5 gives about 0.0067. Arrivals fill the LDOR, LDUS
                ' and LDVO columns, and departures fill TOOR and TOVO.
                If rstNOD.Fields("BOUND").Value = "A" Then
                    strParamSQL = "SELECT * FROM [Frequency_Model_Parameters] WHERE [Incident] = " & QT & "LDOR" & QT
                    ' The parameter row is read with MoveFirst and closed straight after use,
                    ' because rstTest is reopened for each incident code.
                    rstTest.Open(strParamSQL, cndProjectDB, , )
                    rstTest.MoveFirst()
                    dblBeta = rstTest.Fields("Adjusted_Constant").Value + ((rstTest.Fields("User_Class_F").Value) * bolUserClassCar) + _
                  ((rstTest.Fields("User_Class_G").Value) * bolUserClassGA) + _
                  ((rstTest.Fields("User_Class_TC").Value) * bolUserClasstTC) + _
                  ((rstTest.Fields("Aircraft_Class_AB").Value) * bolEquipClassAB) + _
                  ((rstTest.Fields("Aircraft_Class_D").Value) * bolEquipClassD) + _
                  ((rstTest.Fields("Aircraft_Class_DE").Value) * bolEquipClassDE) + _
                  ((rstTest.Fields("Aircraft_Class_F").Value) * bolEquipClassF) + _
                  ((rstTest.Fields("Ceiling_Less_200").Value) * bolCeilingHeightL) + _
                  ((rstTest.Fields("Ceiling_200_1000").Value) * bolCeilingHeightM) + _
                  ((rstTest.Fields("Visibility").Value) * dblVisibilityV) + _
                  ((rstTest.Fields("Visibility_Less_2").Value) * bolVisibilityL) + _
                  ((rstTest.Fields("Visibility_2_4").Value) * bolVisibilityM) + _
                  ((rstTest.Fields("Visibility_4_8").Value) * bolVisibilityH) + _
                  ((rstTest.Fields("Fog").Value) * bolFog) + _
                  ((rstTest.Fields("Xwind").Value) * dblHeadWindV) + _
                  ((rstTest.Fields("Xwind_5_12").Value) * bolXwindH) + _
                  ((rstTest.Fields("Xwind_2_5").Value) * bolXwindM) + _
                  ((rstTest.Fields("Xwind_More_12").Value) * bolXwindVH) + _
                  ((rstTest.Fields("Gusts").Value) * intGust) + _
                  ((rstTest.Fields("TailHeadWind").Value) * dblTailWindV) + _
                  ((rstTest.Fields("TailHeadWind_2_5").Value) * bolTailHeadWindM) + _
                  ((rstTest.Fields("TailHeadWind_5_12").Value) * bolTailHeadWindH) + _
                  ((rstTest.Fields("Icing").Value) * intICE) + _
                  ((rstTest.Fields("Slush").Value) * intTRNS) + _
                  ((rstTest.Fields("Snow").Value) * bolSnowSeason) + _
                  ((rstTest.Fields("Frozen_Precipitation").Value) * intFREEZ_PRECIP) + _
                  ((rstTest.Fields("Rain").Value) * intRain) + _
                  ((rstTest.Fields("Temperature").Value) * dblTempC) + _
                  ((rstTest.Fields("Temperature_Less_5").Value) * bolTemperture) + _
                  ((rstTest.Fields("Temperature_5_15").Value) * bolTemp5To15) + _
                  ((rstTest.Fields("Thunderstorm").Value) * intELECT_STRM) + _
                  ((rstTest.Fields("Turboprop").Value) * bolTurboProp) + _
                  ((rstTest.Fields("ForeignDomestic").Value) * bolForeign) + _
                  ((rstTest.Fields("HubNoHub").Value) * intHUBaNoHub) + _
                  ((rstTest.Fields("Criticality_Factor").Value) * Math.Log(dblCritFact4, 10)) + _
                  ((rstTest.Fields("Night").Value) * intNight)
                    rstTest.Close()
                    rstIncProb.Fields("P_LDOR").Value = 1 / (1 + Math.Exp(-dblBeta))

                    strParamSQL = "SELECT * FROM [Frequency_Model_Parameters] WHERE [Incident] = " & QT & "LDUS" & QT
                    rstTest.Open(strParamSQL, cndProjectDB, , )
                    rstTest.MoveFirst()
                    dblBeta = rstTest.Fields("Adjusted_Constant").Value + ((rstTest.Fields("User_Class_F").Value) * bolUserClassCar) + _
                  ((rstTest.Fields("User_Class_G").Value) * bolUserClassGA) + _
                  ((rstTest.Fields("User_Class_TC").Value) * bolUserClasstTC) + _
                  ((rstTest.Fields("Aircraft_Class_AB").Value) * bolEquipClassAB) + _
                  ((rstTest.Fields("Aircraft_Class_D").Value) * bolEquipClassD) + _
                  ((rstTest.Fields("Aircraft_Class_DE").Value) * bolEquipClassDE) + _
                  ((rstTest.Fields("Aircraft_Class_F").Value) * bolEquipClassF) + _
                  ((rstTest.Fields("Ceiling_Less_200").Value) * bolCeilingHeightL) + _
                  ((rstTest.Fields("Ceiling_200_1000").Value) * bolCeilingHeightM) + _
                  ((rstTest.Fields("Visibility").Value) * dblVisibilityV) + _
                  ((rstTest.Fields("Visibility_Less_2").Value) * bolVisibilityL) + _
                  ((rstTest.Fields("Visibility_2_4").Value) * bolVisibilityM) + _
                  ((rstTest.Fields("Visibility_4_8").Value) * bolVisibilityH) + _
                  ((rstTest.Fields("Fog").Value) * bolFog) + _
                  ((rstTest.Fields("Xwind").Value) * dblHeadWindV) + _
                  ((rstTest.Fields("Xwind_5_12").Value) * bolXwindH) + _
                  ((rstTest.Fields("Xwind_2_5").Value) * bolXwindM) + _
                  ((rstTest.Fields("Xwind_More_12").Value) * bolXwindVH) + _
                  ((rstTest.Fields("Gusts").Value) * intGust) + _
                  ((rstTest.Fields("TailHeadWind").Value) * dblTailWindV) + _
                  ((rstTest.Fields("TailHeadWind_2_5").Value) * bolTailHeadWindM) + _
                  ((rstTest.Fields("TailHeadWind_5_12").Value) * bolTailHeadWindH) + _
                  ((rstTest.Fields("Icing").Value) * intICE) + _
                  ((rstTest.Fields("Slush").Value) * intTRNS) + _
                  ((rstTest.Fields("Snow").Value) * bolSnowSeason) + _
                  ((rstTest.Fields("Frozen_Precipitation").Value) * intFREEZ_PRECIP) + _
                  ((rstTest.Fields("Rain").Value) * intRain) + _
                  ((rstTest.Fields("Temperature").Value) * dblTempC) + _
                  ((rstTest.Fields("Temperature_Less_5").Value) * bolTemperture) + _
                  ((rstTest.Fields("Temperature_5_15").Value) * bolTemp5To15) + _
                  ((rstTest.Fields("Thunderstorm").Value) * intELECT_STRM) + _
                  ((rstTest.Fields("Turboprop").Value) * bolTurboProp) + _
                  ((rstTest.Fields("ForeignDomestic").Value) * bolForeign) + _
                  ((rstTest.Fields("HubNoHub").Value) * intHUBaNoHub) + _
                  ((rstTest.Fields("Criticality_Factor").Value) * dblCritFact4) + _
                  ((rstTest.Fields("Night").Value) * intNight)
                    rstTest.Close()
                    rstIncProb.Fields("P_LDUS").Value = 1 / (1 + Math.Exp(-dblBeta))

                    strParamSQL = "SELECT * FROM [Frequency_Model_Parameters] WHERE [Incident] = " & QT & "LDVO" & QT
                    rstTest.Open(strParamSQL, cndProjectDB, , )
                    rstTest.MoveFirst()
                    dblBeta = rstTest.Fields("Adjusted_Constant").Value + ((rstTest.Fields("User_Class_F").Value) * bolUserClassCar) + _
                  ((rstTest.Fields("User_Class_G").Value) * bolUserClassGA) + _
                  ((rstTest.Fields("User_Class_TC").Value) * bolUserClasstTC) + _
                  ((rstTest.Fields("Aircraft_Class_AB").Value) * bolEquipClassAB) + _
                  ((rstTest.Fields("Aircraft_Class_D").Value) * bolEquipClassD) + _
                  ((rstTest.Fields("Aircraft_Class_DE").Value) * bolEquipClassDE) + _
                  ((rstTest.Fields("Aircraft_Class_F").Value) * bolEquipClassF) + _
                  ((rstTest.Fields("Ceiling_Less_200").Value) * bolCeilingHeightL) + _
                  ((rstTest.Fields("Ceiling_200_1000").Value) * bolCeilingHeightM) + _
                  ((rstTest.Fields("Visibility").Value) * dblVisibilityV) + _
                  ((rstTest.Fields("Visibility_Less_2").Value) * bolVisibilityL) + _
                  ((rstTest.Fields("Visibility_2_4").Value) * bolVisibilityM) + _
                  ((rstTest.Fields("Visibility_4_8").Value) * bolVisibilityH) + _
                  ((rstTest.Fields("Fog").Value) * bolFog) + _
                  ((rstTest.Fields("Xwind").Value) * dblHeadWindV) + _
                  ((rstTest.Fields("Xwind_5_12").Value) * bolXwindH) + _
                  ((rstTest.Fields("Xwind_2_5").Value) * bolXwindM) + _
                  ((rstTest.Fields("Xwind_More_12").Value) * bolXwindVH) + _
                  ((rstTest.Fields("Gusts").Value) * intGust) + _
                  ((rstTest.Fields("TailHeadWind").Value) * dblTailWindV) + _
                  ((rstTest.Fields("TailHeadWind_2_5").Value) * bolTailHeadWindM) + _
                  ((rstTest.Fields("TailHeadWind_5_12").Value) * bolTailHeadWindH) + _
                  ((rstTest.Fields("Icing").Value) * intICE) + _
                  ((rstTest.Fields("Slush").Value) * intTRNS) + _
                  ((rstTest.Fields("Snow").Value) * bolSnowSeason) + _
                  ((rstTest.Fields("Frozen_Precipitation").Value) * intFREEZ_PRECIP) + _
                  ((rstTest.Fields("Rain").Value) * intRain) + _
                  ((rstTest.Fields("Temperature").Value) * dblTempC) + _
                  ((rstTest.Fields("Temperature_Less_5").Value) * bolTemperture) + _
                  ((rstTest.Fields("Temperature_5_15").Value) * bolTemp5To15) + _
                  ((rstTest.Fields("Thunderstorm").Value) * intELECT_STRM) + _
                  ((rstTest.Fields("Turboprop").Value) * bolTurboProp) + _
                  ((rstTest.Fields("ForeignDomestic").Value) * bolForeign) + _
                  ((rstTest.Fields("HubNoHub").Value) * intHUBaNoHub) + _
                  ((rstTest.Fields("Criticality_Factor").Value) * dblCritFact4) + _
                  ((rstTest.Fields("Night").Value) * intNight)
                    rstTest.Close()
                    rstIncProb.Fields("P_LDVO").Value = 1 / (1 + Math.Exp(-dblBeta))
                Else
                    ' Only BOUND "D" gets take-off probabilities. A record with any other bound
                    ' value except "A" is still saved with its attributes and criticality factor
                    ' but has no probability filled in.
                    If rstNOD.Fields("BOUND").Value = "D" Then
                        strParamSQL = "SELECT * FROM [Frequency_Model_Parameters] WHERE [Incident] = " & QT & "TOOR" & QT
                        rstTest.Open(strParamSQL, cndProjectDB, , )
                        rstTest.MoveFirst()
                        dblBeta = rstTest.Fields("Adjusted_Constant").Value + ((rstTest.Fields("User_Class_F").Value) * bolUserClassCar) + _
                      ((rstTest.Fields("User_Class_G").Value) * bolUserClassGA) + _
                      ((rstTest.Fields("User_Class_TC").Value) * bolUserClasstTC) + _
                      ((rstTest.Fields("Aircraft_Class_AB").Value) * bolEquipClassAB) + _
                      ((rstTest.Fields("Aircraft_Class_D").Value) * bolEquipClassD) + _
                      ((rstTest.Fields("Aircraft_Class_DE").Value) * bolEquipClassDE) + _
                      ((rstTest.Fields("Aircraft_Class_F").Value) * bolEquipClassF) + _
                      ((rstTest.Fields("Ceiling_Less_200").Value) * bolCeilingHeightL) + _
                      ((rstTest.Fields("Ceiling_200_1000").Value) * bolCeilingHeightM) + _
                      ((rstTest.Fields("Visibility").Value) * dblVisibilityV) + _
                      ((rstTest.Fields("Visibility_Less_2").Value) * bolVisibilityL) + _
                      ((rstTest.Fields("Visibility_2_4").Value) * bolVisibilityM) + _
                      ((rstTest.Fields("Visibility_4_8").Value) * bolVisibilityH) + _
                      ((rstTest.Fields("Fog").Value) * bolFog) + _
                      ((rstTest.Fields("Xwind").Value) * dblHeadWindV) + _
                      ((rstTest.Fields("Xwind_5_12").Value) * bolXwindH) + _
                      ((rstTest.Fields("Xwind_2_5").Value) * bolXwindM) + _
                      ((rstTest.Fields("Xwind_More_12").Value) * bolXwindVH) + _
                      ((rstTest.Fields("Gusts").Value) * intGust) + _
                      ((rstTest.Fields("TailHeadWind").Value) * dblTailWindV) + _
                      ((rstTest.Fields("TailHeadWind_2_5").Value) * bolTailHeadWindM) + _
                      ((rstTest.Fields("TailHeadWind_5_12").Value) * bolTailHeadWindH) + _
                      ((rstTest.Fields("Icing").Value) * intICE) + _
                      ((rstTest.Fields("Slush").Value) * intTRNS) + _
                      ((rstTest.Fields("Snow").Value) * bolSnowSeason) + _
                      ((rstTest.Fields("Frozen_Precipitation").Value) * intFREEZ_PRECIP) + _
                      ((rstTest.Fields("Rain").Value) * intRain) + _
                      ((rstTest.Fields("Temperature").Value) * dblTempC) + _
                      ((rstTest.Fields("Temperature_Less_5").Value) * bolTemperture) + _
                      ((rstTest.Fields("Temperature_5_15").Value) * bolTemp5To15) + _
                      ((rstTest.Fields("Thunderstorm").Value) * intELECT_STRM) + _
                      ((rstTest.Fields("Turboprop").Value) * bolTurboProp) + _
                      ((rstTest.Fields("ForeignDomestic").Value) * bolForeign) + _
                      ((rstTest.Fields("HubNoHub").Value) * intHUBaNoHub) + _
                      ((rstTest.Fields("Criticality_Factor").Value) * dblCritFact4) + _
                      ((rstTest.Fields("Night").Value) * intNight)
                        rstTest.Close()
                        rstIncProb.Fields("P_TOOR").Value = 1 / (1 + Math.Exp(-dblBeta))

                        strParamSQL = "SELECT * FROM [Frequency_Model_Parameters] WHERE [Incident] = " & QT & "TOVO" & QT
                        rstTest.Open(strParamSQL, cndProjectDB, , )
                        rstTest.MoveFirst()
                        dblBeta = rstTest.Fields("Adjusted_Constant").Value + ((rstTest.Fields("User_Class_F").Value) * bolUserClassCar) + _
                      ((rstTest.Fields("User_Class_G").Value) * bolUserClassGA) + _
                      ((rstTest.Fields("User_Class_TC").Value) * bolUserClasstTC) + _
                      ((rstTest.Fields("Aircraft_Class_AB").Value) * bolEquipClassAB) + _
                      ((rstTest.Fields("Aircraft_Class_D").Value) * bolEquipClassD) + _
                      ((rstTest.Fields("Aircraft_Class_DE").Value) * bolEquipClassDE) + _
                      ((rstTest.Fields("Aircraft_Class_F").Value) * bolEquipClassF) + _
                      ((rstTest.Fields("Ceiling_Less_200").Value) * bolCeilingHeightL) + _
                      ((rstTest.Fields("Ceiling_200_1000").Value) * bolCeilingHeightM) + _
                      ((rstTest.Fields("Visibility").Value) * dblVisibilityV) + _
                      ((rstTest.Fields("Visibility_Less_2").Value) * bolVisibilityL) + _
                      ((rstTest.Fields("Visibility_2_4").Value) * bolVisibilityM) + _
                      ((rstTest.Fields("Visibility_4_8").Value) * bolVisibilityH) + _
                      ((rstTest.Fields("Fog").Value) * bolFog) + _
                      ((rstTest.Fields("Xwind").Value) * dblHeadWindV) + _
                      ((rstTest.Fields("Xwind_5_12").Value) * bolXwindH) + _
                      ((rstTest.Fields("Xwind_2_5").Value) * bolXwindM) + _
                      ((rstTest.Fields("Xwind_More_12").Value) * bolXwindVH) + _
                      ((rstTest.Fields("Gusts").Value) * intGust) + _
                      ((rstTest.Fields("TailHeadWind").Value) * dblTailWindV) + _
                      ((rstTest.Fields("TailHeadWind_2_5").Value) * bolTailHeadWindM) + _
                      ((rstTest.Fields("TailHeadWind_5_12").Value) * bolTailHeadWindH) + _
                      ((rstTest.Fields("Icing").Value) * intICE) + _
                      ((rstTest.Fields("Slush").Value) * intTRNS) + _
                      ((rstTest.Fields("Snow").Value) * bolSnowSeason) + _
                      ((rstTest.Fields("Frozen_Precipitation").Value) * intFREEZ_PRECIP) + _
                      ((rstTest.Fields("Rain").Value) * intRain) + _
                      ((rstTest.Fields("Temperature").Value) * dblTempC) + _
                      ((rstTest.Fields("Temperature_Less_5").Value) * bolTemperture) + _
                      ((rstTest.Fields("Temperature_5_15").Value) * bolTemp5To15) + _
                      ((rstTest.Fields("Thunderstorm").Value) * intELECT_STRM) + _
                      ((rstTest.Fields("Turboprop").Value) * bolTurboProp) + _
                      ((rstTest.Fields("ForeignDomestic").Value) * bolForeign) + _
                      ((rstTest.Fields("HubNoHub").Value) * intHUBaNoHub) + _
                      ((rstTest.Fields("Criticality_Factor").Value) * dblCritFact4) + _
                      ((rstTest.Fields("Night").Value) * intNight)
                        rstTest.Close()
                        rstIncProb.Fields("P_TOVO").Value = 1 / (1 + Math.Exp(-dblBeta))
                    End If
                End If
                ' Commits the pending row for this NOD record. This is the only path that saves
                ' probabilities.
                rstIncProb.Update()
            End If

            ' The successful path and the missing-lookup path both skip the two error handlers and
            ' continue at LoopNext to save the NOD record.
            GoTo LoopNext


' Reached when a required weather field is empty. The record is flagged for rerun as missing
' climate data and counted, and its pending probability row is discarded.
ClimateEmpty:
            rstNOD.Fields("CTRL_Climate").Value = True
            rstNOD.Fields("Comment").Value = "Missing partial climate data."
            gnumbMissingNOD = gnumbMissingNOD + 1
            rstIncProb.CancelUpdate()
            GoTo LoopNext

' Reached either from a runtime error in the aircraft block or from an empty landing or take-off
' distance. On Error GoTo -1 clears the active error state so that later handlers work, and On
' Error GoTo 0 then turns handling off.
LastError0:
            On Error GoTo -1
            On Error GoTo 0
            rstNOD.Fields("CTRL_Aircraft").Value = True
            rstNOD.Fields("Comment").Value = "Missing partial aircraft data."
            gnumbMissingNOD = gnumbMissingNOD + 1
            rstIncProb.CancelUpdate()

' Saves the NOD record's CTRL flags and Comment, then closes the per-record recordsets. Every path
' into this label has opened both rstClimate and rstAircraft, so both can be closed here.
LoopNext:
            rstNOD.Update()
            rstClimate.Close()
            rstAircraft.Close()

NextRecord:
            rstNOD.MoveNext()
            intCounter = intCounter + 1
            ' The bar advances by one for every NOD record visited, skipped ones included, up to
            ' the count from the first pass.
            frmProgress.ProgressBar1.Value = intCounter
        Loop
        frmProgress.ProgressBar1.Value = 0
        frmProgress.Visible = False
        rstIncProb.Close()

        ' Marks every selected runway of the project as processed, using the same scope as the NOD
        ' query. This block is reached only when the NOD query returned records.
        If gbolAllRWYIncProb = True Then
            strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
        Else
            strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = " & QT & Replace(gstrRWYCalcIncProb, QT, QT & QT) & QT
        End If
        rstRunway.Open(strSQL, cndProjectDB, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rstRunway.MoveFirst()
        Do While rstRunway.EOF = False
            rstRunway.Fields("CTRL_IncProb").Value = True
            rstRunway.Update()
            rstRunway.MoveNext()
        Loop
        rstRunway.Close()

' Both connections are closed on the normal path and on the early exits for an empty NOD or
' project query.
LastStatements:
        cndVisualDB.Close()
        cndProjectDB.Close()
    End Sub

End Module
