' Holds application-wide state shared across forms (ADO connections, database paths, project
' identity and run flags) and checks a project's input data before a calculation.
' InputDataVerification opens its own connections to the main and project Jet databases. It then
' walks the airport, runway, operations and weather tables in a fixed order and stops at the first
' failing check. The outcome is reported only through the shared gbolVerification flag, which is
' set True on entry and False on any missing data or a No answer. Callers must set gdbmainname,
' gdbproject and gnumprojectID beforehand.
Option Strict Off
Option Explicit On

Imports ADODB
Imports System.IO

Module GlobalVariables

#Region "  Global Variable "
    ''' <summary>
    ''' InputDataVerification does not use these shared connections; it opens and closes its own.
    ''' </summary>
    Public gconMain As ADODB.Connection
    Public gconProject As ADODB.Connection
    ''' <summary>
    ''' Passed as the connection string when InputDataVerification opens the main database, after
    ''' the provider has been set.
    ''' </summary>
    Public gdbmainname As String
    ''' <summary>
    ''' Full path to the project database; GetConnectionStringProjectDatabase appends it to the Jet
    ''' provider string, and InputDataVerification opens it directly.
    ''' </summary>
    Public gdbproject As String
    Public gstrprojectfolder As String
    Public gstrairportname As String
    Public gnumprojectID As Integer
    Public gbolNewProject As Boolean

    Public gstrRWYCalcIncProb As String
    Public gbolAllRWYIncProb As Boolean
    Public gbolRerun As Boolean

    Public gstrRSACalcTotProb As String
    Public gbolAllRSATotProb As Boolean
    Public gbolAllRSAOutput As Boolean
    Public gstrRSAHistogram As String
    Public gbolMissingData As Boolean
    Public gnumbMissingNOD As Integer

    Public gnumoldprojectID As Integer
    Public gstroldprojectfolder As String

    Public Disclaimer_Accepted As Boolean

    ''' <summary>
    ''' Result of InputDataVerification: True only if every check passed or the user answered Yes to
    ''' each warning.
    ''' </summary>
    Public gbolVerification As Boolean
    Public gbolICAO As Boolean

    ''' <summary>
    ''' Seven elements, indexes 0 to 6.
    ''' </summary>
    Public OffsetCol(6) As Integer
    ''' <summary>
    ''' Five by seven elements: first index 0 to 4, second index 0 to 6.
    ''' </summary>
    Public Deltarisk(4, 6) As Single

#End Region

#Region "  Methods  "

    ''' <summary>
    ''' The main database path is built from the executable's folder and does not depend on
    ''' gdbmainname.
    ''' </summary>
    Public Function GetConnectionStringMainDatabase() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\ZENVIREL408_main.mdb"
    End Function
    Public Function GetConnectionStringProjectDatabase() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & gdbproject
    End Function


#End Region

End Module

Partial Module General

#Region " Data Validation "
    ''' <summary>
    ''' Errors end the run with a warning, while gaps that may be intended (runways without
    ''' operations, operations outside the weather range) ask Yes/No and continue on Yes.
    ''' </summary>
    Public Sub InputDataVerification()


        Dim conMain As New ADODB.Connection
        Dim conProj As New ADODB.Connection


        conMain.Provider = "Microsoft.Jet.OLEDB.4.0"
        conMain.Open(gdbmainname)

        conProj.Provider = "Microsoft.Jet.OLEDB.4.0"
        conProj.Open(gdbproject)

        Dim rstMain As ADODB.Recordset
        Dim rstRWY As ADODB.Recordset
        ' The recordsets are created before Try so the Finally block can always check their State.
        rstMain = CreateObject("ADODB.Recordset")
        rstRWY = CreateObject("ADODB.Recordset")
        Try

            Dim strSQL As String
            Dim strfield As String
            ' Set True up front; each runway scan below relies on it still being True when the
            ' scan starts, because any earlier failure has already exited.
            gbolVerification = True
            strSQL = "SELECT * FROM [Project_Characteristics] WHERE [Project ID] = " & gnumprojectID
            rstMain.Open(strSQL, conMain)

            ' An empty recordset means there is no row for this project. Exit Sub inside Try still
            ' runs Finally, so both connections get closed.
            If rstMain.EOF Then
                MessageBox.Show("Airport characteristics have not been defined for current project. Please check Airport Characteristics on Input Menu.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                gbolVerification = False
                Exit Sub
            Else
                rstMain.MoveFirst()
                ' A Null field returns DBNull, whose ToString is empty, so both Null and empty
                ' text count as missing.
                If rstMain.Fields("Airport_Elevation").Value.ToString = "" Then
                    MessageBox.Show("Elevation data missing in Airport Characteristics.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    gbolVerification = False
                    Exit Sub
                End If
                If rstMain.Fields("Apt_Annual_Volume").Value.ToString = "" Then
                    MessageBox.Show("Annual Volume data missing in Airport Characteristics.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    gbolVerification = False
                    Exit Sub
                End If

                If rstMain.Fields("Growth").Value.ToString = "" Then
                    MessageBox.Show("Expected Growth data missing in Airport Characteristics.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    gbolVerification = False
                    Exit Sub
                End If
            End If

            rstMain.Close()


            strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
            rstMain.Open(strSQL, conMain)

            If rstMain.EOF Then
                MessageBox.Show("Runway characteristics have not been defined for current project. Please check Airport Characteristics on Input Menu.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                gbolVerification = False
                Exit Sub
            Else
                rstMain.MoveFirst()
                strfield = ""
                ' Gathers every runway that lacks ASDA before reporting, so all of them are listed
                ' at once; with 09 and 27 missing, strfield becomes "09, 27, ".
                Do While Not rstMain.EOF
                    If rstMain.Fields("ASDA").Value.ToString = "" Then
                        strfield = strfield & rstMain.Fields("RWY_ID").Value & ", "
                        gbolVerification = False
                    End If
                    rstMain.MoveNext()
                Loop
                If gbolVerification = False Then
                    ' Drops the trailing ", ", so "09, 27, " becomes "09, 27". strfield cannot be
                    ' empty here, because gbolVerification only turns False inside the loop right
                    ' after an ID is appended.
                    strfield = Left(strfield, Len(strfield) - 2)
                    MessageBox.Show("ASDA data missing for the following runways: " & strfield, "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' The same scan repeats for each remaining column in turn; only the first column
                ' with gaps is reported before exiting.
                rstMain.MoveFirst()
                strfield = ""
                Do While Not rstMain.EOF
                    If rstMain.Fields("LDA").Value.ToString = "" Then
                        strfield = strfield & rstMain.Fields("RWY_ID").Value & ", "
                        gbolVerification = False
                    End If
                    rstMain.MoveNext()
                Loop
                If gbolVerification = False Then
                    strfield = Left(strfield, Len(strfield) - 2)
                    MessageBox.Show("LDA data missing for the following runways: " & strfield, "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                rstMain.MoveFirst()
                strfield = ""
                Do While Not rstMain.EOF
                    If rstMain.Fields("RSA_file_overrun").Value.ToString = "" Then
                        strfield = strfield & rstMain.Fields("RWY_ID").Value & ", "
                        gbolVerification = False
                    End If
                    rstMain.MoveNext()
                Loop
                If gbolVerification = False Then
                    strfield = Left(strfield, Len(strfield) - 2)
                    MessageBox.Show("RSA file for overrun missing for the following runways: " & strfield, "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                rstMain.MoveFirst()
                strfield = ""
                Do While Not rstMain.EOF
                    If rstMain.Fields("RSA_file_undershoot").Value.ToString = "" Then
                        strfield = strfield & rstMain.Fields("RWY_ID").Value & ", "
                        gbolVerification = False
                    End If
                    rstMain.MoveNext()
                Loop
                If gbolVerification = False Then
                    strfield = Left(strfield, Len(strfield) - 2)
                    MessageBox.Show("RSA file for undershoot missing for the following runways: " & strfield, "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                rstMain.MoveFirst()
                strfield = ""
                Do While Not rstMain.EOF
                    If rstMain.Fields("Side_RSA_right_width").Value.ToString = "" Then
                        strfield = strfield & rstMain.Fields("RWY_ID").Value & ", "
                        gbolVerification = False
                    End If
                    rstMain.MoveNext()
                Loop
                If gbolVerification = False Then
                    strfield = Left(strfield, Len(strfield) - 2)
                    MessageBox.Show("Right side RSA missing for the following runways: " & strfield, "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                rstMain.MoveFirst()
                strfield = ""
                Do While Not rstMain.EOF
                    If rstMain.Fields("Side_RSA_left_width").Value.ToString = "" Then
                        strfield = strfield & rstMain.Fields("RWY_ID").Value & ", "
                        gbolVerification = False
                    End If
                    rstMain.MoveNext()
                Loop
                If gbolVerification = False Then
                    strfield = Left(strfield, Len(strfield) - 2)
                    MessageBox.Show("Left side RSA missing for the following runways: " & strfield, "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

            End If

            rstMain.Close()


            ' bolNoNODAll stays True until some runway has operation records; bolNoNODSome turns
            ' True as soon as any runway has none.
            Dim bolNoNODAll, bolNoNODSome As Boolean
            Dim datMin, datMax As Date
            Dim MyMsgButtonReply As DialogResult
            bolNoNODAll = True
            bolNoNODSome = False
            ' These start at the extremes so the first runway with records replaces both. For
            ' example, runways spanning days 3 to 9 and days 1 to 5 leave datMin at day 1 and
            ' datMax at day 9.
            datMin = DateTime.MaxValue
            datMax = DateTime.MinValue

            strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumprojectID
            rstRWY.Open(strSQL, conMain)

            ' The same query returned rows in the checks above, so MoveFirst has a row to land on.
            rstRWY.MoveFirst()
            strfield = ""

            Do While Not rstRWY.EOF
                ' A new command is built for each runway, with its single ? placeholder bound to
                ' that runway's ID as a wide-character string of up to 255 characters.
                Dim cmdNOD As New ADODB.Command
                cmdNOD.ActiveConnection = conProj
                cmdNOD.CommandText = "SELECT * FROM [NOD_Final] WHERE [RUNWAY_ID] = ? ORDER BY [ACTUAL_DATE]"
                cmdNOD.Parameters.Append(cmdNOD.CreateParameter("RWY_ID", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, rstRWY.Fields("RWY_ID").Value))
                ' The connection argument is omitted because the command carries it; the dynamic
                ' cursor permits the MoveLast below.
                rstMain.Open(cmdNOD, , CursorTypeEnum.adOpenDynamic)

                If rstMain.EOF Then
                    bolNoNODSome = True
                    strfield = strfield & rstRWY.Fields("RWY_ID").Value & ", "
                Else
                    bolNoNODAll = False
                    rstMain.MoveFirst()
                    ' Rows are ordered by ACTUAL_DATE, so the first row holds this runway's
                    ' earliest date and, after MoveLast, the last row holds its latest.
                    If datMin < CDate(rstMain.Fields("ACTUAL_DATE").Value) Then
                        datMin = datMin
                    Else
                        datMin = rstMain.Fields("ACTUAL_DATE").Value
                    End If
                    rstMain.MoveLast()
                    If datMax > CDate(rstMain.Fields("ACTUAL_DATE").Value) Then
                        datMax = datMax
                    Else
                        datMax = rstMain.Fields("ACTUAL_DATE").Value
                    End If
                End If
                rstRWY.MoveNext()
                ' Closed on each pass so the next runway's command can reopen the same recordset.
                rstMain.Close()
            Loop


            ' Past this check at least one runway had records, so datMin and datMax hold real
            ' dates rather than their starting extremes.
            If bolNoNODAll = True Then
                MessageBox.Show("HOD data have not been defined for current project. Please check Historical Operations Database on Input Menu.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                gbolVerification = False
                Exit Sub
            End If

            ' Runways without records may be intended, so the user can choose to continue.
            If bolNoNODSome = True Then
                strfield = Left(strfield, Len(strfield) - 2)
                MyMsgButtonReply = MessageBox.Show("HOD missing for the following runways: " & strfield & ". Is this correct?", "Data required", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If MyMsgButtonReply = Windows.Forms.DialogResult.No Then
                    gbolVerification = False
                    Exit Sub
                End If
            End If


            ' Test for weather data

            strSQL = "SELECT * FROM [climate] ORDER BY [DateTime]"
            ' Sorting by DateTime makes the first and last rows the earliest and latest weather
            ' entries.
            rstMain.Open(strSQL, conProj, CursorTypeEnum.adOpenDynamic)

            If rstMain.EOF Then
                MessageBox.Show("Weather data have not been defined for current project. Please check Weather Database on Input Menu.", "Data required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                gbolVerification = False
                Exit Sub
            End If

            rstMain.MoveFirst()

            ' An earliest operation before the first weather entry means some operations have no
            ' weather coverage; the user decides whether to go on.
            If datMin < CDate(rstMain.Fields("DateTime").Value) Then
                MyMsgButtonReply = MessageBox.Show("Some Historical Operations are dated before the earliest Weather Data. Is this correct?", "Data required", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If MyMsgButtonReply = Windows.Forms.DialogResult.No Then
                    gbolVerification = False
                    Exit Sub
                End If
            End If

            rstMain.MoveLast()

            ' The same comparison at the other end: the latest operation against the last weather
            ' entry.
            If datMax > CDate(rstMain.Fields("DateTime").Value) Then
                MyMsgButtonReply = MessageBox.Show("Some Historical Operations are dated after the latest Weather Data. Is this correct?", "Data required", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If MyMsgButtonReply = Windows.Forms.DialogResult.No Then
                    gbolVerification = False
                    Exit Sub
                End If
            End If


        Finally
            ' Runs on every exit path, including each Exit Sub; the State checks cover recordsets
            ' that are already closed.
            If rstMain.State <> ObjectStateEnum.adStateClosed Then rstMain.Close()
            If rstRWY.State <> ObjectStateEnum.adStateClosed Then rstRWY.Close()
            conMain.Close()
            conProj.Close()
        End Try
    End Sub
#End Region

End Module
