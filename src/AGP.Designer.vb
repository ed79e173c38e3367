<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AGP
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CalculateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenResultsInExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UsersGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.StudySetupTab = New System.Windows.Forms.TabPage
        Me.AirportSpecificInputTab = New System.Windows.Forms.TabPage
        Me.OperationsTab = New System.Windows.Forms.TabPage
        Me.APUEFTab = New System.Windows.Forms.TabPage
        Me.AltSysEFTab = New System.Windows.Forms.TabPage
        Me.POUPowerTab = New System.Windows.Forms.TabPage
        Me.CentralPowerTab = New System.Windows.Forms.TabPage
        Me.CentralBoilerPowerTab = New System.Windows.Forms.TabPage
        Me.CapitalCostsTab = New System.Windows.Forms.TabPage
        Me.MaintCostsTab = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.StudyTextBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumberYearsTextBox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ColdTextBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.NeutralTextBox = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.HotTextBox = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TotalWeatherTextBox = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.JetFuelCostTextBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.AvgElecCostTextBox = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.AvgNatGasCostTextBox = New System.Windows.Forms.TextBox
        Me.RegDistButton = New System.Windows.Forms.Button
        Me.LTOGatesGrid = New System.Windows.Forms.DataGridView
        Me.LTOGatesCategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumLTOsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumGatesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpGrid = New System.Windows.Forms.DataGridView
        Me.OpCategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.APUStartColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GateInColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MainEngineStartColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GateOutColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.APUEFGrid = New System.Windows.Forms.DataGridView
        Me.APUEFCategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NL_FFColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NL_EICO2Column = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NL_EICOColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NL_EITHCColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NL_EINOxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ECS_FFColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ECS_EICO2Column = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ECS_EICOColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ECS_EITHCColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ECS_EINOxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MES_FFColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MES_EICO2Column = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MES_EICOColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MES_EITHCColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MES_EINOxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Electric_CO2EFTextBox = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Electric_COEFTextBox = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Electric_VOCEFTextBox = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Electric_NOxEFTextBox = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.NatGas_CO2EFTextBox = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.NatGas_COEFTextBox = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.NatGas_VOCEFTextBox = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.NatGas_NOxEFTextBox = New System.Windows.Forms.TextBox
        Me.POUPowerGrid = New System.Windows.Forms.DataGridView
        Me.POUCategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POUGrndPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POUCoolingPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POUHeatingPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentralPowerGrid = New System.Windows.Forms.DataGridView
        Me.CentralCategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentralGrndPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentralCoolingPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentralHeatingPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentralBoilerPowerGrid = New System.Windows.Forms.DataGridView
        Me.CentralBoilerCategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentralBoilerGrndPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentralBoilerCoolingPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentralBoilerHeatingPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BoilerHeatingPowerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label20 = New System.Windows.Forms.Label
        Me.CapPOUGrid = New System.Windows.Forms.DataGridView
        Me.CapPOUCategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POUPowerEquipColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POUPowerLevel1Column = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POUPowerLevel2Column = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POUPCAEquipColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POUPCALevel1Column = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POUPCALevel2Column = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label21 = New System.Windows.Forms.Label
        Me.CapCentralGrid = New System.Windows.Forms.DataGridView
        Me.CapCentralCategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentralPowerEquipColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CentralPCAEquipColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaintGrid = New System.Windows.Forms.DataGridView
        Me.MaintNumGatesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaintPOUColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaintCentralColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.StudySetupTab.SuspendLayout()
        Me.AirportSpecificInputTab.SuspendLayout()
        Me.OperationsTab.SuspendLayout()
        Me.APUEFTab.SuspendLayout()
        Me.AltSysEFTab.SuspendLayout()
        Me.POUPowerTab.SuspendLayout()
        Me.CentralPowerTab.SuspendLayout()
        Me.CentralBoilerPowerTab.SuspendLayout()
        Me.CapitalCostsTab.SuspendLayout()
        Me.MaintCostsTab.SuspendLayout()
        CType(Me.LTOGatesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.APUEFGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POUPowerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CentralPowerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CentralBoilerPowerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapPOUGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapCentralGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaintGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.CalculateToolStripMenuItem, Me.ResultsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(984, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "&Open..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Text = "Save &As..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'CalculateToolStripMenuItem
        '
        Me.CalculateToolStripMenuItem.Name = "CalculateToolStripMenuItem"
        Me.CalculateToolStripMenuItem.Text = "&Calculate"
        '
        'ResultsToolStripMenuItem
        '
        Me.ResultsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewResultsToolStripMenuItem, Me.OpenResultsInExcelToolStripMenuItem})
        Me.ResultsToolStripMenuItem.Name = "ResultsToolStripMenuItem"
        Me.ResultsToolStripMenuItem.Text = "&Results"
        '
        'ViewResultsToolStripMenuItem
        '
        Me.ViewResultsToolStripMenuItem.Name = "ViewResultsToolStripMenuItem"
        Me.ViewResultsToolStripMenuItem.Text = "&View Results"
        '
        'OpenResultsInExcelToolStripMenuItem
        '
        Me.OpenResultsInExcelToolStripMenuItem.Name = "OpenResultsInExcelToolStripMenuItem"
        Me.OpenResultsInExcelToolStripMenuItem.Text = "Open Results in &Excel"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersGuideToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'UsersGuideToolStripMenuItem
        '
        Me.UsersGuideToolStripMenuItem.Name = "UsersGuideToolStripMenuItem"
        Me.UsersGuideToolStripMenuItem.Text = "&User's Guide"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.StudySetupTab)
        Me.TabControl1.Controls.Add(Me.AirportSpecificInputTab)
        Me.TabControl1.Controls.Add(Me.OperationsTab)
        Me.TabControl1.Controls.Add(Me.APUEFTab)
        Me.TabControl1.Controls.Add(Me.AltSysEFTab)
        Me.TabControl1.Controls.Add(Me.POUPowerTab)
        Me.TabControl1.Controls.Add(Me.CentralPowerTab)
        Me.TabControl1.Controls.Add(Me.CentralBoilerPowerTab)
        Me.TabControl1.Controls.Add(Me.CapitalCostsTab)
        Me.TabControl1.Controls.Add(Me.MaintCostsTab)
        Me.TabControl1.Location = New System.Drawing.Point(12, 32)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(960, 460)
        Me.TabControl1.TabIndex = 1
        '
        'StudySetupTab
        '
        Me.StudySetupTab.Controls.Add(Me.Label1)
        Me.StudySetupTab.Controls.Add(Me.StudyTextBox)
        Me.StudySetupTab.Controls.Add(Me.Label2)
        Me.StudySetupTab.Controls.Add(Me.DescriptionTextBox)
        Me.StudySetupTab.Controls.Add(Me.Label3)
        Me.StudySetupTab.Controls.Add(Me.NumberYearsTextBox)
        Me.StudySetupTab.Location = New System.Drawing.Point(4, 22)
        Me.StudySetupTab.Name = "StudySetupTab"
        Me.StudySetupTab.Padding = New System.Windows.Forms.Padding(3)
        Me.StudySetupTab.Size = New System.Drawing.Size(952, 434)
        Me.StudySetupTab.TabIndex = 0
        Me.StudySetupTab.Text = "Study Setup"
        Me.StudySetupTab.UseVisualStyleBackColor = True
        '
        'AirportSpecificInputTab
        '
        Me.AirportSpecificInputTab.Controls.Add(Me.Label4)
        Me.AirportSpecificInputTab.Controls.Add(Me.ColdTextBox)
        Me.AirportSpecificInputTab.Controls.Add(Me.Label5)
        Me.AirportSpecificInputTab.Controls.Add(Me.NeutralTextBox)
        Me.AirportSpecificInputTab.Controls.Add(Me.Label6)
        Me.AirportSpecificInputTab.Controls.Add(Me.HotTextBox)
        Me.AirportSpecificInputTab.Controls.Add(Me.Label7)
        Me.AirportSpecificInputTab.Controls.Add(Me.TotalWeatherTextBox)
        Me.AirportSpecificInputTab.Controls.Add(Me.Label8)
        Me.AirportSpecificInputTab.Controls.Add(Me.JetFuelCostTextBox)
        Me.AirportSpecificInputTab.Controls.Add(Me.Label9)
        Me.AirportSpecificInputTab.Controls.Add(Me.AvgElecCostTextBox)
        Me.AirportSpecificInputTab.Controls.Add(Me.Label10)
        Me.AirportSpecificInputTab.Controls.Add(Me.AvgNatGasCostTextBox)
        Me.AirportSpecificInputTab.Controls.Add(Me.RegDistButton)
        Me.AirportSpecificInputTab.Controls.Add(Me.LTOGatesGrid)
        Me.AirportSpecificInputTab.Location = New System.Drawing.Point(4, 22)
        Me.AirportSpecificInputTab.Name = "AirportSpecificInputTab"
        Me.AirportSpecificInputTab.Padding = New System.Windows.Forms.Padding(3)
        Me.AirportSpecificInputTab.Size = New System.Drawing.Size(952, 434)
        Me.AirportSpecificInputTab.TabIndex = 1
        Me.AirportSpecificInputTab.Text = "Airport Specific Input"
        Me.AirportSpecificInputTab.UseVisualStyleBackColor = True
        '
        'OperationsTab
        '
        Me.OperationsTab.Controls.Add(Me.OpGrid)
        Me.OperationsTab.Location = New System.Drawing.Point(4, 22)
        Me.OperationsTab.Name = "OperationsTab"
        Me.OperationsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.OperationsTab.Size = New System.Drawing.Size(952, 434)
        Me.OperationsTab.TabIndex = 2
        Me.OperationsTab.Text = "Operations"
        Me.OperationsTab.UseVisualStyleBackColor = True
        '
        'APUEFTab
        '
        Me.APUEFTab.Controls.Add(Me.APUEFGrid)
        Me.APUEFTab.Controls.Add(Me.Label11)
        Me.APUEFTab.Location = New System.Drawing.Point(4, 22)
        Me.APUEFTab.Name = "APUEFTab"
        Me.APUEFTab.Padding = New System.Windows.Forms.Padding(3)
        Me.APUEFTab.Size = New System.Drawing.Size(952, 434)
        Me.APUEFTab.TabIndex = 3
        Me.APUEFTab.Text = "APU Emission Factors"
        Me.APUEFTab.UseVisualStyleBackColor = True
        '
        'AltSysEFTab
        '
        Me.AltSysEFTab.Controls.Add(Me.Label12)
        Me.AltSysEFTab.Controls.Add(Me.Electric_CO2EFTextBox)
        Me.AltSysEFTab.Controls.Add(Me.Label13)
        Me.AltSysEFTab.Controls.Add(Me.Electric_COEFTextBox)
        Me.AltSysEFTab.Controls.Add(Me.Label14)
        Me.AltSysEFTab.Controls.Add(Me.Electric_VOCEFTextBox)
        Me.AltSysEFTab.Controls.Add(Me.Label15)
        Me.AltSysEFTab.Controls.Add(Me.Electric_NOxEFTextBox)
        Me.AltSysEFTab.Controls.Add(Me.Label16)
        Me.AltSysEFTab.Controls.Add(Me.NatGas_CO2EFTextBox)
        Me.AltSysEFTab.Controls.Add(Me.Label17)
        Me.AltSysEFTab.Controls.Add(Me.NatGas_COEFTextBox)
        Me.AltSysEFTab.Controls.Add(Me.Label18)
        Me.AltSysEFTab.Controls.Add(Me.NatGas_VOCEFTextBox)
        Me.AltSysEFTab.Controls.Add(Me.Label19)
        Me.AltSysEFTab.Controls.Add(Me.NatGas_NOxEFTextBox)
        Me.AltSysEFTab.Location = New System.Drawing.Point(4, 22)
        Me.AltSysEFTab.Name = "AltSysEFTab"
        Me.AltSysEFTab.Padding = New System.Windows.Forms.Padding(3)
        Me.AltSysEFTab.Size = New System.Drawing.Size(952, 434)
        Me.AltSysEFTab.TabIndex = 4
        Me.AltSysEFTab.Text = "Alternative System Emission Factors"
        Me.AltSysEFTab.UseVisualStyleBackColor = True
        '
        'POUPowerTab
        '
        Me.POUPowerTab.Controls.Add(Me.POUPowerGrid)
        Me.POUPowerTab.Location = New System.Drawing.Point(4, 22)
        Me.POUPowerTab.Name = "POUPowerTab"
        Me.POUPowerTab.Padding = New System.Windows.Forms.Padding(3)
        Me.POUPowerTab.Size = New System.Drawing.Size(952, 434)
        Me.POUPowerTab.TabIndex = 5
        Me.POUPowerTab.Text = "POU Power"
        Me.POUPowerTab.UseVisualStyleBackColor = True
        '
        'CentralPowerTab
        '
        Me.CentralPowerTab.Controls.Add(Me.CentralPowerGrid)
        Me.CentralPowerTab.Location = New System.Drawing.Point(4, 22)
        Me.CentralPowerTab.Name = "CentralPowerTab"
        Me.CentralPowerTab.Padding = New System.Windows.Forms.Padding(3)
        Me.CentralPowerTab.Size = New System.Drawing.Size(952, 434)
        Me.CentralPowerTab.TabIndex = 6
        Me.CentralPowerTab.Text = "Central Power"
        Me.CentralPowerTab.UseVisualStyleBackColor = True
        '
        'CentralBoilerPowerTab
        '
        Me.CentralBoilerPowerTab.Controls.Add(Me.CentralBoilerPowerGrid)
        Me.CentralBoilerPowerTab.Location = New System.Drawing.Point(4, 22)
        Me.CentralBoilerPowerTab.Name = "CentralBoilerPowerTab"
        Me.CentralBoilerPowerTab.Padding = New System.Windows.Forms.Padding(3)
        Me.CentralBoilerPowerTab.Size = New System.Drawing.Size(952, 434)
        Me.CentralBoilerPowerTab.TabIndex = 7
        Me.CentralBoilerPowerTab.Text = "Central Power with Airport Boiler"
        Me.CentralBoilerPowerTab.UseVisualStyleBackColor = True
        '
        'CapitalCostsTab
        '
        Me.CapitalCostsTab.Controls.Add(Me.Label20)
        Me.CapitalCostsTab.Controls.Add(Me.CapPOUGrid)
        Me.CapitalCostsTab.Controls.Add(Me.Label21)
        Me.CapitalCostsTab.Controls.Add(Me.CapCentralGrid)
        Me.CapitalCostsTab.Location = New System.Drawing.Point(4, 22)
        Me.CapitalCostsTab.Name = "CapitalCostsTab"
        Me.CapitalCostsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.CapitalCostsTab.Size = New System.Drawing.Size(952, 434)
        Me.CapitalCostsTab.TabIndex = 8
        Me.CapitalCostsTab.Text = "Capital Costs"
        Me.CapitalCostsTab.UseVisualStyleBackColor = True
        '
        'MaintCostsTab
        '
        Me.MaintCostsTab.Controls.Add(Me.MaintGrid)
        Me.MaintCostsTab.Location = New System.Drawing.Point(4, 22)
        Me.MaintCostsTab.Name = "MaintCostsTab"
        Me.MaintCostsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.MaintCostsTab.Size = New System.Drawing.Size(952, 434)
        Me.MaintCostsTab.TabIndex = 9
        Me.MaintCostsTab.Text = "Maintenance Costs"
        Me.MaintCostsTab.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Study Files (*.txt)|*.txt|All Files (*.*)|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Study Files (*.txt)|*.txt|All Files (*.*)|*.*"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Study Name"
        '
        'StudyTextBox
        '
        Me.StudyTextBox.Location = New System.Drawing.Point(250, 20)
        Me.StudyTextBox.Name = "StudyTextBox"
        Me.StudyTextBox.Size = New System.Drawing.Size(450, 20)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Description"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Location = New System.Drawing.Point(250, 55)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(450, 120)
        Me.DescriptionTextBox.Multiline = True
        Me.DescriptionTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 193)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Number of Years (years)"
        '
        'NumberYearsTextBox
        '
        Me.NumberYearsTextBox.Location = New System.Drawing.Point(250, 190)
        Me.NumberYearsTextBox.Name = "NumberYearsTextBox"
        Me.NumberYearsTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Cold Weather (% of year)"
        '
        'ColdTextBox
        '
        Me.ColdTextBox.Location = New System.Drawing.Point(250, 20)
        Me.ColdTextBox.Name = "ColdTextBox"
        Me.ColdTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Neutral Weather (% of year)"
        '
        'NeutralTextBox
        '
        Me.NeutralTextBox.Location = New System.Drawing.Point(250, 50)
        Me.NeutralTextBox.Name = "NeutralTextBox"
        Me.NeutralTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Hot Weather (% of year)"
        '
        'HotTextBox
        '
        Me.HotTextBox.Location = New System.Drawing.Point(250, 80)
        Me.HotTextBox.Name = "HotTextBox"
        Me.HotTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Total (% of year)"
        '
        'TotalWeatherTextBox
        '
        Me.TotalWeatherTextBox.Location = New System.Drawing.Point(250, 110)
        Me.TotalWeatherTextBox.Name = "TotalWeatherTextBox"
        Me.TotalWeatherTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TotalWeatherTextBox.ReadOnly = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 153)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Jet Fuel Cost ($/gal)"
        '
        'JetFuelCostTextBox
        '
        Me.JetFuelCostTextBox.Location = New System.Drawing.Point(250, 150)
        Me.JetFuelCostTextBox.Name = "JetFuelCostTextBox"
        Me.JetFuelCostTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 183)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Average Electricity Cost ($/kWh)"
        '
        'AvgElecCostTextBox
        '
        Me.AvgElecCostTextBox.Location = New System.Drawing.Point(250, 180)
        Me.AvgElecCostTextBox.Name = "AvgElecCostTextBox"
        Me.AvgElecCostTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 213)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Average Natural Gas Cost ($/MWh)"
        '
        'AvgNatGasCostTextBox
        '
        Me.AvgNatGasCostTextBox.Location = New System.Drawing.Point(250, 210)
        Me.AvgNatGasCostTextBox.Name = "AvgNatGasCostTextBox"
        Me.AvgNatGasCostTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'RegDistButton
        '
        Me.RegDistButton.Location = New System.Drawing.Point(380, 18)
        Me.RegDistButton.Name = "RegDistButton"
        Me.RegDistButton.Size = New System.Drawing.Size(300, 28)
        Me.RegDistButton.Text = "Region-Specific Temperature Distribution Lookup"
        Me.RegDistButton.UseVisualStyleBackColor = True
        '
        'LTOGatesGrid
        '
        Me.LTOGatesGrid.AllowUserToAddRows = False
        Me.LTOGatesGrid.AllowUserToDeleteRows = False
        Me.LTOGatesGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.LTOGatesGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LTOGatesGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LTOGatesCategoryColumn, Me.NumLTOsColumn, Me.NumGatesColumn})
        Me.LTOGatesGrid.Location = New System.Drawing.Point(20, 250)
        Me.LTOGatesGrid.Name = "LTOGatesGrid"
        Me.LTOGatesGrid.RowHeadersVisible = False
        Me.LTOGatesGrid.Size = New System.Drawing.Size(500, 150)
        Me.LTOGatesGrid.TabIndex = 0
        '
        'LTOGatesCategoryColumn
        '
        Me.LTOGatesCategoryColumn.HeaderText = "Aircraft Category"
        Me.LTOGatesCategoryColumn.Name = "LTOGatesCategoryColumn"
        Me.LTOGatesCategoryColumn.ReadOnly = True
        '
        'NumLTOsColumn
        '
        Me.NumLTOsColumn.HeaderText = "Number of LTOs (per year)"
        Me.NumLTOsColumn.Name = "NumLTOsColumn"
        '
        'NumGatesColumn
        '
        Me.NumGatesColumn.HeaderText = "Number of Gates"
        Me.NumGatesColumn.Name = "NumGatesColumn"
        '
        'OpGrid
        '
        Me.OpGrid.AllowUserToAddRows = False
        Me.OpGrid.AllowUserToDeleteRows = False
        Me.OpGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.OpGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OpGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OpCategoryColumn, Me.APUStartColumn, Me.GateInColumn, Me.MainEngineStartColumn, Me.GateOutColumn})
        Me.OpGrid.Location = New System.Drawing.Point(20, 20)
        Me.OpGrid.Name = "OpGrid"
        Me.OpGrid.RowHeadersVisible = False
        Me.OpGrid.Size = New System.Drawing.Size(800, 150)
        Me.OpGrid.TabIndex = 0
        '
        'OpCategoryColumn
        '
        Me.OpCategoryColumn.HeaderText = "Aircraft Category"
        Me.OpCategoryColumn.Name = "OpCategoryColumn"
        Me.OpCategoryColumn.ReadOnly = True
        '
        'APUStartColumn
        '
        Me.APUStartColumn.HeaderText = "APU Start (min)"
        Me.APUStartColumn.Name = "APUStartColumn"
        '
        'GateInColumn
        '
        Me.GateInColumn.HeaderText = "Gate In (min)"
        Me.GateInColumn.Name = "GateInColumn"
        '
        'MainEngineStartColumn
        '
        Me.MainEngineStartColumn.HeaderText = "Main Engine Start (min)"
        Me.MainEngineStartColumn.Name = "MainEngineStartColumn"
        '
        'GateOutColumn
        '
        Me.GateOutColumn.HeaderText = "Gate Out (min)"
        Me.GateOutColumn.Name = "GateOutColumn"
        '
        'APUEFGrid
        '
        Me.APUEFGrid.AllowUserToAddRows = False
        Me.APUEFGrid.AllowUserToDeleteRows = False
        Me.APUEFGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.APUEFGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.APUEFGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.APUEFCategoryColumn, Me.NL_FFColumn, Me.NL_EICO2Column, Me.NL_EICOColumn, Me.NL_EITHCColumn, Me.NL_EINOxColumn, Me.ECS_FFColumn, Me.ECS_EICO2Column, Me.ECS_EICOColumn, Me.ECS_EITHCColumn, Me.ECS_EINOxColumn, Me.MES_FFColumn, Me.MES_EICO2Column, Me.MES_EICOColumn, Me.MES_EITHCColumn, Me.MES_EINOxColumn})
        Me.APUEFGrid.Location = New System.Drawing.Point(20, 20)
        Me.APUEFGrid.Name = "APUEFGrid"
        Me.APUEFGrid.RowHeadersVisible = False
        Me.APUEFGrid.Size = New System.Drawing.Size(930, 190)
        Me.APUEFGrid.TabIndex = 0
        '
        'APUEFCategoryColumn
        '
        Me.APUEFCategoryColumn.HeaderText = "Aircraft Category"
        Me.APUEFCategoryColumn.Name = "APUEFCategoryColumn"
        Me.APUEFCategoryColumn.ReadOnly = True
        '
        'NL_FFColumn
        '
        Me.NL_FFColumn.HeaderText = "NL Fuel Flow (kg/s)"
        Me.NL_FFColumn.Name = "NL_FFColumn"
        '
        'NL_EICO2Column
        '
        Me.NL_EICO2Column.HeaderText = "NL EI CO2 (g/kg)"
        Me.NL_EICO2Column.Name = "NL_EICO2Column"
        '
        'NL_EICOColumn
        '
        Me.NL_EICOColumn.HeaderText = "NL EI CO (g/kg)"
        Me.NL_EICOColumn.Name = "NL_EICOColumn"
        '
        'NL_EITHCColumn
        '
        Me.NL_EITHCColumn.HeaderText = "NL EI THC (g/kg)"
        Me.NL_EITHCColumn.Name = "NL_EITHCColumn"
        '
        'NL_EINOxColumn
        '
        Me.NL_EINOxColumn.HeaderText = "NL EI NOx (g/kg)"
        Me.NL_EINOxColumn.Name = "NL_EINOxColumn"
        '
        'ECS_FFColumn
        '
        Me.ECS_FFColumn.HeaderText = "ECS Fuel Flow (kg/s)"
        Me.ECS_FFColumn.Name = "ECS_FFColumn"
        '
        'ECS_EICO2Column
        '
        Me.ECS_EICO2Column.HeaderText = "ECS EI CO2 (g/kg)"
        Me.ECS_EICO2Column.Name = "ECS_EICO2Column"
        '
        'ECS_EICOColumn
        '
        Me.ECS_EICOColumn.HeaderText = "ECS EI CO (g/kg)"
        Me.ECS_EICOColumn.Name = "ECS_EICOColumn"
        '
        'ECS_EITHCColumn
        '
        Me.ECS_EITHCColumn.HeaderText = "ECS EI THC (g/kg)"
        Me.ECS_EITHCColumn.Name = "ECS_EITHCColumn"
        '
        'ECS_EINOxColumn
        '
        Me.ECS_EINOxColumn.HeaderText = "ECS EI NOx (g/kg)"
        Me.ECS_EINOxColumn.Name = "ECS_EINOxColumn"
        '
        'MES_FFColumn
        '
        Me.MES_FFColumn.HeaderText = "MES Fuel Flow (kg/s)"
        Me.MES_FFColumn.Name = "MES_FFColumn"
        '
        'MES_EICO2Column
        '
        Me.MES_EICO2Column.HeaderText = "MES EI CO2 (g/kg)"
        Me.MES_EICO2Column.Name = "MES_EICO2Column"
        '
        'MES_EICOColumn
        '
        Me.MES_EICOColumn.HeaderText = "MES EI CO (g/kg)"
        Me.MES_EICOColumn.Name = "MES_EICOColumn"
        '
        'MES_EITHCColumn
        '
        Me.MES_EITHCColumn.HeaderText = "MES EI THC (g/kg)"
        Me.MES_EITHCColumn.Name = "MES_EITHCColumn"
        '
        'MES_EINOxColumn
        '
        Me.MES_EINOxColumn.HeaderText = "MES EI NOx (g/kg)"
        Me.MES_EINOxColumn.Name = "MES_EINOxColumn"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 220)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "NL: no load; ECS: environmental control system; MES: main engine start; EI: emission index (g per kg of fuel)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Electricity CO2 (g/kWh)"
        '
        'Electric_CO2EFTextBox
        '
        Me.Electric_CO2EFTextBox.Location = New System.Drawing.Point(250, 20)
        Me.Electric_CO2EFTextBox.Name = "Electric_CO2EFTextBox"
        Me.Electric_CO2EFTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(20, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Electricity CO (g/kWh)"
        '
        'Electric_COEFTextBox
        '
        Me.Electric_COEFTextBox.Location = New System.Drawing.Point(250, 50)
        Me.Electric_COEFTextBox.Name = "Electric_COEFTextBox"
        Me.Electric_COEFTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 83)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Electricity VOC (g/kWh)"
        '
        'Electric_VOCEFTextBox
        '
        Me.Electric_VOCEFTextBox.Location = New System.Drawing.Point(250, 80)
        Me.Electric_VOCEFTextBox.Name = "Electric_VOCEFTextBox"
        Me.Electric_VOCEFTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 113)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Electricity NOx (g/kWh)"
        '
        'Electric_NOxEFTextBox
        '
        Me.Electric_NOxEFTextBox.Location = New System.Drawing.Point(250, 110)
        Me.Electric_NOxEFTextBox.Name = "Electric_NOxEFTextBox"
        Me.Electric_NOxEFTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 153)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Natural Gas CO2 (kg/kWh)"
        '
        'NatGas_CO2EFTextBox
        '
        Me.NatGas_CO2EFTextBox.Location = New System.Drawing.Point(250, 150)
        Me.NatGas_CO2EFTextBox.Name = "NatGas_CO2EFTextBox"
        Me.NatGas_CO2EFTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 183)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Natural Gas CO (kg/kWh)"
        '
        'NatGas_COEFTextBox
        '
        Me.NatGas_COEFTextBox.Location = New System.Drawing.Point(250, 180)
        Me.NatGas_COEFTextBox.Name = "NatGas_COEFTextBox"
        Me.NatGas_COEFTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 213)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Natural Gas VOC (kg/kWh)"
        '
        'NatGas_VOCEFTextBox
        '
        Me.NatGas_VOCEFTextBox.Location = New System.Drawing.Point(250, 210)
        Me.NatGas_VOCEFTextBox.Name = "NatGas_VOCEFTextBox"
        Me.NatGas_VOCEFTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 243)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Natural Gas NOx (kg/kWh)"
        '
        'NatGas_NOxEFTextBox
        '
        Me.NatGas_NOxEFTextBox.Location = New System.Drawing.Point(250, 240)
        Me.NatGas_NOxEFTextBox.Name = "NatGas_NOxEFTextBox"
        Me.NatGas_NOxEFTextBox.Size = New System.Drawing.Size(100, 20)
        '
        'POUPowerGrid
        '
        Me.POUPowerGrid.AllowUserToAddRows = False
        Me.POUPowerGrid.AllowUserToDeleteRows = False
        Me.POUPowerGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.POUPowerGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.POUPowerGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.POUCategoryColumn, Me.POUGrndPowerColumn, Me.POUCoolingPowerColumn, Me.POUHeatingPowerColumn})
        Me.POUPowerGrid.Location = New System.Drawing.Point(20, 20)
        Me.POUPowerGrid.Name = "POUPowerGrid"
        Me.POUPowerGrid.RowHeadersVisible = False
        Me.POUPowerGrid.Size = New System.Drawing.Size(600, 150)
        Me.POUPowerGrid.TabIndex = 0
        '
        'POUCategoryColumn
        '
        Me.POUCategoryColumn.HeaderText = "Aircraft Category"
        Me.POUCategoryColumn.Name = "POUCategoryColumn"
        Me.POUCategoryColumn.ReadOnly = True
        '
        'POUGrndPowerColumn
        '
        Me.POUGrndPowerColumn.HeaderText = "Ground Power (kW)"
        Me.POUGrndPowerColumn.Name = "POUGrndPowerColumn"
        '
        'POUCoolingPowerColumn
        '
        Me.POUCoolingPowerColumn.HeaderText = "Cooling Power (kW)"
        Me.POUCoolingPowerColumn.Name = "POUCoolingPowerColumn"
        '
        'POUHeatingPowerColumn
        '
        Me.POUHeatingPowerColumn.HeaderText = "Heating Power (kW)"
        Me.POUHeatingPowerColumn.Name = "POUHeatingPowerColumn"
        '
        'CentralPowerGrid
        '
        Me.CentralPowerGrid.AllowUserToAddRows = False
        Me.CentralPowerGrid.AllowUserToDeleteRows = False
        Me.CentralPowerGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CentralPowerGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CentralPowerGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CentralCategoryColumn, Me.CentralGrndPowerColumn, Me.CentralCoolingPowerColumn, Me.CentralHeatingPowerColumn})
        Me.CentralPowerGrid.Location = New System.Drawing.Point(20, 20)
        Me.CentralPowerGrid.Name = "CentralPowerGrid"
        Me.CentralPowerGrid.RowHeadersVisible = False
        Me.CentralPowerGrid.Size = New System.Drawing.Size(600, 150)
        Me.CentralPowerGrid.TabIndex = 0
        '
        'CentralCategoryColumn
        '
        Me.CentralCategoryColumn.HeaderText = "Aircraft Category"
        Me.CentralCategoryColumn.Name = "CentralCategoryColumn"
        Me.CentralCategoryColumn.ReadOnly = True
        '
        'CentralGrndPowerColumn
        '
        Me.CentralGrndPowerColumn.HeaderText = "Ground Power (kW)"
        Me.CentralGrndPowerColumn.Name = "CentralGrndPowerColumn"
        '
        'CentralCoolingPowerColumn
        '
        Me.CentralCoolingPowerColumn.HeaderText = "Cooling Power (kW)"
        Me.CentralCoolingPowerColumn.Name = "CentralCoolingPowerColumn"
        '
        'CentralHeatingPowerColumn
        '
        Me.CentralHeatingPowerColumn.HeaderText = "Heating Power (kW)"
        Me.CentralHeatingPowerColumn.Name = "CentralHeatingPowerColumn"
        '
        'CentralBoilerPowerGrid
        '
        Me.CentralBoilerPowerGrid.AllowUserToAddRows = False
        Me.CentralBoilerPowerGrid.AllowUserToDeleteRows = False
        Me.CentralBoilerPowerGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CentralBoilerPowerGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CentralBoilerPowerGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CentralBoilerCategoryColumn, Me.CentralBoilerGrndPowerColumn, Me.CentralBoilerCoolingPowerColumn, Me.CentralBoilerHeatingPowerColumn, Me.BoilerHeatingPowerColumn})
        Me.CentralBoilerPowerGrid.Location = New System.Drawing.Point(20, 20)
        Me.CentralBoilerPowerGrid.Name = "CentralBoilerPowerGrid"
        Me.CentralBoilerPowerGrid.RowHeadersVisible = False
        Me.CentralBoilerPowerGrid.Size = New System.Drawing.Size(700, 150)
        Me.CentralBoilerPowerGrid.TabIndex = 0
        '
        'CentralBoilerCategoryColumn
        '
        Me.CentralBoilerCategoryColumn.HeaderText = "Aircraft Category"
        Me.CentralBoilerCategoryColumn.Name = "CentralBoilerCategoryColumn"
        Me.CentralBoilerCategoryColumn.ReadOnly = True
        '
        'CentralBoilerGrndPowerColumn
        '
        Me.CentralBoilerGrndPowerColumn.HeaderText = "Ground Power (kW)"
        Me.CentralBoilerGrndPowerColumn.Name = "CentralBoilerGrndPowerColumn"
        '
        'CentralBoilerCoolingPowerColumn
        '
        Me.CentralBoilerCoolingPowerColumn.HeaderText = "Cooling Power (kW)"
        Me.CentralBoilerCoolingPowerColumn.Name = "CentralBoilerCoolingPowerColumn"
        '
        'CentralBoilerHeatingPowerColumn
        '
        Me.CentralBoilerHeatingPowerColumn.HeaderText = "Heating Power (kW)"
        Me.CentralBoilerHeatingPowerColumn.Name = "CentralBoilerHeatingPowerColumn"
        '
        'BoilerHeatingPowerColumn
        '
        Me.BoilerHeatingPowerColumn.HeaderText = "Boiler Heating Power (kW)"
        Me.BoilerHeatingPowerColumn.Name = "BoilerHeatingPowerColumn"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(20, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Point of Use (POU) System"
        '
        'CapPOUGrid
        '
        Me.CapPOUGrid.AllowUserToAddRows = False
        Me.CapPOUGrid.AllowUserToDeleteRows = False
        Me.CapPOUGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CapPOUGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CapPOUGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CapPOUCategoryColumn, Me.POUPowerEquipColumn, Me.POUPowerLevel1Column, Me.POUPowerLevel2Column, Me.POUPCAEquipColumn, Me.POUPCALevel1Column, Me.POUPCALevel2Column})
        Me.CapPOUGrid.Location = New System.Drawing.Point(20, 30)
        Me.CapPOUGrid.Name = "CapPOUGrid"
        Me.CapPOUGrid.RowHeadersVisible = False
        Me.CapPOUGrid.Size = New System.Drawing.Size(900, 160)
        Me.CapPOUGrid.TabIndex = 0
        '
        'CapPOUCategoryColumn
        '
        Me.CapPOUCategoryColumn.HeaderText = "Aircraft Category"
        Me.CapPOUCategoryColumn.Name = "CapPOUCategoryColumn"
        Me.CapPOUCategoryColumn.ReadOnly = True
        '
        'POUPowerEquipColumn
        '
        Me.POUPowerEquipColumn.HeaderText = "POU Power Equipment ($/gate)"
        Me.POUPowerEquipColumn.Name = "POUPowerEquipColumn"
        '
        'POUPowerLevel1Column
        '
        Me.POUPowerLevel1Column.HeaderText = "POU Power Level 1 ($/gate)"
        Me.POUPowerLevel1Column.Name = "POUPowerLevel1Column"
        '
        'POUPowerLevel2Column
        '
        Me.POUPowerLevel2Column.HeaderText = "POU Power Level 2 ($/gate)"
        Me.POUPowerLevel2Column.Name = "POUPowerLevel2Column"
        '
        'POUPCAEquipColumn
        '
        Me.POUPCAEquipColumn.HeaderText = "PCA Equipment ($/gate)"
        Me.POUPCAEquipColumn.Name = "POUPCAEquipColumn"
        '
        'POUPCALevel1Column
        '
        Me.POUPCALevel1Column.HeaderText = "PCA Level 1 ($/gate)"
        Me.POUPCALevel1Column.Name = "POUPCALevel1Column"
        '
        'POUPCALevel2Column
        '
        Me.POUPCALevel2Column.HeaderText = "PCA Level 2 ($/gate)"
        Me.POUPCALevel2Column.Name = "POUPCALevel2Column"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(20, 210)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Central System"
        '
        'CapCentralGrid
        '
        Me.CapCentralGrid.AllowUserToAddRows = False
        Me.CapCentralGrid.AllowUserToDeleteRows = False
        Me.CapCentralGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CapCentralGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CapCentralGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CapCentralCategoryColumn, Me.CentralPowerEquipColumn, Me.CentralPCAEquipColumn})
        Me.CapCentralGrid.Location = New System.Drawing.Point(20, 228)
        Me.CapCentralGrid.Name = "CapCentralGrid"
        Me.CapCentralGrid.RowHeadersVisible = False
        Me.CapCentralGrid.Size = New System.Drawing.Size(600, 160)
        Me.CapCentralGrid.TabIndex = 0
        '
        'CapCentralCategoryColumn
        '
        Me.CapCentralCategoryColumn.HeaderText = "Aircraft Category"
        Me.CapCentralCategoryColumn.Name = "CapCentralCategoryColumn"
        Me.CapCentralCategoryColumn.ReadOnly = True
        '
        'CentralPowerEquipColumn
        '
        Me.CentralPowerEquipColumn.HeaderText = "Central Power Equipment ($/gate)"
        Me.CentralPowerEquipColumn.Name = "CentralPowerEquipColumn"
        '
        'CentralPCAEquipColumn
        '
        Me.CentralPCAEquipColumn.HeaderText = "Central PCA Equipment ($/gate)"
        Me.CentralPCAEquipColumn.Name = "CentralPCAEquipColumn"
        '
        'MaintGrid
        '
        Me.MaintGrid.AllowUserToAddRows = False
        Me.MaintGrid.AllowUserToDeleteRows = False
        Me.MaintGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.MaintGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MaintGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MaintNumGatesColumn, Me.MaintPOUColumn, Me.MaintCentralColumn})
        Me.MaintGrid.Location = New System.Drawing.Point(20, 20)
        Me.MaintGrid.Name = "MaintGrid"
        Me.MaintGrid.RowHeadersVisible = False
        Me.MaintGrid.Size = New System.Drawing.Size(500, 320)
        Me.MaintGrid.TabIndex = 0
        '
        'MaintNumGatesColumn
        '
        Me.MaintNumGatesColumn.HeaderText = "Number of Gates"
        Me.MaintNumGatesColumn.Name = "MaintNumGatesColumn"
        Me.MaintNumGatesColumn.ReadOnly = True
        '
        'MaintPOUColumn
        '
        Me.MaintPOUColumn.HeaderText = "POU ($/gate/year)"
        Me.MaintPOUColumn.Name = "MaintPOUColumn"
        '
        'MaintCentralColumn
        '
        Me.MaintCentralColumn.HeaderText = "Central ($/gate/year)"
        Me.MaintCentralColumn.Name = "MaintCentralColumn"
        '
        'AGP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 504)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "AGP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Airport Ground Power"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.StudySetupTab.ResumeLayout(False)
        Me.StudySetupTab.PerformLayout()
        Me.AirportSpecificInputTab.ResumeLayout(False)
        Me.AirportSpecificInputTab.PerformLayout()
        Me.OperationsTab.ResumeLayout(False)
        Me.OperationsTab.PerformLayout()
        Me.APUEFTab.ResumeLayout(False)
        Me.APUEFTab.PerformLayout()
        Me.AltSysEFTab.ResumeLayout(False)
        Me.AltSysEFTab.PerformLayout()
        Me.POUPowerTab.ResumeLayout(False)
        Me.POUPowerTab.PerformLayout()
        Me.CentralPowerTab.ResumeLayout(False)
        Me.CentralPowerTab.PerformLayout()
        Me.CentralBoilerPowerTab.ResumeLayout(False)
        Me.CentralBoilerPowerTab.PerformLayout()
        Me.CapitalCostsTab.ResumeLayout(False)
        Me.CapitalCostsTab.PerformLayout()
        Me.MaintCostsTab.ResumeLayout(False)
        Me.MaintCostsTab.PerformLayout()
        CType(Me.LTOGatesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.APUEFGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POUPowerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CentralPowerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CentralBoilerPowerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapPOUGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapCentralGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaintGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewResultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenResultsInExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsersGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents StudySetupTab As System.Windows.Forms.TabPage
    Friend WithEvents AirportSpecificInputTab As System.Windows.Forms.TabPage
    Friend WithEvents OperationsTab As System.Windows.Forms.TabPage
    Friend WithEvents APUEFTab As System.Windows.Forms.TabPage
    Friend WithEvents AltSysEFTab As System.Windows.Forms.TabPage
    Friend WithEvents POUPowerTab As System.Windows.Forms.TabPage
    Friend WithEvents CentralPowerTab As System.Windows.Forms.TabPage
    Friend WithEvents CentralBoilerPowerTab As System.Windows.Forms.TabPage
    Friend WithEvents CapitalCostsTab As System.Windows.Forms.TabPage
    Friend WithEvents MaintCostsTab As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StudyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumberYearsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ColdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NeutralTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents HotTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TotalWeatherTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents JetFuelCostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents AvgElecCostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents AvgNatGasCostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RegDistButton As System.Windows.Forms.Button
    Friend WithEvents LTOGatesGrid As System.Windows.Forms.DataGridView
    Friend WithEvents LTOGatesCategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumLTOsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumGatesColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpGrid As System.Windows.Forms.DataGridView
    Friend WithEvents OpCategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents APUStartColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GateInColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainEngineStartColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GateOutColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents APUEFGrid As System.Windows.Forms.DataGridView
    Friend WithEvents APUEFCategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NL_FFColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NL_EICO2Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NL_EICOColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NL_EITHCColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NL_EINOxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ECS_FFColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ECS_EICO2Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ECS_EICOColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ECS_EITHCColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ECS_EINOxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MES_FFColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MES_EICO2Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MES_EICOColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MES_EITHCColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MES_EINOxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Electric_CO2EFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Electric_COEFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Electric_VOCEFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Electric_NOxEFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NatGas_CO2EFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NatGas_COEFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents NatGas_VOCEFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NatGas_NOxEFTextBox As System.Windows.Forms.TextBox
    Friend WithEvents POUPowerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents POUCategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POUGrndPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POUCoolingPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POUHeatingPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentralPowerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CentralCategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentralGrndPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentralCoolingPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentralHeatingPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentralBoilerPowerGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CentralBoilerCategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentralBoilerGrndPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentralBoilerCoolingPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentralBoilerHeatingPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BoilerHeatingPowerColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CapPOUGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CapPOUCategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POUPowerEquipColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POUPowerLevel1Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POUPowerLevel2Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POUPCAEquipColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POUPCALevel1Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POUPCALevel2Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CapCentralGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CapCentralCategoryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentralPowerEquipColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentralPCAEquipColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaintGrid As System.Windows.Forms.DataGridView
    Friend WithEvents MaintNumGatesColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaintPOUColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaintCentralColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
