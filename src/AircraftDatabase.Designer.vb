<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AircraftDatabase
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
        Dim IDLabel As System.Windows.Forms.Label
        Dim Aircraft_nameLabel As System.Windows.Forms.Label
        Dim ICAO_CodeLabel As System.Windows.Forms.Label
        Dim ManufacturerLabel As System.Windows.Forms.Label
        Dim Type_codeLabel As System.Windows.Forms.Label
        Dim MTOWLabel As System.Windows.Forms.Label
        Dim Take_Off_DistLabel As System.Windows.Forms.Label
        Dim Landing_DistLabel As System.Windows.Forms.Label
        Dim IATA_CodeLabel As System.Windows.Forms.Label
        Dim CommuterLabel As System.Windows.Forms.Label
        Dim WingspanLabel As System.Windows.Forms.Label
        Dim Dist_Btw_Gears_CenterLabel As System.Windows.Forms.Label
        Dim SeatingLabel As System.Windows.Forms.Label
        Dim LengthLabel As System.Windows.Forms.Label
        Dim HeightLabel As System.Windows.Forms.Label
        Dim Landing_GearLabel As System.Windows.Forms.Label
        Dim V2Label As System.Windows.Forms.Label
        Dim Approach_SpeedLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AircraftDatabase))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ZENVIREL408_mainDataSet = New GARVOLIA.ZENVIREL408_mainDataSet
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.IDTextBox = New System.Windows.Forms.TextBox
        Me.Aircraft_nameTextBox = New System.Windows.Forms.TextBox
        Me.ICAO_CodeTextBox = New System.Windows.Forms.TextBox
        Me.ManufacturerTextBox = New System.Windows.Forms.TextBox
        Me.Type_codeTextBox = New System.Windows.Forms.TextBox
        Me.MTOWTextBox = New System.Windows.Forms.TextBox
        Me.Take_Off_DistTextBox = New System.Windows.Forms.TextBox
        Me.Landing_DistTextBox = New System.Windows.Forms.TextBox
        Me.IATA_CodeTextBox = New System.Windows.Forms.TextBox
        Me.CommuterCheckBox = New System.Windows.Forms.CheckBox
        Me.WingspanTextBox = New System.Windows.Forms.TextBox
        Me.Dist_Btw_Gears_CenterTextBox = New System.Windows.Forms.TextBox
        Me.SeatingTextBox = New System.Windows.Forms.TextBox
        Me.LengthTextBox = New System.Windows.Forms.TextBox
        Me.HeightTextBox = New System.Windows.Forms.TextBox
        Me.Landing_GearTextBox = New System.Windows.Forms.TextBox
        Me.V2TextBox = New System.Windows.Forms.TextBox
        Me.Approach_SpeedTextBox = New System.Windows.Forms.TextBox
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.chkUpdate = New System.Windows.Forms.CheckBox
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.IDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AircraftnameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ICAOCodeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ManufacturerDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TypecodeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MTOWDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TakeOffDistDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LandingDistDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IATACodeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CommuterDataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.WingspanDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DistBtwGearsCenterDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SeatingDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LengthDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HeightDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LandingGearDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.V2DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ApproachSpeedDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AircraftTableAdapter = New GARVOLIA.ZENVIREL408_mainDataSetTableAdapters.AircraftTableAdapter
        Me.cmdDone = New System.Windows.Forms.Button
        IDLabel = New System.Windows.Forms.Label
        Aircraft_nameLabel = New System.Windows.Forms.Label
        ICAO_CodeLabel = New System.Windows.Forms.Label
        ManufacturerLabel = New System.Windows.Forms.Label
        Type_codeLabel = New System.Windows.Forms.Label
        Take_Off_DistLabel = New System.Windows.Forms.Label
        MTOWLabel = New System.Windows.Forms.Label
        Landing_DistLabel = New System.Windows.Forms.Label
        IATA_CodeLabel = New System.Windows.Forms.Label
        CommuterLabel = New System.Windows.Forms.Label
        WingspanLabel = New System.Windows.Forms.Label
        Dist_Btw_Gears_CenterLabel = New System.Windows.Forms.Label
        SeatingLabel = New System.Windows.Forms.Label
        LengthLabel = New System.Windows.Forms.Label
        HeightLabel = New System.Windows.Forms.Label
        Landing_GearLabel = New System.Windows.Forms.Label
        V2Label = New System.Windows.Forms.Label
        Approach_SpeedLabel = New System.Windows.Forms.Label
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZENVIREL408_mainDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IDLabel
        '
        IDLabel.AutoSize = True
        IDLabel.Location = New System.Drawing.Point(30, 258)
        IDLabel.Name = "IDLabel"
        IDLabel.Size = New System.Drawing.Size(21, 13)
        IDLabel.TabIndex = 1
        IDLabel.Text = "ID:"
        '
        'Aircraft_nameLabel
        '
        Aircraft_nameLabel.AutoSize = True
        Aircraft_nameLabel.Location = New System.Drawing.Point(29, 284)
        Aircraft_nameLabel.Name = "Aircraft_nameLabel"
        Aircraft_nameLabel.Size = New System.Drawing.Size(72, 13)
        Aircraft_nameLabel.TabIndex = 3
        Aircraft_nameLabel.Text = "Aircraft name:"
        '
        'ICAO_CodeLabel
        '
        ICAO_CodeLabel.AutoSize = True
        ICAO_CodeLabel.Location = New System.Drawing.Point(29, 322)
        ICAO_CodeLabel.Name = "ICAO_CodeLabel"
        ICAO_CodeLabel.Size = New System.Drawing.Size(58, 13)
        ICAO_CodeLabel.TabIndex = 5
        ICAO_CodeLabel.Text = "FAA Code:"
        '
        'ManufacturerLabel
        '
        ManufacturerLabel.AutoSize = True
        ManufacturerLabel.Location = New System.Drawing.Point(30, 374)
        ManufacturerLabel.Name = "ManufacturerLabel"
        ManufacturerLabel.Size = New System.Drawing.Size(73, 13)
        ManufacturerLabel.TabIndex = 7
        ManufacturerLabel.Text = "Manufacturer:"
        '
        'Type_codeLabel
        '
        Type_codeLabel.AutoSize = True
        Type_codeLabel.Location = New System.Drawing.Point(30, 400)
        Type_codeLabel.Name = "Type_codeLabel"
        Type_codeLabel.Size = New System.Drawing.Size(61, 13)
        Type_codeLabel.TabIndex = 9
        Type_codeLabel.Text = "Type code:"
        '
        'Take_Off_DistLabel
        '
        Take_Off_DistLabel.AutoSize = True
        Take_Off_DistLabel.Location = New System.Drawing.Point(29, 452)
        Take_Off_DistLabel.Name = "Take_Off_DistLabel"
        Take_Off_DistLabel.Size = New System.Drawing.Size(88, 13)
        Take_Off_DistLabel.TabIndex = 13
        Take_Off_DistLabel.Text = "Take Off Dist (ft):"
        '
        'MTOWLabel
        '
        MTOWLabel.AutoSize = True
        MTOWLabel.Location = New System.Drawing.Point(29, 426)
        MTOWLabel.Name = "MTOWLabel"
        MTOWLabel.Size = New System.Drawing.Size(62, 13)
        MTOWLabel.TabIndex = 11
        MTOWLabel.Text = "MTOW (lb):"
        '
        'Landing_DistLabel
        '
        Landing_DistLabel.AutoSize = True
        Landing_DistLabel.Location = New System.Drawing.Point(30, 478)
        Landing_DistLabel.Name = "Landing_DistLabel"
        Landing_DistLabel.Size = New System.Drawing.Size(84, 13)
        Landing_DistLabel.TabIndex = 15
        Landing_DistLabel.Text = "Landing Dist (ft):"
        '
        'IATA_CodeLabel
        '
        IATA_CodeLabel.AutoSize = True
        IATA_CodeLabel.Location = New System.Drawing.Point(30, 348)
        IATA_CodeLabel.Name = "IATA_CodeLabel"
        IATA_CodeLabel.Size = New System.Drawing.Size(62, 13)
        IATA_CodeLabel.TabIndex = 17
        IATA_CodeLabel.Text = "IATA Code:"
        '
        'CommuterLabel
        '
        CommuterLabel.AutoSize = True
        CommuterLabel.Location = New System.Drawing.Point(29, 506)
        CommuterLabel.Name = "CommuterLabel"
        CommuterLabel.Size = New System.Drawing.Size(57, 13)
        CommuterLabel.TabIndex = 19
        CommuterLabel.Text = "Commuter:"
        '
        'WingspanLabel
        '
        WingspanLabel.AutoSize = True
        WingspanLabel.Location = New System.Drawing.Point(262, 322)
        WingspanLabel.Name = "WingspanLabel"
        WingspanLabel.Size = New System.Drawing.Size(73, 13)
        WingspanLabel.TabIndex = 21
        WingspanLabel.Text = "Wingspan (ft):"
        '
        'Dist_Btw_Gears_CenterLabel
        '
        Dist_Btw_Gears_CenterLabel.AutoSize = True
        Dist_Btw_Gears_CenterLabel.Location = New System.Drawing.Point(262, 348)
        Dist_Btw_Gears_CenterLabel.Name = "Dist_Btw_Gears_CenterLabel"
        Dist_Btw_Gears_CenterLabel.Size = New System.Drawing.Size(129, 13)
        Dist_Btw_Gears_CenterLabel.TabIndex = 23
        Dist_Btw_Gears_CenterLabel.Text = "Dist Btw Gears Center (ft):"
        '
        'SeatingLabel
        '
        SeatingLabel.AutoSize = True
        SeatingLabel.Location = New System.Drawing.Point(262, 504)
        SeatingLabel.Name = "SeatingLabel"
        SeatingLabel.Size = New System.Drawing.Size(46, 13)
        SeatingLabel.TabIndex = 25
        SeatingLabel.Text = "Seating:"
        '
        'LengthLabel
        '
        LengthLabel.AutoSize = True
        LengthLabel.Location = New System.Drawing.Point(262, 374)
        LengthLabel.Name = "LengthLabel"
        LengthLabel.Size = New System.Drawing.Size(58, 13)
        LengthLabel.TabIndex = 27
        LengthLabel.Text = "Length (ft):"
        '
        'HeightLabel
        '
        HeightLabel.AutoSize = True
        HeightLabel.Location = New System.Drawing.Point(262, 400)
        HeightLabel.Name = "HeightLabel"
        HeightLabel.Size = New System.Drawing.Size(53, 13)
        HeightLabel.TabIndex = 29
        HeightLabel.Text = "Height(ft):"
        '
        'Landing_GearLabel
        '
        Landing_GearLabel.AutoSize = True
        Landing_GearLabel.Location = New System.Drawing.Point(262, 426)
        Landing_GearLabel.Name = "Landing_GearLabel"
        Landing_GearLabel.Size = New System.Drawing.Size(74, 13)
        Landing_GearLabel.TabIndex = 31
        Landing_GearLabel.Text = "Landing Gear:"
        '
        'V2Label
        '
        V2Label.AutoSize = True
        V2Label.Location = New System.Drawing.Point(262, 452)
        V2Label.Name = "V2Label"
        V2Label.Size = New System.Drawing.Size(58, 13)
        V2Label.TabIndex = 33
        V2Label.Text = "V2 (knots):"
        '
        'Approach_SpeedLabel
        '
        Approach_SpeedLabel.AutoSize = True
        Approach_SpeedLabel.Location = New System.Drawing.Point(262, 478)
        Approach_SpeedLabel.Name = "Approach_SpeedLabel"
        Approach_SpeedLabel.Size = New System.Drawing.Size(125, 13)
        Approach_SpeedLabel.TabIndex = 35
        Approach_SpeedLabel.Text = "Approach Speed (knots):"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BindingNavigator1.BindingSource = Me.BindingSource1
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(547, 25)
        Me.BindingNavigator1.TabIndex = 0
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "Aircraft"
        Me.BindingSource1.DataSource = Me.ZENVIREL408_mainDataSet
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
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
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
        'IDTextBox
        '
        Me.IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "ID", True))
        Me.IDTextBox.Enabled = False
        Me.IDTextBox.Location = New System.Drawing.Point(108, 255)
        Me.IDTextBox.Name = "IDTextBox"
        Me.IDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.IDTextBox.TabIndex = 2
        '
        'Aircraft_nameTextBox
        '
        Me.Aircraft_nameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Aircraft_name", True))
        Me.Aircraft_nameTextBox.Enabled = False
        Me.Aircraft_nameTextBox.Location = New System.Drawing.Point(108, 281)
        Me.Aircraft_nameTextBox.Name = "Aircraft_nameTextBox"
        Me.Aircraft_nameTextBox.Size = New System.Drawing.Size(199, 20)
        Me.Aircraft_nameTextBox.TabIndex = 4
        '
        'ICAO_CodeTextBox
        '
        Me.ICAO_CodeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "ICAO_Code", True))
        Me.ICAO_CodeTextBox.Enabled = False
        Me.ICAO_CodeTextBox.Location = New System.Drawing.Point(124, 319)
        Me.ICAO_CodeTextBox.Name = "ICAO_CodeTextBox"
        Me.ICAO_CodeTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ICAO_CodeTextBox.TabIndex = 6
        '
        'ManufacturerTextBox
        '
        Me.ManufacturerTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Manufacturer", True))
        Me.ManufacturerTextBox.Enabled = False
        Me.ManufacturerTextBox.Location = New System.Drawing.Point(124, 371)
        Me.ManufacturerTextBox.Name = "ManufacturerTextBox"
        Me.ManufacturerTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ManufacturerTextBox.TabIndex = 10
        '
        'Type_codeTextBox
        '
        Me.Type_codeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Type_code", True))
        Me.Type_codeTextBox.Enabled = False
        Me.Type_codeTextBox.Location = New System.Drawing.Point(124, 397)
        Me.Type_codeTextBox.Name = "Type_codeTextBox"
        Me.Type_codeTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Type_codeTextBox.TabIndex = 12
        '
        'MTOWTextBox
        '
        Me.MTOWTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "MTOW", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N0"))
        Me.MTOWTextBox.Enabled = False
        Me.MTOWTextBox.Location = New System.Drawing.Point(124, 423)
        Me.MTOWTextBox.Name = "MTOWTextBox"
        Me.MTOWTextBox.Size = New System.Drawing.Size(100, 20)
        Me.MTOWTextBox.TabIndex = 14
        '
        'Take_Off_DistTextBox
        '
        Me.Take_Off_DistTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Take_Off_Dist", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N0"))
        Me.Take_Off_DistTextBox.Enabled = False
        Me.Take_Off_DistTextBox.Location = New System.Drawing.Point(124, 449)
        Me.Take_Off_DistTextBox.Name = "Take_Off_DistTextBox"
        Me.Take_Off_DistTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Take_Off_DistTextBox.TabIndex = 16
        '
        'Landing_DistTextBox
        '
        Me.Landing_DistTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Landing_Dist", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N0"))
        Me.Landing_DistTextBox.Enabled = False
        Me.Landing_DistTextBox.Location = New System.Drawing.Point(124, 475)
        Me.Landing_DistTextBox.Name = "Landing_DistTextBox"
        Me.Landing_DistTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Landing_DistTextBox.TabIndex = 18
        '
        'IATA_CodeTextBox
        '
        Me.IATA_CodeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "IATA_Code", True))
        Me.IATA_CodeTextBox.Enabled = False
        Me.IATA_CodeTextBox.Location = New System.Drawing.Point(124, 345)
        Me.IATA_CodeTextBox.Name = "IATA_CodeTextBox"
        Me.IATA_CodeTextBox.Size = New System.Drawing.Size(100, 20)
        Me.IATA_CodeTextBox.TabIndex = 8
        '
        'CommuterCheckBox
        '
        ' Mono's Binding cannot turn the Yes/No Boolean (or Null) into a CheckState as .NET's does; Checked takes it, Null shown as No.
        Me.CommuterCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BindingSource1, "Commuter", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.CommuterCheckBox.Location = New System.Drawing.Point(124, 501)
        Me.CommuterCheckBox.Name = "CommuterCheckBox"
        Me.CommuterCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.CommuterCheckBox.TabIndex = 20
        '
        'WingspanTextBox
        '
        Me.WingspanTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Wingspan", True))
        Me.WingspanTextBox.Enabled = False
        Me.WingspanTextBox.Location = New System.Drawing.Point(399, 319)
        Me.WingspanTextBox.Name = "WingspanTextBox"
        Me.WingspanTextBox.Size = New System.Drawing.Size(100, 20)
        Me.WingspanTextBox.TabIndex = 22
        '
        'Dist_Btw_Gears_CenterTextBox
        '
        Me.Dist_Btw_Gears_CenterTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Dist_Btw_Gears_Center", True))
        Me.Dist_Btw_Gears_CenterTextBox.Enabled = False
        Me.Dist_Btw_Gears_CenterTextBox.Location = New System.Drawing.Point(399, 345)
        Me.Dist_Btw_Gears_CenterTextBox.Name = "Dist_Btw_Gears_CenterTextBox"
        Me.Dist_Btw_Gears_CenterTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Dist_Btw_Gears_CenterTextBox.TabIndex = 24
        '
        'SeatingTextBox
        '
        Me.SeatingTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Seating", True))
        Me.SeatingTextBox.Enabled = False
        Me.SeatingTextBox.Location = New System.Drawing.Point(399, 501)
        Me.SeatingTextBox.Name = "SeatingTextBox"
        Me.SeatingTextBox.Size = New System.Drawing.Size(100, 20)
        Me.SeatingTextBox.TabIndex = 36
        '
        'LengthTextBox
        '
        Me.LengthTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Length", True))
        Me.LengthTextBox.Enabled = False
        Me.LengthTextBox.Location = New System.Drawing.Point(399, 371)
        Me.LengthTextBox.Name = "LengthTextBox"
        Me.LengthTextBox.Size = New System.Drawing.Size(100, 20)
        Me.LengthTextBox.TabIndex = 26
        '
        'HeightTextBox
        '
        Me.HeightTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Height", True))
        Me.HeightTextBox.Enabled = False
        Me.HeightTextBox.Location = New System.Drawing.Point(399, 397)
        Me.HeightTextBox.Name = "HeightTextBox"
        Me.HeightTextBox.Size = New System.Drawing.Size(100, 20)
        Me.HeightTextBox.TabIndex = 28
        '
        'Landing_GearTextBox
        '
        Me.Landing_GearTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Landing_Gear", True))
        Me.Landing_GearTextBox.Enabled = False
        Me.Landing_GearTextBox.Location = New System.Drawing.Point(399, 423)
        Me.Landing_GearTextBox.Name = "Landing_GearTextBox"
        Me.Landing_GearTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Landing_GearTextBox.TabIndex = 30
        '
        'V2TextBox
        '
        Me.V2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "V2", True))
        Me.V2TextBox.Enabled = False
        Me.V2TextBox.Location = New System.Drawing.Point(399, 449)
        Me.V2TextBox.Name = "V2TextBox"
        Me.V2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.V2TextBox.TabIndex = 32
        '
        'Approach_SpeedTextBox
        '
        Me.Approach_SpeedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Approach_Speed", True))
        Me.Approach_SpeedTextBox.Enabled = False
        Me.Approach_SpeedTextBox.Location = New System.Drawing.Point(399, 475)
        Me.Approach_SpeedTextBox.Name = "Approach_SpeedTextBox"
        Me.Approach_SpeedTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Approach_SpeedTextBox.TabIndex = 34
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Enabled = False
        Me.cmdUpdate.Location = New System.Drawing.Point(127, 552)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(85, 32)
        Me.cmdUpdate.TabIndex = 37
        Me.cmdUpdate.Text = "Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'chkUpdate
        '
        Me.chkUpdate.AutoSize = True
        Me.chkUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdate.Location = New System.Drawing.Point(35, 48)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Size = New System.Drawing.Size(233, 17)
        Me.chkUpdate.TabIndex = 1
        Me.chkUpdate.Text = "Check to Allow Update/Add Record."
        Me.chkUpdate.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        ' Mono's grid fails (NullReferenceException in CancelEdit) when + adds a row while the grid shows its own new row; .NET copes. Rows are added with +.
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn1, Me.AircraftnameDataGridViewTextBoxColumn1, Me.ICAOCodeDataGridViewTextBoxColumn1, Me.ManufacturerDataGridViewTextBoxColumn1, Me.TypecodeDataGridViewTextBoxColumn1, Me.MTOWDataGridViewTextBoxColumn1, Me.TakeOffDistDataGridViewTextBoxColumn1, Me.LandingDistDataGridViewTextBoxColumn1, Me.IATACodeDataGridViewTextBoxColumn1, Me.CommuterDataGridViewCheckBoxColumn1, Me.WingspanDataGridViewTextBoxColumn1, Me.DistBtwGearsCenterDataGridViewTextBoxColumn1, Me.SeatingDataGridViewTextBoxColumn1, Me.LengthDataGridViewTextBoxColumn1, Me.HeightDataGridViewTextBoxColumn1, Me.LandingGearDataGridViewTextBoxColumn1, Me.V2DataGridViewTextBoxColumn1, Me.ApproachSpeedDataGridViewTextBoxColumn1})
        Me.DataGridView2.DataSource = Me.BindingSource1
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView2.Location = New System.Drawing.Point(32, 81)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(449, 148)
        Me.DataGridView2.TabIndex = 41
        '
        'IDDataGridViewTextBoxColumn1
        '
        Me.IDDataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn1.HeaderText = "Aircraft ID"
        Me.IDDataGridViewTextBoxColumn1.Name = "IDDataGridViewTextBoxColumn1"
        Me.IDDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'AircraftnameDataGridViewTextBoxColumn1
        '
        Me.AircraftnameDataGridViewTextBoxColumn1.DataPropertyName = "Aircraft_name"
        Me.AircraftnameDataGridViewTextBoxColumn1.HeaderText = "Model"
        Me.AircraftnameDataGridViewTextBoxColumn1.Name = "AircraftnameDataGridViewTextBoxColumn1"
        Me.AircraftnameDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ICAOCodeDataGridViewTextBoxColumn1
        '
        Me.ICAOCodeDataGridViewTextBoxColumn1.DataPropertyName = "ICAO_Code"
        Me.ICAOCodeDataGridViewTextBoxColumn1.HeaderText = "FAA Code"
        Me.ICAOCodeDataGridViewTextBoxColumn1.Name = "ICAOCodeDataGridViewTextBoxColumn1"
        Me.ICAOCodeDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ManufacturerDataGridViewTextBoxColumn1
        '
        Me.ManufacturerDataGridViewTextBoxColumn1.DataPropertyName = "Manufacturer"
        Me.ManufacturerDataGridViewTextBoxColumn1.HeaderText = "Manufacturer"
        Me.ManufacturerDataGridViewTextBoxColumn1.Name = "ManufacturerDataGridViewTextBoxColumn1"
        Me.ManufacturerDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'TypecodeDataGridViewTextBoxColumn1
        '
        Me.TypecodeDataGridViewTextBoxColumn1.DataPropertyName = "Type_code"
        Me.TypecodeDataGridViewTextBoxColumn1.HeaderText = "Type"
        Me.TypecodeDataGridViewTextBoxColumn1.Name = "TypecodeDataGridViewTextBoxColumn1"
        Me.TypecodeDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'MTOWDataGridViewTextBoxColumn1
        '
        Me.MTOWDataGridViewTextBoxColumn1.DataPropertyName = "MTOW"
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.MTOWDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.MTOWDataGridViewTextBoxColumn1.HeaderText = "MTOW (lb)"
        Me.MTOWDataGridViewTextBoxColumn1.Name = "MTOWDataGridViewTextBoxColumn1"
        Me.MTOWDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'TakeOffDistDataGridViewTextBoxColumn1
        '
        Me.TakeOffDistDataGridViewTextBoxColumn1.DataPropertyName = "Take_Off_Dist"
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.TakeOffDistDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.TakeOffDistDataGridViewTextBoxColumn1.HeaderText = "Take-off Distance (ft)"
        Me.TakeOffDistDataGridViewTextBoxColumn1.Name = "TakeOffDistDataGridViewTextBoxColumn1"
        Me.TakeOffDistDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'LandingDistDataGridViewTextBoxColumn1
        '
        Me.LandingDistDataGridViewTextBoxColumn1.DataPropertyName = "Landing_Dist"
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.LandingDistDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.LandingDistDataGridViewTextBoxColumn1.HeaderText = "Landing Distance (ft)"
        Me.LandingDistDataGridViewTextBoxColumn1.Name = "LandingDistDataGridViewTextBoxColumn1"
        Me.LandingDistDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'IATACodeDataGridViewTextBoxColumn1
        '
        Me.IATACodeDataGridViewTextBoxColumn1.DataPropertyName = "IATA_Code"
        Me.IATACodeDataGridViewTextBoxColumn1.HeaderText = "IATA Code"
        Me.IATACodeDataGridViewTextBoxColumn1.Name = "IATACodeDataGridViewTextBoxColumn1"
        Me.IATACodeDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'CommuterDataGridViewCheckBoxColumn1
        '
        Me.CommuterDataGridViewCheckBoxColumn1.DataPropertyName = "Commuter"
        Me.CommuterDataGridViewCheckBoxColumn1.HeaderText = "Commuter"
        Me.CommuterDataGridViewCheckBoxColumn1.Name = "CommuterDataGridViewCheckBoxColumn1"
        Me.CommuterDataGridViewCheckBoxColumn1.ReadOnly = True
        '
        'WingspanDataGridViewTextBoxColumn1
        '
        Me.WingspanDataGridViewTextBoxColumn1.DataPropertyName = "Wingspan"
        Me.WingspanDataGridViewTextBoxColumn1.HeaderText = "Wingspan (ft)"
        Me.WingspanDataGridViewTextBoxColumn1.Name = "WingspanDataGridViewTextBoxColumn1"
        Me.WingspanDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DistBtwGearsCenterDataGridViewTextBoxColumn1
        '
        Me.DistBtwGearsCenterDataGridViewTextBoxColumn1.DataPropertyName = "Dist_Btw_Gears_Center"
        Me.DistBtwGearsCenterDataGridViewTextBoxColumn1.HeaderText = "Center Dist Btw Gears (ft)"
        Me.DistBtwGearsCenterDataGridViewTextBoxColumn1.Name = "DistBtwGearsCenterDataGridViewTextBoxColumn1"
        Me.DistBtwGearsCenterDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'SeatingDataGridViewTextBoxColumn1
        '
        Me.SeatingDataGridViewTextBoxColumn1.DataPropertyName = "Seating"
        Me.SeatingDataGridViewTextBoxColumn1.HeaderText = "Seating"
        Me.SeatingDataGridViewTextBoxColumn1.Name = "SeatingDataGridViewTextBoxColumn1"
        Me.SeatingDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'LengthDataGridViewTextBoxColumn1
        '
        Me.LengthDataGridViewTextBoxColumn1.DataPropertyName = "Length"
        Me.LengthDataGridViewTextBoxColumn1.HeaderText = "Length (ft)"
        Me.LengthDataGridViewTextBoxColumn1.Name = "LengthDataGridViewTextBoxColumn1"
        Me.LengthDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'HeightDataGridViewTextBoxColumn1
        '
        Me.HeightDataGridViewTextBoxColumn1.DataPropertyName = "Height"
        Me.HeightDataGridViewTextBoxColumn1.HeaderText = "Height (ft)"
        Me.HeightDataGridViewTextBoxColumn1.Name = "HeightDataGridViewTextBoxColumn1"
        Me.HeightDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'LandingGearDataGridViewTextBoxColumn1
        '
        Me.LandingGearDataGridViewTextBoxColumn1.DataPropertyName = "Landing_Gear"
        Me.LandingGearDataGridViewTextBoxColumn1.HeaderText = "Landing Gear Type"
        Me.LandingGearDataGridViewTextBoxColumn1.Name = "LandingGearDataGridViewTextBoxColumn1"
        Me.LandingGearDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'V2DataGridViewTextBoxColumn1
        '
        Me.V2DataGridViewTextBoxColumn1.DataPropertyName = "V2"
        Me.V2DataGridViewTextBoxColumn1.HeaderText = "V2 (knots)"
        Me.V2DataGridViewTextBoxColumn1.Name = "V2DataGridViewTextBoxColumn1"
        Me.V2DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ApproachSpeedDataGridViewTextBoxColumn1
        '
        Me.ApproachSpeedDataGridViewTextBoxColumn1.DataPropertyName = "Approach_Speed"
        Me.ApproachSpeedDataGridViewTextBoxColumn1.HeaderText = "Approach Speed (knots)"
        Me.ApproachSpeedDataGridViewTextBoxColumn1.Name = "ApproachSpeedDataGridViewTextBoxColumn1"
        Me.ApproachSpeedDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'AircraftTableAdapter
        '
        Me.AircraftTableAdapter.ClearBeforeFill = True
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(320, 552)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(85, 32)
        Me.cmdDone.TabIndex = 42
        Me.cmdDone.Text = "Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'AircraftDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 610)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.chkUpdate)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Approach_SpeedLabel)
        Me.Controls.Add(Me.Approach_SpeedTextBox)
        Me.Controls.Add(V2Label)
        Me.Controls.Add(Me.V2TextBox)
        Me.Controls.Add(Landing_GearLabel)
        Me.Controls.Add(Me.Landing_GearTextBox)
        Me.Controls.Add(HeightLabel)
        Me.Controls.Add(Me.HeightTextBox)
        Me.Controls.Add(LengthLabel)
        Me.Controls.Add(Me.LengthTextBox)
        Me.Controls.Add(SeatingLabel)
        Me.Controls.Add(Me.SeatingTextBox)
        Me.Controls.Add(Dist_Btw_Gears_CenterLabel)
        Me.Controls.Add(Me.Dist_Btw_Gears_CenterTextBox)
        Me.Controls.Add(WingspanLabel)
        Me.Controls.Add(Me.WingspanTextBox)
        Me.Controls.Add(CommuterLabel)
        Me.Controls.Add(Me.CommuterCheckBox)
        Me.Controls.Add(IATA_CodeLabel)
        Me.Controls.Add(Me.IATA_CodeTextBox)
        Me.Controls.Add(Landing_DistLabel)
        Me.Controls.Add(Me.Landing_DistTextBox)
        Me.Controls.Add(Take_Off_DistLabel)
        Me.Controls.Add(Me.Take_Off_DistTextBox)
        Me.Controls.Add(MTOWLabel)
        Me.Controls.Add(Me.MTOWTextBox)
        Me.Controls.Add(Type_codeLabel)
        Me.Controls.Add(Me.Type_codeTextBox)
        Me.Controls.Add(ManufacturerLabel)
        Me.Controls.Add(Me.ManufacturerTextBox)
        Me.Controls.Add(ICAO_CodeLabel)
        Me.Controls.Add(Me.ICAO_CodeTextBox)
        Me.Controls.Add(Aircraft_nameLabel)
        Me.Controls.Add(Me.Aircraft_nameTextBox)
        Me.Controls.Add(IDLabel)
        Me.Controls.Add(Me.IDTextBox)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Name = "AircraftDatabase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aircraft Database"
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZENVIREL408_mainDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ZENVIREL408_mainDataSet As GARVOLIA.ZENVIREL408_mainDataSet
    Friend WithEvents AircraftTableAdapter As GARVOLIA.ZENVIREL408_mainDataSetTableAdapters.AircraftTableAdapter
    Friend WithEvents IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Aircraft_nameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ICAO_CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ManufacturerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Type_codeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MTOWTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Take_Off_DistTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Landing_DistTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IATA_CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CommuterCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents WingspanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Dist_Btw_Gears_CenterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SeatingTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LengthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HeightTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Landing_GearTextBox As System.Windows.Forms.TextBox
    Friend WithEvents V2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Approach_SpeedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents chkUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents IDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AircraftnameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ICAOCodeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ManufacturerDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypecodeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MTOWDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TakeOffDistDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LandingDistDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IATACodeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommuterDataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents WingspanDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DistBtwGearsCenterDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeatingDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LengthDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HeightDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LandingGearDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents V2DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApproachSpeedDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
