Imports Microsoft.Win32

''' <summary>
''' Opening the Configure view of a PIDIncr block makes the host create the Incr variant, so each
''' test here gets a ConfigureIncr.
''' </summary>
Public Class ConfigureIncrTests
    Inherits Hosting

    <Fact>
    Public Sub ConfiguresAPidIncrBlock()
        Dim Blk As New Block("PIDIncr")
        Blk.Resolve("Honeywell_K").value = 3
        Blk.Resolve("Honeywell_T1").value = 2
        Dim View = Open(Of AMPID.ConfigureIncr)(Blk, "Configure")
        ' Pumping lets the view fill its boxes from the block: Gain shows its starting 1, and the
        ' Honeywell gain box shows the 3 set above.
        Pump()
        Assert.Equal(0, View.SSTab1.SelectedIndex)
        Assert.Equal("1", View.txtGain.Text)
        Assert.Equal("3", View.txtKH.Text)
        Assert.Equal("Interactive", View.cmbHoneywellPID.Text)

        ' Boxes and Names pair up by index, and two pairs of boxes write OPman and SP. The
        ' distinct entries 10 to 15 make each write checkable: the fifth box, txtSPo, gets "14"
        ' and SP must then read 14.
        Dim Boxes = {View.txtGain, View.txtKH, View.txtOPMan, View.txtOPManV, View.txtSPo, View.txtSPoV}
        Dim Names = {"Gain", "Honeywell_K", "OPman", "OPman", "SP", "SP"}
        For i = 0 To 5
            Enter(Boxes(i), CStr(10 + i))
            Assert.Equal(10.0 + i, Blk.Resolve(Names(i)).value)
        Next
        ' Leaving the box commits an entry just as Enter does.
        Leave(View.txtGain, "2")
        Assert.Equal(2.0, Blk.Resolve("Gain").value)

        Choose(View.cmbAlgorithm, "Series")
        Assert.Equal("Series", Blk.Resolve("Algorithm").value)
        Choose(View.cmbIntegralTimeUOM, "s")
        ' The integral time starts at 10 min, so switching its unit to seconds shows 10 × 60 =
        ' 600.
        Assert.Equal("600", View.txtIntegralTime.Text)
        Choose(View.cmbIntegralTimeUOMH, "s")
        ' Honeywell_T1 was set to 2, so in seconds the box shows 120, and the block records the
        ' unit s.
        Assert.Equal("120", View.txtT1H.Text)
        Assert.Equal("s", Blk.Resolve("Honeywell_T1").Units)

        ' Checking optDirectV writes the action, checks optDirect too and clears optReverse.
        View.optDirectV.Checked = True
        Assert.Equal("Direct", Blk.Resolve("Action").value)
        Assert.True(View.optDirect.Checked)
        Assert.False(View.optReverse.Checked)

        View.chkPVTrack.CheckState = CheckState.Checked
        Assert.Equal("Yes", Blk.Resolve("PVTrack").value)
    End Sub

    <Fact>
    Public Sub AVendorAlgorithmOpensTheVendorTabOnItsFrame()
        Dim Blk As New Block("PIDIncr")
        Blk.Resolve("Algorithm").value = "Foxboro"
        Dim View = Open(Of AMPID.ConfigureIncr)(Blk, "Configure")
        ' A Foxboro algorithm opens tab 4 and shows only the Foxboro frame. Choosing Honeywell
        ' then swaps which frame is visible.
        Assert.Equal(4, View.SSTab1.SelectedIndex)
        Assert.Equal({False, True, False}, {View.fraHoneywell.Visible, View.fraFoxboro.Visible, View.fraYokogawa.Visible})
        Choose(View.cmbAlgorithm, "Honeywell")
        Assert.Equal({True, False, False}, {View.fraHoneywell.Visible, View.fraFoxboro.Visible, View.fraYokogawa.Visible})
    End Sub

    <Fact>
    Public Sub EquationTypesSwitchTheirFields()
        Dim Blk As New Block("PIDIncr")
        Dim View = Open(Of AMPID.ConfigureIncr)(Blk, "Configure")
        Choose(View.cmbHoneywellPID, "Interactive D")
        Assert.Equal("Interactive D", Blk.Resolve("Honeywell_Type").value)
        Assert.False(View.txtKH.Enabled)
        Assert.False(View.txtT2H.Enabled)
        Choose(View.cmbHoneywellPID, "Interactive")
        Assert.True(View.txtKH.Enabled)
        Assert.True(View.txtT2H.Enabled)

        Choose(View.cmbFoxboroPID, "PD")
        Assert.Equal({True, False, True}, {View.txtPF.Enabled, View.txtIF.Enabled, View.txtDF.Enabled})
        Choose(View.cmbFoxboroPID, "I")
        Assert.Equal({False, True, False}, {View.txtPF.Enabled, View.txtIF.Enabled, View.txtDF.Enabled})
    End Sub

    <Fact>
    Public Sub QueryValueReadsTheRegistry()
        Using Key = Registry.CurrentUser.CreateSubKey("Software\AMPID.Tests")
            Key.SetValue("Name", "text")
            Key.SetValue("Count", 7, RegistryValueKind.DWord)
        End Using
        Dim View = Open(Of AMPID.ConfigureIncr)(New Block("PIDIncr"), "Configure")
        ' QueryValue returns a string value as text, a DWORD as a number, and Nothing for a name
        ' the key lacks.
        Assert.Equal("text", View.QueryValue(&H80000001, "Software\AMPID.Tests", "Name"))
        Assert.Equal(7, View.QueryValue(&H80000001, "Software\AMPID.Tests", "Count"))
        Assert.Null(View.QueryValue(&H80000001, "Software\AMPID.Tests", "Missing"))
    End Sub
End Class
