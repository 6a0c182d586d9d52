''' <summary>
''' On load, fills the runway characteristics and project tables into the shared dataset, then
''' filters both binding sources to the rows whose [Project ID] equals gnumprojectID. Saving
''' validates the form, ends the pending edit, and writes project table changes back through its
''' adapter. Done closes the form.
''' </summary>
Public Class CheckStatusAnalysis

    Private Sub ProjectsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.ProjectsBindingSource.EndEdit()
        Me.ProjectsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.Projects)

    End Sub

    Private Sub CheckStatusAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.RWY_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)
        Me.ProjectsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.Projects)
        Me.ProjectsBindingSource.Filter = "[Project ID] = " & Convert.ToString(gnumprojectID)
        Me.RWY_CharacteristicsBindingSource.Filter = "[Project ID] = " & Convert.ToString(gnumprojectID)

    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub


End Class
