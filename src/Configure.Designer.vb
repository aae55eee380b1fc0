<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.Runtime.InteropServices.ProgId("AMPID38_0.Configure")>
Partial Class Configure
	Inherits DynamicsShared.UserControlBase
	'UserControl overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Overloads Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Friend WithEvents cmdHelp As System.Windows.Forms.Button
	Friend WithEvents cmdInitialize As System.Windows.Forms.Button
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As ToolTip
	Friend WithEvents tmr1 As System.Windows.Forms.Timer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdInitialize = New System.Windows.Forms.Button()
		Me.cmdHelp = New System.Windows.Forms.Button()
		Me.tmr1 = New System.Windows.Forms.Timer(components)
		Me.SSTab1 = New System.Windows.Forms.TabControl()
		Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
		Me.txtSPo = New System.Windows.Forms.TextBox()
		Me.lblSPo = New System.Windows.Forms.Label()
		Me.txtSPoUOM = New System.Windows.Forms.TextBox()
		Me.fraTune = New System.Windows.Forms.GroupBox()
		Me.cmbDerivTimeUOM = New System.Windows.Forms.ComboBox()
		Me.cmbIntegralTimeUOM = New System.Windows.Forms.ComboBox()
		Me.txtGain = New System.Windows.Forms.TextBox()
		Me.txtIntegralTime = New System.Windows.Forms.TextBox()
		Me.txtDerivTime = New System.Windows.Forms.TextBox()
		Me.txtBias = New System.Windows.Forms.TextBox()
		Me.txtBiasUOM = New System.Windows.Forms.TextBox()
		Me.txtGainUOM = New System.Windows.Forms.TextBox()
		Me.lblGain = New System.Windows.Forms.Label()
		Me.lblIntegralTime = New System.Windows.Forms.Label()
		Me.lblDerivTime = New System.Windows.Forms.Label()
		Me.lblBias = New System.Windows.Forms.Label()
		Me.fraAction = New System.Windows.Forms.GroupBox()
		Me.optDirect = New System.Windows.Forms.RadioButton()
		Me.optReverse = New System.Windows.Forms.RadioButton()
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
		Me.fraProportional = New System.Windows.Forms.GroupBox()
		Me.txtBeta = New System.Windows.Forms.TextBox()
		Me.lblBeta = New System.Windows.Forms.Label()
		Me.fraDerivative = New System.Windows.Forms.GroupBox()
		Me.txtGamma = New System.Windows.Forms.TextBox()
		Me.txtAlpha = New System.Windows.Forms.TextBox()
		Me.lblGamma = New System.Windows.Forms.Label()
		Me.lblAlpha = New System.Windows.Forms.Label()
		Me.fraPVFilter = New System.Windows.Forms.GroupBox()
		Me.cmbPVFilterUOM = New System.Windows.Forms.ComboBox()
		Me.chkPVFiltering = New System.Windows.Forms.CheckBox()
		Me.txtPVFilter = New System.Windows.Forms.TextBox()
		Me.lblPVFilter = New System.Windows.Forms.Label()
		Me._SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
		Me.fraDeadBand = New System.Windows.Forms.GroupBox()
		Me.txtDBlow = New System.Windows.Forms.TextBox()
		Me.txtDBhi = New System.Windows.Forms.TextBox()
		Me.lblDBhi = New System.Windows.Forms.Label()
		Me.lblDBlow = New System.Windows.Forms.Label()
		Me.lblDBhiPC = New System.Windows.Forms.Label()
		Me.lblDBloPC = New System.Windows.Forms.Label()
		Me.chkBumpless = New System.Windows.Forms.CheckBox()
		Me.chkARWindup = New System.Windows.Forms.CheckBox()
		Me.cmbAlgorithm = New System.Windows.Forms.ComboBox()
		Me.lblAlgorithm = New System.Windows.Forms.Label()
		Me.SSTab1.SuspendLayout()
		Me._SSTab1_TabPage0.SuspendLayout()
		Me.fraTune.SuspendLayout()
		Me.fraAction.SuspendLayout()
		Me._SSTab1_TabPage1.SuspendLayout()
		Me.fraPVRange.SuspendLayout()
		Me.fraOPRange.SuspendLayout()
		Me._SSTab1_TabPage2.SuspendLayout()
		Me.fraProportional.SuspendLayout()
		Me.fraDerivative.SuspendLayout()
		Me.fraPVFilter.SuspendLayout()
		Me._SSTab1_TabPage3.SuspendLayout()
		Me.fraDeadBand.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdInitialize
		'
		Me.cmdInitialize.BackColor = System.Drawing.SystemColors.Control
		Me.cmdInitialize.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInitialize.Location = New System.Drawing.Point(111, 304)
		Me.cmdInitialize.Name = "cmdInitialize"
		Me.cmdInitialize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdInitialize.Size = New System.Drawing.Size(103, 23)
		Me.cmdInitialize.TabIndex = 16
		Me.cmdInitialize.Text = "Initialize Values"
		Me.ToolTip1.SetToolTip(Me.cmdInitialize, "Initializes values using PV and OP values")
		Me.cmdInitialize.UseVisualStyleBackColor = False
		'
		'cmdHelp
		'
		Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHelp.Location = New System.Drawing.Point(227, 304)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHelp.Size = New System.Drawing.Size(75, 23)
		Me.cmdHelp.TabIndex = 17
		Me.cmdHelp.Text = "Help"
		Me.cmdHelp.UseVisualStyleBackColor = False
		'
		'tmr1
		'
		Me.tmr1.Interval = 500
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage3)
		Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
		Me.SSTab1.Location = New System.Drawing.Point(0, 0)
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.Size = New System.Drawing.Size(302, 291)
		Me.SSTab1.TabIndex = 0
		'
		'_SSTab1_TabPage0
		'
		Me._SSTab1_TabPage0.Controls.Add(Me.txtSPo)
		Me._SSTab1_TabPage0.Controls.Add(Me.lblSPo)
		Me._SSTab1_TabPage0.Controls.Add(Me.txtSPoUOM)
		Me._SSTab1_TabPage0.Controls.Add(Me.fraTune)
		Me._SSTab1_TabPage0.Controls.Add(Me.fraAction)
		Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
		Me._SSTab1_TabPage0.Size = New System.Drawing.Size(294, 265)
		Me._SSTab1_TabPage0.TabIndex = 0
		Me._SSTab1_TabPage0.Text = "Tuning"
		'
		'txtSPo
		'
		Me.txtSPo.AcceptsReturn = True
		Me.txtSPo.BackColor = System.Drawing.SystemColors.Window
		Me.txtSPo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSPo.Location = New System.Drawing.Point(130, 14)
		Me.txtSPo.MaxLength = 0
		Me.txtSPo.Name = "txtSPo"
		Me.txtSPo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSPo.Size = New System.Drawing.Size(65, 20)
		Me.txtSPo.TabIndex = 1
		'
		'lblSPo
		'
		Me.lblSPo.BackColor = System.Drawing.Color.Transparent
		Me.lblSPo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSPo.Location = New System.Drawing.Point(12, 17)
		Me.lblSPo.Name = "lblSPo"
		Me.lblSPo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSPo.Size = New System.Drawing.Size(119, 19)
		Me.lblSPo.TabIndex = 58
		Me.lblSPo.Text = "Operator set point: "
		'
		'txtSPoUOM
		'
		Me.txtSPoUOM.AcceptsReturn = True
		Me.txtSPoUOM.BackColor = System.Drawing.SystemColors.Control
		Me.txtSPoUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSPoUOM.Location = New System.Drawing.Point(198, 14)
		Me.txtSPoUOM.MaxLength = 0
		Me.txtSPoUOM.Name = "txtSPoUOM"
		Me.txtSPoUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSPoUOM.Size = New System.Drawing.Size(72, 20)
		Me.txtSPoUOM.TabIndex = 34
		Me.txtSPoUOM.TabStop = False
		'
		'fraTune
		'
		Me.fraTune.BackColor = System.Drawing.SystemColors.Control
		Me.fraTune.Controls.Add(Me.cmbDerivTimeUOM)
		Me.fraTune.Controls.Add(Me.cmbIntegralTimeUOM)
		Me.fraTune.Controls.Add(Me.txtGain)
		Me.fraTune.Controls.Add(Me.txtIntegralTime)
		Me.fraTune.Controls.Add(Me.txtDerivTime)
		Me.fraTune.Controls.Add(Me.txtBias)
		Me.fraTune.Controls.Add(Me.txtBiasUOM)
		Me.fraTune.Controls.Add(Me.txtGainUOM)
		Me.fraTune.Controls.Add(Me.lblGain)
		Me.fraTune.Controls.Add(Me.lblIntegralTime)
		Me.fraTune.Controls.Add(Me.lblDerivTime)
		Me.fraTune.Controls.Add(Me.lblBias)
		Me.fraTune.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraTune.Location = New System.Drawing.Point(11, 48)
		Me.fraTune.Name = "fraTune"
		Me.fraTune.Padding = New System.Windows.Forms.Padding(0)
		Me.fraTune.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraTune.Size = New System.Drawing.Size(267, 125)
		Me.fraTune.TabIndex = 60
		Me.fraTune.TabStop = False
		Me.fraTune.Text = "Tuning parameters"
		'
		'cmbDerivTimeUOM
		'
		Me.cmbDerivTimeUOM.BackColor = System.Drawing.SystemColors.Window
		Me.cmbDerivTimeUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbDerivTimeUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbDerivTimeUOM.Location = New System.Drawing.Point(187, 96)
		Me.cmbDerivTimeUOM.Name = "cmbDerivTimeUOM"
		Me.cmbDerivTimeUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbDerivTimeUOM.Size = New System.Drawing.Size(72, 21)
		Me.cmbDerivTimeUOM.TabIndex = 7
		'
		'cmbIntegralTimeUOM
		'
		Me.cmbIntegralTimeUOM.BackColor = System.Drawing.SystemColors.Window
		Me.cmbIntegralTimeUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbIntegralTimeUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbIntegralTimeUOM.Location = New System.Drawing.Point(187, 72)
		Me.cmbIntegralTimeUOM.Name = "cmbIntegralTimeUOM"
		Me.cmbIntegralTimeUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbIntegralTimeUOM.Size = New System.Drawing.Size(72, 21)
		Me.cmbIntegralTimeUOM.TabIndex = 5
		'
		'txtGain
		'
		Me.txtGain.AcceptsReturn = True
		Me.txtGain.BackColor = System.Drawing.SystemColors.Window
		Me.txtGain.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGain.Location = New System.Drawing.Point(119, 48)
		Me.txtGain.MaxLength = 0
		Me.txtGain.Name = "txtGain"
		Me.txtGain.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGain.Size = New System.Drawing.Size(65, 20)
		Me.txtGain.TabIndex = 3
		'
		'txtIntegralTime
		'
		Me.txtIntegralTime.AcceptsReturn = True
		Me.txtIntegralTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtIntegralTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIntegralTime.Location = New System.Drawing.Point(119, 73)
		Me.txtIntegralTime.MaxLength = 0
		Me.txtIntegralTime.Name = "txtIntegralTime"
		Me.txtIntegralTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIntegralTime.Size = New System.Drawing.Size(65, 20)
		Me.txtIntegralTime.TabIndex = 4
		'
		'txtDerivTime
		'
		Me.txtDerivTime.AcceptsReturn = True
		Me.txtDerivTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtDerivTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDerivTime.Location = New System.Drawing.Point(119, 97)
		Me.txtDerivTime.MaxLength = 0
		Me.txtDerivTime.Name = "txtDerivTime"
		Me.txtDerivTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDerivTime.Size = New System.Drawing.Size(65, 20)
		Me.txtDerivTime.TabIndex = 6
		'
		'txtBias
		'
		Me.txtBias.AcceptsReturn = True
		Me.txtBias.BackColor = System.Drawing.SystemColors.Window
		Me.txtBias.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBias.Location = New System.Drawing.Point(119, 24)
		Me.txtBias.MaxLength = 0
		Me.txtBias.Name = "txtBias"
		Me.txtBias.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBias.Size = New System.Drawing.Size(65, 20)
		Me.txtBias.TabIndex = 2
		'
		'txtBiasUOM
		'
		Me.txtBiasUOM.AcceptsReturn = True
		Me.txtBiasUOM.BackColor = System.Drawing.SystemColors.Control
		Me.txtBiasUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBiasUOM.Location = New System.Drawing.Point(187, 24)
		Me.txtBiasUOM.MaxLength = 0
		Me.txtBiasUOM.Name = "txtBiasUOM"
		Me.txtBiasUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBiasUOM.Size = New System.Drawing.Size(72, 20)
		Me.txtBiasUOM.TabIndex = 51
		Me.txtBiasUOM.TabStop = False
		'
		'txtGainUOM
		'
		Me.txtGainUOM.AcceptsReturn = True
		Me.txtGainUOM.BackColor = System.Drawing.SystemColors.Control
		Me.txtGainUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGainUOM.Location = New System.Drawing.Point(187, 48)
		Me.txtGainUOM.MaxLength = 0
		Me.txtGainUOM.Name = "txtGainUOM"
		Me.txtGainUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGainUOM.Size = New System.Drawing.Size(72, 20)
		Me.txtGainUOM.TabIndex = 50
		Me.txtGainUOM.TabStop = False
		Me.txtGainUOM.Text = "%/%"
		'
		'lblGain
		'
		Me.lblGain.BackColor = System.Drawing.Color.Transparent
		Me.lblGain.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGain.Location = New System.Drawing.Point(8, 50)
		Me.lblGain.Name = "lblGain"
		Me.lblGain.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGain.Size = New System.Drawing.Size(64, 17)
		Me.lblGain.TabIndex = 30
		Me.lblGain.Text = "Gain:"
		'
		'lblIntegralTime
		'
		Me.lblIntegralTime.BackColor = System.Drawing.Color.Transparent
		Me.lblIntegralTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblIntegralTime.Location = New System.Drawing.Point(8, 74)
		Me.lblIntegralTime.Name = "lblIntegralTime"
		Me.lblIntegralTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblIntegralTime.Size = New System.Drawing.Size(105, 17)
		Me.lblIntegralTime.TabIndex = 29
		Me.lblIntegralTime.Text = "Integral time:"
		'
		'lblDerivTime
		'
		Me.lblDerivTime.BackColor = System.Drawing.Color.Transparent
		Me.lblDerivTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDerivTime.Location = New System.Drawing.Point(8, 98)
		Me.lblDerivTime.Name = "lblDerivTime"
		Me.lblDerivTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDerivTime.Size = New System.Drawing.Size(112, 19)
		Me.lblDerivTime.TabIndex = 61
		Me.lblDerivTime.Text = "Derivative time:"
		'
		'lblBias
		'
		Me.lblBias.BackColor = System.Drawing.Color.Transparent
		Me.lblBias.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBias.Location = New System.Drawing.Point(8, 26)
		Me.lblBias.Name = "lblBias"
		Me.lblBias.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBias.Size = New System.Drawing.Size(64, 17)
		Me.lblBias.TabIndex = 31
		Me.lblBias.Text = "Bias:"
		'
		'fraAction
		'
		Me.fraAction.BackColor = System.Drawing.SystemColors.Control
		Me.fraAction.Controls.Add(Me.optDirect)
		Me.fraAction.Controls.Add(Me.optReverse)
		Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraAction.Location = New System.Drawing.Point(11, 184)
		Me.fraAction.Name = "fraAction"
		Me.fraAction.Padding = New System.Windows.Forms.Padding(0)
		Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAction.Size = New System.Drawing.Size(267, 63)
		Me.fraAction.TabIndex = 59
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
		Me.optDirect.Size = New System.Drawing.Size(112, 17)
		Me.optDirect.TabIndex = 8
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
		Me.optReverse.Size = New System.Drawing.Size(98, 17)
		Me.optReverse.TabIndex = 9
		Me.optReverse.TabStop = True
		Me.optReverse.Text = "Reverse"
		Me.optReverse.UseVisualStyleBackColor = False
		'
		'_SSTab1_TabPage1
		'
		Me._SSTab1_TabPage1.Controls.Add(Me.fraPVRange)
		Me._SSTab1_TabPage1.Controls.Add(Me.fraOPRange)
		Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
		Me._SSTab1_TabPage1.Size = New System.Drawing.Size(294, 265)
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
		Me.fraPVRange.Location = New System.Drawing.Point(11, 13)
		Me.fraPVRange.Name = "fraPVRange"
		Me.fraPVRange.Padding = New System.Windows.Forms.Padding(0)
		Me.fraPVRange.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraPVRange.Size = New System.Drawing.Size(267, 105)
		Me.fraPVRange.TabIndex = 45
		Me.fraPVRange.TabStop = False
		Me.fraPVRange.Text = "Process variable and set point"
		'
		'chkSPClipping
		'
		Me.chkSPClipping.BackColor = System.Drawing.SystemColors.Control
		Me.chkSPClipping.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSPClipping.Location = New System.Drawing.Point(134, 80)
		Me.chkSPClipping.Name = "chkSPClipping"
		Me.chkSPClipping.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSPClipping.Size = New System.Drawing.Size(130, 17)
		Me.chkSPClipping.TabIndex = 62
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
		Me.txtPVmax.Size = New System.Drawing.Size(67, 20)
		Me.txtPVmax.TabIndex = 11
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
		Me.txtPVmin.Size = New System.Drawing.Size(67, 20)
		Me.txtPVmin.TabIndex = 10
		Me.txtPVmin.Text = "0"
		'
		'chkPVClipping
		'
		Me.chkPVClipping.BackColor = System.Drawing.SystemColors.Control
		Me.chkPVClipping.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPVClipping.Location = New System.Drawing.Point(8, 80)
		Me.chkPVClipping.Name = "chkPVClipping"
		Me.chkPVClipping.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPVClipping.Size = New System.Drawing.Size(133, 17)
		Me.chkPVClipping.TabIndex = 12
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
		Me.txtPVminUOM.TabIndex = 47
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
		Me.txtPVmaxUOM.TabIndex = 46
		'
		'lblPVmin
		'
		Me.lblPVmin.BackColor = System.Drawing.Color.Transparent
		Me.lblPVmin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPVmin.Location = New System.Drawing.Point(8, 26)
		Me.lblPVmin.Name = "lblPVmin"
		Me.lblPVmin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPVmin.Size = New System.Drawing.Size(116, 19)
		Me.lblPVmin.TabIndex = 49
		Me.lblPVmin.Text = "Range minimum:"
		'
		'lblPVmax
		'
		Me.lblPVmax.BackColor = System.Drawing.Color.Transparent
		Me.lblPVmax.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPVmax.Location = New System.Drawing.Point(8, 50)
		Me.lblPVmax.Name = "lblPVmax"
		Me.lblPVmax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPVmax.Size = New System.Drawing.Size(116, 17)
		Me.lblPVmax.TabIndex = 48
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
		Me.fraOPRange.Location = New System.Drawing.Point(11, 132)
		Me.fraOPRange.Name = "fraOPRange"
		Me.fraOPRange.Padding = New System.Windows.Forms.Padding(0)
		Me.fraOPRange.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraOPRange.Size = New System.Drawing.Size(267, 105)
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
		Me.chkOPClipping.Size = New System.Drawing.Size(133, 17)
		Me.chkOPClipping.TabIndex = 15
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
		Me.txtOPmin.Size = New System.Drawing.Size(67, 20)
		Me.txtOPmin.TabIndex = 13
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
		Me.txtOPmax.Size = New System.Drawing.Size(67, 20)
		Me.txtOPmax.TabIndex = 14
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
		'
		'lblOPmin
		'
		Me.lblOPmin.BackColor = System.Drawing.Color.Transparent
		Me.lblOPmin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOPmin.Location = New System.Drawing.Point(8, 26)
		Me.lblOPmin.Name = "lblOPmin"
		Me.lblOPmin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOPmin.Size = New System.Drawing.Size(116, 17)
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
		Me.lblOPmax.Size = New System.Drawing.Size(133, 17)
		Me.lblOPmax.TabIndex = 43
		Me.lblOPmax.Text = "Range maximum:"
		'
		'_SSTab1_TabPage2
		'
		Me._SSTab1_TabPage2.Controls.Add(Me.fraProportional)
		Me._SSTab1_TabPage2.Controls.Add(Me.fraDerivative)
		Me._SSTab1_TabPage2.Controls.Add(Me.fraPVFilter)
		Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
		Me._SSTab1_TabPage2.Size = New System.Drawing.Size(294, 265)
		Me._SSTab1_TabPage2.TabIndex = 2
		Me._SSTab1_TabPage2.Text = "Filtering"
		'
		'fraProportional
		'
		Me.fraProportional.BackColor = System.Drawing.SystemColors.Control
		Me.fraProportional.Controls.Add(Me.txtBeta)
		Me.fraProportional.Controls.Add(Me.lblBeta)
		Me.fraProportional.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraProportional.Location = New System.Drawing.Point(11, 98)
		Me.fraProportional.Name = "fraProportional"
		Me.fraProportional.Padding = New System.Windows.Forms.Padding(0)
		Me.fraProportional.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraProportional.Size = New System.Drawing.Size(267, 55)
		Me.fraProportional.TabIndex = 38
		Me.fraProportional.TabStop = False
		Me.fraProportional.Text = "Proportional"
		'
		'txtBeta
		'
		Me.txtBeta.AcceptsReturn = True
		Me.txtBeta.BackColor = System.Drawing.SystemColors.Window
		Me.txtBeta.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBeta.Location = New System.Drawing.Point(197, 24)
		Me.txtBeta.MaxLength = 0
		Me.txtBeta.Name = "txtBeta"
		Me.txtBeta.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBeta.Size = New System.Drawing.Size(63, 20)
		Me.txtBeta.TabIndex = 21
		'
		'lblBeta
		'
		Me.lblBeta.BackColor = System.Drawing.Color.Transparent
		Me.lblBeta.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBeta.Location = New System.Drawing.Point(10, 28)
		Me.lblBeta.Name = "lblBeta"
		Me.lblBeta.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBeta.Size = New System.Drawing.Size(182, 17)
		Me.lblBeta.TabIndex = 39
		Me.lblBeta.Text = "Proportional term SP change filter:"
		'
		'fraDerivative
		'
		Me.fraDerivative.BackColor = System.Drawing.SystemColors.Control
		Me.fraDerivative.Controls.Add(Me.txtGamma)
		Me.fraDerivative.Controls.Add(Me.txtAlpha)
		Me.fraDerivative.Controls.Add(Me.lblGamma)
		Me.fraDerivative.Controls.Add(Me.lblAlpha)
		Me.fraDerivative.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDerivative.Location = New System.Drawing.Point(11, 162)
		Me.fraDerivative.Name = "fraDerivative"
		Me.fraDerivative.Padding = New System.Windows.Forms.Padding(0)
		Me.fraDerivative.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraDerivative.Size = New System.Drawing.Size(267, 85)
		Me.fraDerivative.TabIndex = 35
		Me.fraDerivative.TabStop = False
		Me.fraDerivative.Text = "Derivative"
		'
		'txtGamma
		'
		Me.txtGamma.AcceptsReturn = True
		Me.txtGamma.BackColor = System.Drawing.SystemColors.Window
		Me.txtGamma.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGamma.Location = New System.Drawing.Point(197, 56)
		Me.txtGamma.MaxLength = 0
		Me.txtGamma.Name = "txtGamma"
		Me.txtGamma.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGamma.Size = New System.Drawing.Size(63, 20)
		Me.txtGamma.TabIndex = 23
		'
		'txtAlpha
		'
		Me.txtAlpha.AcceptsReturn = True
		Me.txtAlpha.BackColor = System.Drawing.SystemColors.Window
		Me.txtAlpha.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAlpha.Location = New System.Drawing.Point(197, 28)
		Me.txtAlpha.MaxLength = 0
		Me.txtAlpha.Name = "txtAlpha"
		Me.txtAlpha.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAlpha.Size = New System.Drawing.Size(63, 20)
		Me.txtAlpha.TabIndex = 22
		'
		'lblGamma
		'
		Me.lblGamma.BackColor = System.Drawing.Color.Transparent
		Me.lblGamma.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGamma.Location = New System.Drawing.Point(10, 60)
		Me.lblGamma.Name = "lblGamma"
		Me.lblGamma.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGamma.Size = New System.Drawing.Size(182, 19)
		Me.lblGamma.TabIndex = 37
		Me.lblGamma.Text = "Derivative term SP change filter:"
		'
		'lblAlpha
		'
		Me.lblAlpha.BackColor = System.Drawing.Color.Transparent
		Me.lblAlpha.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAlpha.Location = New System.Drawing.Point(10, 32)
		Me.lblAlpha.Name = "lblAlpha"
		Me.lblAlpha.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAlpha.Size = New System.Drawing.Size(181, 15)
		Me.lblAlpha.TabIndex = 36
		Me.lblAlpha.Text = "Derivative term filter constant:"
		'
		'fraPVFilter
		'
		Me.fraPVFilter.BackColor = System.Drawing.SystemColors.Control
		Me.fraPVFilter.Controls.Add(Me.cmbPVFilterUOM)
		Me.fraPVFilter.Controls.Add(Me.chkPVFiltering)
		Me.fraPVFilter.Controls.Add(Me.txtPVFilter)
		Me.fraPVFilter.Controls.Add(Me.lblPVFilter)
		Me.fraPVFilter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraPVFilter.Location = New System.Drawing.Point(11, 13)
		Me.fraPVFilter.Name = "fraPVFilter"
		Me.fraPVFilter.Padding = New System.Windows.Forms.Padding(0)
		Me.fraPVFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraPVFilter.Size = New System.Drawing.Size(267, 77)
		Me.fraPVFilter.TabIndex = 32
		Me.fraPVFilter.TabStop = False
		Me.fraPVFilter.Text = "Process variable"
		'
		'cmbPVFilterUOM
		'
		Me.cmbPVFilterUOM.BackColor = System.Drawing.SystemColors.Window
		Me.cmbPVFilterUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPVFilterUOM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbPVFilterUOM.Location = New System.Drawing.Point(195, 46)
		Me.cmbPVFilterUOM.Name = "cmbPVFilterUOM"
		Me.cmbPVFilterUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbPVFilterUOM.Size = New System.Drawing.Size(65, 21)
		Me.cmbPVFilterUOM.TabIndex = 20
		'
		'chkPVFiltering
		'
		Me.chkPVFiltering.BackColor = System.Drawing.SystemColors.Control
		Me.chkPVFiltering.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPVFiltering.Location = New System.Drawing.Point(8, 16)
		Me.chkPVFiltering.Name = "chkPVFiltering"
		Me.chkPVFiltering.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPVFiltering.Size = New System.Drawing.Size(213, 27)
		Me.chkPVFiltering.TabIndex = 18
		Me.chkPVFiltering.Text = "Enable filtering"
		Me.chkPVFiltering.UseVisualStyleBackColor = False
		'
		'txtPVFilter
		'
		Me.txtPVFilter.AcceptsReturn = True
		Me.txtPVFilter.BackColor = System.Drawing.SystemColors.Window
		Me.txtPVFilter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPVFilter.Location = New System.Drawing.Point(137, 46)
		Me.txtPVFilter.MaxLength = 0
		Me.txtPVFilter.Name = "txtPVFilter"
		Me.txtPVFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPVFilter.Size = New System.Drawing.Size(55, 20)
		Me.txtPVFilter.TabIndex = 19
		'
		'lblPVFilter
		'
		Me.lblPVFilter.BackColor = System.Drawing.Color.Transparent
		Me.lblPVFilter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPVFilter.Location = New System.Drawing.Point(10, 50)
		Me.lblPVFilter.Name = "lblPVFilter"
		Me.lblPVFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPVFilter.Size = New System.Drawing.Size(150, 17)
		Me.lblPVFilter.TabIndex = 33
		Me.lblPVFilter.Text = "Filter time constant:"
		'
		'_SSTab1_TabPage3
		'
		Me._SSTab1_TabPage3.Controls.Add(Me.fraDeadBand)
		Me._SSTab1_TabPage3.Controls.Add(Me.chkBumpless)
		Me._SSTab1_TabPage3.Controls.Add(Me.chkARWindup)
		Me._SSTab1_TabPage3.Controls.Add(Me.cmbAlgorithm)
		Me._SSTab1_TabPage3.Controls.Add(Me.lblAlgorithm)
		Me._SSTab1_TabPage3.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
		Me._SSTab1_TabPage3.Size = New System.Drawing.Size(294, 265)
		Me._SSTab1_TabPage3.TabIndex = 3
		Me._SSTab1_TabPage3.Text = "Other"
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
		Me.fraDeadBand.Location = New System.Drawing.Point(11, 134)
		Me.fraDeadBand.Name = "fraDeadBand"
		Me.fraDeadBand.Padding = New System.Windows.Forms.Padding(0)
		Me.fraDeadBand.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraDeadBand.Size = New System.Drawing.Size(267, 85)
		Me.fraDeadBand.TabIndex = 52
		Me.fraDeadBand.TabStop = False
		Me.fraDeadBand.Text = "Dead band"
		'
		'txtDBlow
		'
		Me.txtDBlow.AcceptsReturn = True
		Me.txtDBlow.BackColor = System.Drawing.SystemColors.Window
		Me.txtDBlow.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDBlow.Location = New System.Drawing.Point(147, 53)
		Me.txtDBlow.MaxLength = 0
		Me.txtDBlow.Name = "txtDBlow"
		Me.txtDBlow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDBlow.Size = New System.Drawing.Size(43, 20)
		Me.txtDBlow.TabIndex = 28
		'
		'txtDBhi
		'
		Me.txtDBhi.AcceptsReturn = True
		Me.txtDBhi.BackColor = System.Drawing.SystemColors.Window
		Me.txtDBhi.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDBhi.Location = New System.Drawing.Point(147, 27)
		Me.txtDBhi.MaxLength = 0
		Me.txtDBhi.Name = "txtDBhi"
		Me.txtDBhi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDBhi.Size = New System.Drawing.Size(43, 20)
		Me.txtDBhi.TabIndex = 27
		'
		'lblDBhi
		'
		Me.lblDBhi.BackColor = System.Drawing.Color.Transparent
		Me.lblDBhi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDBhi.Location = New System.Drawing.Point(8, 30)
		Me.lblDBhi.Name = "lblDBhi"
		Me.lblDBhi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDBhi.Size = New System.Drawing.Size(147, 17)
		Me.lblDBhi.TabIndex = 56
		Me.lblDBhi.Text = "Range above set point:"
		'
		'lblDBlow
		'
		Me.lblDBlow.BackColor = System.Drawing.SystemColors.Control
		Me.lblDBlow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDBlow.Location = New System.Drawing.Point(8, 56)
		Me.lblDBlow.Name = "lblDBlow"
		Me.lblDBlow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDBlow.Size = New System.Drawing.Size(147, 17)
		Me.lblDBlow.TabIndex = 55
		Me.lblDBlow.Text = "Range below set point:"
		'
		'lblDBhiPC
		'
		Me.lblDBhiPC.BackColor = System.Drawing.SystemColors.Control
		Me.lblDBhiPC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDBhiPC.Location = New System.Drawing.Point(197, 30)
		Me.lblDBhiPC.Name = "lblDBhiPC"
		Me.lblDBhiPC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDBhiPC.Size = New System.Drawing.Size(17, 17)
		Me.lblDBhiPC.TabIndex = 54
		Me.lblDBhiPC.Text = "%"
		'
		'lblDBloPC
		'
		Me.lblDBloPC.BackColor = System.Drawing.SystemColors.Control
		Me.lblDBloPC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDBloPC.Location = New System.Drawing.Point(197, 56)
		Me.lblDBloPC.Name = "lblDBloPC"
		Me.lblDBloPC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDBloPC.Size = New System.Drawing.Size(25, 19)
		Me.lblDBloPC.TabIndex = 53
		Me.lblDBloPC.Text = "%"
		'
		'chkBumpless
		'
		Me.chkBumpless.BackColor = System.Drawing.SystemColors.Control
		Me.chkBumpless.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBumpless.Location = New System.Drawing.Point(16, 64)
		Me.chkBumpless.Name = "chkBumpless"
		Me.chkBumpless.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkBumpless.Size = New System.Drawing.Size(240, 17)
		Me.chkBumpless.TabIndex = 25
		Me.chkBumpless.Text = "Bumpless auto/manual transfer"
		Me.chkBumpless.UseVisualStyleBackColor = False
		'
		'chkARWindup
		'
		Me.chkARWindup.BackColor = System.Drawing.SystemColors.Control
		Me.chkARWindup.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkARWindup.Location = New System.Drawing.Point(16, 86)
		Me.chkARWindup.Name = "chkARWindup"
		Me.chkARWindup.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkARWindup.Size = New System.Drawing.Size(240, 17)
		Me.chkARWindup.TabIndex = 26
		Me.chkARWindup.Text = "Anti-reset windup"
		Me.chkARWindup.UseVisualStyleBackColor = False
		'
		'cmbAlgorithm
		'
		Me.cmbAlgorithm.BackColor = System.Drawing.SystemColors.Window
		Me.cmbAlgorithm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbAlgorithm.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbAlgorithm.Items.AddRange(New Object() {"Ideal", "Parallel", "Series"})
		Me.cmbAlgorithm.Location = New System.Drawing.Point(134, 18)
		Me.cmbAlgorithm.Name = "cmbAlgorithm"
		Me.cmbAlgorithm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbAlgorithm.Size = New System.Drawing.Size(122, 21)
		Me.cmbAlgorithm.TabIndex = 24
		'
		'lblAlgorithm
		'
		Me.lblAlgorithm.BackColor = System.Drawing.Color.Transparent
		Me.lblAlgorithm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAlgorithm.Location = New System.Drawing.Point(16, 22)
		Me.lblAlgorithm.Name = "lblAlgorithm"
		Me.lblAlgorithm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAlgorithm.Size = New System.Drawing.Size(171, 21)
		Me.lblAlgorithm.TabIndex = 57
		Me.lblAlgorithm.Text = "Controller algorithm:"
		'
		'Configure
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.cmdInitialize)
		Me.Controls.Add(Me.SSTab1)
		Me.Name = "Configure"
		Me.Size = New System.Drawing.Size(315, 338)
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
		Me.fraProportional.ResumeLayout(False)
		Me.fraProportional.PerformLayout()
		Me.fraDerivative.ResumeLayout(False)
		Me.fraDerivative.PerformLayout()
		Me.fraPVFilter.ResumeLayout(False)
		Me.fraPVFilter.PerformLayout()
		Me._SSTab1_TabPage3.ResumeLayout(False)
		Me.fraDeadBand.ResumeLayout(False)
		Me.fraDeadBand.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents SSTab1 As TabControl
	Friend WithEvents _SSTab1_TabPage0 As TabPage
	Friend WithEvents chkSPClipping As CheckBox
	Friend WithEvents txtPVmax As TextBox
	Friend WithEvents txtPVmin As TextBox
	Friend WithEvents chkPVClipping As CheckBox
	Friend WithEvents txtPVminUOM As TextBox
	Friend WithEvents txtPVmaxUOM As TextBox
	Friend WithEvents lblPVmin As Label
	Friend WithEvents lblPVmax As Label
	Friend WithEvents fraPVRange As GroupBox
	Friend WithEvents chkOPClipping As CheckBox
	Friend WithEvents txtOPmin As TextBox
	Friend WithEvents txtOPmax As TextBox
	Friend WithEvents txtOPminUOM As TextBox
	Friend WithEvents txtOPmaxUOM As TextBox
	Friend WithEvents lblOPmin As Label
	Friend WithEvents lblOPmax As Label
	Friend WithEvents fraOPRange As GroupBox
	Friend WithEvents _SSTab1_TabPage1 As TabPage
	Friend WithEvents txtBeta As TextBox
	Friend WithEvents lblBeta As Label
	Friend WithEvents fraProportional As GroupBox
	Friend WithEvents txtGamma As TextBox
	Friend WithEvents txtAlpha As TextBox
	Friend WithEvents lblGamma As Label
	Friend WithEvents lblAlpha As Label
	Friend WithEvents fraDerivative As GroupBox
	Friend WithEvents cmbPVFilterUOM As ComboBox
	Friend WithEvents chkPVFiltering As CheckBox
	Friend WithEvents txtPVFilter As TextBox
	Friend WithEvents lblPVFilter As Label
	Friend WithEvents fraPVFilter As GroupBox
	Friend WithEvents _SSTab1_TabPage2 As TabPage
	Friend WithEvents txtDBlow As TextBox
	Friend WithEvents txtDBhi As TextBox
	Friend WithEvents lblDBhi As Label
	Friend WithEvents lblDBlow As Label
	Friend WithEvents lblDBhiPC As Label
	Friend WithEvents lblDBloPC As Label
	Friend WithEvents fraDeadBand As GroupBox
	Friend WithEvents chkBumpless As CheckBox
	Friend WithEvents chkARWindup As CheckBox
	Friend WithEvents cmbAlgorithm As ComboBox
	Friend WithEvents lblAlgorithm As Label
	Friend WithEvents _SSTab1_TabPage3 As TabPage
	Friend WithEvents txtSPo As TextBox
	Friend WithEvents txtSPoUOM As TextBox
	Friend WithEvents cmbDerivTimeUOM As ComboBox
	Friend WithEvents cmbIntegralTimeUOM As ComboBox
	Friend WithEvents txtGain As TextBox
	Friend WithEvents txtIntegralTime As TextBox
	Friend WithEvents txtDerivTime As TextBox
	Friend WithEvents txtBias As TextBox
	Friend WithEvents txtBiasUOM As TextBox
	Friend WithEvents txtGainUOM As TextBox
	Friend WithEvents lblGain As Label
	Friend WithEvents lblIntegralTime As Label
	Friend WithEvents lblDerivTime As Label
	Friend WithEvents lblBias As Label
	Friend WithEvents fraTune As GroupBox
	Friend WithEvents optDirect As RadioButton
	Friend WithEvents optReverse As RadioButton
	Friend WithEvents fraAction As GroupBox
	Friend WithEvents lblSPo As Label
End Class
