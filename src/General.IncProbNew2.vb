' Computes, for each runway operation in NOD_Final, logistic probabilities of runway incidents and
' appends them, with the weather and aircraft categories behind them, to NOD_Probabilities. Each
' operation is matched to the Climate rows for its hour and to an Aircraft row by ICAO or IATA
' code. The matched data becomes 0/1 indicators and continuous values, which are weighted by the
' Frequency_Model_Parameters row of each incident type: three types for arrivals and two for
' departures. Operations that lack data are flagged through CTRL_Climate, CTRL_Aircraft and
' Comment and counted in gnumbMissingNOD. A rerun redoes only flagged operations, and the runways
' covered are then marked with CTRL_IncProb.
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Math
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Module General

    ''' <summary>
    ''' Reads the globals gdbmainname, gdbproject, gnumprojectID, gbolAllRWYIncProb,
    ''' gstrRWYCalcIncProb and gbolRerun, and leaves gbolMissingData and gnumbMissingNOD set for the
    ''' caller. NOD_Final, NOD_Probabilities and Climate come from the project database. Aircraft,
    ''' Project_Characteristics, RWY_Characteristics and Frequency_Model_Parameters come from the
    ''' main database.
    ''' </summary>
    Public Sub IncProbNew2()
        '===============================================================================================
        '=== Module: Prediction_Module         IncProbNew   created from IncProb3                   ===
        '=== Type: Main                                                                              ===
        '=== Called By(Location): RunWayIncProb(Report)                                              ===
        '=== Purpose: calculate the probabilities of each aircraft operation experiences each incid. ===
        '===   Aircraft_Characteristic table                                                         ===
        '===   Climate table                                                                         ===
        '=== Inputs:                                                                                 ===
        '   NOD_Final table                                                                         ===
        '=== Outputs: NOD_Probabilities table                                                        ===
        '=== Return:                                                                                 ===
        '===============================================================================================

        Dim strUserID As String
        ' Holds the linear predictor of the incident model being evaluated. Each incident block
        ' overwrites it before its logistic transform, so no value carries from one incident to
        ' the next.
        Dim dblFrequencyModel As Double
        ' True means a Climate row exists for the operation's hour, and it is set False on a miss.
        ' Despite the name, True is the good state.
        Dim bolBadDateTime As Boolean
        ' True means an Aircraft row was found by ICAO or IATA code, and False means neither
        ' lookup matched. As with the date flag, True is the good state.
        Dim bolBadCategory As Boolean
        Dim bolBadBound As Boolean
        ' Local copy of gbolRerun. When True, operations whose CTRL_Climate and CTRL_Aircraft are
        ' both False are passed over, because they were computed successfully before.
        Dim bolRerun As Boolean

        Dim ACT_CLASS_9A As Integer
        Dim ACT_CLASS_9B As Integer
        Dim ACT_CLASS_9C As Integer
        Dim ACT_CLASS_7A As Integer
        Dim ACT_CLASS_7B As Integer
        Dim ACT_CLASS_7C As Integer
        Dim ACT_CLASS_2B As Integer
        Dim ACT_CLASS_3 As Integer
        Dim ACT_CLASS_4 As Integer
        Dim ACT_CLASS_5 As Integer
        Dim ACT_CLASS_4A As Integer
        Dim ACT_CLASS_6A As Integer
        Dim ACT_CLASS_6B As Integer
        Dim ACT_CLASS_6C As Integer
        Dim ACT_CLASS_8A As Integer
        Dim ACT_CLASS_8B As Integer
        Dim ACT_CLASS_8C As Integer
        ''****These should be used for TurboFans too *****
        Dim ACT_CLASS_9AB As Integer
        Dim ACT_CLASS_9DEF As Integer
        Dim ACT_CLASS_TFd As Integer
        Dim ACT_CLASS_TF3 As Integer
        Dim ACT_CLASS_TF4 As Integer
        Dim ACT_CLASS_TF5 As Integer
        ' One-hot user-class indicators set from FLIGHT_Category. When all three are zero, the
        ' operation is in the model's baseline user class, which is written as "Com".
        Dim ACT_USER_FAR As Integer
        Dim ACT_USER_GENAV As Integer
        Dim ACT_USER_MILITARY As Integer
        ' (user_class_TC in database)
        Dim ACT_USER_TC As Integer
        Dim ACT_DISTANCE_MISSING_DATA As Integer
        Dim ACT_UNLIMITED As Integer
        Dim ACT_LIMITED As Integer
        Dim ACT_MARGINAL As Integer
        ' Ceiling band indicators, of which at most one is set per operation. An unlimited or high
        ' ceiling leaves all three at zero.
        Dim ACT_LESS_Ceiling200 As Integer
        Dim ACT_Ceiling200_1000 As Integer
        Dim ACT_Ceiling1000_2500 As Integer
        ' Visibility in km, capped at 10. It enters the model as a continuous term and also
        ' selects one of the three band indicators below it.
        Dim ACT_VISIBILITY As Double
        Dim ACT_VISIBILITY0_2 As Integer
        Dim ACT_VISIBILITY2_4 As Integer
        Dim ACT_VISIBILITY4_8 As Integer

        ' Runway heading in degrees, taken from the first two characters of RUNWAY_ID times ten.
        ' For example, "27L" gives 270.
        Dim ACT_RUNWAY_BEARING As Double
        Dim ACT_TAILHEADWIND1 As Double ' keep both signs (+,-)
        Dim ACT_TAILHEADWIND0_2 As Integer
        Dim ACT_TAILHEADWIND2_5 As Integer
        Dim ACT_TAILHEADWIND5_12 As Integer
        ' Crosswind component. It is never negative because of the Abs in its formula, and it
        ' feeds both a continuous model term and the crosswind band indicators.
        Dim ACT_XWIND1 As Double
        ' These band names do not match their thresholds: ACT_XWIND0_2 is set above 2,
        ' ACT_XWIND2_5 above 5 and ACT_XWIND5_12 above 12. The model sums pair each one with the
        ' parameter column of the matching threshold.
        Dim ACT_XWIND0_2 As Integer
        Dim ACT_XWIND2_5 As Integer
        Dim ACT_XWIND5_12 As Integer
        Dim ACT_GUSTSIND1 As Integer
        Dim ACT_TSTORM1 As Integer
        Dim ACT_FRZPRECIP As Integer
        Dim ACT_ICING As Integer
        ' Temperature in degrees Celsius after conversion from the Climate field. It drives the
        ' temperature bands, the slush test, the runway-length correction and a continuous model
        ' term.
        Dim ACT_TEMPERATURE As Double
        Dim ACT_Temp5_15 As Integer
        Dim ACT_Temp0_5 As Integer
        Dim ACT_Temp_Less0 As Integer
        Dim ACT_Temp15_25 As Integer
        Dim ACT_TEMPER25_ As Integer
        Dim ACT_SNOW As Integer
        Dim ACT_SLUSHY1 As Integer
        Dim ACT_FOG1 As Integer
        ' 1 when the operation's hour is 0–6 or 18–23.
        Dim ACT_NIGHT1 As Integer

        ' 1 when the second Climate query reports rain or rain showers. It adds a 1.4 surface
        ' factor to the required distance and the Rain model term.
        Dim ACT_WET_SURFACE1 As Integer

        ' Set from the last character of Type_code. It selects the tailwind coefficient, 30 for
        ' turboprop and 22 otherwise, and adds the Turboprop model term.
        Dim ACT_TURBOPROP As Integer
        Dim ACT_FOREIGN As Integer
        Dim ACT_AIRPORT_TYPE_HUB As Integer
        Dim ACT_AIRPORT_TYPE_NONHUB As Integer

        ' The class indicators are nested: a D aircraft sets D, DE and DEF; an E aircraft sets E,
        ' DE and DEF; an F aircraft sets F and DEF. The model columns then stack accordingly.
        Dim ACT_CLASS_AB As Integer
        Dim ACT_CLASS_D As Integer
        Dim ACT_CLASS_DE As Integer
        Dim ACT_CLASS_E As Integer
        Dim ACT_CLASS_F As Integer
        Dim ACT_CLASS_DEF As Integer
        Dim ACT_Hub_Flag As Integer
        Dim ACT_Criticality As Double
        ' 1 for a non-hub airport and 0 for a hub, taken from Project_Characteristics. Only this
        ' flag enters the model as HubNoHub.
        Dim ACT_NOT_HUB_FLAG As Integer

        Dim ACT_XWIND As Double
        Dim ACT_LDVO_ As Double
        Dim ACT_LDOR_ As Double
        Dim ACT_LDUS_ As Double
        ' Starts as the aircraft's book landing or take-off distance. It is then scaled in turn
        ' for elevation, temperature, wind and surface to give the required distance.
        Dim ACT_DISTANCE As Double
        ' Available runway length from RWY_Characteristics: LDA for arrivals, ASDA otherwise.
        Dim ACT_DISTANCE_STOP As Double
        ' Ratio of required to available distance, or a fixed 0.54 or 0.65 when the ratio cannot
        ' be formed. Its base-10 log enters every model, so it must be positive.
        Dim ACT_DIST_FACTOR As Double
        ' Elevation multiplier: 1 plus 7% per 1,000 units of Airport_Elevation.
        Dim ACT_S As Double
        ' Temperature multiplier: 1% per degree above the standard temperature for the airport
        ' elevation.
        Dim ACT_LENGHT As Double
        Dim ACT_WIND As Double
        ' Despite its name, holds the head/tailwind factor applied to the distance.
        Dim ACT_TEMPFACTOR As Double
        Dim ACT_GROUND_SPEED As Double
        ' Surface factors, only the largest of which is applied. Snow gives 1.6 in
        ' ACT_TEMP_FACTOR, slush gives 2 in ACT_XWIND_FACTOR, and a wet surface gives 1.4.
        Dim ACT_TEMP_FACTOR As Double
        Dim ACT_XWIND_FACTOR As Double
        Dim ACT_WET_SURFACE_FACTOR As Double


        ' Not used by the code below.
        Dim ACT_FAR_GA_TC_PROB As Double

        ' Main database connection, used for aircraft, project, runway and model-parameter tables.
        Dim cnxnMain As New ADODB.Connection
        cnxnMain.Provider = "Microsoft.Jet.OLEDB.4.0"
        cnxnMain.Open(gdbmainname)
        ' Project database connection, which holds the operations, the climate series and the
        ' output table.
        Dim cnxnProject As New ADODB.Connection
        cnxnProject.Provider = "Microsoft.Jet.OLEDB.4.0"
        cnxnProject.Open(gdbproject)

        ' Each recordset object is reused across the whole loop. Climate,
        ' Aircraft_Characteristics, RWY_Characteristics and Frequency_Model_Parameters are opened
        ' and closed once per use, so every path must close them before the next Open.
        Dim NOD_Final As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim NOD_Probabilities As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim Climate As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim Aircraft_Characteristics As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim Project_Characteristics As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim RWY_Characteristics As ADODB.Recordset = CreateObject("ADODB.Recordset")
        Dim Frequency_Model_Parameters As ADODB.Recordset = CreateObject("ADODB.Recordset")

        ' Reset the shared missing-data indicators so the caller sees only this run's counts.
        gbolMissingData = False
        gnumbMissingNOD = 0

        ' Copy the global rerun switch, which decides whether already computed operations are
        ' skipped.
        If gbolRerun = True Then
            bolRerun = True

        Else
            bolRerun = False
        End If

        Dim sql As String

        ' Either all operations or only those of the runway selected in gstrRWYCalcIncProb are
        ' processed.
        If gbolAllRWYIncProb = True Then
            sql = "SELECT * FROM [NOD_Final]"
        Else
            ' Embedded double quotes are doubled so the runway id stays a single Jet string
            ' literal.
            sql = "SELECT * FROM [NOD_Final] WHERE [RUNWAY_ID] = """ & Replace(gstrRWYCalcIncProb, """", """""") & """"
        End If
        ' The optimistic lock lets fields be edited and written back with Update.
        NOD_Final.Open(sql, cnxnProject, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic) 'read write mode

        ' With no operations, only a warning is shown; the connections are still closed at the
        ' end.
        If NOD_Final.EOF Then
            MessageBox.Show("NOD table has no tower records.", "Data required", _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else

            ' The project id is concatenated as a number, and the row found supplies elevation,
            ' hub status and the commuter-operation switch for every operation.
            sql = "SELECT * FROM [Project_Characteristics] WHERE [Project ID] = " & gnumprojectID
            Project_Characteristics.Open(sql, cnxnMain, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Without a project row nothing is computed, because elevation and the hub and
            ' commuter switches are required.
            If Project_Characteristics.EOF Then
                MessageBox.Show("Project_Characteristics table has no records.", "Data required", _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Project_Characteristics.MoveFirst()

                ' Opened by table name with optimistic locking so that AddNew and Update can
                ' append one result row per computed operation.
                NOD_Probabilities.Open("[NOD_Probabilities]", cnxnProject, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                Dim myProgressBar As New ProgressBar()
                Dim numprog As Integer
                Dim PesConstant As Integer


                ' First pass counts the operations so the progress bar can advance by one per
                ' record; the cursor is moved back to the first record afterwards.
                NOD_Final.MoveFirst()
                numprog = 0

                'get number of records to build progress bar
                Do Until NOD_Final.EOF
                    numprog = numprog + 1
                    NOD_Final.MoveNext()

                Loop
                ' The maximum equals the record count, and the bar value is set to the running
                ' count after each record.
                myProgressBar.ProgressBar1.Maximum = numprog
                myProgressBar.ProgressBar1.Step = 100
                numprog = 0

                myProgressBar.Visible = True
                myProgressBar.ProgressBar1.Value = 1
                myProgressBar.ProgressBar1.Value = 0



                '********************************************************
                '****      Flow control for NOD          ****************
                '****     set all flow control CTRLs     ****************
                '*** to false once frequency calculated  ****************
                '********************************************************

                NOD_Final.MoveFirst()
                ' Main pass over the operations. Each record is either skipped, rejected for its
                ' runway id, flagged for missing data, or computed and written to
                ' NOD_Probabilities.
                Do Until NOD_Final.EOF
                    strUserID = NOD_Final.Fields("USER_ID").Value
                    ' On a rerun, an operation with both CTRL flags False has already been
                    ' computed, so the empty branch skips it.
                    If bolRerun = True AndAlso (NOD_Final.Fields("CTRL_Climate").Value = False And NOD_Final.Fields("CTRL_Aircraft").Value = False) Then
                    Else
                        ' Clear any earlier message so the Comment reflects only this run.
                        NOD_Final.Fields("Comment").Value = ""

                        ' The runway heading comes from the first two characters of RUNWAY_ID. A
                        ' non-numeric start such as "H1" cannot give a heading, so the record is
                        ' rejected without a lookup.
                        If Not IsNumeric(Left(NOD_Final.Fields("RUNWAY_ID").Value, 2)) Then
                            NOD_Final.Fields("Comment").Value = "Missing RUNWAY_ID."
                            NOD_Final.Update()

                        Else
                            ' Both flags start as found, and each lookup below clears its own flag
                            ' on a miss.
                            bolBadDateTime = True
                            bolBadCategory = True

                            ' The year, month, day and hour of ACTUAL_DATE key the Climate lookup,
                            ' so minutes are ignored; an operation at 14:52 matches the 14:00 hour
                            ' row.
                            Dim ActualDate As Date = NOD_Final.Fields("ACTUAL_DATE").Value
                            Dim Actual_year As Integer = Year(NOD_Final.Fields("ACTUAL_DATE").Value)
                            Dim Actual_month As Integer = Month(NOD_Final.Fields("ACTUAL_DATE").Value)
                            Dim Actual_day As Integer = ActualDate.Day
                            Dim Actual_hour As Integer = Hour(NOD_Final.Fields("ACTUAL_DATE").Value)



                            ' The date parts are concatenated as numbers into Jet YEAR, MONTH, DAY
                            ' and HOUR tests on the DateTime column.
                            sql = "SELECT * FROM [Climate] WHERE YEAR([DateTime]) = " & Actual_year & " AND MONTH([DateTime]) = " & Actual_month & " AND DAY([DateTime]) = " & Actual_day & " AND HOUR([DateTime]) = " & Actual_hour
                            Climate.Open(sql, cnxnProject)

                            ' No weather for that hour. CTRL_Climate is set so a rerun retries
                            ' this operation once Climate has been filled.
                            If Climate.EOF Then
                                NOD_Final.Fields("CTRL_Climate").Value = True
                                bolBadDateTime = False
                                gbolMissingData = True
                            End If

                            '****Begin aircraft characteristics *****
                            sql = "SELECT * FROM [Aircraft] WHERE [ICAO_Code] = """ & Replace("" & NOD_Final.Fields("AIRCRAFT_TYPE").Value, """", """""") & """"
                            ' First lookup is by ICAO code; Null AIRCRAFT_TYPE becomes an empty
                            ' string through the "" & prefix.
                            Aircraft_Characteristics.Open(sql, cnxnMain)

                            ' On an ICAO miss, the recordset is closed before being reopened with
                            ' the same object for the IATA lookup.
                            If Aircraft_Characteristics.EOF Then
                                Aircraft_Characteristics.Close()
                                sql = "SELECT * FROM [Aircraft] WHERE [IATA_Code] = """ & Replace("" & NOD_Final.Fields("AIRCRAFT_TYPE").Value, """", """""") & """"
                                Aircraft_Characteristics.Open(sql, cnxnMain)

                                ' Neither code matched, so CTRL_Aircraft is set for a later rerun.
                                If Aircraft_Characteristics.EOF Then
                                    NOD_Final.Fields("CTRL_Aircraft").Value = True
                                    bolBadCategory = False
                                    gbolMissingData = True
                                End If
                            End If
                            '****End aircraft characteristics *****
                            '***if either category or date wrong, cannot do inc frequency****
                            '*****EXIT, no tower operation
                            ' *******
                            If bolBadDateTime = False Or bolBadCategory = False Then
                                ' An operation is counted once even when both lookups failed.
                                gnumbMissingNOD = gnumbMissingNOD + 1
                            End If

                            ' Computation proceeds only when both the climate and aircraft rows
                            ' exist; otherwise control falls through to the shared write-back and
                            ' close.
                            If bolBadDateTime = True And bolBadCategory = True Then
                                ' Both flags are cleared before computing. The error paths below
                                ' set one flag again if data turns out to be partial, so a clean
                                ' result leaves both False and is skipped on a rerun.
                                NOD_Final.Fields("CTRL_Climate").Value = False
                                NOD_Final.Fields("CTRL_Aircraft").Value = False
                                ' perform freq calc, store in NOD_Probabilities

                                NOD_Probabilities.AddNew()

                                ' NOD_ID links the result row back to its operation.
                                NOD_Probabilities.Fields("NOD_ID").Value = NOD_Final.Fields("NOD_ID").Value
                                ' set values to 0 for each freq calc for each operation

                                ACT_CLASS_AB = 0
                                ' Indicators are set only when a test passes, so without this
                                ' reset a previous operation's flags would leak into this one's
                                ' model sums.
                                ACT_CLASS_D = 0
                                ACT_CLASS_E = 0
                                ACT_CLASS_F = 0
                                ACT_CLASS_DE = 0
                                ACT_CLASS_DEF = 0
                                ACT_TURBOPROP = 0
                                ACT_FOREIGN = 0
                                ACT_LESS_Ceiling200 = 0
                                ACT_Ceiling200_1000 = 0
                                ACT_Ceiling1000_2500 = 0
                                ACT_VISIBILITY0_2 = 0
                                ACT_VISIBILITY2_4 = 0
                                ACT_VISIBILITY4_8 = 0
                                ACT_XWIND0_2 = 0
                                ACT_XWIND2_5 = 0
                                ACT_XWIND5_12 = 0
                                ACT_TAILHEADWIND2_5 = 0
                                ACT_TAILHEADWIND0_2 = 0
                                ACT_TAILHEADWIND5_12 = 0
                                ACT_GUSTSIND1 = 0
                                ACT_TSTORM1 = 0
                                ACT_FRZPRECIP = 0
                                ACT_ICING = 0
                                ACT_SNOW = 0
                                ACT_SLUSHY1 = 0
                                ACT_FOG1 = 0
                                ACT_WET_SURFACE1 = 0
                                ACT_Temp_Less0 = 0
                                ACT_Temp0_5 = 0
                                ACT_TEMPER25_ = 0
                                ACT_NOT_HUB_FLAG = 0
                                ACT_Hub_Flag = 0
                                ACT_USER_FAR = 0
                                ACT_USER_GENAV = 0
                                ACT_USER_TC = 0
                                ACT_NIGHT1 = 0

                                ' Baseline categories stay in place whenever no test below
                                ' matches, for example "H" ceiling and "VH" visibility for clear
                                ' weather.
                                NOD_Probabilities.Fields("EquipClass").Value = "C"
                                NOD_Probabilities.Fields("UserClass").Value = "Com"
                                NOD_Probabilities.Fields("Turboprop").Value = False
                                NOD_Probabilities.Fields("Foreign").Value = False
                                NOD_Probabilities.Fields("CeilingHeight").Value = "H"
                                NOD_Probabilities.Fields("Visibility").Value = "VH"
                                NOD_Probabilities.Fields("XWind").Value = "L"
                                NOD_Probabilities.Fields("TailHeadWind").Value = "L"
                                NOD_Probabilities.Fields("ElectStorm").Value = False
                                NOD_Probabilities.Fields("FrozenPrecip").Value = False
                                NOD_Probabilities.Fields("Icing").Value = False
                                NOD_Probabilities.Fields("Snow").Value = False
                                NOD_Probabilities.Fields("Slush").Value = False
                                NOD_Probabilities.Fields("Fog").Value = False
                                NOD_Probabilities.Fields("Wet").Value = False
                                NOD_Probabilities.Fields("Gusts").Value = False
                                NOD_Probabilities.Fields("Night").Value = False

                                '*****Assign values to the designed operation aircraft
                                '*****based on the customized MEGATRANS table

                                '*********Assignments for ARFF Domestic Commercial Service
                                'Airport; and 0 for ARFF Foreign Commercial Service Airport.
                                '=== Following is based on Airport_Commuter_OP

                                '***Get aircraft class
                                '   Class A & B = MTOW > 255,000 lbs
                                'Class C = MTOW > 41,000 and  commuter and  commercial
                                'Class D = MTOW > 41,000 and  commuter and general aviation
                                'Class E = MTOW = 12,501 to 41,000 lbs
                                'Class F = MTOW = 12,500 lbs or less

                                '*****New classes defined
                                On Error GoTo Aircrafterror
                                ' Class by MTOW. For example, 300,000 gives AB, 30,000 gives E and
                                ' 12,500 gives F; 41,000 falls in E because the tests are strict.
                                ' Errors raised in this block, such as from a Null field, jump to
                                ' Aircrafterror.
                                If Aircraft_Characteristics.Fields("MTOW").Value > 255000 Then    'Class A & B = MTOW > 255,000 lbs
                                    ACT_CLASS_AB = 1
                                    NOD_Probabilities.Fields("EquipClass").Value = "AB"
                                ElseIf Aircraft_Characteristics.Fields("MTOW").Value > 41000 Then
                                    ' At a commuter-operation airport, a heavy aircraft is class D
                                    ' only when FLIGHT_Category is "COM". Otherwise the aircraft's
                                    ' own Commuter field decides. A heavy aircraft that passes
                                    ' neither test keeps class "C" with no class indicator set.
                                    If Project_Characteristics.Fields("Airport_Commuter_OP").Value = True Then
                                        'ARFF Domestic Commercial Service
                                        'Airport; and 0 for ARFF Foreign Commercial Service Airport.
                                        'Class C & D = MTOW > 41,000 and  commuter and  commercial
                                        If NOD_Final.Fields("FLIGHT_Category").Value = "COM" Then
                                            ACT_CLASS_D = 1
                                            ACT_CLASS_DE = 1
                                            ACT_CLASS_DEF = 1
                                            NOD_Probabilities.Fields("EquipClass").Value = "D"
                                        End If
                                    ElseIf Aircraft_Characteristics.Fields("Commuter").Value = True Then    'Class D = MTOW > 41,000 and  commuter and general aviation
                                        ' Class D also sets DE and DEF, so its model contribution
                                        ' is the sum of three columns.
                                        ACT_CLASS_D = 1
                                        ACT_CLASS_DE = 1
                                        ACT_CLASS_DEF = 1
                                        NOD_Probabilities.Fields("EquipClass").Value = "D"
                                    End If
                                ElseIf Aircraft_Characteristics.Fields("MTOW").Value > 12500 Then    'Class E = MTOW = 12,501 to 41,000 lbs
                                    ' For example, a 30,000 MTOW aircraft contributes
                                    ' Aircraft_Class_DE plus Aircraft_Class_DEF to the model,
                                    ' since these sums hold no E-only term.
                                    ACT_CLASS_E = 1
                                    ACT_CLASS_DE = 1
                                    ACT_CLASS_DEF = 1
                                    NOD_Probabilities.Fields("EquipClass").Value = "E"
                                Else    'Class F = MTOW = 12,500 lbs or less
                                    ' F sets only F and DEF.
                                    ACT_CLASS_F = 1
                                    ACT_CLASS_DEF = 1
                                    NOD_Probabilities.Fields("EquipClass").Value = "F"
                                End If
                                ' A Type_code ending in "T" or "P" marks a turboprop. That choice
                                ' changes both the tailwind coefficient in the distance and the
                                ' Turboprop model term.
                                If Right(Aircraft_Characteristics.Fields("Type_code").Value, 1) = "T" Or Right(Aircraft_Characteristics.Fields("Type_code").Value, 1) = "P" Then
                                    NOD_Probabilities.Fields("Turboprop").Value = True
                                    ACT_TURBOPROP = 1
                                End If
                                ' Wingspan is stored for reporting and is not used in the model.
                                NOD_Probabilities.Fields("Wingspan").Value = Aircraft_Characteristics.Fields("Wingspan").Value
                                ' The aircraft error handler is switched off, so later missing
                                ' aircraft data is routed to Aircrafterror with explicit GoTo
                                ' statements.
                                On Error GoTo 0

                                '*****User classes are now defined as F,G,TC following  IncProbrev.vbs code
                                '*******************new classification************
                                Select Case NOD_Final.Fields("FLIGHT_Category").Value
                                    ' "CAR", "GA" and "T/C" each set one user indicator. Any other
                                    ' category, including "COM", leaves all three at zero and
                                    ' keeps UserClass "Com".
                                    Case "CAR"
                                        ACT_USER_FAR = 1
                                        ACT_USER_GENAV = 0
                                        ACT_USER_TC = 0
                                        NOD_Probabilities.Fields("UserClass").Value = "Car"
                                    Case "GA"
                                        ACT_USER_FAR = 0
                                        ACT_USER_GENAV = 1
                                        ACT_USER_TC = 0
                                        NOD_Probabilities.Fields("UserClass").Value = "Gav"
                                    Case "T/C"
                                        ACT_USER_FAR = 0
                                        ACT_USER_GENAV = 0
                                        ACT_USER_TC = 1
                                        NOD_Probabilities.Fields("UserClass").Value = "TC"
                                End Select

                                'Check to see if aircraft is foreign or domestic

                                If NOD_Final.Fields("FLIGHT_Type").Value <> "D" Then
                                    ' Anything other than "D" counts as foreign, including an
                                    ' empty FLIGHT_Type.
                                    ACT_FOREIGN = 1
                                    NOD_Probabilities.Fields("Foreign").Value = True
                                End If

                                '****compute rest of Incursion_Frequency fields using Climate table
                                If (Climate.Fields("Ceiling_m").Value).ToString = "" Then
                                    ' A Null field converts to an empty string, so missing weather
                                    ' discards the pending result row through Climateerror.
                                    GoTo Climateerror
                                End If
                                ' "UNL" is tested before any numeric conversion. Ceiling_m values
                                ' of 150, 800 and 2000 give VL, L and M; exactly 200 and 1000 fall
                                ' in L, and 3000 sets no flag and keeps "H".
                                If CStr(Climate.Fields("Ceiling_m").Value) = "UNL" Then
                                    ACT_LESS_Ceiling200 = 0
                                    ACT_Ceiling200_1000 = 0
                                    ACT_Ceiling1000_2500 = 0
                                    NOD_Probabilities.Fields("CeilingHeight").Value = "H"
                                ElseIf CDbl(Climate.Fields("Ceiling_m").Value) < 200 Then 'MARGINAL
                                    ACT_LESS_Ceiling200 = 1
                                    NOD_Probabilities.Fields("CeilingHeight").Value = "VL"
                                ElseIf CDbl(Climate.Fields("Ceiling_m").Value) <= 1000 Then 'LIMITED
                                    ACT_Ceiling200_1000 = 1
                                    NOD_Probabilities.Fields("CeilingHeight").Value = "L"
                                ElseIf CDbl(Climate.Fields("Ceiling_m").Value) <= 2500 Then  'UNLIMITED
                                    ACT_Ceiling1000_2500 = 1
                                    NOD_Probabilities.Fields("CeilingHeight").Value = "M"
                                End If

                                ' A Null visibility discards the row through Climateerror, like
                                ' Null ceiling, wind speed and temperature.
                                If (Climate.Fields("Visibility_km").Value).ToString = "" Then
                                    GoTo Climateerror
                                Else
                                    ' Capping at 10 limits the continuous visibility term; for
                                    ' example, 15 km is stored and modelled as 10.
                                    ACT_VISIBILITY = Min(Climate.Fields("Visibility_km").Value, 10)
                                    NOD_Probabilities.Fields("Visibilitymag").Value = ACT_VISIBILITY

                                End If
                                ' For example, 1.5 km gives L, 3 km gives M, 6 km gives H, and 8
                                ' km or more keeps "VH" with no band flag.
                                If ACT_VISIBILITY < 2 Then
                                    ACT_VISIBILITY0_2 = 1
                                    NOD_Probabilities.Fields("Visibility").Value = "L"
                                ElseIf ACT_VISIBILITY < 4 Then 'MARGINAL
                                    ACT_VISIBILITY2_4 = 1
                                    NOD_Probabilities.Fields("Visibility").Value = "M"
                                ElseIf ACT_VISIBILITY < 8 Then  'UNLIMITED
                                    ACT_VISIBILITY4_8 = 1
                                    NOD_Probabilities.Fields("Visibility").Value = "H"
                                End If

                                'differences between Wind_Direction_deg and magstar too great if runway bearing 36 substituted at moment
                                ACT_RUNWAY_BEARING = CDbl(Left(NOD_Final.Fields("RUNWAY_ID").Value, 2)) * 10
                                If (Climate.Fields("Wind Speed_kph").Value).ToString = "" Then
                                    GoTo Climateerror
                                End If
                                ' The angle is the wind direction minus the runway heading, and
                                ' 0.01745329 converts degrees to radians, so this equals speed
                                ' times |sin(angle)|. For runway "09" (90) with a 20 kph wind from
                                ' 120, the angle is 30 and the crosswind is 10, giving "H".
                                ACT_XWIND1 = Climate.Fields("Wind Speed_kph").Value * Abs(Cos((90 - (Climate.Fields("Wind Direction_deg").Value - ACT_RUNWAY_BEARING)) * 0.01745329))
                                '=== Following is based Xwind of Incursion_Frequency table
                                NOD_Probabilities.Fields("XWindmag").Value = ACT_XWIND1
                                ' Each operation falls in at most one band, and 2 or less keeps
                                ' "L".
                                If ACT_XWIND1 > 12 Then
                                    ACT_XWIND5_12 = 1
                                    NOD_Probabilities.Fields("XWind").Value = "VH"
                                ElseIf ACT_XWIND1 > 5 Then
                                    ACT_XWIND2_5 = 1
                                    NOD_Probabilities.Fields("XWind").Value = "H"
                                ElseIf ACT_XWIND1 > 2 Then
                                    ACT_XWIND0_2 = 1
                                    NOD_Probabilities.Fields("XWind").Value = "M"
                                End If
                                ' Speed times the cosine of the same angle, negated. A 20 kph wind
                                ' from 120 on runway 09 gives −17.32; from 270 it gives +20. Only
                                ' positive values reach a band, and negative values stay "L" and
                                ' act through the continuous term alone.
                                ACT_TAILHEADWIND1 = -Climate.Fields("Wind Speed_kph").Value * Cos((Climate.Fields("Wind Direction_deg").Value - ACT_RUNWAY_BEARING) * 0.01745329)
                                NOD_Probabilities.Fields("TailHeadWindmag").Value = ACT_TAILHEADWIND1
                                ' For example, +20 gives "VH" with ACT_TAILHEADWIND5_12 = 1, +8
                                ' gives "H", and +3 gives "M".
                                If ACT_TAILHEADWIND1 > 12 Then
                                    ACT_TAILHEADWIND5_12 = 1
                                    NOD_Probabilities.Fields("TailHeadWind").Value = "VH"
                                ElseIf ACT_TAILHEADWIND1 > 5 Then
                                    ACT_TAILHEADWIND2_5 = 1
                                    NOD_Probabilities.Fields("TailHeadWind").Value = "H"
                                ElseIf ACT_TAILHEADWIND1 > 2 Then
                                    ACT_TAILHEADWIND0_2 = 1
                                    NOD_Probabilities.Fields("TailHeadWind").Value = "M"
                                End If

                                ' Gusts, thunderstorms, freezing precipitation and icing are plain
                                ' indicators, each 1 when the Climate flag is True.
                                If Climate.Fields("Gusts").Value = True Then
                                    ACT_GUSTSIND1 = 1
                                    NOD_Probabilities.Fields("Gusts").Value = True
                                End If

                                If Climate.Fields("Thunderstorms").Value = True Then
                                    ACT_TSTORM1 = 1
                                    NOD_Probabilities.Fields("ElectStorm").Value = True
                                End If

                                ' Either freezing rain or freezing drizzle sets the same
                                ' indicator.
                                If Climate.Fields("Freezing Rain").Value = True Or Climate.Fields("Freezing Drizzle").Value = True Then
                                    ACT_FRZPRECIP = 1
                                    NOD_Probabilities.Fields("FrozenPrecip").Value = True
                                End If

                                ' Any of the three ice fields sets the one icing indicator.
                                If Climate.Fields("Ice Crystals").Value = True Or Climate.Fields("Ice Pellets").Value = True Or Climate.Fields("Ice Pellet Showers").Value = True Then
                                    ACT_ICING = 1
                                    NOD_Probabilities.Fields("Icing").Value = True
                                End If

                                ' Missing temperature discards the row, because temperature feeds
                                ' the bands, the slush test and the runway-length correction.
                                If (Climate.Fields("Dry Temp_C").Value).ToString = "" Then
                                    GoTo Climateerror
                                End If
                                'Dry_Temp is in Fahrenheit
                                ACT_TEMPERATURE = 5 / 9 * (Climate.Fields("Dry Temp_C").Value - 32)
                                ' The raw field value is stored, not the converted Celsius value.
                                ' For example, 68 is stored as 68 while ACT_TEMPERATURE becomes
                                ' 20.
                                NOD_Probabilities.Fields("Temperature").Value = Climate.Fields("Dry Temp_C").Value
                                ' The Celsius bands are below 5, 5 to under 15, and above 25, with
                                ' 15 to 25 setting nothing. For example, 41 in the field gives 5
                                ' °C and sets ACT_Temp0_5, which is paired with Temperature_5_15.
                                If ACT_TEMPERATURE < 5 Then
                                    ACT_Temp_Less0 = 1
                                ElseIf ACT_TEMPERATURE < 15 Then
                                    ACT_Temp0_5 = 1
                                ElseIf ACT_TEMPERATURE > 25 Then
                                    ACT_TEMPER25_ = 1
                                End If
                                ' Snow, snow showers or snow pellets set the snow indicator and
                                ' the 1.6 surface factor.
                                If Climate.Fields("Snow").Value = True Or Climate.Fields("Snow Showers").Value = True Or Climate.Fields("Snow Pellets").Value = True Then
                                    ACT_SNOW = 1
                                    NOD_Probabilities.Fields("Snow").Value = True

                                    ' Slush requires snow and a temperature from 0 to 3 °C
                                    ' inclusive, so a slushy operation also carries the snow term
                                    ' and the larger 2.0 surface factor.
                                    If ACT_TEMPERATURE <= 3 And ACT_TEMPERATURE >= 0 Then
                                        ACT_SLUSHY1 = 1
                                        NOD_Probabilities.Fields("Slush").Value = True
                                    End If
                                End If

                                ' Fog is a separate indicator and does not affect the visibility
                                ' bands.
                                If Climate.Fields("Fog").Value = True Then
                                    ACT_FOG1 = 1
                                    NOD_Probabilities.Fields("Fog").Value = True
                                End If

                                ' Night uses the operation hour only: 06:59 is night, 07:00 to
                                ' 17:59 is day, and 18:00 onward is night.
                                If Actual_hour <= 6 Or Actual_hour >= 18 Then
                                    ACT_NIGHT1 = 1
                                    NOD_Probabilities.Fields("Night").Value = True
                                End If
                                ' The recordset is closed before reuse; an ADO recordset cannot be
                                ' reopened while open.
                                Climate.Close()
                                ' The hour is left unchanged, so the second query below selects
                                ' the same hour's Climate rows.
                                Actual_hour = Actual_hour - 0
                                ''''second time
                                sql = "SELECT * FROM [Climate] WHERE YEAR([DateTime]) = " & Actual_year & " AND MONTH([DateTime]) = " & Actual_month & " AND DAY([DateTime]) = " & Actual_day & " AND HOUR([DateTime]) = " & Actual_hour
                                ' The second read supplies only Rain and Rain Showers for the
                                ' wet-surface indicator.
                                Climate.Open(sql, cnxnProject)
                                ' No rain information leaves the surface dry and records a note,
                                ' but the result row is still written.
                                If Climate.EOF Then
                                    NOD_Final.Fields("Comment").Value = "No rain info for wet/dry surface."
                                ElseIf Climate.Fields("Rain").Value = True Or Climate.Fields("Rain Showers").Value = True Then
                                    NOD_Probabilities.Fields("Wet").Value = True
                                    ACT_WET_SURFACE1 = 1
                                End If
                                On Error GoTo 0
                                '*** HUB OR NON_HUB
                                If Project_Characteristics.Fields("Airport_HUB").Value = True Then
                                    ' && HUB
                                    ACT_NOT_HUB_FLAG = 0

                                Else
                                    ' # NON_HUB
                                    ACT_NOT_HUB_FLAG = 1

                                End If
                                'Compute critical factor for use in Distance Factor of RPM function, convert to Log10
                                If NOD_Final.Fields("BOUND").Value = "A" Then
                                    ' Arrivals ("A") use Landing_Dist, and every other BOUND uses
                                    ' Take_Off_Dist. A Null distance sends the operation to
                                    ' Aircrafterror. RDR keeps the unadjusted book distance.
                                    If (Aircraft_Characteristics.Fields("Landing_Dist").Value).ToString = "" Then GoTo Aircrafterror Else ACT_DISTANCE = Aircraft_Characteristics.Fields("Landing_Dist").Value
                                    NOD_Probabilities.Fields("RDR").Value = ACT_DISTANCE
                                Else
                                    If (Aircraft_Characteristics.Fields("Take_Off_Dist").Value).ToString = "" Then GoTo Aircrafterror Else ACT_DISTANCE = Aircraft_Characteristics.Fields("Take_Off_Dist").Value
                                    NOD_Probabilities.Fields("RDR").Value = ACT_DISTANCE

                                End If
                                ' A zero or negative book distance skips all corrections and uses
                                ' the fixed factors.
                                If ACT_DISTANCE > 0 Then
                                    ' For example, an elevation of 1000 gives ACT_S = 1.07.
                                    ACT_S = 0.07 * Project_Characteristics.Fields("Airport_Elevation").Value / 1000 + 1
                                    ' The standard temperature at that elevation is 15 − 1.981 per
                                    ' 1,000 units, or 13.019 at 1000. At 25 °C this gives 0.01 ×
                                    ' 11.981 + 1 = 1.11981.
                                    ACT_LENGHT = 0.01 * (ACT_TEMPERATURE - (15 - 1.981 * Project_Characteristics.Fields("Airport_Elevation").Value / 1000)) + 1
                                    ' For example, a book distance of 2000 becomes 2000 × 1.07 ×
                                    ' 1.11981 ≈ 2396.4.
                                    ACT_DISTANCE = ACT_DISTANCE * (ACT_S * ACT_LENGHT)
                                    ' New section to account for if turbofan or turboprop airplanes
                                    If ACT_TURBOPROP = 1 Then
                                        ' Positive (tail) wind adds 30 distance units per unit of
                                        ' wind for a turboprop; negative (head) wind subtracts 6
                                        ' per unit.
                                        If ACT_TAILHEADWIND1 > 0 Then
                                            ACT_TEMPFACTOR = (ACT_DISTANCE + 30 * ACT_TAILHEADWIND1) / ACT_DISTANCE
                                        Else
                                            ACT_TEMPFACTOR = (ACT_DISTANCE + 6 * ACT_TAILHEADWIND1) / ACT_DISTANCE
                                        End If
                                        'turbofan 
                                    Else
                                        ' The same with 22 for tailwind. For example, 2396.4 with
                                        ' +10 gives (2396.4 + 220) / 2396.4 ≈ 1.092, and with −10
                                        ' gives ≈ 0.975.
                                        If ACT_TAILHEADWIND1 > 0 Then
                                            ACT_TEMPFACTOR = (ACT_DISTANCE + 22 * ACT_TAILHEADWIND1) / ACT_DISTANCE
                                        Else
                                            ACT_TEMPFACTOR = (ACT_DISTANCE + 6 * ACT_TAILHEADWIND1) / ACT_DISTANCE
                                        End If
                                    End If
                                    ' Wet adds 1.4, snow 1.6 and slush 2.0. Only the largest of
                                    ' the three applies, so snow on a wet surface gives 1.6, not
                                    ' 2.24.
                                    If ACT_WET_SURFACE1 = 1 Then
                                        ACT_WET_SURFACE_FACTOR = 1.4
                                    Else
                                        ACT_WET_SURFACE_FACTOR = 1
                                    End If
                                    ' The snow factor is stored in ACT_TEMP_FACTOR despite its
                                    ' name.
                                    If ACT_SNOW = 1 Then
                                        ACT_TEMP_FACTOR = 1.6
                                    Else
                                        ACT_TEMP_FACTOR = 1
                                    End If
                                    ' The slush factor is stored in ACT_XWIND_FACTOR despite its
                                    ' name.
                                    If ACT_SLUSHY1 = 1 Then
                                        ACT_XWIND_FACTOR = 2
                                    Else
                                        ACT_XWIND_FACTOR = 1
                                    End If

                                    ' For example, 2396.4 × 1.092 × 1.0 ≈ 2616.9 on a dry surface
                                    ' with a 10-unit tailwind and no snow.
                                    ACT_DISTANCE = ACT_DISTANCE * ACT_TEMPFACTOR * Max(Max(ACT_WET_SURFACE_FACTOR, ACT_TEMP_FACTOR), ACT_XWIND_FACTOR)
                                    'Calculate actual landing distance
                                    sql = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = """ & Replace("" & NOD_Final.Fields("RUNWAY_ID").Value, """", """""") & """"
                                    ' The runway row is looked up by project and the operation's
                                    ' own RUNWAY_ID, not by the run's selected runway.
                                    RWY_Characteristics.Open(sql, cnxnMain, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                    ' Without a runway row, the fixed factors are used; the
                                    ' recordset is closed in both branches so it can be reopened
                                    ' for the next operation and after the loop.
                                    If RWY_Characteristics.EOF Then
                                        ' Without a runway row the fixed factors are used.
                                        RWY_Characteristics.Close()
                                        ' Fixed ratios give log10 terms of about −0.268 for
                                        ' arrivals (0.54) and −0.187 for departures (0.65).
                                        If NOD_Final.Fields("BOUND").Value = "A" Then ACT_DIST_FACTOR = 0.54 Else ACT_DIST_FACTOR = 0.65
                                    Else
                                        ' Arrivals compare against LDA and departures against
                                        ' ASDA.
                                        RWY_Characteristics.MoveFirst()
                                        If NOD_Final.Fields("BOUND").Value = "A" Then
                                            ACT_DISTANCE_STOP = RWY_Characteristics.Fields("LDA").Value
                                        Else
                                            ACT_DISTANCE_STOP = RWY_Characteristics.Fields("ASDA").Value
                                        End If
                                        RWY_Characteristics.Close()
                                        ' For example, 2616.9 against an LDA of 3000 gives 0.872,
                                        ' whose log10 is about −0.059. A ratio above 1 gives a
                                        ' positive log term.
                                        ACT_DIST_FACTOR = ACT_DISTANCE / ACT_DISTANCE_STOP
                                    End If
                                Else
                                    ' Same fixed ratios as when the runway row is absent.
                                    If NOD_Final.Fields("BOUND").Value = "A" Then ACT_DIST_FACTOR = 0.54 Else ACT_DIST_FACTOR = 0.65
                                End If

                                ' The ratio is stored before its log enters the models.
                                NOD_Probabilities.Fields("CriticalityFactor").Value = ACT_DIST_FACTOR

                                'Calculate incident probabilities
                                If NOD_Final.Fields("BOUND").Value = "A" Then
                                    ' Arrivals get three incident probabilities, each from its own
                                    ' Frequency_Model_Parameters row; the first matching row is
                                    ' used.
                                    sql = "SELECT * FROM [Frequency_Model_Parameters] WHERE [Incident] = ""LDOR"""
                                    Frequency_Model_Parameters.Open(sql, cnxnMain)
                                    Frequency_Model_Parameters.MoveFirst()
                                    ' A linear predictor: the constant plus each parameter times
                                    ' its indicator or measured value. Indicators at zero drop
                                    ' their terms, and the visibility, crosswind, tailwind and
                                    ' temperature values enter directly as well as through their
                                    ' bands.
                                    dblFrequencyModel = Frequency_Model_Parameters.Fields("Adjusted_Constant").Value _
                                        + Frequency_Model_Parameters.Fields("User_Class_F").Value * ACT_USER_FAR _
                                        + Frequency_Model_Parameters.Fields("User_Class_G").Value * ACT_USER_GENAV _
                                        + Frequency_Model_Parameters.Fields("User_Class_TC").Value * ACT_USER_TC _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_AB").Value * ACT_CLASS_AB _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_D").Value * ACT_CLASS_D _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_DE").Value * ACT_CLASS_DE _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_F").Value * ACT_CLASS_F _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_DEF").Value * ACT_CLASS_DEF _
                                        + Frequency_Model_Parameters.Fields("Ceiling_Less_200").Value * ACT_LESS_Ceiling200 _
                                        + Frequency_Model_Parameters.Fields("Ceiling_200_1000").Value * ACT_Ceiling200_1000 _
                                        + Frequency_Model_Parameters.Fields("Ceiling_1000_2500").Value * ACT_Ceiling1000_2500 _
                                        + Frequency_Model_Parameters.Fields("Visibility").Value * ACT_VISIBILITY _
                                        + Frequency_Model_Parameters.Fields("Visibility_Less_2").Value * ACT_VISIBILITY0_2 _
                                        + Frequency_Model_Parameters.Fields("Visibility_2_4").Value * ACT_VISIBILITY2_4 _
                                        + Frequency_Model_Parameters.Fields("Visibility_4_8").Value * ACT_VISIBILITY4_8 _
                                        + Frequency_Model_Parameters.Fields("Fog").Value * ACT_FOG1 _
                                        + Frequency_Model_Parameters.Fields("Xwind").Value * ACT_XWIND1 _
                                        + Frequency_Model_Parameters.Fields("Xwind_5_12").Value * ACT_XWIND2_5 _
                                        + Frequency_Model_Parameters.Fields("Xwind_2_5").Value * ACT_XWIND0_2 _
                                        + Frequency_Model_Parameters.Fields("Xwind_More_12").Value * ACT_XWIND5_12 _
                                        + Frequency_Model_Parameters.Fields("Gusts").Value * ACT_GUSTSIND1 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind").Value * ACT_TAILHEADWIND1 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_2_5").Value * ACT_TAILHEADWIND0_2 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_5_12").Value * ACT_TAILHEADWIND2_5 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_More_12").Value * ACT_TAILHEADWIND5_12 _
                                        + Frequency_Model_Parameters.Fields("Icing").Value * ACT_ICING _
                                        + Frequency_Model_Parameters.Fields("Slush").Value * ACT_SLUSHY1 _
                                        + Frequency_Model_Parameters.Fields("Snow").Value * ACT_SNOW _
                                        + Frequency_Model_Parameters.Fields("Frozen_Precipitation").Value * ACT_FRZPRECIP _
                                        + Frequency_Model_Parameters.Fields("Rain").Value * ACT_WET_SURFACE1 _
                                        + Frequency_Model_Parameters.Fields("Temperature").Value * ACT_TEMPERATURE _
                                        + Frequency_Model_Parameters.Fields("Temperature_Less_5").Value * ACT_Temp_Less0 _
                                        + Frequency_Model_Parameters.Fields("Temperature_5_15").Value * ACT_Temp0_5 _
                                        + Frequency_Model_Parameters.Fields("Temperature_More_25").Value * ACT_TEMPER25_ _
                                        + Frequency_Model_Parameters.Fields("Thunderstorm").Value * ACT_TSTORM1 _
                                        + Frequency_Model_Parameters.Fields("Turboprop").Value * ACT_TURBOPROP _
                                        + Frequency_Model_Parameters.Fields("ForeignDomestic").Value * ACT_FOREIGN _
                                        + Frequency_Model_Parameters.Fields("HubNoHub").Value * ACT_NOT_HUB_FLAG _
                                        + Frequency_Model_Parameters.Fields("Criticality_Factor").Value * Log(ACT_DIST_FACTOR, 10) _
                                        + Frequency_Model_Parameters.Fields("Night").Value * ACT_NIGHT1
                                    ' Closed before the next incident's query reuses the same
                                    ' recordset.
                                    Frequency_Model_Parameters.Close()
                                    ' Logistic transform of the predictor into a probability. A
                                    ' predictor of −10 gives about 4.54e-5, and 0 gives 0.5.
                                    NOD_Probabilities.Fields("P_LDOR").Value = 1 / (1 + Exp(-(dblFrequencyModel)))


                                    ' Identical terms with the LDUS row's coefficients. Any new
                                    ' model variable has to be added to all five sums.
                                    sql = "SELECT * FROM [Frequency_Model_Parameters] WHERE [Incident] = ""LDUS"""
                                    Frequency_Model_Parameters.Open(sql, cnxnMain)
                                    Frequency_Model_Parameters.MoveFirst()
                                    dblFrequencyModel = Frequency_Model_Parameters.Fields("Adjusted_Constant").Value _
                                        + Frequency_Model_Parameters.Fields("User_Class_F").Value * ACT_USER_FAR _
                                        + Frequency_Model_Parameters.Fields("User_Class_G").Value * ACT_USER_GENAV _
                                        + Frequency_Model_Parameters.Fields("User_Class_TC").Value * ACT_USER_TC _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_AB").Value * ACT_CLASS_AB _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_D").Value * ACT_CLASS_D _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_DE").Value * ACT_CLASS_DE _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_F").Value * ACT_CLASS_F _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_DEF").Value * ACT_CLASS_DEF _
                                        + Frequency_Model_Parameters.Fields("Ceiling_Less_200").Value * ACT_LESS_Ceiling200 _
                                        + Frequency_Model_Parameters.Fields("Ceiling_200_1000").Value * ACT_Ceiling200_1000 _
                                        + Frequency_Model_Parameters.Fields("Ceiling_1000_2500").Value * ACT_Ceiling1000_2500 _
                                        + Frequency_Model_Parameters.Fields("Visibility").Value * ACT_VISIBILITY _
                                        + Frequency_Model_Parameters.Fields("Visibility_Less_2").Value * ACT_VISIBILITY0_2 _
                                        + Frequency_Model_Parameters.Fields("Visibility_2_4").Value * ACT_VISIBILITY2_4 _
                                        + Frequency_Model_Parameters.Fields("Visibility_4_8").Value * ACT_VISIBILITY4_8 _
                                        + Frequency_Model_Parameters.Fields("Fog").Value * ACT_FOG1 _
                                        + Frequency_Model_Parameters.Fields("Xwind").Value * ACT_XWIND1 _
                                        + Frequency_Model_Parameters.Fields("Xwind_5_12").Value * ACT_XWIND2_5 _
                                        + Frequency_Model_Parameters.Fields("Xwind_2_5").Value * ACT_XWIND0_2 _
                                        + Frequency_Model_Parameters.Fields("Xwind_More_12").Value * ACT_XWIND5_12 _
                                        + Frequency_Model_Parameters.Fields("Gusts").Value * ACT_GUSTSIND1 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind").Value * ACT_TAILHEADWIND1 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_2_5").Value * ACT_TAILHEADWIND0_2 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_5_12").Value * ACT_TAILHEADWIND2_5 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_More_12").Value * ACT_TAILHEADWIND5_12 _
                                        + Frequency_Model_Parameters.Fields("Icing").Value * ACT_ICING _
                                        + Frequency_Model_Parameters.Fields("Slush").Value * ACT_SLUSHY1 _
                                        + Frequency_Model_Parameters.Fields("Snow").Value * ACT_SNOW _
                                        + Frequency_Model_Parameters.Fields("Frozen_Precipitation").Value * ACT_FRZPRECIP _
                                        + Frequency_Model_Parameters.Fields("Rain").Value * ACT_WET_SURFACE1 _
                                        + Frequency_Model_Parameters.Fields("Temperature").Value * ACT_TEMPERATURE _
                                        + Frequency_Model_Parameters.Fields("Temperature_Less_5").Value * ACT_Temp_Less0 _
                                        + Frequency_Model_Parameters.Fields("Temperature_5_15").Value * ACT_Temp0_5 _
                                        + Frequency_Model_Parameters.Fields("Temperature_More_25").Value * ACT_TEMPER25_ _
                                        + Frequency_Model_Parameters.Fields("Thunderstorm").Value * ACT_TSTORM1 _
                                        + Frequency_Model_Parameters.Fields("Turboprop").Value * ACT_TURBOPROP _
                                        + Frequency_Model_Parameters.Fields("ForeignDomestic").Value * ACT_FOREIGN _
                                        + Frequency_Model_Parameters.Fields("HubNoHub").Value * ACT_NOT_HUB_FLAG _
                                        + Frequency_Model_Parameters.Fields("Criticality_Factor").Value * Log(ACT_DIST_FACTOR, 10) _
                                        + Frequency_Model_Parameters.Fields("Night").Value * ACT_NIGHT1
                                    Frequency_Model_Parameters.Close()
                                    NOD_Probabilities.Fields("P_LDUS").Value = 1 / (1 + Exp(-(dblFrequencyModel)))

                                    ' Third arrival incident, LDVO, again with the same terms.
                                    sql = "SELECT * FROM [Frequency_Model_Parameters] WHERE [Incident] = ""LDVO"""
                                    Frequency_Model_Parameters.Open(sql, cnxnMain)
                                    Frequency_Model_Parameters.MoveFirst()
                                    dblFrequencyModel = Frequency_Model_Parameters.Fields("Adjusted_Constant").Value _
                                        + Frequency_Model_Parameters.Fields("User_Class_F").Value * ACT_USER_FAR _
                                        + Frequency_Model_Parameters.Fields("User_Class_G").Value * ACT_USER_GENAV _
                                        + Frequency_Model_Parameters.Fields("User_Class_TC").Value * ACT_USER_TC _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_AB").Value * ACT_CLASS_AB _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_D").Value * ACT_CLASS_D _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_DE").Value * ACT_CLASS_DE _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_F").Value * ACT_CLASS_F _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_DEF").Value * ACT_CLASS_DEF _
                                        + Frequency_Model_Parameters.Fields("Ceiling_Less_200").Value * ACT_LESS_Ceiling200 _
                                        + Frequency_Model_Parameters.Fields("Ceiling_200_1000").Value * ACT_Ceiling200_1000 _
                                        + Frequency_Model_Parameters.Fields("Ceiling_1000_2500").Value * ACT_Ceiling1000_2500 _
                                        + Frequency_Model_Parameters.Fields("Visibility").Value * ACT_VISIBILITY _
                                        + Frequency_Model_Parameters.Fields("Visibility_Less_2").Value * ACT_VISIBILITY0_2 _
                                        + Frequency_Model_Parameters.Fields("Visibility_2_4").Value * ACT_VISIBILITY2_4 _
                                        + Frequency_Model_Parameters.Fields("Visibility_4_8").Value * ACT_VISIBILITY4_8 _
                                        + Frequency_Model_Parameters.Fields("Fog").Value * ACT_FOG1 _
                                        + Frequency_Model_Parameters.Fields("Xwind").Value * ACT_XWIND1 _
                                        + Frequency_Model_Parameters.Fields("Xwind_5_12").Value * ACT_XWIND2_5 _
                                        + Frequency_Model_Parameters.Fields("Xwind_2_5").Value * ACT_XWIND0_2 _
                                        + Frequency_Model_Parameters.Fields("Xwind_More_12").Value * ACT_XWIND5_12 _
                                        + Frequency_Model_Parameters.Fields("Gusts").Value * ACT_GUSTSIND1 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind").Value * ACT_TAILHEADWIND1 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_2_5").Value * ACT_TAILHEADWIND0_2 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_5_12").Value * ACT_TAILHEADWIND2_5 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_More_12").Value * ACT_TAILHEADWIND5_12 _
                                        + Frequency_Model_Parameters.Fields("Icing").Value * ACT_ICING _
                                        + Frequency_Model_Parameters.Fields("Slush").Value * ACT_SLUSHY1 _
                                        + Frequency_Model_Parameters.Fields("Snow").Value * ACT_SNOW _
                                        + Frequency_Model_Parameters.Fields("Frozen_Precipitation").Value * ACT_FRZPRECIP _
                                        + Frequency_Model_Parameters.Fields("Rain").Value * ACT_WET_SURFACE1 _
                                        + Frequency_Model_Parameters.Fields("Temperature").Value * ACT_TEMPERATURE _
                                        + Frequency_Model_Parameters.Fields("Temperature_Less_5").Value * ACT_Temp_Less0 _
                                        + Frequency_Model_Parameters.Fields("Temperature_5_15").Value * ACT_Temp0_5 _
                                        + Frequency_Model_Parameters.Fields("Temperature_More_25").Value * ACT_TEMPER25_ _
                                        + Frequency_Model_Parameters.Fields("Thunderstorm").Value * ACT_TSTORM1 _
                                        + Frequency_Model_Parameters.Fields("Turboprop").Value * ACT_TURBOPROP _
                                        + Frequency_Model_Parameters.Fields("ForeignDomestic").Value * ACT_FOREIGN _
                                        + Frequency_Model_Parameters.Fields("HubNoHub").Value * ACT_NOT_HUB_FLAG _
                                        + Frequency_Model_Parameters.Fields("Criticality_Factor").Value * Log(ACT_DIST_FACTOR, 10) _
                                        + Frequency_Model_Parameters.Fields("Night").Value * ACT_NIGHT1
                                    Frequency_Model_Parameters.Close()
                                    NOD_Probabilities.Fields("P_LDVO").Value = 1 / (1 + Exp(-(dblFrequencyModel)))

                                ElseIf NOD_Final.Fields("BOUND").Value = "D" Then
                                    ' Departures ("D") get two probabilities. A BOUND that is
                                    ' neither "A" nor "D" still gets a result row with categories
                                    ' and criticality but no probability fields.
                                    sql = "SELECT * FROM [Frequency_Model_Parameters] WHERE [Incident] = ""TOOR"""
                                    Frequency_Model_Parameters.Open(sql, cnxnMain)
                                    Frequency_Model_Parameters.MoveFirst()
                                    dblFrequencyModel = Frequency_Model_Parameters.Fields("Adjusted_Constant").Value _
                                        + Frequency_Model_Parameters.Fields("User_Class_F").Value * ACT_USER_FAR _
                                        + Frequency_Model_Parameters.Fields("User_Class_G").Value * ACT_USER_GENAV _
                                        + Frequency_Model_Parameters.Fields("User_Class_TC").Value * ACT_USER_TC _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_AB").Value * ACT_CLASS_AB _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_D").Value * ACT_CLASS_D _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_DE").Value * ACT_CLASS_DE _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_F").Value * ACT_CLASS_F _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_DEF").Value * ACT_CLASS_DEF _
                                        + Frequency_Model_Parameters.Fields("Ceiling_Less_200").Value * ACT_LESS_Ceiling200 _
                                        + Frequency_Model_Parameters.Fields("Ceiling_200_1000").Value * ACT_Ceiling200_1000 _
                                        + Frequency_Model_Parameters.Fields("Ceiling_1000_2500").Value * ACT_Ceiling1000_2500 _
                                        + Frequency_Model_Parameters.Fields("Visibility").Value * ACT_VISIBILITY _
                                        + Frequency_Model_Parameters.Fields("Visibility_Less_2").Value * ACT_VISIBILITY0_2 _
                                        + Frequency_Model_Parameters.Fields("Visibility_2_4").Value * ACT_VISIBILITY2_4 _
                                        + Frequency_Model_Parameters.Fields("Visibility_4_8").Value * ACT_VISIBILITY4_8 _
                                        + Frequency_Model_Parameters.Fields("Fog").Value * ACT_FOG1 _
                                        + Frequency_Model_Parameters.Fields("Xwind").Value * ACT_XWIND1 _
                                        + Frequency_Model_Parameters.Fields("Xwind_5_12").Value * ACT_XWIND2_5 _
                                        + Frequency_Model_Parameters.Fields("Xwind_2_5").Value * ACT_XWIND0_2 _
                                        + Frequency_Model_Parameters.Fields("Xwind_More_12").Value * ACT_XWIND5_12 _
                                        + Frequency_Model_Parameters.Fields("Gusts").Value * ACT_GUSTSIND1 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind").Value * ACT_TAILHEADWIND1 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_2_5").Value * ACT_TAILHEADWIND0_2 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_5_12").Value * ACT_TAILHEADWIND2_5 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_More_12").Value * ACT_TAILHEADWIND5_12 _
                                        + Frequency_Model_Parameters.Fields("Icing").Value * ACT_ICING _
                                        + Frequency_Model_Parameters.Fields("Slush").Value * ACT_SLUSHY1 _
                                        + Frequency_Model_Parameters.Fields("Snow").Value * ACT_SNOW _
                                        + Frequency_Model_Parameters.Fields("Frozen_Precipitation").Value * ACT_FRZPRECIP _
                                        + Frequency_Model_Parameters.Fields("Rain").Value * ACT_WET_SURFACE1 _
                                        + Frequency_Model_Parameters.Fields("Temperature").Value * ACT_TEMPERATURE _
                                        + Frequency_Model_Parameters.Fields("Temperature_Less_5").Value * ACT_Temp_Less0 _
                                        + Frequency_Model_Parameters.Fields("Temperature_5_15").Value * ACT_Temp0_5 _
                                        + Frequency_Model_Parameters.Fields("Temperature_More_25").Value * ACT_TEMPER25_ _
                                        + Frequency_Model_Parameters.Fields("Thunderstorm").Value * ACT_TSTORM1 _
                                        + Frequency_Model_Parameters.Fields("Turboprop").Value * ACT_TURBOPROP _
                                        + Frequency_Model_Parameters.Fields("ForeignDomestic").Value * ACT_FOREIGN _
                                        + Frequency_Model_Parameters.Fields("HubNoHub").Value * ACT_NOT_HUB_FLAG _
                                        + Frequency_Model_Parameters.Fields("Criticality_Factor").Value * Log(ACT_DIST_FACTOR, 10) _
                                        + Frequency_Model_Parameters.Fields("Night").Value * ACT_NIGHT1
                                    Frequency_Model_Parameters.Close()
                                    NOD_Probabilities.Fields("P_TOOR").Value = 1 / (1 + Exp(-(dblFrequencyModel)))

                                    ' Second departure incident, TOVO, with the same terms as the
                                    ' others.
                                    sql = "SELECT * FROM [Frequency_Model_Parameters] WHERE [Incident] = ""TOVO"""
                                    Frequency_Model_Parameters.Open(sql, cnxnMain)
                                    Frequency_Model_Parameters.MoveFirst()
                                    dblFrequencyModel = Frequency_Model_Parameters.Fields("Adjusted_Constant").Value _
                                        + Frequency_Model_Parameters.Fields("User_Class_F").Value * ACT_USER_FAR _
                                        + Frequency_Model_Parameters.Fields("User_Class_G").Value * ACT_USER_GENAV _
                                        + Frequency_Model_Parameters.Fields("User_Class_TC").Value * ACT_USER_TC _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_AB").Value * ACT_CLASS_AB _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_D").Value * ACT_CLASS_D _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_DE").Value * ACT_CLASS_DE _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_F").Value * ACT_CLASS_F _
                                        + Frequency_Model_Parameters.Fields("Aircraft_Class_DEF").Value * ACT_CLASS_DEF _
                                        + Frequency_Model_Parameters.Fields("Ceiling_Less_200").Value * ACT_LESS_Ceiling200 _
                                        + Frequency_Model_Parameters.Fields("Ceiling_200_1000").Value * ACT_Ceiling200_1000 _
                                        + Frequency_Model_Parameters.Fields("Ceiling_1000_2500").Value * ACT_Ceiling1000_2500 _
                                        + Frequency_Model_Parameters.Fields("Visibility").Value * ACT_VISIBILITY _
                                        + Frequency_Model_Parameters.Fields("Visibility_Less_2").Value * ACT_VISIBILITY0_2 _
                                        + Frequency_Model_Parameters.Fields("Visibility_2_4").Value * ACT_VISIBILITY2_4 _
                                        + Frequency_Model_Parameters.Fields("Visibility_4_8").Value * ACT_VISIBILITY4_8 _
                                        + Frequency_Model_Parameters.Fields("Fog").Value * ACT_FOG1 _
                                        + Frequency_Model_Parameters.Fields("Xwind").Value * ACT_XWIND1 _
                                        + Frequency_Model_Parameters.Fields("Xwind_5_12").Value * ACT_XWIND2_5 _
                                        + Frequency_Model_Parameters.Fields("Xwind_2_5").Value * ACT_XWIND0_2 _
                                        + Frequency_Model_Parameters.Fields("Xwind_More_12").Value * ACT_XWIND5_12 _
                                        + Frequency_Model_Parameters.Fields("Gusts").Value * ACT_GUSTSIND1 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind").Value * ACT_TAILHEADWIND1 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_2_5").Value * ACT_TAILHEADWIND0_2 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_5_12").Value * ACT_TAILHEADWIND2_5 _
                                        + Frequency_Model_Parameters.Fields("TailHeadWind_More_12").Value * ACT_TAILHEADWIND5_12 _
                                        + Frequency_Model_Parameters.Fields("Icing").Value * ACT_ICING _
                                        + Frequency_Model_Parameters.Fields("Slush").Value * ACT_SLUSHY1 _
                                        + Frequency_Model_Parameters.Fields("Snow").Value * ACT_SNOW _
                                        + Frequency_Model_Parameters.Fields("Frozen_Precipitation").Value * ACT_FRZPRECIP _
                                        + Frequency_Model_Parameters.Fields("Rain").Value * ACT_WET_SURFACE1 _
                                        + Frequency_Model_Parameters.Fields("Temperature").Value * ACT_TEMPERATURE _
                                        + Frequency_Model_Parameters.Fields("Temperature_Less_5").Value * ACT_Temp_Less0 _
                                        + Frequency_Model_Parameters.Fields("Temperature_5_15").Value * ACT_Temp0_5 _
                                        + Frequency_Model_Parameters.Fields("Temperature_More_25").Value * ACT_TEMPER25_ _
                                        + Frequency_Model_Parameters.Fields("Thunderstorm").Value * ACT_TSTORM1 _
                                        + Frequency_Model_Parameters.Fields("Turboprop").Value * ACT_TURBOPROP _
                                        + Frequency_Model_Parameters.Fields("ForeignDomestic").Value * ACT_FOREIGN _
                                        + Frequency_Model_Parameters.Fields("HubNoHub").Value * ACT_NOT_HUB_FLAG _
                                        + Frequency_Model_Parameters.Fields("Criticality_Factor").Value * Log(ACT_DIST_FACTOR, 10) _
                                        + Frequency_Model_Parameters.Fields("Night").Value * ACT_NIGHT1
                                    Frequency_Model_Parameters.Close()
                                    NOD_Probabilities.Fields("P_TOVO").Value = 1 / (1 + Exp(-(dblFrequencyModel)))
                                End If
                                ' Commits the result row started by AddNew.
                                NOD_Probabilities.Update()

                                If NOD_Final.Fields("NOD_ID").Value = 17 Then
                                    sql = "stop"
                                End If
                                ' Jumps past both error blocks to the shared write-back.
                                GoTo nextNOD_FinalRec

Climateerror:
                                ' Flags this operation for a rerun. It was not counted earlier
                                ' because both lookups had succeeded, so it is counted once here.
                                NOD_Final.Fields("CTRL_Climate").Value = True
                                NOD_Final.Fields("Comment").Value = "Missing partial climate data."
                                gnumbMissingNOD = gnumbMissingNOD + 1

                                ' Discards the pending AddNew row so partial results are never
                                ' stored.
                                NOD_Probabilities.CancelUpdate()
                                GoTo nextNOD_FinalRec
Aircrafterror:
                                ' GoTo −1 clears the active error so that handler state can be
                                ' changed. GoTo 0 then disables handling for the rest of the
                                ' record. This block is reached both from a runtime error in the
                                ' class block and from the explicit jumps on a Null distance.
                                On Error GoTo -1
                                On Error GoTo 0
                                ' Flags the operation for a rerun and counts it once.
                                NOD_Final.Fields("CTRL_Aircraft").Value = True
                                NOD_Final.Fields("Comment").Value = "Missing partial aircraft data."
                                gnumbMissingNOD = gnumbMissingNOD + 1

                                ' Drops the pending result row, as in the climate error path.
                                NOD_Probabilities.CancelUpdate()
                            End If
nextNOD_FinalRec:
                            ' Every processed operation reaches this point, so its Comment and
                            ' CTRL flags are written back whether it succeeded, failed a lookup,
                            ' or failed on partial data.
                            NOD_Final.Update()
                            ' Both lookup recordsets are open on every path that reaches this
                            ' point, and closing them lets the next operation's Open succeed.
                            Climate.Close()
                            Aircraft_Characteristics.Close()
                        End If
                    End If
                    ' The counter drives the bar up to the maximum set from the first pass.
                    NOD_Final.MoveNext()
                    numprog = numprog + 1
                    myProgressBar.ProgressBar1.Value = numprog

                Loop
                ' The bar is reset and disposed once every operation has been visited.
                myProgressBar.ProgressBar1.Value = 0
                myProgressBar.Visible = False
                myProgressBar.Dispose()


                ' Closed before the runway flags are written, since no more result rows will be
                ' added.
                NOD_Probabilities.Close()
                ' The runways covered by this run are selected: all of the project's runways, or
                ' only the one selected runway.
                If gbolAllRWYIncProb = True Then
                    sql = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
                Else
                    sql = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID & " AND [RWY_ID] = """ & Replace(gstrRWYCalcIncProb, """", """""") & """"
                End If
                ' Reopening works because every use inside the loop closed this recordset.
                RWY_Characteristics.Open(sql, cnxnMain, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not RWY_Characteristics.EOF Then RWY_Characteristics.MoveFirst()
                Do Until RWY_Characteristics.EOF
                    ' Marks each covered runway as having incident probabilities, including
                    ' runways whose operations were skipped or flagged.
                    RWY_Characteristics.Fields("CTRL_IncProb").Value = True
                    RWY_Characteristics.Update()
                    RWY_Characteristics.MoveNext()
                Loop
                ' Closed before the connections it uses are closed.
                RWY_Characteristics.Close()
            End If

        End If
        ' Both connections are closed on every path, including the early warnings for empty
        ' tables.
        cnxnProject.Close()
        cnxnMain.Close()

    End Sub

End Module
