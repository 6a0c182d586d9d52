''' <summary>
''' Form for viewing, adding and editing aircraft records: Load fills the Aircraft table of the
''' dataset, and BindingSource1 ties that table to the text boxes, the check box and DataGridView2,
''' so a change of position shows another row in all of them at once. chkUpdate switches between
''' read-only and edit mode, and adding a row switches edit mode on. Every field's change handler
''' sends the whole dataset's pending changes through AircraftTableAdapter. cmdUpdate writes the
''' bound controls into the row, ends the edit and saves. It then steps the position away and back
''' so the controls show the stored row again. The table must be filled first, since every Update
''' works on the rows that Load put in the dataset.
''' </summary>
Public Class AircraftDatabase

    ''' <summary>
    ''' Filling here gives every row an unchanged state, so a later Update sends only the rows
    ''' added, edited or deleted after loading.
    ''' </summary>
    Private Sub AircraftDatabase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.AircraftTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Aircraft)
    End Sub

    ''' <summary>
    ''' Setting chkUpdate raises its CheckedChanged handler only when the value actually changes, so
    ''' the fields and cmdUpdate are also enabled directly below; the grid's ReadOnly setting is
    ''' changed only in that handler.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        chkUpdate.Checked = True
        ' Mono's AddNew leaves the position on the old row; .NET moves it to the new one (the navigator adds it after this handler).
        BeginInvoke(New MethodInvoker(Sub() BindingSource1.Position = BindingSource1.Count - 1))
        ICAO_CodeTextBox.Enabled = True
        ManufacturerTextBox.Enabled = True
        Type_codeTextBox.Enabled = True
        MTOWTextBox.Enabled = True
        Take_Off_DistTextBox.Enabled = True
        Landing_DistTextBox.Enabled = True
        CommuterCheckBox.Enabled = True
        SeatingTextBox.Enabled = True
        Aircraft_nameTextBox.Enabled = True
        IATA_CodeTextBox.Enabled = True
        WingspanTextBox.Enabled = True
        Dist_Btw_Gears_CenterTextBox.Enabled = True
        LengthTextBox.Enabled = True
        HeightTextBox.Enabled = True
        Landing_GearTextBox.Enabled = True
        V2TextBox.Enabled = True
        Approach_SpeedTextBox.Enabled = True
        cmdUpdate.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns edit mode on or off for every bound field, cmdUpdate and the grid. Column 0 of the
    ''' grid stays read-only in both branches, so that column can never be edited from the grid.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpdate.CheckedChanged
        If (chkUpdate.Checked = True) Then
            ICAO_CodeTextBox.Enabled = True
            ManufacturerTextBox.Enabled = True
            Type_codeTextBox.Enabled = True
            MTOWTextBox.Enabled = True
            Take_Off_DistTextBox.Enabled = True
            Landing_DistTextBox.Enabled = True
            CommuterCheckBox.Enabled = True
            SeatingTextBox.Enabled = True
            Aircraft_nameTextBox.Enabled = True
            IATA_CodeTextBox.Enabled = True
            WingspanTextBox.Enabled = True
            Dist_Btw_Gears_CenterTextBox.Enabled = True
            LengthTextBox.Enabled = True
            HeightTextBox.Enabled = True
            Landing_GearTextBox.Enabled = True
            V2TextBox.Enabled = True
            Approach_SpeedTextBox.Enabled = True
            cmdUpdate.Enabled = True
            ' The grid as a whole becomes editable, but the next line locks column 0 again; the
            ' order matters, because setting the grid's ReadOnly after the column would override
            ' the column's setting.
            DataGridView2.ReadOnly = False
            DataGridView2.Columns(0).ReadOnly = True
        Else
            ' IDTextBox is disabled here, but the checked branch never enables it, so once edit
            ' mode has been turned off this box stays disabled.
            IDTextBox.Enabled = False
            ICAO_CodeTextBox.Enabled = False
            ManufacturerTextBox.Enabled = False
            Type_codeTextBox.Enabled = False
            MTOWTextBox.Enabled = False
            Take_Off_DistTextBox.Enabled = False
            Landing_DistTextBox.Enabled = False
            CommuterCheckBox.Enabled = False
            SeatingTextBox.Enabled = False
            Aircraft_nameTextBox.Enabled = False
            IATA_CodeTextBox.Enabled = False
            WingspanTextBox.Enabled = False
            Dist_Btw_Gears_CenterTextBox.Enabled = False
            LengthTextBox.Enabled = False
            HeightTextBox.Enabled = False
            Landing_GearTextBox.Enabled = False
            V2TextBox.Enabled = False
            Approach_SpeedTextBox.Enabled = False
            cmdUpdate.Enabled = False
            DataGridView2.ReadOnly = True
            DataGridView2.Columns(0).ReadOnly = True
        End If
    End Sub

    Private Sub IDTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IDTextBox.TextChanged

    End Sub

    ''' <summary>
    ''' Each field handler sends every pending insert, update and delete in the dataset, not just
    ''' this field's change. It runs on every text change, including changes made by the binding
    ''' when the position moves. When no row has changed, the adapter has nothing to send.
    ''' </summary>
    Private Sub ICAO_CodeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ICAO_CodeTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub ManufacturerTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManufacturerTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Type_codeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Type_codeTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub MTOWTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MTOWTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Take_Off_DistTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Take_Off_DistTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Landing_DistTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Landing_DistTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    ''' <summary>
    ''' Same save as the text boxes, raised whenever the box's checked state changes, whether the
    ''' user or the binding changes it.
    ''' </summary>
    Private Sub CommuterCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommuterCheckBox.CheckedChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub SeatingTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeatingTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Aircraft_nameTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Aircraft_nameTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub IATA_CodeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IATA_CodeTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub WingspanTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WingspanTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Dist_Btw_Gears_CenterTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dist_Btw_Gears_CenterTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub LengthTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LengthTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub HeightTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeightTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub Landing_GearTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Landing_GearTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    Private Sub V2TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles V2TextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub

    ''' <summary>
    ''' Last of the per-field savers; a new bound field needs a matching handler like these to be
    ''' saved as it changes.
    ''' </summary>
    Private Sub Approach_SpeedTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Approach_SpeedTextBox.TextChanged
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
    End Sub


    ''' <summary>
    ''' Saves pending rows, then moves the current position away and back so the bound row's edits
    ''' are ended and the fields redisplay. The current row's edit is ended before the Update, so
    ''' the latest values reach the database.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' Mono's EndEdit does not write the bound boxes into the row as .NET's does, so they are written first (a box whose text does not parse, e.g. empty, is left out).
        For Each b As Binding In BindingSource1.CurrencyManager.Bindings : Try : b.WriteValue() : Catch : End Try : Next
        ' A lone new row is committed here: with one record the moves below cannot run.
        BindingSource1.EndEdit()
        'verify that latest changes saved to the database
        AircraftTableAdapter.Update(Me.ZENVIREL408_mainDataSet)
        'dirty shortcut to refresh the dataset
        If BindingSource1.Position = 0 Then
            ' At position 0 the only way to move away is forward; for example, from 0 it steps to
            ' 1 and back to 0. With a single record MoveNext cannot move, so nothing changes here,
            ' and the EndEdit above is what commits that row.
            BindingNavigatorMoveNextItem.PerformClick()
            BindingNavigatorMovePreviousItem.PerformClick()
        Else
            ' At any other position it steps back first; for example, from 3 it moves to 2 and
            ' then returns to 3. Each move ends the current row's edit and makes the controls
            ' reread the row.
            BindingNavigatorMovePreviousItem.PerformClick()
            BindingNavigatorMoveNextItem.PerformClick()
        End If
    End Sub

    Private Sub Aircraft_nameTextBox_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Aircraft_nameTextBox.Validated

    End Sub

    ''' <summary>
    ''' Setting Cancel to False here clears any cancellation raised earlier in the closing sequence,
    ''' so the form always closes. Edits not already sent by an Update stay only in the dataset.
    ''' </summary>
    Private Sub AircraftDatabase_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Mono validates every bound box before closing and refuses an empty number; .NET closes a dialog without that check.
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, whose handler lets the close go through even when a bound box
    ''' holds a value that fails validation.
    ''' </summary>
    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub
End Class
