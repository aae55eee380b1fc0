Imports System.Math
Imports DynamicsShared
<System.Runtime.InteropServices.ProgId("AMPID38_0.CompactFacePlate")> _
Public Class CompactFacePlate
	Inherits DynamicsShared.UserControlBase
	
	'Vars Finished Registering?
	Private VarsRegistered As Boolean
	
	'A convenience variable - does the control have the keyboard focus?
	Dim ControlHasFocus As Boolean
	
	' Utility class
	Dim Utils As DynamicsShared.VBUtils_class

    Private Sub lblOP_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblOP.MouseDown
        ' The tag records which label opened the shared context menu: 1 for SP, 2 for PV, 3 for
        ' OP. The menu click handlers read it. While the tag is still unset, no Case matches and a
        ' click changes nothing.
        mnuUOM.Tag = "3"

        ' The check marks are refreshed on every right-click, so the menu always reflects the flag
        ' of the label that was clicked.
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
        ' The tag is a string, so each Case compares strings.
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

    Private Sub OptMode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _OptMode_0.CheckedChanged
        ' CheckedChanged fires on both the button losing the check and the one gaining it. Only
        ' the newly checked button writes the mode.
        If _OptMode_0.Checked Then
            ControlContext.AutoMan.value = 0
            ControlContext.Cascade.value = 0
            UpdateForm()
        End If
    End Sub

    Private Sub OptMode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _OptMode_1.CheckedChanged
        If _OptMode_1.Checked Then
            ControlContext.AutoMan.value = 1
            ControlContext.Cascade.value = 0
            UpdateForm()
        End If
    End Sub

    Private Sub OptMode_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _OptMode_2.CheckedChanged
        If _OptMode_2.Checked Then
            ControlContext.AutoMan.value = 0
            ControlContext.Cascade.value = 1
            UpdateForm()
        End If
    End Sub

	
	Private Sub tmr1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmr1.Tick
		' An exception in UpdateForm resumes here, and the tick reports it through Err. The clear
		' keeps a stale error from raising the box.
		On Error Resume Next
        Err.Clear()
	UpdateForm()
    If Err.Number <> 0 Then
        tmr1.Enabled = False
        DynamicsShared.VBUtils_class.ADMsgBox("Form update failed in: " & Err.Source & vbCrLf & Err.Description, MsgBoxStyle.OkOnly, "CompactFacePlate Error")
        ' Pauses after the message, the timer stopped, before the next tick can run UpdateForm again.
        Utils.Wait(2)
        tmr1.Enabled = Not IsDisposed
    End If
End Sub

Private Sub UpdateForm()
    Dim Mode As Short, AutoOn As Short, ManualOn As Short, CascadeOn As Short
    Dim SP As Double, PV As Double
    Dim SPPU As Double, PVPU As Double
    Dim OPPU As Double, OPInd As Double
    Dim units As String, OPStr As String, SPStr As String
    Dim CurrentTime As Double, CommInt As Double  ' current simulation time


    ' setup constants for manual, auto, and cascade as we read
    ' the appropriate variables and reset the form's state
    '
    AutoOn = 1
    ManualOn = 2
    CascadeOn = 3


    ' Register variables with flowsheet if not already registered
    '
    If Not VarsRegistered Then RegisterVars()


    ' Check for new gateway values
    '
    ControlContext.UpdateVariables("AutoMan", "Cascade", "SPRemotes", "SP", "SPs", "SPo", _
      "PV", "PVs", "OPs", "OP", "OPMan", "Percent", _
      "PercentSP", "PercentPV", "PercentOP")


    ' read the appropriate variables and set the status of the radio buttons
    '
    If (ControlContext.AutoMan.value = 1) Then
        ' AutoMan = 1 selects manual regardless of Cascade. Cascade is only consulted when AutoMan
        ' is not 1.
        Mode = ManualOn
    ElseIf (ControlContext.Cascade.value = 0) Then
        Mode = AutoOn
    Else
        Mode = CascadeOn
    End If

    ' Get current time to check for simulation reset
    '
    CurrentTime = ControlContext.ActiveDocument.Time
    CommInt = ControlContext.ActiveDocument.CommunicationInterval

    ' Setting Checked raises CheckedChanged, which writes the same mode back and calls UpdateForm
    ' again. The nested call sets an already checked button, which raises no event, so the
    ' recursion ends there.
    If Mode = AutoOn Then _OptMode_0.Checked = True
    If Mode = ManualOn Then _OptMode_1.Checked = True
    If Mode = CascadeOn Then _OptMode_2.Checked = True

    ' First read this block's values in process units
    '
    SP = ControlContext.SP.value("CurrentUnits")
    ' SPs is read as a percent and shown with up to two decimals. The process value below keeps up
    ' to four.
    SPPU = ControlContext.SPs.value

    If ControlContext.PercentSP.value Then
        SPStr = VBUtils_class.FormatAsString(SPPU, "###0.##")
    Else
        SPStr = VBUtils_class.FormatAsString(SP, "#########0.####")
    End If

    ' Now update the textbox
    '
    If Mode = CascadeOn Then
        ' In cascade, make sure that the setpoint 
        ' is read-only displaying the value sent from another block.
        txtSP.ReadOnly = True
        txtSP.BackColor = System.Drawing.SystemColors.Control
        txtSP.Text = SPStr
    ElseIf Mode = ManualOn And ControlContext.Bumpless.value = "Yes" Then
       ' In manual with bumpless=yes then SP is read-only
        txtSP.ReadOnly = True
        txtSP.BackColor = System.Drawing.SystemColors.Control
        txtSP.Text = SPStr
    Else
        ' In other modes, we can edit the value
        txtSP.ReadOnly = False
        txtSP.BackColor = System.Drawing.SystemColors.Window
        ' Text is updated only when the block is not focused 
        ' or the user clicked outside the control using the mouse. 
        ' This way the control's text boxes do not lose focus 
        ' while the value is updated. 
        If (Not txtSP.Focused) Or Not ControlHasFocus Then _
            txtSP.Text = SPStr
    End If
    
    ' Update Tooltip with units
    If ControlContext.PercentSP.value Then
        units = "%"
    Else
        units = ControlContext.SP.Units
    End If

    If units <> "" Then
        ToolTip1.SetToolTip(lblSP, "Set Point (" & units & ")")
    Else
        ToolTip1.SetToolTip(lblSP, "Set Point")
    End If

    ' Get values for PV
    '
    PV = ControlContext.PV.value("CurrentUnits")
    PVPU = ControlContext.PVs.value("CurrentUnits")

    If ControlContext.PercentPV.value Then
        txtPV.Text = VBUtils_class.FormatAsString(PVPU, "###0.##")
    Else
        txtPV.Text = VBUtils_class.FormatAsString(PV, "#########0.0###")
    End If

    If ControlContext.PercentPV.value Then
        units = "%"
    Else
        units = ControlContext.PV.Units
    End If

    If units <> "" Then
        ToolTip1.SetToolTip(lblPV, "Process Variable (" & units & ")")
    Else
        ToolTip1.SetToolTip(lblPV, "Process Variable")
    End If

    ' Get values for OP
    '
    OPInd = ControlContext.OP.value("CurrentUnits")
    OPPU = ControlContext.OPs.value

    If ControlContext.PercentOP.value Then
        OPStr = VBUtils_class.FormatAsString(OPPU, "###0.##")
    Else
        OPStr = VBUtils_class.FormatAsString(OPInd, "#########0.0###")
    End If


    ' Grab textbox values if we are in manual. This allows the user
    ' to change them. Otherwise, the textboxes are read only.
    '
    If (Mode = ManualOn) Then
        txtOP.ReadOnly = False
        txtOP.BackColor = System.Drawing.SystemColors.Window
        ' The same rule as for SP applies: in manual mode an OP edit in progress is not
        ' overwritten.
        If Not txtOP.Focused Or Not ControlHasFocus Then txtOP.Text = OPStr
    Else
        txtOP.ReadOnly = True
        txtOP.BackColor = System.Drawing.SystemColors.Control
        ' Outside manual mode the OP box always tracks the block output.
        txtOP.Text = OPStr
    End If

    'Check to see if %
    If ControlContext.PercentOP.value Then
        units = "%"
    Else
        units = ControlContext.OP.Units
    End If

    ' Update Tooltip with units
    If units <> "" Then
        ToolTip1.SetToolTip(lblOP, "Output (" & units & ")")
    Else
        ToolTip1.SetToolTip(lblOP, "Output")
    End If

End Sub

Private Sub txtSP_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSP.LostFocus
    Dim SPoValue, PVmaxInd, SPsValue, PVminInd, PVmin, PVmax As Double
    ' First, verify that the SP is within the range of the block's
    ' parameters, and if not, then reset the textbox to the limit
    PVmin = ControlContext.PVmin.value
    PVmax = ControlContext.PVmax.value
    ' Go to process units if in PC
    If ControlContext.PercentSP.value Then
        PVminInd = ControlContext.PVmin.value("CurrentUnits")
        PVmaxInd = ControlContext.PVmax.value("CurrentUnits")
        ' Non-numeric text in percent mode writes nothing, but SPs is still recomputed below from
        ' the current SPo.
        If IsNumeric(txtSP.Text) Then
            ' Percent is mapped linearly onto the PV range. With PVmin 0, PVmax 200 and text 25, 0
            ' + 25 * 200 / 100 = 50 goes into the hidden box.
            txtSPPU.Text = CStr(PVminInd + CDbl(txtSP.Text) * (PVmaxInd - PVminInd) / 100)
            UpdateValueDiff(ControlContext.Resolve("SPo"), txtSPPU)
            Utils.UpdateValue(ControlContext.Resolve("SP"), txtSPPU)
        End If
    Else
        ' Make sure that we don't go past limits if not in PC
        UpdateValueDiff(ControlContext.Resolve("SPo"), txtSP)
        Utils.UpdateValue(ControlContext.Resolve("SP"), txtSP)
    End If
    ' SPs is derived from SPo, so SPo must be written above before this read. With PVmin 0, PVmax
    ' 200 and SPo 50, SPs becomes 100 * 50 / 200 = 25.
    SPoValue = ControlContext.SPo.value
    ' With a span of 1e-6 or less the division is skipped and SPs keeps its previous value.
    If PVmax - PVmin > 0.000001 Then
        SPsValue = 100 * (SPoValue - PVmin) / (PVmax - PVmin)
        ' The derived percent is clamped to the limits of SPs itself before it is written.
        If SPsValue > ControlContext.SPs.Upper Then
            ControlContext.SPs.value = ControlContext.SPs.Upper
        ElseIf SPsValue < ControlContext.SPs.Lower Then
            ControlContext.SPs.value = ControlContext.SPs.Lower
        Else
            ControlContext.SPs.value = SPsValue
        End If
    End If
End Sub

Private Sub txtOP_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOP.LostFocus
    'Get values from the OP textbox
    Dim OPmanValue, OPmin, OPminInd, OPmax, OPmaxInd As Double

    If ControlContext.PercentOP.value Then
        OPminInd = ControlContext.OPmin.value("CurrentUnits")
        OPmaxInd = ControlContext.OPmax.value("CurrentUnits")
        If IsNumeric(txtOP.Text) Then
            txtOPPU.Text = CStr(OPminInd + CDbl(txtOP.Text) * (OPmaxInd - OPminInd) / 100)
            UpdateValueDiff(ControlContext.Resolve("OPman"), txtOPPU)
        End If
    Else
        UpdateValueDiff(ControlContext.Resolve("OPman"), txtOP)
    End If

    ' In percent mode OP is written from the same converted hidden box that fed OPman, so both get
    ' one value; text that is no number writes neither.
    If ControlContext.PercentOP.value Then
        If IsNumeric(txtOP.Text) Then Utils.UpdateValue(ControlContext.Resolve("OP"), txtOPPU)
    Else
        Utils.UpdateValue(ControlContext.Resolve("OP"), txtOP)
    End If
    OPmanValue = ControlContext.OPman.value
    OPmin = ControlContext.OPmin.value
    OPmax = ControlContext.OPmax.value
    ' With OPman 30, OPmin 0 and OPmax 60, OPs becomes 100 * 30 / 60 = 50. A span of 1e-6 or less
    ' leaves OPs unchanged.
    If OPmax - OPmin > 0.000001 Then ControlContext.OPs.value = 100 * (OPmanValue - OPmin) / (OPmax - OPmin)

End Sub

Protected Overrides Sub UserControl_Show()

    Dim Title As String
    Dim OutHwnd As Integer

    ' Leaving here means Utils is never created and the timer never starts, so the faceplate stays
    ' blank.
    If ControlContext Is Nothing Then Exit Sub
    If ControlContext.GetPath = "" Then Exit Sub

    'Create a new copy of the utility class here
    Utils = New DynamicsShared.VBUtils_class()
    Utils.ControlContext = ControlContext

    ' Set the name of the tag onto the drawing
    '
    Title = ControlContext.Name
    ' The caption of the containing window is set to the block name.
    OutHwnd = Utils.GetOCXWhWnd(Handle.ToInt32)
    DynamicsShared.VBConstants.SetWindowText(OutHwnd, Title)

    ControlHasFocus = True


    'Enable the update timer
    tmr1.Enabled = True

End Sub

Private Sub RegisterVars()
        Dim i As Short
    On Error GoTo regerror1

    ' Objects are ready during idle time, so wait a while if necessary
    '
    For i = 0 To 9
        ' This waits at most 10 * 0.5 = 5 seconds for the context.
        If Not IsNothing(ControlContext) Then Exit For
        Utils.Wait(0.5)
    Next

    ' The flag stops later ticks from repeating the wait.
    VarsRegistered = True
    Exit Sub

regerror1:
    DynamicsShared.VBUtils_class.ADMsgBox("Error initializing CompactFacePlate. CompactFacePlate may only be used with model PID." & vbCrLf & "Check that you are not using CompactFacePlate with another model.", MsgBoxStyle.Exclamation, "CompactFacePlate Initialization Error")

End Sub


'
'**********************************************************
' This procedure updates a variable only as long as the value
' has changed within the textbox.  This is done to avoid
' corrupting the variable.  This corruption occurs because
' there is round off error associated with trying to convert
' the variable to a string and then back to a double.

Private Sub UpdateValueDiff(ByRef Variable As Object, ByRef TxtBox As System.Windows.Forms.TextBox)
    ' Ensure that the textbox shows the relative change 
    ' letting the precision of the text value 1.000001 times larger than the current value.
    ' This way fast changes in the variable dynamics are not lost.
    Dim VarValue As Single, RelativeValue As Single

    If IsNumeric(TxtBox.Text) Then
        VarValue = CDbl(TxtBox.Text)
        ' RelativeValue never drops below 1, so small values are compared by absolute difference.
        ' With text 0.2 the limit is 0.0000005 absolute, and with text 1000 it is 0.0005.
        If VarValue > 1 Then RelativeValue = VarValue Else RelativeValue = 1
        ' Update the variable only if the textbox has changed more than 0.5 ppm of the current value.
        If Abs((Variable.value("CurrentUnits") - VarValue) / RelativeValue) <= 0.0000005 Then
            ' The value must be the same, ensure that the textbox
            ' value tracks the relative change of the variable. 
            ' Changing the text precision in the textbox will not 
            ' cause the round off error associated with casting a variable to (double)
            ' and (string) and back again.
            TxtBox.Text = VBUtils_class.FormatAsString(VarValue * 1.000001, "#########0.######")
        End If
        ' This runs for any numeric text, whether or not the value changed.
        Utils.Numbox_CheckandSet(TxtBox, Variable, Variable.Units)
    End If
End Sub

Private Sub txtSP_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSP.KeyPress
    ' Enter commits the value exactly as leaving the box does.
    If e.KeyChar = Chr(Keys.Return) Then
        txtSP_LostFocus(sender, New System.EventArgs())
    End If
End Sub

Private Sub txtOP_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOP.KeyPress
    If e.KeyChar = Chr(Keys.Return) Then
        txtOP_LostFocus(sender, New System.EventArgs())
    End If
End Sub

End Class
