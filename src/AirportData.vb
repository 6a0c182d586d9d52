''' <summary>
''' Edits one project's airport data and its list of runways, both filtered to the current project
''' ID.
''' </summary>
Public Class AirportData

    Private Sub Project_CharacteristicsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Project_CharacteristicsBindingNavigatorSaveItem.Click
        ' The bindings push text into the row only on validation, so this commits whatever the
        ' focused box still holds before EndEdit and Update run.
        Me.Validate()
        ' Mono's EndEdit does not write the bound boxes into the row as .NET's does, so they are written first (a box whose text does not parse, e.g. empty, is left out).
        For Each b As Binding In Me.Project_CharacteristicsBindingSource.CurrencyManager.Bindings : Try : b.WriteValue() : Catch : End Try : Next
        Me.Project_CharacteristicsBindingSource.EndEdit()
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.Project_Characteristics)
        For Each b As Binding In Me.RWY_CharacteristicsBindingSource.CurrencyManager.Bindings : Try : b.WriteValue() : Catch : End Try : Next
        Me.RWY_CharacteristicsBindingSource.EndEdit()
        Me.RWY_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)

        ' Refilling after Update makes the form show what the database now holds rather than the
        ' edited in-memory rows.
        Me.Project_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Project_Characteristics)
        Me.RWY_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)

        ' Fill reloads the rows of every project, so the filter is set again to keep only the
        ' current project's data in the bound controls and grid.
        Me.Project_CharacteristicsBindingSource.Filter = "[Project ID] = " & Convert.ToString(gnumprojectID)
        Me.RWY_CharacteristicsBindingSource.Filter = "[Project ID] = " & Convert.ToString(gnumprojectID)

    End Sub

    Private Sub AirportData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Project_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Project_Characteristics)
        Me.RWY_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)

        'Adds unique Project ID for new project input and sets default values for growth and Target Level of Safety.
        If gbolNewProject = True Then
            ' The new project row is written and reloaded at once, so it exists in the database
            ' before any runway is tied to it.
            Project_CharacteristicsBindingSource.AddNew()
            ' Mono's AddNew leaves the position on the old row; .NET moves it to the new one. The
            ' empty Project ID pushed into its box leaves the runway filter as it is; the ID is set
            ' just below.
            Project_CharacteristicsBindingSource.Position = Project_CharacteristicsBindingSource.Count - 1
            Project_IDTextBox.Text = gnumprojectID
            ' These numbers become text here and reach the row through the bindings when Validate
            ' runs below.
            GrowthTextBox.Text = 2.5
            TLSTextBox.Text = 0.000001
            Me.Validate()
            For Each b As Binding In Me.Project_CharacteristicsBindingSource.CurrencyManager.Bindings : Try : b.WriteValue() : Catch : End Try : Next
            Me.Project_CharacteristicsBindingSource.EndEdit()
            Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.Project_Characteristics)
            Me.Project_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Project_Characteristics)
            ' Cleared so that loading the form again edits this project instead of adding a second
            ' row.
            gbolNewProject = False
        End If

        Project_CharacteristicsBindingSource.Filter = "[Project ID] = " & Convert.ToString(gnumprojectID)
        RWY_CharacteristicsBindingSource.Filter = "[Project ID] = " & Convert.ToString(gnumprojectID)
        ' .NET's binding begins an edit of the row before it writes a box's value into it, so the
        ' row stays unchanged until EndEdit and the Update on each keystroke below sends nothing.
        ' Mono's binding writes at once, and that Update then sent the row and pushed it back into
        ' the boxes over what was being typed.
        For Each b As Binding In Project_CharacteristicsBindingSource.CurrencyManager.Bindings
            AddHandler b.Parse, Sub() Project_CharacteristicsBindingSource.Current.BeginEdit()
        Next

        ToolTip1.SetToolTip(Airport_HubCheckBox, "Select this box if the airport is a hub")
        ToolTip1.SetToolTip(Airport_Commuter_OpCheckBox, "Select this box if airport uses its own definition of commuter operations")
        ToolTip1.SetToolTip(CategoryTextBox, "Select Landing Category for Operations (VISUAL, CAT I, CAT II, CAT III)")

    End Sub

    Private Sub Project_IDTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Project_IDTextBox.TextChanged
        ' Keeps the runway list limited to the project shown in this box. The box is empty only
        ' while a new project's row is added.
        If Project_IDTextBox.Text <> "" Then
            RWY_CharacteristicsBindingSource.Filter = "[Project ID] = " & Project_IDTextBox.Text
        End If
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Airport_HubCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Airport_HubCheckBox.CheckedChanged
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Airport_Commuter_OpCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Airport_Commuter_OpCheckBox.CheckedChanged
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Airport_SignificantTerrainCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Airport_ElevationTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Airport_ElevationTextBox.TextChanged
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub BindingNavigatorMoveNextItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextItem.Click

    End Sub

    Private Sub BindingNavigatorMovePreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMovePreviousItem.Click

    End Sub

    Private Sub cmdSaveRWY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveRWY.Click
        Me.Validate()
        ' This counts characters, so "9" is refused and "09" is accepted.
        If RWY_IDTextBox.Text.Length < 2 Then
            MessageBox.Show("RWY ID must have at least 2 digits.", "Database requirement", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The unsaved row stays pending and the boxes stay enabled, so the analyst can correct
            ' the ID and save again.
            RWY_IDTextBox.Text = Nothing
            RWY_IDTextBox.Focus()
        Else
            For Each b As Binding In Me.RWY_CharacteristicsBindingSource.CurrencyManager.Bindings : Try : b.WriteValue() : Catch : End Try : Next
            Me.RWY_CharacteristicsBindingSource.EndEdit()
            Me.RWY_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)
            Me.RWY_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)
            RWY_IDTextBox.Enabled = False
            ASDATextBox.Enabled = False
            LDATextBox.Enabled = False
            CategoryTextBox.Enabled = False
            cmdSaveRWY.Enabled = False
        End If
    End Sub

    Private Sub cmdAddRWY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddRWY.Click
        RWY_IDTextBox.Enabled = True
        ASDATextBox.Enabled = True
        LDATextBox.Enabled = True
        CategoryTextBox.Enabled = True
        cmdSaveRWY.Enabled = True
        RWY_CharacteristicsBindingSource.AddNew()
        RWY_CharacteristicsBindingSource.Position = RWY_CharacteristicsBindingSource.Count - 1
        ' Ties the new runway to the current project, since the runway list is filtered by this
        ' ID.
        Project_IDTextBox1.Text = gnumprojectID
        RWY_IDTextBox.Text = Nothing
        ASDATextBox.Text = Nothing
        LDATextBox.Text = Nothing
        CategoryTextBox.Text = Nothing
        RWY_IDTextBox.Focus()
    End Sub

    Private Sub cmdDeleteRWY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteRWY.Click
        Dim DialogResult As DialogResult = MessageBox.Show("Runway " & RWY_IDTextBox.Text & " will be permanently deleted from the project database. Continue?", "Database change", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If DialogResult = DialogResult.Yes AndAlso RWY_CharacteristicsBindingSource.Count > 0 Then
            ' RemoveCurrent only marks the row deleted in the dataset; the Update below sends the
            ' delete to the database.
            RWY_CharacteristicsBindingSource.RemoveCurrent()
            RWY_CharacteristicsBindingSource.EndEdit()
            RWY_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)
            RWY_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)
        End If
    End Sub

    Private Sub cmdRSALayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRSALayout.Click

        'Saves the current value of RWY_ID
        cmdSaveRWY.PerformClick()

        'Opens RSALayout window.
        Dim RSALayout As New RSALayout
        RSALayout.ShowDialog(Me)
        ' RSALayout saves the runways through its own adapter, and Mono's save here writes every
        ' bound box back into the row, so the rows are reloaded with what it saved.
        Me.RWY_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)

    End Sub

    Private Sub AirportData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Mono validates every bound box before closing and refuses an empty number; .NET closes a dialog without that check.
        e.Cancel = False
    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        ' Saves project and runway edits before closing, so leaving by Done keeps them.
        Project_CharacteristicsBindingNavigatorSaveItem.PerformClick()
        Me.Close()
    End Sub

    Private Sub TLSTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLSTextBox.TextChanged
        ' Update sends only rows already marked changed; typed text reaches the row only once the
        ' box is validated.
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub GrowthTextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrowthTextBox.TextChanged
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Apt_Annual_VolumeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apt_Annual_VolumeTextBox.TextChanged
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub CategoryTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryTextBox.TextChanged
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub LDATextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LDATextBox.TextChanged
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub ASDATextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASDATextBox.TextChanged
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub RWY_IDTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RWY_IDTextBox.TextChanged
        Me.Project_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub
End Class
