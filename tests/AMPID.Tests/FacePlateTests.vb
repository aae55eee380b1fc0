''' <summary>
''' Drives each of the four face plates (PID and PIDIncr, full and compact) through its boxes, mode
''' options and PV menu. It checks what each plate writes to the block and how it shows the block's
''' state. Shared helpers hold the checks the plates have in common, with PVmax set to 200 so
''' percentages come out whole. Further tests cover percent conversion and clamping of SPs, the
''' nudge on an entry equal to the current value, the percent flags, a single warning for a small
''' range, the launch buttons, and failed updates reported with the view's timer stopped.
''' </summary>
Public Class FacePlateTests
    Inherits Hosting

    Private Shared Function Value(ByVal Blk As Block, ByVal Name As String) As Object
        ' The value is read as the block holds it, so asserts compare it with a double, a string
        ' or a boolean as the variable needs.
        Return Blk.Resolve(Name).value
    End Function

    ' With PVmax 200, an SP of 100 is 50 % of the range; text that is no number writes nothing.
    Private Shared Sub EnterSetPoint(ByVal Blk As Block, ByVal Box As TextBox)
        Enter(Box, "100")
        Assert.Equal(100.0, Value(Blk, "SP"))
        Assert.Equal(100.0, Value(Blk, "SPo"))
        Assert.Equal(50.0, Value(Blk, "SPs"))
        ' Leave commits on focus loss, so the rejected text tests that path rather than Enter.
        Leave(Box, "abc")
        Assert.Equal(100.0, Value(Blk, "SP"))
        Assert.Equal(100.0, Value(Blk, "SPo"))
    End Sub

    ' In percent an OP of 40 is 40 % of the range; text that is no number then leaves OP where the
    ' block has since put it.
    Private Shared Sub EnterOutputInPercent(ByVal Blk As Block, ByVal Box As TextBox)
        Blk.Resolve("PercentOP").value = True
        Enter(Box, "40")
        Assert.Equal(40.0, Value(Blk, "OPman"))
        ' OP is moved after the entry, so the assert shows that the rejected text writes nothing
        ' rather than restoring 40.
        Blk.Resolve("OP").value = 45
        Leave(Box, "abc")
        Assert.Equal(45.0, Value(Blk, "OP"))
    End Sub

    ' Opens the PV label's menu as a right-click does, lets it paint and chooses Percent: the PV
    ' box then shows the block's PVs.
    Private Shared Sub ShowPVInPercent(ByVal Blk As Block, ByVal Label As Label, ByVal Percent As ToolStripMenuItem, ByVal PV As TextBox)
        Blk.Resolve("PVs").value = 25
        ' Raising OnMouseDown with the right button runs the label's own handler before the menu
        ' is shown at its corner. The pause then lets the menu paint before Percent is clicked.
        Raise(Label, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        Label.ContextMenuStrip.Show(Label, Point.Empty)
        Pump(200)
        Percent.PerformClick()
        Pump()
        ' PVs was set to 25, so in percent the PV box shows 25.
        Assert.Equal("25", PV.Text)
    End Sub

    ' In auto the SP box is editable and the OP box read-only; each looks it.
    Private Shared Sub AssertAutoColours(ByVal SP As TextBox, ByVal OP As TextBox)
        Assert.Equal(SystemColors.Window, SP.BackColor)
        Assert.Equal(SystemColors.Control, OP.BackColor)
    End Sub

    <Fact>
    Public Sub FacePlateShowsAndTakesEntries()
        Dim Blk As New Block("PID")
        Blk.Resolve("PVmax").value = 200
        Dim View = Open(Of AMPID.FacePlate)(Blk, "FacePlate")
        Pump()
        ' OpenView titles the window with the block and view names, so a bare block name shows
        ' that the face plate retitles its form.
        Assert.Equal("PID1", View.FindForm().Text)
        Assert.Equal("50", View.txtSP.Text)
        ' PV is shown with one decimal where SP has none.
        Assert.Equal("50.0", View.txtPV.Text)
        ' With SP 50 and PVmax 200, the set-point bar is 25 wide.
        Assert.Equal(25, View.tbx_SP.Width)
        Assert.Equal("Set Point", View.ToolTip1.GetToolTip(View.lblSP))
        Assert.True(View.rd_Auto.Checked)
        Assert.True(View.txtOP.ReadOnly)
        AssertAutoColours(View.txtSP, View.txtOP)

        EnterSetPoint(Blk, View.txtSP)

        View.rd_Manual.Checked = True
        ' Manual writes 1 to AutoMan and opens the OP box for entry.
        Assert.Equal(1.0, Value(Blk, "AutoMan"))
        Assert.False(View.txtOP.ReadOnly)
        Enter(View.txtOP, "30")
        Assert.Equal(30.0, Value(Blk, "OPman"))
        Assert.Equal(30.0, Value(Blk, "OP"))
        Assert.Equal(30.0, Value(Blk, "OPs"))
        EnterOutputInPercent(Blk, View.txtOP)
        ShowPVInPercent(Blk, View.lblPV, View.mnuPercent, View.txtPV)
    End Sub

    <Fact>
    Public Sub FacePlateIncrShowsAndTakesEntries()
        Dim Blk As New Block("PIDIncr")
        Blk.Resolve("PVmax").value = 200
        Dim View = Open(Of AMPID.FacePlateIncr)(Blk, "FacePlate")
        Pump()
        Assert.Equal("PIDIncr1", View.FindForm().Text)
        Assert.Equal("50", View.txtSP.Text)
        ' SP 50 is a quarter of 200, so the SP bar is a quarter of its background bar's width,
        ' rounded down by integer division.
        Assert.Equal(View.tbx_SPB.Width \ 4, View.tbx_SP.Width)
        AssertAutoColours(View.txtSP, View.txtOP)

        EnterSetPoint(Blk, View.txtSP)

        View.rd_Manual.Checked = True
        Assert.False(View.txtOP.ReadOnly)
        Enter(View.txtOP, "30")
        Assert.Equal(30.0, Value(Blk, "OPman"))
        ' The Incr plate's OP entry lands in OPman, OPss and OPs.
        Assert.Equal(30.0, Value(Blk, "OPss"))
        Assert.Equal(30.0, Value(Blk, "OPs"))
        EnterOutputInPercent(Blk, View.txtOP)

        ' With InitMaster at Yes, Cascade writes 0 to AutoMan and 1 to Cascade, and it makes the
        ' SP box read-only.
        Blk.Resolve("InitMaster").value = "Yes"
        View.rd_Cascade.Checked = True
        Assert.Equal(0.0, Value(Blk, "AutoMan"))
        Assert.Equal(1.0, Value(Blk, "Cascade"))
        Assert.True(View.txtSP.ReadOnly)
        ShowPVInPercent(Blk, View.lblPV, View.mnuPercent, View.txtPV)
    End Sub

    <Fact>
    Public Sub CompactFacePlateShowsAndTakesEntries()
        Dim Blk As New Block("PID")
        Blk.Resolve("PVmax").value = 200
        Dim View = Open(Of AMPID.CompactFacePlate)(Blk, "CompactFacePlate")
        Pump()
        Assert.Equal("PID1", View.FindForm().Text)
        Assert.Equal("50", View.txtSP.Text)
        Assert.True(View._OptMode_0.Checked)
        AssertAutoColours(View.txtSP, View.txtOP)

        EnterSetPoint(Blk, View.txtSP)

        View._OptMode_1.Checked = True
        Assert.Equal(1.0, Value(Blk, "AutoMan"))
        Enter(View.txtOP, "30")
        Assert.Equal(30.0, Value(Blk, "OP"))
        Assert.Equal(30.0, Value(Blk, "OPs"))
        EnterOutputInPercent(Blk, View.txtOP)
        ' Bumpless at Yes makes the SP box read-only once the view's timer has ticked, hence the
        ' pump.
        Blk.Resolve("Bumpless").value = "Yes"
        Pump()
        Assert.True(View.txtSP.ReadOnly)
        ShowPVInPercent(Blk, View.lblPV, View.mnuPercent, View.txtPV)
    End Sub

    <Fact>
    Public Sub CompactFacePlateIncrShowsAndTakesEntries()
        Dim Blk As New Block("PIDIncr")
        Blk.Resolve("PVmax").value = 200
        Dim View = Open(Of AMPID.CompactFacePlateIncr)(Blk, "CompactFacePlate")
        Pump()
        Assert.Equal("PIDIncr1", View.FindForm().Text)
        ' OP starts at 50, shown with one decimal.
        Assert.Equal("50.0", View.txtOP.Text)
        AssertAutoColours(View.txtSP, View.txtOP)

        EnterSetPoint(Blk, View.txtSP)

        View._OptMode_1.Checked = True
        Enter(View.txtOP, "30")
        Assert.Equal(30.0, Value(Blk, "OPss"))
        Assert.Equal(30.0, Value(Blk, "OPs"))
        EnterOutputInPercent(Blk, View.txtOP)
        ' The third mode option selects cascade, writing 1 to Cascade.
        View._OptMode_2.Checked = True
        Assert.Equal(1.0, Value(Blk, "Cascade"))
        Assert.True(View.txtSP.ReadOnly)
        ShowPVInPercent(Blk, View.lblPV, View.mnuPercent, View.txtPV)
    End Sub

    ' A block of the other model lacks variables that the view reads, so each update fails. The
    ' view reports it with its timer stopped under the box; the test stops it there as well, so a
    ' view that leaves it running shows no second box before the window closes.
    Private Shared Sub ReportsAFailedUpdate(ByVal View As DynamicsShared.UserControlBase, ByVal Model As String, ByVal Timer As Timer, ByVal Title As String)
        Dim Win As New Form
        View.ControlContext = New Block(Model)
        Win.Controls.Add(View)
        Win.Show()
        ' Ticking gets one entry per box: the timer state seen when that box opened.
        Dim Ticking As New List(Of Boolean)
        Assert.Equal({Title}, Answering(Sub() Pump(1500), Sub()
                                                             Ticking.Add(Timer.Enabled)
                                                             Timer.Enabled = False
                                                         End Sub))
        Assert.Equal({False}, Ticking)
        Win.Close()
    End Sub

    <Fact>
    Public Sub AFailedUpdateIsReportedWithTheTimerStopped()
        Dim Plate As New AMPID.FacePlate
        ' Each plate gets a block of the other model and expects its own title on the error box.
        ReportsAFailedUpdate(Plate, "PIDIncr", Plate.tmr1, "FacePlate Error")
        Dim Compact As New AMPID.CompactFacePlate
        ReportsAFailedUpdate(Compact, "PIDIncr", Compact.tmr1, "CompactFacePlate Error")
        Dim CompactIncr As New AMPID.CompactFacePlateIncr
        ReportsAFailedUpdate(CompactIncr, "PID", CompactIncr.tmr1, "CompactFacePlateIncr Error")
    End Sub

    <Fact>
    Public Sub PercentEntryIsConvertedOverTheRangeAndSPsIsClamped()
        Dim Blk As New Block("PID")
        Blk.Resolve("PVmax").value = 200
        Blk.Resolve("PercentSP").value = True
        Blk.Resolve("SPo").value = 10
        Dim View = Open(Of AMPID.CompactFacePlate)(Blk, "CompactFacePlate")
        Enter(View.txtSP, "25")
        ' In percent, 25 entered with PVmax 200 gives SP 50 and SPs 25.
        Assert.Equal(50.0, Value(Blk, "SP"))
        Assert.Equal(25.0, Value(Blk, "SPs"))
        ' The tooltip follows PercentSP only after the view's timer has ticked.
        Pump()
        Assert.Equal("Set Point (%)", View.ToolTip1.GetToolTip(View.lblSP))

        Blk.Resolve("PercentSP").value = False
        ' Out of percent, 300 goes into SPo as typed. SPs is clamped at 100, though 300 is 150 %
        ' of 200.
        Enter(View.txtSP, "300")
        Assert.Equal(300.0, Value(Blk, "SPo"))
        Assert.Equal(100.0, Value(Blk, "SPs"))
    End Sub

    <Fact>
    Public Sub AValueTypedEqualToTheCurrentOneIsNudged()
        Dim Blk As New Block("PID")
        Dim View = Open(Of AMPID.FacePlate)(Blk, "FacePlate")
        Enter(View.txtSP, "50")
        ' SP starts at 50, so typing 50 again writes 50.00005, checked to six decimals.
        Assert.Equal(50.00005, CDbl(Value(Blk, "SPo")), 6)
    End Sub

    <Fact>
    Public Sub PercentButtonSetsAllFlagsAndTheMenuOneFlag()
        Dim Blk As New Block("PIDIncr")
        Dim View = Open(Of AMPID.FacePlateIncr)(Blk, "FacePlate")
        ' The percent button sets all four percent flags at once.
        View.rd_Percent.CheckState = CheckState.Checked
        For Each Flag In {"Percent", "PercentSP", "PercentPV", "PercentOP"}
            Assert.True(Value(Blk, Flag))
        Next
        ' After the percent button, the PV menu opens with Percent checked. Choosing Process then
        ' clears PercentPV and leaves PercentSP set.
        Raise(View.lblPV, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        Assert.True(View.mnuPercent.Checked)
        View.mnuProcess.PerformClick()
        Assert.False(Value(Blk, "PercentPV"))
        Assert.True(Value(Blk, "PercentSP"))
    End Sub

    <Fact>
    Public Sub ASmallRangeIsWarnedOfOnce()
        Dim Blk As New Block("PIDIncr")
        ' PVmax 0 leaves too small a range. The 1600 ms pump spans several timer ticks, yet
        ' exactly one warning box is expected.
        Blk.Resolve("PVmax").value = 0
        Dim View = Open(Of AMPID.FacePlateIncr)(Blk, "FacePlate")
        Assert.Equal({"PV Range Warning"}, Answering(Sub() Pump(1600)))
    End Sub

    <Fact>
    Public Sub ButtonsLaunchTheirViews()
        Dim View = Open(Of AMPID.FacePlateIncr)(New Block("PIDIncr"), "FacePlate")
        View.bt_Configure.PerformClick()
        View.bt_Plot.PerformClick()
        View.btTune.PerformClick()
        ' Plotting again with percent on opens a ResultsPlotPercent window beside the first plot.
        View.rd_Percent.CheckState = CheckState.Checked
        View.bt_Plot.PerformClick()
        ' Configure and Tune open real views, while the plot windows are empty and are found by
        ' their titles.
        Dim Opened = Application.OpenForms.Cast(Of Form)
        Assert.Contains(Opened, Function(Win) Win.Controls.OfType(Of AMPID.ConfigureIncr).Any())
        Assert.Contains(Opened, Function(Win) Win.Controls.OfType(Of AMPID.Tune).Any())
        Assert.Contains(Opened, Function(Win) Win.Text = "PIDIncr1 ResultsPlot")
        Assert.Contains(Opened, Function(Win) Win.Text = "PIDIncr1 ResultsPlotPercent")
    End Sub
End Class
