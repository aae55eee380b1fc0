Partial Class ConfigureIncr
	Inherits DynamicsShared.UserControlBase

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()

		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.tmr1 = New System.Windows.Forms.Timer(Me.components)
		Me.cmdHelp = New System.Windows.Forms.Button()
		Me.cmdInitialize = New System.Windows.Forms.Button()
		Me.SSTab1 = New System.Windows.Forms.TabControl()
		Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
		Me.lblSPo = New System.Windows.Forms.Label()
		Me.lblOPMan = New System.Windows.Forms.Label()
		Me.txtSPoUOM = New System.Windows.Forms.TextBox()
		Me.txtSPo = New System.Windows.Forms.TextBox()
		Me.fraTune = New System.Windows.Forms.GroupBox()
		Me.cmbDerivTimeUOM = New System.Windows.Forms.ComboBox()
		Me.cmbIntegralTimeUOM = New System.Windows.Forms.ComboBox()
		Me.txtGain = New System.Windows.Forms.TextBox()
		Me.txtIntegralTime = New System.Windows.Forms.TextBox()
		Me.txtDerivTime = New System.Windows.Forms.TextBox()
		Me.txtGainUOM = New System.Windows.Forms.TextBox()
		Me.lblGain = New System.Windows.Forms.Label()
		Me.lblIntegralTime = New System.Windows.Forms.Label()
		Me.lblDerivTime = New System.Windows.Forms.Label()
		Me.fraAction = New System.Windows.Forms.GroupBox()
		Me.optDirect = New System.Windows.Forms.RadioButton()
		Me.optReverse = New System.Windows.Forms.RadioButton()
		Me.txtOPMan = New System.Windows.Forms.TextBox()
		Me.txtOPManUOM = New System.Windows.Forms.TextBox()
		Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
		Me.fraPVRange = New System.Windows.Forms.GroupBox()
		Me.chkSPClipping = New System.Windows.Forms.CheckBox()
		Me.txtPVmax = New System.Windows.Forms.TextBox()
		Me.txtPVmin = New System.Windows.Forms.TextBox()
		Me.chkPVClipping = New System.Windows.Forms.CheckBox()
		Me.txtPVminUOM = New System.Windows.Forms.TextBox()
		Me.txtPVmaxUOM = New System.Windows.Forms.TextBox()
		Me.lblPVmin = New System.Windows.Forms.Label()
		Me.lblPVmax = New System.Windows.Forms.Label()
		Me.fraOPRange = New System.Windows.Forms.GroupBox()
		Me.chkOPClipping = New System.Windows.Forms.CheckBox()
		Me.txtOPmin = New System.Windows.Forms.TextBox()
		Me.txtOPmax = New System.Windows.Forms.TextBox()
		Me.txtOPminUOM = New System.Windows.Forms.TextBox()
		Me.txtOPmaxUOM = New System.Windows.Forms.TextBox()
		Me.lblOPmin = New System.Windows.Forms.Label()
		Me.lblOPmax = New System.Windows.Forms.Label()
		Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
		Me.fraPVFilter = New System.Windows.Forms.GroupBox()
		Me.cmbPVFilterUOM = New System.Windows.Forms.ComboBox()
		Me.txtPVFilter = New System.Windows.Forms.TextBox()
		Me.lblPVFilter = New System.Windows.Forms.Label()
		Me.fraDerivative = New System.Windows.Forms.GroupBox()
		Me.txtGamma = New System.Windows.Forms.TextBox()
		Me.txtAlpha = New System.Windows.Forms.TextBox()
		Me.lblGamma = New System.Windows.Forms.Label()
		Me.lblAlpha = New System.Windows.Forms.Label()
		Me.fraProportional = New System.Windows.Forms.GroupBox()
		Me.txtBeta = New System.Windows.Forms.TextBox()
		Me.lblBeta = New System.Windows.Forms.Label()
		Me._SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
		Me.lblAlgorithm = New System.Windows.Forms.Label()
		Me.cmbAlgorithm = New System.Windows.Forms.ComboBox()
		Me.chkPVTrack = New System.Windows.Forms.CheckBox()
		Me.fraDeadBand = New System.Windows.Forms.GroupBox()
		Me.txtDBlow = New System.Windows.Forms.TextBox()
		Me.txtDBhi = New System.Windows.Forms.TextBox()
		Me.lblDBhi = New System.Windows.Forms.Label()
		Me.lblDBlow = New System.Windows.Forms.Label()
		Me.lblDBhiPC = New System.Windows.Forms.Label()
		Me.lblDBloPC = New System.Windows.Forms.Label()
		Me.chkMaster = New System.Windows.Forms.CheckBox()
		Me._SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
		Me.txtSPoUOMV = New System.Windows.Forms.TextBox()
		Me.txtSPoV = New System.Windows.Forms.TextBox()
		Me.txtOPManV = New System.Windows.Forms.TextBox()
		Me.txtOPManUOMV = New System.Windows.Forms.TextBox()
		Me.lblSPoV = New System.Windows.Forms.Label()
		Me.lblOPManV = New System.Windows.Forms.Label()
		Me.fraActionV = New System.Windows.Forms.GroupBox()
		Me.optReverseV = New System.Windows.Forms.RadioButton()
		Me.optDirectV = New System.Windows.Forms.RadioButton()
		Me.fraHoneywell = New System.Windows.Forms.GroupBox()
		Me.cmbHoneywellPID = New System.Windows.Forms.ComboBox()
		Me.SSTab3 = New System.Windows.Forms.TabControl()
		Me._SSTab3_TabPage0 = New System.Windows.Forms.TabPage()
		Me.lblT2H = New System.Windows.Forms.Label()
		Me.lblT1H = New System.Windows.Forms.Label()
		Me.lblKH = New System.Windows.Forms.Label()
		Me.txtGainUOMH = New System.Windows.Forms.TextBox()
		Me.txtT2H = New System.Windows.Forms.TextBox()
		Me.txtT1H = New System.Windows.Forms.TextBox()
		Me.txtKH = New System.Windows.Forms.TextBox()
		Me.cmbIntegralTimeUOMH = New System.Windows.Forms.ComboBox()
		Me.cmbDerivTimeUOMH = New System.Windows.Forms.ComboBox()
		Me._SSTab3_TabPage1 = New System.Windows.Forms.TabPage()
		Me.lblaH = New System.Windows.Forms.Label()
		Me.txtaH = New System.Windows.Forms.TextBox()
		Me.chkUsePVFilterH = New System.Windows.Forms.CheckBox()
		Me.lblHoneywellPID = New System.Windows.Forms.Label()
		Me.fraYokogawa = New System.Windows.Forms.GroupBox()
		Me.cmbYokogawaPID = New System.Windows.Forms.ComboBox()
		Me.SSTab4 = New System.Windows.Forms.TabControl()
		Me._SSTab4_TabPage0 = New System.Windows.Forms.TabPage()
		Me.lblKY = New System.Windows.Forms.Label()
		Me.lblTiY = New System.Windows.Forms.Label()
		Me.lblTdY = New System.Windows.Forms.Label()
		Me.cmbDerivTimeUOMY = New System.Windows.Forms.ComboBox()
		Me.cmbIntegralTimeUOMY = New System.Windows.Forms.ComboBox()
		Me.txtKY = New System.Windows.Forms.TextBox()
		Me.txtTiY = New System.Windows.Forms.TextBox()
		Me.txtTdY = New System.Windows.Forms.TextBox()
		Me.txtGainUOMY = New System.Windows.Forms.TextBox()
		Me._SSTab4_TabPage1 = New System.Windows.Forms.TabPage()
		Me.lblSHY = New System.Windows.Forms.Label()
		Me.lblKsY = New System.Windows.Forms.Label()
		Me.lblMSLY = New System.Windows.Forms.Label()
		Me.lblMSHY = New System.Windows.Forms.Label()
		Me.lblSLY = New System.Windows.Forms.Label()
		Me.txtSHY = New System.Windows.Forms.TextBox()
		Me.txtMSHY = New System.Windows.Forms.TextBox()
		Me.txtKsY = New System.Windows.Forms.TextBox()
		Me.txtSLY = New System.Windows.Forms.TextBox()
		Me.txtMSLY = New System.Windows.Forms.TextBox()
		Me.chkUsePVFilterY = New System.Windows.Forms.CheckBox()
		Me.lblYokogawaPID = New System.Windows.Forms.Label()
		Me.fraFoxboro = New System.Windows.Forms.GroupBox()
		Me.cmbFoxboroPID = New System.Windows.Forms.ComboBox()
		Me.SSTab2 = New System.Windows.Forms.TabControl()
		Me._SSTab2_TabPage0 = New System.Windows.Forms.TabPage()
		Me.lblDF = New System.Windows.Forms.Label()
		Me.lblIF = New System.Windows.Forms.Label()
		Me.lblPF = New System.Windows.Forms.Label()
		Me.txtPBUOMF = New System.Windows.Forms.TextBox()
		Me.txtDF = New System.Windows.Forms.TextBox()
		Me.txtIF = New System.Windows.Forms.TextBox()
		Me.txtPF = New System.Windows.Forms.TextBox()
		Me.cmbIntegralTimeUOMF = New System.Windows.Forms.ComboBox()
		Me.cmbDerivTimeUOMF = New System.Windows.Forms.ComboBox()
		Me._SSTab2_TabPage1 = New System.Windows.Forms.TabPage()
		Me.lblbF = New System.Windows.Forms.Label()
		Me.lblKDF = New System.Windows.Forms.Label()
		Me.lblmbF = New System.Windows.Forms.Label()
		Me.lblmfF = New System.Windows.Forms.Label()
		Me.lblfrF = New System.Windows.Forms.Label()
		Me.lblAF = New System.Windows.Forms.Label()
		Me.txtmbF = New System.Windows.Forms.TextBox()
		Me.txtmfF = New System.Windows.Forms.TextBox()
		Me.txtbF = New System.Windows.Forms.TextBox()
		Me.txtfrF = New System.Windows.Forms.TextBox()
		Me.txtKDF = New System.Windows.Forms.TextBox()
		Me.txtAF = New System.Windows.Forms.TextBox()
		Me.lblFoxboroPID = New System.Windows.Forms.Label()
		Me.SSTab1.SuspendLayout()
		Me._SSTab1_TabPage0.SuspendLayout()
		Me.fraTune.SuspendLayout()
		Me.fraAction.SuspendLayout()
		Me._SSTab1_TabPage1.SuspendLayout()
		Me.fraPVRange.SuspendLayout()
		Me.fraOPRange.SuspendLayout()
		Me._SSTab1_TabPage2.SuspendLayout()
		Me.fraPVFilter.SuspendLayout()
		Me.fraDerivative.SuspendLayout()
		Me.fraProportional.SuspendLayout()
		Me._SSTab1_TabPage3.SuspendLayout()
		Me.fraDeadBand.SuspendLayout()
		Me._SSTab1_TabPage4.SuspendLayout()
		Me.fraActionV.SuspendLayout()
		Me.fraHoneywell.SuspendLayout()
		Me.SSTab3.SuspendLayout()
		Me._SSTab3_TabPage0.SuspendLayout()
		Me._SSTab3_TabPage1.SuspendLayout()
		Me.fraYokogawa.SuspendLayout()
		Me.SSTab4.SuspendLayout()
		Me._SSTab4_TabPage0.SuspendLayout()
		Me._SSTab4_TabPage1.SuspendLayout()
		Me.fraFoxboro.SuspendLayout()
		Me.SSTab2.SuspendLayout()
		Me._SSTab2_TabPage0.SuspendLayout()
		Me._SSTab2_TabPage1.SuspendLayout()
		Me.SuspendLayout()
		'
		'tmr1
		'
		Me.tmr1.Interval = 500
		'
		'cmdHelp
		'
		Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHelp.Location = New System.Drawing.Point(264, 357)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHelp.Size = New System.Drawing.Size(75, 23)
		Me.cmdHelp.TabIndex = 20
		Me.cmdHelp.Text = "Help"
		Me.cmdHelp.UseVisualStyleBackColor = False
		'
		'cmdInitialize
		'
		Me.cmdInitialize.BackColor = System.Drawing.SystemColors.Control
		Me.cmdInitialize.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInitialize.Location = New System.Drawing.Point(150, 357)
		Me.cmdInitialize.Name = "cmdInitialize"
		Me.cmdInitialize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdInitialize.Size = New System.Drawing.Size(103, 23)
		Me.cmdInitialize.TabIndex = 19
		Me.cmdInitialize.Text = "Initialize Values"
		Me.ToolTip1.SetToolTip(Me.cmdInitialize, "Initializes values using PV and OP values")
		Me.cmdInitialize.UseVisualStyleBackColor = False
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage3)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage4)
		Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
		Me.SSTab1.Location = New System.Drawing.Point(0, 0)
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.Size = New System.Drawing.Size(344, 344)
		Me.SSTab1.TabIndex = 2
		'
		'_SSTab1_TabPage0
		'
		Me._SSTab1_TabPage0.Controls.Add(Me.lblSPo)
		Me._SSTab1_TabPage0.Controls.Add(Me.lblOPMan)
		Me._SSTab1_TabPage0.Controls.Add(Me.txtSPoUOM)
		Me._SSTab1_TabPage0.Controls.Add(Me.txtSPo)
		Me._SSTab1_TabPage0.Controls.Add(Me.fraTune)
		Me._SSTab1_TabPage0.Controls.Add(Me.fraAction)
		Me._SSTab1_TabPage0.Controls.Add(Me.txtOPMan)
		Me._SSTab1_TabPage0.Controls.Add(Me.txtOPManUOM)
		Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
		Me._SSTab1_TabPage0.Size = New System.Drawing.Size(336, 318)
		Me._SSTab1_TabPage0.TabIndex = 0
		Me._SSTab1_TabPage0.Text = "Tuning"
		'
		'lblSPo
		'
		Me.lblSPo.BackColor = System.Drawing.Color.Transparent
		Me.lblSPo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSPo.Location = New System.Drawing.Point(17, 19)
		Me.lblSPo.Name = "lblSPo"
		Me.lblSPo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSPo.Size = New System.Drawing.Size(105, 15)
		Me.lblSPo.TabIndex = 55
		Me.lblSPo.Text = "Set point: "
		'
		'lblOPMan
		'
		Me.lblOPMan.BackColor = System.Drawing.SystemColors.Control
		Me.lblOPMan.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOPMan.Location = New System.Drawing.Point(17, 42)
		Me.lblOPMan.Name = "lblOPMan"
		Me.lblOPMan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOPMan.Size = New System.Drawing.Size(105, 15)
		Me.lblOPMan.TabIndex = 59
		Me.lblOPMan.Text = "Initial output:"
		'
		'txtSPoUOM
		'
		Me.txtSPoUOM.AcceptsReturn = True
		Me.txtSPoUOM.BackColor = System.Drawing.SystemColors.Control
		Me.txtSPoUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSPoUOM.Location = New System.Drawing.Point(202, 15)
		Me.txtSPoUOM.MaxLength = 0
		Me.txtSPoUOM.Name = "txtSPoUOM"
		Me.txtSPoUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSPoUOM.Size = New System.Drawing.Size(65, 20)
		Me.txtSPoUOM.TabIndex = 34
		Me.txtSPoUOM.TabStop = False
		'
		'txtSPo
		'
		Me.txtSPo.AcceptsReturn = True
		Me.txtSPo.BackColor = System.Drawing.SystemColors.Window
		Me.txtSPo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSPo.Location = New System.Drawing.Point(134, 15)
		Me.txtSPo.MaxLength = 0
		Me.txtSPo.Name = "txtSPo"
		Me.txtSPo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSPo.Size = New System.Drawing.Size(65, 20)
		Me.txtSPo.TabIndex = 3
		'
		'fraTune
		'
		Me.fraTune.BackColor = System.Drawing.SystemColors.Control
		Me.fraTune.Controls.Add(Me.cmbDerivTimeUOM)
		Me.fraTune.Controls.Add(Me.cmbIntegralTimeUOM)
		Me.fraTune.Controls.Add(Me.txtGain)
		Me.fraTune.Controls.Add(Me.txtIntegralTime)
		Me.fraTune.Controls.Add(Me.txtDerivTime)
		Me.fraTune.Controls.Add(Me.txtGainUOM)
		Me.fraTune.Controls.Add(Me.lblGain)
		Me.fraTune.Controls.Add(Me.lblIntegralTime)
		Me.fraTune.Controls.Add(Me.lblDerivTime)
		Me.fraTune.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraTune.Location = New System.Drawing.Point(12, 69)
		Me.fraTune.Name = "fraTune"
		Me.fraTune.Padding = New System.Windows.Forms.Padding(0)
		Me.fraTune.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraTune.Size = New System.Drawing.Size(269, 101)
		Me.fraTune.TabIndex = 57
		Me.fraTune.TabStop = False
		Me.fraTune.Text = "Tuning parameters"
		'
		'cmbDerivTimeUOM
		'
		Me.cmbDerivTimeUOM.BackColor = System.Drawing.SystemColors.Window
		Me.cmbDerivTimeUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbDerivTimeUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbDerivTimeUOM.Location = New System.Drawing.Point(190, 68)
		Me.cmbDerivTimeUOM.Name = "cmbDerivTimeUOM"
		Me.cmbDerivTimeUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbDerivTimeUOM.Size = New System.Drawing.Size(67, 21)
		Me.cmbDerivTimeUOM.TabIndex = 9
		'
		'cmbIntegralTimeUOM
		'
		Me.cmbIntegralTimeUOM.BackColor = System.Drawing.SystemColors.Window
		Me.cmbIntegralTimeUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbIntegralTimeUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbIntegralTimeUOM.Location = New System.Drawing.Point(190, 44)
		Me.cmbIntegralTimeUOM.Name = "cmbIntegralTimeUOM"
		Me.cmbIntegralTimeUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbIntegralTimeUOM.Size = New System.Drawing.Size(67, 21)
		Me.cmbIntegralTimeUOM.TabIndex = 7
		'
		'txtGain
		'
		Me.txtGain.AcceptsReturn = True
		Me.txtGain.BackColor = System.Drawing.SystemColors.Window
		Me.txtGain.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGain.Location = New System.Drawing.Point(122, 20)
		Me.txtGain.MaxLength = 0
		Me.txtGain.Name = "txtGain"
		Me.txtGain.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGain.Size = New System.Drawing.Size(65, 20)
		Me.txtGain.TabIndex = 5
		'
		'txtIntegralTime
		'
		Me.txtIntegralTime.AcceptsReturn = True
		Me.txtIntegralTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtIntegralTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIntegralTime.Location = New System.Drawing.Point(122, 44)
		Me.txtIntegralTime.MaxLength = 0
		Me.txtIntegralTime.Name = "txtIntegralTime"
		Me.txtIntegralTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIntegralTime.Size = New System.Drawing.Size(65, 20)
		Me.txtIntegralTime.TabIndex = 6
		'
		'txtDerivTime
		'
		Me.txtDerivTime.AcceptsReturn = True
		Me.txtDerivTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtDerivTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDerivTime.Location = New System.Drawing.Point(122, 68)
		Me.txtDerivTime.MaxLength = 0
		Me.txtDerivTime.Name = "txtDerivTime"
		Me.txtDerivTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDerivTime.Size = New System.Drawing.Size(65, 20)
		Me.txtDerivTime.TabIndex = 8
		'
		'txtGainUOM
		'
		Me.txtGainUOM.AcceptsReturn = True
		Me.txtGainUOM.BackColor = System.Drawing.SystemColors.Control
		Me.txtGainUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGainUOM.Location = New System.Drawing.Point(190, 20)
		Me.txtGainUOM.MaxLength = 0
		Me.txtGainUOM.Name = "txtGainUOM"
		Me.txtGainUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGainUOM.Size = New System.Drawing.Size(67, 20)
		Me.txtGainUOM.TabIndex = 48
		Me.txtGainUOM.TabStop = False
		Me.txtGainUOM.Text = "%/%"
		'
		'lblGain
		'
		Me.lblGain.BackColor = System.Drawing.Color.Transparent
		Me.lblGain.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGain.Location = New System.Drawing.Point(10, 22)
		Me.lblGain.Name = "lblGain"
		Me.lblGain.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGain.Size = New System.Drawing.Size(73, 17)
		Me.lblGain.TabIndex = 31
		Me.lblGain.Text = "Gain:"
		'
		'lblIntegralTime
		'
		Me.lblIntegralTime.BackColor = System.Drawing.Color.Transparent
		Me.lblIntegralTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblIntegralTime.Location = New System.Drawing.Point(10, 46)
		Me.lblIntegralTime.Name = "lblIntegralTime"
		Me.lblIntegralTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblIntegralTime.Size = New System.Drawing.Size(100, 17)
		Me.lblIntegralTime.TabIndex = 30
		Me.lblIntegralTime.Text = "Integral time:"
		'
		'lblDerivTime
		'
		Me.lblDerivTime.BackColor = System.Drawing.Color.Transparent
		Me.lblDerivTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDerivTime.Location = New System.Drawing.Point(10, 70)
		Me.lblDerivTime.Name = "lblDerivTime"
		Me.lblDerivTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDerivTime.Size = New System.Drawing.Size(106, 19)
		Me.lblDerivTime.TabIndex = 58
		Me.lblDerivTime.Text = "Derivative time:"
		'
		'fraAction
		'
		Me.fraAction.BackColor = System.Drawing.SystemColors.Control
		Me.fraAction.Controls.Add(Me.optDirect)
		Me.fraAction.Controls.Add(Me.optReverse)
		Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraAction.Location = New System.Drawing.Point(12, 173)
		Me.fraAction.Name = "fraAction"
		Me.fraAction.Padding = New System.Windows.Forms.Padding(0)
		Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAction.Size = New System.Drawing.Size(269, 63)
		Me.fraAction.TabIndex = 56
		Me.fraAction.TabStop = False
		Me.fraAction.Text = "Controller action"
		'
		'optDirect
		'
		Me.optDirect.BackColor = System.Drawing.SystemColors.Control
		Me.optDirect.Checked = True
		Me.optDirect.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDirect.Location = New System.Drawing.Point(8, 18)
		Me.optDirect.Name = "optDirect"
		Me.optDirect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optDirect.Size = New System.Drawing.Size(119, 17)
		Me.optDirect.TabIndex = 10
		Me.optDirect.TabStop = True
		Me.optDirect.Text = "Direct"
		Me.optDirect.UseVisualStyleBackColor = False
		'
		'optReverse
		'
		Me.optReverse.BackColor = System.Drawing.SystemColors.Control
		Me.optReverse.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optReverse.Location = New System.Drawing.Point(8, 40)
		Me.optReverse.Name = "optReverse"
		Me.optReverse.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optReverse.Size = New System.Drawing.Size(119, 17)
		Me.optReverse.TabIndex = 11
		Me.optReverse.TabStop = True
		Me.optReverse.Text = "Reverse"
		Me.optReverse.UseVisualStyleBackColor = False
		'
		'txtOPMan
		'
		Me.txtOPMan.AcceptsReturn = True
		Me.txtOPMan.BackColor = System.Drawing.SystemColors.Window
		Me.txtOPMan.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOPMan.Location = New System.Drawing.Point(134, 40)
		Me.txtOPMan.MaxLength = 0
		Me.txtOPMan.Name = "txtOPMan"
		Me.txtOPMan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOPMan.Size = New System.Drawing.Size(65, 20)
		Me.txtOPMan.TabIndex = 4
		'
		'txtOPManUOM
		'
		Me.txtOPManUOM.AcceptsReturn = True
		Me.txtOPManUOM.BackColor = System.Drawing.SystemColors.Control
		Me.txtOPManUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOPManUOM.Location = New System.Drawing.Point(202, 40)
		Me.txtOPManUOM.MaxLength = 0
		Me.txtOPManUOM.Name = "txtOPManUOM"
		Me.txtOPManUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOPManUOM.Size = New System.Drawing.Size(65, 20)
		Me.txtOPManUOM.TabIndex = 60
		'
		'_SSTab1_TabPage1
		'
		Me._SSTab1_TabPage1.Controls.Add(Me.fraPVRange)
		Me._SSTab1_TabPage1.Controls.Add(Me.fraOPRange)
		Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
		Me._SSTab1_TabPage1.Size = New System.Drawing.Size(336, 318)
		Me._SSTab1_TabPage1.TabIndex = 1
		Me._SSTab1_TabPage1.Text = "Ranges"
		'
		'fraPVRange
		'
		Me.fraPVRange.BackColor = System.Drawing.SystemColors.Control
		Me.fraPVRange.Controls.Add(Me.chkSPClipping)
		Me.fraPVRange.Controls.Add(Me.txtPVmax)
		Me.fraPVRange.Controls.Add(Me.txtPVmin)
		Me.fraPVRange.Controls.Add(Me.chkPVClipping)
		Me.fraPVRange.Controls.Add(Me.txtPVminUOM)
		Me.fraPVRange.Controls.Add(Me.txtPVmaxUOM)
		Me.fraPVRange.Controls.Add(Me.lblPVmin)
		Me.fraPVRange.Controls.Add(Me.lblPVmax)
		Me.fraPVRange.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraPVRange.Location = New System.Drawing.Point(12, 12)
		Me.fraPVRange.Name = "fraPVRange"
		Me.fraPVRange.Padding = New System.Windows.Forms.Padding(0)
		Me.fraPVRange.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraPVRange.Size = New System.Drawing.Size(269, 105)
		Me.fraPVRange.TabIndex = 45
		Me.fraPVRange.TabStop = False
		Me.fraPVRange.Text = "Process variable and set point"
		'
		'chkSPClipping
		'
		Me.chkSPClipping.BackColor = System.Drawing.SystemColors.Control
		Me.chkSPClipping.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSPClipping.Location = New System.Drawing.Point(142, 80)
		Me.chkSPClipping.Name = "chkSPClipping"
		Me.chkSPClipping.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSPClipping.Size = New System.Drawing.Size(124, 17)
		Me.chkSPClipping.TabIndex = 15
		Me.chkSPClipping.Text = "Clip SP to range"
		Me.chkSPClipping.UseVisualStyleBackColor = False
		'
		'txtPVmax
		'
		Me.txtPVmax.AcceptsReturn = True
		Me.txtPVmax.BackColor = System.Drawing.SystemColors.Window
		Me.txtPVmax.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPVmax.Location = New System.Drawing.Point(119, 48)
		Me.txtPVmax.MaxLength = 0
		Me.txtPVmax.Name = "txtPVmax"
		Me.txtPVmax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPVmax.Size = New System.Drawing.Size(65, 20)
		Me.txtPVmax.TabIndex = 13
		Me.txtPVmax.Text = "100"
		'
		'txtPVmin
		'
		Me.txtPVmin.AcceptsReturn = True
		Me.txtPVmin.BackColor = System.Drawing.SystemColors.Window
		Me.txtPVmin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPVmin.Location = New System.Drawing.Point(119, 24)
		Me.txtPVmin.MaxLength = 0
		Me.txtPVmin.Name = "txtPVmin"
		Me.txtPVmin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPVmin.Size = New System.Drawing.Size(65, 20)
		Me.txtPVmin.TabIndex = 12
		Me.txtPVmin.Text = "0"
		'
		'chkPVClipping
		'
		Me.chkPVClipping.BackColor = System.Drawing.SystemColors.Control
		Me.chkPVClipping.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPVClipping.Location = New System.Drawing.Point(10, 80)
		Me.chkPVClipping.Name = "chkPVClipping"
		Me.chkPVClipping.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPVClipping.Size = New System.Drawing.Size(126, 17)
		Me.chkPVClipping.TabIndex = 14
		Me.chkPVClipping.Text = "Clip PV to range"
		Me.chkPVClipping.UseVisualStyleBackColor = False
		'
		'txtPVminUOM
		'
		Me.txtPVminUOM.AcceptsReturn = True
		Me.txtPVminUOM.BackColor = System.Drawing.SystemColors.Control
		Me.txtPVminUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPVminUOM.Location = New System.Drawing.Point(189, 24)
		Me.txtPVminUOM.MaxLength = 0
		Me.txtPVminUOM.Name = "txtPVminUOM"
		Me.txtPVminUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPVminUOM.Size = New System.Drawing.Size(65, 20)
		Me.txtPVminUOM.TabIndex = 0
		Me.txtPVminUOM.TabStop = False
		'
		'txtPVmaxUOM
		'
		Me.txtPVmaxUOM.AcceptsReturn = True
		Me.txtPVmaxUOM.BackColor = System.Drawing.SystemColors.Control
		Me.txtPVmaxUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPVmaxUOM.Location = New System.Drawing.Point(189, 48)
		Me.txtPVmaxUOM.MaxLength = 0
		Me.txtPVmaxUOM.Name = "txtPVmaxUOM"
		Me.txtPVmaxUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPVmaxUOM.Size = New System.Drawing.Size(65, 20)
		Me.txtPVmaxUOM.TabIndex = 1
		Me.txtPVmaxUOM.TabStop = False
		'
		'lblPVmin
		'
		Me.lblPVmin.BackColor = System.Drawing.Color.Transparent
		Me.lblPVmin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPVmin.Location = New System.Drawing.Point(8, 26)
		Me.lblPVmin.Name = "lblPVmin"
		Me.lblPVmin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPVmin.Size = New System.Drawing.Size(115, 19)
		Me.lblPVmin.TabIndex = 47
		Me.lblPVmin.Text = "Range minimum:"
		'
		'lblPVmax
		'
		Me.lblPVmax.BackColor = System.Drawing.Color.Transparent
		Me.lblPVmax.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPVmax.Location = New System.Drawing.Point(8, 50)
		Me.lblPVmax.Name = "lblPVmax"
		Me.lblPVmax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPVmax.Size = New System.Drawing.Size(115, 17)
		Me.lblPVmax.TabIndex = 46
		Me.lblPVmax.Text = "Range maximum:"
		'
		'fraOPRange
		'
		Me.fraOPRange.BackColor = System.Drawing.SystemColors.Control
		Me.fraOPRange.Controls.Add(Me.chkOPClipping)
		Me.fraOPRange.Controls.Add(Me.txtOPmin)
		Me.fraOPRange.Controls.Add(Me.txtOPmax)
		Me.fraOPRange.Controls.Add(Me.txtOPminUOM)
		Me.fraOPRange.Controls.Add(Me.txtOPmaxUOM)
		Me.fraOPRange.Controls.Add(Me.lblOPmin)
		Me.fraOPRange.Controls.Add(Me.lblOPmax)
		Me.fraOPRange.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraOPRange.Location = New System.Drawing.Point(12, 128)
		Me.fraOPRange.Name = "fraOPRange"
		Me.fraOPRange.Padding = New System.Windows.Forms.Padding(0)
		Me.fraOPRange.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraOPRange.Size = New System.Drawing.Size(269, 105)
		Me.fraOPRange.TabIndex = 40
		Me.fraOPRange.TabStop = False
		Me.fraOPRange.Text = "Output"
		'
		'chkOPClipping
		'
		Me.chkOPClipping.BackColor = System.Drawing.SystemColors.Control
		Me.chkOPClipping.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOPClipping.Location = New System.Drawing.Point(8, 80)
		Me.chkOPClipping.Name = "chkOPClipping"
		Me.chkOPClipping.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkOPClipping.Size = New System.Drawing.Size(144, 17)
		Me.chkOPClipping.TabIndex = 18
		Me.chkOPClipping.Text = "Clip to range"
		Me.chkOPClipping.UseVisualStyleBackColor = False
		'
		'txtOPmin
		'
		Me.txtOPmin.AcceptsReturn = True
		Me.txtOPmin.BackColor = System.Drawing.SystemColors.Window
		Me.txtOPmin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOPmin.Location = New System.Drawing.Point(119, 24)
		Me.txtOPmin.MaxLength = 0
		Me.txtOPmin.Name = "txtOPmin"
		Me.txtOPmin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOPmin.Size = New System.Drawing.Size(65, 20)
		Me.txtOPmin.TabIndex = 16
		'
		'txtOPmax
		'
		Me.txtOPmax.AcceptsReturn = True
		Me.txtOPmax.BackColor = System.Drawing.SystemColors.Window
		Me.txtOPmax.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOPmax.Location = New System.Drawing.Point(119, 48)
		Me.txtOPmax.MaxLength = 0
		Me.txtOPmax.Name = "txtOPmax"
		Me.txtOPmax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOPmax.Size = New System.Drawing.Size(65, 20)
		Me.txtOPmax.TabIndex = 17
		'
		'txtOPminUOM
		'
		Me.txtOPminUOM.AcceptsReturn = True
		Me.txtOPminUOM.BackColor = System.Drawing.SystemColors.Control
		Me.txtOPminUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOPminUOM.Location = New System.Drawing.Point(189, 24)
		Me.txtOPminUOM.MaxLength = 0
		Me.txtOPminUOM.Name = "txtOPminUOM"
		Me.txtOPminUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOPminUOM.Size = New System.Drawing.Size(65, 20)
		Me.txtOPminUOM.TabIndex = 42
		Me.txtOPminUOM.TabStop = False
		'
		'txtOPmaxUOM
		'
		Me.txtOPmaxUOM.AcceptsReturn = True
		Me.txtOPmaxUOM.BackColor = System.Drawing.SystemColors.Control
		Me.txtOPmaxUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOPmaxUOM.Location = New System.Drawing.Point(189, 48)
		Me.txtOPmaxUOM.MaxLength = 0
		Me.txtOPmaxUOM.Name = "txtOPmaxUOM"
		Me.txtOPmaxUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOPmaxUOM.Size = New System.Drawing.Size(65, 20)
		Me.txtOPmaxUOM.TabIndex = 41
		Me.txtOPmaxUOM.TabStop = False
		'
		'lblOPmin
		'
		Me.lblOPmin.BackColor = System.Drawing.Color.Transparent
		Me.lblOPmin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOPmin.Location = New System.Drawing.Point(8, 26)
		Me.lblOPmin.Name = "lblOPmin"
		Me.lblOPmin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOPmin.Size = New System.Drawing.Size(107, 17)
		Me.lblOPmin.TabIndex = 44
		Me.lblOPmin.Text = "Range minimum:"
		'
		'lblOPmax
		'
		Me.lblOPmax.BackColor = System.Drawing.Color.Transparent
		Me.lblOPmax.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOPmax.Location = New System.Drawing.Point(8, 50)
		Me.lblOPmax.Name = "lblOPmax"
		Me.lblOPmax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOPmax.Size = New System.Drawing.Size(115, 17)
		Me.lblOPmax.TabIndex = 43
		Me.lblOPmax.Text = "Range maximum:"
		'
		'_SSTab1_TabPage2
		'
		Me._SSTab1_TabPage2.Controls.Add(Me.fraPVFilter)
		Me._SSTab1_TabPage2.Controls.Add(Me.fraDerivative)
		Me._SSTab1_TabPage2.Controls.Add(Me.fraProportional)
		Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
		Me._SSTab1_TabPage2.Size = New System.Drawing.Size(336, 318)
		Me._SSTab1_TabPage2.TabIndex = 2
		Me._SSTab1_TabPage2.Text = "Filtering"
		'
		'fraPVFilter
		'
		Me.fraPVFilter.BackColor = System.Drawing.SystemColors.Control
		Me.fraPVFilter.Controls.Add(Me.cmbPVFilterUOM)
		Me.fraPVFilter.Controls.Add(Me.txtPVFilter)
		Me.fraPVFilter.Controls.Add(Me.lblPVFilter)
		Me.fraPVFilter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraPVFilter.Location = New System.Drawing.Point(12, 12)
		Me.fraPVFilter.Name = "fraPVFilter"
		Me.fraPVFilter.Padding = New System.Windows.Forms.Padding(0)
		Me.fraPVFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraPVFilter.Size = New System.Drawing.Size(284, 51)
		Me.fraPVFilter.TabIndex = 32
		Me.fraPVFilter.TabStop = False
		Me.fraPVFilter.Text = "Process variable"
		'
		'cmbPVFilterUOM
		'
		Me.cmbPVFilterUOM.BackColor = System.Drawing.SystemColors.Window
		Me.cmbPVFilterUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPVFilterUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbPVFilterUOM.Location = New System.Drawing.Point(193, 18)
		Me.cmbPVFilterUOM.Name = "cmbPVFilterUOM"
		Me.cmbPVFilterUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbPVFilterUOM.Size = New System.Drawing.Size(65, 21)
		Me.cmbPVFilterUOM.TabIndex = 22
		'
		'txtPVFilter
		'
		Me.txtPVFilter.AcceptsReturn = True
		Me.txtPVFilter.BackColor = System.Drawing.SystemColors.Window
		Me.txtPVFilter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPVFilter.Location = New System.Drawing.Point(135, 18)
		Me.txtPVFilter.MaxLength = 0
		Me.txtPVFilter.Name = "txtPVFilter"
		Me.txtPVFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPVFilter.Size = New System.Drawing.Size(55, 20)
		Me.txtPVFilter.TabIndex = 21
		'
		'lblPVFilter
		'
		Me.lblPVFilter.BackColor = System.Drawing.Color.Transparent
		Me.lblPVFilter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPVFilter.Location = New System.Drawing.Point(10, 22)
		Me.lblPVFilter.Name = "lblPVFilter"
		Me.lblPVFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPVFilter.Size = New System.Drawing.Size(127, 17)
		Me.lblPVFilter.TabIndex = 33
		Me.lblPVFilter.Text = "Filter time constant:"
		'
		'fraDerivative
		'
		Me.fraDerivative.BackColor = System.Drawing.SystemColors.Control
		Me.fraDerivative.Controls.Add(Me.txtGamma)
		Me.fraDerivative.Controls.Add(Me.txtAlpha)
		Me.fraDerivative.Controls.Add(Me.lblGamma)
		Me.fraDerivative.Controls.Add(Me.lblAlpha)
		Me.fraDerivative.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDerivative.Location = New System.Drawing.Point(12, 130)
		Me.fraDerivative.Name = "fraDerivative"
		Me.fraDerivative.Padding = New System.Windows.Forms.Padding(0)
		Me.fraDerivative.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraDerivative.Size = New System.Drawing.Size(284, 85)
		Me.fraDerivative.TabIndex = 35
		Me.fraDerivative.TabStop = False
		Me.fraDerivative.Text = "Derivative"
		'
		'txtGamma
		'
		Me.txtGamma.AcceptsReturn = True
		Me.txtGamma.BackColor = System.Drawing.SystemColors.Window
		Me.txtGamma.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGamma.Location = New System.Drawing.Point(209, 57)
		Me.txtGamma.MaxLength = 0
		Me.txtGamma.Name = "txtGamma"
		Me.txtGamma.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGamma.Size = New System.Drawing.Size(65, 20)
		Me.txtGamma.TabIndex = 25
		'
		'txtAlpha
		'
		Me.txtAlpha.AcceptsReturn = True
		Me.txtAlpha.BackColor = System.Drawing.SystemColors.Window
		Me.txtAlpha.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAlpha.Location = New System.Drawing.Point(209, 29)
		Me.txtAlpha.MaxLength = 0
		Me.txtAlpha.Name = "txtAlpha"
		Me.txtAlpha.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAlpha.Size = New System.Drawing.Size(65, 20)
		Me.txtAlpha.TabIndex = 24
		'
		'lblGamma
		'
		Me.lblGamma.BackColor = System.Drawing.Color.Transparent
		Me.lblGamma.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGamma.Location = New System.Drawing.Point(8, 60)
		Me.lblGamma.Name = "lblGamma"
		Me.lblGamma.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGamma.Size = New System.Drawing.Size(211, 19)
		Me.lblGamma.TabIndex = 37
		Me.lblGamma.Text = "Derivative term SP change filter:"
		'
		'lblAlpha
		'
		Me.lblAlpha.BackColor = System.Drawing.Color.Transparent
		Me.lblAlpha.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAlpha.Location = New System.Drawing.Point(8, 32)
		Me.lblAlpha.Name = "lblAlpha"
		Me.lblAlpha.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAlpha.Size = New System.Drawing.Size(195, 15)
		Me.lblAlpha.TabIndex = 36
		Me.lblAlpha.Text = "Derivative term filter constant:"
		'
		'fraProportional
		'
		Me.fraProportional.BackColor = System.Drawing.SystemColors.Control
		Me.fraProportional.Controls.Add(Me.txtBeta)
		Me.fraProportional.Controls.Add(Me.lblBeta)
		Me.fraProportional.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraProportional.Location = New System.Drawing.Point(12, 68)
		Me.fraProportional.Name = "fraProportional"
		Me.fraProportional.Padding = New System.Windows.Forms.Padding(0)
		Me.fraProportional.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraProportional.Size = New System.Drawing.Size(284, 55)
		Me.fraProportional.TabIndex = 38
		Me.fraProportional.TabStop = False
		Me.fraProportional.Text = "Proportional"
		'
		'txtBeta
		'
		Me.txtBeta.AcceptsReturn = True
		Me.txtBeta.BackColor = System.Drawing.SystemColors.Window
		Me.txtBeta.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBeta.Location = New System.Drawing.Point(209, 25)
		Me.txtBeta.MaxLength = 0
		Me.txtBeta.Name = "txtBeta"
		Me.txtBeta.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBeta.Size = New System.Drawing.Size(65, 20)
		Me.txtBeta.TabIndex = 23
		'
		'lblBeta
		'
		Me.lblBeta.BackColor = System.Drawing.Color.Transparent
		Me.lblBeta.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBeta.Location = New System.Drawing.Point(10, 28)
		Me.lblBeta.Name = "lblBeta"
		Me.lblBeta.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBeta.Size = New System.Drawing.Size(209, 17)
		Me.lblBeta.TabIndex = 39
		Me.lblBeta.Text = "Proportional term SP change filter:"
		'
		'_SSTab1_TabPage3
		'
		Me._SSTab1_TabPage3.Controls.Add(Me.lblAlgorithm)
		Me._SSTab1_TabPage3.Controls.Add(Me.cmbAlgorithm)
		Me._SSTab1_TabPage3.Controls.Add(Me.chkPVTrack)
		Me._SSTab1_TabPage3.Controls.Add(Me.fraDeadBand)
		Me._SSTab1_TabPage3.Controls.Add(Me.chkMaster)
		Me._SSTab1_TabPage3.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
		Me._SSTab1_TabPage3.Size = New System.Drawing.Size(336, 318)
		Me._SSTab1_TabPage3.TabIndex = 3
		Me._SSTab1_TabPage3.Text = "Other"
		'
		'lblAlgorithm
		'
		Me.lblAlgorithm.BackColor = System.Drawing.Color.Transparent
		Me.lblAlgorithm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAlgorithm.Location = New System.Drawing.Point(16, 18)
		Me.lblAlgorithm.Name = "lblAlgorithm"
		Me.lblAlgorithm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAlgorithm.Size = New System.Drawing.Size(144, 21)
		Me.lblAlgorithm.TabIndex = 54
		Me.lblAlgorithm.Text = "Controller algorithm:"
		'
		'cmbAlgorithm
		'
		Me.cmbAlgorithm.BackColor = System.Drawing.SystemColors.Window
		Me.cmbAlgorithm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbAlgorithm.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbAlgorithm.Items.AddRange(New Object() {"Ideal", "Parallel", "Series"})
		Me.cmbAlgorithm.Location = New System.Drawing.Point(166, 16)
		Me.cmbAlgorithm.Name = "cmbAlgorithm"
		Me.cmbAlgorithm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbAlgorithm.Size = New System.Drawing.Size(117, 21)
		Me.cmbAlgorithm.TabIndex = 26
		'
		'chkPVTrack
		'
		Me.chkPVTrack.BackColor = System.Drawing.SystemColors.Control
		Me.chkPVTrack.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPVTrack.Location = New System.Drawing.Point(16, 50)
		Me.chkPVTrack.Name = "chkPVTrack"
		Me.chkPVTrack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPVTrack.Size = New System.Drawing.Size(257, 17)
		Me.chkPVTrack.TabIndex = 27
		Me.chkPVTrack.Text = "SP tracks PV when in manual"
		Me.chkPVTrack.UseVisualStyleBackColor = False
		'
		'fraDeadBand
		'
		Me.fraDeadBand.BackColor = System.Drawing.SystemColors.Control
		Me.fraDeadBand.Controls.Add(Me.txtDBlow)
		Me.fraDeadBand.Controls.Add(Me.txtDBhi)
		Me.fraDeadBand.Controls.Add(Me.lblDBhi)
		Me.fraDeadBand.Controls.Add(Me.lblDBlow)
		Me.fraDeadBand.Controls.Add(Me.lblDBhiPC)
		Me.fraDeadBand.Controls.Add(Me.lblDBloPC)
		Me.fraDeadBand.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDeadBand.Location = New System.Drawing.Point(11, 100)
		Me.fraDeadBand.Name = "fraDeadBand"
		Me.fraDeadBand.Padding = New System.Windows.Forms.Padding(0)
		Me.fraDeadBand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraDeadBand.Size = New System.Drawing.Size(272, 85)
		Me.fraDeadBand.TabIndex = 49
		Me.fraDeadBand.TabStop = False
		Me.fraDeadBand.Text = "Dead band"
		'
		'txtDBlow
		'
		Me.txtDBlow.AcceptsReturn = True
		Me.txtDBlow.BackColor = System.Drawing.SystemColors.Window
		Me.txtDBlow.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDBlow.Location = New System.Drawing.Point(164, 53)
		Me.txtDBlow.MaxLength = 0
		Me.txtDBlow.Name = "txtDBlow"
		Me.txtDBlow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDBlow.Size = New System.Drawing.Size(43, 20)
		Me.txtDBlow.TabIndex = 29
		'
		'txtDBhi
		'
		Me.txtDBhi.AcceptsReturn = True
		Me.txtDBhi.BackColor = System.Drawing.SystemColors.Window
		Me.txtDBhi.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDBhi.Location = New System.Drawing.Point(164, 27)
		Me.txtDBhi.MaxLength = 0
		Me.txtDBhi.Name = "txtDBhi"
		Me.txtDBhi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDBhi.Size = New System.Drawing.Size(43, 20)
		Me.txtDBhi.TabIndex = 28
		'
		'lblDBhi
		'
		Me.lblDBhi.BackColor = System.Drawing.Color.Transparent
		Me.lblDBhi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDBhi.Location = New System.Drawing.Point(10, 30)
		Me.lblDBhi.Name = "lblDBhi"
		Me.lblDBhi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDBhi.Size = New System.Drawing.Size(148, 17)
		Me.lblDBhi.TabIndex = 53
		Me.lblDBhi.Text = "Range above set point:"
		'
		'lblDBlow
		'
		Me.lblDBlow.BackColor = System.Drawing.SystemColors.Control
		Me.lblDBlow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDBlow.Location = New System.Drawing.Point(10, 56)
		Me.lblDBlow.Name = "lblDBlow"
		Me.lblDBlow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDBlow.Size = New System.Drawing.Size(148, 17)
		Me.lblDBlow.TabIndex = 52
		Me.lblDBlow.Text = "Range below set point:"
		'
		'lblDBhiPC
		'
		Me.lblDBhiPC.BackColor = System.Drawing.SystemColors.Control
		Me.lblDBhiPC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDBhiPC.Location = New System.Drawing.Point(214, 30)
		Me.lblDBhiPC.Name = "lblDBhiPC"
		Me.lblDBhiPC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDBhiPC.Size = New System.Drawing.Size(17, 17)
		Me.lblDBhiPC.TabIndex = 51
		Me.lblDBhiPC.Text = "%"
		'
		'lblDBloPC
		'
		Me.lblDBloPC.BackColor = System.Drawing.SystemColors.Control
		Me.lblDBloPC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDBloPC.Location = New System.Drawing.Point(214, 56)
		Me.lblDBloPC.Name = "lblDBloPC"
		Me.lblDBloPC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDBloPC.Size = New System.Drawing.Size(25, 19)
		Me.lblDBloPC.TabIndex = 50
		Me.lblDBloPC.Text = "%"
		'
		'chkMaster
		'
		Me.chkMaster.BackColor = System.Drawing.SystemColors.Control
		Me.chkMaster.Checked = True
		Me.chkMaster.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkMaster.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMaster.Location = New System.Drawing.Point(16, 74)
		Me.chkMaster.Name = "chkMaster"
		Me.chkMaster.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkMaster.Size = New System.Drawing.Size(277, 17)
		Me.chkMaster.TabIndex = 61
		Me.chkMaster.Text = "Slave controller back initializes master"
		Me.chkMaster.UseVisualStyleBackColor = False
		'
		'_SSTab1_TabPage4
		'
		Me._SSTab1_TabPage4.Controls.Add(Me.txtSPoUOMV)
		Me._SSTab1_TabPage4.Controls.Add(Me.txtSPoV)
		Me._SSTab1_TabPage4.Controls.Add(Me.txtOPManV)
		Me._SSTab1_TabPage4.Controls.Add(Me.txtOPManUOMV)
		Me._SSTab1_TabPage4.Controls.Add(Me.lblSPoV)
		Me._SSTab1_TabPage4.Controls.Add(Me.lblOPManV)
		Me._SSTab1_TabPage4.Controls.Add(Me.fraActionV)
		Me._SSTab1_TabPage4.Controls.Add(Me.fraYokogawa)
		Me._SSTab1_TabPage4.Controls.Add(Me.fraFoxboro)
		Me._SSTab1_TabPage4.Controls.Add(Me.fraHoneywell)
		Me._SSTab1_TabPage4.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage4.Name = "_SSTab1_TabPage4"
		Me._SSTab1_TabPage4.Size = New System.Drawing.Size(336, 318)
		Me._SSTab1_TabPage4.TabIndex = 4
		Me._SSTab1_TabPage4.Text = "Vendor"
		'
		'txtSPoUOMV
		'
		Me.txtSPoUOMV.AcceptsReturn = True
		Me.txtSPoUOMV.BackColor = System.Drawing.SystemColors.Control
		Me.txtSPoUOMV.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSPoUOMV.Location = New System.Drawing.Point(199, 25)
		Me.txtSPoUOMV.MaxLength = 0
		Me.txtSPoUOMV.Name = "txtSPoUOMV"
		Me.txtSPoUOMV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSPoUOMV.Size = New System.Drawing.Size(80, 20)
		Me.txtSPoUOMV.TabIndex = 125
		Me.txtSPoUOMV.TabStop = False
		'
		'txtSPoV
		'
		Me.txtSPoV.AcceptsReturn = True
		Me.txtSPoV.BackColor = System.Drawing.SystemColors.Window
		Me.txtSPoV.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSPoV.Location = New System.Drawing.Point(128, 25)
		Me.txtSPoV.MaxLength = 0
		Me.txtSPoV.Name = "txtSPoV"
		Me.txtSPoV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSPoV.Size = New System.Drawing.Size(67, 20)
		Me.txtSPoV.TabIndex = 124
		'
		'txtOPManV
		'
		Me.txtOPManV.AcceptsReturn = True
		Me.txtOPManV.BackColor = System.Drawing.SystemColors.Window
		Me.txtOPManV.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOPManV.Location = New System.Drawing.Point(128, 49)
		Me.txtOPManV.MaxLength = 0
		Me.txtOPManV.Name = "txtOPManV"
		Me.txtOPManV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOPManV.Size = New System.Drawing.Size(67, 20)
		Me.txtOPManV.TabIndex = 123
		'
		'txtOPManUOMV
		'
		Me.txtOPManUOMV.AcceptsReturn = True
		Me.txtOPManUOMV.BackColor = System.Drawing.SystemColors.Control
		Me.txtOPManUOMV.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOPManUOMV.Location = New System.Drawing.Point(199, 49)
		Me.txtOPManUOMV.MaxLength = 0
		Me.txtOPManUOMV.Name = "txtOPManUOMV"
		Me.txtOPManUOMV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOPManUOMV.Size = New System.Drawing.Size(80, 20)
		Me.txtOPManUOMV.TabIndex = 122
		'
		'lblSPoV
		'
		Me.lblSPoV.BackColor = System.Drawing.Color.Transparent
		Me.lblSPoV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSPoV.Location = New System.Drawing.Point(18, 27)
		Me.lblSPoV.Name = "lblSPoV"
		Me.lblSPoV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSPoV.Size = New System.Drawing.Size(97, 15)
		Me.lblSPoV.TabIndex = 127
		Me.lblSPoV.Text = "Set point: "
		'
		'lblOPManV
		'
		Me.lblOPManV.BackColor = System.Drawing.SystemColors.Control
		Me.lblOPManV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOPManV.Location = New System.Drawing.Point(18, 51)
		Me.lblOPManV.Name = "lblOPManV"
		Me.lblOPManV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOPManV.Size = New System.Drawing.Size(97, 15)
		Me.lblOPManV.TabIndex = 126
		Me.lblOPManV.Text = "Initial output:"
		'
		'fraActionV
		'
		Me.fraActionV.BackColor = System.Drawing.SystemColors.Control
		Me.fraActionV.Controls.Add(Me.optReverseV)
		Me.fraActionV.Controls.Add(Me.optDirectV)
		Me.fraActionV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraActionV.Location = New System.Drawing.Point(12, 263)
		Me.fraActionV.Name = "fraActionV"
		Me.fraActionV.Padding = New System.Windows.Forms.Padding(0)
		Me.fraActionV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraActionV.Size = New System.Drawing.Size(313, 48)
		Me.fraActionV.TabIndex = 69
		Me.fraActionV.TabStop = False
		Me.fraActionV.Text = "Controller action"
		'
		'optReverseV
		'
		Me.optReverseV.BackColor = System.Drawing.SystemColors.Control
		Me.optReverseV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optReverseV.Location = New System.Drawing.Point(80, 18)
		Me.optReverseV.Name = "optReverseV"
		Me.optReverseV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optReverseV.Size = New System.Drawing.Size(79, 17)
		Me.optReverseV.TabIndex = 71
		Me.optReverseV.TabStop = True
		Me.optReverseV.Text = "Reverse"
		Me.optReverseV.UseVisualStyleBackColor = False
		'
		'optDirectV
		'
		Me.optDirectV.BackColor = System.Drawing.SystemColors.Control
		Me.optDirectV.Checked = True
		Me.optDirectV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDirectV.Location = New System.Drawing.Point(8, 18)
		Me.optDirectV.Name = "optDirectV"
		Me.optDirectV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optDirectV.Size = New System.Drawing.Size(77, 17)
		Me.optDirectV.TabIndex = 70
		Me.optDirectV.TabStop = True
		Me.optDirectV.Text = "Direct"
		Me.optDirectV.UseVisualStyleBackColor = False
		'
		'fraHoneywell
		'
		Me.fraHoneywell.BackColor = System.Drawing.SystemColors.Control
		Me.fraHoneywell.Controls.Add(Me.cmbHoneywellPID)
		Me.fraHoneywell.Controls.Add(Me.SSTab3)
		Me.fraHoneywell.Controls.Add(Me.lblHoneywellPID)
		Me.fraHoneywell.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraHoneywell.Location = New System.Drawing.Point(12, 82)
		Me.fraHoneywell.Name = "fraHoneywell"
		Me.fraHoneywell.Padding = New System.Windows.Forms.Padding(0)
		Me.fraHoneywell.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraHoneywell.Size = New System.Drawing.Size(313, 173)
		Me.fraHoneywell.TabIndex = 121
		Me.fraHoneywell.TabStop = False
		Me.fraHoneywell.Text = "Honeywell Tuning"
		'
		'cmbHoneywellPID
		'
		Me.cmbHoneywellPID.BackColor = System.Drawing.SystemColors.Window
		Me.cmbHoneywellPID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbHoneywellPID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbHoneywellPID.Location = New System.Drawing.Point(149, 19)
		Me.cmbHoneywellPID.Name = "cmbHoneywellPID"
		Me.cmbHoneywellPID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbHoneywellPID.Size = New System.Drawing.Size(126, 21)
		Me.cmbHoneywellPID.TabIndex = 122
		'
		'SSTab3
		'
		Me.SSTab3.Alignment = System.Windows.Forms.TabAlignment.Bottom
		Me.SSTab3.Controls.Add(Me._SSTab3_TabPage0)
		Me.SSTab3.Controls.Add(Me._SSTab3_TabPage1)
		Me.SSTab3.ItemSize = New System.Drawing.Size(42, 17)
		Me.SSTab3.Location = New System.Drawing.Point(6, 44)
		Me.SSTab3.Name = "SSTab3"
		Me.SSTab3.SelectedIndex = 0
		Me.SSTab3.Size = New System.Drawing.Size(279, 121)
		Me.SSTab3.TabIndex = 123
		'
		'_SSTab3_TabPage0
		'
		Me._SSTab3_TabPage0.Controls.Add(Me.lblT2H)
		Me._SSTab3_TabPage0.Controls.Add(Me.lblT1H)
		Me._SSTab3_TabPage0.Controls.Add(Me.lblKH)
		Me._SSTab3_TabPage0.Controls.Add(Me.txtGainUOMH)
		Me._SSTab3_TabPage0.Controls.Add(Me.txtT2H)
		Me._SSTab3_TabPage0.Controls.Add(Me.txtT1H)
		Me._SSTab3_TabPage0.Controls.Add(Me.txtKH)
		Me._SSTab3_TabPage0.Controls.Add(Me.cmbIntegralTimeUOMH)
		Me._SSTab3_TabPage0.Controls.Add(Me.cmbDerivTimeUOMH)
		Me._SSTab3_TabPage0.Location = New System.Drawing.Point(4, 4)
		Me._SSTab3_TabPage0.Name = "_SSTab3_TabPage0"
		Me._SSTab3_TabPage0.Size = New System.Drawing.Size(271, 96)
		Me._SSTab3_TabPage0.TabIndex = 0
		Me._SSTab3_TabPage0.Text = "Parameter"
		'
		'lblT2H
		'
		Me.lblT2H.BackColor = System.Drawing.Color.Transparent
		Me.lblT2H.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblT2H.Location = New System.Drawing.Point(7, 58)
		Me.lblT2H.Name = "lblT2H"
		Me.lblT2H.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblT2H.Size = New System.Drawing.Size(126, 19)
		Me.lblT2H.TabIndex = 133
		Me.lblT2H.Text = "T2 (Derivative time):"
		'
		'lblT1H
		'
		Me.lblT1H.BackColor = System.Drawing.Color.Transparent
		Me.lblT1H.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblT1H.Location = New System.Drawing.Point(7, 34)
		Me.lblT1H.Name = "lblT1H"
		Me.lblT1H.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblT1H.Size = New System.Drawing.Size(119, 17)
		Me.lblT1H.TabIndex = 134
		Me.lblT1H.Text = "T1 (Integral time):"
		'
		'lblKH
		'
		Me.lblKH.BackColor = System.Drawing.Color.Transparent
		Me.lblKH.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKH.Location = New System.Drawing.Point(7, 11)
		Me.lblKH.Name = "lblKH"
		Me.lblKH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKH.Size = New System.Drawing.Size(89, 17)
		Me.lblKH.TabIndex = 135
		Me.lblKH.Text = "K (Gain):"
		'
		'txtGainUOMH
		'
		Me.txtGainUOMH.AcceptsReturn = True
		Me.txtGainUOMH.BackColor = System.Drawing.SystemColors.Control
		Me.txtGainUOMH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGainUOMH.Location = New System.Drawing.Point(203, 8)
		Me.txtGainUOMH.MaxLength = 0
		Me.txtGainUOMH.Name = "txtGainUOMH"
		Me.txtGainUOMH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGainUOMH.Size = New System.Drawing.Size(54, 20)
		Me.txtGainUOMH.TabIndex = 125
		Me.txtGainUOMH.TabStop = False
		Me.txtGainUOMH.Text = "%/%"
		'
		'txtT2H
		'
		Me.txtT2H.AcceptsReturn = True
		Me.txtT2H.BackColor = System.Drawing.SystemColors.Window
		Me.txtT2H.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtT2H.Location = New System.Drawing.Point(139, 55)
		Me.txtT2H.MaxLength = 0
		Me.txtT2H.Name = "txtT2H"
		Me.txtT2H.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtT2H.Size = New System.Drawing.Size(61, 20)
		Me.txtT2H.TabIndex = 126
		'
		'txtT1H
		'
		Me.txtT1H.AcceptsReturn = True
		Me.txtT1H.BackColor = System.Drawing.SystemColors.Window
		Me.txtT1H.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtT1H.Location = New System.Drawing.Point(139, 32)
		Me.txtT1H.MaxLength = 0
		Me.txtT1H.Name = "txtT1H"
		Me.txtT1H.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtT1H.Size = New System.Drawing.Size(61, 20)
		Me.txtT1H.TabIndex = 127
		'
		'txtKH
		'
		Me.txtKH.AcceptsReturn = True
		Me.txtKH.BackColor = System.Drawing.SystemColors.Window
		Me.txtKH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKH.Location = New System.Drawing.Point(139, 8)
		Me.txtKH.MaxLength = 0
		Me.txtKH.Name = "txtKH"
		Me.txtKH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKH.Size = New System.Drawing.Size(61, 20)
		Me.txtKH.TabIndex = 128
		'
		'cmbIntegralTimeUOMH
		'
		Me.cmbIntegralTimeUOMH.BackColor = System.Drawing.SystemColors.Window
		Me.cmbIntegralTimeUOMH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbIntegralTimeUOMH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbIntegralTimeUOMH.Location = New System.Drawing.Point(203, 32)
		Me.cmbIntegralTimeUOMH.Name = "cmbIntegralTimeUOMH"
		Me.cmbIntegralTimeUOMH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbIntegralTimeUOMH.Size = New System.Drawing.Size(54, 21)
		Me.cmbIntegralTimeUOMH.TabIndex = 129
		'
		'cmbDerivTimeUOMH
		'
		Me.cmbDerivTimeUOMH.BackColor = System.Drawing.SystemColors.Window
		Me.cmbDerivTimeUOMH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbDerivTimeUOMH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbDerivTimeUOMH.Location = New System.Drawing.Point(203, 55)
		Me.cmbDerivTimeUOMH.Name = "cmbDerivTimeUOMH"
		Me.cmbDerivTimeUOMH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbDerivTimeUOMH.Size = New System.Drawing.Size(54, 21)
		Me.cmbDerivTimeUOMH.TabIndex = 130
		'
		'_SSTab3_TabPage1
		'
		Me._SSTab3_TabPage1.Controls.Add(Me.lblaH)
		Me._SSTab3_TabPage1.Controls.Add(Me.txtaH)
		Me._SSTab3_TabPage1.Controls.Add(Me.chkUsePVFilterH)
		Me._SSTab3_TabPage1.Location = New System.Drawing.Point(4, 4)
		Me._SSTab3_TabPage1.Name = "_SSTab3_TabPage1"
		Me._SSTab3_TabPage1.Size = New System.Drawing.Size(271, 96)
		Me._SSTab3_TabPage1.TabIndex = 1
		Me._SSTab3_TabPage1.Text = "Constant"
		'
		'lblaH
		'
		Me.lblaH.BackColor = System.Drawing.Color.Transparent
		Me.lblaH.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblaH.Location = New System.Drawing.Point(7, 8)
		Me.lblaH.Name = "lblaH"
		Me.lblaH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblaH.Size = New System.Drawing.Size(193, 33)
		Me.lblaH.TabIndex = 132
		Me.lblaH.Text = "alpha (Derivative filter const):"
		'
		'txtaH
		'
		Me.txtaH.AcceptsReturn = True
		Me.txtaH.BackColor = System.Drawing.SystemColors.Window
		Me.txtaH.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtaH.Location = New System.Drawing.Point(204, 5)
		Me.txtaH.MaxLength = 0
		Me.txtaH.Name = "txtaH"
		Me.txtaH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtaH.Size = New System.Drawing.Size(61, 20)
		Me.txtaH.TabIndex = 124
		'
		'chkUsePVFilterH
		'
		Me.chkUsePVFilterH.BackColor = System.Drawing.SystemColors.Control
		Me.chkUsePVFilterH.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkUsePVFilterH.Location = New System.Drawing.Point(8, 54)
		Me.chkUsePVFilterH.Name = "chkUsePVFilterH"
		Me.chkUsePVFilterH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkUsePVFilterH.Size = New System.Drawing.Size(170, 17)
		Me.chkUsePVFilterH.TabIndex = 131
		Me.chkUsePVFilterH.Text = "Use PV Filter"
		Me.chkUsePVFilterH.UseVisualStyleBackColor = False
		'
		'lblHoneywellPID
		'
		Me.lblHoneywellPID.BackColor = System.Drawing.SystemColors.Control
		Me.lblHoneywellPID.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHoneywellPID.Location = New System.Drawing.Point(11, 22)
		Me.lblHoneywellPID.Name = "lblHoneywellPID"
		Me.lblHoneywellPID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHoneywellPID.Size = New System.Drawing.Size(111, 17)
		Me.lblHoneywellPID.TabIndex = 136
		Me.lblHoneywellPID.Text = "PID equation:"
		'
		'fraYokogawa
		'
		Me.fraYokogawa.BackColor = System.Drawing.SystemColors.Control
		Me.fraYokogawa.Controls.Add(Me.cmbYokogawaPID)
		Me.fraYokogawa.Controls.Add(Me.SSTab4)
		Me.fraYokogawa.Controls.Add(Me.lblYokogawaPID)
		Me.fraYokogawa.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraYokogawa.Location = New System.Drawing.Point(12, 82)
		Me.fraYokogawa.Name = "fraYokogawa"
		Me.fraYokogawa.Padding = New System.Windows.Forms.Padding(0)
		Me.fraYokogawa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraYokogawa.Size = New System.Drawing.Size(313, 173)
		Me.fraYokogawa.TabIndex = 97
		Me.fraYokogawa.TabStop = False
		Me.fraYokogawa.Text = "Yokogawa Tuning"
		'
		'cmbYokogawaPID
		'
		Me.cmbYokogawaPID.BackColor = System.Drawing.SystemColors.Window
		Me.cmbYokogawaPID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbYokogawaPID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbYokogawaPID.Location = New System.Drawing.Point(170, 21)
		Me.cmbYokogawaPID.Name = "cmbYokogawaPID"
		Me.cmbYokogawaPID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbYokogawaPID.Size = New System.Drawing.Size(126, 21)
		Me.cmbYokogawaPID.TabIndex = 98
		'
		'SSTab4
		'
		Me.SSTab4.Alignment = System.Windows.Forms.TabAlignment.Bottom
		Me.SSTab4.Controls.Add(Me._SSTab4_TabPage0)
		Me.SSTab4.Controls.Add(Me._SSTab4_TabPage1)
		Me.SSTab4.ItemSize = New System.Drawing.Size(42, 17)
		Me.SSTab4.Location = New System.Drawing.Point(6, 44)
		Me.SSTab4.Name = "SSTab4"
		Me.SSTab4.SelectedIndex = 0
		Me.SSTab4.Size = New System.Drawing.Size(294, 121)
		Me.SSTab4.TabIndex = 99
		'
		'_SSTab4_TabPage0
		'
		Me._SSTab4_TabPage0.Controls.Add(Me.lblKY)
		Me._SSTab4_TabPage0.Controls.Add(Me.lblTiY)
		Me._SSTab4_TabPage0.Controls.Add(Me.lblTdY)
		Me._SSTab4_TabPage0.Controls.Add(Me.cmbDerivTimeUOMY)
		Me._SSTab4_TabPage0.Controls.Add(Me.cmbIntegralTimeUOMY)
		Me._SSTab4_TabPage0.Controls.Add(Me.txtKY)
		Me._SSTab4_TabPage0.Controls.Add(Me.txtTiY)
		Me._SSTab4_TabPage0.Controls.Add(Me.txtTdY)
		Me._SSTab4_TabPage0.Controls.Add(Me.txtGainUOMY)
		Me._SSTab4_TabPage0.Location = New System.Drawing.Point(4, 4)
		Me._SSTab4_TabPage0.Name = "_SSTab4_TabPage0"
		Me._SSTab4_TabPage0.Size = New System.Drawing.Size(286, 96)
		Me._SSTab4_TabPage0.TabIndex = 0
		Me._SSTab4_TabPage0.Text = "Parameter"
		'
		'lblKY
		'
		Me.lblKY.BackColor = System.Drawing.Color.Transparent
		Me.lblKY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKY.Location = New System.Drawing.Point(7, 9)
		Me.lblKY.Name = "lblKY"
		Me.lblKY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKY.Size = New System.Drawing.Size(97, 17)
		Me.lblKY.TabIndex = 116
		Me.lblKY.Text = "Kp (Gain):"
		'
		'lblTiY
		'
		Me.lblTiY.BackColor = System.Drawing.Color.Transparent
		Me.lblTiY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTiY.Location = New System.Drawing.Point(7, 32)
		Me.lblTiY.Name = "lblTiY"
		Me.lblTiY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTiY.Size = New System.Drawing.Size(147, 17)
		Me.lblTiY.TabIndex = 117
		Me.lblTiY.Text = "TI (Integral time):"
		'
		'lblTdY
		'
		Me.lblTdY.BackColor = System.Drawing.Color.Transparent
		Me.lblTdY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTdY.Location = New System.Drawing.Point(7, 56)
		Me.lblTdY.Name = "lblTdY"
		Me.lblTdY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTdY.Size = New System.Drawing.Size(147, 19)
		Me.lblTdY.TabIndex = 118
		Me.lblTdY.Text = "TD (Derivative time):"
		'
		'cmbDerivTimeUOMY
		'
		Me.cmbDerivTimeUOMY.BackColor = System.Drawing.SystemColors.Window
		Me.cmbDerivTimeUOMY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbDerivTimeUOMY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbDerivTimeUOMY.Location = New System.Drawing.Point(224, 53)
		Me.cmbDerivTimeUOMY.Name = "cmbDerivTimeUOMY"
		Me.cmbDerivTimeUOMY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbDerivTimeUOMY.Size = New System.Drawing.Size(54, 21)
		Me.cmbDerivTimeUOMY.TabIndex = 105
		'
		'cmbIntegralTimeUOMY
		'
		Me.cmbIntegralTimeUOMY.BackColor = System.Drawing.SystemColors.Window
		Me.cmbIntegralTimeUOMY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbIntegralTimeUOMY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbIntegralTimeUOMY.Location = New System.Drawing.Point(224, 30)
		Me.cmbIntegralTimeUOMY.Name = "cmbIntegralTimeUOMY"
		Me.cmbIntegralTimeUOMY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbIntegralTimeUOMY.Size = New System.Drawing.Size(54, 21)
		Me.cmbIntegralTimeUOMY.TabIndex = 106
		'
		'txtKY
		'
		Me.txtKY.AcceptsReturn = True
		Me.txtKY.BackColor = System.Drawing.SystemColors.Window
		Me.txtKY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKY.Location = New System.Drawing.Point(160, 6)
		Me.txtKY.MaxLength = 0
		Me.txtKY.Name = "txtKY"
		Me.txtKY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKY.Size = New System.Drawing.Size(61, 20)
		Me.txtKY.TabIndex = 107
		'
		'txtTiY
		'
		Me.txtTiY.AcceptsReturn = True
		Me.txtTiY.BackColor = System.Drawing.SystemColors.Window
		Me.txtTiY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTiY.Location = New System.Drawing.Point(160, 30)
		Me.txtTiY.MaxLength = 0
		Me.txtTiY.Name = "txtTiY"
		Me.txtTiY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTiY.Size = New System.Drawing.Size(61, 20)
		Me.txtTiY.TabIndex = 108
		'
		'txtTdY
		'
		Me.txtTdY.AcceptsReturn = True
		Me.txtTdY.BackColor = System.Drawing.SystemColors.Window
		Me.txtTdY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTdY.Location = New System.Drawing.Point(160, 53)
		Me.txtTdY.MaxLength = 0
		Me.txtTdY.Name = "txtTdY"
		Me.txtTdY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTdY.Size = New System.Drawing.Size(61, 20)
		Me.txtTdY.TabIndex = 109
		'
		'txtGainUOMY
		'
		Me.txtGainUOMY.AcceptsReturn = True
		Me.txtGainUOMY.BackColor = System.Drawing.SystemColors.Control
		Me.txtGainUOMY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGainUOMY.Location = New System.Drawing.Point(224, 6)
		Me.txtGainUOMY.MaxLength = 0
		Me.txtGainUOMY.Name = "txtGainUOMY"
		Me.txtGainUOMY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGainUOMY.Size = New System.Drawing.Size(54, 20)
		Me.txtGainUOMY.TabIndex = 110
		Me.txtGainUOMY.TabStop = False
		Me.txtGainUOMY.Text = "%/%"
		'
		'_SSTab4_TabPage1
		'
		Me._SSTab4_TabPage1.Controls.Add(Me.lblSHY)
		Me._SSTab4_TabPage1.Controls.Add(Me.lblKsY)
		Me._SSTab4_TabPage1.Controls.Add(Me.lblMSLY)
		Me._SSTab4_TabPage1.Controls.Add(Me.lblMSHY)
		Me._SSTab4_TabPage1.Controls.Add(Me.lblSLY)
		Me._SSTab4_TabPage1.Controls.Add(Me.txtSHY)
		Me._SSTab4_TabPage1.Controls.Add(Me.txtMSHY)
		Me._SSTab4_TabPage1.Controls.Add(Me.txtKsY)
		Me._SSTab4_TabPage1.Controls.Add(Me.txtSLY)
		Me._SSTab4_TabPage1.Controls.Add(Me.txtMSLY)
		Me._SSTab4_TabPage1.Controls.Add(Me.chkUsePVFilterY)
		Me._SSTab4_TabPage1.Location = New System.Drawing.Point(4, 4)
		Me._SSTab4_TabPage1.Name = "_SSTab4_TabPage1"
		Me._SSTab4_TabPage1.Size = New System.Drawing.Size(286, 96)
		Me._SSTab4_TabPage1.TabIndex = 1
		Me._SSTab4_TabPage1.Text = "Scale Constant"
		'
		'lblSHY
		'
		Me.lblSHY.BackColor = System.Drawing.Color.Transparent
		Me.lblSHY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSHY.Location = New System.Drawing.Point(8, 8)
		Me.lblSHY.Name = "lblSHY"
		Me.lblSHY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSHY.Size = New System.Drawing.Size(41, 17)
		Me.lblSHY.TabIndex = 111
		Me.lblSHY.Text = "SH :"
		'
		'lblKsY
		'
		Me.lblKsY.BackColor = System.Drawing.Color.Transparent
		Me.lblKsY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKsY.Location = New System.Drawing.Point(129, 56)
		Me.lblKsY.Name = "lblKsY"
		Me.lblKsY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKsY.Size = New System.Drawing.Size(33, 17)
		Me.lblKsY.TabIndex = 112
		Me.lblKsY.Text = "Ks :"
		'
		'lblMSLY
		'
		Me.lblMSLY.BackColor = System.Drawing.Color.Transparent
		Me.lblMSLY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMSLY.Location = New System.Drawing.Point(129, 32)
		Me.lblMSLY.Name = "lblMSLY"
		Me.lblMSLY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMSLY.Size = New System.Drawing.Size(40, 17)
		Me.lblMSLY.TabIndex = 113
		Me.lblMSLY.Text = "MSL :"
		'
		'lblMSHY
		'
		Me.lblMSHY.BackColor = System.Drawing.Color.Transparent
		Me.lblMSHY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMSHY.Location = New System.Drawing.Point(8, 32)
		Me.lblMSHY.Name = "lblMSHY"
		Me.lblMSHY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMSHY.Size = New System.Drawing.Size(41, 17)
		Me.lblMSHY.TabIndex = 114
		Me.lblMSHY.Text = "MSH :"
		'
		'lblSLY
		'
		Me.lblSLY.BackColor = System.Drawing.Color.Transparent
		Me.lblSLY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSLY.Location = New System.Drawing.Point(129, 8)
		Me.lblSLY.Name = "lblSLY"
		Me.lblSLY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSLY.Size = New System.Drawing.Size(32, 17)
		Me.lblSLY.TabIndex = 115
		Me.lblSLY.Text = "SL :"
		'
		'txtSHY
		'
		Me.txtSHY.AcceptsReturn = True
		Me.txtSHY.BackColor = System.Drawing.SystemColors.Window
		Me.txtSHY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSHY.Location = New System.Drawing.Point(52, 6)
		Me.txtSHY.MaxLength = 0
		Me.txtSHY.Name = "txtSHY"
		Me.txtSHY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSHY.Size = New System.Drawing.Size(61, 20)
		Me.txtSHY.TabIndex = 100
		'
		'txtMSHY
		'
		Me.txtMSHY.AcceptsReturn = True
		Me.txtMSHY.BackColor = System.Drawing.SystemColors.Window
		Me.txtMSHY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMSHY.Location = New System.Drawing.Point(52, 30)
		Me.txtMSHY.MaxLength = 0
		Me.txtMSHY.Name = "txtMSHY"
		Me.txtMSHY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMSHY.Size = New System.Drawing.Size(61, 20)
		Me.txtMSHY.TabIndex = 101
		'
		'txtKsY
		'
		Me.txtKsY.AcceptsReturn = True
		Me.txtKsY.BackColor = System.Drawing.SystemColors.Control
		Me.txtKsY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKsY.Location = New System.Drawing.Point(174, 53)
		Me.txtKsY.MaxLength = 0
		Me.txtKsY.Name = "txtKsY"
		Me.txtKsY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKsY.Size = New System.Drawing.Size(61, 20)
		Me.txtKsY.TabIndex = 102
		'
		'txtSLY
		'
		Me.txtSLY.AcceptsReturn = True
		Me.txtSLY.BackColor = System.Drawing.SystemColors.Window
		Me.txtSLY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSLY.Location = New System.Drawing.Point(174, 6)
		Me.txtSLY.MaxLength = 0
		Me.txtSLY.Name = "txtSLY"
		Me.txtSLY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSLY.Size = New System.Drawing.Size(61, 20)
		Me.txtSLY.TabIndex = 103
		'
		'txtMSLY
		'
		Me.txtMSLY.AcceptsReturn = True
		Me.txtMSLY.BackColor = System.Drawing.SystemColors.Window
		Me.txtMSLY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMSLY.Location = New System.Drawing.Point(174, 30)
		Me.txtMSLY.MaxLength = 0
		Me.txtMSLY.Name = "txtMSLY"
		Me.txtMSLY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMSLY.Size = New System.Drawing.Size(61, 20)
		Me.txtMSLY.TabIndex = 104
		'
		'chkUsePVFilterY
		'
		Me.chkUsePVFilterY.BackColor = System.Drawing.SystemColors.Control
		Me.chkUsePVFilterY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkUsePVFilterY.Location = New System.Drawing.Point(9, 57)
		Me.chkUsePVFilterY.Name = "chkUsePVFilterY"
		Me.chkUsePVFilterY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkUsePVFilterY.Size = New System.Drawing.Size(107, 17)
		Me.chkUsePVFilterY.TabIndex = 120
		Me.chkUsePVFilterY.Text = "Use PV Filter"
		Me.chkUsePVFilterY.UseVisualStyleBackColor = False
		'
		'lblYokogawaPID
		'
		Me.lblYokogawaPID.BackColor = System.Drawing.SystemColors.Control
		Me.lblYokogawaPID.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblYokogawaPID.Location = New System.Drawing.Point(11, 22)
		Me.lblYokogawaPID.Name = "lblYokogawaPID"
		Me.lblYokogawaPID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblYokogawaPID.Size = New System.Drawing.Size(126, 17)
		Me.lblYokogawaPID.TabIndex = 119
		Me.lblYokogawaPID.Text = "PID equation:"
		'
		'fraFoxboro
		'
		Me.fraFoxboro.BackColor = System.Drawing.SystemColors.Control
		Me.fraFoxboro.Controls.Add(Me.cmbFoxboroPID)
		Me.fraFoxboro.Controls.Add(Me.SSTab2)
		Me.fraFoxboro.Controls.Add(Me.lblFoxboroPID)
		Me.fraFoxboro.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraFoxboro.Location = New System.Drawing.Point(12, 82)
		Me.fraFoxboro.Name = "fraFoxboro"
		Me.fraFoxboro.Padding = New System.Windows.Forms.Padding(0)
		Me.fraFoxboro.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraFoxboro.Size = New System.Drawing.Size(313, 173)
		Me.fraFoxboro.TabIndex = 72
		Me.fraFoxboro.TabStop = False
		Me.fraFoxboro.Text = "Foxboro Tuning"
		'
		'cmbFoxboroPID
		'
		Me.cmbFoxboroPID.BackColor = System.Drawing.SystemColors.Window
		Me.cmbFoxboroPID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbFoxboroPID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbFoxboroPID.Location = New System.Drawing.Point(163, 21)
		Me.cmbFoxboroPID.Name = "cmbFoxboroPID"
		Me.cmbFoxboroPID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbFoxboroPID.Size = New System.Drawing.Size(126, 21)
		Me.cmbFoxboroPID.TabIndex = 73
		'
		'SSTab2
		'
		Me.SSTab2.Alignment = System.Windows.Forms.TabAlignment.Bottom
		Me.SSTab2.Controls.Add(Me._SSTab2_TabPage0)
		Me.SSTab2.Controls.Add(Me._SSTab2_TabPage1)
		Me.SSTab2.ItemSize = New System.Drawing.Size(42, 17)
		Me.SSTab2.Location = New System.Drawing.Point(6, 46)
		Me.SSTab2.Name = "SSTab2"
		Me.SSTab2.SelectedIndex = 0
		Me.SSTab2.Size = New System.Drawing.Size(297, 116)
		Me.SSTab2.TabIndex = 74
		'
		'_SSTab2_TabPage0
		'
		Me._SSTab2_TabPage0.Controls.Add(Me.lblDF)
		Me._SSTab2_TabPage0.Controls.Add(Me.lblIF)
		Me._SSTab2_TabPage0.Controls.Add(Me.lblPF)
		Me._SSTab2_TabPage0.Controls.Add(Me.txtPBUOMF)
		Me._SSTab2_TabPage0.Controls.Add(Me.txtDF)
		Me._SSTab2_TabPage0.Controls.Add(Me.txtIF)
		Me._SSTab2_TabPage0.Controls.Add(Me.txtPF)
		Me._SSTab2_TabPage0.Controls.Add(Me.cmbIntegralTimeUOMF)
		Me._SSTab2_TabPage0.Controls.Add(Me.cmbDerivTimeUOMF)
		Me._SSTab2_TabPage0.Location = New System.Drawing.Point(4, 4)
		Me._SSTab2_TabPage0.Name = "_SSTab2_TabPage0"
		Me._SSTab2_TabPage0.Size = New System.Drawing.Size(289, 91)
		Me._SSTab2_TabPage0.TabIndex = 0
		Me._SSTab2_TabPage0.Text = "Parameter"
		'
		'lblDF
		'
		Me.lblDF.BackColor = System.Drawing.Color.Transparent
		Me.lblDF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDF.Location = New System.Drawing.Point(7, 57)
		Me.lblDF.Name = "lblDF"
		Me.lblDF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDF.Size = New System.Drawing.Size(140, 19)
		Me.lblDF.TabIndex = 93
		Me.lblDF.Text = "D (Derivative time):"
		'
		'lblIF
		'
		Me.lblIF.BackColor = System.Drawing.Color.Transparent
		Me.lblIF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblIF.Location = New System.Drawing.Point(7, 33)
		Me.lblIF.Name = "lblIF"
		Me.lblIF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblIF.Size = New System.Drawing.Size(124, 17)
		Me.lblIF.TabIndex = 94
		Me.lblIF.Text = "I (Integral time):"
		'
		'lblPF
		'
		Me.lblPF.BackColor = System.Drawing.Color.Transparent
		Me.lblPF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPF.Location = New System.Drawing.Point(7, 9)
		Me.lblPF.Name = "lblPF"
		Me.lblPF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPF.Size = New System.Drawing.Size(124, 17)
		Me.lblPF.TabIndex = 95
		Me.lblPF.Text = "Proportional band:"
		'
		'txtPBUOMF
		'
		Me.txtPBUOMF.AcceptsReturn = True
		Me.txtPBUOMF.BackColor = System.Drawing.SystemColors.Control
		Me.txtPBUOMF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPBUOMF.Location = New System.Drawing.Point(217, 7)
		Me.txtPBUOMF.MaxLength = 0
		Me.txtPBUOMF.Name = "txtPBUOMF"
		Me.txtPBUOMF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPBUOMF.Size = New System.Drawing.Size(54, 20)
		Me.txtPBUOMF.TabIndex = 81
		Me.txtPBUOMF.TabStop = False
		Me.txtPBUOMF.Text = "%"
		'
		'txtDF
		'
		Me.txtDF.AcceptsReturn = True
		Me.txtDF.BackColor = System.Drawing.SystemColors.Window
		Me.txtDF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDF.Location = New System.Drawing.Point(153, 54)
		Me.txtDF.MaxLength = 0
		Me.txtDF.Name = "txtDF"
		Me.txtDF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDF.Size = New System.Drawing.Size(61, 20)
		Me.txtDF.TabIndex = 82
		'
		'txtIF
		'
		Me.txtIF.AcceptsReturn = True
		Me.txtIF.BackColor = System.Drawing.SystemColors.Window
		Me.txtIF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIF.Location = New System.Drawing.Point(153, 31)
		Me.txtIF.MaxLength = 0
		Me.txtIF.Name = "txtIF"
		Me.txtIF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIF.Size = New System.Drawing.Size(61, 20)
		Me.txtIF.TabIndex = 83
		'
		'txtPF
		'
		Me.txtPF.AcceptsReturn = True
		Me.txtPF.BackColor = System.Drawing.SystemColors.Window
		Me.txtPF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPF.Location = New System.Drawing.Point(153, 7)
		Me.txtPF.MaxLength = 0
		Me.txtPF.Name = "txtPF"
		Me.txtPF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPF.Size = New System.Drawing.Size(61, 20)
		Me.txtPF.TabIndex = 84
		'
		'cmbIntegralTimeUOMF
		'
		Me.cmbIntegralTimeUOMF.BackColor = System.Drawing.SystemColors.Window
		Me.cmbIntegralTimeUOMF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbIntegralTimeUOMF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbIntegralTimeUOMF.Location = New System.Drawing.Point(217, 31)
		Me.cmbIntegralTimeUOMF.Name = "cmbIntegralTimeUOMF"
		Me.cmbIntegralTimeUOMF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbIntegralTimeUOMF.Size = New System.Drawing.Size(54, 21)
		Me.cmbIntegralTimeUOMF.TabIndex = 85
		'
		'cmbDerivTimeUOMF
		'
		Me.cmbDerivTimeUOMF.BackColor = System.Drawing.SystemColors.Window
		Me.cmbDerivTimeUOMF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbDerivTimeUOMF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbDerivTimeUOMF.Location = New System.Drawing.Point(217, 54)
		Me.cmbDerivTimeUOMF.Name = "cmbDerivTimeUOMF"
		Me.cmbDerivTimeUOMF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbDerivTimeUOMF.Size = New System.Drawing.Size(54, 21)
		Me.cmbDerivTimeUOMF.TabIndex = 86
		'
		'_SSTab2_TabPage1
		'
		Me._SSTab2_TabPage1.Controls.Add(Me.lblbF)
		Me._SSTab2_TabPage1.Controls.Add(Me.lblKDF)
		Me._SSTab2_TabPage1.Controls.Add(Me.lblmbF)
		Me._SSTab2_TabPage1.Controls.Add(Me.lblmfF)
		Me._SSTab2_TabPage1.Controls.Add(Me.lblfrF)
		Me._SSTab2_TabPage1.Controls.Add(Me.lblAF)
		Me._SSTab2_TabPage1.Controls.Add(Me.txtmbF)
		Me._SSTab2_TabPage1.Controls.Add(Me.txtmfF)
		Me._SSTab2_TabPage1.Controls.Add(Me.txtbF)
		Me._SSTab2_TabPage1.Controls.Add(Me.txtfrF)
		Me._SSTab2_TabPage1.Controls.Add(Me.txtKDF)
		Me._SSTab2_TabPage1.Controls.Add(Me.txtAF)
		Me._SSTab2_TabPage1.Location = New System.Drawing.Point(4, 4)
		Me._SSTab2_TabPage1.Name = "_SSTab2_TabPage1"
		Me._SSTab2_TabPage1.Size = New System.Drawing.Size(289, 91)
		Me._SSTab2_TabPage1.TabIndex = 1
		Me._SSTab2_TabPage1.Text = "FBM Variable"
		'
		'lblbF
		'
		Me.lblbF.BackColor = System.Drawing.Color.Transparent
		Me.lblbF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblbF.Location = New System.Drawing.Point(155, 11)
		Me.lblbF.Name = "lblbF"
		Me.lblbF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblbF.Size = New System.Drawing.Size(34, 17)
		Me.lblbF.TabIndex = 87
		Me.lblbF.Text = "b :"
		'
		'lblKDF
		'
		Me.lblKDF.BackColor = System.Drawing.Color.Transparent
		Me.lblKDF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKDF.Location = New System.Drawing.Point(8, 35)
		Me.lblKDF.Name = "lblKDF"
		Me.lblKDF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKDF.Size = New System.Drawing.Size(73, 17)
		Me.lblKDF.TabIndex = 88
		Me.lblKDF.Text = "KD (D-gain):"
		'
		'lblmbF
		'
		Me.lblmbF.BackColor = System.Drawing.Color.Transparent
		Me.lblmbF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblmbF.Location = New System.Drawing.Point(155, 59)
		Me.lblmbF.Name = "lblmbF"
		Me.lblmbF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblmbF.Size = New System.Drawing.Size(34, 17)
		Me.lblmbF.TabIndex = 89
		Me.lblmbF.Text = "mb :"
		'
		'lblmfF
		'
		Me.lblmfF.BackColor = System.Drawing.Color.Transparent
		Me.lblmfF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblmfF.Location = New System.Drawing.Point(155, 35)
		Me.lblmfF.Name = "lblmfF"
		Me.lblmfF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblmfF.Size = New System.Drawing.Size(34, 17)
		Me.lblmfF.TabIndex = 90
		Me.lblmfF.Text = "mf :"
		'
		'lblfrF
		'
		Me.lblfrF.BackColor = System.Drawing.Color.Transparent
		Me.lblfrF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblfrF.Location = New System.Drawing.Point(8, 59)
		Me.lblfrF.Name = "lblfrF"
		Me.lblfrF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblfrF.Size = New System.Drawing.Size(81, 17)
		Me.lblfrF.TabIndex = 91
		Me.lblfrF.Text = "fr (MULTIN):"
		'
		'lblAF
		'
		Me.lblAF.BackColor = System.Drawing.Color.Transparent
		Me.lblAF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAF.Location = New System.Drawing.Point(8, 11)
		Me.lblAF.Name = "lblAF"
		Me.lblAF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAF.Size = New System.Drawing.Size(73, 17)
		Me.lblAF.TabIndex = 92
		Me.lblAF.Text = "A (lead/lag):"
		'
		'txtmbF
		'
		Me.txtmbF.AcceptsReturn = True
		Me.txtmbF.BackColor = System.Drawing.SystemColors.Control
		Me.txtmbF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtmbF.Location = New System.Drawing.Point(190, 56)
		Me.txtmbF.MaxLength = 0
		Me.txtmbF.Name = "txtmbF"
		Me.txtmbF.ReadOnly = True
		Me.txtmbF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtmbF.Size = New System.Drawing.Size(77, 20)
		Me.txtmbF.TabIndex = 75
		'
		'txtmfF
		'
		Me.txtmfF.AcceptsReturn = True
		Me.txtmfF.BackColor = System.Drawing.SystemColors.Control
		Me.txtmfF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtmfF.Location = New System.Drawing.Point(190, 33)
		Me.txtmfF.MaxLength = 0
		Me.txtmfF.Name = "txtmfF"
		Me.txtmfF.ReadOnly = True
		Me.txtmfF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtmfF.Size = New System.Drawing.Size(77, 20)
		Me.txtmfF.TabIndex = 76
		'
		'txtbF
		'
		Me.txtbF.AcceptsReturn = True
		Me.txtbF.BackColor = System.Drawing.SystemColors.Window
		Me.txtbF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtbF.Location = New System.Drawing.Point(190, 9)
		Me.txtbF.MaxLength = 0
		Me.txtbF.Name = "txtbF"
		Me.txtbF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtbF.Size = New System.Drawing.Size(77, 20)
		Me.txtbF.TabIndex = 77
		'
		'txtfrF
		'
		Me.txtfrF.AcceptsReturn = True
		Me.txtfrF.BackColor = System.Drawing.SystemColors.Window
		Me.txtfrF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtfrF.Location = New System.Drawing.Point(92, 56)
		Me.txtfrF.MaxLength = 0
		Me.txtfrF.Name = "txtfrF"
		Me.txtfrF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtfrF.Size = New System.Drawing.Size(61, 20)
		Me.txtfrF.TabIndex = 78
		'
		'txtKDF
		'
		Me.txtKDF.AcceptsReturn = True
		Me.txtKDF.BackColor = System.Drawing.SystemColors.Window
		Me.txtKDF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKDF.Location = New System.Drawing.Point(92, 33)
		Me.txtKDF.MaxLength = 0
		Me.txtKDF.Name = "txtKDF"
		Me.txtKDF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKDF.Size = New System.Drawing.Size(61, 20)
		Me.txtKDF.TabIndex = 79
		'
		'txtAF
		'
		Me.txtAF.AcceptsReturn = True
		Me.txtAF.BackColor = System.Drawing.SystemColors.Window
		Me.txtAF.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAF.Location = New System.Drawing.Point(92, 9)
		Me.txtAF.MaxLength = 0
		Me.txtAF.Name = "txtAF"
		Me.txtAF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAF.Size = New System.Drawing.Size(61, 20)
		Me.txtAF.TabIndex = 80
		'
		'lblFoxboroPID
		'
		Me.lblFoxboroPID.BackColor = System.Drawing.SystemColors.Control
		Me.lblFoxboroPID.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFoxboroPID.Location = New System.Drawing.Point(11, 23)
		Me.lblFoxboroPID.Name = "lblFoxboroPID"
		Me.lblFoxboroPID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFoxboroPID.Size = New System.Drawing.Size(103, 17)
		Me.lblFoxboroPID.TabIndex = 96
		Me.lblFoxboroPID.Text = "PID equation:"
		'
		'ConfigureIncr
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.cmdInitialize)
		Me.Controls.Add(Me.SSTab1)
		Me.Name = "ConfigureIncr"
		Me.Size = New System.Drawing.Size(352, 393)
		Me.SSTab1.ResumeLayout(False)
		Me._SSTab1_TabPage0.ResumeLayout(False)
		Me._SSTab1_TabPage0.PerformLayout()
		Me.fraTune.ResumeLayout(False)
		Me.fraTune.PerformLayout()
		Me.fraAction.ResumeLayout(False)
		Me._SSTab1_TabPage1.ResumeLayout(False)
		Me.fraPVRange.ResumeLayout(False)
		Me.fraPVRange.PerformLayout()
		Me.fraOPRange.ResumeLayout(False)
		Me.fraOPRange.PerformLayout()
		Me._SSTab1_TabPage2.ResumeLayout(False)
		Me.fraPVFilter.ResumeLayout(False)
		Me.fraPVFilter.PerformLayout()
		Me.fraDerivative.ResumeLayout(False)
		Me.fraDerivative.PerformLayout()
		Me.fraProportional.ResumeLayout(False)
		Me.fraProportional.PerformLayout()
		Me._SSTab1_TabPage3.ResumeLayout(False)
		Me.fraDeadBand.ResumeLayout(False)
		Me.fraDeadBand.PerformLayout()
		Me._SSTab1_TabPage4.ResumeLayout(False)
		Me._SSTab1_TabPage4.PerformLayout()
		Me.fraActionV.ResumeLayout(False)
		Me.fraHoneywell.ResumeLayout(False)
		Me.SSTab3.ResumeLayout(False)
		Me._SSTab3_TabPage0.ResumeLayout(False)
		Me._SSTab3_TabPage0.PerformLayout()
		Me._SSTab3_TabPage1.ResumeLayout(False)
		Me._SSTab3_TabPage1.PerformLayout()
		Me.fraYokogawa.ResumeLayout(False)
		Me.SSTab4.ResumeLayout(False)
		Me._SSTab4_TabPage0.ResumeLayout(False)
		Me._SSTab4_TabPage0.PerformLayout()
		Me._SSTab4_TabPage1.ResumeLayout(False)
		Me._SSTab4_TabPage1.PerformLayout()
		Me.fraFoxboro.ResumeLayout(False)
		Me.SSTab2.ResumeLayout(False)
		Me._SSTab2_TabPage0.ResumeLayout(False)
		Me._SSTab2_TabPage0.PerformLayout()
		Me._SSTab2_TabPage1.ResumeLayout(False)
		Me._SSTab2_TabPage1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub

End Class
