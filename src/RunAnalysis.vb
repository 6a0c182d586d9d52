Public Class RunAnalysis

    ' The runways' rows, kept so that each run reads the flags as the database holds them.
    Private dsRWYInfo As DataSet
    Private adoRWYInfo As OleDb.OleDbDataAdapter

    Private Sub RunAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim cmdRWYInfo As OleDb.OleDbCommand
        Dim cnnRWYInfo As OleDb.OleDbConnection
        Dim strQuery As String
        Dim strConnection As String

        ' Without a project database the form closes before any query runs.
        If gdbproject = "" Then
            MessageBox.Show("Project has not been loaded. Please select a project prior to run the analysis.", "Project is required", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        'Set up connection to the project database
        strConnection = GetConnectionStringMainDatabase()
        cnnRWYInfo = New OleDb.OleDbConnection(strConnection)

        'Query project database for the runways of the project
        strQuery = "SELECT * FROM RWY_Characteristics WHERE [Project ID] = ?"
        cmdRWYInfo = New OleDb.OleDbCommand(strQuery, cnnRWYInfo)
        ' OLE DB matches parameters by position, not name, so this must stay the only parameter,
        ' in the place of the single "?".
        cmdRWYInfo.Parameters.AddWithValue("@ProjectID", gnumprojectID)

        'Open the database, run the query, add to Dataset, close the database
        cnnRWYInfo.Open()
        adoRWYInfo = New OleDb.OleDbDataAdapter(cmdRWYInfo)
        dsRWYInfo = New DataSet
        adoRWYInfo.Fill(dsRWYInfo, "RWY_Characteristics")
        ' Keyed, so a later Fill updates the rows in place and the lists keep the runway shown.
        dsRWYInfo.Tables("RWY_Characteristics").PrimaryKey = New DataColumn() {dsRWYInfo.Tables("RWY_Characteristics").Columns("Index")}

        ' Both combo boxes bind to the same DefaultView, so they share one binding position.
        ' Choosing a runway in one also selects it in the other.
        ComboBox1.DataSource = dsRWYInfo.Tables("RWY_Characteristics").DefaultView
        ComboBox1.ValueMember = "RWY_ID"
        ComboBox1.DisplayMember = "RWY_ID"

        ' Setting Checked raises CheckedChanged. That disables the runway list and sets
        ' gbolAllRWYIncProb, so the form opens in all-runways mode.
        RadioButton1.Checked = True
        ComboBox2.DataSource = dsRWYInfo.Tables("RWY_Characteristics").DefaultView
        ComboBox2.ValueMember = "RWY_ID"
        ComboBox2.DisplayMember = "RWY_ID"

        RadioButton4.Checked = True
        chkRerun.Checked = False
        ' The global is reset explicitly because unchecking an already unchecked box raises no
        ' CheckedChanged event. Without this, a value from an earlier use of the form could
        ' persist.
        gbolRerun = False

        ' Fill has already copied the rows into the DataSet, so the combo boxes keep their data
        ' after the connection closes.
        cnnRWYInfo.Close()
        cnnRWYInfo = Nothing

    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged

        'Retrieve the runway selection from the combo box and assign it to the global variable
        gstrRWYCalcIncProb = ComboBox1.SelectedItem("RWY_ID")
        lblStatus.Text = ""

    End Sub

    Private Sub cmdIncProb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIncProb.Click
        Dim result As DialogResult
        Dim adoDB As ADODB.Connection
        Dim adoRS As ADODB.Recordset
        Dim SQL As String


        ' A run in this window may have set the flags since the form loaded.
        adoRWYInfo.Fill(dsRWYInfo, "RWY_Characteristics")

        'Check if "Rerun Missing Data" is checked
        If chkRerun.Checked = False Then
            'Chck to see if any results need to be deleted before running a new analysis
            If gbolAllRWYIncProb = False Then
                ' CTRL_IncProb on the selected runway's row marks that results already exist. Old
                ' records are deleted only after the user agrees, and before the new run.
                If ComboBox1.SelectedItem("CTRL_IncProb") = True Then 'if results already exist for this runway
                    result = MessageBox.Show("Runway " & ComboBox1.SelectedItem("RWY_ID") & " has already been analyzed. Overwrite existing results?", "Project Analysis", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    Else 'delete records from respective table
                        DeleteRecordsNODProb()
                    End If
                End If
            Else
                adoDB = New ADODB.Connection
                adoDB.Provider = "Microsoft.Jet.OLEDB.4.0"
                adoDB.Open(gdbproject)

                adoRS = CreateObject("ADODB.Recordset")
                SQL = "SELECT * FROM [NOD_Probabilities]"
                adoRS.Open(SQL, adoDB, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockOptimistic)

                ' Any row in NOD_Probabilities counts as existing results. The query has no runway
                ' or project filter, so an all-runways run prompts whenever the table is
                ' non-empty.
                If adoRS.EOF = False Then
                    result = MessageBox.Show("There are results already computed for this project. Overwrite existing results?", "Project Analysis", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = Windows.Forms.DialogResult.No Then
                        adoRS.Close()
                        adoDB.Close()
                        Exit Sub
                    Else 'delete records from respective table
                        DeleteRecordsNODProb()
                    End If
                End If
                adoRS.Close()
                adoDB.Close()
            End If
        End If

        lblStatus.Text = "Running analysis."
        Call IncProbNew2()
        lblStatus.Text = "Analysis done."

        ' The prompt appears only when gbolMissingData is set. The count shown is gnumbMissingNOD,
        ' read after IncProbNew2 returns.
        If gbolMissingData = True Then
            result = MessageBox.Show("Aircraft and/or weather data could not be found for " & Convert.ToString(gnumbMissingNOD) & " operations. Visualize missing aircraft/weather data?", "Analysis Information", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If result = Windows.Forms.DialogResult.Yes Then
                'Retrieve missing aircraft/weather data for current project
                Call MissingDataOutput()

            End If
        End If

    End Sub

    ''' <summary>
    ''' RadioButton1 and RadioButton2 share a group, so this handler runs whenever either one
    ''' changes. It alone keeps the combo box and gbolAllRWYIncProb in step.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            Label2.Enabled = False
            ComboBox1.Enabled = False
            gbolAllRWYIncProb = True
        Else
            Label2.Enabled = True
            ComboBox1.Enabled = True
            gbolAllRWYIncProb = False
        End If
        lblStatus.Text = ""
    End Sub

    Private Sub chkRerun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRerun.CheckedChanged
        If chkRerun.Checked = True Then
            gbolRerun = True
        Else
            gbolRerun = False
        End If
    End Sub

    ''' <summary>
    ''' RadioButton3 and RadioButton4 share a group, so this single handler also covers selecting
    ''' RadioButton3.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            Label5.Enabled = False
            ComboBox2.Enabled = False
            gbolAllRSATotProb = True
        Else
            Label5.Enabled = True
            ComboBox2.Enabled = True
            gbolAllRSATotProb = False
        End If
        lblStatus2.Text = ""
    End Sub

    Private Sub ComboBox2_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedValueChanged

        'Retrieve the runway selection from the combo box and assign it to the global variable
        gstrRSACalcTotProb = ComboBox2.SelectedItem("RWY_ID")
        lblStatus2.Text = ""

    End Sub

    Private Sub cmdTotProb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTotProb.Click
        Dim result As DialogResult
        Dim adoDB As ADODB.Connection
        Dim adoRS As ADODB.Recordset
        Dim SQL As String

        adoRWYInfo.Fill(dsRWYInfo, "RWY_Characteristics")
        'Check to see if any results need to be deleted before running a new analysis
        If gbolAllRSATotProb = False Then
            ' An all-runways run leaves gstrRSACalcTotProb at its last runway, and the list raises no
            ' SelectedValueChanged while its value stays, so the runway shown is taken here.
            gstrRSACalcTotProb = ComboBox2.SelectedItem("RWY_ID")
            If ComboBox2.SelectedItem("CTRL_TotProb") = True Then 'if results already exist for this runway
                result = MessageBox.Show("Runway " & ComboBox2.SelectedItem("RWY_ID") & " has already been analyzed. Overwrite existing results?", "Project Analysis", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.No Then
                    Exit Sub
                Else 'delete records from respective table
                    DeleteRecordsTotProb()
                End If
            End If
        Else
            adoDB = New ADODB.Connection
            adoDB.Provider = "Microsoft.Jet.OLEDB.4.0"
            adoDB.Open(gdbproject)

            adoRS = CreateObject("ADODB.Recordset")
            SQL = "SELECT * FROM [RSA_Probabilities]"
            adoRS.Open(SQL, adoDB, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockOptimistic)

            If adoRS.EOF = False Then
                result = MessageBox.Show("There are results already computed for this project. Overwrite existing results?", "Project Analysis", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.No Then
                    adoRS.Close()
                    adoDB.Close()
                    Exit Sub
                Else 'delete records from respective table
                    DeleteRecordsTotProb()
                End If
            End If
            adoRS.Close()
            adoDB.Close()

        End If

        lblStatus2.Text = "Running analysis."
        Call TotProbNew()
        lblStatus2.Text = "Analysis done."

    End Sub

    Private Sub cmdRisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRisk.Click
        Dim result As DialogResult
        Dim adoDB As ADODB.Connection
        Dim adoRS As ADODB.Recordset
        Dim SQL As String


        adoRWYInfo.Fill(dsRWYInfo, "RWY_Characteristics")
        'Check to see if any results need to be deleted before running a new analysis
        If gbolAllRSATotProb = False Then
            gstrRSACalcTotProb = ComboBox2.SelectedItem("RWY_ID")
            If ComboBox2.SelectedItem("CTRL_TotProbRisk") = True Then 'if results already exist for this runway
                result = MessageBox.Show("Runway " & ComboBox2.SelectedItem("RWY_ID") & " has already been analyzed. Overwrite existing results?", "Project Analysis", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If result = Windows.Forms.DialogResult.No Then
                    Exit Sub
                Else 'delete records from respective table
                    DeleteRecordsTotProbRisk()
                End If
            End If
        Else
            adoDB = New ADODB.Connection
            adoDB.Provider = "Microsoft.Jet.OLEDB.4.0"
            adoDB.Open(gdbproject)

            adoRS = CreateObject("ADODB.Recordset")
            SQL = "SELECT * FROM [RSA_Probabilities_Risk]"
            adoRS.Open(SQL, adoDB, Global.ADODB.CursorTypeEnum.adOpenForwardOnly, Global.ADODB.LockTypeEnum.adLockOptimistic)

            If adoRS.EOF = False Then
                result = MessageBox.Show("There are results already computed for this project. Overwrite existing results?", "Project Analysis", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.No Then
                    adoRS.Close()
                    adoDB.Close()
                    Exit Sub
                Else 'delete records from respective table
                    DeleteRecordsTotProbRisk()
                End If
            End If
            adoRS.Close()
            adoDB.Close()
        End If

        lblStatus2.Text = "Running analysis."
        Call RiskNew()
        lblStatus2.Text = "Analysis done."

    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click

        Me.Close()

    End Sub


End Class
