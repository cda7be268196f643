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
End Module
