<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacePlate
    Inherits DynamicsShared.UserControlBase

    'The FacePlate overrides the Dispose method to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtOPPU As System.Windows.Forms.TextBox
    Friend WithEvents txtSPPU As System.Windows.Forms.TextBox
    Friend WithEvents txtSP As System.Windows.Forms.TextBox
    Friend WithEvents txtOP As System.Windows.Forms.TextBox
    Friend WithEvents txtPV As System.Windows.Forms.TextBox
    Friend WithEvents tmr1 As System.Windows.Forms.Timer
    Public ToolTip1 As System.Windows.Forms.ToolTip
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FacePlate))
            Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.rd_Percent = New System.Windows.Forms.CheckBox()
            Me.bt_Plot = New System.Windows.Forms.Button()
            Me.bt_Configure = New System.Windows.Forms.Button()
            Me.rd_Manual = New System.Windows.Forms.RadioButton()
            Me.rd_Auto = New System.Windows.Forms.RadioButton()
            Me.rd_Cascade = New System.Windows.Forms.RadioButton()
            Me.lblSP = New System.Windows.Forms.Label()
            Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
            Me.mnuPercent = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnuProcess = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnuUOM = New System.Windows.Forms.ToolStripMenuItem()
            Me.lblOP = New System.Windows.Forms.Label()
            Me.lblPV = New System.Windows.Forms.Label()
            Me.tmr1 = New System.Windows.Forms.Timer(Me.components)
            Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
            Me.Panel1 = New System.Windows.Forms.Panel()
            Me.txtOPPU = New System.Windows.Forms.TextBox()
            Me.txtSPPU = New System.Windows.Forms.TextBox()
            Me.txtSP = New System.Windows.Forms.TextBox()
            Me.txtOP = New System.Windows.Forms.TextBox()
            Me.txtPV = New System.Windows.Forms.TextBox()
            Me.tbx_SPB = New System.Windows.Forms.TextBox()
            Me.tbx_SP = New System.Windows.Forms.TextBox()
            Me.tbx_PVB = New System.Windows.Forms.TextBox()
            Me.tbx_PV = New System.Windows.Forms.TextBox()
            Me.tbx_OPB = New System.Windows.Forms.TextBox()
            Me.tbx_OP = New System.Windows.Forms.TextBox()
            Me.ContextMenuStrip1.SuspendLayout()
            Me.Panel1.SuspendLayout()
            Me.SuspendLayout()
            '
            'rd_Percent
            '
            Me.rd_Percent.Appearance = System.Windows.Forms.Appearance.Button
            Me.rd_Percent.Image = CType(resources.GetObject("rd_Percent.Image"), System.Drawing.Image)
            Me.rd_Percent.Location = New System.Drawing.Point(92, 6)
            Me.rd_Percent.Name = "rd_Percent"
            Me.rd_Percent.Size = New System.Drawing.Size(25, 23)
            Me.rd_Percent.TabIndex = 25
            Me.ToolTip1.SetToolTip(Me.rd_Percent, "Display percentage values")
            Me.rd_Percent.UseVisualStyleBackColor = True
            '
            'bt_Plot
            '
            Me.bt_Plot.Image = CType(resources.GetObject("bt_Plot.Image"), System.Drawing.Image)
            Me.bt_Plot.Location = New System.Drawing.Point(151, 6)
            Me.bt_Plot.Name = "bt_Plot"
            Me.bt_Plot.Size = New System.Drawing.Size(26, 23)
            Me.bt_Plot.TabIndex = 18
            Me.ToolTip1.SetToolTip(Me.bt_Plot, "Plot")
            Me.bt_Plot.UseVisualStyleBackColor = True
            '
            'bt_Configure
            '
            Me.bt_Configure.Image = CType(resources.GetObject("bt_Configure.Image"), System.Drawing.Image)
            Me.bt_Configure.Location = New System.Drawing.Point(121, 6)
            Me.bt_Configure.Name = "bt_Configure"
            Me.bt_Configure.Size = New System.Drawing.Size(25, 23)
            Me.bt_Configure.TabIndex = 17
            Me.ToolTip1.SetToolTip(Me.bt_Configure, "Configure")
            Me.bt_Configure.UseVisualStyleBackColor = True
            '
            'rd_Manual
            '
            Me.rd_Manual.Appearance = System.Windows.Forms.Appearance.Button
            Me.rd_Manual.AutoSize = True
            Me.rd_Manual.Image = CType(resources.GetObject("rd_Manual.Image"), System.Drawing.Image)
            Me.rd_Manual.Location = New System.Drawing.Point(30, 3)
            Me.rd_Manual.Name = "rd_Manual"
            Me.rd_Manual.Size = New System.Drawing.Size(22, 22)
            Me.rd_Manual.TabIndex = 11
            Me.rd_Manual.TabStop = True
            Me.ToolTip1.SetToolTip(Me.rd_Manual, "Manual")
            Me.rd_Manual.UseVisualStyleBackColor = True
            '
            'rd_Auto
            '
            Me.rd_Auto.Appearance = System.Windows.Forms.Appearance.Button
            Me.rd_Auto.AutoSize = True
            Me.rd_Auto.Image = CType(resources.GetObject("rd_Auto.Image"), System.Drawing.Image)
            Me.rd_Auto.Location = New System.Drawing.Point(2, 3)
            Me.rd_Auto.Name = "rd_Auto"
            Me.rd_Auto.Size = New System.Drawing.Size(22, 22)
            Me.rd_Auto.TabIndex = 10
            Me.ToolTip1.SetToolTip(Me.rd_Auto, "Auto")
            Me.rd_Auto.UseVisualStyleBackColor = True
            '
            'rd_Cascade
            '
            Me.rd_Cascade.Appearance = System.Windows.Forms.Appearance.Button
            Me.rd_Cascade.AutoSize = True
            Me.rd_Cascade.Image = CType(resources.GetObject("rd_Cascade.Image"), System.Drawing.Image)
            Me.rd_Cascade.Location = New System.Drawing.Point(58, 3)
            Me.rd_Cascade.Name = "rd_Cascade"
            Me.rd_Cascade.Size = New System.Drawing.Size(22, 22)
            Me.rd_Cascade.TabIndex = 12
            Me.rd_Cascade.TabStop = True
            Me.ToolTip1.SetToolTip(Me.rd_Cascade, "Cascade")
            Me.rd_Cascade.UseVisualStyleBackColor = True
            '
            'lblSP
            '
            Me.lblSP.BackColor = System.Drawing.Color.Transparent
            Me.lblSP.ContextMenuStrip = Me.ContextMenuStrip1
            Me.lblSP.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblSP.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblSP.Location = New System.Drawing.Point(4, 41)
            Me.lblSP.Name = "lblSP"
            Me.lblSP.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblSP.Size = New System.Drawing.Size(38, 17)
            Me.lblSP.TabIndex = 6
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
            Me.lblOP.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblOP.Location = New System.Drawing.Point(5, 90)
            Me.lblOP.Name = "lblOP"
            Me.lblOP.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblOP.Size = New System.Drawing.Size(38, 17)
            Me.lblOP.TabIndex = 5
            Me.lblOP.Text = "OP"
            Me.ToolTip1.SetToolTip(Me.lblOP, "Output")
            '
            'lblPV
            '
            Me.lblPV.BackColor = System.Drawing.Color.Transparent
            Me.lblPV.ContextMenuStrip = Me.ContextMenuStrip1
            Me.lblPV.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblPV.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblPV.Location = New System.Drawing.Point(4, 66)
            Me.lblPV.Name = "lblPV"
            Me.lblPV.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblPV.Size = New System.Drawing.Size(38, 18)
            Me.lblPV.TabIndex = 4
            Me.lblPV.Text = "PV"
            Me.ToolTip1.SetToolTip(Me.lblPV, "Process Variable")
            '
            'tmr1
            '
            Me.tmr1.Interval = 500
            '
            'MainMenu1
            '
            Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
            Me.MainMenu1.Name = "MainMenu1"
            Me.MainMenu1.Size = New System.Drawing.Size(200, 24)
            Me.MainMenu1.TabIndex = 0
            '
            'Panel1
            '
            Me.Panel1.Controls.Add(Me.rd_Manual)
            Me.Panel1.Controls.Add(Me.rd_Auto)
            Me.Panel1.Controls.Add(Me.rd_Cascade)
            Me.Panel1.Location = New System.Drawing.Point(8, 3)
            Me.Panel1.Name = "Panel1"
            Me.Panel1.Size = New System.Drawing.Size(82, 28)
            Me.Panel1.TabIndex = 16
            '
            'txtOPPU
            '
            Me.txtOPPU.AcceptsReturn = True
            Me.txtOPPU.BackColor = System.Drawing.SystemColors.Window
            Me.txtOPPU.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtOPPU.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtOPPU.Location = New System.Drawing.Point(82, 87)
            Me.txtOPPU.MaxLength = 0
            Me.txtOPPU.Name = "txtOPPU"
            Me.txtOPPU.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtOPPU.Size = New System.Drawing.Size(67, 20)
            Me.txtOPPU.TabIndex = 8
            Me.txtOPPU.Visible = False
            '
            'txtSPPU
            '
            Me.txtSPPU.AcceptsReturn = True
            Me.txtSPPU.BackColor = System.Drawing.SystemColors.Window
            Me.txtSPPU.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtSPPU.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtSPPU.Location = New System.Drawing.Point(90, 37)
            Me.txtSPPU.MaxLength = 0
            Me.txtSPPU.Name = "txtSPPU"
            Me.txtSPPU.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtSPPU.Size = New System.Drawing.Size(59, 20)
            Me.txtSPPU.TabIndex = 7
            Me.txtSPPU.Visible = False
            '
            'txtSP
            '
            Me.txtSP.AcceptsReturn = True
            Me.txtSP.BackColor = System.Drawing.SystemColors.Window
            Me.txtSP.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtSP.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtSP.Location = New System.Drawing.Point(155, 37)
            Me.txtSP.MaxLength = 0
            Me.txtSP.Name = "txtSP"
            Me.txtSP.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtSP.Size = New System.Drawing.Size(63, 20)
            Me.txtSP.TabIndex = 1
            Me.txtSP.Tag = "txtSP"
            '
            'txtOP
            '
            Me.txtOP.AcceptsReturn = True
            Me.txtOP.BackColor = System.Drawing.SystemColors.Control
            Me.txtOP.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtOP.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtOP.Location = New System.Drawing.Point(155, 86)
            Me.txtOP.MaxLength = 0
            Me.txtOP.Name = "txtOP"
            Me.txtOP.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtOP.Size = New System.Drawing.Size(63, 20)
            Me.txtOP.TabIndex = 3
            Me.txtOP.Tag = "txtOP"
            '
            'txtPV
            '
            Me.txtPV.AcceptsReturn = True
            Me.txtPV.BackColor = System.Drawing.SystemColors.Control
            Me.txtPV.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtPV.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPV.Location = New System.Drawing.Point(155, 62)
            Me.txtPV.MaxLength = 0
            Me.txtPV.Name = "txtPV"
            Me.txtPV.ReadOnly = True
            Me.txtPV.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtPV.Size = New System.Drawing.Size(63, 20)
            Me.txtPV.TabIndex = 2
            '
            'tbx_SPB
            '
            Me.tbx_SPB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.tbx_SPB.Enabled = False
            Me.tbx_SPB.Location = New System.Drawing.Point(49, 38)
            Me.tbx_SPB.Name = "tbx_SPB"
            Me.tbx_SPB.Size = New System.Drawing.Size(100, 20)
            Me.tbx_SPB.TabIndex = 27
            '
            'tbx_SP
            '
            Me.tbx_SP.BackColor = System.Drawing.Color.MidnightBlue
            Me.tbx_SP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.tbx_SP.Enabled = False
            Me.tbx_SP.Location = New System.Drawing.Point(49, 38)
            Me.tbx_SP.Name = "tbx_SP"
            Me.tbx_SP.Size = New System.Drawing.Size(100, 20)
            Me.tbx_SP.TabIndex = 28
            '
            'tbx_PVB
            '
            Me.tbx_PVB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.tbx_PVB.Enabled = False
            Me.tbx_PVB.Location = New System.Drawing.Point(49, 63)
            Me.tbx_PVB.Name = "tbx_PVB"
            Me.tbx_PVB.Size = New System.Drawing.Size(100, 20)
            Me.tbx_PVB.TabIndex = 29
            '
            'tbx_PV
            '
            Me.tbx_PV.BackColor = System.Drawing.Color.Blue
            Me.tbx_PV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.tbx_PV.Enabled = False
            Me.tbx_PV.Location = New System.Drawing.Point(49, 63)
            Me.tbx_PV.Name = "tbx_PV"
            Me.tbx_PV.Size = New System.Drawing.Size(100, 20)
            Me.tbx_PV.TabIndex = 30
            '
            'tbx_OPB
            '
            Me.tbx_OPB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.tbx_OPB.Enabled = False
            Me.tbx_OPB.Location = New System.Drawing.Point(49, 87)
            Me.tbx_OPB.Name = "tbx_OPB"
            Me.tbx_OPB.Size = New System.Drawing.Size(100, 20)
            Me.tbx_OPB.TabIndex = 31
            '
            'tbx_OP
            '
            Me.tbx_OP.BackColor = System.Drawing.Color.Green
            Me.tbx_OP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.tbx_OP.Enabled = False
            Me.tbx_OP.Location = New System.Drawing.Point(49, 88)
            Me.tbx_OP.Name = "tbx_OP"
            Me.tbx_OP.Size = New System.Drawing.Size(100, 20)
            Me.tbx_OP.TabIndex = 32
            '
            'FacePlate
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.Controls.Add(Me.tbx_OP)
            Me.Controls.Add(Me.tbx_OPB)
            Me.Controls.Add(Me.tbx_PV)
            Me.Controls.Add(Me.tbx_PVB)
            Me.Controls.Add(Me.tbx_SP)
            Me.Controls.Add(Me.tbx_SPB)
            Me.Controls.Add(Me.rd_Percent)
            Me.Controls.Add(Me.bt_Plot)
            Me.Controls.Add(Me.bt_Configure)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.txtOPPU)
            Me.Controls.Add(Me.txtSPPU)
            Me.Controls.Add(Me.txtSP)
            Me.Controls.Add(Me.txtOP)
            Me.Controls.Add(Me.txtPV)
            Me.Controls.Add(Me.lblSP)
            Me.Controls.Add(Me.lblOP)
            Me.Controls.Add(Me.lblPV)
            Me.Name = "FacePlate"
            Me.Size = New System.Drawing.Size(225, 115)
            Me.ContextMenuStrip1.ResumeLayout(False)
            Me.Panel1.ResumeLayout(False)
            Me.Panel1.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

    End Sub
    Friend WithEvents rd_Auto As System.Windows.Forms.RadioButton
    Friend WithEvents rd_Manual As System.Windows.Forms.RadioButton
    Friend WithEvents rd_Cascade As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bt_Configure As System.Windows.Forms.Button
    Friend WithEvents bt_Plot As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents rd_Percent As System.Windows.Forms.CheckBox
    Friend WithEvents tbx_SPB As System.Windows.Forms.TextBox
    Friend WithEvents tbx_SP As System.Windows.Forms.TextBox
    Friend WithEvents tbx_PVB As System.Windows.Forms.TextBox
    Friend WithEvents tbx_PV As System.Windows.Forms.TextBox
    Friend WithEvents tbx_OPB As System.Windows.Forms.TextBox
    Friend WithEvents tbx_OP As System.Windows.Forms.TextBox

End Class
