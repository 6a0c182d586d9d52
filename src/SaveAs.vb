Public Class SaveAs

    Private Sub ProjectsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectsBindingNavigatorSaveItem.Click

        On Error GoTo Errhandler

        Me.Validate()
        ' Mono's EndEdit does not write the bound boxes into the row as .NET's does, so they are written first.
        For Each b As Binding In Me.ProjectsBindingSource.CurrencyManager.Bindings : b.WriteValue() : Next
        Me.ProjectsBindingSource.EndEdit()
        Me.ProjectsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.Projects)
        Exit Sub

' An error other than a name in use (another row of the list holds it) is shown as it is.
Errhandler:
        Me.ProjectsBindingSource.CancelEdit()
        If Me.ZENVIREL408_mainDataSet.Projects.Select().Count(Function(r) String.Equals(r("Project Name") & "", Project_NameTextBox.Text, StringComparison.OrdinalIgnoreCase)) < 2 Then
            MessageBox.Show("The project could not be saved: " & Err.Description, "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MessageBox.Show("Project name must be different than existing projects. Sugested name: " & Project_NameTextBox.Text & "1", "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' The suggested name adds "1"; the database checks it again when the project is created.
        Project_NameTextBox.Text = Project_NameTextBox.Text & "1"
        File_NameTextBox.Text = " "

    End Sub

    Private Sub NewProject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If gdbproject = "" Then
            MessageBox.Show("Project has not been loaded. Please select a project prior to run the analysis.", "Project is required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Exit Sub
        End If

        ' Keep the old ID and folder before cmdCreateProject_Click overwrites the globals, because
        ' the drawing copy and the characteristics copy read them.
        gnumoldprojectID = gnumprojectID
        gstroldprojectfolder = gstrprojectfolder

        'Load Project fields
        Me.ProjectsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Projects)
        ' This blank row becomes the new project; the bound text boxes edit it, and the Create
        ' Project button stays disabled until the name is typed.
        Me.ProjectsBindingSource.AddNew()
        ' Mono's AddNew leaves the position on the old row; .NET moves it to the new one.
        Me.ProjectsBindingSource.Position = Me.ProjectsBindingSource.Count - 1
        cmdCreateProject.Enabled = False

    End Sub

    Private Sub cmdCreateProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateProject.Click

        Dim frmairport As AirportData
        Dim rsnew As ADODB.Recordset
        Dim rsold As ADODB.Recordset
        Dim cnWork As ADODB.Connection
        Dim strSQL As String
        Dim intLengthFile, intLengthFolder As Integer
        Dim objFiles As Object
        Dim strFileName, strOldFilename As String
        Dim intfile As Integer
        Dim intNum As Integer

        strOldFilename = gdbproject

        ' In VB an empty string equals Nothing, so an empty name also stops here.
        If Project_NameTextBox.Text = Nothing Then
            MessageBox.Show("Please enter a project name.", "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf Project_NameTextBox.Text.IndexOfAny(IO.Path.GetInvalidFileNameChars()) >= 0 Then
            MessageBox.Show("Project name contains characters that are not allowed in file names.", "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            Date_FileTextBox.Text = Date.Today
            File_NameTextBox.Text = Project_NameTextBox.Text & ".mdb"
            ' The save handler catches its own errors; a row left unsaved means the name was
            ' refused, and the form stays open with the suggested name.
            ProjectsBindingNavigatorSaveItem.PerformClick()
            If Me.ZENVIREL408_mainDataSet.HasChanges() Then Exit Sub
            gstrprojectfolder = Project_NameTextBox.Text
            'Process folder structure
            If Not IO.Directory.Exists(Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder) Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder)
            End If
            If Not IO.Directory.Exists(Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\")
            End If

            'Copy project file and create new Project_ID from main project file
            strFileName = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & File_NameTextBox.Text
            ' From here on gdbproject points at the copied database, so forms opened later work on
            ' the new project.
            gdbproject = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & File_NameTextBox.Text
            ' The name is not in use (the save refuses it), so no other project's database is
            ' overwritten.
            IO.File.Copy(strOldFilename, strFileName, True)

            ' ************************ This part starts copy drawings from old folder to new folder
            objFiles = IO.Directory.GetFiles(Application.StartupPath & "\My RSA Projects\" & gstroldprojectfolder & "\RSA Drawings")
            'Count FileNames into the File Array
            intNum = objFiles.length
            For intfile = 0 To intNum - 1
                strOldFilename = Convert.ToString(objFiles(intfile))  'rename file images
                'Find the location of the filenames
                intLengthFile = strOldFilename.Length
                ' The old drawings folder path, with its trailing backslash, is stripped to leave
                ' the bare file name. For example, "...\RSA Drawings\rwy1.dwg" becomes "rwy1.dwg".
                intLengthFolder = Len(Application.StartupPath & "\My RSA Projects\" & gstroldprojectfolder & "\RSA Drawings\")
                strFileName = Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\RSA Drawings\" & strOldFilename.Substring(intLengthFolder)
                'Rename File and copy to new folder
                IO.File.Copy(objFiles(intfile), strFileName, True)
            Next intfile
            ' ************************ This part ends copy drawings from old folder to new folder

            'Reload Projects Table Adapter with new databases
            Me.ProjectsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Projects)
            ' This relies on the new project being the last row after Fill, so Project_IDTextBox
            ' shows its ID.
            Me.ProjectsBindingNavigator.MoveLastItem.PerformClick()
            'Change form caption to newly create project form
            frmMain.Text = "Runway Safety Area Probability Analysis - " & Airport_NameTextBox.Text
            ' CInt throws if the ID box is empty or not numeric.
            gnumprojectID = CInt(Project_IDTextBox.Text)
            gbolNewProject = False

            'Open database in ADO format 
            cnWork = New ADODB.Connection
            cnWork.Provider = "Microsoft.Jet.OLEDB.4.0"
            ' The characteristics rows are written to the main database, not to the copied project
            ' file.
            cnWork.Open(gdbmainname)

            rsold = CreateObject("ADODB.Recordset")
            rsnew = CreateObject("ADODB.Recordset")
            strSQL = "SELECT * FROM [Project_Characteristics] WHERE [Project ID] = " & gnumoldprojectID
            ' The new recordset is forward-only because it only appends rows.
            rsold.Open(strSQL, cnWork, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsnew.Open("[Project_Characteristics]", cnWork, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

            ' ************************ This part replaces record from old project to new project
            'Project_Characteristics Table
            ' Only the first matching row is copied; an old project with no row gives the new one
            ' none, as with the runways below.
            If Not rsold.EOF Then
                rsnew.AddNew()
                rsnew.Fields("Project ID").Value = gnumprojectID
                rsnew.Fields("Airport_Hub").Value = rsold.Fields("Airport_Hub").Value
                rsnew.Fields("Airport_Commuter_Op").Value = rsold.Fields("Airport_Commuter_Op").Value
                rsnew.Fields("Airport_Elevation").Value = rsold.Fields("Airport_Elevation").Value
                rsnew.Fields("Airport_SignificantTerrain").Value = rsold.Fields("Airport_SignificantTerrain").Value
                rsnew.Fields("Growth").Value = rsold.Fields("Growth").Value
                rsnew.Fields("TLS").Value = rsold.Fields("TLS").Value
                rsnew.Fields("Apt_Annual_Volume").Value = rsold.Fields("Apt_Annual_Volume").Value
                rsnew.Fields("Analyst").Value = rsold.Fields("Analyst").Value
                rsnew.Update()
            End If
            rsnew.Close()
            rsold.Close()

            'RWY_Characteristics Table
            strSQL = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & gnumoldprojectID
            rsold.Open(strSQL, cnWork, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsnew.Open("[RWY_Characteristics]", cnWork, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

            ' Every runway row of the old project is copied under the new ID; zero rows adds
            ' nothing.
            Do Until rsold.EOF
                rsnew.AddNew()
                rsnew.Fields("Project ID").Value = gnumprojectID
                rsnew.Fields("RWY_ID").Value = rsold.Fields("RWY_ID").Value
                rsnew.Fields("ASDA").Value = rsold.Fields("ASDA").Value
                rsnew.Fields("LDA").Value = rsold.Fields("LDA").Value
                rsnew.Fields("Category").Value = rsold.Fields("Category").Value
                rsnew.Fields("RSA_file_overrun").Value = rsold.Fields("RSA_file_overrun").Value
                rsnew.Fields("RSA_file_undershoot").Value = rsold.Fields("RSA_file_undershoot").Value
                rsnew.Fields("Side_RSA_right_width").Value = rsold.Fields("Side_RSA_right_width").Value
                rsnew.Fields("Side_RSA_left_width").Value = rsold.Fields("Side_RSA_left_width").Value
                rsnew.Update()
                rsold.MoveNext()
            Loop
            ' ************************ This part ends copy record from old project to new project

            rsnew.Close()
            rsold.Close()
            cnWork.Close()
            frmairport = New AirportData
            frmairport.ShowDialog(Me)

            Me.Close()

        End If

    End Sub

    Private Sub Project_NameTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Project_NameTextBox.TextChanged
        ' Any space disables creation; any other text, even empty, enables it.
        If Project_NameTextBox.Text.Contains(" ") = True Then
            MessageBox.Show("Project name must not have space in between words.", "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmdCreateProject.Enabled = False
        Else
            cmdCreateProject.Enabled = True
        End If
    End Sub
End Class
