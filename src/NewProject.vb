Imports System.IO
Public Class NewProject

    Private Sub ProjectsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectsBindingNavigatorSaveItem.Click
        On Error GoTo Err
        Me.Validate()
        ' Mono's EndEdit does not write the bound boxes into the row as .NET's does, so they are written first.
        For Each b As Binding In Me.ProjectsBindingSource.CurrencyManager.Bindings : b.WriteValue() : Next
        Me.ProjectsBindingSource.EndEdit()
        Me.ProjectsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.Projects)
        Exit Sub
' Any update error lands here. An error other than a name in use (another row of the list holds
' it) is shown as it is. A name in use gets "1" appended, so "Runway" becomes "Runway1", and
' another "1" is added on each further failure.
Err:    Me.ProjectsBindingSource.CancelEdit()
        If Me.ZENVIREL408_mainDataSet.Projects.Select().Count(Function(r) String.Equals(r("Project Name") & "", Project_NameTextBox.Text, StringComparison.OrdinalIgnoreCase)) < 2 Then
            MessageBox.Show("The project could not be saved: " & Err.Description, "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MessageBox.Show("Project name must be different than existing projects. Sugested name: " & Project_NameTextBox.Text & "1", _
        "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Project_NameTextBox.Text = Project_NameTextBox.Text & "1"
        File_NameTextBox.Text = " "
    End Sub

    Private Sub NewProject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ProjectsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Projects)
        Me.ProjectsBindingSource.AddNew()
        ' Mono's AddNew leaves the position on the old row; .NET moves it to the new one.
        Me.ProjectsBindingSource.Position = Me.ProjectsBindingSource.Count - 1
        cmdCreateProject.Enabled = False
    End Sub


    Private Sub cmdCreateProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateProject.Click
        Dim dlgAirportData As AirportData
        Dim strDbDirectory As String
        Dim strDestination As String
        strDbDirectory = Application.StartupPath & "\" & "Template - RSA Project Database.mdb"

        ' A VB string compared with Nothing is also equal to an empty string, so an empty name is
        ' caught here.
        If Project_NameTextBox.Text = Nothing Then

            MessageBox.Show("Please enter a project name.", "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Project_NameTextBox.Text.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then

            MessageBox.Show("Project name contains characters that are not allowed in file names.", "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            Date_FileTextBox.Text = Date.Today
            File_NameTextBox.Text = Project_NameTextBox.Text & ".mdb"
            ' Saving runs through the save button's handler, so its error branch also applies when
            ' the project is created here.
            Me.ProjectsBindingNavigatorSaveItem.PerformClick()
            ' A refused name leaves the row unsaved: the form stays open with the suggested name.
            If Me.ZENVIREL408_mainDataSet.HasChanges() Then Exit Sub
            gstrprojectfolder = Project_NameTextBox.Text

            If Directory.Exists(Application.StartupPath & "\" & "My RSA Projects\" & gstrprojectfolder) = False Then

                Directory.CreateDirectory(Application.StartupPath & "\" & "My RSA Projects\" & gstrprojectfolder)
            End If

            If Directory.Exists(Application.StartupPath & "\" & "My RSA Projects\" & gstrprojectfolder & "\" & "RSA Drawings\") = False Then

                Directory.CreateDirectory(Application.StartupPath & "\" & "My RSA Projects\" & gstrprojectfolder & "\" & "RSA Drawings\")
            End If

            strDestination = Application.StartupPath & "\" & "My RSA Projects\" & gstrprojectfolder & "\" & File_NameTextBox.Text
            gdbproject = Application.StartupPath & "\" & "My RSA Projects\" & gstrprojectfolder & "\" & File_NameTextBox.Text

            ' The name is not in use (the save refuses it), so no other project's database is
            ' overwritten.
            File.Copy(strDbDirectory, strDestination, True)

            ' The refill reloads the saved row, and moving to the last row lets the project ID be
            ' read from it below.
            Me.ProjectsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Projects)
            Me.ProjectsBindingNavigator.MoveLastItem.PerformClick()

            frmMain.Text = "Runway Safety Area Probability Analysis - " & Airport_NameTextBox.Text
            gnumprojectID = Project_IDTextBox.Text
            gstrairportname = Airport_NameTextBox.Text
            gbolNewProject = True
            dlgAirportData = New AirportData
            dlgAirportData.ShowDialog(Me)
            dlgAirportData.Dispose()

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' An empty name re-enables the button and is rejected only on click.
    ''' </summary>
    Private Sub Project_NameTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Project_NameTextBox.TextChanged
        If Project_NameTextBox.Text.Contains(" ") Then

            MessageBox.Show("Project name must not have space in between words.", "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmdCreateProject.Enabled = False
        Else

            cmdCreateProject.Enabled = True
        End If
    End Sub
End Class
