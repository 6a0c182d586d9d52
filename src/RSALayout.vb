' Runs a form for editing the runway safety area (RSA) settings of each runway in the loaded
' project. On load it reads RWY_Characteristics and filters it to the current project. Buttons
' create Excel drawing workbooks from a template, copy existing ones into the project's RSA
' Drawings folder, or open them from it. Only the bare file name is kept in the bound text boxes,
' whose TextChanged handlers push the table to the database. Opening the runway combo box commits
' pending edits, writes the side widths through a separate ADO connection, then refills the table.
Imports Microsoft.Office.Interop

Public Class RSALayout

    ''' <summary>
    ''' Each browse, new and open handler replaces this with a fresh Excel instance, so it only ever
    ''' refers to the most recently started one.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook

    Private Sub RSALayout_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Only the form's references are dropped; no handler calls Quit, so workbooks opened from
        ' this form stay open in Excel.
        xlBook = Nothing
        xlApp = Nothing

    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fill loads every project's rows and the filter then narrows the view; the ID is
        ' concatenated into the filter text, so it must format as a plain number.
        Me.RWY_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)
        Me.RWY_CharacteristicsBindingSource.Filter = "[Project ID] = " & Convert.ToString(gnumprojectID)
        ' Mono leaves a bound combo box unselected after the list is refilled; .NET selects the current row.
        Me.ComboBox1.SelectedIndex = Me.RWY_CharacteristicsBindingSource.Position

        ' The project check runs after the fill, and Exit Sub stops the tooltips being set on a
        ' form that is already closing.
        If gdbproject = "" Then
            MessageBox.Show("Project has not been loaded. Please select a project prior to run the analysis.", "Project is required", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()

            Exit Sub
        End If

        ' These tooltips are hints only; nothing in this form checks that the widths are
        ' non-negative numbers.
        Me.ToolTip1.SetToolTip(Me.Side_RSA_right_widthTextBox, "Number >= 0")
        Me.ToolTip1.SetToolTip(Me.Side_RSA_left_widthTextBox, "Number >= 0")

    End Sub


    Private Sub cmdBrowseOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseOR.Click

        Dim strInDir As String

        ' The browse, new and open handlers all use this same folder, which lets the text boxes
        ' store a bare file name and resolve it here later.
        strInDir = System.Windows.Forms.Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & "RSA Drawings\"
        OpenFileDialog1.InitialDirectory = strInDir
        OpenFileDialog1.FileName = ""
        ' SelectedItem is indexed by column name, so a runway row must be selected before this
        ' button is used.
        OpenFileDialog1.Title = "Select Excel File Containing RSA Drawing for Overrun - " & ComboBox1.SelectedItem("RWY_ID")
        OpenFileDialog1.ShowDialog()

        ' FileName was cleared before the dialog opened, so an empty name here means the user
        ' cancelled.
        If OpenFileDialog1.FileName <> "" Then

            xlApp = CreateObject("Excel.Application")
            xlBook = xlApp.Workbooks.Open(OpenFileDialog1.FileName)
            xlApp.WindowState = Excel.XlWindowState.xlMaximized
            xlApp.Visible = True

            Dim jx, mx As Integer

            ' Extract out file name from the full path. Under Mono the dialog's path may hold / as well as \.
            jx = InStrRev(OpenFileDialog1.FileName.Replace("/", "\"), "\", , vbBinaryCompare)
            ' Right keeps the characters after the last separator. For "C:\a\b.xlsx", jx is 5 and
            ' mx is 11, so the 6 characters "b.xlsx" are kept. With no separator, jx is 0 and the
            ' whole name is kept.
            mx = Len(OpenFileDialog1.FileName)

            ' Setting Text raises TextChanged, which triggers a table adapter update.
            Me.RSA_file_overrunTextBox.Text = Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, mx - jx)

            With xlApp.ActiveWorkbook
                ' The chosen workbook is saved as xlsx into the project's drawing folder under the
                ' same name, so the stored name later resolves in cmdOpenOR.
                .SaveAs(Filename:=System.Windows.Forms.Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & "RSA Drawings\" & Me.RSA_file_overrunTextBox.Text, FileFormat:=Excel.XlFileFormat.xlOpenXMLWorkbook)
            End With

        End If

    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click

        ' Validate commits the control being edited and EndEdit commits the current row to the
        ' DataTable; Update runs last because it only sends rows whose state has already changed.
        Me.Validate()
        ' Mono's EndEdit does not pull the bound boxes' text into the row as .NET's does.
        For Each b As Binding In Me.BindingContext(Me.RWY_CharacteristicsBindingSource).Bindings : b.WriteValue() : Next
        Me.RWY_CharacteristicsBindingSource.EndEdit()
        Me.RWY_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Has no Handles clause here; it runs the same commit-and-update sequence as cmdDone, without
    ''' the explicit WriteValue loop.
    ''' </summary>
    Private Sub RWY_CharacteristicsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.RWY_CharacteristicsBindingSource.EndEdit()
        Me.RWY_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)

    End Sub

    Private Sub RSA_file_overrunTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RSA_file_overrunTextBox.TextChanged

        ' Runs on every keystroke, each time sending any changed rows of the whole dataset to the
        ' database.
        Me.RWY_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)

    End Sub

    Private Sub RSA_file_undershootTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RSA_file_undershootTextBox.TextChanged

        Me.RWY_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet)

    End Sub

    Private Sub Side_RSA_right_widthTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Side_RSA_right_widthTextBox.TextChanged

        ' Updates only the RWY_Characteristics table, unlike the file-name handlers, which pass
        ' the whole dataset.
        Me.RWY_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)

    End Sub

    Private Sub Side_RSA_left_widthTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Side_RSA_left_widthTextBox.TextChanged
        Me.RWY_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)

    End Sub

    ''' <summary>
    ''' Same steps as the overrun browse, but the file name goes to the undershoot text box.
    ''' </summary>
    Private Sub cmdBrowseUS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseUS.Click

        Dim strInDir As String

        strInDir = System.Windows.Forms.Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & "RSA Drawings\"
        OpenFileDialog1.InitialDirectory = strInDir
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Select Excel File Containing RSA Drawing for Undershoot - " & ComboBox1.SelectedItem("RWY_ID")
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then

            xlApp = CreateObject("Excel.Application")
            xlBook = xlApp.Workbooks.Open(OpenFileDialog1.FileName)
            xlApp.WindowState = Excel.XlWindowState.xlMaximized
            xlApp.Visible = True

            Dim jx, mx As Integer

            ' Extract out file name from the full path.
            jx = InStrRev(OpenFileDialog1.FileName.Replace("/", "\"), "\", , vbBinaryCompare)
            mx = Len(OpenFileDialog1.FileName)

            Me.RSA_file_undershootTextBox.Text = Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, mx - jx)

            With xlApp.ActiveWorkbook
                .SaveAs(Filename:=System.Windows.Forms.Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & "RSA Drawings\" & Me.RSA_file_undershootTextBox.Text, FileFormat:=Excel.XlFileFormat.xlOpenXMLWorkbook)
            End With

        End If

    End Sub

    ''' <summary>
    ''' Creates a new overrun drawing by opening the template from the startup folder and saving it
    ''' under the user's chosen path. Only the file name is stored, so cmdOpenOR later looks for it
    ''' in the project's drawing folder, not at the chosen path.
    ''' </summary>
    Private Sub cmdNewOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewOR.Click

        Dim strTemplate As String
        Dim strInDir As String
        Dim j, m As Integer

        strInDir = System.Windows.Forms.Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & "RSA Drawings\"
        SaveFileDialog1.InitialDirectory = strInDir
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "Select Name for New Excel File Containing RSA Drawing for Overrun - " & ComboBox1.SelectedItem("RWY_ID")
        SaveFileDialog1.ShowDialog()

        If SaveFileDialog1.FileName <> "" Then

            strTemplate = System.Windows.Forms.Application.StartupPath & "\" & "Template - RSA Drawing.xlsx"

            xlApp = CreateObject("Excel.Application")
            xlBook = xlApp.Workbooks.Open(strTemplate)
            ' SaveAs runs before Excel is shown, so the user edits the new copy and never the
            ' template.
            xlApp.ActiveWorkbook.SaveAs(Filename:=Me.SaveFileDialog1.FileName)
            xlApp.WindowState = Excel.XlWindowState.xlMaximized
            xlApp.Visible = True

            ' Extract out file name from the full path.
            j = InStrRev(SaveFileDialog1.FileName.Replace("/", "\"), "\", , vbBinaryCompare)
            m = Len(SaveFileDialog1.FileName)

            Me.RSA_file_overrunTextBox.Text = Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, m - j)

        End If

    End Sub

    ''' <summary>
    ''' Undershoot counterpart of cmdNewOR_Click, storing the name in the undershoot text box.
    ''' </summary>
    Private Sub cmdNewUS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewUS.Click

        Dim strTemplate As String
        Dim strInDir As String
        Dim j, m As Integer

        strInDir = System.Windows.Forms.Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & "RSA Drawings\"
        SaveFileDialog1.InitialDirectory = strInDir
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "Select Name for New Excel File Containing RSA Drawing for Undershoot - " & ComboBox1.SelectedItem("RWY_ID")
        SaveFileDialog1.ShowDialog()

        If SaveFileDialog1.FileName <> "" Then

            strTemplate = System.Windows.Forms.Application.StartupPath & "\" & "Template - RSA Drawing.xlsx"

            xlApp = CreateObject("Excel.Application")
            xlBook = xlApp.Workbooks.Open(strTemplate)
            xlApp.ActiveWorkbook.SaveAs(Filename:=Me.SaveFileDialog1.FileName)
            xlApp.WindowState = Excel.XlWindowState.xlMaximized
            xlApp.Visible = True

            ' Extract out file name from the full path.
            j = InStrRev(SaveFileDialog1.FileName.Replace("/", "\"), "\", , vbBinaryCompare)
            m = Len(SaveFileDialog1.FileName)

            Me.RSA_file_undershootTextBox.Text = Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, m - j)

        End If

    End Sub

    ''' <summary>
    ''' An empty file name means no drawing has been assigned, so nothing is opened.
    ''' </summary>
    Private Sub cmdOpenOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenOR.Click

        Dim strfileOR As String

        If Me.RSA_file_overrunTextBox.Text <> "" Then
            strfileOR = System.Windows.Forms.Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & "RSA Drawings\" & Me.RSA_file_overrunTextBox.Text

            xlApp = CreateObject("Excel.Application")
            xlBook = xlApp.Workbooks.Open(strfileOR)
            xlApp.WindowState = Excel.XlWindowState.xlMaximized
            xlApp.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Undershoot counterpart of cmdOpenOR_Click.
    ''' </summary>
    Private Sub cmdOpenUS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenUS.Click

        Dim strfileUS As String

        If Me.RSA_file_undershootTextBox.Text <> "" Then
            strfileUS = System.Windows.Forms.Application.StartupPath & "\My RSA Projects\" & gstrprojectfolder & "\" & "RSA Drawings\" & Me.RSA_file_undershootTextBox.Text

            xlApp = CreateObject("Excel.Application")
            xlBook = xlApp.Workbooks.Open(strfileUS)
            xlApp.WindowState = Excel.XlWindowState.xlMaximized
            xlApp.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Runs each time the list opens, before a new runway is picked. It commits pending edits,
    ''' writes the side widths to the runway's RSA record through ADO, then refills the table so the
    ''' bound rows show those writes.
    ''' </summary>
    Private Sub ComboBox1_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.DropDown

        'overrun
        Dim strRWY_ID As String
        Dim strRSA As String
        Dim recordset As ADODB.Recordset
        Dim connection As ADODB.Connection
        Dim command As ADODB.Command
        Dim QueryString As String

        Me.Validate()
        ' Mono's EndEdit does not pull the bound boxes' text into the row as .NET's does.
        For Each b As Binding In Me.BindingContext(Me.RWY_CharacteristicsBindingSource).Bindings : b.WriteValue() : Next
        Me.RWY_CharacteristicsBindingSource.EndEdit()
        Me.RWY_CharacteristicsTableAdapter.Update(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)

        ' DropDown fires before the selection changes, so this is still the runway whose edits
        ' were just committed.
        strRWY_ID = ComboBox1.SelectedItem("RWY_ID")
        ' The record to update is the one whose RWY_ID equals the value RWYtoRSA returns for this
        ' runway and "OR".
        strRSA = RWYtoRSA(strRWY_ID, "OR")

        connection = New ADODB.Connection
        connection.Provider = "Microsoft.Jet.OLEDB.4.0"

        connection.Open(gdbmainname)

        recordset = CreateObject("ADODB.Recordset")
        ' The project ID is concatenated into the SQL, while the runway ID is passed as the ?
        ' parameter.
        QueryString = "SELECT * FROM [RWY_Characteristics] WHERE [Project ID] = " & CType(gnumprojectID, String) & " AND [RWY_ID] = ?"
        command = New ADODB.Command
        command.ActiveConnection = connection
        command.CommandText = QueryString
        ' If(strRSA, "") sends an empty string in place of Nothing. Math.Max keeps the parameter
        ' size at least 1, so an empty ID still gets a positive size, while "09L" gets size 3.
        command.Parameters.Append(command.CreateParameter("RWY_ID", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(strRSA)), If(strRSA, "")))
        ' The dynamic cursor and optimistic lock make the recordset updatable.
        recordset.Open(command, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Only the first matching row is written; when there is no match, the widths are not saved
        ' through ADO.
        If recordset.EOF = False Then

            ' An empty text box is stored as 0 rather than left unchanged.
            If Me.Side_RSA_right_widthTextBox.Text = "" Then
                recordset.Fields("Side_RSA_left_width").Value = CType(0, Integer)
            Else
                recordset.Fields("Side_RSA_left_width").Value = Me.Side_RSA_right_widthTextBox.Text
            End If

            If Me.Side_RSA_left_widthTextBox.Text = "" Then
                recordset.Fields("Side_RSA_right_width").Value = CType(0, Integer)
            Else
                recordset.Fields("Side_RSA_right_width").Value = Me.Side_RSA_left_widthTextBox.Text
            End If

            ' Update writes the changed fields back to the table.
            recordset.Update()

        End If

        recordset.Close()
        connection.Close()

        ' The refill reloads the rows; the binding source's project filter still applies to them.
        RWY_CharacteristicsTableAdapter.Fill(Me.ZENVIREL408_mainDataSet.RWY_Characteristics)

    End Sub

    ''' <summary>
    ''' The ICAO choice is kept only in the global gbolICAO, not in the bound table, so the table
    ''' adapter updates never save it.
    ''' </summary>
    Private Sub chkICAO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkICAO.CheckedChanged

        If Me.chkICAO.Checked = True Then
            gbolICAO = True
        Else
            gbolICAO = False
        End If
    End Sub

End Class
