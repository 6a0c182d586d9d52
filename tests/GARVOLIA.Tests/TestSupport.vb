''' <summary>
''' What every test shares. The program keeps its databases, templates and project folders beside
''' itself (Application.StartupPath), which under the test host is the host's folder: Reset copies
''' the freshly built files there and empties the project folders. Modal windows (message boxes,
''' dialogs) are answered by a timer that runs inside their message loop.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestSupport

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of String)
    Private ReadOnly FormActions As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private WithEvents Pump As Timer

    Public ReadOnly Property AppFolder As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    Public Sub Reset()
        Dim strBuilt As String = Path.GetDirectoryName(GetType(TestSupport).Assembly.Location)
        For Each strFile As String In Directory.GetFiles(strBuilt)
            If strFile.EndsWith(".mdb") OrElse Path.GetFileName(strFile).StartsWith("Template - ") OrElse strFile.EndsWith(".mht") Then
                File.Copy(strFile, Path.Combine(AppFolder, Path.GetFileName(strFile)), True)
            End If
        Next
        If Directory.Exists(Path.Combine(AppFolder, "My RSA Projects")) Then Directory.Delete(Path.Combine(AppFolder, "My RSA Projects"), True)
        ' The TableAdapters' |DataDirectory| is the program's folder, as when the program runs.
        AppDomain.CurrentDomain.SetData("DataDirectory", AppFolder)
        gdbproject = "" : gstrprojectfolder = "" : gnumprojectID = 0 : gstrairportname = ""
        Messages.Clear() : Answers.Clear() : FormActions.Clear()
        LoadMainDatabase()
        If Pump IsNot Nothing Then Pump.Dispose()
        Pump = New Timer With {.Interval = 30}
        Pump.Start()
    End Sub

    ''' <summary>Runs the action once, on the first open form of type T.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        FormActions.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) act(CType(f, T))))
    End Sub

    ''' <summary>Clicks the named button of the next message box; with no answer queued, the first.</summary>
    Public Sub Answer(ByVal strButton As String)
        Answers.Enqueue(strButton)
    End Sub

    Private Sub Pump_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Pump.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frm.GetType().Name = "MessageBoxForm" AndAlso frm.Visible Then
                Messages.Add(frm.Text & ": " & MessageText(frm))
                Dim strAnswer As String = If(Answers.Count > 0, Answers.Dequeue(), "")
                Dim buttons = frm.Controls.OfType(Of Button)().ToList()
                Dim btn = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = strAnswer)
                If btn Is Nothing Then btn = buttons.FirstOrDefault()
                If btn Is Nothing Then frm.Close() Else btn.PerformClick()
                Return
            End If
            Dim pending = FormActions.FirstOrDefault(Function(p) p.Key Is frm.GetType())
            If pending.Key IsNot Nothing AndAlso frm.Visible Then
                FormActions.Remove(pending)
                pending.Value.Invoke(frm)
                Return
            End If
        Next
    End Sub

    ''' <summary>Types the path into the file dialog the code opens next and presses its Open/Save button.</summary>
    Public Sub PickFile(ByVal dlg As FileDialog, ByVal strFile As String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim frm As Form = Field(GetType(CommonDialog), dlg, "form")
                                 If frm Is Nothing OrElse Not frm.Visible Then Return
                                 tmr.Dispose()
                                 CType(Field(GetType(FileDialog), dlg, "fileNameComboBox"), ComboBox).Text = strFile
                                 CType(Field(GetType(FileDialog), dlg, "openSaveButton"), Button).PerformClick()
                             End Sub
        tmr.Start()
    End Sub

    Private Function Field(ByVal t As Type, ByVal obj As Object, ByVal strName As String) As Object
        Return t.GetField(strName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(obj)
    End Function

    ''' <summary>A workbook made from the program's input template with the given rows under its header, saved as strFile.</summary>
    Public Function MakeWorkbook(ByVal strTemplate As String, ByVal strFile As String, ByVal rows As Object()()) As String
        Dim wb = (New Microsoft.Office.Interop.Excel.Application).Workbooks.Open(Path.Combine(AppFolder, strTemplate))
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To rows(r).Length - 1
                wb.Worksheets(1).Cells(r + 2, c + 1).Value = rows(r)(c)
            Next
        Next
        wb.SaveAs(Filename:=strFile, FileFormat:=51)
        Return strFile
    End Function

    Private Function MessageText(ByVal frm As Form) As String
        Dim fld = frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If fld Is Nothing Then Return ""
        Return CStr(fld.GetValue(frm))
    End Function

End Module
