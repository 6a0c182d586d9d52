''' <summary>
''' Lets the user pick a saved project from a combo box, shows that project's airport details in
''' labels, and records the choice in shared global variables. Load binds the combo box to the rows
''' of the main database's project query. Each selection change copies columns of the chosen row
''' into the labels. The button builds the project database path from the selected row, retitles the
''' main form and closes this form.
''' </summary>
Public Class ProjectList

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Binding the DefaultView makes each combo item a DataRowView, so the other handlers can read
    ''' columns by name, such as SelectedItem("Airport Name").
    ''' </summary>
    Private Sub ProjectList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DBCmd1 As OleDb.OleDbCommand
        Dim dbConnDBSource As OleDb.OleDbConnection
        Dim strConnString As String

        strConnString = GetConnectionStringMainDatabase()
        dbConnDBSource = New OleDb.OleDbConnection(strConnString)
        DBCmd1 = New OleDb.OleDbCommand("SELECT * FROM qryProjectList", dbConnDBSource)
        'open
        dbConnDBSource.Open()

        Dim adp As New OleDb.OleDbDataAdapter(DBCmd1)
        Dim dataDB As New DataSet
        ' fill dataset
        adp.Fill(dataDB, "qryProjectList")

        ' set data member of combobox to the table created by dataset
        ComboBox1.DataSource = dataDB.Tables("qryProjectList").DefaultView

        ' Assign the columns to show and to hide
        ' we want not to display column ID, but display column NAME
        ComboBox1.ValueMember = "Project ID"
        ComboBox1.DisplayMember = "Combo"
        'close conn
        dbConnDBSource.Close()
        dbConnDBSource = Nothing
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        ' While binding is in progress the event can fire with no item selected; returning early
        ' then avoids indexing Nothing.
        If ComboBox1.SelectedItem Is Nothing Then Exit Sub
        lblAirportName.Text = ComboBox1.SelectedItem("Airport Name")
        lblAirportCode.Text = ComboBox1.SelectedItem("Airport Code")
        lblAirportLocation.Text = ComboBox1.SelectedItem("Airport Location")
        lblDateFile.Text = ComboBox1.SelectedItem("Date File")
        lblFileName.Text = ComboBox1.SelectedItem("File Name")
    End Sub

    Private Sub cmdLoadAirportFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadAirportFile.Click
        Const staticFolder As String = "\My RSA Projects\"

        gstrprojectfolder = ComboBox1.SelectedItem("Project Name")
        ' For project name "A" and file name "b.mdb" this gives StartupPath\My RSA
        ' Projects\A\b.mdb.
        gdbproject = System.Windows.Forms.Application.StartupPath & staticFolder & gstrprojectfolder & "\" & ComboBox1.SelectedItem("File Name")

        gnumprojectID = ComboBox1.SelectedItem("Project ID")
        gstrairportname = ComboBox1.SelectedItem("Airport Name")

        frmMain.Text = "Runway Safety Area Probability Analysis - " & ComboBox1.SelectedItem("Airport Name")

        ' The globals are all set before closing, so they keep the choice after the form is gone.
        Me.Close()

    End Sub
End Class
