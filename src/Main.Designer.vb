Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.lblProgramName = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtbxReportDirectory = New System.Windows.Forms.TextBox()
        Me.btnClearResults = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.grpbxHelp = New System.Windows.Forms.GroupBox()
        Me.txbxHelp = New System.Windows.Forms.TextBox()
        Me.btnSaveResults = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDemo = New System.Windows.Forms.Button()
        Me.bgWorker = New System.ComponentModel.BackgroundWorker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblStatusCaption = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.tlpContainer = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpLanguage = New System.Windows.Forms.TableLayoutPanel()
        Me.cbLanguage = New System.Windows.Forms.ComboBox()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TpTestSetup = New System.Windows.Forms.TabPage()
        Me.PSetup = New System.Windows.Forms.Panel()
        Me.btnTestSetUp_Help = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbLCRmeter = New System.Windows.Forms.ComboBox()
        Me.nudVoltage = New System.Windows.Forms.NumericUpDown()
        Me.lblTestVoltage = New System.Windows.Forms.Label()
        Me.btnIntegration_Help = New System.Windows.Forms.Button()
        Me.cmbUnits = New System.Windows.Forms.ComboBox()
        Me.lblIntegration = New System.Windows.Forms.Label()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.cmbIntegration = New System.Windows.Forms.ComboBox()
        Me.lblFrequency = New System.Windows.Forms.Label()
        Me.nudFrequency = New System.Windows.Forms.NumericUpDown()
        Me.btnLCRselect_Help = New System.Windows.Forms.Button()
        Me.btnFreq_Help = New System.Windows.Forms.Button()
        Me.btnVolts_Help = New System.Windows.Forms.Button()
        Me.btnUOM_Help = New System.Windows.Forms.Button()
        Me.nudHiNode = New System.Windows.Forms.NumericUpDown()
        Me.gpDC100 = New System.Windows.Forms.GroupBox()
        Me.lblMaxCurrent = New System.Windows.Forms.Label()
        Me.lblSteps = New System.Windows.Forms.Label()
        Me.nudSteps = New System.Windows.Forms.NumericUpDown()
        Me.nudMaxCurrent = New System.Windows.Forms.NumericUpDown()
        Me.lblMinCurrent = New System.Windows.Forms.Label()
        Me.nudMinCurrent = New System.Windows.Forms.NumericUpDown()
        Me.btnMinCurrent_Help = New System.Windows.Forms.Button()
        Me.btnSteps_Help = New System.Windows.Forms.Button()
        Me.btnMaxCurrent_Help = New System.Windows.Forms.Button()
        Me.lblHiNode = New System.Windows.Forms.Label()
        Me.nudLoNode = New System.Windows.Forms.NumericUpDown()
        Me.btnAbort_Help = New System.Windows.Forms.Button()
        Me.lblLoNode = New System.Windows.Forms.Label()
        Me.btnStart_Help = New System.Windows.Forms.Button()
        Me.btnAbort = New System.Windows.Forms.Button()
        Me.btnLoNode_Help = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.lblNumDC1000 = New System.Windows.Forms.Label()
        Me.lblDC1000 = New System.Windows.Forms.Label()
        Me.btnHiNode_Help = New System.Windows.Forms.Button()
        Me.PEnterRXManualMode = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblNote = New System.Windows.Forms.Label()
        Me.LblEnterRXStatus = New System.Windows.Forms.Label()
        Me.BtnEnterRXCancelManualMode = New System.Windows.Forms.Button()
        Me.BtnEnterRXNextManualMode = New System.Windows.Forms.Button()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.LblEnterRXManualMode = New System.Windows.Forms.Label()
        Me.PRXEntries = New System.Windows.Forms.Panel()
        Me.TxtR = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtX = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RbKiloX = New System.Windows.Forms.RadioButton()
        Me.RbX = New System.Windows.Forms.RadioButton()
        Me.RbMilliX = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.RbKiloR = New System.Windows.Forms.RadioButton()
        Me.RbR = New System.Windows.Forms.RadioButton()
        Me.RbMilliR = New System.Windows.Forms.RadioButton()
        Me.TpComp = New System.Windows.Forms.TabPage()
        Me.btnClearCompensation = New System.Windows.Forms.Button()
        Me.grbxSCcomp = New System.Windows.Forms.GroupBox()
        Me.btnSCcomp_Help = New System.Windows.Forms.Button()
        Me.lblSCCompR = New System.Windows.Forms.Label()
        Me.txbxSCCompX = New System.Windows.Forms.TextBox()
        Me.lblSCCompX = New System.Windows.Forms.Label()
        Me.txbxSCCompR = New System.Windows.Forms.TextBox()
        Me.btnSCcomp = New System.Windows.Forms.Button()
        Me.GbSCComp = New System.Windows.Forms.GroupBox()
        Me.BtnSCComp_Help_Click_ManualMode = New System.Windows.Forms.Button()
        Me.PSCComp = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RbSCXMilli = New System.Windows.Forms.RadioButton()
        Me.RbSCXMicro = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RbSCRMicro = New System.Windows.Forms.RadioButton()
        Me.RbSCRMilli = New System.Windows.Forms.RadioButton()
        Me.TxtSCCompRManualMode = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtSCCompXManualMode = New System.Windows.Forms.TextBox()
        Me.BtnSCCompManualMode = New System.Windows.Forms.Button()
        Me.grbxOCcomp = New System.Windows.Forms.GroupBox()
        Me.btnOCcomp_Help = New System.Windows.Forms.Button()
        Me.lblOCCompR = New System.Windows.Forms.Label()
        Me.txbxOCCompX = New System.Windows.Forms.TextBox()
        Me.lblOCCompX = New System.Windows.Forms.Label()
        Me.txbxOCCompR = New System.Windows.Forms.TextBox()
        Me.btnOCcomp = New System.Windows.Forms.Button()
        Me.GbOCComp = New System.Windows.Forms.GroupBox()
        Me.BtnOCComp_Help_Click_ManualMode = New System.Windows.Forms.Button()
        Me.POCComp = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RbOCXKilo = New System.Windows.Forms.RadioButton()
        Me.RbOCXMega = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RbOCRKilo = New System.Windows.Forms.RadioButton()
        Me.RbOCRMega = New System.Windows.Forms.RadioButton()
        Me.TxtOCCompRManualMode = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtOCCompXManualMode = New System.Windows.Forms.TextBox()
        Me.BtnOCCompManualMode = New System.Windows.Forms.Button()
        Me.TpComms = New System.Windows.Forms.TabPage()
        Me.grpbxLCRcom = New System.Windows.Forms.GroupBox()
        Me.btnLCR_IEEE_Help = New System.Windows.Forms.Button()
        Me.btnTestLCRCommHelp = New System.Windows.Forms.Button()
        Me.optUSB = New System.Windows.Forms.RadioButton()
        Me.btnTestLCRComm = New System.Windows.Forms.Button()
        Me.nudGPIBAddr = New System.Windows.Forms.NumericUpDown()
        Me.optGPIB = New System.Windows.Forms.RadioButton()
        Me.lblLCR2 = New System.Windows.Forms.Label()
        Me.grpbxDC1000comms = New System.Windows.Forms.GroupBox()
        Me.cmboboxPortSelect = New System.Windows.Forms.ComboBox()
        Me.lblCOMM2 = New System.Windows.Forms.Label()
        Me.btnTestCommHelp = New System.Windows.Forms.Button()
        Me.btnDC_RS232_Help = New System.Windows.Forms.Button()
        Me.btnTestComm = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnDemo_Help = New System.Windows.Forms.Button()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnDC1000ErrorCode_Help = New System.Windows.Forms.Button()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ProgramName = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.HeightDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SizeTypeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpbxHelp.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tlpContainer.SuspendLayout()
        Me.tlpLanguage.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TpTestSetup.SuspendLayout()
        Me.PSetup.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudVoltage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHiNode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpDC100.SuspendLayout()
        CType(Me.nudSteps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMaxCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLoNode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PEnterRXManualMode.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.PRXEntries.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TpComp.SuspendLayout()
        Me.grbxSCcomp.SuspendLayout()
        Me.GbSCComp.SuspendLayout()
        Me.PSCComp.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grbxOCcomp.SuspendLayout()
        Me.GbOCComp.SuspendLayout()
        Me.POCComp.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TpComms.SuspendLayout()
        Me.grpbxLCRcom.SuspendLayout()
        CType(Me.nudGPIBAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxDC1000comms.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProgramName
        '
        resources.ApplyResources(Me.lblProgramName, "lblProgramName")
        Me.lblProgramName.Name = "lblProgramName"
        '
        'btnBrowse
        '
        resources.ApplyResources(Me.btnBrowse, "btnBrowse")
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtbxReportDirectory
        '
        resources.ApplyResources(Me.txtbxReportDirectory, "txtbxReportDirectory")
        Me.txtbxReportDirectory.Name = "txtbxReportDirectory"
        '
        'btnClearResults
        '
        Me.btnClearResults.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btnClearResults, "btnClearResults")
        Me.btnClearResults.Name = "btnClearResults"
        Me.btnClearResults.UseVisualStyleBackColor = False
        '
        'grpbxHelp
        '
        Me.tlpContainer.SetColumnSpan(Me.grpbxHelp, 7)
        Me.grpbxHelp.Controls.Add(Me.txbxHelp)
        resources.ApplyResources(Me.grpbxHelp, "grpbxHelp")
        Me.grpbxHelp.Name = "grpbxHelp"
        Me.grpbxHelp.TabStop = False
        '
        'txbxHelp
        '
        Me.txbxHelp.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txbxHelp, "txbxHelp")
        Me.txbxHelp.Name = "txbxHelp"
        Me.txbxHelp.ReadOnly = True
        '
        'btnSaveResults
        '
        Me.btnSaveResults.BackColor = System.Drawing.Color.Aqua
        resources.ApplyResources(Me.btnSaveResults, "btnSaveResults")
        Me.btnSaveResults.Name = "btnSaveResults"
        Me.btnSaveResults.UseVisualStyleBackColor = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btnDemo
        '
        Me.btnDemo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btnDemo, "btnDemo")
        Me.btnDemo.Name = "btnDemo"
        Me.btnDemo.UseVisualStyleBackColor = False
        '
        'bgWorker
        '
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpContainer.SetColumnSpan(Me.Panel2, 5)
        Me.Panel2.Controls.Add(Me.lblStatusCaption)
        Me.Panel2.Controls.Add(Me.lblStatus)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'lblStatusCaption
        '
        resources.ApplyResources(Me.lblStatusCaption, "lblStatusCaption")
        Me.lblStatusCaption.ForeColor = System.Drawing.Color.Blue
        Me.lblStatusCaption.Name = "lblStatusCaption"
        '
        'lblStatus
        '
        resources.ApplyResources(Me.lblStatus, "lblStatus")
        Me.lblStatus.ForeColor = System.Drawing.Color.Blue
        Me.lblStatus.Name = "lblStatus"
        '
        'tlpContainer
        '
        resources.ApplyResources(Me.tlpContainer, "tlpContainer")
        Me.tlpContainer.Controls.Add(Me.tlpLanguage, 6, 0)
        Me.tlpContainer.Controls.Add(Me.grpbxHelp, 1, 6)
        Me.tlpContainer.Controls.Add(Me.TabControl, 1, 2)
        Me.tlpContainer.Controls.Add(Me.Panel3, 3, 4)
        Me.tlpContainer.Controls.Add(Me.Panel2, 3, 3)
        Me.tlpContainer.Controls.Add(Me.TabControl2, 3, 2)
        Me.tlpContainer.Controls.Add(Me.PictureBox1, 1, 0)
        Me.tlpContainer.Controls.Add(Me.lblProgramName, 4, 1)
        Me.tlpContainer.Controls.Add(Me.ProgramName, 3, 1)
        Me.tlpContainer.Name = "tlpContainer"
        '
        'tlpLanguage
        '
        resources.ApplyResources(Me.tlpLanguage, "tlpLanguage")
        Me.tlpLanguage.Controls.Add(Me.cbLanguage, 1, 0)
        Me.tlpLanguage.Controls.Add(Me.lblLanguage, 0, 0)
        Me.tlpLanguage.Name = "tlpLanguage"
        '
        'cbLanguage
        '
        resources.ApplyResources(Me.cbLanguage, "cbLanguage")
        Me.cbLanguage.FormattingEnabled = True
        Me.cbLanguage.Items.AddRange(New Object() {resources.GetString("cbLanguage.Items"), resources.GetString("cbLanguage.Items1")})
        Me.cbLanguage.Name = "cbLanguage"
        '
        'lblLanguage
        '
        resources.ApplyResources(Me.lblLanguage, "lblLanguage")
        Me.lblLanguage.Name = "lblLanguage"
        '
        'TabControl
        '
        Me.tlpContainer.SetColumnSpan(Me.TabControl, 2)
        Me.TabControl.Controls.Add(Me.TpTestSetup)
        Me.TabControl.Controls.Add(Me.TpComp)
        Me.TabControl.Controls.Add(Me.TpComms)
        resources.ApplyResources(Me.TabControl, "TabControl")
        Me.TabControl.Name = "TabControl"
        Me.tlpContainer.SetRowSpan(Me.TabControl, 4)
        Me.TabControl.SelectedIndex = 0
        '
        'TpTestSetup
        '
        Me.TpTestSetup.BackColor = System.Drawing.SystemColors.Control
        Me.TpTestSetup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TpTestSetup.Controls.Add(Me.PSetup)
        Me.TpTestSetup.Controls.Add(Me.PEnterRXManualMode)
        resources.ApplyResources(Me.TpTestSetup, "TpTestSetup")
        Me.TpTestSetup.Name = "TpTestSetup"
        '
        'PSetup
        '
        Me.PSetup.Controls.Add(Me.btnTestSetUp_Help)
        Me.PSetup.Controls.Add(Me.GroupBox1)
        Me.PSetup.Controls.Add(Me.nudHiNode)
        Me.PSetup.Controls.Add(Me.gpDC100)
        Me.PSetup.Controls.Add(Me.lblHiNode)
        Me.PSetup.Controls.Add(Me.nudLoNode)
        Me.PSetup.Controls.Add(Me.btnAbort_Help)
        Me.PSetup.Controls.Add(Me.lblLoNode)
        Me.PSetup.Controls.Add(Me.btnStart_Help)
        Me.PSetup.Controls.Add(Me.btnAbort)
        Me.PSetup.Controls.Add(Me.btnLoNode_Help)
        Me.PSetup.Controls.Add(Me.btnStart)
        Me.PSetup.Controls.Add(Me.lblNumDC1000)
        Me.PSetup.Controls.Add(Me.lblDC1000)
        Me.PSetup.Controls.Add(Me.btnHiNode_Help)
        resources.ApplyResources(Me.PSetup, "PSetup")
        Me.PSetup.Name = "PSetup"
        '
        'btnTestSetUp_Help
        '
        Me.btnTestSetUp_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnTestSetUp_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnTestSetUp_Help.FlatAppearance.BorderSize = 0
        Me.btnTestSetUp_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnTestSetUp_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnTestSetUp_Help, "btnTestSetUp_Help")
        Me.btnTestSetUp_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTestSetUp_Help.Name = "btnTestSetUp_Help"
        Me.btnTestSetUp_Help.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbLCRmeter)
        Me.GroupBox1.Controls.Add(Me.nudVoltage)
        Me.GroupBox1.Controls.Add(Me.lblTestVoltage)
        Me.GroupBox1.Controls.Add(Me.btnIntegration_Help)
        Me.GroupBox1.Controls.Add(Me.cmbUnits)
        Me.GroupBox1.Controls.Add(Me.lblIntegration)
        Me.GroupBox1.Controls.Add(Me.lblUnits)
        Me.GroupBox1.Controls.Add(Me.cmbIntegration)
        Me.GroupBox1.Controls.Add(Me.lblFrequency)
        Me.GroupBox1.Controls.Add(Me.nudFrequency)
        Me.GroupBox1.Controls.Add(Me.btnLCRselect_Help)
        Me.GroupBox1.Controls.Add(Me.btnFreq_Help)
        Me.GroupBox1.Controls.Add(Me.btnVolts_Help)
        Me.GroupBox1.Controls.Add(Me.btnUOM_Help)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmbLCRmeter
        '
        Me.cmbLCRmeter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbLCRmeter, "cmbLCRmeter")
        Me.cmbLCRmeter.FormattingEnabled = True
        Me.cmbLCRmeter.Items.AddRange(New Object() {resources.GetString("cmbLCRmeter.Items"), resources.GetString("cmbLCRmeter.Items1"), resources.GetString("cmbLCRmeter.Items2"), resources.GetString("cmbLCRmeter.Items3"), resources.GetString("cmbLCRmeter.Items4"), resources.GetString("cmbLCRmeter.Items5"), resources.GetString("cmbLCRmeter.Items6"), resources.GetString("cmbLCRmeter.Items7"), resources.GetString("cmbLCRmeter.Items8"), resources.GetString("cmbLCRmeter.Items9"), resources.GetString("cmbLCRmeter.Items10"), resources.GetString("cmbLCRmeter.Items11"), resources.GetString("cmbLCRmeter.Items12")})
        Me.cmbLCRmeter.Name = "cmbLCRmeter"
        '
        'nudVoltage
        '
        Me.nudVoltage.DecimalPlaces = 3
        resources.ApplyResources(Me.nudVoltage, "nudVoltage")
        Me.nudVoltage.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.nudVoltage.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudVoltage.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.nudVoltage.Name = "nudVoltage"
        Me.nudVoltage.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTestVoltage
        '
        resources.ApplyResources(Me.lblTestVoltage, "lblTestVoltage")
        Me.lblTestVoltage.Name = "lblTestVoltage"
        '
        'btnIntegration_Help
        '
        Me.btnIntegration_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnIntegration_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnIntegration_Help.FlatAppearance.BorderSize = 0
        Me.btnIntegration_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnIntegration_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnIntegration_Help, "btnIntegration_Help")
        Me.btnIntegration_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnIntegration_Help.Name = "btnIntegration_Help"
        Me.btnIntegration_Help.UseVisualStyleBackColor = True
        '
        'cmbUnits
        '
        Me.cmbUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbUnits, "cmbUnits")
        Me.cmbUnits.FormattingEnabled = True
        Me.cmbUnits.Items.AddRange(New Object() {resources.GetString("cmbUnits.Items"), resources.GetString("cmbUnits.Items1"), resources.GetString("cmbUnits.Items2"), resources.GetString("cmbUnits.Items3"), resources.GetString("cmbUnits.Items4")})
        Me.cmbUnits.Name = "cmbUnits"
        '
        'lblIntegration
        '
        resources.ApplyResources(Me.lblIntegration, "lblIntegration")
        Me.lblIntegration.Name = "lblIntegration"
        '
        'lblUnits
        '
        resources.ApplyResources(Me.lblUnits, "lblUnits")
        Me.lblUnits.Name = "lblUnits"
        '
        'cmbIntegration
        '
        Me.cmbIntegration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIntegration, "cmbIntegration")
        Me.cmbIntegration.FormattingEnabled = True
        Me.cmbIntegration.Items.AddRange(New Object() {resources.GetString("cmbIntegration.Items"), resources.GetString("cmbIntegration.Items1"), resources.GetString("cmbIntegration.Items2")})
        Me.cmbIntegration.Name = "cmbIntegration"
        '
        'lblFrequency
        '
        resources.ApplyResources(Me.lblFrequency, "lblFrequency")
        Me.lblFrequency.Name = "lblFrequency"
        '
        'nudFrequency
        '
        resources.ApplyResources(Me.nudFrequency, "nudFrequency")
        Me.nudFrequency.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudFrequency.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudFrequency.Name = "nudFrequency"
        Me.nudFrequency.Value = New Decimal(New Integer() {3000000, 0, 0, 0})
        '
        'btnLCRselect_Help
        '
        Me.btnLCRselect_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnLCRselect_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnLCRselect_Help.FlatAppearance.BorderSize = 0
        Me.btnLCRselect_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnLCRselect_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnLCRselect_Help, "btnLCRselect_Help")
        Me.btnLCRselect_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnLCRselect_Help.Name = "btnLCRselect_Help"
        Me.btnLCRselect_Help.UseVisualStyleBackColor = True
        '
        'btnFreq_Help
        '
        Me.btnFreq_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnFreq_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnFreq_Help.FlatAppearance.BorderSize = 0
        Me.btnFreq_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnFreq_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnFreq_Help, "btnFreq_Help")
        Me.btnFreq_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnFreq_Help.Name = "btnFreq_Help"
        Me.btnFreq_Help.UseVisualStyleBackColor = True
        '
        'btnVolts_Help
        '
        Me.btnVolts_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnVolts_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnVolts_Help.FlatAppearance.BorderSize = 0
        Me.btnVolts_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnVolts_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnVolts_Help, "btnVolts_Help")
        Me.btnVolts_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnVolts_Help.Name = "btnVolts_Help"
        Me.btnVolts_Help.UseVisualStyleBackColor = True
        '
        'btnUOM_Help
        '
        Me.btnUOM_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnUOM_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnUOM_Help.FlatAppearance.BorderSize = 0
        Me.btnUOM_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnUOM_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnUOM_Help, "btnUOM_Help")
        Me.btnUOM_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnUOM_Help.Name = "btnUOM_Help"
        Me.btnUOM_Help.UseVisualStyleBackColor = True
        '
        'nudHiNode
        '
        resources.ApplyResources(Me.nudHiNode, "nudHiNode")
        Me.nudHiNode.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudHiNode.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudHiNode.Name = "nudHiNode"
        Me.nudHiNode.Value = New Decimal(New Integer() {13, 0, 0, 0})
        '
        'gpDC100
        '
        Me.gpDC100.Controls.Add(Me.lblMaxCurrent)
        Me.gpDC100.Controls.Add(Me.lblSteps)
        Me.gpDC100.Controls.Add(Me.nudSteps)
        Me.gpDC100.Controls.Add(Me.nudMaxCurrent)
        Me.gpDC100.Controls.Add(Me.lblMinCurrent)
        Me.gpDC100.Controls.Add(Me.nudMinCurrent)
        Me.gpDC100.Controls.Add(Me.btnMinCurrent_Help)
        Me.gpDC100.Controls.Add(Me.btnSteps_Help)
        Me.gpDC100.Controls.Add(Me.btnMaxCurrent_Help)
        resources.ApplyResources(Me.gpDC100, "gpDC100")
        Me.gpDC100.Name = "gpDC100"
        Me.gpDC100.TabStop = False
        '
        'lblMaxCurrent
        '
        resources.ApplyResources(Me.lblMaxCurrent, "lblMaxCurrent")
        Me.lblMaxCurrent.Name = "lblMaxCurrent"
        '
        'lblSteps
        '
        resources.ApplyResources(Me.lblSteps, "lblSteps")
        Me.lblSteps.Name = "lblSteps"
        '
        'nudSteps
        '
        resources.ApplyResources(Me.nudSteps, "nudSteps")
        Me.nudSteps.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudSteps.Name = "nudSteps"
        Me.nudSteps.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nudMaxCurrent
        '
        Me.nudMaxCurrent.DecimalPlaces = 2
        resources.ApplyResources(Me.nudMaxCurrent, "nudMaxCurrent")
        Me.nudMaxCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudMaxCurrent.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudMaxCurrent.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudMaxCurrent.Name = "nudMaxCurrent"
        Me.nudMaxCurrent.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblMinCurrent
        '
        resources.ApplyResources(Me.lblMinCurrent, "lblMinCurrent")
        Me.lblMinCurrent.Name = "lblMinCurrent"
        '
        'nudMinCurrent
        '
        Me.nudMinCurrent.DecimalPlaces = 2
        resources.ApplyResources(Me.nudMinCurrent, "nudMinCurrent")
        Me.nudMinCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudMinCurrent.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudMinCurrent.Name = "nudMinCurrent"
        '
        'btnMinCurrent_Help
        '
        Me.btnMinCurrent_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnMinCurrent_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMinCurrent_Help.FlatAppearance.BorderSize = 0
        Me.btnMinCurrent_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnMinCurrent_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnMinCurrent_Help, "btnMinCurrent_Help")
        Me.btnMinCurrent_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnMinCurrent_Help.Name = "btnMinCurrent_Help"
        Me.btnMinCurrent_Help.UseVisualStyleBackColor = True
        '
        'btnSteps_Help
        '
        Me.btnSteps_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnSteps_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSteps_Help.FlatAppearance.BorderSize = 0
        Me.btnSteps_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnSteps_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnSteps_Help, "btnSteps_Help")
        Me.btnSteps_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSteps_Help.Name = "btnSteps_Help"
        Me.btnSteps_Help.UseVisualStyleBackColor = True
        '
        'btnMaxCurrent_Help
        '
        Me.btnMaxCurrent_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnMaxCurrent_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMaxCurrent_Help.FlatAppearance.BorderSize = 0
        Me.btnMaxCurrent_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnMaxCurrent_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnMaxCurrent_Help, "btnMaxCurrent_Help")
        Me.btnMaxCurrent_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnMaxCurrent_Help.Name = "btnMaxCurrent_Help"
        Me.btnMaxCurrent_Help.UseVisualStyleBackColor = True
        '
        'lblHiNode
        '
        resources.ApplyResources(Me.lblHiNode, "lblHiNode")
        Me.lblHiNode.Name = "lblHiNode"
        '
        'nudLoNode
        '
        resources.ApplyResources(Me.nudLoNode, "nudLoNode")
        Me.nudLoNode.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudLoNode.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudLoNode.Name = "nudLoNode"
        Me.nudLoNode.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'btnAbort_Help
        '
        Me.btnAbort_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnAbort_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnAbort_Help.FlatAppearance.BorderSize = 0
        Me.btnAbort_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnAbort_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnAbort_Help, "btnAbort_Help")
        Me.btnAbort_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnAbort_Help.Name = "btnAbort_Help"
        Me.btnAbort_Help.UseVisualStyleBackColor = True
        '
        'lblLoNode
        '
        resources.ApplyResources(Me.lblLoNode, "lblLoNode")
        Me.lblLoNode.Name = "lblLoNode"
        '
        'btnStart_Help
        '
        Me.btnStart_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnStart_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnStart_Help.FlatAppearance.BorderSize = 0
        Me.btnStart_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnStart_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnStart_Help, "btnStart_Help")
        Me.btnStart_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnStart_Help.Name = "btnStart_Help"
        Me.btnStart_Help.UseVisualStyleBackColor = True
        '
        'btnAbort
        '
        Me.btnAbort.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.btnAbort, "btnAbort")
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.UseVisualStyleBackColor = False
        '
        'btnLoNode_Help
        '
        Me.btnLoNode_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnLoNode_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnLoNode_Help.FlatAppearance.BorderSize = 0
        Me.btnLoNode_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnLoNode_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnLoNode_Help, "btnLoNode_Help")
        Me.btnLoNode_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnLoNode_Help.Name = "btnLoNode_Help"
        Me.btnLoNode_Help.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.btnStart, "btnStart")
        Me.btnStart.Name = "btnStart"
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'lblNumDC1000
        '
        resources.ApplyResources(Me.lblNumDC1000, "lblNumDC1000")
        Me.lblNumDC1000.Name = "lblNumDC1000"
        '
        'lblDC1000
        '
        resources.ApplyResources(Me.lblDC1000, "lblDC1000")
        Me.lblDC1000.Name = "lblDC1000"
        '
        'btnHiNode_Help
        '
        Me.btnHiNode_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnHiNode_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnHiNode_Help.FlatAppearance.BorderSize = 0
        Me.btnHiNode_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnHiNode_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnHiNode_Help, "btnHiNode_Help")
        Me.btnHiNode_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnHiNode_Help.Name = "btnHiNode_Help"
        Me.btnHiNode_Help.UseVisualStyleBackColor = True
        '
        'PEnterRXManualMode
        '
        Me.PEnterRXManualMode.Controls.Add(Me.Label8)
        Me.PEnterRXManualMode.Controls.Add(Me.LblNote)
        Me.PEnterRXManualMode.Controls.Add(Me.LblEnterRXStatus)
        Me.PEnterRXManualMode.Controls.Add(Me.BtnEnterRXCancelManualMode)
        Me.PEnterRXManualMode.Controls.Add(Me.BtnEnterRXNextManualMode)
        Me.PEnterRXManualMode.Controls.Add(Me.Panel11)
        Me.PEnterRXManualMode.Controls.Add(Me.PRXEntries)
        resources.ApplyResources(Me.PEnterRXManualMode, "PEnterRXManualMode")
        Me.PEnterRXManualMode.Name = "PEnterRXManualMode"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'LblNote
        '
        resources.ApplyResources(Me.LblNote, "LblNote")
        Me.LblNote.Name = "LblNote"
        '
        'LblEnterRXStatus
        '
        resources.ApplyResources(Me.LblEnterRXStatus, "LblEnterRXStatus")
        Me.LblEnterRXStatus.Name = "LblEnterRXStatus"
        '
        'BtnEnterRXCancelManualMode
        '
        Me.BtnEnterRXCancelManualMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.BtnEnterRXCancelManualMode, "BtnEnterRXCancelManualMode")
        Me.BtnEnterRXCancelManualMode.Name = "BtnEnterRXCancelManualMode"
        Me.BtnEnterRXCancelManualMode.UseVisualStyleBackColor = False
        '
        'BtnEnterRXNextManualMode
        '
        Me.BtnEnterRXNextManualMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.BtnEnterRXNextManualMode, "BtnEnterRXNextManualMode")
        Me.BtnEnterRXNextManualMode.Name = "BtnEnterRXNextManualMode"
        Me.BtnEnterRXNextManualMode.UseVisualStyleBackColor = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.LblEnterRXManualMode)
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        '
        'LblEnterRXManualMode
        '
        resources.ApplyResources(Me.LblEnterRXManualMode, "LblEnterRXManualMode")
        Me.LblEnterRXManualMode.Name = "LblEnterRXManualMode"
        '
        'PRXEntries
        '
        Me.PRXEntries.Controls.Add(Me.TxtR)
        Me.PRXEntries.Controls.Add(Me.Label6)
        Me.PRXEntries.Controls.Add(Me.Label7)
        Me.PRXEntries.Controls.Add(Me.TxtX)
        Me.PRXEntries.Controls.Add(Me.Panel9)
        Me.PRXEntries.Controls.Add(Me.Panel10)
        resources.ApplyResources(Me.PRXEntries, "PRXEntries")
        Me.PRXEntries.Name = "PRXEntries"
        '
        'TxtR
        '
        resources.ApplyResources(Me.TxtR, "TxtR")
        Me.TxtR.Name = "TxtR"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TxtX
        '
        resources.ApplyResources(Me.TxtX, "TxtX")
        Me.TxtX.Name = "TxtX"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RbKiloX)
        Me.Panel9.Controls.Add(Me.RbX)
        Me.Panel9.Controls.Add(Me.RbMilliX)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        '
        'RbKiloX
        '
        resources.ApplyResources(Me.RbKiloX, "RbKiloX")
        Me.RbKiloX.Name = "RbKiloX"
        Me.RbKiloX.UseVisualStyleBackColor = True
        '
        'RbX
        '
        resources.ApplyResources(Me.RbX, "RbX")
        Me.RbX.Checked = True
        Me.RbX.Name = "RbX"
        Me.RbX.TabStop = True
        Me.RbX.UseVisualStyleBackColor = True
        '
        'RbMilliX
        '
        resources.ApplyResources(Me.RbMilliX, "RbMilliX")
        Me.RbMilliX.Name = "RbMilliX"
        Me.RbMilliX.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RbKiloR)
        Me.Panel10.Controls.Add(Me.RbR)
        Me.Panel10.Controls.Add(Me.RbMilliR)
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        '
        'RbKiloR
        '
        resources.ApplyResources(Me.RbKiloR, "RbKiloR")
        Me.RbKiloR.Name = "RbKiloR"
        Me.RbKiloR.UseVisualStyleBackColor = True
        '
        'RbR
        '
        resources.ApplyResources(Me.RbR, "RbR")
        Me.RbR.Checked = True
        Me.RbR.Name = "RbR"
        Me.RbR.TabStop = True
        Me.RbR.UseVisualStyleBackColor = True
        '
        'RbMilliR
        '
        resources.ApplyResources(Me.RbMilliR, "RbMilliR")
        Me.RbMilliR.Name = "RbMilliR"
        Me.RbMilliR.UseVisualStyleBackColor = True
        '
        'TpComp
        '
        Me.TpComp.BackColor = System.Drawing.SystemColors.Control
        Me.TpComp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TpComp.Controls.Add(Me.btnClearCompensation)
        Me.TpComp.Controls.Add(Me.grbxSCcomp)
        Me.TpComp.Controls.Add(Me.GbSCComp)
        Me.TpComp.Controls.Add(Me.grbxOCcomp)
        Me.TpComp.Controls.Add(Me.GbOCComp)
        resources.ApplyResources(Me.TpComp, "TpComp")
        Me.TpComp.Name = "TpComp"
        '
        'btnClearCompensation
        '
        Me.btnClearCompensation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btnClearCompensation, "btnClearCompensation")
        Me.btnClearCompensation.Name = "btnClearCompensation"
        Me.btnClearCompensation.UseVisualStyleBackColor = False
        '
        'grbxSCcomp
        '
        Me.grbxSCcomp.Controls.Add(Me.btnSCcomp_Help)
        Me.grbxSCcomp.Controls.Add(Me.lblSCCompR)
        Me.grbxSCcomp.Controls.Add(Me.txbxSCCompX)
        Me.grbxSCcomp.Controls.Add(Me.lblSCCompX)
        Me.grbxSCcomp.Controls.Add(Me.txbxSCCompR)
        Me.grbxSCcomp.Controls.Add(Me.btnSCcomp)
        resources.ApplyResources(Me.grbxSCcomp, "grbxSCcomp")
        Me.grbxSCcomp.Name = "grbxSCcomp"
        Me.grbxSCcomp.TabStop = False
        '
        'btnSCcomp_Help
        '
        Me.btnSCcomp_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnSCcomp_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSCcomp_Help.FlatAppearance.BorderSize = 0
        Me.btnSCcomp_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnSCcomp_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnSCcomp_Help, "btnSCcomp_Help")
        Me.btnSCcomp_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSCcomp_Help.Name = "btnSCcomp_Help"
        Me.btnSCcomp_Help.UseVisualStyleBackColor = True
        '
        'lblSCCompR
        '
        resources.ApplyResources(Me.lblSCCompR, "lblSCCompR")
        Me.lblSCCompR.Name = "lblSCCompR"
        '
        'txbxSCCompX
        '
        resources.ApplyResources(Me.txbxSCCompX, "txbxSCCompX")
        Me.txbxSCCompX.Name = "txbxSCCompX"
        '
        'lblSCCompX
        '
        resources.ApplyResources(Me.lblSCCompX, "lblSCCompX")
        Me.lblSCCompX.Name = "lblSCCompX"
        '
        'txbxSCCompR
        '
        resources.ApplyResources(Me.txbxSCCompR, "txbxSCCompR")
        Me.txbxSCCompR.Name = "txbxSCCompR"
        '
        'btnSCcomp
        '
        Me.btnSCcomp.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.btnSCcomp, "btnSCcomp")
        Me.btnSCcomp.Name = "btnSCcomp"
        Me.btnSCcomp.UseVisualStyleBackColor = False
        '
        'GbSCComp
        '
        Me.GbSCComp.Controls.Add(Me.BtnSCComp_Help_Click_ManualMode)
        Me.GbSCComp.Controls.Add(Me.PSCComp)
        Me.GbSCComp.Controls.Add(Me.BtnSCCompManualMode)
        resources.ApplyResources(Me.GbSCComp, "GbSCComp")
        Me.GbSCComp.Name = "GbSCComp"
        Me.GbSCComp.TabStop = False
        '
        'BtnSCComp_Help_Click_ManualMode
        '
        Me.BtnSCComp_Help_Click_ManualMode.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.BtnSCComp_Help_Click_ManualMode.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.BtnSCComp_Help_Click_ManualMode.FlatAppearance.BorderSize = 0
        Me.BtnSCComp_Help_Click_ManualMode.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.BtnSCComp_Help_Click_ManualMode.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.BtnSCComp_Help_Click_ManualMode, "BtnSCComp_Help_Click_ManualMode")
        Me.BtnSCComp_Help_Click_ManualMode.ForeColor = System.Drawing.SystemColors.Control
        Me.BtnSCComp_Help_Click_ManualMode.Name = "BtnSCComp_Help_Click_ManualMode"
        Me.BtnSCComp_Help_Click_ManualMode.UseVisualStyleBackColor = True
        '
        'PSCComp
        '
        Me.PSCComp.Controls.Add(Me.Panel4)
        Me.PSCComp.Controls.Add(Me.Panel1)
        Me.PSCComp.Controls.Add(Me.TxtSCCompRManualMode)
        Me.PSCComp.Controls.Add(Me.Label3)
        Me.PSCComp.Controls.Add(Me.Label2)
        Me.PSCComp.Controls.Add(Me.TxtSCCompXManualMode)
        resources.ApplyResources(Me.PSCComp, "PSCComp")
        Me.PSCComp.Name = "PSCComp"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RbSCXMilli)
        Me.Panel4.Controls.Add(Me.RbSCXMicro)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'RbSCXMilli
        '
        resources.ApplyResources(Me.RbSCXMilli, "RbSCXMilli")
        Me.RbSCXMilli.Checked = True
        Me.RbSCXMilli.Name = "RbSCXMilli"
        Me.RbSCXMilli.TabStop = True
        Me.RbSCXMilli.UseVisualStyleBackColor = True
        '
        'RbSCXMicro
        '
        resources.ApplyResources(Me.RbSCXMicro, "RbSCXMicro")
        Me.RbSCXMicro.Name = "RbSCXMicro"
        Me.RbSCXMicro.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RbSCRMicro)
        Me.Panel1.Controls.Add(Me.RbSCRMilli)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'RbSCRMicro
        '
        resources.ApplyResources(Me.RbSCRMicro, "RbSCRMicro")
        Me.RbSCRMicro.Name = "RbSCRMicro"
        Me.RbSCRMicro.UseVisualStyleBackColor = True
        '
        'RbSCRMilli
        '
        resources.ApplyResources(Me.RbSCRMilli, "RbSCRMilli")
        Me.RbSCRMilli.Checked = True
        Me.RbSCRMilli.Name = "RbSCRMilli"
        Me.RbSCRMilli.TabStop = True
        Me.RbSCRMilli.UseVisualStyleBackColor = True
        '
        'TxtSCCompRManualMode
        '
        resources.ApplyResources(Me.TxtSCCompRManualMode, "TxtSCCompRManualMode")
        Me.TxtSCCompRManualMode.Name = "TxtSCCompRManualMode"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TxtSCCompXManualMode
        '
        resources.ApplyResources(Me.TxtSCCompXManualMode, "TxtSCCompXManualMode")
        Me.TxtSCCompXManualMode.Name = "TxtSCCompXManualMode"
        '
        'BtnSCCompManualMode
        '
        Me.BtnSCCompManualMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.BtnSCCompManualMode, "BtnSCCompManualMode")
        Me.BtnSCCompManualMode.Name = "BtnSCCompManualMode"
        Me.BtnSCCompManualMode.UseVisualStyleBackColor = False
        '
        'grbxOCcomp
        '
        Me.grbxOCcomp.Controls.Add(Me.btnOCcomp_Help)
        Me.grbxOCcomp.Controls.Add(Me.lblOCCompR)
        Me.grbxOCcomp.Controls.Add(Me.txbxOCCompX)
        Me.grbxOCcomp.Controls.Add(Me.lblOCCompX)
        Me.grbxOCcomp.Controls.Add(Me.txbxOCCompR)
        Me.grbxOCcomp.Controls.Add(Me.btnOCcomp)
        resources.ApplyResources(Me.grbxOCcomp, "grbxOCcomp")
        Me.grbxOCcomp.Name = "grbxOCcomp"
        Me.grbxOCcomp.TabStop = False
        '
        'btnOCcomp_Help
        '
        Me.btnOCcomp_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnOCcomp_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnOCcomp_Help.FlatAppearance.BorderSize = 0
        Me.btnOCcomp_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnOCcomp_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnOCcomp_Help, "btnOCcomp_Help")
        Me.btnOCcomp_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnOCcomp_Help.Name = "btnOCcomp_Help"
        Me.btnOCcomp_Help.UseVisualStyleBackColor = True
        '
        'lblOCCompR
        '
        resources.ApplyResources(Me.lblOCCompR, "lblOCCompR")
        Me.lblOCCompR.Name = "lblOCCompR"
        '
        'txbxOCCompX
        '
        resources.ApplyResources(Me.txbxOCCompX, "txbxOCCompX")
        Me.txbxOCCompX.Name = "txbxOCCompX"
        '
        'lblOCCompX
        '
        resources.ApplyResources(Me.lblOCCompX, "lblOCCompX")
        Me.lblOCCompX.Name = "lblOCCompX"
        '
        'txbxOCCompR
        '
        resources.ApplyResources(Me.txbxOCCompR, "txbxOCCompR")
        Me.txbxOCCompR.Name = "txbxOCCompR"
        '
        'btnOCcomp
        '
        Me.btnOCcomp.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.btnOCcomp, "btnOCcomp")
        Me.btnOCcomp.Name = "btnOCcomp"
        Me.btnOCcomp.UseVisualStyleBackColor = False
        '
        'GbOCComp
        '
        Me.GbOCComp.Controls.Add(Me.BtnOCComp_Help_Click_ManualMode)
        Me.GbOCComp.Controls.Add(Me.POCComp)
        Me.GbOCComp.Controls.Add(Me.BtnOCCompManualMode)
        resources.ApplyResources(Me.GbOCComp, "GbOCComp")
        Me.GbOCComp.Name = "GbOCComp"
        Me.GbOCComp.TabStop = False
        '
        'BtnOCComp_Help_Click_ManualMode
        '
        Me.BtnOCComp_Help_Click_ManualMode.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.BtnOCComp_Help_Click_ManualMode.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.BtnOCComp_Help_Click_ManualMode.FlatAppearance.BorderSize = 0
        Me.BtnOCComp_Help_Click_ManualMode.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.BtnOCComp_Help_Click_ManualMode.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.BtnOCComp_Help_Click_ManualMode, "BtnOCComp_Help_Click_ManualMode")
        Me.BtnOCComp_Help_Click_ManualMode.ForeColor = System.Drawing.SystemColors.Control
        Me.BtnOCComp_Help_Click_ManualMode.Name = "BtnOCComp_Help_Click_ManualMode"
        Me.BtnOCComp_Help_Click_ManualMode.UseVisualStyleBackColor = True
        '
        'POCComp
        '
        Me.POCComp.Controls.Add(Me.Panel6)
        Me.POCComp.Controls.Add(Me.Panel5)
        Me.POCComp.Controls.Add(Me.TxtOCCompRManualMode)
        Me.POCComp.Controls.Add(Me.Label4)
        Me.POCComp.Controls.Add(Me.Label5)
        Me.POCComp.Controls.Add(Me.TxtOCCompXManualMode)
        resources.ApplyResources(Me.POCComp, "POCComp")
        Me.POCComp.Name = "POCComp"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RbOCXKilo)
        Me.Panel6.Controls.Add(Me.RbOCXMega)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'RbOCXKilo
        '
        resources.ApplyResources(Me.RbOCXKilo, "RbOCXKilo")
        Me.RbOCXKilo.Checked = True
        Me.RbOCXKilo.Name = "RbOCXKilo"
        Me.RbOCXKilo.TabStop = True
        Me.RbOCXKilo.UseVisualStyleBackColor = True
        '
        'RbOCXMega
        '
        resources.ApplyResources(Me.RbOCXMega, "RbOCXMega")
        Me.RbOCXMega.Name = "RbOCXMega"
        Me.RbOCXMega.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RbOCRKilo)
        Me.Panel5.Controls.Add(Me.RbOCRMega)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'RbOCRKilo
        '
        resources.ApplyResources(Me.RbOCRKilo, "RbOCRKilo")
        Me.RbOCRKilo.Checked = True
        Me.RbOCRKilo.Name = "RbOCRKilo"
        Me.RbOCRKilo.TabStop = True
        Me.RbOCRKilo.UseVisualStyleBackColor = True
        '
        'RbOCRMega
        '
        resources.ApplyResources(Me.RbOCRMega, "RbOCRMega")
        Me.RbOCRMega.Name = "RbOCRMega"
        Me.RbOCRMega.UseVisualStyleBackColor = True
        '
        'TxtOCCompRManualMode
        '
        resources.ApplyResources(Me.TxtOCCompRManualMode, "TxtOCCompRManualMode")
        Me.TxtOCCompRManualMode.Name = "TxtOCCompRManualMode"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'TxtOCCompXManualMode
        '
        resources.ApplyResources(Me.TxtOCCompXManualMode, "TxtOCCompXManualMode")
        Me.TxtOCCompXManualMode.Name = "TxtOCCompXManualMode"
        '
        'BtnOCCompManualMode
        '
        Me.BtnOCCompManualMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.BtnOCCompManualMode, "BtnOCCompManualMode")
        Me.BtnOCCompManualMode.Name = "BtnOCCompManualMode"
        Me.BtnOCCompManualMode.UseVisualStyleBackColor = False
        '
        'TpComms
        '
        Me.TpComms.BackColor = System.Drawing.SystemColors.Control
        Me.TpComms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TpComms.Controls.Add(Me.grpbxLCRcom)
        Me.TpComms.Controls.Add(Me.grpbxDC1000comms)
        resources.ApplyResources(Me.TpComms, "TpComms")
        Me.TpComms.Name = "TpComms"
        '
        'grpbxLCRcom
        '
        Me.grpbxLCRcom.Controls.Add(Me.btnLCR_IEEE_Help)
        Me.grpbxLCRcom.Controls.Add(Me.btnTestLCRCommHelp)
        Me.grpbxLCRcom.Controls.Add(Me.optUSB)
        Me.grpbxLCRcom.Controls.Add(Me.btnTestLCRComm)
        Me.grpbxLCRcom.Controls.Add(Me.nudGPIBAddr)
        Me.grpbxLCRcom.Controls.Add(Me.optGPIB)
        Me.grpbxLCRcom.Controls.Add(Me.lblLCR2)
        resources.ApplyResources(Me.grpbxLCRcom, "grpbxLCRcom")
        Me.grpbxLCRcom.Name = "grpbxLCRcom"
        Me.grpbxLCRcom.TabStop = False
        '
        'btnLCR_IEEE_Help
        '
        Me.btnLCR_IEEE_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnLCR_IEEE_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnLCR_IEEE_Help.FlatAppearance.BorderSize = 0
        Me.btnLCR_IEEE_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnLCR_IEEE_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnLCR_IEEE_Help, "btnLCR_IEEE_Help")
        Me.btnLCR_IEEE_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnLCR_IEEE_Help.Name = "btnLCR_IEEE_Help"
        Me.btnLCR_IEEE_Help.UseVisualStyleBackColor = True
        '
        'btnTestLCRCommHelp
        '
        Me.btnTestLCRCommHelp.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnTestLCRCommHelp.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnTestLCRCommHelp.FlatAppearance.BorderSize = 0
        Me.btnTestLCRCommHelp.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnTestLCRCommHelp.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnTestLCRCommHelp, "btnTestLCRCommHelp")
        Me.btnTestLCRCommHelp.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTestLCRCommHelp.Name = "btnTestLCRCommHelp"
        Me.btnTestLCRCommHelp.UseVisualStyleBackColor = True
        '
        'optUSB
        '
        resources.ApplyResources(Me.optUSB, "optUSB")
        Me.optUSB.Name = "optUSB"
        Me.optUSB.UseVisualStyleBackColor = True
        '
        'btnTestLCRComm
        '
        Me.btnTestLCRComm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.btnTestLCRComm, "btnTestLCRComm")
        Me.btnTestLCRComm.Name = "btnTestLCRComm"
        Me.btnTestLCRComm.UseVisualStyleBackColor = False
        '
        'nudGPIBAddr
        '
        resources.ApplyResources(Me.nudGPIBAddr, "nudGPIBAddr")
        Me.nudGPIBAddr.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudGPIBAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudGPIBAddr.Name = "nudGPIBAddr"
        Me.nudGPIBAddr.Value = New Decimal(New Integer() {17, 0, 0, 0})
        '
        'optGPIB
        '
        resources.ApplyResources(Me.optGPIB, "optGPIB")
        Me.optGPIB.Checked = True
        Me.optGPIB.Name = "optGPIB"
        Me.optGPIB.TabStop = True
        Me.optGPIB.UseVisualStyleBackColor = True
        '
        'lblLCR2
        '
        resources.ApplyResources(Me.lblLCR2, "lblLCR2")
        Me.lblLCR2.Name = "lblLCR2"
        '
        'grpbxDC1000comms
        '
        Me.grpbxDC1000comms.Controls.Add(Me.cmboboxPortSelect)
        Me.grpbxDC1000comms.Controls.Add(Me.lblCOMM2)
        Me.grpbxDC1000comms.Controls.Add(Me.btnTestCommHelp)
        Me.grpbxDC1000comms.Controls.Add(Me.btnDC_RS232_Help)
        Me.grpbxDC1000comms.Controls.Add(Me.btnTestComm)
        resources.ApplyResources(Me.grpbxDC1000comms, "grpbxDC1000comms")
        Me.grpbxDC1000comms.Name = "grpbxDC1000comms"
        Me.grpbxDC1000comms.TabStop = False
        '
        'cmboboxPortSelect
        '
        Me.cmboboxPortSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmboboxPortSelect, "cmboboxPortSelect")
        Me.cmboboxPortSelect.FormattingEnabled = True
        Me.cmboboxPortSelect.Name = "cmboboxPortSelect"
        '
        'lblCOMM2
        '
        resources.ApplyResources(Me.lblCOMM2, "lblCOMM2")
        Me.lblCOMM2.Name = "lblCOMM2"
        '
        'btnTestCommHelp
        '
        Me.btnTestCommHelp.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnTestCommHelp.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnTestCommHelp.FlatAppearance.BorderSize = 0
        Me.btnTestCommHelp.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnTestCommHelp.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnTestCommHelp, "btnTestCommHelp")
        Me.btnTestCommHelp.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTestCommHelp.Name = "btnTestCommHelp"
        Me.btnTestCommHelp.UseVisualStyleBackColor = True
        '
        'btnDC_RS232_Help
        '
        Me.btnDC_RS232_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnDC_RS232_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnDC_RS232_Help.FlatAppearance.BorderSize = 0
        Me.btnDC_RS232_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnDC_RS232_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnDC_RS232_Help, "btnDC_RS232_Help")
        Me.btnDC_RS232_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnDC_RS232_Help.Name = "btnDC_RS232_Help"
        Me.btnDC_RS232_Help.UseVisualStyleBackColor = True
        '
        'btnTestComm
        '
        Me.btnTestComm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.btnTestComm, "btnTestComm")
        Me.btnTestComm.Name = "btnTestComm"
        Me.btnTestComm.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.tlpContainer.SetColumnSpan(Me.Panel3, 5)
        Me.Panel3.Controls.Add(Me.btnBrowse)
        Me.Panel3.Controls.Add(Me.btnDemo_Help)
        Me.Panel3.Controls.Add(Me.btnDemo)
        Me.Panel3.Controls.Add(Me.txtbxReportDirectory)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.btnSaveResults)
        Me.Panel3.Controls.Add(Me.btnClearResults)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        Me.tlpContainer.SetRowSpan(Me.Panel3, 2)
        '
        'btnDemo_Help
        '
        Me.btnDemo_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnDemo_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnDemo_Help.FlatAppearance.BorderSize = 0
        Me.btnDemo_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnDemo_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnDemo_Help, "btnDemo_Help")
        Me.btnDemo_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnDemo_Help.Name = "btnDemo_Help"
        Me.btnDemo_Help.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.tlpContainer.SetColumnSpan(Me.TabControl2, 5)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        resources.ApplyResources(Me.TabControl2, "TabControl2")
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage3.Controls.Add(Me.btnDC1000ErrorCode_Help)
        Me.TabPage3.Controls.Add(Me.DataGrid)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        '
        'btnDC1000ErrorCode_Help
        '
        Me.btnDC1000ErrorCode_Help.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnDC1000ErrorCode_Help.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnDC1000ErrorCode_Help.FlatAppearance.BorderSize = 0
        Me.btnDC1000ErrorCode_Help.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnDC1000ErrorCode_Help.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnDC1000ErrorCode_Help, "btnDC1000ErrorCode_Help")
        Me.btnDC1000ErrorCode_Help.ForeColor = System.Drawing.SystemColors.Control
        Me.btnDC1000ErrorCode_Help.Name = "btnDC1000ErrorCode_Help"
        Me.btnDC1000ErrorCode_Help.UseVisualStyleBackColor = True
        '
        'DataGrid
        '
        Me.DataGrid.AllowUserToAddRows = False
        Me.DataGrid.AllowUserToDeleteRows = False
        Me.DataGrid.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column5, Me.Column6, Me.Column3, Me.Column7, Me.Column4})
        resources.ApplyResources(Me.DataGrid, "DataGrid")
        Me.DataGrid.MultiSelect = False
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.ReadOnly = True
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        '
        'Column1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.Frozen = True
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column2.Frozen = True
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column5
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column5.Frozen = True
        resources.ApplyResources(Me.Column5, "Column5")
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column6.Frozen = True
        resources.ApplyResources(Me.Column6, "Column6")
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column3
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column3.Frozen = True
        resources.ApplyResources(Me.Column3, "Column3")
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column7
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column7.Frozen = True
        resources.ApplyResources(Me.Column7, "Column7")
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column4
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column4.Frozen = True
        resources.ApplyResources(Me.Column4, "Column4")
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage4.Controls.Add(Me.Chart1)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        '
        'Chart1
        '
        ChartArea1.AxisX.Title = "DC Bias (Amps)"
        ChartArea1.AxisY.Title = "Inductance"
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        resources.ApplyResources(Me.Chart1, "Chart1")
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.MarkerSize = 1
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        '
        'PictureBox1
        '
        Me.tlpContainer.SetColumnSpan(Me.PictureBox1, 2)
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.tlpContainer.SetRowSpan(Me.PictureBox1, 2)
        Me.PictureBox1.TabStop = False
        '
        'ProgramName
        '
        Me.tlpContainer.SetColumnSpan(Me.ProgramName, 5)
        resources.ApplyResources(Me.ProgramName, "ProgramName")
        Me.ProgramName.Name = "ProgramName"
        '
        'BackgroundWorker1
        '
        '
        'HeightDataGridViewTextBoxColumn1
        '
        Me.HeightDataGridViewTextBoxColumn1.DataPropertyName = "Height"
        resources.ApplyResources(Me.HeightDataGridViewTextBoxColumn1, "HeightDataGridViewTextBoxColumn1")
        Me.HeightDataGridViewTextBoxColumn1.Name = "HeightDataGridViewTextBoxColumn1"
        '
        'SizeTypeDataGridViewTextBoxColumn1
        '
        Me.SizeTypeDataGridViewTextBoxColumn1.DataPropertyName = "SizeType"
        resources.ApplyResources(Me.SizeTypeDataGridViewTextBoxColumn1, "SizeTypeDataGridViewTextBoxColumn1")
        Me.SizeTypeDataGridViewTextBoxColumn1.Name = "SizeTypeDataGridViewTextBoxColumn1"
        '
        'Main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpContainer)
        Me.Name = "Main"
        Me.grpbxHelp.ResumeLayout(False)
        Me.grpbxHelp.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tlpContainer.ResumeLayout(False)
        Me.tlpLanguage.ResumeLayout(False)
        Me.tlpLanguage.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.TpTestSetup.ResumeLayout(False)
        Me.PSetup.ResumeLayout(False)
        Me.PSetup.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudVoltage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHiNode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpDC100.ResumeLayout(False)
        Me.gpDC100.PerformLayout()
        CType(Me.nudSteps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMaxCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLoNode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PEnterRXManualMode.ResumeLayout(False)
        Me.PEnterRXManualMode.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.PRXEntries.ResumeLayout(False)
        Me.PRXEntries.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.TpComp.ResumeLayout(False)
        Me.grbxSCcomp.ResumeLayout(False)
        Me.grbxSCcomp.PerformLayout()
        Me.GbSCComp.ResumeLayout(False)
        Me.PSCComp.ResumeLayout(False)
        Me.PSCComp.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grbxOCcomp.ResumeLayout(False)
        Me.grbxOCcomp.PerformLayout()
        Me.GbOCComp.ResumeLayout(False)
        Me.POCComp.ResumeLayout(False)
        Me.POCComp.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TpComms.ResumeLayout(False)
        Me.grpbxLCRcom.ResumeLayout(False)
        Me.grpbxLCRcom.PerformLayout()
        CType(Me.nudGPIBAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxDC1000comms.ResumeLayout(False)
        Me.grpbxDC1000comms.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
