' Stand-in for the simulation host: one PID or PIDIncr block, as the form views reach it by late
' binding. Its variables hold values; there is no process model behind them.
Imports System.Dynamic

Public Class Variable
    Public Property Units As String
    Public Property ValidValues As Object()
    Public Property Lower As Double = -1.0E+30
    Public Property Upper As Double = 1.0E+30
    Private Base As Object

    Public Sub New(ByVal Value As Object, ByVal Units As String)
        Base = Value
        Me.Units = Units
    End Sub

    ''' <summary>No units: the base units; "CurrentUnits": Units; else the unit named.</summary>
    Public Property value(Optional ByVal UnitName As String = "") As Object
        Get
            If IsTime Then Return Base / MinutesPer(UnitName)
            Return Base
        End Get
        Set(ByVal NewValue As Object)
            If IsTime Then NewValue = CDbl(NewValue) * MinutesPer(UnitName)
            Base = Convert.ChangeType(NewValue, Base.GetType())
        End Set
    End Property

    ''' <summary>The units the value can be shown in.</summary>
    Public ReadOnly Property ValidUnits As String()
        Get
            Return If(IsTime, {"s", "min", "hr"}, {Units})
        End Get
    End Property

    Private ReadOnly Property IsTime As Boolean
        Get
            Return Units = "s" Or Units = "min" Or Units = "hr"
        End Get
    End Property

    Private Function MinutesPer(ByVal UnitName As String) As Double
        If UnitName = "CurrentUnits" Then UnitName = Units
        Select Case UnitName
            Case "", "min" : Return 1
            Case "s" : Return 1 / 60
            Case "hr" : Return 60
        End Select
        Throw New ArgumentException("Unknown unit of time: " & UnitName)
    End Function
End Class

''' <summary>The simulation's clock; each step tells every open view that implements the host's
''' event interface.</summary>
Public Class Simulation
    Public Property Time As Double
    Public Property CommunicationInterval As Double = 0.01
    Public ReadOnly Views As New List(Of Control)

    Public Sub StepComplete()
        Time += CommunicationInterval
        For Each View In Views.ToArray()
            If TypeOf View Is AspenCustomModelerLibrary.IAspenModelerEvents Then
                CType(View, AspenCustomModelerLibrary.IAspenModelerEvents).OnStepComplete()
            End If
        Next
    End Sub
End Class

Public Class HostApplication
    Public Property Simulation As Simulation
End Class

Public Class Block
    Inherits DynamicObject

    Public ReadOnly Property Model As String
    Public ReadOnly Property Name As String
    Public ReadOnly Property ActiveDocument As New Simulation
    Public ReadOnly Property Application As New HostApplication
    Private ReadOnly Vars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(ByVal Model As String)
        ' Any model other than PID or PIDIncr throws here, though the host's blocks are not
        ' limited to these two models.
        If Model <> "PID" And Model <> "PIDIncr" Then Throw New ArgumentException("Model is PID or PIDIncr: " & Model)
        Me.Model = Model
        Name = Model & "1"
        Application.Simulation = ActiveDocument
        Add("SP SPo SPs PV PVs OP OPs OPman", 50.0)
        Add("PVmin OPmin Alpha Beta Gamma DBlow DBhi AutoMan Cascade", 0.0)
        Add("PVmax OPmax", 100.0)
        Add("Gain", 1.0)
        Add("IntegralTime", 10.0, "min")
        Add("DerivTime PVFilter", 0.0, "min")
        Add("Action", "Reverse")
        Add("OPClipping PVClipping SPClipping", "No")
        Add("Percent PercentSP PercentPV PercentOP", False)
        Add("Algorithm", "Ideal").ValidValues = {"Ideal", "Parallel", "Series"}
        If Model = "PID" Then
            Add("Bias SPRemotes", 0.0)
            Add("PVFiltering ARWindup Bumpless", "No")
        Else
            Add("OPss", 50.0)
            Add("h Honeywell_K Honeywell_a Foxboro_P Foxboro_A Foxboro_b Foxboro_fr Foxboro_KD Foxboro_mf Foxboro_mb", 0.0)
            Add("Yokogawa_Kp Yokogawa_Ks Yokogawa_PB Yokogawa_SH Yokogawa_SL Yokogawa_MSH Yokogawa_MSL", 0.0)
            Add("Honeywell_T1 Honeywell_T2 Foxboro_I Foxboro_D Yokogawa_Ti Yokogawa_Td", 0.0, "min")
            Add("PVTrack InitMaster UsePVFilter SPTrack", "No")
            Vars("Algorithm").ValidValues = {"Ideal", "Parallel", "Series", "Honeywell", "Foxboro", "Yokogawa"}
            Add("Honeywell_Type", "Interactive").ValidValues = {"Interactive", "Non-Interactive", "Interactive D", "Non-Interactive D"}
            Add("Foxboro_Type", "PID").ValidValues = {"P", "I", "PD", "PI", "PID", "NI-PID"}
            Add("Yokogawa_Type", "PID").ValidValues = {"PID", "I-PD"}
        End If
        For Each Bounded In {Vars("SPs"), Vars("OPs")}
            Bounded.Lower = 0
            Bounded.Upper = 100
        Next
    End Sub

    Private Function Add(ByVal Names As String, ByVal Value As Object, Optional ByVal Units As String = "") As Variable
        For Each VarName In Names.Split(" "c)
            Add = New Variable(Value, Units)
            Vars(VarName) = Add
        Next
    End Function

    Public Function GetPath() As String
        Return "Blocks(""" & Name & """)"
    End Function

    Public Function Resolve(ByVal VarName As String) As Variable
        If Not Vars.ContainsKey(VarName) Then Throw New MissingMemberException(Model, VarName)
        Return Vars(VarName)
    End Function

    ''' <summary>The values here are live, so there is nothing to fetch; each name must exist.</summary>
    Public Sub Updatevariables(ParamArray Names() As String)
        For Each VarName In Names
            Resolve(VarName)
        Next
    End Sub

    Public Sub Initialize()
        Vars("SP").value = Vars("PV").value
        Vars("SPo").value = Vars("PV").value
        Vars("OPman").value = Vars("OP").value
    End Sub

    ''' <summary>This stand-in holds no master block.</summary>
    Public Sub InitializeMaster()
    End Sub

    Public Sub LaunchFormView(ByVal View As String)
        Host.OpenView(Me, View)
    End Sub

    ''' <summary>An unknown name is left to the late binder, which raises the error.</summary>
    Public Overrides Function TryGetMember(ByVal binder As GetMemberBinder, ByRef result As Object) As Boolean
        Dim Var As Variable = Nothing
        TryGetMember = Vars.TryGetValue(binder.Name, Var)
        result = Var
    End Function
End Class
