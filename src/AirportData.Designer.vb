<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AirportData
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
        Me.components = New System.ComponentModel.Container
        Dim Project_IDLabel As System.Windows.Forms.Label
        Dim Airport_HubLabel As System.Windows.Forms.Label
        Dim Airport_Commuter_OpLabel As System.Windows.Forms.Label
        Dim Airport_ElevationLabel As System.Windows.Forms.Label
        Dim Project_IDLabel1 As System.Windows.Forms.Label
        Dim RWY_IDLabel As System.Windows.Forms.Label
        Dim ASDALabel As System.Windows.Forms.Label
        Dim LDALabel As System.Windows.Forms.Label
        Dim CategoryLabel As System.Windows.Forms.Label
        Dim GrowthLabel As System.Windows.Forms.Label
        Dim TLSLabel As System.Windows.Forms.Label
        Dim AnalystLabel As System.Windows.Forms.Label
        Dim Apt_Annual_VolumeLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AirportData))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Project_CharacteristicsBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.Project_CharacteristicsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ZENVIREL408_mainDataSet = New GARVOLIA.ZENVIREL408_mainDataSet
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.Project_CharacteristicsBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.Project_IDTextBox = New System.Windows.Forms.TextBox
        Me.Airport_HubCheckBox = New System.Windows.Forms.CheckBox
        Me.Airport_Commuter_OpCheckBox = New System.Windows.Forms.CheckBox
        Me.Airport_ElevationTextBox = New System.Windows.Forms.TextBox
        Me.RWY_CharacteristicsDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RWY_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ASDA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LDA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RWY_CharacteristicsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdSaveRWY = New System.Windows.Forms.Button
        Me.RWY_IDTextBox = New System.Windows.Forms.TextBox
        Me.cmdAddRWY = New System.Windows.Forms.Button
        Me.ASDATextBox = New System.Windows.Forms.TextBox
        Me.LDATextBox = New System.Windows.Forms.TextBox
        Me.CategoryTextBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdDeleteRWY = New System.Windows.Forms.Button
        Me.Project_IDTextBox1 = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdRSALayout = New System.Windows.Forms.Button
        Me.cmdDone = New System.Windows.Forms.Button
        Me.GrowthTextBox = New System.Windows.Forms.TextBox
        Me.TLSTextBox = New System.Windows.Forms.TextBox
        Me.AnalystTextBox = New System.Windows.Forms.TextBox
        Me.Apt_Annual_VolumeTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Project_CharacteristicsTableAdapter = New GARVOLIA.ZENVIREL408_mainDataSetTableAdapters.Project_CharacteristicsTableAdapter
        Me.RWY_CharacteristicsTableAdapter = New GARVOLIA.ZENVIREL408_mainDataSetTableAdapters.RWY_CharacteristicsTableAdapter
        Project_IDLabel = New System.Windows.Forms.Label
        Airport_HubLabel = New System.Windows.Forms.Label
        Airport_Commuter_OpLabel = New System.Windows.Forms.Label
        Airport_ElevationLabel = New System.Windows.Forms.Label
        Project_IDLabel1 = New System.Windows.Forms.Label
        RWY_IDLabel = New System.Windows.Forms.Label
        ASDALabel = New System.Windows.Forms.Label
        LDALabel = New System.Windows.Forms.Label
        CategoryLabel = New System.Windows.Forms.Label
        GrowthLabel = New System.Windows.Forms.Label
        TLSLabel = New System.Windows.Forms.Label
        AnalystLabel = New System.Windows.Forms.Label
        Apt_Annual_VolumeLabel = New System.Windows.Forms.Label
        CType(Me.Project_CharacteristicsBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Project_CharacteristicsBindingNavigator.SuspendLayout()
        CType(Me.Project_CharacteristicsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZENVIREL408_mainDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RWY_CharacteristicsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RWY_CharacteristicsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Project_IDLabel
        '
        Project_IDLabel.AutoSize = True
        Project_IDLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Project_IDLabel.Location = New System.Drawing.Point(352, 31)
        Project_IDLabel.Name = "Project_IDLabel"
        Project_IDLabel.Size = New System.Drawing.Size(68, 13)
        Project_IDLabel.TabIndex = 2
        Project_IDLabel.Text = "Project ID:"
        '
        'Airport_HubLabel
        '
        Airport_HubLabel.AutoSize = True
        Airport_HubLabel.Location = New System.Drawing.Point(363, 157)
        Airport_HubLabel.Name = "Airport_HubLabel"
        Airport_HubLabel.Size = New System.Drawing.Size(119, 13)
        Airport_HubLabel.TabIndex = 4
        Airport_HubLabel.Text = "Airport Hub (Yes or No):"
        '
        'Airport_Commuter_OpLabel
        '
        Airport_Commuter_OpLabel.AutoSize = True
        Airport_Commuter_OpLabel.Location = New System.Drawing.Point(363, 131)
        Airport_Commuter_OpLabel.Name = "Airport_Commuter_OpLabel"
        Airport_Commuter_OpLabel.Size = New System.Drawing.Size(204, 13)
        Airport_Commuter_OpLabel.TabIndex = 6
        Airport_Commuter_OpLabel.Text = "Airport Commuter Ops by Type of Aircraft?"
        '
        'Airport_ElevationLabel
        '
        Airport_ElevationLabel.AutoSize = True
        Airport_ElevationLabel.Location = New System.Drawing.Point(23, 105)
        Airport_ElevationLabel.Name = "Airport_ElevationLabel"
        Airport_ElevationLabel.Size = New System.Drawing.Size(69, 13)
        Airport_ElevationLabel.TabIndex = 8
        Airport_ElevationLabel.Text = "Elevation (ft):"
        '
        'Project_IDLabel1
        '
        Project_IDLabel1.AutoSize = True
        Project_IDLabel1.Location = New System.Drawing.Point(102, 503)
        Project_IDLabel1.Name = "Project_IDLabel1"
        Project_IDLabel1.Size = New System.Drawing.Size(57, 13)
        Project_IDLabel1.TabIndex = 14
        Project_IDLabel1.Text = "Project ID:"
        '
        'RWY_IDLabel
        '
        RWY_IDLabel.AutoSize = True
        RWY_IDLabel.Location = New System.Drawing.Point(109, 529)
        RWY_IDLabel.Name = "RWY_IDLabel"
        RWY_IDLabel.Size = New System.Drawing.Size(50, 13)
        RWY_IDLabel.TabIndex = 16
        RWY_IDLabel.Text = "RWY ID:"
        '
        'ASDALabel
        '
        ASDALabel.AutoSize = True
        ASDALabel.Location = New System.Drawing.Point(103, 555)
        ASDALabel.Name = "ASDALabel"
        ASDALabel.Size = New System.Drawing.Size(54, 13)
        ASDALabel.TabIndex = 18
        ASDALabel.Text = "ASDA (ft):"
        '
        'LDALabel
        '
        LDALabel.AutoSize = True
        LDALabel.Location = New System.Drawing.Point(111, 581)
        LDALabel.Name = "LDALabel"
        LDALabel.Size = New System.Drawing.Size(46, 13)
        LDALabel.TabIndex = 20
        LDALabel.Text = "LDA (ft):"
        '
        'CategoryLabel
        '
        CategoryLabel.AutoSize = True
        CategoryLabel.Location = New System.Drawing.Point(107, 607)
        CategoryLabel.Name = "CategoryLabel"
        CategoryLabel.Size = New System.Drawing.Size(52, 13)
        CategoryLabel.TabIndex = 22
        CategoryLabel.Text = "Category:"
        '
        'GrowthLabel
        '
        GrowthLabel.AutoSize = True
        GrowthLabel.Location = New System.Drawing.Point(23, 157)
        GrowthLabel.Name = "GrowthLabel"
        GrowthLabel.Size = New System.Drawing.Size(142, 13)
        GrowthLabel.TabIndex = 29
        GrowthLabel.Text = "Expected Traffic Growth (%):"
        '
        'TLSLabel
        '
        TLSLabel.AutoSize = True
        TLSLabel.Location = New System.Drawing.Point(363, 105)
        TLSLabel.Name = "TLSLabel"
        TLSLabel.Size = New System.Drawing.Size(115, 13)
        TLSLabel.TabIndex = 31
        TLSLabel.Text = "Target Level of Safety:"
        '
        'AnalystLabel
        '
        AnalystLabel.AutoSize = True
        AnalystLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AnalystLabel.Location = New System.Drawing.Point(12, 31)
        AnalystLabel.Name = "AnalystLabel"
        AnalystLabel.Size = New System.Drawing.Size(52, 13)
        AnalystLabel.TabIndex = 34
        AnalystLabel.Text = "Analyst:"
        '
        'Apt_Annual_VolumeLabel
        '
        Apt_Annual_VolumeLabel.AutoSize = True
        Apt_Annual_VolumeLabel.Location = New System.Drawing.Point(23, 131)
        Apt_Annual_VolumeLabel.Name = "Apt_Annual_VolumeLabel"
        Apt_Annual_VolumeLabel.Size = New System.Drawing.Size(81, 13)
        Apt_Annual_VolumeLabel.TabIndex = 36
        Apt_Annual_VolumeLabel.Text = "Annual Volume:"
        '
        'Project_CharacteristicsBindingNavigator
        '
        Me.Project_CharacteristicsBindingNavigator.AddNewItem = Nothing
        Me.Project_CharacteristicsBindingNavigator.BindingSource = Me.Project_CharacteristicsBindingSource
        Me.Project_CharacteristicsBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.Project_CharacteristicsBindingNavigator.DeleteItem = Nothing
        Me.Project_CharacteristicsBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.Project_CharacteristicsBindingNavigatorSaveItem})
        Me.Project_CharacteristicsBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.Project_CharacteristicsBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.Project_CharacteristicsBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.Project_CharacteristicsBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.Project_CharacteristicsBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.Project_CharacteristicsBindingNavigator.Name = "Project_CharacteristicsBindingNavigator"
        Me.Project_CharacteristicsBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.Project_CharacteristicsBindingNavigator.Size = New System.Drawing.Size(711, 25)
        Me.Project_CharacteristicsBindingNavigator.TabIndex = 0
        Me.Project_CharacteristicsBindingNavigator.Text = "BindingNavigator1"
        Me.Project_CharacteristicsBindingNavigator.Visible = False
        '
        'Project_CharacteristicsBindingSource
        '
        Me.Project_CharacteristicsBindingSource.DataMember = "Project_Characteristics"
        Me.Project_CharacteristicsBindingSource.DataSource = Me.ZENVIREL408_mainDataSet
        '
        'ZENVIREL408_mainDataSet
        '
        Me.ZENVIREL408_mainDataSet.DataSetName = "ZENVIREL408_mainDataSet"
        Me.ZENVIREL408_mainDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(36, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        Me.BindingNavigatorAddNewItem.Visible = False
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        Me.BindingNavigatorDeleteItem.Visible = False
        '
        'Project_CharacteristicsBindingNavigatorSaveItem
        '
        Me.Project_CharacteristicsBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Project_CharacteristicsBindingNavigatorSaveItem.Image = CType(resources.GetObject("Project_CharacteristicsBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.Project_CharacteristicsBindingNavigatorSaveItem.Name = "Project_CharacteristicsBindingNavigatorSaveItem"
        Me.Project_CharacteristicsBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.Project_CharacteristicsBindingNavigatorSaveItem.Text = "Save Data"
        '
        'Project_IDTextBox
        '
        Me.Project_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Project_CharacteristicsBindingSource, "Project ID", True))
        Me.Project_IDTextBox.Enabled = False
        Me.Project_IDTextBox.Location = New System.Drawing.Point(426, 28)
        Me.Project_IDTextBox.Name = "Project_IDTextBox"
        Me.Project_IDTextBox.Size = New System.Drawing.Size(54, 20)
        Me.Project_IDTextBox.TabIndex = 3
        '
        'Airport_HubCheckBox
        '
        ' Mono's Binding cannot turn the Yes/No Boolean (or Null) into a CheckState as .NET's does; Checked takes it, Null shown as No.
        Me.Airport_HubCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.Project_CharacteristicsBindingSource, "Airport_Hub", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.Airport_HubCheckBox.Location = New System.Drawing.Point(573, 152)
        Me.Airport_HubCheckBox.Name = "Airport_HubCheckBox"
        Me.Airport_HubCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.Airport_HubCheckBox.TabIndex = 5
        '
        'Airport_Commuter_OpCheckBox
        '
        ' Mono's Binding cannot turn the Yes/No Boolean (or Null) into a CheckState as .NET's does; Checked takes it, Null shown as No.
        Me.Airport_Commuter_OpCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.Project_CharacteristicsBindingSource, "Airport_Commuter_Op", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.Airport_Commuter_OpCheckBox.Location = New System.Drawing.Point(573, 126)
        Me.Airport_Commuter_OpCheckBox.Name = "Airport_Commuter_OpCheckBox"
        Me.Airport_Commuter_OpCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.Airport_Commuter_OpCheckBox.TabIndex = 7
        '
        'Airport_ElevationTextBox
        '
        Me.Airport_ElevationTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Project_CharacteristicsBindingSource, "Airport_Elevation", True))
        Me.Airport_ElevationTextBox.Location = New System.Drawing.Point(171, 102)
        Me.Airport_ElevationTextBox.Name = "Airport_ElevationTextBox"
        Me.Airport_ElevationTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Airport_ElevationTextBox.TabIndex = 2
        '
        'RWY_CharacteristicsDataGridView
        '
        Me.RWY_CharacteristicsDataGridView.AllowUserToAddRows = False
        Me.RWY_CharacteristicsDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RWY_CharacteristicsDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.RWY_CharacteristicsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.RWY_ID, Me.ASDA, Me.LDA, Me.Category})
        Me.RWY_CharacteristicsDataGridView.DataSource = Me.RWY_CharacteristicsBindingSource
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RWY_CharacteristicsDataGridView.DefaultCellStyle = DataGridViewCellStyle4
        Me.RWY_CharacteristicsDataGridView.Location = New System.Drawing.Point(90, 230)
        Me.RWY_CharacteristicsDataGridView.Name = "RWY_CharacteristicsDataGridView"
        Me.RWY_CharacteristicsDataGridView.Size = New System.Drawing.Size(479, 220)
        Me.RWY_CharacteristicsDataGridView.TabIndex = 8
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Project ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Project ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'RWY_ID
        '
        Me.RWY_ID.DataPropertyName = "RWY_ID"
        Me.RWY_ID.HeaderText = "RWY_ID"
        Me.RWY_ID.Name = "RWY_ID"
        '
        'ASDA
        '
        Me.ASDA.DataPropertyName = "ASDA"
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ASDA.DefaultCellStyle = DataGridViewCellStyle2
        Me.ASDA.HeaderText = "ASDA"
        Me.ASDA.Name = "ASDA"
        '
        'LDA
        '
        Me.LDA.DataPropertyName = "LDA"
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.LDA.DefaultCellStyle = DataGridViewCellStyle3
        Me.LDA.HeaderText = "LDA"
        Me.LDA.Name = "LDA"
        '
        'Category
        '
        Me.Category.DataPropertyName = "Category"
        Me.Category.HeaderText = "Approach Category"
        Me.Category.Name = "Category"
        Me.Category.Width = 110
        '
        'RWY_CharacteristicsBindingSource
        '
        Me.RWY_CharacteristicsBindingSource.DataMember = "RWY_Characteristics"
        Me.RWY_CharacteristicsBindingSource.DataSource = Me.ZENVIREL408_mainDataSet
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "RWY_ID"
        Me.DataGridViewTextBoxColumn2.HeaderText = "RWY_ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "ASDA"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ASDA"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "LDA"
        Me.DataGridViewTextBoxColumn4.HeaderText = "LDA"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Category"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "RSA_file_overrun"
        Me.DataGridViewTextBoxColumn6.HeaderText = "RSA_file_overrun"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'cmdSaveRWY
        '
        Me.cmdSaveRWY.Enabled = False
        Me.cmdSaveRWY.Location = New System.Drawing.Point(292, 464)
        Me.cmdSaveRWY.Name = "cmdSaveRWY"
        Me.cmdSaveRWY.Size = New System.Drawing.Size(75, 23)
        Me.cmdSaveRWY.TabIndex = 14
        Me.cmdSaveRWY.Text = "Save RWY"
        Me.cmdSaveRWY.UseVisualStyleBackColor = True
        '
        'RWY_IDTextBox
        '
        Me.RWY_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RWY_CharacteristicsBindingSource, "RWY_ID", True))
        Me.RWY_IDTextBox.Enabled = False
        Me.RWY_IDTextBox.Location = New System.Drawing.Point(165, 526)
        Me.RWY_IDTextBox.Name = "RWY_IDTextBox"
        Me.RWY_IDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.RWY_IDTextBox.TabIndex = 10
        '
        'cmdAddRWY
        '
        Me.cmdAddRWY.Location = New System.Drawing.Point(165, 464)
        Me.cmdAddRWY.Name = "cmdAddRWY"
        Me.cmdAddRWY.Size = New System.Drawing.Size(75, 23)
        Me.cmdAddRWY.TabIndex = 9
        Me.cmdAddRWY.Text = "Add RWY"
        Me.cmdAddRWY.UseVisualStyleBackColor = True
        '
        'ASDATextBox
        '
        Me.ASDATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RWY_CharacteristicsBindingSource, "ASDA", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N0"))
        Me.ASDATextBox.Enabled = False
        Me.ASDATextBox.Location = New System.Drawing.Point(165, 552)
        Me.ASDATextBox.Name = "ASDATextBox"
        Me.ASDATextBox.Size = New System.Drawing.Size(100, 20)
        Me.ASDATextBox.TabIndex = 11
        '
        'LDATextBox
        '
        Me.LDATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RWY_CharacteristicsBindingSource, "LDA", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N0"))
        Me.LDATextBox.Enabled = False
        Me.LDATextBox.Location = New System.Drawing.Point(165, 578)
        Me.LDATextBox.Name = "LDATextBox"
        Me.LDATextBox.Size = New System.Drawing.Size(100, 20)
        Me.LDATextBox.TabIndex = 12
        '
        'CategoryTextBox
        '
        Me.CategoryTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RWY_CharacteristicsBindingSource, "Category", True))
        Me.CategoryTextBox.Enabled = False
        Me.CategoryTextBox.Location = New System.Drawing.Point(165, 604)
        Me.CategoryTextBox.Name = "CategoryTextBox"
        Me.CategoryTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CategoryTextBox.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 199)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Runway Configuration"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Airport Characteristics"
        '
        'cmdDeleteRWY
        '
        Me.cmdDeleteRWY.Location = New System.Drawing.Point(422, 464)
        Me.cmdDeleteRWY.Name = "cmdDeleteRWY"
        Me.cmdDeleteRWY.Size = New System.Drawing.Size(75, 23)
        Me.cmdDeleteRWY.TabIndex = 15
        Me.cmdDeleteRWY.Text = "Delete RWY"
        Me.cmdDeleteRWY.UseVisualStyleBackColor = True
        '
        'Project_IDTextBox1
        '
        Me.Project_IDTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RWY_CharacteristicsBindingSource, "Project ID", True))
        Me.Project_IDTextBox1.Enabled = False
        Me.Project_IDTextBox1.Location = New System.Drawing.Point(165, 500)
        Me.Project_IDTextBox1.Name = "Project_IDTextBox1"
        Me.Project_IDTextBox1.Size = New System.Drawing.Size(54, 20)
        Me.Project_IDTextBox1.TabIndex = 25
        '
        'cmdRSALayout
        '
        Me.cmdRSALayout.Location = New System.Drawing.Point(366, 526)
        Me.cmdRSALayout.Name = "cmdRSALayout"
        Me.cmdRSALayout.Size = New System.Drawing.Size(131, 37)
        Me.cmdRSALayout.TabIndex = 16
        Me.cmdRSALayout.Text = "Edit RSA Geometric Layout"
        Me.cmdRSALayout.UseVisualStyleBackColor = True
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(292, 641)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(75, 35)
        Me.cmdDone.TabIndex = 17
        Me.cmdDone.Text = "Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'GrowthTextBox
        '
        Me.GrowthTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Project_CharacteristicsBindingSource, "Growth", True))
        Me.GrowthTextBox.Location = New System.Drawing.Point(171, 154)
        Me.GrowthTextBox.Name = "GrowthTextBox"
        Me.GrowthTextBox.Size = New System.Drawing.Size(100, 20)
        Me.GrowthTextBox.TabIndex = 4
        '
        'TLSTextBox
        '
        Me.TLSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Project_CharacteristicsBindingSource, "TLS", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "E1"))
        Me.TLSTextBox.Location = New System.Drawing.Point(486, 102)
        Me.TLSTextBox.Name = "TLSTextBox"
        Me.TLSTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TLSTextBox.TabIndex = 6
        '
        'AnalystTextBox
        '
        Me.AnalystTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Project_CharacteristicsBindingSource, "Analyst", True))
        Me.AnalystTextBox.Location = New System.Drawing.Point(70, 28)
        Me.AnalystTextBox.Name = "AnalystTextBox"
        Me.AnalystTextBox.Size = New System.Drawing.Size(201, 20)
        Me.AnalystTextBox.TabIndex = 1
        '
        'Apt_Annual_VolumeTextBox
        '
        Me.Apt_Annual_VolumeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Project_CharacteristicsBindingSource, "Apt_Annual_Volume", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N0"))
        Me.Apt_Annual_VolumeTextBox.Location = New System.Drawing.Point(171, 128)
        Me.Apt_Annual_VolumeTextBox.Name = "Apt_Annual_VolumeTextBox"
        Me.Apt_Annual_VolumeTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Apt_Annual_VolumeTextBox.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(352, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Risk Criteria"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(592, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "(E.g. 1.0E-6)"
        '
        'Project_CharacteristicsTableAdapter
        '
        Me.Project_CharacteristicsTableAdapter.ClearBeforeFill = True
        '
        'RWY_CharacteristicsTableAdapter
        '
        Me.RWY_CharacteristicsTableAdapter.ClearBeforeFill = True
        '
        'AirportData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(669, 690)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Apt_Annual_VolumeLabel)
        Me.Controls.Add(Me.Apt_Annual_VolumeTextBox)
        Me.Controls.Add(AnalystLabel)
        Me.Controls.Add(Me.AnalystTextBox)
        Me.Controls.Add(TLSLabel)
        Me.Controls.Add(Me.TLSTextBox)
        Me.Controls.Add(GrowthLabel)
        Me.Controls.Add(Me.GrowthTextBox)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.cmdRSALayout)
        Me.Controls.Add(Me.cmdDeleteRWY)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(CategoryLabel)
        Me.Controls.Add(Me.CategoryTextBox)
        Me.Controls.Add(LDALabel)
        Me.Controls.Add(Me.LDATextBox)
        Me.Controls.Add(ASDALabel)
        Me.Controls.Add(Me.ASDATextBox)
        Me.Controls.Add(Me.cmdAddRWY)
        Me.Controls.Add(RWY_IDLabel)
        Me.Controls.Add(Me.RWY_IDTextBox)
        Me.Controls.Add(Project_IDLabel1)
        Me.Controls.Add(Me.Project_IDTextBox1)
        Me.Controls.Add(Me.cmdSaveRWY)
        Me.Controls.Add(Me.RWY_CharacteristicsDataGridView)
        Me.Controls.Add(Airport_ElevationLabel)
        Me.Controls.Add(Me.Airport_ElevationTextBox)
        Me.Controls.Add(Airport_Commuter_OpLabel)
        Me.Controls.Add(Me.Airport_Commuter_OpCheckBox)
        Me.Controls.Add(Airport_HubLabel)
        Me.Controls.Add(Me.Airport_HubCheckBox)
        Me.Controls.Add(Project_IDLabel)
        Me.Controls.Add(Me.Project_IDTextBox)
        Me.Controls.Add(Me.Project_CharacteristicsBindingNavigator)
        Me.Name = "AirportData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Airport Characteristics Input"
        CType(Me.Project_CharacteristicsBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Project_CharacteristicsBindingNavigator.ResumeLayout(False)
        Me.Project_CharacteristicsBindingNavigator.PerformLayout()
        CType(Me.Project_CharacteristicsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZENVIREL408_mainDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RWY_CharacteristicsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RWY_CharacteristicsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RWY_CharacteristicsBindingSource.Sort = "RWY_ID"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ZENVIREL408_mainDataSet As ZENVIREL408_mainDataSet
    Friend WithEvents Project_CharacteristicsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Project_CharacteristicsTableAdapter As ZENVIREL408_mainDataSetTableAdapters.Project_CharacteristicsTableAdapter
    Friend WithEvents Project_CharacteristicsBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Project_CharacteristicsBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents Project_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Airport_HubCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Airport_Commuter_OpCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Airport_ElevationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RWY_CharacteristicsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RWY_CharacteristicsTableAdapter As GARVOLIA.ZENVIREL408_mainDataSetTableAdapters.RWY_CharacteristicsTableAdapter
    Friend WithEvents RWY_CharacteristicsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSaveRWY As System.Windows.Forms.Button
    Friend WithEvents RWY_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cmdAddRWY As System.Windows.Forms.Button
    Friend WithEvents ASDATextBox As System.Windows.Forms.TextBox
    Friend WithEvents LDATextBox As System.Windows.Forms.TextBox
    Friend WithEvents CategoryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdDeleteRWY As System.Windows.Forms.Button
    Friend WithEvents Project_IDTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdRSALayout As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents GrowthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TLSTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AnalystTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Apt_Annual_VolumeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RWY_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ASDA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LDA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Category As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
