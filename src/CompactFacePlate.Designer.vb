<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompactFacePlate
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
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
	Friend WithEvents txtOPPU As System.Windows.Forms.TextBox
	Friend WithEvents txtSPPU As System.Windows.Forms.TextBox
	Friend WithEvents txtSP As System.Windows.Forms.TextBox
	Friend WithEvents txtPV As System.Windows.Forms.TextBox
	Friend WithEvents tmr1 As System.Windows.Forms.Timer
	Friend WithEvents txtOP As System.Windows.Forms.TextBox
	Friend WithEvents lblSP As System.Windows.Forms.Label
	Friend WithEvents lblOP As System.Windows.Forms.Label
    Friend WithEvents lblPV As System.Windows.Forms.Label
    Friend WithEvents mnuPercent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProcess As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUOM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompactFacePlate))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblSP = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuPercent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProcess = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUOM = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblOP = New System.Windows.Forms.Label()
        Me.lblPV = New System.Windows.Forms.Label()
        Me.txtOPPU = New System.Windows.Forms.TextBox()
        Me.txtSPPU = New System.Windows.Forms.TextBox()
        Me.txtSP = New System.Windows.Forms.TextBox()
        Me.txtPV = New System.Windows.Forms.TextBox()
        Me.tmr1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtOP = New System.Windows.Forms.TextBox()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me._OptMode_2 = New System.Windows.Forms.RadioButton()
        Me._OptMode_1 = New System.Windows.Forms.RadioButton()
        Me._OptMode_0 = New System.Windows.Forms.RadioButton()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSP
        '
        Me.lblSP.BackColor = System.Drawing.Color.Transparent
        Me.lblSP.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblSP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSP.Location = New System.Drawing.Point(2, 9)
        Me.lblSP.Name = "lblSP"
        Me.lblSP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSP.Size = New System.Drawing.Size(33, 17)
        Me.lblSP.TabIndex = 8
        Me.lblSP.Text = "SP"
        Me.ToolTip1.SetToolTip(Me.lblSP, "Process Variable")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPercent, Me.mnuProcess})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Inherit
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(145, 48)
        '
        'mnuPercent
        '
        Me.mnuPercent.Name = "mnuPercent"
        Me.mnuPercent.Size = New System.Drawing.Size(144, 22)
        Me.mnuPercent.Text = "&Percent"
        '
        'mnuProcess
        '
        Me.mnuProcess.Checked = True
        Me.mnuProcess.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProcess.Name = "mnuProcess"
        Me.mnuProcess.Size = New System.Drawing.Size(144, 22)
        Me.mnuProcess.Text = "Process &Units"
        '
        'mnuUOM
        '
        Me.mnuUOM.Name = "mnuUOM"
        Me.mnuUOM.Size = New System.Drawing.Size(32, 19)
        Me.mnuUOM.Text = "UOM"
        Me.mnuUOM.Visible = False
        '
        'lblOP
        '
        Me.lblOP.BackColor = System.Drawing.Color.Transparent
        Me.lblOP.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblOP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblOP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOP.Location = New System.Drawing.Point(2, 61)
        Me.lblOP.Name = "lblOP"
        Me.lblOP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOP.Size = New System.Drawing.Size(33, 17)
        Me.lblOP.TabIndex = 7
        Me.lblOP.Text = "OP"
        Me.ToolTip1.SetToolTip(Me.lblOP, "Output")
        '
        'lblPV
        '
        Me.lblPV.BackColor = System.Drawing.Color.Transparent
        Me.lblPV.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblPV.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPV.Location = New System.Drawing.Point(2, 35)
        Me.lblPV.Name = "lblPV"
        Me.lblPV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPV.Size = New System.Drawing.Size(33, 17)
        Me.lblPV.TabIndex = 6
        Me.lblPV.Text = "PV"
        Me.ToolTip1.SetToolTip(Me.lblPV, "Process Variable")
        '
        'txtOPPU
        '
        Me.txtOPPU.AcceptsReturn = True
        Me.txtOPPU.BackColor = System.Drawing.SystemColors.Window
        Me.txtOPPU.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOPPU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOPPU.Location = New System.Drawing.Point(55, 59)
        Me.txtOPPU.MaxLength = 0
        Me.txtOPPU.Name = "txtOPPU"
        Me.txtOPPU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOPPU.Size = New System.Drawing.Size(59, 20)
        Me.txtOPPU.TabIndex = 10
        Me.txtOPPU.Visible = False
        '
        'txtSPPU
        '
        Me.txtSPPU.AcceptsReturn = True
        Me.txtSPPU.BackColor = System.Drawing.SystemColors.Window
        Me.txtSPPU.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSPPU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSPPU.Location = New System.Drawing.Point(55, 7)
        Me.txtSPPU.MaxLength = 0
        Me.txtSPPU.Name = "txtSPPU"
        Me.txtSPPU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSPPU.Size = New System.Drawing.Size(59, 20)
        Me.txtSPPU.TabIndex = 9
        Me.txtSPPU.Visible = False
        '
        'txtSP
        '
        Me.txtSP.AcceptsReturn = True
        Me.txtSP.BackColor = System.Drawing.SystemColors.Window
        Me.txtSP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSP.Location = New System.Drawing.Point(41, 7)
        Me.txtSP.MaxLength = 0
        Me.txtSP.Name = "txtSP"
        Me.txtSP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSP.Size = New System.Drawing.Size(73, 20)
        Me.txtSP.TabIndex = 0
        Me.txtSP.Tag = "txtSP"
        '
        'txtPV
        '
        Me.txtPV.AcceptsReturn = True
        Me.txtPV.BackColor = System.Drawing.SystemColors.Control
        Me.txtPV.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPV.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPV.Location = New System.Drawing.Point(41, 33)
        Me.txtPV.MaxLength = 0
        Me.txtPV.Name = "txtPV"
        Me.txtPV.ReadOnly = True
        Me.txtPV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPV.Size = New System.Drawing.Size(73, 20)
        Me.txtPV.TabIndex = 1
        '
        'tmr1
        '
        Me.tmr1.Interval = 500
        '
        'txtOP
        '
        Me.txtOP.AcceptsReturn = True
        Me.txtOP.BackColor = System.Drawing.SystemColors.Control
        Me.txtOP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOP.Location = New System.Drawing.Point(41, 59)
        Me.txtOP.MaxLength = 0
        Me.txtOP.Name = "txtOP"
        Me.txtOP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOP.Size = New System.Drawing.Size(73, 20)
        Me.txtOP.TabIndex = 2
        Me.txtOP.Tag = "txtOP"
        '
        'MainMenu1
        '
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(200, 24)
        Me.MainMenu1.TabIndex = 0
        '
        '_OptMode_2
        '
        Me._OptMode_2.Appearance = System.Windows.Forms.Appearance.Button
        Me._OptMode_2.AutoSize = True
        Me._OptMode_2.Image = CType(resources.GetObject("_OptMode_2.Image"), System.Drawing.Image)
        Me._OptMode_2.Location = New System.Drawing.Point(120, 58)
        Me._OptMode_2.Name = "_OptMode_2"
        Me._OptMode_2.Size = New System.Drawing.Size(22, 22)
        Me._OptMode_2.TabIndex = 15
        Me._OptMode_2.TabStop = True
        Me.ToolTip1.SetToolTip(Me._OptMode_2, "Cascade")
        Me._OptMode_2.UseVisualStyleBackColor = True
        '
        '_OptMode_1
        '
        Me._OptMode_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._OptMode_1.AutoSize = True
        Me._OptMode_1.Image = CType(resources.GetObject("_OptMode_1.Image"), System.Drawing.Image)
        Me._OptMode_1.Location = New System.Drawing.Point(120, 31)
        Me._OptMode_1.Name = "_OptMode_1"
        Me._OptMode_1.Size = New System.Drawing.Size(22, 22)
        Me._OptMode_1.TabIndex = 14
        Me._OptMode_1.TabStop = True
        Me.ToolTip1.SetToolTip(Me._OptMode_1, "Manual")
        Me._OptMode_1.UseVisualStyleBackColor = True
        '
        '_OptMode_0
        '
        Me._OptMode_0.Appearance = System.Windows.Forms.Appearance.Button
        Me._OptMode_0.AutoSize = True
        Me._OptMode_0.Image = CType(resources.GetObject("_OptMode_0.Image"), System.Drawing.Image)
        Me._OptMode_0.Location = New System.Drawing.Point(120, 5)
        Me._OptMode_0.Name = "_OptMode_0"
        Me._OptMode_0.Size = New System.Drawing.Size(22, 22)
        Me._OptMode_0.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me._OptMode_0, "Auto")
        Me._OptMode_0.UseVisualStyleBackColor = True
        '
        'CompactFacePlate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me._OptMode_2)
        Me.Controls.Add(Me._OptMode_1)
        Me.Controls.Add(Me._OptMode_0)
        Me.Controls.Add(Me.txtOPPU)
        Me.Controls.Add(Me.txtSPPU)
        Me.Controls.Add(Me.txtSP)
        Me.Controls.Add(Me.txtPV)
        Me.Controls.Add(Me.txtOP)
        Me.Controls.Add(Me.lblSP)
        Me.Controls.Add(Me.lblOP)
        Me.Controls.Add(Me.lblPV)
        Me.Name = "CompactFacePlate"
        Me.Size = New System.Drawing.Size(152, 86)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _OptMode_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _OptMode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _OptMode_0 As System.Windows.Forms.RadioButton
#End Region
End Class
