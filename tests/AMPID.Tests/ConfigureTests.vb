Public Class ConfigureTests
    Inherits Hosting

    <Fact>
    Public Sub ConfiguresAPidBlock()
        Dim Blk As New Block("PID")
        Dim View = Open(Of AMPID.Configure)(Blk, "Configure")
        Pump()
        Assert.Equal("1", View.txtGain.Text)
        Assert.Equal("50", View.txtSPo.Text)
        Assert.Equal("min", View.cmbIntegralTimeUOM.Text)

        Enter(View.txtGain, "2.5")
        Assert.Equal(2.5, Blk.Resolve("Gain").value)
        Enter(View.txtBias, "abc")
        Assert.Equal(0.0, Blk.Resolve("Bias").value)
        Assert.Equal("0", View.txtBias.Text)

        Choose(View.cmbIntegralTimeUOM, "s")
        Assert.Equal("600", View.txtIntegralTime.Text)
        Assert.Equal("s", Blk.Resolve("IntegralTime").Units)

        View.chkARWindup.CheckState = CheckState.Checked
        Assert.Equal("Yes", Blk.Resolve("ARWindup").value)
        View.optDirect.Checked = True
        Assert.Equal("Direct", Blk.Resolve("Action").value)
        View.optReverse.Checked = True
        Assert.Equal("Reverse", Blk.Resolve("Action").value)

        Blk.Resolve("PV").value = 42
        View.cmdInitialize.PerformClick()
        Assert.Equal(42.0, Blk.Resolve("SP").value)
    End Sub

    <Fact>
    Public Sub HelpOpensTheTopicOfTheSelectedTab()
        Dim Asked = IO.Path.GetTempFileName()
        Dim Viewer = IO.Path.GetTempFileName()
        ' MONO_HELP_VIEWER points at a shell script that appends its arguments to the Asked file,
        ' one line per help request.
        IO.File.WriteAllText(Viewer, "#!/bin/sh" & vbLf & "echo ""$@"" >> " & Asked & vbLf)
        Process.Start("chmod", "+x " & Viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Viewer)
        Dim View = Open(Of AMPID.Configure)(New Block("PID"), "Configure")
        For Page = 0 To 3
            View.SSTab1.SelectedIndex = Page
            View.cmdHelp.PerformClick()
        Next
        Dim Topics = ""
        For i = 1 To 100
            Pump(50)
            Topics = IO.File.ReadAllText(Asked)
            ' Four requests give four lines plus the empty piece after the last line feed, so more
            ' than four pieces means all have arrived. Polling gives up after 100 rounds of 50 ms.
            If Topics.Split(vbLf).Length > 4 Then Exit For
        Next
        For Each Topic In {"433", "434", "435", "436"}
            Assert.Contains("adref.chm::/" & Topic, Topics)
        Next
    End Sub
End Class
