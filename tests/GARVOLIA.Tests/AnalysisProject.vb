''' <summary>
''' A small project ready for Run Analysis, made through the program's forms as a user makes it:
''' New Project, then Airport Characteristics (runway ends 09 and 27, facing each other) and its
''' RSA layout (drawings from "Template - RSA Drawing.xlsx", cells marked as in Excel), two aircraft,
''' and operations on both ends (one with the type "ZZZZ", which the Aircraft table lacks) and weather
''' for their hours imported from workbooks made from the input templates. New Project leaves it loaded.
''' </summary>
Module AnalysisProject

    Public Const ProjectName As String = "Garv1"

    ''' <summary>Makes the project (after Reset) and leaves it loaded; intRSACells paved cells in each drawing.</summary>
    Public Function MakeAnalysisProject(Optional ByVal intRSACells As Integer = 40) As String
        WhenShown(Of AirportData)(Sub(a) a.BeginInvoke(Sub() EnterAirport(a)))
        Dim frmNew As New NewProject
        frmNew.Show()
        frmNew.Project_NameTextBox.Text = ProjectName
        frmNew.Airport_NameTextBox.Text = "Test Field"
        frmNew.Airport_CodeTextBox.Text = "TST"
        frmNew.cmdCreateProject.PerformClick()

        ' Input Data > Airport Characteristics again for the RSA layout, then Done.
        WhenShown(Of AirportData)(Sub(a) a.BeginInvoke(Sub()
                                                           a.cmdRSALayout.PerformClick()
                                                           a.cmdDone.PerformClick()
                                                       End Sub))
        WhenShown(Of RSALayout)(Sub(r) r.BeginInvoke(Sub() DrawRSAs(r, intRSACells)))
        Call New AirportData().ShowDialog()

        ' Software Parameters > Aircraft Database: two aircraft added with the navigator's Add New.
        Dim frmAircraft As New AircraftDatabase
        frmAircraft.Show()
        For Each acft As String() In {New String() {"Boeing 737-800", "B738", "738", "174200", "7600", "5400", "117.5", "162"},
                                      New String() {"Dash 8-400", "DH8D", "DH4", "64500", "4200", "4000", "93.3", "78"}}
            frmAircraft.BindingNavigatorAddNewItem.PerformClick()
            Application.DoEvents()
            frmAircraft.Aircraft_nameTextBox.Text = acft(0) : frmAircraft.ICAO_CodeTextBox.Text = acft(1) : frmAircraft.IATA_CodeTextBox.Text = acft(2)
            frmAircraft.MTOWTextBox.Text = acft(3) : frmAircraft.Take_Off_DistTextBox.Text = acft(4) : frmAircraft.Landing_DistTextBox.Text = acft(5)
            frmAircraft.WingspanTextBox.Text = acft(6) : frmAircraft.SeatingTextBox.Text = acft(7)
            frmAircraft.cmdUpdate.PerformClick()
        Next
        frmAircraft.cmdDone.PerformClick()

        ' Operations in NOD order: the first two on 09 and the ZZZZ arrival last.
        Dim strHOD As String = MakeWorkbook("Template - HOD Input File.xltx", Path.Combine(AppFolder, "My RSA Projects", ProjectName, "hod.xlsx"), {
            New Object() {"U1", #2024-03-05 10:15:00#, "09", "A", "TB738", "B738", "COM", "D"},
            New Object() {"U1", #2024-03-05 11:30:00#, "09", "D", "TDH8D", "DH8D", "COM", "D"},
            New Object() {"U1", #2024-03-05 14:05:00#, "27", "A", "TDH8D", "DH8D", "CAR", "F"},
            New Object() {"U1", #2024-03-05 20:40:00#, "27", "D", "TB738", "B738", "GA", "D"},
            New Object() {"U1", #2024-03-05 10:50:00#, "27", "A", "TZZZZ", "ZZZZ", "COM", "D"}})
        Dim frmOps As New ViewOperations
        frmOps.Show()
        PickFile(frmOps.OpenFileDialog1, strHOD)
        frmOps.cmdImportNOD.PerformClick()
        frmOps.Close()

        ' Hourly weather from 9:00 to 21:00 (°F, knots, ft as the template has them); rain and low cloud at 14:00.
        Dim strWeather As String = MakeWorkbook("Template - Weather Input File.xltx", Path.Combine(AppFolder, "My RSA Projects", ProjectName, "wx.xlsx"),
            Enumerable.Range(9, 13).Select(Function(h) New Object() {New Date(2024, 3, 5, h, 0, 0), If(h = 14, 3, 10), 240, 20, 59, If(h = 14, 800, 3000), 0, If(h = 14, 1, 0)}).ToArray())
        Dim frmWeather As New ViewWeather
        frmWeather.Show()
        PickFile(frmWeather.OpenFileDialog1, strWeather)
        frmWeather.cmdImportNOD.PerformClick()
        frmWeather.Close()
        Return gdbproject
    End Function

    ''' <summary>Airport Characteristics as New Project opens it: airport values and runways 09 and 27, then Done.</summary>
    Private Sub EnterAirport(ByVal a As AirportData)
        a.Airport_ElevationTextBox.Text = "100"
        a.GrowthTextBox.Text = "2"
        a.Apt_Annual_VolumeTextBox.Text = "1000"
        For Each strRWY As String In {"09", "27"}
            a.cmdAddRWY.PerformClick()
            a.RWY_IDTextBox.Text = strRWY
            a.ASDATextBox.Text = "8000"
            a.LDATextBox.Text = "7500"
            a.CategoryTextBox.Text = "C"
            a.cmdSaveRWY.PerformClick()
        Next
        a.cmdDone.PerformClick()
    End Sub

    ''' <summary>For each runway: side widths, New overrun and undershoot drawings named in the save dialog, intCells cells marked in each.</summary>
    Private Sub DrawRSAs(ByVal r As RSALayout, ByVal intCells As Integer)
        For intRWY As Integer = 0 To 1
            r.ComboBox1.SelectedIndex = intRWY
            r.Side_RSA_right_widthTextBox.Text = "250"
            r.Side_RSA_left_widthTextBox.Text = "250"
            Dim strRWY As String = r.ComboBox1.SelectedItem("RWY_ID")
            PickFile(r.SaveFileDialog1, strRWY & "_OR.xlsx")
            r.cmdNewOR.PerformClick()
            PickFile(r.SaveFileDialog1, strRWY & "_US.xlsx")
            r.cmdNewUS.PerformClick()
            For Each strFile As String In {r.RSA_file_overrunTextBox.Text, r.RSA_file_undershootTextBox.Text}
                MarkDrawing(Path.Combine(AppFolder, "My RSA Projects", ProjectName, "RSA Drawings", strFile), intCells)
            Next
            ' Opening the runway list saves this runway, as a user choosing the next one does.
            r.ComboBox1.DroppedDown = True
            r.ComboBox1.DroppedDown = False
        Next
        r.cmdDone.PerformClick()
    End Sub

    ''' <summary>As a user draws in Excel: intCells paved cells from the runway end (column BL) on, then saved.</summary>
    Private Sub MarkDrawing(ByVal strFile As String, ByVal intCells As Integer)
        Dim wb = (New Microsoft.Office.Interop.Excel.Application).Workbooks.Open(strFile)
        For i As Integer = 0 To intCells - 1
            wb.Worksheets(1).Cells(16 + i Mod 20, 64 + i \ 20).Value = "p"
        Next
        wb.SaveAs(Filename:=strFile, FileFormat:=51)
    End Sub

End Module
