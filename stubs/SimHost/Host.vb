' Stand-in for the simulation host: creates one block, opens a form view of it as the host does
' and runs its clock. Usage: SimHost.exe <PID|PIDIncr> <FacePlate|CompactFacePlate|Configure|Tune> [name=value ...]
Public Module Host

    Public Sub Main(ByVal Args() As String)
        Dim Blk As New Block(Args(0))
        For Each Setting In Args.Skip(2)
            Dim Pair = Setting.Split("="c)
            Blk.Resolve(Pair(0)).value = Pair(1)
        Next
        Dim Win = OpenView(Blk, Args(1))
        Dim Clock As New Timer With {.Interval = 1000, .Enabled = True}
        AddHandler Clock.Tick, Sub() Blk.ActiveDocument.StepComplete()
        Application.Run(Win)
    End Sub

    ''' <summary>Opens a form view of the block in a window of its own, with no box of it
    ''' focused. The plots are empty windows standing in for the host's.</summary>
    Public Function OpenView(ByVal Blk As Block, ByVal View As String) As Form
        Dim Win As New Form With {.Text = Blk.Name & " " & View}
        If Not View.StartsWith("ResultsPlot") Then
            Dim Ctl = CreateObject("AMPID38_0." & View & If(Blk.Model = "PIDIncr" And View <> "Tune", "Incr", ""))
            Ctl.ControlContext = Blk
            Win.ClientSize = Ctl.Size
            Ctl.Dock = DockStyle.Fill
            Win.Controls.Add(Ctl)
            Blk.ActiveDocument.Views.Add(Ctl)
            AddHandler Win.FormClosed, Sub() Blk.ActiveDocument.Views.Remove(Ctl)
        End If
        Win.Show()
        Win.Focus()
        Return Win
    End Function
End Module
