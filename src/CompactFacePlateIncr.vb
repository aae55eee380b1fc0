' Implements a compact faceplate for a controller that shows setpoint, process variable and
' output, and lets the user switch mode and edit the setpoint and output. A timer calls UpdateForm
' on each tick. UpdateForm refreshes the named variables through ControlContext, works out the
' mode from AutoMan and Cascade, and sets each box's text, read-only state and tooltip. Leaving an
' edit box, or pressing Enter in it, writes the value back through Utils.UpdateValue and
' recomputes the matching percent value. UserControl_Show must run first, because it creates Utils
' and starts the timer.
Option Strict Off
Option Explicit On
Imports DynamicsShared
<System.Runtime.InteropServices.ProgId("AMPID38_0.CompactFacePlateIncr")> Partial Public Class CompactFacePlateIncr
	Inherits DynamicsShared.UserControlBase
    ''' <summary>
    ''' Set once RegisterVars has run. Until then, every UpdateForm call runs RegisterVars first.
    ''' </summary>
    Dim VarsRegistered As Boolean
    ''' <summary>
    ''' Set to True in UserControl_Show. UpdateForm checks it together with a box's own focus before
    ''' replacing editable text.
    ''' </summary>
    Private ControlHasFocus As Boolean

    ''' <summary>
    ''' Created in UserControl_Show and Nothing before it, so the tick's error path and both
    ''' LostFocus handlers depend on Show having run.
    ''' </summary>
    Dim Utils As VBUtils_class


    ''' <summary>
    ''' A mouse press on a label stores which value the units menu acts on (1 = SP, 2 = PV, 3 = OP).
    ''' It also sets the two check marks from that value's percent flag, so the menu opened next
    ''' shows the current choice.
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

    ''' <summary>
    ''' Same as lblOP_MouseDown, for the process variable.
    ''' </summary>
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

    ''' <summary>
    ''' Same as lblOP_MouseDown, for the setpoint.
    ''' </summary>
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
    ''' Turns on percent display for the value whose label was pressed last. The next UpdateForm
    ''' shows the change.
    ''' </summary>
    Public Sub mnuPercent_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPercent.Click
        Dim tagID As Object
        tagID = Me.mnuUOM.Tag
        ' Tag holds a string, so it is compared with strings; an empty Tag matches none and
        ' the click does nothing.
        If tagID = "1" Then
            ControlContext.PercentSP.value = True
        ElseIf tagID = "2" Then
            ControlContext.PercentPV.value = True
        ElseIf tagID = "3" Then
            ControlContext.PercentOP.value = True
        End If

    End Sub

    ''' <summary>
    ''' The reverse of mnuPercent_Click: it switches the last-pressed value back to process units.
    ''' </summary>
    Public Sub mnuProcess_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuProcess.Click
        Dim tagID As Object
        tagID = Me.mnuUOM.Tag
        If tagID = "1" Then
            ControlContext.PercentSP.value = False
        ElseIf tagID = "2" Then
            ControlContext.PercentPV.value = False
        ElseIf tagID = "3" Then
            ControlContext.PercentOP.value = False
        End If
    End Sub

    ''' <summary>
    ''' The three buttons map to AutoMan and Cascade as 0 → (0,0) auto, 1 → (1,0) manual, 2 → (0,1)
    ''' cascade. The Checked test ignores the event raised on the button being cleared. When
    ''' UpdateForm checks a button because the model changed mode, this handler runs too and writes
    ''' the same pair back before calling UpdateForm again.
    ''' </summary>
    Private Sub OptMode_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _OptMode_0.CheckedChanged
        If Me._OptMode_0.Checked Then
            ControlContext.AutoMan.value = 0
            ControlContext.Cascade.value = 0
            UpdateForm()
        End If
    End Sub

    Private Sub OptMode_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _OptMode_1.CheckedChanged
        If Me._OptMode_1.Checked Then
            ControlContext.AutoMan.value = 1
            ControlContext.Cascade.value = 0
            UpdateForm()
        End If
    End Sub

    Private Sub OptMode_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _OptMode_2.CheckedChanged
        If Me._OptMode_2.Checked Then
            ControlContext.AutoMan.value = 0
            ControlContext.Cascade.value = 1
            UpdateForm()
        End If
    End Sub

    ''' <summary>
    ''' On Error Resume Next catches the exception UpdateForm rethrows. On failure the timer is
    ''' stopped so the message appears once and not on every tick. After the message and a 2-second
    ''' wait, the timer restarts only if the control is not disposed.
    ''' </summary>
    Private Sub tmr1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmr1.Tick
        On Error Resume Next
        Err().Clear()
        UpdateForm()
        If Err().Number <> 0 Then
            tmr1.Enabled = False
            VBUtils_class.ADMsgBox("Form update failed in: " & Err().Source & vbCrLf & Err().Description, MsgBoxStyle.OkOnly, "CompactFacePlateIncr Error")
            Utils.Wait(2)
            tmr1.Enabled = Not IsDisposed
        End If
    End Sub


    ''' <summary>
    ''' Stops the timer after base termination so no tick runs against a control that is shutting
    ''' down.
    ''' </summary>
    Protected Overrides Sub UserControl_Terminate()
        MyBase.UserControl_Terminate()
        If tmr1 Is Nothing Then Exit Sub
        If tmr1.Enabled Then tmr1.Stop()
    End Sub


    ''' <summary>
    ''' Each call refreshes the model values and then redraws the whole faceplate.
    ''' </summary>
    Private Sub UpdateForm()
        Const AUTO_ As Short = 1
        Const MAN_ As Short = 2
        Const CAS_ As Short = 3
        Dim Am As Short

        Try
            Dim PVsc As Double
            Dim SPsc As Double
            Dim OPsc As Double
            Dim PVscRes As Double
            Dim SPscRes As Double
            Dim sUnits As String
            Dim OPscRes As Double
            Dim sVal As String
            Dim blnSPVisible As Boolean

            ' Registration comes before Updatevariables so that the listed names are refreshed
            ' before any of them is read below.
            If VarsRegistered = False Then RegisterVars()
            ControlContext.Updatevariables("AutoMan", "Cascade", "SP", "SPs", "SPo", "PV", "PVs", "PVMin", "PVMax", "OP", "OPs", "OPMan", "SPTrack", "PercentSP", "PercentOP", "PercentPV")
            ' AutoMan = 1 wins over Cascade. For example, AutoMan 1 with Cascade 1 gives manual;
            ' only AutoMan 0 lets Cascade choose between auto (0) and cascade (1).
            If ControlContext.AutoMan.value = 1 Then
                Am = MAN_
            ElseIf ControlContext.Cascade.value = 0 Then
                Am = AUTO_
            Else
                Am = CAS_
            End If
            Dim SimTime As Double
            SimTime = ControlContext.ActiveDocument.Time
            Dim Interval As Double
            Interval = ControlContext.ActiveDocument.CommunicationInterval
            ' Setting Checked raises CheckedChanged only when the state actually changes, so a
            ' mode that has not changed causes no write-back.
            If Am = AUTO_ Then
                Me._OptMode_0.Checked = True
            End If
            If Am = MAN_ Then
                Me._OptMode_1.Checked = True
            End If
            If Am = CAS_ Then
                Me._OptMode_2.Checked = True
            End If
            ' Percent display uses SPs with at most two decimals, while process units use SP in
            ' current units with up to four. For example, 42.5 formats as "42.5".
            SPsc = ControlContext.SP.value("CurrentUnits")
            SPscRes = ControlContext.SPs.value
            blnSPVisible = ControlContext.Percent.value
            If ControlContext.PercentSP.value Then
                sVal = VBUtils_class.FormatAsString(SPscRes, "###0.##")
            Else
                sVal = VBUtils_class.FormatAsString(SPsc, "#########0.####")
            End If
            ' In cascade, or in manual while PV tracking is "Yes", the setpoint comes from
            ' elsewhere, so the box is locked and always overwritten.
            If Am = CAS_ Then
                txtSP.ReadOnly = True
                ' The two system colours mark a box as read-only (Control) or editable
                ' (Window).
                txtSP.BackColor = System.Drawing.SystemColors.Control
                txtSP.Text = sVal
            ElseIf (Am = MAN_) And ControlContext.PVTrack.value = "Yes" Then
                txtSP.ReadOnly = True
                txtSP.BackColor = System.Drawing.SystemColors.Control
                txtSP.Text = sVal
            Else
                'No tracking
                txtSP.ReadOnly = False

                txtSP.BackColor = System.Drawing.SystemColors.Window
                ' Because of Or, the text is replaced unless the box has focus and ControlHasFocus
                ' is True. This keeps a half-typed entry from being overwritten on each tick.
                If Not IsActive(txtSP) Or (ControlHasFocus <> True) Then
                    txtSP.Text = sVal
                End If
            End If

            'display the correct units for SP's pv units
            If ControlContext.PercentSP.value Then
                sUnits = "%"
            Else
                sUnits = ControlContext.SP.units
            End If

            If sUnits <> "" Then
                Me.ToolTip1.SetToolTip(Me.lblSP, "Set Point (" & sUnits & ")")
            Else
                Me.ToolTip1.SetToolTip(Me.lblSP, "Set Point")
            End If
            PVsc = ControlContext.PV.value("CurrentUnits")
            PVscRes = ControlContext.PVs.value("CurrentUnits")
            ' The process-units format keeps at least one decimal, so 3 shows as "3.0". The
            ' percent format shows 3 as "3".
            If ControlContext.PercentPV.value Then txtPV.Text = VBUtils_class.FormatAsString(PVscRes, "###0.##") Else txtPV.Text = VBUtils_class.FormatAsString(PVsc, "#########0.0###")

            'display the correct units for pv's units
            If ControlContext.PercentPV.value Then
                sUnits = "%"
            Else
                sUnits = ControlContext.PV.units
            End If

            If sUnits <> "" Then
                Me.ToolTip1.SetToolTip(Me.lblPV, "Process Variable (" & sUnits & ")")
            Else
                Me.ToolTip1.SetToolTip(Me.lblPV, "Process Variable")
            End If

            OPsc = ControlContext.OP.value("CurrentUnits")
            OPscRes = ControlContext.OPs.value
            If ControlContext.PercentOP.value Then
                sVal = VBUtils_class.FormatAsString(OPscRes, "###0.##")
            Else
                sVal = VBUtils_class.FormatAsString(OPsc, "#########0.0###")
            End If
            ' Only manual mode lets the user type an output. In every other mode the box is locked
            ' and always refreshed.
            If Am = MAN_ Then
                txtOP.ReadOnly = False
                txtOP.BackColor = System.Drawing.SystemColors.Window
                If Not IsActive(txtOP) Or (ControlHasFocus <> True) Then
                    txtOP.Text = sVal
                End If
            Else
                txtOP.ReadOnly = True
                txtOP.BackColor = System.Drawing.SystemColors.Control
                txtOP.Text = sVal
            End If

            'display the correct units for OP's units
            If ControlContext.PercentOP.value Then
                sUnits = "%"
            Else
                sUnits = ControlContext.OP.units
            End If

            If sUnits <> "" Then
                Me.ToolTip1.SetToolTip(Me.lblOP, "Output (" & sUnits & ")")
            Else
                Me.ToolTip1.SetToolTip(Me.lblOP, "Output")
            End If

        Catch ex As Exception
            ' The tick reports it.
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' In percent mode the entry is turned into process units over the PV range and written through
    ''' the txtSPPU box. For example, with a range of 0 to 200, an entry of 25 gives 0 + 25 × 200 /
    ''' 100 = 50. A non-numeric percent entry writes nothing. The text is saved and put back between
    ''' the SPo and SP writes, so both writes use the same entry even if the first write changes the
    ''' box.
    ''' </summary>
    Private Sub txtSP_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSP.LostFocus
        Dim PVscl As Double
        Dim PVsch As Double
        Dim SPsc As Double
        Dim SPsc2 As Double
        Dim SPscl As Double
        Dim SPsch As Double
        Dim ST As String
        PVscl = ControlContext.PVmin.value
        PVsch = ControlContext.PVmax.value
        If ControlContext.PercentSP.value Then
            SPscl = ControlContext.PVmin.value("CurrentUnits")
            SPsch = ControlContext.PVmax.value("CurrentUnits")
            'ok it's a percent, what's the PV range
            If IsNumeric(txtSP.Text) Then
                txtSPPU.Text = SPscl + txtSP.Text * (SPsch - SPscl) / 100
                ControlContext.Updatevariables()
                ST = txtSPPU.Text
                Utils.UpdateValue(ControlContext.Resolve("SPo"), txtSPPU)
                txtSPPU.Text = ST
                Utils.UpdateValue(ControlContext.Resolve("SP"), txtSPPU)
            End If
        Else
            ControlContext.Updatevariables()
            ST = txtSP.Text

            Utils.UpdateValue(ControlContext.Resolve("SPo"), txtSP)
            txtSP.Text = ST

            Utils.UpdateValue(ControlContext.Resolve("SP"), txtSP)
        End If
        ' Recomputes the setpoint percent from SPo over the raw PVmin/PVmax range and clamps it to
        ' the SPs limits. For example, SPo 50 over 0 to 200 gives 25. A range of 1e-6 or less
        ' skips the division and leaves SPs as it was.
        SPsc2 = ControlContext.SPo.value
        If PVsch - PVscl > 0.000001 Then
            SPsc = 100.0# * (SPsc2 - PVscl) / (PVsch - PVscl)
            If SPsc > ControlContext.SPs.Upper Then ControlContext.SPs.value = ControlContext.SPs.Upper Else If SPsc < ControlContext.SPs.Lower Then ControlContext.SPs.value = ControlContext.SPs.Lower Else ControlContext.SPs.value = SPsc
        End If
    End Sub


    ''' <summary>
    ''' Mirrors txtSP_LostFocus for the output. It converts a percent entry over the OPmin/OPmax
    ''' range in current units, then writes OPman and OPss, with the text restored between the two
    ''' writes.
    ''' </summary>
    Private Sub txtOP_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOP.LostFocus
        Dim OPscl As Double
        Dim OPsch As Double
        Dim OPsc2 As Double
        Dim ST As String
        If ControlContext.PercentOP.value Then
            OPscl = ControlContext.OPmin.value("CurrentUnits")
            OPsch = ControlContext.OPmax.value("CurrentUnits")
            If IsNumeric(txtOP.Text) Then
                txtOPPU.Text = OPscl + txtOP.Text * (OPsch - OPscl) / 100
                ControlContext.Updatevariables()
                ST = txtOPPU.Text
                Utils.UpdateValue(ControlContext.Resolve("OPman"), txtOPPU)
                txtOPPU.Text = ST
                Utils.UpdateValue(ControlContext.Resolve("OPss"), txtOPPU)
            End If
        Else
            ControlContext.Updatevariables()
            ST = txtOP.Text
            Utils.UpdateValue(ControlContext.Resolve("OPman"), txtOP)
            txtOP.Text = ST
            Utils.UpdateValue(ControlContext.Resolve("OPss"), txtOP)
        End If
        ' In percent mode, OP is written from the process-unit box filled above, not from the
        ' percent text, and only when that text is a number.
        If ControlContext.PercentOP.value Then
            If IsNumeric(txtOP.Text) Then Utils.UpdateValue(ControlContext.Resolve("OP"), txtOPPU)
        Else
            Utils.UpdateValue(ControlContext.Resolve("OP"), txtOP)
        End If
        ' Recomputes OPs from OPman over the raw OPmin/OPmax range, with no clamping, unlike the
        ' setpoint. For example, OPman 40 over 0 to 100 gives 40.
        OPsc2 = ControlContext.OPman.value
        OPscl = ControlContext.OPmin.value
        OPsch = ControlContext.OPmax.value
        If OPsch - OPscl > 0.000001 Then
            ControlContext.OPs.value = 100.0# * (OPsc2 - OPscl) / (OPsch - OPscl)
        End If
    End Sub
    ''' <summary>
    ''' With no context, or an empty path, Show returns before creating Utils or starting the timer,
    ''' so the faceplate stays idle.
    ''' </summary>
    Protected Overrides Sub UserControl_Show()
        If ControlContext Is Nothing Then Exit Sub
        If ControlContext.GetPath = "" Then Exit Sub
        Utils = New VBUtils_class
        Utils.ControlContext = ControlContext


        ' Update caption
        Dim Str As String
        Dim WhWnd As Integer


        Str = ControlContext.Name

        ' Puts the context name into the title of the window found from this control's handle.
        WhWnd = Utils.GetOCXWhWnd(Me.Handle.ToInt32)

        VBConstants.SetWindowText(WhWnd, Str)

        ControlHasFocus = True
        ' The timer is started last, after Utils exists, because the tick's error path uses it.
        tmr1.Enabled = True


    End Sub

    ''' <summary>
    ''' Polls for ControlContext up to 10 times at 0.5-second intervals, about 5 seconds at most. It
    ''' marks the variables as registered whether or not the context appears.
    ''' </summary>
    Private Sub RegisterVars()
        On Error GoTo RegError

        Dim i As Short
        For i = 0 To 9
            If Not IsNothing(ControlContext) Then Exit For
            Utils.Wait(0.5)
        Next i
        VarsRegistered = True
        Exit Sub
RegError:
        VBUtils_class.ADMsgBox("Error initializing CompactFacePlateIncr. CompactFacePlateIncr may only be used with model PID." & vbCrLf & "Check that you are not using CompactFacePlateIncr with another model.", MsgBoxStyle.Exclamation, "CompactFacePlateIncr Initialization Error")
    End Sub

    ''' <summary>
    ''' Reports whether the given control has keyboard focus. UpdateForm uses it to protect text
    ''' being typed.
    ''' </summary>
    Private Function IsActive(ByRef Con As System.Windows.Forms.Control) As Boolean
        IsActive = Con.Focused
    End Function


    ''' <summary>
    ''' Enter commits the setpoint just as leaving the box does, while focus stays in the box.
    ''' </summary>
    Private Sub txtSP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSP.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            txtSP_LostFocus(sender, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Enter commits the output the same way as txtSP_KeyPress does for the setpoint.
    ''' </summary>
    Private Sub txtOP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOP.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            txtOP_LostFocus(sender, New System.EventArgs)
        End If

    End Sub
End Class
