''' <summary>
''' Windows Forms form that, on load, fills two tables of a typed dataset from the database through
''' their table adapters. It saves edits only for the location probability table, by committing the
''' bound edit and then writing the table back.
''' </summary>
Public Class ModelParameters

    Private Sub Location_Probability_Model_ParametersBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Validate commits the focused control's value and EndEdit pushes the pending row edit
        ' into the table, so Update sees it; otherwise the row being edited would not be saved.
        Me.Validate()
        Me.Location_Probability_Model_ParametersBindingSource.EndEdit()
        Me.Location_Probability_Model_ParametersTableAdapter.Update(Me.ZENVIREL408_mainDataSet.Location_Probability_Model_Parameters)

    End Sub

    ''' <summary>
    ''' Runs the same validate, end-edit and update sequence as the handler above.
    ''' </summary>
    Private Sub Location_Probability_Model_ParametersBindingNavigatorSaveItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.Location_Probability_Model_ParametersBindingSource.EndEdit()
        Me.Location_Probability_Model_ParametersTableAdapter.Update(Me.ZENVIREL408_mainDataSet.Location_Probability_Model_Parameters)

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both adapters fill their dataset tables before the form is shown.
        Me.Frequency_Model_ParametersTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Frequency_Model_Parameters)
        Me.Location_Probability_Model_ParametersTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Location_Probability_Model_Parameters)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes without saving, so uncommitted edits are not written here.
        Me.Close()
    End Sub

    Private Sub Location_Probability_Model_ParametersDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Location_Probability_Model_ParametersDataGridView.CellContentClick

    End Sub

End Class
