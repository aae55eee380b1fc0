<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), System.Runtime.InteropServices.ProgId("AMPID38_0.Tune")> Partial Class Tune
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        IsInit = True
    End Sub
    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtStepPercent2 As System.Windows.Forms.TextBox
    Friend WithEvents lblStepSize As System.Windows.Forms.Label
    Friend WithEvents lblPercentRange As System.Windows.Forms.Label
    Friend WithEvents frmATVTest As System.Windows.Forms.GroupBox
    Friend WithEvents txtUltimateGainUOM As System.Windows.Forms.TextBox
    Friend WithEvents cmbUltimatePeriodUOM As System.Windows.Forms.ComboBox
    Friend WithEvents txtUltimatePeriod As System.Windows.Forms.TextBox
    Friend WithEvents txtUltimateGain As System.Windows.Forms.TextBox
    Friend WithEvents lblUltimatePeriod As System.Windows.Forms.Label
    Friend WithEvents lblUltimateGain As System.Windows.Forms.Label
    Friend WithEvents frmTestResults2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbOpenLoopGainUOM As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenLoopGain As System.Windows.Forms.TextBox
    Friend WithEvents cmbTimeConstantUOM As System.Windows.Forms.ComboBox
    Friend WithEvents txtTimeConstant As System.Windows.Forms.TextBox
    Friend WithEvents cmbDeadTimeUOM As System.Windows.Forms.ComboBox
    Friend WithEvents txtDeadTime As System.Windows.Forms.TextBox
    Friend WithEvents lblOpenLoopGain As System.Windows.Forms.Label
    Friend WithEvents lblDeadTime As System.Windows.Forms.Label
    Friend WithEvents lblTimeConstant As System.Windows.Forms.Label
    Friend WithEvents frmTestResults As System.Windows.Forms.GroupBox
    Friend WithEvents txtStepPercent As System.Windows.Forms.TextBox
    Friend WithEvents cmbStepDir As System.Windows.Forms.ComboBox
    Friend WithEvents lblBy As System.Windows.Forms.Label
    Friend WithEvents lblStep As System.Windows.Forms.Label
    Friend WithEvents lblOfRange As System.Windows.Forms.Label
    Friend WithEvents frmStepTest As System.Windows.Forms.GroupBox
    Friend WithEvents optOpenLoop As System.Windows.Forms.RadioButton
    Friend WithEvents optClosedLoop As System.Windows.Forms.RadioButton
    Friend WithEvents frmTuningMethod As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFinishTest As System.Windows.Forms.Button
    Friend WithEvents cmdStartTest As System.Windows.Forms.Button
    Friend WithEvents cmdCancelTest As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents _sstTune_TabPage0 As TabPage
    Friend WithEvents cmdHelp2 As System.Windows.Forms.Button
    Friend WithEvents cmdUpdateController As System.Windows.Forms.Button
    Friend WithEvents cmdCalcParams As System.Windows.Forms.Button
    Friend WithEvents cmbDerivTimeUOM As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIntegralTimeUOM As System.Windows.Forms.ComboBox
    Friend WithEvents txtGainUOM As System.Windows.Forms.TextBox
    Friend WithEvents txtDerivTime As System.Windows.Forms.TextBox
    Friend WithEvents txtIntegralTime As System.Windows.Forms.TextBox
    Friend WithEvents txtGain As System.Windows.Forms.TextBox
    Friend WithEvents txtAction As System.Windows.Forms.TextBox
    Friend WithEvents lblDerivTime As System.Windows.Forms.Label
    Friend WithEvents lblIntegralTime As System.Windows.Forms.Label
    Friend WithEvents lblGain As System.Windows.Forms.Label
    Friend WithEvents lblAction As System.Windows.Forms.Label
    Friend WithEvents frmTuneResults As System.Windows.Forms.GroupBox
    Friend WithEvents txtIMCLambda As System.Windows.Forms.TextBox
    Friend WithEvents cmbTuningRule As System.Windows.Forms.ComboBox
    Friend WithEvents cmbControllerType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIMCLambdaUOM As System.Windows.Forms.ComboBox
    Friend WithEvents lblIMCLambda As System.Windows.Forms.Label
    Friend WithEvents lblTuningRules As System.Windows.Forms.Label
    Friend WithEvents lblControllerType As System.Windows.Forms.Label
    Friend WithEvents frmCalcTune As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTuningRule2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbControllerType2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblTuningRule2 As System.Windows.Forms.Label
    Friend WithEvents txtControllerType2 As System.Windows.Forms.Label
    Friend WithEvents frmCalcTune2 As System.Windows.Forms.GroupBox
    Friend WithEvents _sstTune_TabPage1 As TabPage
    Friend WithEvents sstTune As System.Windows.Forms.TabControl
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents staStatus As StatusStrip
    Friend WithEvents txtStatus As ToolStripStatusLabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        ToolTip1 = New ToolTip(components)
        ContextMenuStrip1 = New ContextMenuStrip(components)
        staStatus = New StatusStrip
        txtStatus = New ToolStripStatusLabel
        sstTune = New TabControl
        _sstTune_TabPage0 = New TabPage
        frmTestResults = New GroupBox
        cmbOpenLoopGainUOM = New TextBox
        txtOpenLoopGain = New TextBox
        cmbTimeConstantUOM = New ComboBox
        txtTimeConstant = New TextBox
        cmbDeadTimeUOM = New ComboBox
        txtDeadTime = New TextBox
        lblOpenLoopGain = New Label
        lblDeadTime = New Label
        lblTimeConstant = New Label
        frmTuningMethod = New GroupBox
        optOpenLoop = New RadioButton
        optClosedLoop = New RadioButton
        cmdFinishTest = New Button
        cmdStartTest = New Button
        cmdCancelTest = New Button
        cmdHelp = New Button
        frmATVTest = New GroupBox
        txtStepPercent2 = New TextBox
        lblStepSize = New Label
        lblPercentRange = New Label
        frmTestResults2 = New GroupBox
        txtUltimateGainUOM = New TextBox
        cmbUltimatePeriodUOM = New ComboBox
        txtUltimatePeriod = New TextBox
        txtUltimateGain = New TextBox
        lblUltimatePeriod = New Label
        lblUltimateGain = New Label
        frmStepTest = New GroupBox
        txtStepPercent = New TextBox
        cmbStepDir = New ComboBox
        lblBy = New Label
        lblStep = New Label
        lblOfRange = New Label
        _sstTune_TabPage1 = New TabPage
        cmdHelp2 = New Button
        cmdUpdateController = New Button
        cmdCalcParams = New Button
        frmTuneResults = New GroupBox
        cmbDerivTimeUOM = New ComboBox
        cmbIntegralTimeUOM = New ComboBox
        txtGainUOM = New TextBox
        txtDerivTime = New TextBox
        txtIntegralTime = New TextBox
        txtGain = New TextBox
        txtAction = New TextBox
        lblDerivTime = New Label
        lblIntegralTime = New Label
        lblGain = New Label
        lblAction = New Label
        frmCalcTune2 = New GroupBox
        cmbTuningRule2 = New ComboBox
        cmbControllerType2 = New ComboBox
        lblTuningRule2 = New Label
        txtControllerType2 = New Label
        frmCalcTune = New GroupBox
        txtIMCLambda = New TextBox
        cmbTuningRule = New ComboBox
        cmbControllerType = New ComboBox
        cmbIMCLambdaUOM = New ComboBox
        lblIMCLambda = New Label
        lblTuningRules = New Label
        lblControllerType = New Label
        staStatus.SuspendLayout()
        sstTune.SuspendLayout()
        _sstTune_TabPage0.SuspendLayout()
        frmTestResults.SuspendLayout()
        frmTuningMethod.SuspendLayout()
        frmATVTest.SuspendLayout()
        frmTestResults2.SuspendLayout()
        frmStepTest.SuspendLayout()
        _sstTune_TabPage1.SuspendLayout()
        frmTuneResults.SuspendLayout()
        frmCalcTune2.SuspendLayout()
        frmCalcTune.SuspendLayout()
        SuspendLayout()
        '
        'ContextMenuStrip1
        '
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'staStatus
        '
        staStatus.Items.AddRange(New ToolStripItem() {txtStatus})
        staStatus.Location = New System.Drawing.Point(0, 326)
        staStatus.Name = "staStatus"
        staStatus.Size = New System.Drawing.Size(322, 22)
        staStatus.TabIndex = 31
        '
        'txtStatus
        '
        txtStatus.Name = "txtStatus"
        txtStatus.Size = New System.Drawing.Size(75, 17)
        txtStatus.Text = "Ready to test"
        '
        'sstTune
        '
        sstTune.Controls.Add(_sstTune_TabPage0)
        sstTune.Controls.Add(_sstTune_TabPage1)
        sstTune.ItemSize = New System.Drawing.Size(42, 18)
        sstTune.Location = New System.Drawing.Point(0, 0)
        sstTune.Name = "sstTune"
        sstTune.SelectedIndex = 0
        sstTune.Size = New System.Drawing.Size(317, 322)
        sstTune.TabIndex = 28
        '
        '_sstTune_TabPage0
        '
        _sstTune_TabPage0.Controls.Add(frmTestResults)
        _sstTune_TabPage0.Controls.Add(frmTuningMethod)
        _sstTune_TabPage0.Controls.Add(cmdFinishTest)
        _sstTune_TabPage0.Controls.Add(cmdStartTest)
        _sstTune_TabPage0.Controls.Add(cmdCancelTest)
        _sstTune_TabPage0.Controls.Add(cmdHelp)
        _sstTune_TabPage0.Controls.Add(frmATVTest)
        _sstTune_TabPage0.Controls.Add(frmTestResults2)
        _sstTune_TabPage0.Controls.Add(frmStepTest)
        _sstTune_TabPage0.Location = New System.Drawing.Point(4, 22)
        _sstTune_TabPage0.Name = "_sstTune_TabPage0"
        _sstTune_TabPage0.Size = New System.Drawing.Size(309, 296)
        _sstTune_TabPage0.TabIndex = 0
        _sstTune_TabPage0.Text = "Test"
        '
        'frmTestResults
        '
        frmTestResults.BackColor = System.Drawing.SystemColors.Control
        frmTestResults.Controls.Add(cmbOpenLoopGainUOM)
        frmTestResults.Controls.Add(txtOpenLoopGain)
        frmTestResults.Controls.Add(cmbTimeConstantUOM)
        frmTestResults.Controls.Add(txtTimeConstant)
        frmTestResults.Controls.Add(cmbDeadTimeUOM)
        frmTestResults.Controls.Add(txtDeadTime)
        frmTestResults.Controls.Add(lblOpenLoopGain)
        frmTestResults.Controls.Add(lblDeadTime)
        frmTestResults.Controls.Add(lblTimeConstant)
        frmTestResults.ForeColor = System.Drawing.SystemColors.ControlText
        frmTestResults.Location = New System.Drawing.Point(10, 148)
        frmTestResults.Name = "frmTestResults"
        frmTestResults.Padding = New Padding(0)
        frmTestResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        frmTestResults.Size = New System.Drawing.Size(287, 105)
        frmTestResults.TabIndex = 30
        frmTestResults.TabStop = False
        frmTestResults.Text = "Loop characteristics"
        '
        'cmbOpenLoopGainUOM
        '
        cmbOpenLoopGainUOM.AcceptsReturn = True
        cmbOpenLoopGainUOM.BackColor = System.Drawing.SystemColors.Control
        cmbOpenLoopGainUOM.Cursor = System.Windows.Forms.Cursors.IBeam
        cmbOpenLoopGainUOM.ForeColor = System.Drawing.SystemColors.WindowText
        cmbOpenLoopGainUOM.Location = New System.Drawing.Point(169, 22)
        cmbOpenLoopGainUOM.MaxLength = 0
        cmbOpenLoopGainUOM.Name = "cmbOpenLoopGainUOM"
        cmbOpenLoopGainUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbOpenLoopGainUOM.Size = New System.Drawing.Size(69, 20)
        cmbOpenLoopGainUOM.TabIndex = 31
        cmbOpenLoopGainUOM.TabStop = False
        cmbOpenLoopGainUOM.Text = "%/%"
        '
        'txtOpenLoopGain
        '
        txtOpenLoopGain.AcceptsReturn = True
        txtOpenLoopGain.BackColor = System.Drawing.SystemColors.Window
        txtOpenLoopGain.Cursor = System.Windows.Forms.Cursors.IBeam
        txtOpenLoopGain.ForeColor = System.Drawing.SystemColors.WindowText
        txtOpenLoopGain.Location = New System.Drawing.Point(103, 22)
        txtOpenLoopGain.MaxLength = 0
        txtOpenLoopGain.Name = "txtOpenLoopGain"
        txtOpenLoopGain.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtOpenLoopGain.Size = New System.Drawing.Size(65, 20)
        txtOpenLoopGain.TabIndex = 9
        '
        'cmbTimeConstantUOM
        '
        cmbTimeConstantUOM.BackColor = System.Drawing.SystemColors.Window
        cmbTimeConstantUOM.Cursor = System.Windows.Forms.Cursors.Default
        cmbTimeConstantUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbTimeConstantUOM.ForeColor = System.Drawing.SystemColors.WindowText
        cmbTimeConstantUOM.Location = New System.Drawing.Point(169, 45)
        cmbTimeConstantUOM.Name = "cmbTimeConstantUOM"
        cmbTimeConstantUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbTimeConstantUOM.Size = New System.Drawing.Size(69, 21)
        cmbTimeConstantUOM.TabIndex = 11
        '
        'txtTimeConstant
        '
        txtTimeConstant.AcceptsReturn = True
        txtTimeConstant.BackColor = System.Drawing.SystemColors.Window
        txtTimeConstant.Cursor = System.Windows.Forms.Cursors.IBeam
        txtTimeConstant.ForeColor = System.Drawing.SystemColors.WindowText
        txtTimeConstant.Location = New System.Drawing.Point(103, 46)
        txtTimeConstant.MaxLength = 0
        txtTimeConstant.Name = "txtTimeConstant"
        txtTimeConstant.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtTimeConstant.Size = New System.Drawing.Size(65, 20)
        txtTimeConstant.TabIndex = 10
        '
        'cmbDeadTimeUOM
        '
        cmbDeadTimeUOM.BackColor = System.Drawing.SystemColors.Window
        cmbDeadTimeUOM.Cursor = System.Windows.Forms.Cursors.Default
        cmbDeadTimeUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbDeadTimeUOM.ForeColor = System.Drawing.SystemColors.WindowText
        cmbDeadTimeUOM.Location = New System.Drawing.Point(169, 69)
        cmbDeadTimeUOM.Name = "cmbDeadTimeUOM"
        cmbDeadTimeUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbDeadTimeUOM.Size = New System.Drawing.Size(69, 21)
        cmbDeadTimeUOM.TabIndex = 13
        '
        'txtDeadTime
        '
        txtDeadTime.AcceptsReturn = True
        txtDeadTime.BackColor = System.Drawing.SystemColors.Window
        txtDeadTime.Cursor = System.Windows.Forms.Cursors.IBeam
        txtDeadTime.ForeColor = System.Drawing.SystemColors.WindowText
        txtDeadTime.Location = New System.Drawing.Point(103, 70)
        txtDeadTime.MaxLength = 0
        txtDeadTime.Name = "txtDeadTime"
        txtDeadTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtDeadTime.Size = New System.Drawing.Size(65, 20)
        txtDeadTime.TabIndex = 12
        '
        'lblOpenLoopGain
        '
        lblOpenLoopGain.BackColor = System.Drawing.SystemColors.Control
        lblOpenLoopGain.Cursor = System.Windows.Forms.Cursors.Default
        lblOpenLoopGain.ForeColor = System.Drawing.SystemColors.ControlText
        lblOpenLoopGain.Location = New System.Drawing.Point(10, 24)
        lblOpenLoopGain.Name = "lblOpenLoopGain"
        lblOpenLoopGain.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblOpenLoopGain.Size = New System.Drawing.Size(111, 19)
        lblOpenLoopGain.TabIndex = 34
        lblOpenLoopGain.Text = "Open loop gain:"
        '
        'lblDeadTime
        '
        lblDeadTime.BackColor = System.Drawing.SystemColors.Control
        lblDeadTime.Cursor = System.Windows.Forms.Cursors.Default
        lblDeadTime.ForeColor = System.Drawing.SystemColors.ControlText
        lblDeadTime.Location = New System.Drawing.Point(10, 74)
        lblDeadTime.Name = "lblDeadTime"
        lblDeadTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblDeadTime.Size = New System.Drawing.Size(87, 23)
        lblDeadTime.TabIndex = 32
        lblDeadTime.Text = "Dead time:"
        '
        'lblTimeConstant
        '
        lblTimeConstant.BackColor = System.Drawing.SystemColors.Control
        lblTimeConstant.Cursor = System.Windows.Forms.Cursors.Default
        lblTimeConstant.ForeColor = System.Drawing.SystemColors.ControlText
        lblTimeConstant.Location = New System.Drawing.Point(10, 50)
        lblTimeConstant.Name = "lblTimeConstant"
        lblTimeConstant.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblTimeConstant.Size = New System.Drawing.Size(111, 19)
        lblTimeConstant.TabIndex = 33
        lblTimeConstant.Text = "Time constant:"
        '
        'frmTuningMethod
        '
        frmTuningMethod.BackColor = System.Drawing.SystemColors.Control
        frmTuningMethod.Controls.Add(optOpenLoop)
        frmTuningMethod.Controls.Add(optClosedLoop)
        frmTuningMethod.ForeColor = System.Drawing.SystemColors.ControlText
        frmTuningMethod.Location = New System.Drawing.Point(10, 8)
        frmTuningMethod.Name = "frmTuningMethod"
        frmTuningMethod.Padding = New Padding(0)
        frmTuningMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
        frmTuningMethod.Size = New System.Drawing.Size(287, 69)
        frmTuningMethod.TabIndex = 43
        frmTuningMethod.TabStop = False
        frmTuningMethod.Text = "Test method"
        '
        'optOpenLoop
        '
        optOpenLoop.BackColor = System.Drawing.SystemColors.Control
        optOpenLoop.Checked = True
        optOpenLoop.Cursor = System.Windows.Forms.Cursors.Default
        optOpenLoop.ForeColor = System.Drawing.SystemColors.ControlText
        optOpenLoop.Location = New System.Drawing.Point(10, 18)
        optOpenLoop.Name = "optOpenLoop"
        optOpenLoop.RightToLeft = System.Windows.Forms.RightToLeft.No
        optOpenLoop.Size = New System.Drawing.Size(126, 25)
        optOpenLoop.TabIndex = 1
        optOpenLoop.TabStop = True
        optOpenLoop.Text = "Open loop"
        optOpenLoop.UseVisualStyleBackColor = False
        '
        'optClosedLoop
        '
        optClosedLoop.BackColor = System.Drawing.SystemColors.Control
        optClosedLoop.Cursor = System.Windows.Forms.Cursors.Default
        optClosedLoop.ForeColor = System.Drawing.SystemColors.ControlText
        optClosedLoop.Location = New System.Drawing.Point(10, 42)
        optClosedLoop.Name = "optClosedLoop"
        optClosedLoop.RightToLeft = System.Windows.Forms.RightToLeft.No
        optClosedLoop.Size = New System.Drawing.Size(156, 25)
        optClosedLoop.TabIndex = 2
        optClosedLoop.TabStop = True
        optClosedLoop.Text = "Closed loop ATV"
        optClosedLoop.UseVisualStyleBackColor = False
        '
        'cmdFinishTest
        '
        cmdFinishTest.BackColor = System.Drawing.SystemColors.Control
        cmdFinishTest.Cursor = System.Windows.Forms.Cursors.Default
        cmdFinishTest.Enabled = False
        cmdFinishTest.ForeColor = System.Drawing.SystemColors.ControlText
        cmdFinishTest.Location = New System.Drawing.Point(74, 261)
        cmdFinishTest.Name = "cmdFinishTest"
        cmdFinishTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdFinishTest.Size = New System.Drawing.Size(80, 23)
        cmdFinishTest.TabIndex = 15
        cmdFinishTest.Text = "Finish test"
        cmdFinishTest.UseVisualStyleBackColor = False
        '
        'cmdStartTest
        '
        cmdStartTest.BackColor = System.Drawing.SystemColors.Control
        cmdStartTest.Cursor = System.Windows.Forms.Cursors.Default
        cmdStartTest.ForeColor = System.Drawing.SystemColors.ControlText
        cmdStartTest.Location = New System.Drawing.Point(14, 261)
        cmdStartTest.Name = "cmdStartTest"
        cmdStartTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdStartTest.Size = New System.Drawing.Size(57, 23)
        cmdStartTest.TabIndex = 14
        cmdStartTest.Text = "Start test"
        cmdStartTest.UseVisualStyleBackColor = False
        '
        'cmdCancelTest
        '
        cmdCancelTest.BackColor = System.Drawing.SystemColors.Control
        cmdCancelTest.Cursor = System.Windows.Forms.Cursors.Default
        cmdCancelTest.Enabled = False
        cmdCancelTest.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCancelTest.Location = New System.Drawing.Point(157, 261)
        cmdCancelTest.Name = "cmdCancelTest"
        cmdCancelTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCancelTest.Size = New System.Drawing.Size(74, 23)
        cmdCancelTest.TabIndex = 16
        cmdCancelTest.Text = "Cancel test"
        cmdCancelTest.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        cmdHelp.BackColor = System.Drawing.SystemColors.Control
        cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        cmdHelp.Location = New System.Drawing.Point(234, 261)
        cmdHelp.Name = "cmdHelp"
        cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdHelp.Size = New System.Drawing.Size(53, 23)
        cmdHelp.TabIndex = 17
        cmdHelp.Text = "Help"
        cmdHelp.UseVisualStyleBackColor = False
        '
        'frmATVTest
        '
        frmATVTest.BackColor = System.Drawing.SystemColors.Control
        frmATVTest.Controls.Add(txtStepPercent2)
        frmATVTest.Controls.Add(lblStepSize)
        frmATVTest.Controls.Add(lblPercentRange)
        frmATVTest.ForeColor = System.Drawing.SystemColors.ControlText
        frmATVTest.Location = New System.Drawing.Point(10, 84)
        frmATVTest.Name = "frmATVTest"
        frmATVTest.Padding = New Padding(0)
        frmATVTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        frmATVTest.Size = New System.Drawing.Size(287, 57)
        frmATVTest.TabIndex = 44
        frmATVTest.TabStop = False
        frmATVTest.Text = "Test settings"
        frmATVTest.Visible = False
        '
        'txtStepPercent2
        '
        txtStepPercent2.AcceptsReturn = True
        txtStepPercent2.BackColor = System.Drawing.SystemColors.Window
        txtStepPercent2.Cursor = System.Windows.Forms.Cursors.IBeam
        txtStepPercent2.ForeColor = System.Drawing.SystemColors.WindowText
        txtStepPercent2.Location = New System.Drawing.Point(110, 22)
        txtStepPercent2.MaxLength = 0
        txtStepPercent2.Name = "txtStepPercent2"
        txtStepPercent2.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtStepPercent2.Size = New System.Drawing.Size(35, 20)
        txtStepPercent2.TabIndex = 3
        txtStepPercent2.Text = "5"
        '
        'lblStepSize
        '
        lblStepSize.BackColor = System.Drawing.SystemColors.Control
        lblStepSize.Cursor = System.Windows.Forms.Cursors.Default
        lblStepSize.ForeColor = System.Drawing.SystemColors.ControlText
        lblStepSize.Location = New System.Drawing.Point(6, 26)
        lblStepSize.Name = "lblStepSize"
        lblStepSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblStepSize.Size = New System.Drawing.Size(101, 15)
        lblStepSize.TabIndex = 46
        lblStepSize.Text = "Relay amplitude is"
        '
        'lblPercentRange
        '
        lblPercentRange.BackColor = System.Drawing.SystemColors.Control
        lblPercentRange.Cursor = System.Windows.Forms.Cursors.Default
        lblPercentRange.ForeColor = System.Drawing.SystemColors.ControlText
        lblPercentRange.Location = New System.Drawing.Point(150, 26)
        lblPercentRange.Name = "lblPercentRange"
        lblPercentRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblPercentRange.Size = New System.Drawing.Size(127, 15)
        lblPercentRange.TabIndex = 45
        lblPercentRange.Text = "% of output range"
        '
        'frmTestResults2
        '
        frmTestResults2.BackColor = System.Drawing.SystemColors.Control
        frmTestResults2.Controls.Add(txtUltimateGainUOM)
        frmTestResults2.Controls.Add(cmbUltimatePeriodUOM)
        frmTestResults2.Controls.Add(txtUltimatePeriod)
        frmTestResults2.Controls.Add(txtUltimateGain)
        frmTestResults2.Controls.Add(lblUltimatePeriod)
        frmTestResults2.Controls.Add(lblUltimateGain)
        frmTestResults2.ForeColor = System.Drawing.SystemColors.ControlText
        frmTestResults2.Location = New System.Drawing.Point(10, 148)
        frmTestResults2.Name = "frmTestResults2"
        frmTestResults2.Padding = New Padding(0)
        frmTestResults2.RightToLeft = System.Windows.Forms.RightToLeft.No
        frmTestResults2.Size = New System.Drawing.Size(287, 105)
        frmTestResults2.TabIndex = 35
        frmTestResults2.TabStop = False
        frmTestResults2.Text = "Loop characteristics"
        frmTestResults2.Visible = False
        '
        'txtUltimateGainUOM
        '
        txtUltimateGainUOM.AcceptsReturn = True
        txtUltimateGainUOM.BackColor = System.Drawing.SystemColors.Control
        txtUltimateGainUOM.Cursor = System.Windows.Forms.Cursors.IBeam
        txtUltimateGainUOM.ForeColor = System.Drawing.SystemColors.WindowText
        txtUltimateGainUOM.Location = New System.Drawing.Point(171, 22)
        txtUltimateGainUOM.MaxLength = 0
        txtUltimateGainUOM.Name = "txtUltimateGainUOM"
        txtUltimateGainUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtUltimateGainUOM.Size = New System.Drawing.Size(69, 20)
        txtUltimateGainUOM.TabIndex = 36
        txtUltimateGainUOM.TabStop = False
        txtUltimateGainUOM.Text = "%/%"
        '
        'cmbUltimatePeriodUOM
        '
        cmbUltimatePeriodUOM.BackColor = System.Drawing.SystemColors.Window
        cmbUltimatePeriodUOM.Cursor = System.Windows.Forms.Cursors.Default
        cmbUltimatePeriodUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbUltimatePeriodUOM.ForeColor = System.Drawing.SystemColors.WindowText
        cmbUltimatePeriodUOM.Location = New System.Drawing.Point(171, 46)
        cmbUltimatePeriodUOM.Name = "cmbUltimatePeriodUOM"
        cmbUltimatePeriodUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbUltimatePeriodUOM.Size = New System.Drawing.Size(69, 21)
        cmbUltimatePeriodUOM.TabIndex = 6
        '
        'txtUltimatePeriod
        '
        txtUltimatePeriod.AcceptsReturn = True
        txtUltimatePeriod.BackColor = System.Drawing.SystemColors.Window
        txtUltimatePeriod.Cursor = System.Windows.Forms.Cursors.IBeam
        txtUltimatePeriod.ForeColor = System.Drawing.SystemColors.WindowText
        txtUltimatePeriod.Location = New System.Drawing.Point(105, 46)
        txtUltimatePeriod.MaxLength = 0
        txtUltimatePeriod.Name = "txtUltimatePeriod"
        txtUltimatePeriod.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtUltimatePeriod.Size = New System.Drawing.Size(65, 20)
        txtUltimatePeriod.TabIndex = 5
        '
        'txtUltimateGain
        '
        txtUltimateGain.AcceptsReturn = True
        txtUltimateGain.BackColor = System.Drawing.SystemColors.Window
        txtUltimateGain.Cursor = System.Windows.Forms.Cursors.IBeam
        txtUltimateGain.ForeColor = System.Drawing.SystemColors.WindowText
        txtUltimateGain.Location = New System.Drawing.Point(105, 22)
        txtUltimateGain.MaxLength = 0
        txtUltimateGain.Name = "txtUltimateGain"
        txtUltimateGain.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtUltimateGain.Size = New System.Drawing.Size(65, 20)
        txtUltimateGain.TabIndex = 4
        '
        'lblUltimatePeriod
        '
        lblUltimatePeriod.BackColor = System.Drawing.SystemColors.Control
        lblUltimatePeriod.Cursor = System.Windows.Forms.Cursors.Default
        lblUltimatePeriod.ForeColor = System.Drawing.SystemColors.ControlText
        lblUltimatePeriod.Location = New System.Drawing.Point(10, 50)
        lblUltimatePeriod.Name = "lblUltimatePeriod"
        lblUltimatePeriod.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblUltimatePeriod.Size = New System.Drawing.Size(111, 13)
        lblUltimatePeriod.TabIndex = 38
        lblUltimatePeriod.Text = "Ultimate period:"
        '
        'lblUltimateGain
        '
        lblUltimateGain.BackColor = System.Drawing.SystemColors.Control
        lblUltimateGain.Cursor = System.Windows.Forms.Cursors.Default
        lblUltimateGain.ForeColor = System.Drawing.SystemColors.ControlText
        lblUltimateGain.Location = New System.Drawing.Point(10, 24)
        lblUltimateGain.Name = "lblUltimateGain"
        lblUltimateGain.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblUltimateGain.Size = New System.Drawing.Size(111, 17)
        lblUltimateGain.TabIndex = 37
        lblUltimateGain.Text = "Ultimate gain:"
        '
        'frmStepTest
        '
        frmStepTest.BackColor = System.Drawing.SystemColors.Control
        frmStepTest.Controls.Add(txtStepPercent)
        frmStepTest.Controls.Add(cmbStepDir)
        frmStepTest.Controls.Add(lblBy)
        frmStepTest.Controls.Add(lblStep)
        frmStepTest.Controls.Add(lblOfRange)
        frmStepTest.ForeColor = System.Drawing.SystemColors.ControlText
        frmStepTest.Location = New System.Drawing.Point(10, 84)
        frmStepTest.Name = "frmStepTest"
        frmStepTest.Padding = New Padding(0)
        frmStepTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        frmStepTest.Size = New System.Drawing.Size(287, 57)
        frmStepTest.TabIndex = 39
        frmStepTest.TabStop = False
        frmStepTest.Text = "Test settings"
        '
        'txtStepPercent
        '
        txtStepPercent.AcceptsReturn = True
        txtStepPercent.BackColor = System.Drawing.SystemColors.Window
        txtStepPercent.Cursor = System.Windows.Forms.Cursors.IBeam
        txtStepPercent.ForeColor = System.Drawing.SystemColors.WindowText
        txtStepPercent.Location = New System.Drawing.Point(143, 22)
        txtStepPercent.MaxLength = 0
        txtStepPercent.Name = "txtStepPercent"
        txtStepPercent.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtStepPercent.Size = New System.Drawing.Size(35, 20)
        txtStepPercent.TabIndex = 8
        txtStepPercent.Text = "5"
        '
        'cmbStepDir
        '
        cmbStepDir.BackColor = System.Drawing.SystemColors.Window
        cmbStepDir.Cursor = System.Windows.Forms.Cursors.Default
        cmbStepDir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbStepDir.ForeColor = System.Drawing.SystemColors.WindowText
        cmbStepDir.Items.AddRange(New Object() {"up", "down"})
        cmbStepDir.Location = New System.Drawing.Point(56, 22)
        cmbStepDir.Name = "cmbStepDir"
        cmbStepDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbStepDir.Size = New System.Drawing.Size(51, 21)
        cmbStepDir.TabIndex = 7
        '
        'lblBy
        '
        lblBy.BackColor = System.Drawing.SystemColors.Control
        lblBy.Cursor = System.Windows.Forms.Cursors.Default
        lblBy.ForeColor = System.Drawing.SystemColors.ControlText
        lblBy.Location = New System.Drawing.Point(113, 26)
        lblBy.Name = "lblBy"
        lblBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblBy.Size = New System.Drawing.Size(27, 19)
        lblBy.TabIndex = 41
        lblBy.Text = "by"
        '
        'lblStep
        '
        lblStep.BackColor = System.Drawing.SystemColors.Control
        lblStep.Cursor = System.Windows.Forms.Cursors.Default
        lblStep.ForeColor = System.Drawing.SystemColors.ControlText
        lblStep.Location = New System.Drawing.Point(10, 26)
        lblStep.Name = "lblStep"
        lblStep.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblStep.Size = New System.Drawing.Size(51, 17)
        lblStep.TabIndex = 40
        lblStep.Text = "Step"
        '
        'lblOfRange
        '
        lblOfRange.BackColor = System.Drawing.SystemColors.Control
        lblOfRange.Cursor = System.Windows.Forms.Cursors.Default
        lblOfRange.ForeColor = System.Drawing.SystemColors.ControlText
        lblOfRange.Location = New System.Drawing.Point(180, 26)
        lblOfRange.Name = "lblOfRange"
        lblOfRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblOfRange.Size = New System.Drawing.Size(102, 17)
        lblOfRange.TabIndex = 42
        lblOfRange.Text = "% of output range"
        '
        '_sstTune_TabPage1
        '
        _sstTune_TabPage1.Controls.Add(cmdHelp2)
        _sstTune_TabPage1.Controls.Add(cmdUpdateController)
        _sstTune_TabPage1.Controls.Add(cmdCalcParams)
        _sstTune_TabPage1.Controls.Add(frmTuneResults)
        _sstTune_TabPage1.Controls.Add(frmCalcTune2)
        _sstTune_TabPage1.Controls.Add(frmCalcTune)
        _sstTune_TabPage1.Location = New System.Drawing.Point(4, 22)
        _sstTune_TabPage1.Name = "_sstTune_TabPage1"
        _sstTune_TabPage1.Size = New System.Drawing.Size(309, 296)
        _sstTune_TabPage1.TabIndex = 1
        _sstTune_TabPage1.Text = "Tuning parameters"
        '
        'cmdHelp2
        '
        cmdHelp2.BackColor = System.Drawing.SystemColors.Control
        cmdHelp2.Cursor = System.Windows.Forms.Cursors.Default
        cmdHelp2.ForeColor = System.Drawing.SystemColors.ControlText
        cmdHelp2.Location = New System.Drawing.Point(243, 261)
        cmdHelp2.Name = "cmdHelp2"
        cmdHelp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdHelp2.Size = New System.Drawing.Size(53, 23)
        cmdHelp2.TabIndex = 64
        cmdHelp2.Text = "Help"
        cmdHelp2.UseVisualStyleBackColor = False
        '
        'cmdUpdateController
        '
        cmdUpdateController.BackColor = System.Drawing.SystemColors.Control
        cmdUpdateController.Cursor = System.Windows.Forms.Cursors.Default
        cmdUpdateController.Enabled = False
        cmdUpdateController.ForeColor = System.Drawing.SystemColors.ControlText
        cmdUpdateController.Location = New System.Drawing.Point(102, 261)
        cmdUpdateController.Name = "cmdUpdateController"
        cmdUpdateController.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdUpdateController.Size = New System.Drawing.Size(122, 23)
        cmdUpdateController.TabIndex = 27
        cmdUpdateController.Text = "Update controller"
        cmdUpdateController.UseVisualStyleBackColor = False
        '
        'cmdCalcParams
        '
        cmdCalcParams.BackColor = System.Drawing.SystemColors.Control
        cmdCalcParams.Cursor = System.Windows.Forms.Cursors.Default
        cmdCalcParams.Enabled = False
        cmdCalcParams.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCalcParams.Location = New System.Drawing.Point(14, 261)
        cmdCalcParams.Name = "cmdCalcParams"
        cmdCalcParams.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCalcParams.Size = New System.Drawing.Size(69, 23)
        cmdCalcParams.TabIndex = 26
        cmdCalcParams.Text = "Calculate"
        cmdCalcParams.UseVisualStyleBackColor = False
        '
        'frmTuneResults
        '
        frmTuneResults.BackColor = System.Drawing.SystemColors.Control
        frmTuneResults.Controls.Add(cmbDerivTimeUOM)
        frmTuneResults.Controls.Add(cmbIntegralTimeUOM)
        frmTuneResults.Controls.Add(txtGainUOM)
        frmTuneResults.Controls.Add(txtDerivTime)
        frmTuneResults.Controls.Add(txtIntegralTime)
        frmTuneResults.Controls.Add(txtGain)
        frmTuneResults.Controls.Add(txtAction)
        frmTuneResults.Controls.Add(lblDerivTime)
        frmTuneResults.Controls.Add(lblIntegralTime)
        frmTuneResults.Controls.Add(lblGain)
        frmTuneResults.Controls.Add(lblAction)
        frmTuneResults.ForeColor = System.Drawing.SystemColors.ControlText
        frmTuneResults.Location = New System.Drawing.Point(10, 119)
        frmTuneResults.Name = "frmTuneResults"
        frmTuneResults.Padding = New Padding(0)
        frmTuneResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        frmTuneResults.Size = New System.Drawing.Size(287, 127)
        frmTuneResults.TabIndex = 51
        frmTuneResults.TabStop = False
        frmTuneResults.Text = "Tuning parameter results"
        '
        'cmbDerivTimeUOM
        '
        cmbDerivTimeUOM.BackColor = System.Drawing.SystemColors.Window
        cmbDerivTimeUOM.Cursor = System.Windows.Forms.Cursors.Default
        cmbDerivTimeUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbDerivTimeUOM.ForeColor = System.Drawing.SystemColors.WindowText
        cmbDerivTimeUOM.Location = New System.Drawing.Point(192, 92)
        cmbDerivTimeUOM.Name = "cmbDerivTimeUOM"
        cmbDerivTimeUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbDerivTimeUOM.Size = New System.Drawing.Size(71, 21)
        cmbDerivTimeUOM.TabIndex = 25
        '
        'cmbIntegralTimeUOM
        '
        cmbIntegralTimeUOM.BackColor = System.Drawing.SystemColors.Window
        cmbIntegralTimeUOM.Cursor = System.Windows.Forms.Cursors.Default
        cmbIntegralTimeUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbIntegralTimeUOM.ForeColor = System.Drawing.SystemColors.WindowText
        cmbIntegralTimeUOM.Location = New System.Drawing.Point(192, 68)
        cmbIntegralTimeUOM.Name = "cmbIntegralTimeUOM"
        cmbIntegralTimeUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbIntegralTimeUOM.Size = New System.Drawing.Size(71, 21)
        cmbIntegralTimeUOM.TabIndex = 24
        '
        'txtGainUOM
        '
        txtGainUOM.AcceptsReturn = True
        txtGainUOM.BackColor = System.Drawing.SystemColors.Control
        txtGainUOM.Cursor = System.Windows.Forms.Cursors.IBeam
        txtGainUOM.ForeColor = System.Drawing.SystemColors.WindowText
        txtGainUOM.Location = New System.Drawing.Point(192, 44)
        txtGainUOM.MaxLength = 0
        txtGainUOM.Name = "txtGainUOM"
        txtGainUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtGainUOM.Size = New System.Drawing.Size(71, 20)
        txtGainUOM.TabIndex = 56
        txtGainUOM.Text = "%/%"
        '
        'txtDerivTime
        '
        txtDerivTime.AcceptsReturn = True
        txtDerivTime.BackColor = System.Drawing.SystemColors.Control
        txtDerivTime.Cursor = System.Windows.Forms.Cursors.IBeam
        txtDerivTime.ForeColor = System.Drawing.SystemColors.WindowText
        txtDerivTime.Location = New System.Drawing.Point(120, 92)
        txtDerivTime.MaxLength = 0
        txtDerivTime.Name = "txtDerivTime"
        txtDerivTime.ReadOnly = True
        txtDerivTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtDerivTime.Size = New System.Drawing.Size(71, 20)
        txtDerivTime.TabIndex = 55
        '
        'txtIntegralTime
        '
        txtIntegralTime.AcceptsReturn = True
        txtIntegralTime.BackColor = System.Drawing.SystemColors.Control
        txtIntegralTime.Cursor = System.Windows.Forms.Cursors.IBeam
        txtIntegralTime.ForeColor = System.Drawing.SystemColors.WindowText
        txtIntegralTime.Location = New System.Drawing.Point(120, 68)
        txtIntegralTime.MaxLength = 0
        txtIntegralTime.Name = "txtIntegralTime"
        txtIntegralTime.ReadOnly = True
        txtIntegralTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtIntegralTime.Size = New System.Drawing.Size(71, 20)
        txtIntegralTime.TabIndex = 54
        '
        'txtGain
        '
        txtGain.AcceptsReturn = True
        txtGain.BackColor = System.Drawing.SystemColors.Control
        txtGain.Cursor = System.Windows.Forms.Cursors.IBeam
        txtGain.ForeColor = System.Drawing.SystemColors.WindowText
        txtGain.Location = New System.Drawing.Point(120, 44)
        txtGain.MaxLength = 0
        txtGain.Name = "txtGain"
        txtGain.ReadOnly = True
        txtGain.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtGain.Size = New System.Drawing.Size(71, 20)
        txtGain.TabIndex = 53
        '
        'txtAction
        '
        txtAction.AcceptsReturn = True
        txtAction.BackColor = System.Drawing.SystemColors.Control
        txtAction.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAction.ForeColor = System.Drawing.SystemColors.WindowText
        txtAction.Location = New System.Drawing.Point(120, 20)
        txtAction.MaxLength = 0
        txtAction.Name = "txtAction"
        txtAction.ReadOnly = True
        txtAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAction.Size = New System.Drawing.Size(71, 20)
        txtAction.TabIndex = 52
        '
        'lblDerivTime
        '
        lblDerivTime.BackColor = System.Drawing.SystemColors.Control
        lblDerivTime.Cursor = System.Windows.Forms.Cursors.Default
        lblDerivTime.ForeColor = System.Drawing.SystemColors.ControlText
        lblDerivTime.Location = New System.Drawing.Point(10, 94)
        lblDerivTime.Name = "lblDerivTime"
        lblDerivTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblDerivTime.Size = New System.Drawing.Size(117, 19)
        lblDerivTime.TabIndex = 60
        lblDerivTime.Text = "Derivative time:"
        '
        'lblIntegralTime
        '
        lblIntegralTime.BackColor = System.Drawing.SystemColors.Control
        lblIntegralTime.Cursor = System.Windows.Forms.Cursors.Default
        lblIntegralTime.ForeColor = System.Drawing.SystemColors.ControlText
        lblIntegralTime.Location = New System.Drawing.Point(10, 70)
        lblIntegralTime.Name = "lblIntegralTime"
        lblIntegralTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblIntegralTime.Size = New System.Drawing.Size(104, 17)
        lblIntegralTime.TabIndex = 59
        lblIntegralTime.Text = "Integral time:"
        '
        'lblGain
        '
        lblGain.BackColor = System.Drawing.SystemColors.Control
        lblGain.Cursor = System.Windows.Forms.Cursors.Default
        lblGain.ForeColor = System.Drawing.SystemColors.ControlText
        lblGain.Location = New System.Drawing.Point(10, 46)
        lblGain.Name = "lblGain"
        lblGain.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblGain.Size = New System.Drawing.Size(104, 21)
        lblGain.TabIndex = 58
        lblGain.Text = "Gain:"
        '
        'lblAction
        '
        lblAction.BackColor = System.Drawing.SystemColors.Control
        lblAction.Cursor = System.Windows.Forms.Cursors.Default
        lblAction.ForeColor = System.Drawing.SystemColors.ControlText
        lblAction.Location = New System.Drawing.Point(10, 24)
        lblAction.Name = "lblAction"
        lblAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblAction.Size = New System.Drawing.Size(79, 21)
        lblAction.TabIndex = 57
        lblAction.Text = "Action:"
        '
        'frmCalcTune2
        '
        frmCalcTune2.BackColor = System.Drawing.SystemColors.Control
        frmCalcTune2.Controls.Add(cmbTuningRule2)
        frmCalcTune2.Controls.Add(cmbControllerType2)
        frmCalcTune2.Controls.Add(lblTuningRule2)
        frmCalcTune2.Controls.Add(txtControllerType2)
        frmCalcTune2.ForeColor = System.Drawing.SystemColors.ControlText
        frmCalcTune2.Location = New System.Drawing.Point(10, 7)
        frmCalcTune2.Name = "frmCalcTune2"
        frmCalcTune2.Padding = New Padding(0)
        frmCalcTune2.RightToLeft = System.Windows.Forms.RightToLeft.No
        frmCalcTune2.Size = New System.Drawing.Size(287, 103)
        frmCalcTune2.TabIndex = 61
        frmCalcTune2.TabStop = False
        frmCalcTune2.Text = "Tuning parameter options"
        frmCalcTune2.Visible = False
        '
        'cmbTuningRule2
        '
        cmbTuningRule2.BackColor = System.Drawing.SystemColors.Window
        cmbTuningRule2.Cursor = System.Windows.Forms.Cursors.Default
        cmbTuningRule2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbTuningRule2.ForeColor = System.Drawing.SystemColors.WindowText
        cmbTuningRule2.Items.AddRange(New Object() {"Ziegler-Nichols", "Tyreus-Luyben"})
        cmbTuningRule2.Location = New System.Drawing.Point(140, 46)
        cmbTuningRule2.Name = "cmbTuningRule2"
        cmbTuningRule2.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbTuningRule2.Size = New System.Drawing.Size(127, 21)
        cmbTuningRule2.TabIndex = 23
        '
        'cmbControllerType2
        '
        cmbControllerType2.BackColor = System.Drawing.SystemColors.Window
        cmbControllerType2.Cursor = System.Windows.Forms.Cursors.Default
        cmbControllerType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbControllerType2.ForeColor = System.Drawing.SystemColors.WindowText
        cmbControllerType2.Items.AddRange(New Object() {"P", "PI", "PID"})
        cmbControllerType2.Location = New System.Drawing.Point(140, 22)
        cmbControllerType2.Name = "cmbControllerType2"
        cmbControllerType2.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbControllerType2.Size = New System.Drawing.Size(127, 21)
        cmbControllerType2.TabIndex = 22
        '
        'lblTuningRule2
        '
        lblTuningRule2.BackColor = System.Drawing.SystemColors.Control
        lblTuningRule2.Cursor = System.Windows.Forms.Cursors.Default
        lblTuningRule2.ForeColor = System.Drawing.SystemColors.ControlText
        lblTuningRule2.Location = New System.Drawing.Point(10, 48)
        lblTuningRule2.Name = "lblTuningRule2"
        lblTuningRule2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblTuningRule2.Size = New System.Drawing.Size(117, 17)
        lblTuningRule2.TabIndex = 63
        lblTuningRule2.Text = "Tuning rule:"
        '
        'txtControllerType2
        '
        txtControllerType2.BackColor = System.Drawing.SystemColors.Control
        txtControllerType2.Cursor = System.Windows.Forms.Cursors.Default
        txtControllerType2.ForeColor = System.Drawing.SystemColors.ControlText
        txtControllerType2.Location = New System.Drawing.Point(10, 24)
        txtControllerType2.Name = "txtControllerType2"
        txtControllerType2.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtControllerType2.Size = New System.Drawing.Size(124, 21)
        txtControllerType2.TabIndex = 62
        txtControllerType2.Text = "Controller type:"
        '
        'frmCalcTune
        '
        frmCalcTune.BackColor = System.Drawing.SystemColors.Control
        frmCalcTune.Controls.Add(txtIMCLambda)
        frmCalcTune.Controls.Add(cmbTuningRule)
        frmCalcTune.Controls.Add(cmbControllerType)
        frmCalcTune.Controls.Add(cmbIMCLambdaUOM)
        frmCalcTune.Controls.Add(lblIMCLambda)
        frmCalcTune.Controls.Add(lblTuningRules)
        frmCalcTune.Controls.Add(lblControllerType)
        frmCalcTune.ForeColor = System.Drawing.SystemColors.ControlText
        frmCalcTune.Location = New System.Drawing.Point(10, 7)
        frmCalcTune.Name = "frmCalcTune"
        frmCalcTune.Padding = New Padding(0)
        frmCalcTune.RightToLeft = System.Windows.Forms.RightToLeft.No
        frmCalcTune.Size = New System.Drawing.Size(287, 103)
        frmCalcTune.TabIndex = 47
        frmCalcTune.TabStop = False
        frmCalcTune.Text = "Tuning parameter options"
        '
        'txtIMCLambda
        '
        txtIMCLambda.AcceptsReturn = True
        txtIMCLambda.BackColor = System.Drawing.SystemColors.Window
        txtIMCLambda.Cursor = System.Windows.Forms.Cursors.IBeam
        txtIMCLambda.Enabled = False
        txtIMCLambda.ForeColor = System.Drawing.SystemColors.WindowText
        txtIMCLambda.Location = New System.Drawing.Point(152, 68)
        txtIMCLambda.MaxLength = 0
        txtIMCLambda.Name = "txtIMCLambda"
        txtIMCLambda.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtIMCLambda.Size = New System.Drawing.Size(69, 20)
        txtIMCLambda.TabIndex = 20
        '
        'cmbTuningRule
        '
        cmbTuningRule.BackColor = System.Drawing.SystemColors.Window
        cmbTuningRule.Cursor = System.Windows.Forms.Cursors.Default
        cmbTuningRule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbTuningRule.ForeColor = System.Drawing.SystemColors.WindowText
        cmbTuningRule.Items.AddRange(New Object() {"Ziegler-Nichols", "Cohen-Coon", "IMC", "IAE", "ISE", "ITAE"})
        cmbTuningRule.Location = New System.Drawing.Point(152, 44)
        cmbTuningRule.Name = "cmbTuningRule"
        cmbTuningRule.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbTuningRule.Size = New System.Drawing.Size(127, 21)
        cmbTuningRule.TabIndex = 19
        '
        'cmbControllerType
        '
        cmbControllerType.BackColor = System.Drawing.SystemColors.Window
        cmbControllerType.Cursor = System.Windows.Forms.Cursors.Default
        cmbControllerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbControllerType.ForeColor = System.Drawing.SystemColors.WindowText
        cmbControllerType.Items.AddRange(New Object() {"P", "PI", "PID"})
        cmbControllerType.Location = New System.Drawing.Point(152, 20)
        cmbControllerType.Name = "cmbControllerType"
        cmbControllerType.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbControllerType.Size = New System.Drawing.Size(127, 21)
        cmbControllerType.TabIndex = 18
        '
        'cmbIMCLambdaUOM
        '
        cmbIMCLambdaUOM.BackColor = System.Drawing.SystemColors.Window
        cmbIMCLambdaUOM.Cursor = System.Windows.Forms.Cursors.Default
        cmbIMCLambdaUOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbIMCLambdaUOM.Enabled = False
        cmbIMCLambdaUOM.ForeColor = System.Drawing.SystemColors.WindowText
        cmbIMCLambdaUOM.Location = New System.Drawing.Point(222, 68)
        cmbIMCLambdaUOM.Name = "cmbIMCLambdaUOM"
        cmbIMCLambdaUOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbIMCLambdaUOM.Size = New System.Drawing.Size(57, 21)
        cmbIMCLambdaUOM.TabIndex = 21
        '
        'lblIMCLambda
        '
        lblIMCLambda.BackColor = System.Drawing.SystemColors.Control
        lblIMCLambda.Cursor = System.Windows.Forms.Cursors.Default
        lblIMCLambda.Enabled = False
        lblIMCLambda.ForeColor = System.Drawing.SystemColors.ControlText
        lblIMCLambda.Location = New System.Drawing.Point(12, 72)
        lblIMCLambda.Name = "lblIMCLambda"
        lblIMCLambda.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblIMCLambda.Size = New System.Drawing.Size(149, 21)
        lblIMCLambda.TabIndex = 50
        lblIMCLambda.Text = "IMC lambda value:"
        '
        'lblTuningRules
        '
        lblTuningRules.BackColor = System.Drawing.SystemColors.Control
        lblTuningRules.Cursor = System.Windows.Forms.Cursors.Default
        lblTuningRules.ForeColor = System.Drawing.SystemColors.ControlText
        lblTuningRules.Location = New System.Drawing.Point(10, 46)
        lblTuningRules.Name = "lblTuningRules"
        lblTuningRules.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblTuningRules.Size = New System.Drawing.Size(126, 17)
        lblTuningRules.TabIndex = 49
        lblTuningRules.Text = "Tuning rule:"
        '
        'lblControllerType
        '
        lblControllerType.BackColor = System.Drawing.SystemColors.Control
        lblControllerType.Cursor = System.Windows.Forms.Cursors.Default
        lblControllerType.ForeColor = System.Drawing.SystemColors.ControlText
        lblControllerType.Location = New System.Drawing.Point(10, 22)
        lblControllerType.Name = "lblControllerType"
        lblControllerType.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblControllerType.Size = New System.Drawing.Size(151, 23)
        lblControllerType.TabIndex = 48
        lblControllerType.Text = "Controller type:"
        '
        'Tune
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        Controls.Add(staStatus)
        Controls.Add(sstTune)
        Name = "Tune"
        Size = New System.Drawing.Size(322, 348)
        staStatus.ResumeLayout(False)
        staStatus.PerformLayout()
        sstTune.ResumeLayout(False)
        _sstTune_TabPage0.ResumeLayout(False)
        frmTestResults.ResumeLayout(False)
        frmTestResults.PerformLayout()
        frmTuningMethod.ResumeLayout(False)
        frmATVTest.ResumeLayout(False)
        frmATVTest.PerformLayout()
        frmTestResults2.ResumeLayout(False)
        frmTestResults2.PerformLayout()
        frmStepTest.ResumeLayout(False)
        frmStepTest.PerformLayout()
        _sstTune_TabPage1.ResumeLayout(False)
        frmTuneResults.ResumeLayout(False)
        frmTuneResults.PerformLayout()
        frmCalcTune2.ResumeLayout(False)
        frmCalcTune.ResumeLayout(False)
        frmCalcTune.PerformLayout()
        ResumeLayout(False)
        PerformLayout()

    End Sub
#End Region
End Class
