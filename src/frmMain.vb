''' <summary>
''' Main window that loads the shared database at startup, keeps itself locked until a disclaimer is
''' answered, and sends each menu command to a modal dialog or routine. It shares state only through
''' values declared elsewhere: Disclaimer_Accepted decides whether the window is unlocked,
''' gdbproject decides whether project commands may run, and gbolVerification decides whether
''' analysis starts. Every dialog is opened with ShowDialog(Me), so each handler waits until its
''' dialog closes and the main window cannot be used in the meantime. A command that needs a project
''' shows a warning and does nothing else while gdbproject is an empty string.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' The database is loaded before the disclaimer appears, so loading happens even when the user
    ''' declines and the window is then disposed.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '---Load Main Database and initialize internal databases
        Call LoadMainDatabase()

        ' Disabling the window before the disclaimer opens keeps every menu command out of reach
        ' until the answer is known. If the disclaimer is declined, the form is never enabled
        ' again.
        Me.Enabled = False

        Dim frmDisclaimer As Disclaimer
        ' A new Disclaimer is created on each load. Its answer comes back only through the shared
        ' Disclaimer_Accepted value, not through the dialog result.
        frmDisclaimer = New Disclaimer
        frmDisclaimer.ShowDialog(Me) 'dialog is modal

        ' -- Enable form after dialog has been closed
        If Disclaimer_Accepted = True Then
            Me.Enabled = True
        Else
            ' Closing inside Load means the window never becomes usable. Disclaimer_Accepted is
            ' read after ShowDialog returns, so the disclaimer must set it before it closes.
            ' Mono ignores Close inside Load and on a disabled form, so the window is disposed
            ' once Load has returned, which ends the program the same way.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
        End If

    End Sub

    ''' <summary>
    ''' Each command handler builds a fresh dialog instance and reads nothing back from it. Any
    ''' result has to come through shared values that the dialog sets.
    ''' </summary>
    Private Sub NewProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewProject.Click
        '-- Create new project
        Dim frmNewProject As NewProject
        frmNewProject = New NewProject
        frmNewProject.ShowDialog(Me) 'dialog is modal

    End Sub

    ''' <summary>
    ''' Opening a project has no gdbproject guard, so it works when no project is loaded yet. That
    ''' is the usual way gdbproject gets filled before the guarded commands below.
    ''' </summary>
    Private Sub OpenProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenProject.Click
        '-- Open previously saved project
        Dim frmProjectList As ProjectList
        frmProjectList = New ProjectList
        frmProjectList.ShowDialog(Me) 'dialog is modal

    End Sub

    ''' <summary>
    ''' Save-as and delete have no project guard either. Any check for a missing project has to
    ''' happen inside those dialogs.
    ''' </summary>
    Private Sub SaveAsProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsProject.Click

        Dim frmSaveAs As SaveAs
        frmSaveAs = New SaveAs
        frmSaveAs.ShowDialog(Me) 'dialog is modal

    End Sub

    Private Sub DeleteProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteProject.Click

        Dim frmDelete As Delete
        frmDelete = New Delete
        frmDelete.ShowDialog(Me) 'dialog is modal

    End Sub

    Private Sub ExitApplication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitApplication.Click

        ' Closing the main window starts its normal closing sequence, including any FormClosing
        ' handling, instead of ending the process outright.
        Me.Close()

    End Sub

    ''' <summary>
    ''' The aircraft database and model parameters do not depend on a loaded project, so they open
    ''' whether or not gdbproject is set.
    ''' </summary>
    Private Sub AircraftDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AircraftDatabase.Click

        Dim frmAircraftDatabase As AircraftDatabase
        frmAircraftDatabase = New AircraftDatabase
        frmAircraftDatabase.ShowDialog(Me)

    End Sub

    Private Sub ModelParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModelParameters.Click

        Dim frmModelParameters As ModelParameters
        frmModelParameters = New ModelParameters
        frmModelParameters.ShowDialog(Me) 'dialog is modal

    End Sub

    Private Sub AirportCharacteristics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AirportCharacteristics.Click

        ' This empty-string test is the guard used by every project-dependent command below. Each
        ' one shows an exclamation box and returns without opening anything.
        If gdbproject = "" Then

            MessageBox.Show("No project has been loaded. " & _
                            "Please select a project prior to view/edit its characteristics.", "Project required", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else

            Dim frmAirportData As AirportData
            frmAirportData = New AirportData
            frmAirportData.ShowDialog(Me) 'dialog is modal
        End If

    End Sub

    Private Sub HistoricalOperationsDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoricalOperationsDatabase.Click

        ' Historical operations and weather data use the same guard and both open viewers for
        ' values that are missing.
        If gdbproject = "" Then
            MessageBox.Show("Project has not been loaded. " & _
                            "Please select a project prior to view list of missing data.", "Project is required", _
                             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            '-- Open Database to view and edit missing values
            Dim frmOpMissingData As ViewOperations
            frmOpMissingData = New ViewOperations
            frmOpMissingData.ShowDialog(Me) 'dialog is modal

        End If

    End Sub

    Private Sub WeatherDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeatherDatabase.Click

        If gdbproject = "" Then
            MessageBox.Show("Project has not been loaded. " & _
                            "Please select a project prior to view list of missing data.", "Project is required", _
                             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            '-- Open Database to view and edit missing weather values
            Dim frmWeatherData As ViewWeather
            frmWeatherData = New ViewWeather
            frmWeatherData.ShowDialog(Me) 'dialog is modal

        End If

    End Sub


    Private Sub CheckProjectStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckProjectStatus.Click

        If gdbproject = "" Then
            MessageBox.Show("No project has been loaded. " & _
                            "Please select a project prior to view analysis data.", "Project is required", _
                              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            Dim frmAnalysisData As CheckStatusAnalysis
            frmAnalysisData = New CheckStatusAnalysis
            frmAnalysisData.ShowDialog(Me) 'dialog is modal

        End If

    End Sub

    Private Sub RunAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunAnalysis.Click

        If gdbproject = "" Then
            MessageBox.Show("No project has been loaded. " & _
                            "Please select a project prior to run the analysis.", "Project is required", _
                             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            ' Analysis needs two gates in order: a project must be loaded, and the verification
            ' routine must leave gbolVerification True. The flag is read only after
            ' InputDataVerification returns.
            Call InputDataVerification()

            ' When verification does not pass, the handler ends here without opening RunAnalysis.
            If gbolVerification = True Then

                Dim frmRunAnalysis As RunAnalysis
                frmRunAnalysis = New RunAnalysis
                frmRunAnalysis.ShowDialog(Me) 'dialog is modal

            End If

        End If

    End Sub

    Private Sub OutputMissingData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputMissingData.Click

        If gdbproject = "" Then

            MessageBox.Show("Project has not been loaded. " & _
                            "Please select a project prior to view list of missing data.", "Project is required", _
                             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            ' Unlike the other guarded commands, missing-data output runs as a routine directly,
            ' with no dialog created on this form.
            Call MissingDataOutput()

        End If

    End Sub


    Private Sub IndividualRunway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndividualRunway.Click

        If gdbproject = "" Then

            MessageBox.Show("No project has been loaded. " & _
                            "Please select a project prior to view output results.", "Project is required", _
                             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            ' The results viewers for one runway and for the whole airport both require a loaded
            ' project. They are guarded the same way as the input screens.
            Dim frmResultsIndividualRunway As OutputRWYResults
            frmResultsIndividualRunway = New OutputRWYResults
            frmResultsIndividualRunway.ShowDialog(Me) 'dialog is modal

        End If

    End Sub

    Private Sub Airport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Airport.Click

        If gdbproject = "" Then

            MessageBox.Show("No project has been loaded. " & _
                            "Please select a project prior to view output results.", "Project is required", _
                             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            Dim frmResultsWholeAirport As OutputAPTResults
            frmResultsWholeAirport = New OutputAPTResults
            frmResultsWholeAirport.ShowDialog(Me) 'dialog is modal

        End If

    End Sub

    Private Sub AboutApplication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutApplication.Click

        ' About and Help have no project guard and can open at any time once the window is
        ' enabled.
        Dim frmAboutBox As AboutBox1
        frmAboutBox = New AboutBox1
        frmAboutBox.ShowDialog(Me) 'dialog is modal

    End Sub

    Private Sub Contents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Contents.Click

        Dim frmHelp As Help
        frmHelp = New Help
        frmHelp.ShowDialog(Me) 'dialog is modal

    End Sub


End Class
