' Starts the program's model once for the tests: TEMP (which Windows always sets) and then Init,
' as EKUB_Start_Form's Load does, so ALT(1) holds a project calculated on the shipped Ystad climate.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestSupport
    Private Started As Boolean

    Public Sub Start()
        If Started Then Return
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("TEMP")) Then
            Environment.SetEnvironmentVariable("TEMP", Path.GetTempPath())
        End If
        Init()
        Started = True
    End Sub

    ''' <summary>The heat energy of one probability (1 cold, 2 normal, 3 warm year) over the whole schedule, in Wh.</summary>
    Public Function HeatEnergy(Optional Sannolikhet As Integer = 2) As Double
        Dim Sum As Double = 0
        For Nr As Integer = 1 To ALT(1).SCHEDULE.NrOfYear * 12
            Sum += ALT(1).Star_Effekt(Sannolikhet, Nr) * NrOFDayPerMonth(((Nr - 1) Mod 12) + 1) * 24
        Next
        Return Sum
    End Function

    ''' <summary>Asserts that the named chart series (stacked, when more than one) hold one point a month of the
    ''' diagram span, adding up to the month's mean power Power(Nr) times its hours, in the unit of the
    ''' chart's Y-axis title.</summary>
    Public Sub AssertMonthlyEnergy(Chart As System.Windows.Forms.DataVisualization.Charting.Chart, Power As Func(Of Integer, Double), ParamArray Series As String())
        Dim Unit As String = Chart.ChartAreas(0).AxisY.Title.Split("["c, "]"c)(1)
        Dim Division As Double = If(Unit = "GWh", 1000000000.0, If(Unit = "MWh", 1000000.0, If(Unit = "kWh", 1000.0, 1.0)))
        Dim Start As Integer = ALT(1).SCHEDULE.Diagram.Start
        For Each Name As String In Series
            Assert.Equal(ALT(1).SCHEDULE.Diagram.Stopp - Start + 1, Chart.Series(Name).Points.Count)
        Next
        For i As Integer = 0 To ALT(1).SCHEDULE.Diagram.Stopp - Start
            Dim Expected As Double = Power(Start + i) * NrOFDayPerMonth(((Start + i - 1) Mod 12) + 1) * 24 / Division
            Dim Stack As Double = Series.Sum(Function(Name) Chart.Series(Name).Points(i).YValues(0))
            Assert.Equal(Expected, Stack, Math.Max(0.05, Expected * 0.001))
        Next
    End Sub
End Module
