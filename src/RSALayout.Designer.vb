<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSALayout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RWY_CharacteristicsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ZENVIREL408_mainDataSet = New GARVOLIA.ZENVIREL408_mainDataSet()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdNewOR = New System.Windows.Forms.Button()
        Me.cmdNewUS = New System.Windows.Forms.Button()
        Me.cmdBrowseOR = New System.Windows.Forms.Button()
        Me.cmdBrowseUS = New System.Windows.Forms.Button()
        Me.cmdDone = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.RWY_CharacteristicsTableAdapter = New GARVOLIA.ZENVIREL408_mainDataSetTableAdapters.RWY_CharacteristicsTableAdapter()
        Me.RSA_file_overrunTextBox = New System.Windows.Forms.TextBox()
        Me.RSA_file_undershootTextBox = New System.Windows.Forms.TextBox()
        Me.Side_RSA_right_widthTextBox = New System.Windows.Forms.TextBox()
        Me.Side_RSA_left_widthTextBox = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.cmdOpenOR = New System.Windows.Forms.Button()
        Me.cmdOpenUS = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkICAO = New System.Windows.Forms.CheckBox()
        CType(Me.RWY_CharacteristicsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZENVIREL408_mainDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(69, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Select RWY:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DataSource = Me.RWY_CharacteristicsBindingSource
        Me.ComboBox1.DisplayMember = "RWY_ID"
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(149, 48)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox1.TabIndex = 3
        '
        'RWY_CharacteristicsBindingSource
        '
        Me.RWY_CharacteristicsBindingSource.DataMember = "RWY_Characteristics"
        Me.RWY_CharacteristicsBindingSource.DataSource = Me.ZENVIREL408_mainDataSet
        '
        'ZENVIREL408_mainDataSet
        '
        Me.ZENVIREL408_mainDataSet.DataSetName = "ZENVIREL408_mainDataSet"
        Me.ZENVIREL408_mainDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(33, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(331, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Area Adjacent to Arrival End (Overruns and Undershoots)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(50, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Overrun:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(33, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Undershoot:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(30, 259)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(177, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Side OFA Distance (Veer-offs)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(30, 291)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Right Side (ft):"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(37, 317)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Left Side (ft):"
        '
        'cmdNewOR
        '
        Me.cmdNewOR.Location = New System.Drawing.Point(135, 128)
        Me.cmdNewOR.Name = "cmdNewOR"
        Me.cmdNewOR.Size = New System.Drawing.Size(72, 42)
        Me.cmdNewOR.TabIndex = 4
        Me.cmdNewOR.Text = "New RSA"
        Me.cmdNewOR.UseVisualStyleBackColor = True
        '
        'cmdNewUS
        '
        Me.cmdNewUS.Location = New System.Drawing.Point(135, 183)
        Me.cmdNewUS.Name = "cmdNewUS"
        Me.cmdNewUS.Size = New System.Drawing.Size(72, 42)
        Me.cmdNewUS.TabIndex = 7
        Me.cmdNewUS.Text = "New RSA"
        Me.cmdNewUS.UseVisualStyleBackColor = True
        '
        'cmdBrowseOR
        '
        Me.cmdBrowseOR.Location = New System.Drawing.Point(213, 128)
        Me.cmdBrowseOR.Name = "cmdBrowseOR"
        Me.cmdBrowseOR.Size = New System.Drawing.Size(72, 42)
        Me.cmdBrowseOR.TabIndex = 5
        Me.cmdBrowseOR.Text = "Browse Existing"
        Me.cmdBrowseOR.UseVisualStyleBackColor = True
        '
        'cmdBrowseUS
        '
        Me.cmdBrowseUS.Location = New System.Drawing.Point(213, 183)
        Me.cmdBrowseUS.Name = "cmdBrowseUS"
        Me.cmdBrowseUS.Size = New System.Drawing.Size(72, 42)
        Me.cmdBrowseUS.TabIndex = 8
        Me.cmdBrowseUS.Text = "Browse Existing"
        Me.cmdBrowseUS.UseVisualStyleBackColor = True
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(268, 368)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(72, 32)
        Me.cmdDone.TabIndex = 12
        Me.cmdDone.Text = "Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        '
        'RWY_CharacteristicsTableAdapter
        '
        Me.RWY_CharacteristicsTableAdapter.ClearBeforeFill = True
        '
        'RSA_file_overrunTextBox
        '
        Me.RSA_file_overrunTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RWY_CharacteristicsBindingSource, "RSA_file_overrun", True))
        Me.RSA_file_overrunTextBox.Location = New System.Drawing.Point(392, 140)
        Me.RSA_file_overrunTextBox.Name = "RSA_file_overrunTextBox"
        Me.RSA_file_overrunTextBox.Size = New System.Drawing.Size(169, 20)
        Me.RSA_file_overrunTextBox.TabIndex = 18
        Me.RSA_file_overrunTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RSA_file_undershootTextBox
        '
        Me.RSA_file_undershootTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RWY_CharacteristicsBindingSource, "RSA_file_undershoot", True))
        Me.RSA_file_undershootTextBox.Location = New System.Drawing.Point(392, 194)
        Me.RSA_file_undershootTextBox.Name = "RSA_file_undershootTextBox"
        Me.RSA_file_undershootTextBox.Size = New System.Drawing.Size(169, 20)
        Me.RSA_file_undershootTextBox.TabIndex = 19
        Me.RSA_file_undershootTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Side_RSA_right_widthTextBox
        '
        Me.Side_RSA_right_widthTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RWY_CharacteristicsBindingSource, "Side_RSA_right_width", True))
        Me.Side_RSA_right_widthTextBox.Location = New System.Drawing.Point(112, 288)
        Me.Side_RSA_right_widthTextBox.Name = "Side_RSA_right_widthTextBox"
        Me.Side_RSA_right_widthTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Side_RSA_right_widthTextBox.TabIndex = 10
        '
        'Side_RSA_left_widthTextBox
        '
        Me.Side_RSA_left_widthTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RWY_CharacteristicsBindingSource, "Side_RSA_left_width", True))
        Me.Side_RSA_left_widthTextBox.Location = New System.Drawing.Point(112, 314)
        Me.Side_RSA_left_widthTextBox.Name = "Side_RSA_left_widthTextBox"
        Me.Side_RSA_left_widthTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Side_RSA_left_widthTextBox.TabIndex = 11
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        '
        'cmdOpenOR
        '
        Me.cmdOpenOR.Location = New System.Drawing.Point(291, 128)
        Me.cmdOpenOR.Name = "cmdOpenOR"
        Me.cmdOpenOR.Size = New System.Drawing.Size(72, 42)
        Me.cmdOpenOR.TabIndex = 6
        Me.cmdOpenOR.Text = "Open Layout"
        Me.cmdOpenOR.UseVisualStyleBackColor = True
        '
        'cmdOpenUS
        '
        Me.cmdOpenUS.Location = New System.Drawing.Point(291, 183)
        Me.cmdOpenUS.Name = "cmdOpenUS"
        Me.cmdOpenUS.Size = New System.Drawing.Size(72, 42)
        Me.cmdOpenUS.TabIndex = 9
        Me.cmdOpenUS.Text = "Open Layout"
        Me.cmdOpenUS.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(449, 114)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "File Name"
        '
        'chkICAO
        '
        Me.chkICAO.AutoSize = True
        Me.chkICAO.Location = New System.Drawing.Point(392, 291)
        Me.chkICAO.Name = "chkICAO"
        Me.chkICAO.Size = New System.Drawing.Size(150, 17)
        Me.chkICAO.TabIndex = 21
        Me.chkICAO.Text = "Analysis for Prepared Area"
        Me.chkICAO.UseVisualStyleBackColor = True
        Me.chkICAO.Visible = False
        '
        'RSALayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 418)
        Me.Controls.Add(Me.chkICAO)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdOpenUS)
        Me.Controls.Add(Me.cmdOpenOR)
        Me.Controls.Add(Me.Side_RSA_left_widthTextBox)
        Me.Controls.Add(Me.Side_RSA_right_widthTextBox)
        Me.Controls.Add(Me.RSA_file_undershootTextBox)
        Me.Controls.Add(Me.RSA_file_overrunTextBox)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.cmdBrowseUS)
        Me.Controls.Add(Me.cmdBrowseOR)
        Me.Controls.Add(Me.cmdNewUS)
        Me.Controls.Add(Me.cmdNewOR)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Name = "RSALayout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RSA Geometric Layout"
        CType(Me.RWY_CharacteristicsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZENVIREL408_mainDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdNewOR As System.Windows.Forms.Button
    Friend WithEvents cmdNewUS As System.Windows.Forms.Button
    Friend WithEvents cmdBrowseOR As System.Windows.Forms.Button
    Friend WithEvents cmdBrowseUS As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ZENVIREL408_mainDataSet As GARVOLIA.ZENVIREL408_mainDataSet
    Friend WithEvents RWY_CharacteristicsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RWY_CharacteristicsTableAdapter As GARVOLIA.ZENVIREL408_mainDataSetTableAdapters.RWY_CharacteristicsTableAdapter
    Friend WithEvents RSA_file_overrunTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RSA_file_undershootTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Side_RSA_right_widthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Side_RSA_left_widthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdOpenOR As System.Windows.Forms.Button
    Friend WithEvents cmdOpenUS As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkICAO As System.Windows.Forms.CheckBox

End Class
