' Tunes a PID controller block in the host simulation by running a test on it and turning the test
' into controller settings. In open loop it steps the manual output and fits process gain, time
' constant and dead time to the recorded PV; in closed loop it switches the controller to a relay
' test and reads ultimate gain and period from the oscillation. cmdStartTest saves the controller
' state and clears the sample lists, OnStepComplete appends one time/PV pair per simulation step
' while the status box reads "Testing", and Finish restores the state and calls CalcResults.
' CalcParamsOpenLoop or CalcParamsClosedLoop then applies the chosen rule, ConvTuning rewrites the
' result for the controller's algorithm, and cmdUpdateController writes it back. All times are
' held in minutes and converted only where they meet a text box.
Imports DynamicsShared

Partial Public Class Tune
	Inherits DynamicsShared.UserControlBase
	Implements AspenCustomModelerLibrary.IAspenModelerEvents

	''' <summary>
	''' Kind of controller a tuning is for; ConvTuning branches on it, because P, PI and PID
	''' settings convert between algorithms by different formulas.
	''' </summary>
	Private Enum ControlType
		P = 0
		PI = 1
		PID = 2
	End Enum

	''' <summary>
	''' Algorithm a set of settings is written for. Other means the controller's algorithm is none
	''' of the three, so ConvTuning leaves the settings as they are; Invalid marks a conversion the
	''' user declined, and both calc methods then stop without storing anything.
	''' </summary>
	Private Enum ControlAlg
		Invalid = -2
		Other = -1
		Series = 0
		Ideal = 1
		Parallel = 2
	End Enum

	''' <summary>
	''' One set of tuning settings together with the algorithm they are expressed in; ConvTuning
	''' takes it ByRef and rewrites gain, times and Alg in place.
	''' </summary>
	Private Structure PIDTuning
		Dim Alg As ControlAlg
		Dim Type As ControlType
		Dim Gain As Double
		Dim IntegralTime As Double
		Dim DerivTime As Double
	End Structure
	Dim m_ControlContext As Object

	Dim FormInit As Boolean
	Dim Debugging As Boolean
	Dim Utils As VBUtils_class

	''' <summary>
	''' Controller mode, manual output and set point as read when a test starts; RestoreSettings
	''' writes them back on Finish and on Cancel.
	''' </summary>
	Dim AutoManStart, OPmanStart, SPStart As Object
	''' <summary>
	''' PV at the start of the test, the reference from which CalcResults and TimeToReach measure
	''' every change.
	''' </summary>
	Dim PVsStart As Single
	''' <summary>
	''' PVsLast is the latest PV recorded by OnStepComplete, so at Finish it is the settled value
	''' that gives the open-loop gain.
	''' </summary>
	Dim PVsLast, TimeLast As Single
	''' <summary>
	''' Simulation time at the test start, converted from hours to minutes; the dead time is
	''' measured from it.
	''' </summary>
	Dim TimeStart As Single
	Dim TimePrevious As Single
	''' <summary>
	''' Fitted or entered process time constant, in minutes like all the time fields below; the UOM
	''' combos only affect how the values are shown.
	''' </summary>
	Dim TimeConstant As Single
	Dim DeadTime, OpenLoopGain As Single
	Dim IntegralTime As Single
	Dim Gain As Single
	Dim DerivTime As Single
	Dim StepPercent As Single
	Dim StepPercent2 As Single
	''' <summary>
	''' IMC filter time in minutes. InitForm sets it far below any useful value, so the first IMC
	''' calculation normally asks whether to raise it to the recommended minimum.
	''' </summary>
	Dim IMCLambda As Single
	Dim UltimateGain As Single
	Dim UltimatePeriod As Single
	''' <summary>
	''' Controller action text for the result: taken from the controller in closed loop, and set
	''' from the sign of the computed gain in open loop.
	''' </summary>
	Dim Action As String
	''' <summary>
	''' The course of a test: (time in minutes, PVs) from its start, one pair per host step.
	''' </summary>
	Dim TestTimes As New List(Of Single)
	''' <summary>
	''' TestPVs runs parallel to TestTimes; both are filled only while the status reads "Testing",
	''' and index i in one matches index i in the other.
	''' </summary>
	Dim TestPVs As New List(Of Single)

	''' <summary>
	''' Every event handler returns at once while this is False, so control setup done before the
	''' form is ready fires no logic.
	''' </summary>
	Dim IsInit As Boolean = False

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        OpenHelp()
	End Sub

    Private Sub cmdHelp2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp2.Click
        OpenHelp()
	End Sub

    Protected Overrides ReadOnly Property HelpFile() As String
        Get
            Return "acmlibref"
        End Get
    End Property

    Protected Overrides ReadOnly Property HelpID() As Integer
        Get
            Return 400
        End Get
    End Property

    ''' <summary>
    ''' Skips setup when there is no controller context or it has no path; otherwise it builds the
    ''' helper object first, because InitForm calls it straight away.
    ''' </summary>
    Protected Overrides Sub UserControl_Show()

        If ControlContext Is Nothing Then Exit Sub
        If ControlContext.GetPath = "" Then Exit Sub

        ' Utils is bound to the same controller context so its unit and message helpers work on
        ' this block.
        Utils = New VBUtils_class
        Utils.ControlContext = ControlContext
        Debugging = False

        InitForm()

    End Sub

    ''' <summary>
    ''' Fills the unit combos and sets default tuning choices; any runtime error, such as the
    ''' controller lacking a variable read here, lands in the message at InitError.
    ''' </summary>
    Sub InitForm()

        On Error GoTo InitError

        FormInit = True

        ' Retries up to ten times, waiting between tries, for the context to appear, then carries
        ' on regardless; a context still missing then fails at the next line and goes to
        ' InitError.
        Dim Counter As Short
        Counter = 0
        Do While IsNothing(ControlContext)
            Utils.Wait(0.5)
            Counter = Counter + 1
            If Counter >= 10 Then
                Exit Do
            End If
        Loop

        ' Each time combo gets the unit list of the controller's integral time variable, and the
        ' derivative combo that of its derivative time variable, so all shown times use units the
        ' controller accepts.
        Utils.InitCboUOM(cmbDeadTimeUOM, ControlContext.IntegralTime)
        Utils.InitCboUOM(cmbTimeConstantUOM, ControlContext.IntegralTime)
        Utils.InitCboUOM(cmbUltimatePeriodUOM, ControlContext.IntegralTime)

        Utils.InitCboUOM(cmbIntegralTimeUOM, ControlContext.IntegralTime)
        Utils.InitCboUOM(cmbDerivTimeUOM, ControlContext.DerivTime)
        Utils.InitCboUOM(cmbIMCLambdaUOM, ControlContext.IntegralTime)

        cmbStepDir.Text = "up"
        ' Setting these texts fires the SelectedIndexChanged handlers, because IsInit is already
        ' True from the constructor. The rules are set before the controller types, while no type
        ' is chosen: IMC removes P, Tyreus-Luyben strips cmbControllerType2 down to PI alone, and
        ' then PI is chosen in both.
        cmbTuningRule.Text = "IMC"
        cmbTuningRule2.Text = "Tyreus-Luyben"
        cmbControllerType.Text = "PI"
        cmbControllerType2.Text = "PI"
        ' A lambda near zero makes the IMC branch fall below its minimum check, prompting the user
        ' rather than silently computing a huge gain.
        IMCLambda = 0.0000000001
        ' Step sizes default to 5 percent of the output span for the step test and 5 for the relay
        ' amplitude.
        StepPercent = 5
        StepPercent2 = 5

        ' Records the current simulation time; OnStepComplete overwrites this field after every
        ' step.
        TimePrevious = ControlContext.Application.Simulation.Time
        Exit Sub

' Reached from any failing call in InitForm; Exit Sub above keeps normal runs from falling into
' it.
InitError:
        Utils.ADMsgBox("Error initializing Tune. This form can only be used" & vbNewLine _
                       & "with model PIDIncr. Check that you are not using it with another model.", MsgBoxStyle.Exclamation, "Tune Initialization Error")
    End Sub

    ''' <summary>
    ''' Computes settings from UltimateGain and UltimatePeriod by the chosen closed-loop rule,
    ''' converts them to the controller's algorithm and stores them. Worked: Ku = 3.2 and Pu = 4 min
    ''' give, for PID, gain 1.882, integral 2 min and derivative 0.5 min.
    ''' </summary>
    Sub CalcParamsClosedLoop()

        Dim params As PIDTuning

        ' Results are treated as Series settings unless a rule says otherwise; only the
        ' Tyreus-Luyben case below switches to Ideal.
        params.Alg = ControlAlg.Series

        Select Case cmbControllerType2.Text
            Case "P"
                params.Type = ControlType.P
                ' Proportional only: half the ultimate gain, with an integral time of a million
                ' minutes so integral action is negligible.
                params.Gain = UltimateGain / 2
                params.IntegralTime = 1000000
                params.DerivTime = 0
            Case "PI"
                params.Type = ControlType.PI
                Select Case cmbTuningRule2.Text
                    Case "Ziegler-Nichols"
                        ' Worked: Ku = 3.2 and Pu = 4 min give gain 1.4545 and integral time 3.333
                        ' min.
                        params.Gain = UltimateGain / 2.2
                        params.IntegralTime = UltimatePeriod / 1.2
                        params.DerivTime = 0
                    Case "Tyreus-Luyben"
                        ' Worked: Ku = 3.2 and Pu = 4 min give gain 1.0 and integral time 8.8 min,
                        ' marked as Ideal settings.
                        params.Gain = UltimateGain / 3.2
                        params.IntegralTime = 2.2 * UltimatePeriod
                        params.DerivTime = 0
                        params.Alg = ControlAlg.Ideal
                End Select
            Case "PID"
                params.Type = ControlType.PID
                ' PID uses one rule whatever the rule combo shows; the combo offers only one rule
                ' for PID.
                params.Gain = UltimateGain / 1.7
                params.IntegralTime = UltimatePeriod / 2
                params.DerivTime = UltimatePeriod / 8
        End Select

        Dim Alg As ControlAlg

        ' Maps the controller's algorithm text to the enum; any other text becomes Other, which
        ' makes ConvTuning return the settings unchanged.
        Select Case ControlContext.Algorithm.value
            Case "Ideal" : Alg = ControlAlg.Ideal
            Case "Series" : Alg = ControlAlg.Series
            Case "Parallel" : Alg = ControlAlg.Parallel
            Case Else : Alg = ControlAlg.Other
        End Select

        ' Not silent, so an infeasible PID conversion to Series asks the user whether to keep the
        ' unconverted settings.
        ConvTuning(params, Alg, False)
        ' A declined conversion leaves Gain, IntegralTime and DerivTime at their previous values.
        If params.Alg = ControlAlg.Invalid Then Exit Sub
        Gain = params.Gain
        IntegralTime = params.IntegralTime
        DerivTime = params.DerivTime
		' Closed-loop rules keep whatever action the controller already has, unlike the open-loop
		' path, which derives it from the sign of the gain.
		Action = ControlContext.Action.value

	End Sub

    ''' <summary>
    ''' Computes settings from OpenLoopGain, TimeConstant and DeadTime by the chosen rule and
    ''' controller type, converts them to the controller's algorithm and stores gain, times and
    ''' action. Rules are written in terms of the ratio T = dead time / time constant.
    ''' </summary>
    Sub CalcParamsOpenLoop()

        Dim params As PIDTuning
        Dim Alg As ControlAlg
        Dim T As Single

        ' Worked: dead time 1 min and time constant 5 min give T = 0.2.
        T = DeadTime / TimeConstant

        ' A zero dead time would make T zero, dividing by zero and raising zero to a power below;
        ' it is held at 1e-10 instead.
        If T < 0.0000000001 Then
            T = 0.0000000001
        End If

        ' Rule formulas are taken as Ideal settings; only the Ziegler-Nichols cases switch them to
        ' Series.
        params.Alg = ControlAlg.Ideal

        Select Case cmbControllerType.Text
            Case "P"
                params.Type = ControlType.P
                Select Case cmbTuningRule.Text
                    Case "Ziegler-Nichols"
                        ' Worked: process gain 2 and T = 0.2 give a gain of 2.5.
                        params.Gain = 1 / OpenLoopGain / T
                        params.Alg = ControlAlg.Series
                    Case "Cohen-Coon"
                        params.Gain = 1 / OpenLoopGain / T * (1 + T / 3)
                    ' IMC gives no P gain, so params.Gain stays 0 and cmdCalcParams then shows
                    ' nothing; the rule combo also drops IMC whenever P is chosen.
                    Case "IMC"
                    Case "IAE"
                        params.Gain = 0.902 / OpenLoopGain / (T ^ 0.985)
                    Case "ISE"
                        params.Gain = 1.411 / OpenLoopGain / (T ^ 0.917)
                    Case "ITAE"
                        params.Gain = 0.49 / OpenLoopGain / (T ^ 1.084)
                End Select
                ' P-only results get a very long integral time and no derivative, as in the
                ' closed-loop P case.
                params.IntegralTime = 1000000
                params.DerivTime = 0
            Case "PI"
                params.Type = ControlType.PI
                Select Case cmbTuningRule.Text
                    Case "Ziegler-Nichols"
                        ' Worked: process gain 2, T = 0.2 and dead time 1 min give gain 2.25 and
                        ' integral time 3.33 min.
                        params.Gain = 0.9 / OpenLoopGain / T
                        params.IntegralTime = 3.33 * DeadTime
                        params.Alg = ControlAlg.Series
                    Case "Cohen-Coon"
                        ' Worked: process gain 2, T = 0.2 and dead time 1 min give gain about 2.29
                        ' and integral time 30.6 / 13, about 2.354 min.
                        params.Gain = 1 / OpenLoopGain / T * (0.9 + T / 12)
                        params.IntegralTime = DeadTime * (30 + 3 * T) / (9 + 20 * T)
                    Case "IMC"
                        Dim a As Object
                        ' Lambda must be at least 0.2 times the time constant and at least 1.7
                        ' times the dead time; falling short of either asks the user. Worked: time
                        ' constant 5 and dead time 1 make the larger bound 1.7 min.
                        If IMCLambda < 0.2 * TimeConstant Or IMCLambda < 1.7 * DeadTime Then
                            a = Utils.ADMsgBox("lambda is less than the recommended minimum value of at least" & vbNewLine _
                                               & "0.2 x Time constant and 1.7 x Dead time" & vbNewLine _
                                               & "Do you want to set lambda to the recommended minimum value ?" & vbNewLine _
                                               & "Select:" & vbNewLine & "  Yes to set Lambda to the recommended minimum value" & vbNewLine _
                                               & "  No to use the value you have entered" & vbNewLine & "  Cancel to not calculate tuning parameters", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or vbQuestion Or vbDefaultButton2, "lambda too small")
                            ' Cancel returns before anything is stored; No keeps the entered
                            ' lambda and falls through to the formulas.
                            If a = vbCancel Then
                                Exit Sub
                            Else
                                If a = vbYes Then
                                    ' Yes raises lambda to the larger of the two bounds and shows
                                    ' the new value in the lambda box's unit.
                                    If 0.2 * TimeConstant > 1.7 * DeadTime Then
                                        IMCLambda = 0.2 * TimeConstant
                                    Else
                                        IMCLambda = 1.7 * DeadTime
                                    End If
                                    txtIMCLambda.Text = Utils.FormatAsString(TimeFromMin(IMCLambda, cmbIMCLambdaUOM.Text), "#########0.######")
                                End If
                            End If
                        End If
                        ' Worked: time constant 5, dead time 1, process gain 2 and lambda 1.7 give
                        ' gain 11 / 6.8, about 1.618, and integral time 5.5 min.
                        params.Gain = (2 * TimeConstant + DeadTime) / (2 * OpenLoopGain * IMCLambda)
                        params.IntegralTime = TimeConstant + DeadTime / 2
                    Case "IAE"
                        ' Worked: process gain 2, T = 0.2 and time constant 5 give gain about
                        ' 2.405 and integral time about 2.635 min.
                        params.Gain = 0.984 / OpenLoopGain / (T ^ 0.986)
                        params.IntegralTime = 1.644 * TimeConstant * (T ^ 0.707)
                    Case "ISE"
                        params.Gain = 1.305 / OpenLoopGain / (T ^ 0.959)
                        params.IntegralTime = 2.033 * TimeConstant * (T ^ 0.739)
                    Case "ITAE"
                        params.Gain = 0.859 / OpenLoopGain / (T ^ 0.977)
                        params.IntegralTime = 1.484 * TimeConstant * (T ^ 0.68)
                End Select
                params.DerivTime = 0
            Case "PID"
                params.Type = ControlType.PID
                Select Case cmbTuningRule.Text
                    Case "Ziegler-Nichols"
                        params.Gain = 1.2 / OpenLoopGain / T
                        params.IntegralTime = 2 * DeadTime
                        params.DerivTime = 0.5 * DeadTime
                        params.Alg = ControlAlg.Series
                    Case "Cohen-Coon"
                        params.Gain = 1 / OpenLoopGain / T * (1.33 + T / 4)
                        params.IntegralTime = DeadTime * (32 + 6 * T) / (13 + 8 * T)
                        params.DerivTime = DeadTime * 4 / (11 + 2 * T)
                    Case "IMC"
                        Dim a As Object
                        ' For PID the dead-time factor of the minimum is 0.25 instead of 1.7, and
                        ' lambda is added to the dead time in the gain formula below.
                        If IMCLambda < 0.2 * TimeConstant Or IMCLambda < 0.25 * DeadTime Then
                            a = Utils.ADMsgBox("lambda is less than the recommended minimum value of at least" & vbNewLine _
                                               & "0.2 x Time constant and 0.25 x Dead time" & vbNewLine _
                                               & "Do you want to set lambda to the recommended minimum value ?" & vbNewLine _
                                               & "Select:" & vbNewLine & "  Yes to set Lambda to the recommended minimum value" & vbNewLine _
                                               & "  No to use the value you have entered" & vbNewLine & "  Cancel to not calculate tuning parameters", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or vbQuestion Or vbDefaultButton2, "lambda too small")
                            If a = vbCancel Then
                                Exit Sub
                            Else
                                If a = vbYes Then
                                    If 0.2 * TimeConstant > 0.25 * DeadTime Then
                                        IMCLambda = 0.2 * TimeConstant
                                    Else
                                        IMCLambda = 0.25 * DeadTime
                                    End If
                                    txtIMCLambda.Text = Utils.FormatAsString(TimeFromMin(IMCLambda, cmbIMCLambdaUOM.Text), "#########0.######")
                                End If
                            End If
                        End If
                        ' Worked: time constant 5, dead time 1, process gain 2 and lambda 1 give
                        ' gain 11 / 8 = 1.375 and integral time 5.5 min.
                        params.Gain = (2 * TimeConstant + DeadTime) / (2 * OpenLoopGain * (IMCLambda + DeadTime))
                        params.IntegralTime = TimeConstant + DeadTime / 2
                        ' Derivative time is the product over the sum of twice the time constant
                        ' and the dead time; the same example gives 5 / 11, about 0.455 min.
                        params.DerivTime = TimeConstant * DeadTime / (2 * TimeConstant + DeadTime)
                    Case "IAE"
                        params.Gain = 1.435 / OpenLoopGain / (T ^ 0.921)
                        params.IntegralTime = 1.139 * TimeConstant * (T ^ 0.749)
                        params.DerivTime = 0.482 * TimeConstant * (T ^ 1.137)
                    Case "ISE"
                        params.Gain = 1.495 / OpenLoopGain / (T ^ 0.945)
                        params.IntegralTime = 0.917 * TimeConstant * (T ^ 0.771)
                        params.DerivTime = 0.56 * TimeConstant * (T ^ 1.006)
                    Case "ITAE"
                        params.Gain = 1.357 / OpenLoopGain / (T ^ 0.947)
                        params.IntegralTime = 1.189 * TimeConstant * (T ^ 0.738)
                        params.DerivTime = 0.381 * TimeConstant * (T ^ 0.995)
                End Select
        End Select

        ' Same algorithm mapping as the closed-loop path; Other leaves the computed Ideal or
        ' Series settings unconverted.
        Select Case ControlContext.Algorithm.value
            Case "Ideal" : Alg = ControlAlg.Ideal
            Case "Series" : Alg = ControlAlg.Series
            Case "Parallel" : Alg = ControlAlg.Parallel
            Case Else : Alg = ControlAlg.Other
        End Select

        ' Not silent, so a PID conversion to Series that has no real solution asks the user what
        ' to do.
        ConvTuning(params, Alg, False)

        If params.Alg = ControlAlg.Invalid Then Exit Sub

        Gain = params.Gain
        IntegralTime = params.IntegralTime
        DerivTime = params.DerivTime

		' A negative process gain yields a negative controller gain; the sign is moved into the
		' action so the stored gain is always non-negative.
		If Gain < 0 Then
			Action = "Direct"
			Gain = -Gain
		Else
			Action = "Reverse"
		End If

    End Sub

	''' <summary>
	''' Rewrites params in place from the algorithm in params.Alg to DestType. If either is Other it
	''' does nothing, and pairs without a case, such as Ideal to Ideal, pass through unchanged. When
	''' Silent is True an infeasible Series conversion keeps the original numbers without asking.
	''' </summary>
	Private Sub ConvTuning(ByRef params As PIDTuning, ByVal DestType As ControlAlg, Optional ByVal Silent As Boolean = True)
        Dim b, c, d As Double
        If params.Alg = ControlAlg.Other Then Exit Sub
        If DestType = ControlAlg.Other Then Exit Sub
        Select Case params.Type
            ' A P controller has the same gain in every algorithm, so only the Alg tag is kept.
            Case ControlType.P
                'P Conversions
                'Same equation for all
                Select Case params.Alg
                    Case ControlAlg.Series
                        params.Alg = ControlAlg.Series
                    Case ControlAlg.Parallel
                        params.Alg = ControlAlg.Parallel
                    Case ControlAlg.Ideal
                        params.Alg = ControlAlg.Ideal
                End Select
            ' For PI, Series and Ideal settings are identical; only Parallel differs, its integral
            ' time being the ideal one divided by the gain.
            Case ControlType.PI
                'PI Conversions
                Select Case params.Alg
                    Case ControlAlg.Series
                        ' Worked: gain 2 and integral time 4 min become a Parallel integral time
                        ' of 2.
                        If DestType = ControlAlg.Parallel Then
                            params.IntegralTime = params.IntegralTime / params.Gain
                        End If
                        params.Alg = ControlAlg.Series
                    Case ControlAlg.Parallel
                        ' The reverse direction multiplies by the gain, giving back the Ideal or
                        ' Series integral time.
                        If DestType <> ControlAlg.Parallel Then
                            params.IntegralTime = params.IntegralTime * params.Gain
                        End If
                        params.Alg = ControlAlg.Parallel
                    Case ControlAlg.Ideal
                        If DestType = ControlAlg.Parallel Then
                            params.IntegralTime = params.IntegralTime / params.Gain
                        End If
                        params.Alg = ControlAlg.Ideal
                End Select
            Case ControlType.PID
                'PID Conversions
                b = params.Gain
                c = params.IntegralTime
                d = params.DerivTime
                Select Case params.Alg
                    Case ControlAlg.Series
                        Select Case DestType
                            Case ControlAlg.Ideal
                                ' Series to Ideal. Worked: gain 2, integral 4 and derivative 1
                                ' give gain 2 x 5 / 4 = 2.5, integral 5 and derivative 4 / 5 =
                                ' 0.8.
                                params.Gain = b * (c + d) / c
                                params.IntegralTime = c + d
                                params.DerivTime = c * d / (c + d)
                                params.Alg = ControlAlg.Ideal
                            Case ControlAlg.Parallel
                                params.Gain = b * (c + d) / c
                                ' Series to Parallel goes through the Ideal values, then divides
                                ' the integral time by the new gain and multiplies the derivative
                                ' time by it.
                                params.IntegralTime = (c + d) / params.Gain
                                params.DerivTime = c * d / (c + d) * params.Gain
                                params.Alg = ControlAlg.Parallel
                        End Select
                    Case ControlAlg.Ideal
                        Select Case DestType
                            Case ControlAlg.Parallel
                                ' Ideal to Parallel keeps the gain, divides the integral time by
                                ' it and multiplies the derivative time by it.
                                params.Gain = b
                                params.IntegralTime = c / params.Gain
                                params.DerivTime = d * params.Gain
                                params.Alg = ControlAlg.Parallel
                            Case ControlAlg.Series
                                ' Series settings exist only when the integral time is at least
                                ' four times the derivative time; below that the square root would
                                ' be of a negative number.
                                If c < 4 * d Then
                                    Dim v As Integer
                                    ' When silent the answer is taken as Yes, keeping the Ideal
                                    ' numbers and tagging them Series.
                                    If Not Silent Then
                                        v = CInt(MsgBox("Cannot convert from Ideal to Series due to infeasible parameters. Do you want to use the Ideal formulation parameters?", MsgBoxStyle.YesNo, "Aspen Plus Dynamics"))
                                    Else
                                        v = vbYes
                                    End If
                                    ' No marks the settings Invalid, which makes both calc methods
                                    ' stop before storing anything.
                                    If v = vbYes Then
                                        params.Gain = b
                                        params.IntegralTime = c
                                        params.DerivTime = d
                                        params.Alg = ControlAlg.Series
                                    Else
                                        params.Alg = ControlAlg.Invalid
                                    End If
                                Else
                                    ' Ideal to Series with the root of 1 - 4d/c. Worked: gain 2.5,
                                    ' integral 5 and derivative 0.8 give a root of 0.6 and back
                                    ' gain 2, integral 4 and derivative 1, inverting the Series to
                                    ' Ideal case.
                                    params.Gain = b / 2 * (1 + Math.Sqrt(1 - 4 * d / c))
                                    params.IntegralTime = c / 2 * (1 + Math.Sqrt(1 - 4 * d / c))
                                    params.DerivTime = c / 2 * (1 - Math.Sqrt(1 - 4 * d / c))
                                    params.Alg = ControlAlg.Series
                                End If
                        End Select
                    Case ControlAlg.Parallel
                        Select Case DestType
                            Case ControlAlg.Ideal
                                params.Gain = b
                                ' Parallel to Ideal is the inverse of Ideal to Parallel: the
                                ' integral time is multiplied by the gain and the derivative time
                                ' divided by it.
                                params.IntegralTime = c * params.Gain
                                params.DerivTime = d / params.Gain
                                params.Alg = ControlAlg.Ideal
                            Case ControlAlg.Series
                                ' The feasibility test here is applied to the Parallel numbers
                                ' before they are turned into Ideal ones.
                                If c < 4 * d Then
                                    Dim v As Integer
                                    If Not Silent Then
                                        v = CInt(MsgBox("Cannot convert from Parallel to Series due to infeasible parameters. Do you want to use the Parallel formulation parameters?", MsgBoxStyle.YesNo, "Aspen Plus Dynamics"))
                                    Else
                                        v = vbYes
                                    End If
                                    If v = vbYes Then
                                        params.Gain = b
                                        params.IntegralTime = c
                                        params.DerivTime = d
                                        params.Alg = ControlAlg.Series
                                    Else
                                        params.Alg = ControlAlg.Invalid
                                    End If
                                Else
                                    ' Turns the Parallel times into Ideal ones first, then uses
                                    ' the same root formulas as the Ideal to Series case.
                                    c = c * b
                                    d = d / b
                                    params.Gain = b / 2 * (1 + Math.Sqrt(1 - 4 * d / c))
                                    params.IntegralTime = c / 2 * (1 + Math.Sqrt(1 - 4 * d / c))
                                    params.DerivTime = c / 2 * (1 - Math.Sqrt(1 - 4 * d / c))
                                    params.Alg = ControlAlg.Series
                                End If
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Re-shows the stored minutes in the newly chosen unit; a blank box stays blank. The other UOM
    ''' handlers below work the same way for their own value.
    ''' </summary>
    Private Sub cmbDeadTimeUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDeadTimeUOM.SelectedIndexChanged
        If Not IsInit Then Exit Sub
        If txtDeadTime.Text <> "" Then
            txtDeadTime.Text = Utils.FormatAsString(TimeFromMin(DeadTime, cmbDeadTimeUOM.Text), "#########0.######")
        End If

    End Sub

    Private Sub cmbTimeConstantUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTimeConstantUOM.SelectedIndexChanged
        If Not IsInit Then Exit Sub
        If txtTimeConstant.Text <> "" Then
            txtTimeConstant.Text = Utils.FormatAsString(TimeFromMin(TimeConstant, cmbTimeConstantUOM.Text), "#########0.######")
        End If
    End Sub

    Private Sub cmbIntegralTimeUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbIntegralTimeUOM.SelectedIndexChanged
        If Not IsInit Then Exit Sub
        If txtIntegralTime.Text <> "" Then
            txtIntegralTime.Text = Utils.FormatAsString(TimeFromMin(IntegralTime, cmbIntegralTimeUOM.Text), "#########0.######")
        End If
    End Sub

    Private Sub cmbDerivTimeUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDerivTimeUOM.SelectedIndexChanged
        If Not IsInit Then Exit Sub
        If txtDerivTime.Text <> "" Then
            txtDerivTime.Text = Utils.FormatAsString(TimeFromMin(DerivTime, cmbDerivTimeUOM.Text), "#########0.######")
        End If
    End Sub

    ''' <summary>
    ''' IMC has no P form, so choosing it removes P, the first of the three controller types, and
    ''' any other rule puts P back. The lambda controls are enabled only for IMC.
    ''' </summary>
    Private Sub cmbTuningRule_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTuningRule.SelectedIndexChanged
        If Not IsInit Then Exit Sub
        If cmbTuningRule.Text = "IMC" Then
            ' The item counts act as state: 3 types means P is present, 2 means it has been
            ' removed, so repeated events never add or remove twice.
            If cmbControllerType.Items.Count = 3 Then
                cmbControllerType.Items.RemoveAt(0)
            End If
        Else
            If cmbControllerType.Items.Count = 2 Then
                cmbControllerType.Items.Insert(0, "P")
            End If
        End If
        lblIMCLambda.Enabled = cmbTuningRule.Text = "IMC"
        txtIMCLambda.Enabled = lblIMCLambda.Enabled
        cmbIMCLambdaUOM.Enabled = lblIMCLambda.Enabled
    End Sub

    ''' <summary>
    ''' Tyreus-Luyben is a PI-only rule, so choosing it leaves PI as the only controller type; the
    ''' other rule restores P and PID around it.
    ''' </summary>
    Private Sub cmbTuningRule2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTuningRule2.SelectedIndexChanged
        If Not IsInit Then Exit Sub
        If cmbTuningRule2.Text = "Tyreus-Luyben" Then
            If cmbControllerType2.Items.Count = 3 Then
                ' Index 2 is removed before index 0 so the earlier removal does not shift the item
                ' still to be removed.
                cmbControllerType2.Items.RemoveAt(2)
                cmbControllerType2.Items.RemoveAt(0)
            End If
        Else
            If cmbControllerType2.Items.Count = 1 Then
                cmbControllerType2.Items.Insert(0, "P")
                cmbControllerType2.Items.Insert(2, "PID")
            End If
        End If
    End Sub

    ''' <summary>
    ''' With P chosen the open-loop rule list drops IMC, its third item; any other type puts it back
    ''' at the same place. Six items means IMC is present, five that it is not.
    ''' </summary>
    Private Sub cmbControllerType_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbControllerType.SelectedIndexChanged
        If Not IsInit Then Exit Sub
        If cmbControllerType.Text = "P" Then
            If cmbTuningRule.Items.Count = 6 Then
                cmbTuningRule.Items.RemoveAt(2)
            End If
        Else
            If cmbTuningRule.Items.Count = 5 Then
                cmbTuningRule.Items.Insert(2, "IMC")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Tyreus-Luyben is offered in the closed-loop rule list only while PI is the controller type;
    ''' the count of 1 or 2 shows whether it is present.
    ''' </summary>
    Private Sub cmbControllerType2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbControllerType2.SelectedIndexChanged
        If Not IsInit Then Exit Sub
        If cmbControllerType2.Text = "PI" Then
            If cmbTuningRule2.Items.Count = 1 Then
                cmbTuningRule2.Items.Insert(1, "Tyreus-Luyben")
            End If
        Else
            If cmbTuningRule2.Items.Count = 2 Then
                cmbTuningRule2.Items.RemoveAt(1)
            End If
        End If
    End Sub

    Private Sub cmbIMCLambdaUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbIMCLambdaUOM.SelectedIndexChanged
        If Not IsInit Then Exit Sub
        If txtIMCLambda.Text <> "" Then
            txtIMCLambda.Text = Utils.FormatAsString(TimeFromMin(IMCLambda, cmbIMCLambdaUOM.Text), "#########0.######")
        End If
    End Sub

    Private Sub cmbUltimatePeriodUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUltimatePeriodUOM.SelectedIndexChanged
        If Not IsInit Then Exit Sub
        If txtUltimatePeriod.Text <> "" Then
            txtUltimatePeriod.Text = Utils.FormatAsString(TimeFromMin(UltimatePeriod, cmbUltimatePeriodUOM.Text), "#########0.######")
        End If
    End Sub

    ''' <summary>
    ''' Shows the step-test and open-loop calculation frames and hides the relay-test ones, then
    ''' rechecks which inputs the Calculate button needs.
    ''' </summary>
    Private Sub optOpenLoop_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOpenLoop.CheckedChanged
        If Not IsInit Then Exit Sub
        If eventSender.Checked Then
            frmCalcTune.Visible = True
            frmCalcTune2.Visible = False
            frmATVTest.Visible = False
            frmStepTest.Visible = True
            frmTestResults.Visible = True
            frmTestResults2.Visible = False
            CalcParamsEnabled()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the open-loop handler: shows the relay-test and closed-loop calculation frames.
    ''' </summary>
    Private Sub optClosedLoop_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optClosedLoop.CheckedChanged
        If Not IsInit Then Exit Sub
        If eventSender.Checked Then
            frmCalcTune.Visible = False
            frmCalcTune2.Visible = True
            frmATVTest.Visible = True
            frmStepTest.Visible = False
            frmTestResults.Visible = False
            frmTestResults2.Visible = True
            CalcParamsEnabled()
        End If
    End Sub

    ''' <summary>
    ''' Accepts a lambda strictly between 1e-10 and 1e12 in the chosen unit and stores it in
    ''' minutes; anything else, including text that is not a number, puts back the last good value,
    ''' unless the box is empty.
    ''' </summary>
    Private Sub txtIMCLambda_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtIMCLambda.LostFocus
        If Not IsInit Then Exit Sub
        Dim Result As Single

        Result = -1
        ' Result starts at -1 so non-numeric text fails the range test below.
        If IsNumeric(txtIMCLambda.Text) Then Result = CDbl(txtIMCLambda.Text)
        If Result > 0.0000000001 And Result < 1000000000000.0# Then
            IMCLambda = TimeToMin(Result, cmbIMCLambdaUOM.Text)
        Else
            Result = TimeFromMin(IMCLambda, cmbIMCLambdaUOM.Text)
            If Not txtIMCLambda.Text = "" Then
                txtIMCLambda.Text = Utils.FormatAsString(Result, "#########0.######")
            End If
        End If
        CalcParamsEnabled()

    End Sub

    ''' <summary>
    ''' Open-loop gain may be negative, since a negative process gain gives a Direct-acting
    ''' controller; the start value -1e15 lies outside the range so bad text is rejected.
    ''' </summary>
    Private Sub txtOpenLoopGain_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOpenLoopGain.LostFocus
        If Not IsInit Then Exit Sub
        Dim Result As Single

        Result = -1.0E+15
        If IsNumeric(txtOpenLoopGain.Text) Then Result = CDbl(txtOpenLoopGain.Text)

        If Result >= -1000000000000.0# And Result < 1000000000000.0# Then
            OpenLoopGain = Result
        Else
            If Not txtOpenLoopGain.Text = "" Then
                txtOpenLoopGain.Text = Utils.FormatAsString(OpenLoopGain, "#########0.######")
            End If
        End If

        CalcParamsEnabled()

    End Sub

    ''' <summary>
    ''' Step size must be at least 0 and below 100 percent; bad input brings back the last accepted
    ''' step. The second step box below follows the same rule for the relay amplitude.
    ''' </summary>
    Private Sub txtStepPercent_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStepPercent.LostFocus
        If Not IsInit Then Exit Sub
        Dim Result As Single

        Result = -1.0E+15
        If IsNumeric(txtStepPercent.Text) Then Result = CDbl(txtStepPercent.Text)

        If Result >= 0 And Result < 100 Then
            StepPercent = Result
        Else
            If Not txtStepPercent.Text = "" Then
                txtStepPercent.Text = Utils.FormatAsString(StepPercent, "##0.##")
            End If
        End If

    End Sub

    Private Sub txtStepPercent2_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStepPercent2.LostFocus
        If Not IsInit Then Exit Sub
        Dim Result As Single

        Result = -1.0E+15
        If IsNumeric(txtStepPercent2.Text) Then Result = CDbl(txtStepPercent2.Text)

        If Result >= 0 And Result < 100 Then
            StepPercent2 = Result
        Else
            If Not txtStepPercent2.Text = "" Then
                txtStepPercent2.Text = Utils.FormatAsString(StepPercent2, "##0.##")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Time constant may be zero or more and is stored in minutes. Worked: 90 typed with the unit s
    ''' stores 1.5.
    ''' </summary>
    Private Sub txtTimeConstant_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTimeConstant.LostFocus
        If Not IsInit Then Exit Sub
        Dim Result As Single
        Result = -1
        If IsNumeric(txtTimeConstant.Text) Then Result = CDbl(txtTimeConstant.Text)

        If Result >= 0 And Result < 1000000000000.0# Then
            TimeConstant = TimeToMin(Result, cmbTimeConstantUOM.Text)
        Else
            ' On rejection the stored minutes are shown again in the box's current unit.
            Result = TimeFromMin(TimeConstant, cmbTimeConstantUOM.Text)
            If Not txtTimeConstant.Text = "" Then
                txtTimeConstant.Text = Utils.FormatAsString(Result, "#########0.######")
            End If
        End If

        CalcParamsEnabled()

    End Sub

    ''' <summary>
    ''' Same rule as the time constant box: zero or more, stored in minutes.
    ''' </summary>
    Private Sub txtDeadTime_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDeadTime.LostFocus
        If Not IsInit Then Exit Sub
        Dim Result As Single
        Result = -1
        If IsNumeric(txtDeadTime.Text) Then Result = CDbl(txtDeadTime.Text)

        If Result >= 0 And Result < 1000000000000.0# Then
            DeadTime = TimeToMin(Result, cmbDeadTimeUOM.Text)
        Else
            Result = TimeFromMin(DeadTime, cmbDeadTimeUOM.Text)
            If Not txtDeadTime.Text = "" Then
                txtDeadTime.Text = Utils.FormatAsString(Result, "#########0.######")
            End If
        End If

        CalcParamsEnabled()

    End Sub

    ''' <summary>
    ''' Enables Calculate when the inputs of the selected method are all filled in: dead time, time
    ''' constant and gain for open loop, ultimate gain and period for closed loop. Only non-empty
    ''' text is checked, since the LostFocus handlers never leave invalid text in a box that is not
    ''' empty.
    ''' </summary>
    Private Sub CalcParamsEnabled()
        If (optOpenLoop.Checked And txtDeadTime.Text <> "" And txtTimeConstant.Text <> "" And txtOpenLoopGain.Text <> "") _
        Or (Not optOpenLoop.Checked And txtUltimateGain.Text <> "" And txtUltimatePeriod.Text <> "") Then
            cmdCalcParams.Enabled = True
        Else
            cmdCalcParams.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The status text is the test's state flag. While it reads "Testing" the method and step
    ''' controls and Start are locked, and only Finish and Cancel are enabled; any other text
    ''' reverses this.
    ''' </summary>
    Private Sub txtStatus_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStatus.TextChanged
        If Not IsInit Then Exit Sub
        frmTuningMethod.Enabled = txtStatus.Text <> "Testing"
        optOpenLoop.Enabled = txtStatus.Text <> "Testing"
        optClosedLoop.Enabled = txtStatus.Text <> "Testing"
        frmStepTest.Enabled = txtStatus.Text <> "Testing"
        frmATVTest.Enabled = txtStatus.Text <> "Testing"
        cmbStepDir.Enabled = txtStatus.Text <> "Testing"
        txtStepPercent.Enabled = txtStatus.Text <> "Testing"
        txtStepPercent2.Enabled = txtStatus.Text <> "Testing"
        lblStep.Enabled = txtStatus.Text <> "Testing"
        lblBy.Enabled = txtStatus.Text <> "Testing"
        lblOfRange.Enabled = txtStatus.Text <> "Testing"
        lblStepSize.Enabled = txtStatus.Text <> "Testing"
        lblPercentRange.Enabled = txtStatus.Text <> "Testing"
        cmdStartTest.Enabled = txtStatus.Text <> "Testing"
        cmdFinishTest.Enabled = txtStatus.Text = "Testing"
        cmdCancelTest.Enabled = txtStatus.Text = "Testing"
        staStatus.Text = txtStatus.Text
    End Sub

    ''' <summary>
    ''' Shows results only when the stored gain is not essentially zero, which hides the P-with-IMC
    ''' case and a rule with no formula. A calc method that exits early leaves the previous Gain, so
    ''' the boxes then show the previous results again.
    ''' </summary>
    Private Sub cmdCalcParams_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCalcParams.Click
        If Not IsInit Then Exit Sub
        If optOpenLoop.Checked Then
            CalcParamsOpenLoop()
        Else
            CalcParamsClosedLoop()
        End If

        ' Times are shown in each box's chosen unit; Update Controller is enabled only after
        ' results have been shown.
        If Math.Abs(Gain) > 0.0000000001 Then
            txtAction.Text = Action
            txtGain.Text = Utils.FormatAsString(Gain, "#########0.######")
            txtIntegralTime.Text = Utils.FormatAsString(TimeFromMin(IntegralTime, cmbIntegralTimeUOM.Text), "#########0.######")
            txtDerivTime.Text = Utils.FormatAsString(TimeFromMin(DerivTime, cmbDerivTimeUOM.Text), "#########0.######")
            cmdUpdateController.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Abandons a test: the controller gets back its saved mode, output and set point, and no
    ''' results are computed.
    ''' </summary>
    Private Sub cmdCancelTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelTest.Click
        If Not IsInit Then Exit Sub
        RestoreSettings()
        txtStatus.Text = "Ready to test"
    End Sub

    ''' <summary>
    ''' Ends a test by restoring the saved controller settings and fitting the samples gathered
    ''' since Start.
    ''' </summary>
    Private Sub cmdFinishTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFinishTest.Click
        If Not IsInit Then Exit Sub
        TimeLast = ControlContext.Application.Simulation.Time
        RestoreSettings()
        CalcResults()
        txtStatus.Text = "Ready to test"
    End Sub

    ''' <summary>
    ''' Turns the recorded test into loop characteristics. Open loop: the gain is the PVs change
    ''' over the OP step; the times at which PVs has made 28.3 % and 63.2 % of that change give the
    ''' time constant, 1.5 (t63 - t28), and the dead time, t63 - start - time constant. Closed loop:
    ''' over the last full cycle about the mid level, the PVs amplitude a and the relay amplitude h
    ''' give the ultimate gain 4h / (pi a), and the cycle's length the ultimate period.
    ''' </summary>
    Private Sub CalcResults()
        Dim i As Integer
        If optOpenLoop.Checked Then
            ' The step the test applied, signed by direction, in percent of span; open-loop gain
            ' is the PV change per percent of step.
            Dim StepSize As Single = If(cmbStepDir.Text = "down", -StepPercent, StepPercent)
            Dim dPV As Single = PVsLast - PVsStart
            ' With no PV change there is nothing to fit, and the reach times below would divide by
            ' zero.
            If dPV = 0 Then
                Utils.ADMsgBox("The PV did not change during the test.", MsgBoxStyle.Exclamation, "No test results")
                Exit Sub
            End If
            ' Absolute changes let the same fit work for a PV that falls. Worked: PV from 50 to 60
            ' after a 5 percent step gives gain 2; reach times 2.0 and 4.0 min after a start at 0
            ' give time constant 3 and dead time 4 - 0 - 3 = 1.
            Dim t28 As Single = TimeToReach(0.283 * Math.Abs(dPV))
            Dim t63 As Single = TimeToReach(0.632 * Math.Abs(dPV))
            OpenLoopGain = dPV / StepSize
            TimeConstant = 1.5 * (t63 - t28)
            ' Dead time is held at zero or more when the fitted time constant exceeds the time to
            ' 63 percent.
            DeadTime = Math.Max(t63 - TimeStart - TimeConstant, 0)
            txtOpenLoopGain.Text = Utils.FormatAsString(OpenLoopGain, "#########0.######")
            txtTimeConstant.Text = Utils.FormatAsString(TimeFromMin(TimeConstant, cmbTimeConstantUOM.Text), "#########0.######")
            txtDeadTime.Text = Utils.FormatAsString(TimeFromMin(DeadTime, cmbDeadTimeUOM.Text), "#########0.######")
        Else
            ' Upward crossings of the midpoint between highest and lowest PV mark the cycles; each
            ' crossing time is interpolated between the two samples around it.
            Dim Mid As Single = (TestPVs.Max() + TestPVs.Min()) / 2
            Dim Crossings As New List(Of Single)
            Dim CrossingIndex As New List(Of Integer)
            For i = 1 To TestPVs.Count - 1
                If TestPVs(i - 1) < Mid And TestPVs(i) >= Mid Then
                    Crossings.Add(TimeBetween(i, (Mid - TestPVs(i - 1)) / (TestPVs(i) - TestPVs(i - 1))))
                    CrossingIndex.Add(i)
                End If
            Next
            ' Two upward crossings bound one full cycle; fewer means the oscillation was never
            ' completed.
            If Crossings.Count < 2 Then
                Utils.ADMsgBox("The PV did not complete a cycle during the test.", MsgBoxStyle.Exclamation, "No test results")
                Exit Sub
            End If
            ' The last two crossings are used, so the latest and most settled cycle is measured.
            i = CrossingIndex.Count - 2
            ' GetRange takes a start index and a count, here the samples from one crossing up to
            ' just before the next.
            Dim Cycle = TestPVs.GetRange(CrossingIndex(i), CrossingIndex(i + 1) - CrossingIndex(i))
            ' h is the relay amplitude set when the test started. Worked: h = 5 and a cycle from
            ' 48 to 52 give an amplitude of 2 and an ultimate gain of 20 / (2 pi), about 3.18.
            UltimateGain = 4 * ControlContext.h.value / (Math.PI * (Cycle.Max() - Cycle.Min()) / 2)
            ' Worked: crossings at 10.2 and 14.0 min give a period of 3.8 min.
            UltimatePeriod = Crossings(i + 1) - Crossings(i)
            txtUltimateGain.Text = Utils.FormatAsString(UltimateGain, "#########0.######")
            txtUltimatePeriod.Text = Utils.FormatAsString(TimeFromMin(UltimatePeriod, cmbUltimatePeriodUOM.Text), "#########0.######")
        End If
        ' Filling the result boxes may make Calculate usable, so its state is rechecked.
        CalcParamsEnabled()
    End Sub

    ''' <summary>
    ''' The first recorded time, interpolated between samples, at which PVs is Change away from
    ''' its value at the start.
    ''' </summary>
    Private Function TimeToReach(ByVal Change As Single) As Single
        ' Scans samples in order for the first whose distance from the start PV reaches Change.
        ' The first sample equals the start PV and each earlier sample fell short, so After is
        ' always greater than Before at a hit, and the fraction lies in (0, 1].
        Dim i As Integer
        Dim Before, After As Single
        For i = 1 To TestPVs.Count - 1
            Before = Math.Abs(TestPVs(i - 1) - PVsStart)
            After = Math.Abs(TestPVs(i) - PVsStart)
            If After >= Change Then
                Return TimeBetween(i, (Change - Before) / (After - Before))
            End If
        Next
        ' If the PV never gets that far, the last recorded time is returned.
        Return TestTimes(TestTimes.Count - 1)
    End Function

    ''' <summary>
    ''' The time the given fraction of the way from recorded sample i - 1 to sample i.
    ''' </summary>
    Private Function TimeBetween(ByVal i As Integer, ByVal Fraction As Single) As Single
        ' Linear interpolation. Worked: samples at 2 and 3 min with fraction 0.25 give 2.25 min.
        Return TestTimes(i - 1) + (TestTimes(i) - TestTimes(i - 1)) * Fraction
    End Function

    ''' <summary>
    ''' Writes back the values saved by cmdStartTest, putting the controller back in the mode,
    ''' output and set point it had before the test.
    ''' </summary>
    Private Sub RestoreSettings()
        ControlContext.AutoMan.value = AutoManStart
        ControlContext.OPman.value = OPmanStart
        ControlContext.SP.value = SPStart
    End Sub

    ''' <summary>
    ''' Starts a test: marks the status "Testing", saves the controller state, records the first
    ''' sample, and either steps the manual output by a percentage of its span or starts the relay
    ''' test. Samples then come from OnStepComplete.
    ''' </summary>
    Private Sub cmdStartTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStartTest.Click
        If Not IsInit Then Exit Sub
        Dim CommInt As Single
        Dim OPMin, OPmax, OPmanLast As Single
        Dim a As Object
        txtStatus.Text = "Testing"
        CommInt = ControlContext.Application.Simulation.CommunicationInterval
        OPMin = ControlContext.OPmin.value
        OPmax = ControlContext.OPmax.value
        OPmanStart = ControlContext.OPman.value
        SPStart = ControlContext.SP.value
        AutoManStart = ControlContext.AutoMan.value
        ' Simulation time is converted from hours to minutes, the unit of every time in the sample
        ' lists.
        TimeStart = TimeToMin(CSng(ControlContext.Application.Simulation.Time), "hr")
        PVsStart = ControlContext.PVs.value
        TimeLast = TimeStart
        PVsLast = PVsStart
        ' Each test starts with empty lists holding only the start sample, which TimeToReach
        ' relies on as index 0.
        TestTimes.Clear()
        TestPVs.Clear()
        TestTimes.Add(TimeStart)
        TestPVs.Add(PVsStart)

        If optOpenLoop.Checked Then
            ' Mode 1 is set before the step so the new manual output takes effect.
            ControlContext.AutoMan.value = 1
            ' The step is a percentage of the output span, the last one the step box accepted.
            ' Worked: 5 percent of a 0 to 100 range is 5, added to or taken from the current
            ' manual output.
            OPmanLast = StepPercent * (OPmax - OPMin) / 100
            ' Worked: 5 percent of a span from 0 to 100 is 5, so a manual output of 40 steps to 45
            ' up or 35 down.
            If cmbStepDir.Text = "up" Then
                OPmanLast = ControlContext.OPman.value + OPmanLast
                ' Stepping past the output limit asks first; the default button is No.
                If OPmanLast > OPmax Then
                    a = Utils.ADMsgBox("The stepped value is larger than the maximum output." & vbNewLine & "Do you want to continue anyway ?", MsgBoxStyle.YesNo Or vbQuestion Or vbDefaultButton2, "Output at upper limit")
                    ' Declining runs the Cancel handler, which restores the saved mode, output and
                    ' set point and resets the status, so the test never runs.
                    If a = vbNo Then cmdCancelTest_Click(cmdCancelTest, New System.EventArgs()) : Exit Sub
                End If
                ControlContext.OPman.value = OPmanLast
            Else
                OPmanLast = ControlContext.OPman.value - OPmanLast
                If OPmanLast < OPMin Then
                    a = Utils.ADMsgBox("The stepped value is less than the minimum output." & vbNewLine & "Do you want to continue anyway ?", MsgBoxStyle.YesNo Or vbQuestion Or vbDefaultButton2, "Output at lower limit")
                    If a = vbNo Then cmdCancelTest_Click(cmdCancelTest, New System.EventArgs()) : Exit Sub
                End If
                ControlContext.OPman.value = OPmanLast
            End If
        Else
            ' The relay amplitude is passed as the last percentage the box accepted.
            ControlContext.h.value = StepPercent2
            '2 = Closed loop ATV test
            ControlContext.AutoMan.value = 2
        End If


    End Sub

    ''' <summary>
    ''' Writes the shown action and the stored gain and times to the controller, but only when its
    ''' algorithm is Ideal, Series or Parallel, the forms ConvTuning produces.
    ''' </summary>
    Private Sub cmdUpdateController_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdateController.Click
        If Not IsInit Then Exit Sub
        ControlContext.Action.value = txtAction.Text
        ' Units are set on the controller's time variables before their values are written.
        If ControlContext.Algorithm.value = "Ideal" Or ControlContext.Algorithm.value = "Series" Or ControlContext.Algorithm.value = "Parallel" Then
            ControlContext.IntegralTime.Units = cmbIntegralTimeUOM.Text
            ControlContext.DerivTime.Units = cmbDerivTimeUOM.Text
            ControlContext.Gain.value = Gain
            ControlContext.IntegralTime.value = IntegralTime
            ControlContext.DerivTime.value = DerivTime
        Else
            Utils.ADMsgBox("Autotuning method currently do not support" & vbNewLine & "industrial vendor's PID control algorithms.", MsgBoxStyle.Exclamation, "Error in updating controller")
        End If
    End Sub

    ''' <summary>
    ''' Ultimate gain is accepted between -1e12 and 1e12; a rejected entry restores the last good
    ''' value.
    ''' </summary>
    Private Sub txtUltimateGain_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUltimateGain.LostFocus
        If Not IsInit Then Exit Sub
        Dim Result As Single

        Result = -1.0E+15
        If IsNumeric(txtUltimateGain.Text) Then Result = CDbl(txtUltimateGain.Text)

        If Result >= -1000000000000.0# And Result < 1000000000000.0# Then
            UltimateGain = Result
        Else
            If Not txtUltimateGain.Text = "" Then
                txtUltimateGain.Text = Utils.FormatAsString(UltimateGain, "#########0.######")
            End If
        End If

        CalcParamsEnabled()

    End Sub

    ''' <summary>
    ''' Ultimate period must be zero or more and is stored in minutes, like the other times.
    ''' </summary>
    Private Sub txtUltimatePeriod_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUltimatePeriod.LostFocus
        If Not IsInit Then Exit Sub
        Dim Result As Single

        Result = -1
        If IsNumeric(txtUltimatePeriod.Text) Then Result = CDbl(txtUltimatePeriod.Text)

        If Result >= 0 And Result < 1000000000000.0# Then
            UltimatePeriod = TimeToMin(Result, cmbUltimatePeriodUOM.Text)
        Else
            Result = TimeFromMin(UltimatePeriod, cmbUltimatePeriodUOM.Text)
            If Not txtUltimatePeriod.Text = "" Then
                txtUltimatePeriod.Text = Utils.FormatAsString(Result, "#########0.######")
            End If
        End If

        CalcParamsEnabled()

    End Sub


    ''' <summary>
    ''' Converts minutes to the unit s, min or hr; any other text matches no case and returns 0.
    ''' Worked: 1.5 min is 90 s or 0.025 hr.
    ''' </summary>
    Private Function TimeFromMin(ByRef ValMin As Single, ByRef UOM As String) As Single

        Select Case UOM
            Case "s"
                TimeFromMin = ValMin * 60
            Case "min"
                TimeFromMin = ValMin
            Case "hr"
                TimeFromMin = ValMin / 60
        End Select

    End Function

    ''' <summary>
    ''' Inverse of TimeFromMin: converts a value in s, min or hr to minutes, with 0 for an unknown
    ''' unit. Worked: 2 hr is 120 min.
    ''' </summary>
    Private Function TimeToMin(ByRef Value As Single, ByRef UOM As String) As Single

        Select Case UOM
            Case "s"
                TimeToMin = Value / 60
            Case "min"
                TimeToMin = Value
            Case "hr"
                TimeToMin = Value * 60
        End Select

    End Function

    ''' <summary>
    ''' Copies a variable's units into a combo unless the combo has focus, so a choice in progress
    ''' is not overwritten.
    ''' </summary>
    Private Sub UpdateUOMcmb(ByRef Variable As Object, ByRef CmbBox As System.Windows.Forms.ComboBox)
        Dim UOM As String
        ' Any failure, such as an object without Units, is ignored and the combo keeps its text.
        On Error Resume Next
        UOM = Variable.Units
        If Not IsActive(CmbBox) Then
            CmbBox.Text = UOM
        End If
    End Sub

    ''' <summary>
    ''' True while the control has input focus.
    ''' </summary>
    Private Function IsActive(ByRef Con As System.Windows.Forms.Control) As Boolean
        IsActive = Con.Focused
    End Function

    Private Sub Tune_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If IsInit = False Then Exit Sub   'Can sometimes get into problems with these kinda functions before form is initialized completely
        Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
        On Error GoTo LocalErr
        ' Enter commits the active box by running its LostFocus handler without moving focus. Enter is
        ' swallowed in every control, including the ultimate gain and period boxes, which have no
        ' entry in this list. Other keys pass through unchanged.
        If KeyAscii = Keys.Return Then
            Select Case Me.ActiveControl.Name
                Case "txtOpenLoopGain"
                    txtOpenLoopGain_LostFocus(txtOpenLoopGain, New System.EventArgs())
                    KeyAscii = 0
                Case "txtTimeConstant"
                    txtTimeConstant_LostFocus(txtTimeConstant, New System.EventArgs())
                    KeyAscii = 0
                Case "txtDeadTime"
                    txtDeadTime_LostFocus(txtDeadTime, New System.EventArgs())
                    KeyAscii = 0
                Case "txtIMCLambda"
                    txtIMCLambda_LostFocus(txtIMCLambda, New System.EventArgs())
                    KeyAscii = 0
                Case "txtStepPercent"
                    txtStepPercent_LostFocus(txtStepPercent, New System.EventArgs())
                    KeyAscii = 0
                Case "txtStepPercent2"
                    txtStepPercent2_LostFocus(txtStepPercent2, New System.EventArgs())
                    KeyAscii = 0
                Case Else
                    KeyAscii = 0
            End Select
        End If
        GoTo SetKey

        '''Standard error stuff
LocalErr:
        If Err.Number <> 91 Then '91 is a non-error raised if Escape or can't find field, things like that
            Utils.ADMsgBox("Untrapped Error " & Err.Number)
        End If
SetKey:
        ' A key set to 0 becomes a null character and is marked handled, so the control does no
        ' default processing of it.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

#Region "VBCL IAspenModelerEvents interface procedures"

	''' <summary>
	''' Runs after each simulation step. While a test is on it appends the time in minutes and the
	''' current PV, so each host step adds one sample, and PVsLast tracks the latest PV.
	''' </summary>
	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnStepComplete() Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnStepComplete
		Dim TimeNext As Single
		If (txtStatus.Text = "Testing") Then
			TimeNext = TimeToMin(CSng(ControlContext.Application.Simulation.Time), "hr")
			PVsLast = ControlContext.PVs.value
			TestTimes.Add(TimeNext)
			TestPVs.Add(PVsLast)
		End If
		' TimePrevious takes the sample time only when a test is on; otherwise TimeNext still
		' holds its default of 0.
		TimePrevious = TimeNext
	End Sub

	''' <summary>
	''' The remaining modeler events are required by the interface but do nothing here; only step
	''' completion feeds the test.
	''' </summary>
	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnOpened(ByVal sPath As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnOpened
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnDeletedBlock(ByVal sBlockName As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnDeletedBlock
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnDeletedStream(ByVal sStreamName As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnDeletedStream
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnHasQuit() Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnHasQuit
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnHasSaved() Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnHasSaved
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnNew() Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnNew
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnNewBlock(ByVal sBlockName As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnNewBlock
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnNewStream(ByVal sStreamName As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnNewStream
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnRunModeChanged(ByVal sRunMode As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnRunModeChanged
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnRunPaused() Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnRunPaused
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnRunStarted() Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnRunStarted
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnSavedAs(ByVal sPath As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnSavedAs
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnStreamConnected(ByVal sStreamName As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnStreamConnected
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnStreamDisconnected(ByVal sStreamName As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnStreamDisconnected
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnUomSetChanged(ByVal sUomSetName As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnUomSetChanged
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnUserChangedVariable(ByVal sVariableName As Object, ByVal sAttributeName As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnUserChangedVariable
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnRewindorCopyValues() Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnRewindorCopyValues
	End Sub

	Private Sub AspenCustomModelerLibrary_IAspenModelerEvents_OnUserEvent(ByVal sUserString As Object) Implements AspenCustomModelerLibrary.IAspenModelerEvents.OnUserEvent
	End Sub

#End Region


End Class
