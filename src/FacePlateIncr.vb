' A faceplate control for a PID model. A timer repeatedly reads the model's setpoint, process
' variable and output through ControlContext and shows them as text boxes, horizontal bars and
' tooltips, in either engineering or percent units. UpdateForm does the reading and drawing; it
' stops the timer while it runs and restarts it at the end, and the edit handlers do the same so a
' tick cannot redraw a box in the middle of a write. Edits to SP and OP are written back on focus
' loss or Return; percent entries are converted to current units first, and the scaled percent
' values are then recomputed. Radio buttons and label context menus write mode and unit flags to
' the model, and the next update reflects them.
Imports System.Runtime.InteropServices
Imports DynamicsShared
Imports System.Math

Partial Public Class FacePlateIncr
    Inherits DynamicsShared.UserControlBase
    Private m_ControlContext As Object
    ''' <summary>
    ''' Set once RegisterVars completes, so UpdateForm calls it only until the first successful
    ''' registration.
    ''' </summary>
    Private VarsRegistered As Boolean
    ''' <summary>
    ''' Set True in UserControl_Show and not changed elsewhere here; UpdateForm combines it with
    ''' Focused to decide whether an editable box may be overwritten.
    ''' </summary>
    Dim ControlHasFocus As Boolean
    ''' <summary>
    ''' Latch flags so each range warning box appears at most once per control instance instead of
    ''' on every tick.
    ''' </summary>
    Dim PVRangeMsg As Boolean
    Dim OPRangeMsg As Boolean

    ''' <summary>
    ''' Created in UserControl_Show; every handler that calls Utils depends on Show having run
    ''' first.
    ''' </summary>
    Dim Utils As VBUtils_class
    ''' <summary>
    ''' Each tick runs one UpdateForm. An error left in Err is reported in a message box, followed
    ''' by Utils.Wait(2) before the handler returns.
    ''' </summary>
    Private Sub tmr1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmr1.Tick
        On Error Resume Next
        Err.Clear()
        Call UpdateForm()
        If Err.Number Then
            Call DynamicsShared.VBUtils_class.ADMsgBox("Form update failed in: " & Err.Source & vbNewLine & Err.Description, , "FacePlateIncr Error")
            Call Utils.Wait(2)
            GoTo CleanUp
        End If

CleanUp:
    End Sub
    ''' <summary>
    ''' Reads the model's mode, ranges and values and refreshes all three rows. Bars are scaled as
    ''' (value - min)/(max - min), clipped to 0..1 and multiplied by the background bar width; for
    ''' example, PV 75 in a 50..150 range on a 200-pixel bar gives 0.25 * 200 = 50 pixels.
    ''' </summary>
    Private Sub UpdateForm()
        Dim enumAuto As Short
        Dim enumMan As Short
        Dim enumCascade As Short
        Dim PvPercent As Double
        Dim OpPercent As Double
        Dim SpPercent As Double
        Dim SpLocal As Double
        Dim PVmin As Double
        Dim PVmax As Double
        Dim PV As Double
        Dim OPmin As Double
        Dim OPmax As Double
        Dim OP As Double
        Dim AutoMan As Short
        ' A Short, so assigning the Double bar product rounds it to a whole pixel count.
        Dim Width As Short
        Dim TCurr As Double
        Dim TIntv As Double

        ' Stopped for the whole update so ticks cannot overlap a slow one; it is re-enabled after
        ' the Try block even when an exception is dropped.
        tmr1.Enabled = False

        ' display bars background color
        tbx_OPB.BackColor = System.Drawing.Color.White
        tbx_PVB.BackColor = System.Drawing.Color.White
        tbx_SPB.BackColor = System.Drawing.Color.White

        enumAuto = 1
        enumMan = 2
        enumCascade = 3

        Try
            If Not VarsRegistered Then
                Call RegisterVars()
            End If

            ControlContext.Updatevariables("AutoMan", "Cascade", "SP", "SPs", "SPo", "PV", "PVs", "PVMin", "PVMax", "OPmin", "OPmax", "OP", "OPs", "OPMan", "SPTrack", "PercentSP", "PercentPV", "PercentOP")

            ' AutoMan = 1 means manual whatever Cascade holds; otherwise Cascade = 0 means auto
            ' and any other value means cascade.
            If ControlContext.AutoMan.value = 1 Then
                AutoMan = enumMan
            ElseIf ControlContext.Cascade.value = 0 Then
                AutoMan = enumAuto
            Else
                AutoMan = enumCascade
            End If
            TCurr = ControlContext.ActiveDocument.Time
            TIntv = ControlContext.ActiveDocument.CommunicationInterval

            ' Checked raises CheckedChanged only when it changes. When the model's mode differs
            ' from the buttons, the matching handler runs, writes that same mode back and calls
            ' UpdateForm once more.
            If AutoMan = enumAuto Then
                rd_Auto.Checked = True
            End If
            If AutoMan = enumMan Then
                rd_Manual.Checked = True
            End If
            If AutoMan = enumCascade Then
                rd_Cascade.Checked = True
            End If

            ' Changing rd_Percent here raises its CheckedChanged handler, which copies the flag
            ' into all three per-row percent flags.
            If ControlContext.Percent.value Then
                rd_Percent.Checked = True
            Else
                rd_Percent.Checked = False
            End If

            ' Update SP:
            PVmin = ControlContext.PVmin.value("CurrentUnits")
            PVmax = ControlContext.PVmax.value("CurrentUnits")
            OPmin = ControlContext.OPmin.value("CurrentUnits")
            OPmax = ControlContext.OPmax.value("CurrentUnits")
            SpLocal = ControlContext.SP.value("CurrentUnits")
            SpPercent = ControlContext.SPs.value

            ' Percent text shows at most two decimals, engineering text at most four.
            Dim SpText As String
            If ControlContext.PercentSP.value Then
                SpText = VBUtils_class.FormatAsString(SpPercent, "###0.##")
            Else
                SpText = VBUtils_class.FormatAsString(SpLocal, "#########0.####")
            End If
            ' SP is read-only in cascade mode, and in manual mode when PVTrack is "Yes"; the box
            ' is then always overwritten. Otherwise it is editable and keeps the user's typing,
            ' because the write is skipped only when both Focused and ControlHasFocus are True.
            If (AutoMan = enumCascade) Then
                txtSP.ReadOnly = True
                ' The system colours mark the box: the control face for read-only boxes and the
                ' window background for editable ones.
                txtSP.BackColor = System.Drawing.SystemColors.Control
                txtSP.Text = SpText
            ElseIf ((AutoMan = enumMan) And (ControlContext.PVTrack.value = "Yes")) Then
                txtSP.ReadOnly = True
                txtSP.BackColor = System.Drawing.SystemColors.Control
                txtSP.Text = SpText
            Else
                txtSP.ReadOnly = False
                txtSP.BackColor = System.Drawing.SystemColors.Window
                If Not txtSP.Focused Or Not ControlHasFocus Then
                    txtSP.Text = SpText
                End If
            End If

            Dim SpUnits As String
            ' Display SP in engineering or % units and set SP bar
            If (Abs(PVmax - PVmin) > 0.000001) Then
                ' The setpoint bar is scaled on the PV range, so the SP and PV bars share one
                ' scale; for example, SP 100 with a PV range of 50..150 fills half the SP
                ' background.
                Width = Utils.Clip(((SpLocal - PVmin) / (PVmax - PVmin)), 0.0, 1.0) * tbx_SPB.Width
            Else
                If PVRangeMsg = False Then
                    VBUtils_class.ADMsgBox("The range for PV is unusually small.  Please check the values on the Ranges tab of the PID Configure form", , "PV Range Warning")
                    PVRangeMsg = True
                End If
            End If
            If tbx_SP.Width <> Width Then
                tbx_SP.Width = Width
            End If
            If ControlContext.PercentSP.value Then
                SpUnits = "%"
            Else
                SpUnits = ControlContext.SP.Units
            End If
            If SpUnits <> "" Then
                Me.ToolTip1.SetToolTip(lblSP, "Set Point (" & SpUnits & ")")
            Else
                Me.ToolTip1.SetToolTip(lblSP, "Set Point")
            End If

            PV = ControlContext.PV.value("CurrentUnits")
            PvPercent = ControlContext.PVs.value("CurrentUnits")

            If ControlContext.PercentPV.value Then
                txtPV.Text = VBUtils_class.FormatAsString(PvPercent, "###0.##")
            Else
                txtPV.Text = VBUtils_class.FormatAsString(PV, "#########0.0###")
            End If

            ' Move PV bar and set limits for PV bar
            If (Abs(PVmax - PVmin) > 0.000001) Then
                Width = Utils.Clip((PV - PVmin) / (PVmax - PVmin), 0.0, 1.0) * tbx_PVB.Width
            Else
                If PVRangeMsg = False Then
                    VBUtils_class.ADMsgBox("The range for PV is unusually small.  Please check the values on the Ranges tab of the PID Configure form", , "PV Range Warning")
                    PVRangeMsg = True
                End If
            End If
            If tbx_PV.Width <> Width Then
                tbx_PV.Width = Width
            End If
            Dim PvUnits As String
            If ControlContext.PercentPV.value Then
                PvUnits = "%"
            Else
                PvUnits = ControlContext.PV.Units
            End If
            If PvUnits <> "" Then
                Me.ToolTip1.SetToolTip(lblPV, "Process Variable (" & PvUnits & ")")
            Else
                Me.ToolTip1.SetToolTip(lblPV, "Process Variable")
            End If

            ' Update output:
            OP = ControlContext.OP.value("CurrentUnits")
            OpPercent = ControlContext.OPs.value
            ' Move OP bar and set limits for OP bar
            If (Abs(OPmax - OPmin) > 0.000001) Then
                Width = Utils.Clip((OP - OPmin) / (OPmax - OPmin), 0.0, 1.0) * tbx_OPB.Width
            Else
                If OPRangeMsg = False Then
                    VBUtils_class.ADMsgBox("The range for OP is unusually small.  Please check the values on the Ranges tab of the PID Configure form", , "OP Range Warning")
                    OPRangeMsg = True
                End If
            End If
            If tbx_OP.Width <> Width Then
                tbx_OP.Width = Width
            End If
            Dim OpStr As String
            If ControlContext.PercentOP.value Then
                OpStr = VBUtils_class.FormatAsString(OpPercent, "###0.##")
            Else
                OpStr = VBUtils_class.FormatAsString(OP, "#########0.0###")
            End If
            ' OP is editable only in manual mode and follows the same focus rule as SP; in auto
            ' and cascade it is read-only and always overwritten.
            If AutoMan = enumMan Then
                txtOP.ReadOnly = False
                txtOP.BackColor = System.Drawing.SystemColors.Window
                If (Not txtOP.Focused Or Not ControlHasFocus) Then
                    txtOP.Text = OpStr
                End If
            Else
                txtOP.ReadOnly = True
                txtOP.BackColor = System.Drawing.SystemColors.Control
                txtOP.Text = OpStr
            End If

            Dim OpUnits As String
            If ControlContext.PercentOP.value Then
                OpUnits = "%"
            Else
                OpUnits = ControlContext.OP.Units
            End If
            If OpUnits <> "" Then
                Me.ToolTip1.SetToolTip(lblOP, "Output (" & OpUnits & ")")
            Else
                Me.ToolTip1.SetToolTip(lblOP, "Output")
            End If
        Catch ex As Exception
        End Try

        tmr1.Enabled = True
    End Sub
    ''' <summary>
    ''' Stops the timer after the base cleanup so no further tick calls UpdateForm on the terminated
    ''' control.
    ''' </summary>
    Protected Overrides Sub UserControl_Terminate()
        MyBase.UserControl_Terminate()
        If tmr1 IsNot Nothing AndAlso tmr1.Enabled Then
            tmr1.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Writes an edited setpoint to SP and SPo, then recomputes SPs. In percent mode the entry is
    ''' mapped onto the current-unit PV range through txtSPPU: 25 with a range of 50..150 gives 50 +
    ''' 25 * 100 / 100 = 75. Non-numeric percent text writes nothing. The text is saved and restored
    ''' around the first UpdateValue so the SPo write receives the same entry even if that call
    ''' rewrites the box.
    ''' </summary>
    Private Sub txtSP_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSP.LostFocus
        Dim PVmin As Double
        Dim PVmax As Double
        Dim PVminPU As Double
        Dim PVmaxPU As Double
        Dim SpLocal As Double
        Dim SpPercentLoc As Double
        Dim SaveLocal As String
        ' These plain .value reads, without "CurrentUnits", supply the range for the SPs percent
        ' below and pair with the plain SPo.value read.
        PVminPU = ControlContext.PVmin.value
        PVmaxPU = ControlContext.PVmax.value

        tmr1.Enabled = False

        If ControlContext.PercentSP.value Then
            PVmin = ControlContext.PVmin.value("CurrentUnits")
            PVmax = ControlContext.PVmax.value("CurrentUnits")
            If (IsNumeric(txtSP.Text)) Then
                txtSPPU.Text = CStr(PVmin + CDbl(txtSP.Text) * (PVmax - PVmin) / 100)
                SaveLocal = txtSPPU.Text
                Utils.UpdateValue(ControlContext.Resolve("SP"), txtSPPU)
                txtSPPU.Text = SaveLocal

                ' Also update remote SP:
                Utils.UpdateValue(ControlContext.Resolve("SPo"), txtSPPU)
            End If
        Else
            SaveLocal = txtSP.Text
            Utils.UpdateValue(ControlContext.Resolve("SP"), txtSP)
            txtSP.Text = SaveLocal

            Utils.UpdateValue(ControlContext.Resolve("SPo"), txtSP)
        End If

        ' SPs is the setpoint as a percent of that range, clamped to SPs's own Lower and Upper;
        ' for example, SPo 75 in 50..150 gives 25. A range of 1e-6 or less leaves SPs unchanged.
        SpLocal = ControlContext.SPo.value
        If (PVmaxPU - PVminPU) > 0.000001 Then
            SpPercentLoc = (100 * (SpLocal - PVminPU) / (PVmaxPU - PVminPU))
            If SpPercentLoc > ControlContext.SPs.Upper Then
                ControlContext.SPs.value = ControlContext.SPs.Upper
            ElseIf SpPercentLoc < ControlContext.SPs.Lower Then
                ControlContext.SPs.value = ControlContext.SPs.Lower
            Else
                ControlContext.SPs.value = SpPercentLoc
            End If
        End If

        tmr1.Enabled = True
    End Sub

    ''' <summary>
    ''' Follows the setpoint handler's pattern: the entry is written to OPman and OPss, then to OP
    ''' itself, and OPs is recomputed as a percent of the OP range from OPman. In percent mode, 40
    ''' with a range of 0..200 writes 0 + 40 * 200 / 100 = 80 in current units.
    ''' </summary>
    Private Sub txtOP_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOP.LostFocus
        Dim OPminPU As Double
        Dim OPmin As Double
        Dim OPmax As Double
        Dim OPval As Double
        Dim SaveLocal As String

        tmr1.Enabled = False

        If ControlContext.PercentOP.value Then
            OPmin = ControlContext.OPmin.value("CurrentUnits")
            OPmax = ControlContext.OPmax.value("CurrentUnits")
            If (IsNumeric(txtOP.Text)) Then
                txtOPPU.Text = CStr(OPmin + CDbl(txtOP.Text) * (OPmax - OPmin) / 100)
                SaveLocal = txtOPPU.Text
                Utils.UpdateValue(ControlContext.Resolve("OPman"), txtOPPU)
                txtOPPU.Text = SaveLocal

                ' Also, update remote OP value:
                Utils.UpdateValue(ControlContext.Resolve("OPss"), txtOPPU)
            End If
        Else
            SaveLocal = txtOP.Text
            Utils.UpdateValue(ControlContext.Resolve("OPman"), txtOP)
            txtOP.Text = SaveLocal

            Utils.UpdateValue(ControlContext.Resolve("OPss"), txtOP)
        End If
        ' The edited value is also written straight to OP, using whichever box holds the
        ' current-unit text; percent text that is no number writes nothing.
        If ControlContext.PercentOP.value Then
            If IsNumeric(txtOP.Text) Then Utils.UpdateValue(ControlContext.Resolve("OP"), txtOPPU)
        Else
            Utils.UpdateValue(ControlContext.Resolve("OP"), txtOP)
        End If

        ' Unlike SPs, OPs is not clamped to its Lower and Upper here; a range of 1e-6 or less
        ' leaves OPs unchanged.
        OPval = ControlContext.OPman.value
        OPminPU = ControlContext.OPmin.value
        OPmax = ControlContext.OPmax.value
        If (1.0E-06 < (OPmax - OPminPU)) Then
            ControlContext.OPs.value = (100 * (OPval - OPminPU) / (OPmax - OPminPU))
        End If
        tmr1.Enabled = True

    End Sub

    ''' <summary>
    ''' Return commits the entry at once by running the focus-loss handler. The box keeps focus, so
    ''' the same write runs again when it does lose focus.
    ''' </summary>
    Private Sub txtSP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSP.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            Call txtSP_LostFocus(sender, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The same Return shortcut for the output box.
    ''' </summary>
    Private Sub txtOP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOP.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            Call txtOP_LostFocus(sender, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing until ControlContext exists and has a non-empty path. It then builds Utils,
    ''' sets the text of the window returned by GetOCXWhWnd to the context name and starts the
    ''' timer, which drives every later update.
    ''' </summary>
    Protected Overrides Sub UserControl_Show()
        Dim ctlName As String
        If ControlContext Is Nothing Then Exit Sub
        If ControlContext.GetPath = "" Then Exit Sub
        Utils = New VBUtils_class
        Utils.ControlContext = ControlContext

        ctlName = ControlContext.Name
        VBConstants.SetWindowText(Utils.GetOCXWhWnd(Me.Handle.ToInt32), ctlName)

        ControlHasFocus = True

        tmr1.Enabled = True
    End Sub

    ''' <summary>
    ''' Polls up to 10 times at 0.5 s intervals, about 5 s in all, while ControlContext is Nothing,
    ''' then marks registration done whether or not it appeared. An error raised in the loop goes to
    ''' the handler, which shows the model-mismatch message and leaves VarsRegistered False, so the
    ''' next update tries again.
    ''' </summary>
    Private Sub RegisterVars()
        Dim i As System.Int16
        On Error GoTo ErrHandler0
        i = 0
        Do While IsNothing(ControlContext) AndAlso i < 10
            Call Utils.Wait(0.5)
            i = i + 1
        Loop

        VarsRegistered = True
        Exit Sub

ErrHandler0:
        Call DynamicsShared.VBUtils_class.ADMsgBox("Error initializing FacePlateIncr. FacePlateIncr may only be used with model PID." & vbNewLine & "Check that you are not using FacePlateIncr with another model.", MsgBoxStyle.Exclamation, "FacePlateIncr Initialization Error")
    End Sub

    ''' <summary>
    ''' Each of the three label handlers records which row's menu was opened in mnuUOM.Tag (1 for
    ''' SP, 2 for PV, 3 for OP) and ticks the menu item that matches that row's current unit flag.
    ''' </summary>
    Private Sub lblOP_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblOP.MouseDown
        mnuUOM.Tag = "3"
        If ControlContext.PercentOP.value Then
            mnuPercent.Checked = True
            mnuProcess.Checked = False
        Else
            mnuPercent.Checked = False
            mnuProcess.Checked = True
        End If
    End Sub

    Private Sub lblPV_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblPV.MouseDown
        mnuUOM.Tag = "2"
        If ControlContext.PercentPV.value Then
            mnuPercent.Checked = True
            mnuProcess.Checked = False
        Else
            mnuPercent.Checked = False
            mnuProcess.Checked = True
        End If
    End Sub

    Private Sub lblSP_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblSP.MouseDown
        mnuUOM.Tag = "1"
        If ControlContext.PercentSP.value Then
            mnuPercent.Checked = True
            mnuProcess.Checked = False
        Else
            mnuPercent.Checked = False
            mnuProcess.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the row remembered in mnuUOM.Tag to switch only that row to percent, and the next
    ''' UpdateForm redraws it. A Tag other than "1" to "3" changes nothing.
    ''' </summary>
    Public Sub mnuPercent_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPercent.Click
        Select Case mnuUOM.Tag
            Case "1"
                ControlContext.PercentSP.value = True
            Case "2"
                ControlContext.PercentPV.value = True
            Case "3"
                ControlContext.PercentOP.value = True
        End Select
    End Sub
    ''' <summary>
    ''' The counterpart that returns the remembered row to engineering units.
    ''' </summary>
    Public Sub mnuProcess_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuProcess.Click
        Select Case mnuUOM.Tag
            Case "1"
                ControlContext.PercentSP.value = False
            Case "2"
                ControlContext.PercentPV.value = False
            Case "3"
                ControlContext.PercentOP.value = False
        End Select
    End Sub
    Private Sub btTune_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTune.Click
        ControlContext.LaunchFormView("Tune")
    End Sub
    ''' <summary>
    ''' Auto clears both AutoMan and Cascade, the combination UpdateForm reads as auto, then redraws
    ''' at once.
    ''' </summary>
    Private Sub rd_Auto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Auto.CheckedChanged
        If rd_Auto.Checked Then
            ControlContext.AutoMan.value = 0
            ControlContext.Cascade.value = 0
            UpdateForm()
        End If
    End Sub
    ''' <summary>
    ''' Manual sets AutoMan = 1, which UpdateForm treats as manual whatever Cascade holds.
    ''' </summary>
    Private Sub rd_Manual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Manual.CheckedChanged
        If rd_Manual.Checked Then
            ControlContext.AutoMan.value = 1
            ControlContext.Cascade.value = 0
            UpdateForm()
        End If
    End Sub

    ''' <summary>
    ''' Cascade needs AutoMan = 0 and Cascade = 1. When InitMaster is "Yes", the model's
    ''' InitializeMaster runs before the redraw.
    ''' </summary>
    Private Sub rd_Cascade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Cascade.CheckedChanged
        If rd_Cascade.Checked Then
            ControlContext.AutoMan.value = 0
            ControlContext.Cascade.value = 1

            If ControlContext.InitMaster.value = "Yes" Then
                Call ControlContext.InitializeMaster
            End If

            UpdateForm()
        End If
    End Sub

    Private Sub bt_Configure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Configure.Click
        ControlContext.LaunchFormView("Configure")
    End Sub

    ''' <summary>
    ''' The plot view follows the global percent toggle, not the per-row flags.
    ''' </summary>
    Private Sub bt_Plot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Plot.Click
        If rd_Percent.Checked Then
            ControlContext.LaunchFormView("ResultsPlotPercent")
        Else
            ControlContext.LaunchFormView("ResultsPlot")
        End If
    End Sub

    ''' <summary>
    ''' Sets the global Percent flag and forces all three row flags to match, overriding any per-row
    ''' choice made through the label menus. UpdateForm also triggers this handler when it syncs
    ''' rd_Percent from the model.
    ''' </summary>
    Private Sub rd_Percent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd_Percent.CheckedChanged
        Dim Percent As Boolean
        Percent = rd_Percent.Checked
        ControlContext.Percent.value = Percent
        ControlContext.PercentSP.value = Percent
        ControlContext.PercentPV.value = Percent
        ControlContext.PercentOP.value = Percent
    End Sub

End Class
