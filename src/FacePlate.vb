
''' <summary>
''' Shows a live faceplate for a controller's setpoint, process variable and output, and writes the
''' operator's edits back to the model through ControlContext. UserControl_Show must run first: it
''' creates Utils, titles the host window and starts tmr1. Each tick runs UpdateForm, which
''' registers once, refreshes the model variables, decodes the mode and redraws boxes, bars, radio
''' buttons and unit tooltips. Pressing Enter in the SP or OP box, or leaving it, commits the entry;
''' a percent entry is first converted to process units, then the scaled percentage is recomputed. A
''' label's mouse-down stores a tag in mnuUOM so the shared units menu knows whether SP, PV or OP to
''' switch.
''' </summary>
<System.Runtime.InteropServices.ProgId("AMPID38_0.FacePlate")> _
Public Class FacePlate
    Inherits DynamicsShared.UserControlBase

#Region "Local Variables"
    Dim m_ControlContext As Object
    ''' <summary>
    ''' Set by RegisterVars, so UpdateForm calls it only until a pass succeeds.
    ''' </summary>
    Dim VarsRegistered As Boolean
    ''' <summary>
    ''' Set in UserControl_Show; together with the box's own focus, it decides whether UpdateForm
    ''' may overwrite an editable box.
    ''' </summary>
    Dim ControlHasFocus As Boolean
    ''' <summary>
    ''' Created in UserControl_Show, which must run before the timer or any handler calls through
    ''' it.
    ''' </summary>
    Dim Utils As DynamicsShared.VBUtils_class
#End Region

#Region "Timer Procedures"
    Private Sub tmr1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmr1.Tick

        ' Any error in UpdateForm is reported by a message box and followed by a 2 s wait. The
        ' timer stops through both, so no other tick reports again meanwhile.
        On Error Resume Next
        ' The Err object keeps its last error under Resume Next, so it is cleared first; only a
        ' failure in this UpdateForm call is then reported.
        Err.Clear()
        UpdateForm()

        If Err.Number Then
            tmr1.Enabled = False
            DynamicsShared.VBUtils_class.ADMsgBox("Form update failed in: " & Err.Source & _
                vbCrLf & Err.Description, _
                MsgBoxStyle.OkOnly, "FacePlate Error")
            Utils.Wait(2)
            ' If the control was disposed while the message box or wait was open, polling stays
            ' off.
            tmr1.Enabled = Not IsDisposed
        End If

    End Sub

    ''' <summary>
    ''' Every value shown is read only after Updatevariables has refreshed the listed variables; the
    ''' Percent flags are not in that list and are read as they stand.
    ''' </summary>
    Private Sub UpdateForm()

        Dim OPInd As Double

        Dim SPPU As Double
        Dim PVPU As Double
        Dim OPPU As Double

        Dim SP As Double

        Dim PV As Double

        Dim OPStr As String

        Dim Width As Short

        Dim Lab As String
        Dim Unit As String

        Dim UnitWidth As Single = 1

        Dim AutoMan As Short
        Dim AUTO As Short
        Dim MAN As Short
        Dim Cascade As Short

        Dim CurrentTime As Double
        Dim CommInterval As Double

        ' The bar backgrounds are reset to white on every pass.
        tbx_OPB.BackColor = Color.White
        tbx_PVB.BackColor = Color.White
        tbx_SPB.BackColor = Color.White

        ' Local mode codes. AutoMan = 1 means manual whatever Cascade holds; otherwise Cascade 0
        ' means auto and any other value cascade. E.g. AutoMan 0 and Cascade 1 give Cascade (3).
        AUTO = 1
        MAN = 2
        Cascade = 3

        If Not VarsRegistered Then
            RegisterVars()
        End If

        ControlContext.Updatevariables("AutoMan", "Cascade", "SPRemotes", "SP", "SPs", "SPo", "PV", "PVs", "OPs", "OP", "OPMan")

        If ControlContext.AutoMan.value = 1 Then
            AutoMan = MAN
        ElseIf ControlContext.Cascade.value = 0 Then
            AutoMan = AUTO
        Else : AutoMan = Cascade
        End If

        CurrentTime = ControlContext.ActiveDocument.Time
        CommInterval = ControlContext.ActiveDocument.CommunicationInterval

        ' Checking a radio button raises its CheckedChanged handler, which writes the same mode
        ' back and calls UpdateForm again. That nested pass sets Checked to the value it already
        ' has, which raises no event, so the nesting stops after one level.
        If AutoMan = AUTO Then
            rd_Auto.Checked = True
        End If
        If AutoMan = MAN Then
            rd_Manual.Checked = True
        End If
        If AutoMan = Cascade Then
            rd_Cascade.Checked = True
        End If


        ' A change here fires rd_Percent_CheckedChanged, which copies the flag to PercentSP,
        ' PercentPV and PercentOP.
        If ControlContext.Percent.value Then
            rd_Percent.Checked = True
        Else
            rd_Percent.Checked = False
        End If


        ' SP is in the current display units and SPs is a percentage; PercentSP picks which one is
        ' shown, with a percentage given at most two decimals.
        SP = ControlContext.SP.value("CurrentUnits")
        SPPU = ControlContext.SPs.value

        If ControlContext.PercentSP.value Then
            Lab = DynamicsShared.VBUtils_class.FormatAsString((SPPU), "###0.##")
        Else
            Lab = DynamicsShared.VBUtils_class.FormatAsString((SP), "#########0.####")
        End If


        ' The setpoint is read-only in cascade, and in manual when Bumpless is "Yes"; otherwise
        ' the operator may type it.
        If AutoMan = Cascade Then
            txtSP.ReadOnly = True
            ' System colours: the button face (Control) is the read-only look and the window
            ' background (Window) the editable look.
            txtSP.BackColor = System.Drawing.SystemColors.Control
            txtSP.Text = Lab
        ElseIf AutoMan = MAN And ControlContext.Bumpless.value = "Yes" Then
            txtSP.ReadOnly = True
            txtSP.BackColor = System.Drawing.SystemColors.Control
            txtSP.Text = Lab
        Else
            txtSP.ReadOnly = False
            txtSP.BackColor = System.Drawing.SystemColors.Window
            ' While the operator is typing in the focused box, the refresh leaves the text alone
            ' so the entry is not overwritten.
            If Not IsActive(txtSP) Or Not ControlHasFocus Then
                txtSP.Text = Lab
            End If
        End If

        ' With UnitWidth 1, the bar's pixel width is the clipped percentage, e.g. SPs 130 gives
        ' 100 and −5 gives 0.
        Width = Utils.Clip(SPPU, 0.0, 100.0) * UnitWidth
        tbx_SP.Width = Width

        If ControlContext.PercentSP.value Then
            Unit = "%"
        Else
            Unit = ControlContext.SP.Units
        End If

        ' With no units, the tooltip drops the parentheses.
        If Unit <> "" Then
            ToolTip1.SetToolTip(lblSP, "Set Point (" & Unit & ")")
        Else
            ToolTip1.SetToolTip(lblSP, "Set Point")
        End If

        PV = ControlContext.PV.value("CurrentUnits")
        PVPU = ControlContext.PVs.value("CurrentUnits")

        If ControlContext.PercentPV.value Then
            txtPV.Text = DynamicsShared.VBUtils_class.FormatAsString((PVPU), "###0.##")
        Else
            ' PV keeps at least one decimal, whereas SP may show none.
            txtPV.Text = DynamicsShared.VBUtils_class.FormatAsString((PV), "#########0.0###")
        End If

        Width = Utils.Clip(PVPU, 0.0, 100.0) * UnitWidth
        tbx_PV.Width = Width

        If ControlContext.PercentPV.value Then
            Unit = "%"
        Else
            Unit = ControlContext.PV.Units
        End If

        If Unit <> "" Then
            ToolTip1.SetToolTip(lblPV, "Process Variable (" & Unit & ")")
        Else
            ToolTip1.SetToolTip(lblPV, "Process Variable")
        End If

        OPInd = ControlContext.OP.value("CurrentUnits")
        OPPU = ControlContext.OPs.value
        Width = Utils.Clip(OPPU, 0.0, 100.0) * UnitWidth
        tbx_OP.Width = Width

        If ControlContext.PercentOP.value Then
            OPStr = DynamicsShared.VBUtils_class.FormatAsString((OPPU), "###0.##")
        Else
            OPStr = DynamicsShared.VBUtils_class.FormatAsString((OPInd), "#########0.0###")
        End If

        ' The output is editable only in manual, which is the reverse of the setpoint rule.
        If AutoMan = MAN Then
            txtOP.ReadOnly = False
            txtOP.BackColor = System.Drawing.SystemColors.Window
            If Not IsActive(txtOP) Or Not ControlHasFocus Then
                txtOP.Text = OPStr
            End If
        Else
            txtOP.ReadOnly = True
            txtOP.BackColor = System.Drawing.SystemColors.Control
            txtOP.Text = OPStr
        End If

        If ControlContext.PercentOP.value Then
            Unit = "%"
        Else
            Unit = ControlContext.OP.Units
        End If

        If Unit <> "" Then
            ToolTip1.SetToolTip(lblOP, "Output (" & Unit & ")")
        Else
            ToolTip1.SetToolTip(lblOP, "Output")
        End If

    End Sub

    ''' <summary>
    ''' Writes the entry to SPo through UpdateValueDiff and to SP through Utils.UpdateValue. A
    ''' percent entry goes through txtSPPU first, e.g. PVmin 0, PVmax 200 and 25 % give 50. A
    ''' non-numeric percent entry writes nothing.
    ''' </summary>
    Private Sub txtSP_LostFocus(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtSP.LostFocus

        Dim PVmin As Double
        Dim PVmax As Double

        Dim PVminInd As Double
        Dim PVmaxInd As Double
        Dim SPsValue As Double
        Dim SPoValue As Double


        ' These bounds are read without a units argument, matching SPo below for the SPs
        ' calculation; the percent conversion uses the CurrentUnits bounds instead.
        PVmin = ControlContext.PVmin.value
        PVmax = ControlContext.PVmax.value

        If ControlContext.PercentSP.value Then
            PVminInd = ControlContext.PVmin.value("CurrentUnits")
            PVmaxInd = ControlContext.PVmax.value("CurrentUnits")
            If IsNumeric(txtSP.Text) Then
                txtSPPU.Text = CStr(PVminInd + CDbl(txtSP.Text) * (PVmaxInd - PVminInd) / 100)
                UpdateValueDiff(ControlContext.Resolve("SPo"), txtSPPU)
                Utils.UpdateValue(ControlContext.Resolve("SP"), txtSPPU)
            End If
        Else
            UpdateValueDiff(ControlContext.Resolve("SPo"), txtSP)
            Utils.UpdateValue(ControlContext.Resolve("SP"), txtSP)
        End If

        SPoValue = ControlContext.SPo.value

        ' SPs is only recomputed when PVmax exceeds PVmin by
        ' more than 1e-6, which avoids dividing by a zero or inverted range. E.g. PVmin 0, PVmax
        ' 200, SPo 50 gives 25, clamped to the SPs bounds.
        If PVmax - PVmin > 0.000001 Then
            SPsValue = 100 * (SPoValue - PVmin) / (PVmax - PVmin)
            If SPsValue > ControlContext.SPs.Upper Then
                ControlContext.SPs.value = ControlContext.SPs.Upper
            ElseIf SPsValue < ControlContext.SPs.Lower Then
                ControlContext.SPs.value = ControlContext.SPs.Lower
            Else
                ControlContext.SPs.value = SPsValue
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same order as the setpoint: OPman is updated through UpdateValueDiff, then OP. A percent
    ''' entry is scaled to process units in txtOPPU, and a non-numeric percent entry writes neither.
    ''' </summary>
    Private Sub txtOP_LostFocus(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtOP.LostFocus

        Dim OP As Double
        Dim OPmin As Double
        Dim OPmax As Double

        If ControlContext.PercentOP.value Then
            OPmin = ControlContext.OPmin.value("CurrentUnits")
            OPmax = ControlContext.OPmax.value("CurrentUnits")
            If IsNumeric(txtOP.Text) Then
                txtOPPU.Text = CStr(OPmin + CDbl(txtOP.Text) * (OPmax - OPmin) / 100)
                UpdateValueDiff(ControlContext.Resolve("OPman"), txtOPPU)
            End If
        Else
            UpdateValueDiff(ControlContext.Resolve("OPman"), txtOP)
        End If

        If ControlContext.PercentOP.value Then
            If IsNumeric(txtOP.Text) Then Utils.UpdateValue(ControlContext.Resolve("OP"), txtOPPU)
        Else
            Utils.UpdateValue(ControlContext.Resolve("OP"), txtOP)
        End If

        OP = ControlContext.OPman.value
        OPmin = ControlContext.OPmin.value
        OPmax = ControlContext.OPmax.value

        ' Unlike SPs, OPs is not clamped to its bounds, e.g. OPmin 0, OPmax 50 and OPman 10 give
        ' 20. A zero or inverted range leaves it unchanged.
        If OPmax - OPmin > 0.000001 Then
            ControlContext.OPs.value = 100 * (OP - OPmin) / (OPmax - OPmin)
        End If

    End Sub

    Private Sub txtSP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSP.KeyPress

        ' Enter commits at once; the box keeps focus, so leaving it later commits the same text a
        ' second time.
        If e.KeyChar = Chr(Keys.Return) Then
            txtSP_LostFocus(sender, New System.EventArgs())
        End If

    End Sub

    Private Sub txtOP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOP.KeyPress

        If e.KeyChar = Chr(Keys.Return) Then
            txtOP_LostFocus(sender, New System.EventArgs())
        End If

    End Sub

    ''' <summary>
    ''' Without a context or a path, the method returns before starting tmr1, so nothing polls.
    ''' </summary>
    Protected Overloads Overrides Sub UserControl_Show()

        Dim ControlWindowText As String
        Dim ParentWhWnd As Integer

        If ControlContext Is Nothing Then
            Exit Sub
        ElseIf ControlContext.GetPath = "" Then
            Exit Sub
        End If

        Utils = New DynamicsShared.VBUtils_class
        Utils.ControlContext = ControlContext

        ControlWindowText = ControlContext.Name
        ' The host window found from this control's handle gets the context's name as its caption.
        ParentWhWnd = Utils.GetOCXWhWnd(Me.Handle.ToInt32)
        DynamicsShared.VBConstants.SetWindowText(ParentWhWnd, ControlWindowText)
        ControlHasFocus = True
        tmr1.Enabled = True

    End Sub

    ''' <summary>
    ''' Waits up to ten times 0.5 s for ControlContext to become non-Nothing, then marks
    ''' registration done even if it is still Nothing. If an error is raised, the message appears
    ''' and VarsRegistered stays False, so the next UpdateForm tries again.
    ''' </summary>
    Private Sub RegisterVars()

        Dim i As Short

        On Error GoTo Err_

        For i = 0 To 9
            If Not IsNothing(ControlContext) Then
                Exit For
            End If
            Utils.Wait(0.5)
        Next i

        VarsRegistered = True

        Exit Sub

Err_:

        DynamicsShared.VBUtils_class.ADMsgBox("Error initializing FacePlate. " & _
                "FacePlate may only be used with model PID." & vbCrLf & _
                "Check that you are not using FacePlate with another model.", _
                 MsgBoxStyle.Exclamation, "FacePlate Initialization Error")

    End Sub

#End Region

#Region "Utility Procedures"
    Private Function IsActive(ByRef Con As System.Windows.Forms.Control) As Boolean

        ' True only when this control itself holds keyboard focus.
        IsActive = Con.Focused

    End Function

    ''' <summary>
    ''' Compares the typed value with the variable's current value. The difference is relative when
    ''' the value is above 1 and absolute otherwise, and a match within 5e-7 gets the value nudged.
    ''' E.g. variable 100 and entry 100 make the text 100.0001; an entry of 0 stays 0. Non-numeric
    ''' text returns without writing.
    ''' </summary>
    Private Sub UpdateValueDiff(ByRef Variable As Object, ByRef TxtBox As System.Windows.Forms.TextBox)

        Dim Value As Single

        If Not IsNumeric(TxtBox.Text) Then
            Exit Sub
        End If

        Value = TxtBox.Text

        Dim denom As Single
        denom = If(Value > 1, Value, 1)

        If System.Math.Abs((Variable.value("CurrentUnits") - Value) / denom) <= 0.0000005 Then

            '== Add .000001 to ensure resolution ==

            TxtBox.Text = DynamicsShared.VBUtils_class.FormatAsString((Value * 1.000001), "#########0.######")

        End If

        ' Utils.Numbox_CheckandSet receives the box, the variable and the variable's units.
        Utils.Numbox_CheckandSet(TxtBox, Variable, Variable.Units)

    End Sub

#End Region

#Region "Magnify Textboxes Procedures"
    Private Sub lblOP_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblOP.MouseDown

        ' Tag "3" makes the units menu act on the output; the check marks show the current
        ' PercentOP.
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

    Public Sub mnuPercent_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPercent.Click

        ' Tags 1, 2 and 3 select SP, PV and OP; any other tag does nothing.
        Select Case mnuUOM.Tag
            Case "1"
                ControlContext.PercentSP.value = True
            Case "2"
                ControlContext.PercentPV.value = True
            Case "3"
                ControlContext.PercentOP.value = True
        End Select

    End Sub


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

#End Region
    Private Sub rd_Auto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rd_Auto.CheckedChanged
        ' Unchecking also raises CheckedChanged, so only the newly checked button writes. Each
        ' button writes the AutoMan/Cascade pair that UpdateForm decodes back to it: auto 0/0,
        ' manual 1/0, cascade 0/1.
        If rd_Auto.Checked Then
            ControlContext.AutoMan.value = 0
            ControlContext.Cascade.value = 0
            UpdateForm()
        End If

    End Sub

    Private Sub rd_Manual_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rd_Manual.CheckedChanged
        If rd_Manual.Checked Then
            ControlContext.AutoMan.value = 1
            ControlContext.Cascade.value = 0
            UpdateForm()
        End If
    End Sub

    Private Sub rd_Cascade_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rd_Cascade.CheckedChanged
        If rd_Cascade.Checked Then
            ControlContext.AutoMan.value = 0
            ControlContext.Cascade.value = 1
            UpdateForm()
        End If
    End Sub

    Private Sub bt_Configure_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_Configure.Click
        ControlContext.LaunchFormView("Configure")
    End Sub

    Private Sub bt_Plot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_Plot.Click
        ' The plot view follows the Percent radio button rather than the per-quantity flags.
        If rd_Percent.Checked Then
            ControlContext.LaunchFormView("ResultsPlotPercent")
        Else
            ControlContext.LaunchFormView("ResultsPlot")
        End If
    End Sub

    Private Sub rd_Percent_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rd_Percent.CheckedChanged
        Dim Percent As Boolean
        ' This runs on both checking and unchecking, and it overrides any per-quantity choice made
        ' through the units menu.
        Percent = rd_Percent.Checked
        ControlContext.Percent.value = Percent
        ControlContext.PercentSP.value = Percent
        ControlContext.PercentPV.value = Percent
        ControlContext.PercentOP.value = Percent
    End Sub



End Class
