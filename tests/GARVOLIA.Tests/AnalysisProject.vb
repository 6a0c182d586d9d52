''' <summary>
''' A small project ready for Run Analysis: runway ends 09 and 27 (facing each other), RSA drawings
''' made from "Template - RSA Drawing.xlsx" through the program's Excel, two aircraft, operations on
''' both ends (one with the type "ZZZZ", which the Aircraft table lacks) and weather for their hours.
''' Rows are written through the program's TableAdapters and ADODB, as NewProject and AirportData
''' write them (AirportData cannot be opened under Mono yet).
''' </summary>
Module AnalysisProject

    Public Const ProjectName As String = "Garv1"

    ''' <summary>Makes the project (after Reset) and loads it; intRSACells paved cells in each drawing.</summary>
    Public Function MakeAnalysisProject(Optional ByVal intRSACells As Integer = 40) As String
        Dim dsMain As New ZENVIREL408_mainDataSet
        Dim taProjects As New ZENVIREL408_mainDataSetTableAdapters.ProjectsTableAdapter
        taProjects.Fill(dsMain.Projects)
        Dim rowProject As DataRow = dsMain.Projects.NewRow()
        rowProject("Project Name") = ProjectName : rowProject("Airport Name") = "Test Field" : rowProject("Airport Code") = "TST"
        rowProject("Date File") = Date.Today : rowProject("File Name") = ProjectName & ".mdb"
        dsMain.Projects.Rows.Add(rowProject)
        taProjects.Update(dsMain.Projects)
        dsMain.Projects.Clear()
        taProjects.Fill(dsMain.Projects)

        ' As NewProject's Create Project does: folders, database copied from the template, globals.
        gstrprojectfolder = ProjectName
        gnumprojectID = dsMain.Projects.Rows.Cast(Of DataRow).Max(Function(r) CInt(r("Project ID")))
        gstrairportname = "Test Field"
        Directory.CreateDirectory(Path.Combine(AppFolder, "My RSA Projects", ProjectName, "RSA Drawings"))
        gdbproject = Application.StartupPath & "\My RSA Projects\" & ProjectName & "\" & ProjectName & ".mdb"
        File.Copy(Path.Combine(AppFolder, "Template - RSA Project Database.mdb"), Path.Combine(AppFolder, "My RSA Projects", ProjectName, ProjectName & ".mdb"), True)

        Dim taChar As New ZENVIREL408_mainDataSetTableAdapters.Project_CharacteristicsTableAdapter
        taChar.Fill(dsMain.Project_Characteristics)
        Dim rowChar As DataRow = dsMain.Project_Characteristics.NewRow()
        rowChar("Project ID") = gnumprojectID : rowChar("Airport_Hub") = False : rowChar("Airport_Commuter_Op") = False
        rowChar("Airport_SignificantTerrain") = False : rowChar("Airport_Elevation") = 100 : rowChar("Growth") = 2
        rowChar("TLS") = 0.000001 : rowChar("Apt_Annual_Volume") = 1000
        dsMain.Project_Characteristics.Rows.Add(rowChar)
        taChar.Update(dsMain.Project_Characteristics)

        Dim taRWY As New ZENVIREL408_mainDataSetTableAdapters.RWY_CharacteristicsTableAdapter
        taRWY.Fill(dsMain.RWY_Characteristics)
        For Each strRWY As String In {"09", "27"}
            Dim rowRWY As DataRow = dsMain.RWY_Characteristics.NewRow()
            rowRWY("Project ID") = gnumprojectID : rowRWY("RWY_ID") = strRWY : rowRWY("ASDA") = 8000 : rowRWY("LDA") = 7500
            rowRWY("Side_RSA_right_width") = 250 : rowRWY("Side_RSA_left_width") = 250 : rowRWY("Category") = "C"
            rowRWY("CTRL_IncProb") = False : rowRWY("CTRL_TotProb") = False : rowRWY("CTRL_TotProbRisk") = False
            rowRWY("RSA_file_overrun") = MakeDrawing(strRWY & "_OR.xlsx", intRSACells)
            rowRWY("RSA_file_undershoot") = MakeDrawing(strRWY & "_US.xlsx", intRSACells)
            dsMain.RWY_Characteristics.Rows.Add(rowRWY)
        Next
        taRWY.Update(dsMain.RWY_Characteristics)

        Dim taAircraft As New ZENVIREL408_mainDataSetTableAdapters.AircraftTableAdapter
        taAircraft.Fill(dsMain.Aircraft)
        For Each acft As Object() In {New Object() {"Boeing 737-800", "B738", "738", "L2J", 174200, 7600, 5400, 117.5, 162},
                                      New Object() {"Dash 8-400", "DH8D", "DH4", "L2T", 64500, 4200, 4000, 93.3, 78}}
            Dim rowAcft As DataRow = dsMain.Aircraft.NewRow()
            rowAcft("Aircraft_name") = acft(0) : rowAcft("ICAO_Code") = acft(1) : rowAcft("IATA_Code") = acft(2) : rowAcft("Type_code") = acft(3)
            rowAcft("MTOW") = acft(4) : rowAcft("Take_Off_Dist") = acft(5) : rowAcft("Landing_Dist") = acft(6) : rowAcft("Wingspan") = acft(7)
            rowAcft("Seating") = acft(8) : rowAcft("Commuter") = False : rowAcft("Manufacturer") = "Test"
            rowAcft("Length") = 110 : rowAcft("Height") = 40 : rowAcft("Dist_Btw_Gears_Center") = 20 : rowAcft("Landing_Gear") = "T"
            rowAcft("V2") = 150 : rowAcft("Approach_Speed") = 140
            dsMain.Aircraft.Rows.Add(rowAcft)
        Next
        taAircraft.Update(dsMain)

        ' HOD and weather, as the import handlers of ViewOperations and ViewWeather store them.
        Dim cnProject As New ADODB.Connection
        cnProject.Provider = "Microsoft.Jet.OLEDB.4.0"
        cnProject.Open(gdbproject)
        Dim rsNOD As ADODB.Recordset = CreateObject("ADODB.Recordset")
        rsNOD.Open("[NOD_Final]", cnProject, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        For Each op As Object() In {New Object() {"2024-03-05 10:15", "09", "A", "B738", "COM", "D"},
                                    New Object() {"2024-03-05 11:30", "09", "D", "DH8D", "COM", "D"},
                                    New Object() {"2024-03-05 14:05", "27", "A", "DH8D", "CAR", "F"},
                                    New Object() {"2024-03-05 20:40", "27", "D", "B738", "GA", "D"},
                                    New Object() {"2024-03-05 10:50", "27", "A", "ZZZZ", "COM", "D"}}
            rsNOD.AddNew()
            rsNOD.Fields("USER_ID").Value = "U1" : rsNOD.Fields("ACTUAL_DATE").Value = CDate(op(0)) : rsNOD.Fields("RUNWAY_ID").Value = op(1)
            rsNOD.Fields("BOUND").Value = op(2) : rsNOD.Fields("acid").Value = "T" & op(3) : rsNOD.Fields("AIRCRAFT_TYPE").Value = op(3)
            rsNOD.Fields("FLIGHT_Category").Value = op(4) : rsNOD.Fields("FLIGHT_Type").Value = op(5)
            rsNOD.Fields("CTRL_Climate").Value = False : rsNOD.Fields("CTRL_Aircraft").Value = False
            rsNOD.Update()
        Next
        rsNOD.Close()
        Dim rsClimate As ADODB.Recordset = CreateObject("ADODB.Recordset")
        rsClimate.Open("[Climate]", cnProject, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        For intHour As Integer = 9 To 21
            rsClimate.AddNew()
            rsClimate.Fields("DateTime").Value = New Date(2024, 3, 5, intHour, 0, 0)
            rsClimate.Fields("Visibility_km").Value = If(intHour = 14, 3, 10) : rsClimate.Fields("Wind Direction_deg").Value = 240
            rsClimate.Fields("Wind Speed_kph").Value = 20 : rsClimate.Fields("Dry Temp_C").Value = 59 : rsClimate.Fields("Wet Temp_C").Value = 50
            rsClimate.Fields("Ceiling_m").Value = If(intHour = 14, 800, 3000) : rsClimate.Fields("Rain").Value = (intHour = 14)
            rsClimate.Update()
        Next
        rsClimate.Close()
        cnProject.Close()
        Return gdbproject
    End Function

    ''' <summary>A drawing from the template with intCells paved cells from the runway end (column BL) on.</summary>
    Private Function MakeDrawing(ByVal strFile As String, ByVal intCells As Integer) As String
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xlApp.Workbooks.Open(Application.StartupPath & "\Template - RSA Drawing.xlsx")
        Dim ws = wb.Worksheets(1)
        For i As Integer = 0 To intCells - 1
            ws.Cells(16 + i Mod 20, 64 + i \ 20).Value = "p"
        Next
        xlApp.ActiveWorkbook.SaveAs(Filename:=Application.StartupPath & "\My RSA Projects\" & ProjectName & "\RSA Drawings\" & strFile, FileFormat:=51)
        xlApp.Quit()
        Return strFile
    End Function

End Module
