' Connects the form's controls to the bound ControlContext. Unit combo boxes set a parameter's
' Units and refresh its text box, the algorithm combo selects which vendor frame is shown, and
' four option buttons keep one direct/reverse action in step across two pairs. UserControl_Show
' must find a bound context with a non-empty path before it builds Utils, fills the type lists and
' starts tmr1, whose ticks call UpdateForm. InitForm uses Utils, so it depends on Utils already
' existing.
Option Strict Off
Option Explicit On

Partial Public Class ConfigureIncr
	Inherits DynamicsShared.UserControlBase
	
	Private Sub cmbAlgorithm_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAlgorithm.SelectedIndexChanged
		' The choice is stored in the context before any frame visibility changes.
		ControlContext.Algorithm.value = cmbAlgorithm.Text
		' The vendor tab shows the frame of the algorithm's vendor, if any.
		fraHoneywell.Visible = cmbAlgorithm.Text = "Honeywell"
		' Each visibility is a plain comparison, so an algorithm such as "Ideal" hides all three
		' frames.
		fraFoxboro.Visible = cmbAlgorithm.Text = "Foxboro"
		fraYokogawa.Visible = cmbAlgorithm.Text = "Yokogawa"
	End Sub
	
	Private Sub cmbIntegralTimeUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbIntegralTimeUOM.SelectedIndexChanged
		' The units are stored first so that the resolved value written to the text box reflects
		' the new unit. The other unit handlers below follow the same two steps for their own
		' parameter.
		ControlContext.IntegralTime.Units = cmbIntegralTimeUOM.Text
		UpdateText(ControlContext.Resolve("IntegralTime"), txtIntegralTime)
	End Sub
	
	Private Sub cmbIntegralTimeUOMH_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbIntegralTimeUOMH.SelectedIndexChanged
		ControlContext.Honeywell_T1.Units = cmbIntegralTimeUOMH.Text
		UpdateText(ControlContext.Resolve("Honeywell_T1"), txtT1H)
	End Sub
	
	Private Sub cmbIntegralTimeUOMF_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbIntegralTimeUOMF.SelectedIndexChanged
		ControlContext.Foxboro_I.Units = cmbIntegralTimeUOMF.Text
		UpdateText(ControlContext.Resolve("Foxboro_I"), txtIF)
	End Sub
	
	Private Sub cmbIntegralTimeUOMY_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbIntegralTimeUOMY.SelectedIndexChanged
		ControlContext.Yokogawa_Ti.Units = cmbIntegralTimeUOMY.Text
		UpdateText(ControlContext.Resolve("Yokogawa_Ti"), txtTiY)
	End Sub
	
	Private Sub cmbDerivTimeUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDerivTimeUOM.SelectedIndexChanged
		ControlContext.DerivTime.Units = cmbDerivTimeUOM.Text
		UpdateText(ControlContext.Resolve("DerivTime"), txtDerivTime)
	End Sub
	
	Private Sub cmbDerivTimeUOMH_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDerivTimeUOMH.SelectedIndexChanged
		ControlContext.Honeywell_T2.Units = cmbDerivTimeUOMH.Text
		UpdateText(ControlContext.Resolve("Honeywell_T2"), txtT2H)
	End Sub
	
	Private Sub cmbDerivTimeUOMF_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDerivTimeUOMF.SelectedIndexChanged
		ControlContext.Foxboro_D.Units = cmbDerivTimeUOMF.Text
		UpdateText(ControlContext.Resolve("Foxboro_D"), txtDF)
	End Sub
	
	Private Sub cmbDerivTimeUOMY_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDerivTimeUOMY.SelectedIndexChanged
		ControlContext.Yokogawa_Td.Units = cmbDerivTimeUOMY.Text
		UpdateText(ControlContext.Resolve("Yokogawa_Td"), txtTdY)
	End Sub
	
	Private Sub cmbPVFilterUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbPVFilterUOM.SelectedIndexChanged
		ControlContext.PVFilter.Units = cmbPVFilterUOM.Text
		UpdateText(ControlContext.Resolve("PVFilter"), txtPVFilter)
	End Sub
	
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		OpenHelp()
	End Sub

	Protected Overrides ReadOnly Property HelpFile As String
		Get
			Return "acmlibref"
		End Get
	End Property

	Protected Overrides ReadOnly Property HelpID As Integer
		Get
			Return 404
		End Get
	End Property
	
	Private Sub cmdInitialize_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInitialize.Click
		ControlContext.Initialize()
	End Sub
	
	Private Sub optDirect_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDirect.CheckedChanged
		
		If ControlContext Is Nothing Then Exit Sub
		' Option Strict Off lets Checked be looked up at run time on the Object sender. Only a
		' button that becomes checked does any work. Example: checking optDirect sets Action to
		' "Direct" and unchecks optReverse, whose event is then ignored. It also checks
		' optDirectV, whose handler sets "Direct" again. The assignments that would not change a
		' button raise no further events, so the chain stops.
		If eventSender.Checked Then
			If optDirect.Checked Then
				ControlContext.Action.value = "Direct"
			Else
				ControlContext.Action.value = "Reverse"
			End If
			' The four assignments keep both pairs showing the same action.
			optReverse.Checked = Not optDirect.Checked
			optReverseV.Checked = optReverse.Checked
			optDirectV.Checked = optDirect.Checked
		End If
	End Sub
	
	Private Sub optDirectV_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDirectV.CheckedChanged
		
		If ControlContext Is Nothing Then Exit Sub
		If eventSender.Checked Then
			If optDirectV.Checked Then
				ControlContext.Action.value = "Direct"
			Else
				ControlContext.Action.value = "Reverse"
			End If
			' This mirrors optDirect's handler with the roles of the two pairs swapped.
			optReverseV.Checked = Not optDirectV.Checked
			optReverse.Checked = optReverseV.Checked
			optDirect.Checked = optDirectV.Checked
		End If
	End Sub
	
	Private Sub optReverse_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optReverse.CheckedChanged
		
		If ControlContext Is Nothing Then Exit Sub
		If eventSender.Checked Then
			If optReverse.Checked Then
				ControlContext.Action.value = "Reverse"
			Else
				ControlContext.Action.value = "Direct"
			End If
			' This is the same syncing as optDirect's handler, starting from the reverse side.
			optDirect.Checked = Not optReverse.Checked
			optReverseV.Checked = optReverse.Checked
			optDirectV.Checked = optDirect.Checked
		End If
	End Sub
	
	Private Sub optReverseV_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optReverseV.CheckedChanged
		
		If ControlContext Is Nothing Then Exit Sub
		If eventSender.Checked Then
			If optReverseV.Checked Then
				ControlContext.Action.value = "Reverse"
			Else
				ControlContext.Action.value = "Direct"
			End If
			' This is the same syncing again, starting from optReverseV.
			optDirectV.Checked = Not optReverseV.Checked
			optReverse.Checked = optReverseV.Checked
			optDirect.Checked = optDirectV.Checked
		End If
	End Sub
	
	Protected Overrides Sub UserControl_Show()
		'once control is visible, we proceed with rest of setup and initializing
		'perform error checking as these events sometimes fire more than once
		
		If ReferenceEquals(ControlContext, Nothing) Then Exit Sub
		' Without a path the setup is skipped, so Utils stays unset and the timer stays off.
		If ControlContext.GetPath = "" Then Exit Sub
		
		' A fresh Utils is created and bound to the current context each time setup gets this far.
		Utils = New DynamicsShared.VBUtils_class
		Utils.ControlContext = ControlContext
		
		' The combo lists are filled before the timer starts, so UpdateForm runs against populated
		' lists.
		Call Load_Values
		
		cmdInitialize.Focus()
		
		' From here on, UpdateForm runs on every tick.
		tmr1.Enabled = True
		
	End Sub
	
	Private Sub Load_Values()
		Dim c As Object
		
		With ControlContext
			
			' Clearing first stops a repeated Show from adding duplicate items.
			cmbAlgorithm.Items.Clear()
			For	Each c In .Algorithm.ValidValues
				cmbAlgorithm.Items.Add(c)
			Next c
			' If the text matches a listed item, the selection changes and the algorithm handler
			' runs, which sets the vendor frames.
			cmbAlgorithm.Text = .Algorithm.value
			' Any algorithm other than the three generic ones opens tab 4. For example, "Foxboro"
			' selects it, while "Series" leaves the current tab.
			If cmbAlgorithm.Text <> "Ideal" And cmbAlgorithm.Text <> "Series" And cmbAlgorithm.Text <> "Parallel" Then _
				SSTab1.SelectedIndex = 4
				
			cmbHoneywellPID.Items.Clear()
			For	Each c In .Honeywell_Type.ValidValues
				cmbHoneywellPID.Items.Add(c)
			Next c
			cmbHoneywellPID.Text = .Honeywell_Type.value
			
			cmbFoxboroPID.Items.Clear()
			For	Each c In .Foxboro_Type.ValidValues
				cmbFoxboroPID.Items.Add(c)
			Next c
			cmbFoxboroPID.Text = .Foxboro_Type.value
			
			cmbYokogawaPID.Items.Clear()
			For	Each c In .Yokogawa_Type.ValidValues
				cmbYokogawaPID.Items.Add(c)
			Next c
			cmbYokogawaPID.Text = .Yokogawa_Type.value
			
		End With
	End Sub
	
	
	Private Sub InitForm()
		
		Dim Nt As Short
		
		' Any error below jumps to InitFail. This includes a context that lacks one of these
		' members, or one still Nothing after the wait. Combos after the failing line are left
		' uninitialized.
		On Error GoTo InitFail
		
		FormInit = True
		
		'Wait for Control Context to bind
		Nt = 0
        ' The loop polls at most 10 times, calling Utils.Wait(0.5) each time, and then continues
        ' even if the context is still Nothing. It needs Utils to be set already.
        Do While IsNothing(ControlContext) And Nt < 10
            Utils.Wait(0.5)
            Nt = Nt + 1
        Loop

        'Set integral time lists
		Utils.InitCboUOM(cmbIntegralTimeUOM, ControlContext.IntegralTime)
		Utils.InitCboUOM(cmbDerivTimeUOM, ControlContext.DerivTime)
		Utils.InitCboUOM(cmbPVFilterUOM, ControlContext.PVFilter)
		Utils.InitCboUOM(cmbIntegralTimeUOMH, ControlContext.Honeywell_T1)
		Utils.InitCboUOM(cmbDerivTimeUOMH, ControlContext.Honeywell_T2)
		Utils.InitCboUOM(cmbIntegralTimeUOMF, ControlContext.Foxboro_I)
		Utils.InitCboUOM(cmbDerivTimeUOMF, ControlContext.Foxboro_D)
		Utils.InitCboUOM(cmbIntegralTimeUOMY, ControlContext.Yokogawa_Ti)
		Utils.InitCboUOM(cmbDerivTimeUOMY, ControlContext.Yokogawa_Td)
		
		' This keeps the success path from falling into the error message.
		Exit Sub
        
InitFail: 
        
		DynamicsShared.VBUtils_class.ADMsgBox("Error initializing PIDConfigureIncr. This form can only be used" & vbCrLf & _
                                        "with model PID. Check that you are not using it with another model.", MsgBoxStyle.Exclamation, "PIDConfigureIncr Initialization Error")
		
	End Sub
	
	Private Sub tmr1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmr1.Tick
		' The timer drives periodic refreshes for as long as it stays enabled.
		Call UpdateForm()
	End Sub
End Class
