''' <summary>
''' Runs the Tune view on a PIDIncr block stepped in 0.1 min intervals, feeding PVs one host step at
''' a time through StepComplete. An open-loop step test and a closed-loop relay test each start from
''' the view, play a known process response, and finish by reading back the identified model. Other
''' tests check tuning rules, unit display, rule lists and cancel. The constructor builds the block
''' and view, so each xUnit test starts fresh.
''' </summary>
Public Class TuneTests
    Inherits Hosting

    Private ReadOnly Blk As New Block("PIDIncr")
    Private ReadOnly View As AMPID.Tune

    Public Sub New()
        Blk.ActiveDocument.CommunicationInterval = 0.1 / 60
        View = Open(Of AMPID.Tune)(Blk, "Tune")
    End Sub

    ''' <summary>Plays PVs through 60 min of host steps of 0.1 min, as PVs(t) after the start.</summary>
    Private Sub PlayProcess(ByVal PVs As Func(Of Double, Double))
        For k = 1 To 600
            Blk.Resolve("PVs").value = PVs(k * 0.1)
            Blk.ActiveDocument.StepComplete()
        Next
    End Sub

    Private Shared Function Shown(ByVal Box As TextBox) As Double
        Return CDbl(Box.Text)
    End Function

    <Fact>
    Public Sub StepTestGivesTheProcessModelAndCalculateTunesTheController()
        ' A blank step size keeps the default, which moves OPman from 50 to 55 in manual.
        Leave(View.txtStepPercent, "")
        View.cmdStartTest.PerformClick()
        Assert.Equal(1.0, Blk.Resolve("AutoMan").value)
        Assert.Equal(55.0, Blk.Resolve("OPman").value)
        ' The played PV is a first-order response to the 5 % step, with gain 2, time constant 10
        ' and dead time 2. The identified 1.994, 9.945 and 2.0 approximate these.
        PlayProcess(Function(t) 50 + If(t > 2, 2 * 5 * (1 - Math.Exp(-(t - 2) / 10)), 0))
        View.cmdFinishTest.PerformClick()
        ' Finishing returns to auto, with OPman back at 50 and SP at 50.
        Assert.Equal(0.0, Blk.Resolve("AutoMan").value)
        Assert.Equal(50.0, Blk.Resolve("OPman").value)
        Assert.Equal(50.0, Blk.Resolve("SP").value)
        Assert.Equal(1.994, Shown(View.txtOpenLoopGain), 0.001)
        Assert.Equal(9.945, Shown(View.txtTimeConstant), 0.001)
        Assert.Equal(2.0, Shown(View.txtDeadTime), 0.001)

        Leave(View.txtOpenLoopGain, "2")
        Leave(View.txtTimeConstant, "10")
        Leave(View.txtDeadTime, "2")
        View.sstTune.SelectedIndex = 1
        Leave(View.txtIMCLambda, "4")
        ' The expected 11 equals the time constant plus half the dead time, and 1.375 equals 11 /
        ' (2 × 4) with λ 4 and process gain 2.
        View.cmdCalcParams.PerformClick()
        Assert.Equal(1.375, Shown(View.txtGain), 5)
        Assert.Equal(11.0, Shown(View.txtIntegralTime), 5)
        Blk.Resolve("Action").value = "Direct"
        ' With a positive process gain, the update replaces the Direct action set above with
        ' Reverse and writes the gain and integral time.
        View.cmdUpdateController.PerformClick()
        Assert.Equal("Reverse", Blk.Resolve("Action").value)
        Assert.Equal(1.375, CDbl(Blk.Resolve("Gain").value), 5)
        Assert.Equal(11.0, CDbl(Blk.Resolve("IntegralTime").value), 5)
    End Sub

    <Fact>
    Public Sub RelayTestGivesTheUltimateGainAndPeriod()
        View.optClosedLoop.Checked = True
        View.cmdStartTest.PerformClick()
        Assert.Equal(2.0, Blk.Resolve("AutoMan").value)
        Assert.Equal(5.0, Blk.Resolve("h").value)
        PlayProcess(Function(t) 50 + 2 * Math.Sin(2 * Math.PI * t / 8))
        View.cmdFinishTest.PerformClick()
        ' An oscillation of amplitude 2 and period 8 with h 5 gives 4 × 5 / (π × 2) ≈ 3.183 as
        ' ultimate gain, and 8 as period.
        Assert.Equal(3.183, Shown(View.txtUltimateGain), 0.001)
        Assert.Equal(8.0, Shown(View.txtUltimatePeriod), 0.001)
    End Sub

    <Fact>
    Public Sub ATestWithoutAResponseGivesNoResults()
        View.cmdStartTest.PerformClick()
        ' A flat PV, and in closed loop a steady ramp, give nothing to fit. Each finish therefore
        ' shows one "No test results" box and leaves the result boxes empty.
        PlayProcess(Function(t) 50)
        Assert.Equal({"No test results"}, Answering(Sub() View.cmdFinishTest.PerformClick()))
        Assert.Equal("", View.txtOpenLoopGain.Text)
        Assert.Equal(0.0, Blk.Resolve("AutoMan").value)

        View.optClosedLoop.Checked = True
        View.cmdStartTest.PerformClick()
        PlayProcess(Function(t) 50 + t / 10)
        Assert.Equal({"No test results"}, Answering(Sub() View.cmdFinishTest.PerformClick()))
        Assert.Equal("", View.txtUltimateGain.Text)
    End Sub

    <Fact>
    Public Sub TuningIsConvertedToTheControllersAlgorithm()
        View.optClosedLoop.Checked = True
        Leave(View.txtUltimateGain, "3.4")
        Leave(View.txtUltimatePeriod, "8")
        View.sstTune.SelectedIndex = 1
        Choose(View.cmbTuningRule2, "Ziegler-Nichols")
        Choose(View.cmbControllerType2, "PID")
        View.cmdCalcParams.PerformClick()
        Assert.Equal({2.5, 5, 0.8}, {Shown(View.txtGain), Shown(View.txtIntegralTime), Shown(View.txtDerivTime)}.Select(Function(x) Math.Round(x, 4)))

        Blk.Resolve("Algorithm").value = "Series"
        View.optOpenLoop.Checked = True
        Leave(View.txtOpenLoopGain, "0.4")
        Leave(View.txtTimeConstant, "4")
        Leave(View.txtDeadTime, "2")
        Choose(View.cmbControllerType, "PID")
        Leave(View.txtIMCLambda, "1")
        View.cmdCalcParams.PerformClick()
        ' For Series, the expected values equal 4 / (0.4 × (1 + 2)) for the gain, the time
        ' constant 4 for Ti, and half the dead time, 1, for Td.
        Assert.Equal({3.3333, 4, 1}, {Shown(View.txtGain), Shown(View.txtIntegralTime), Shown(View.txtDerivTime)}.Select(Function(x) Math.Round(x, 4)))

        Blk.Resolve("Algorithm").value = "Parallel"
        Choose(View.cmbTuningRule, "Ziegler-Nichols")
        Choose(View.cmbControllerType, "PI")
        View.cmdCalcParams.PerformClick()
        ' For Parallel, the expected 4.5 is 0.9 × 4 / (0.4 × 2), and 1.48 is the Ti of 3.33 × 2
        ' divided by that gain.
        Assert.Equal({4.5, 1.48}, {Shown(View.txtGain), Shown(View.txtIntegralTime)}.Select(Function(x) Math.Round(x, 4)))
    End Sub

    <Fact>
    Public Sub RuleListsFollowTheChoices()
        Assert.Equal({"IMC", "PI", "Tyreus-Luyben", "PI"}, {View.cmbTuningRule.Text, View.cmbControllerType.Text, View.cmbTuningRule2.Text, View.cmbControllerType2.Text})
        ' The open-loop controller list starts as PI and PID. ISE adds P, IMC removes it again,
        ' and the closed-loop list offers only PI.
        Assert.Equal({"PI", "PID"}, View.cmbControllerType.Items.Cast(Of String))
        Choose(View.cmbControllerType, "PID")
        Choose(View.cmbTuningRule, "ISE")
        Assert.Contains("P", View.cmbControllerType.Items.Cast(Of String))
        Choose(View.cmbTuningRule, "IMC")
        Assert.DoesNotContain("P", View.cmbControllerType.Items.Cast(Of String))
        Assert.Equal({"PI"}, View.cmbControllerType2.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub EntriesAreShownInTheChosenUnitAndBadOnesRestored()
        Leave(View.txtTimeConstant, "1.5")
        Choose(View.cmbTimeConstantUOM, "s")
        ' 1.5 min shown in seconds is 90, and unparseable text restores that 90.
        Assert.Equal("90", View.txtTimeConstant.Text)
        Leave(View.txtTimeConstant, "abc")
        Assert.Equal("90", View.txtTimeConstant.Text)
    End Sub

    <Fact>
    Public Sub CancelRestoresTheController()
        View.cmdStartTest.PerformClick()
        Assert.Equal("Testing", View.txtStatus.Text)
        ' Cancel puts the block back in auto at OPman 50 and resets the status text.
        View.cmdCancelTest.PerformClick()
        Assert.Equal(0.0, Blk.Resolve("AutoMan").value)
        Assert.Equal(50.0, Blk.Resolve("OPman").value)
        Assert.Equal("Ready to test", View.txtStatus.Text)
    End Sub
End Class
