Public Class ResultChartTests
    ''' <summary>Resultat › Värmeenergi: the chart stacks the warm year's computed energy with the
    ''' differences up to the normal and the cold year, so each month's stack reaches each year's
    ''' energy (Star_Effekt of probability 3, 2 and 1 times the month's hours).</summary>
    <Fact>
    Sub Värmeenergi_StacksTheWarmNormalAndColdYearsEnergy()
        TestSupport.Start()
        ' Mode as EnergibehovToolStripMenuItem_Click sets it before Show.
        Dim Form As New Energibehov_Form With {.Mode = 1}
        Form.Show()
        Try
            Assert.True(Form.Chart2.Series("Varmt år").Points.Any(Function(P) P.YValues(0) > 0))
            AssertMonthlyEnergy(Form.Chart2, Function(Nr) ALT(1).Star_Effekt(3, Nr), "Varmt år")
            AssertMonthlyEnergy(Form.Chart2, Function(Nr) ALT(1).Star_Effekt(2, Nr), "Varmt år", "Normalt år")
            AssertMonthlyEnergy(Form.Chart2, Function(Nr) ALT(1).Star_Effekt(1, Nr), "Varmt år", "Normalt år", "Kallt år")
        Finally
            Form.Close()
        End Try
    End Sub

    ''' <summary>Resultat › Luftflöden: the leakage series holds each month's computed leakage flow
    ''' (GEOMETRI.LeakFlow_lps of the normal year) in the axis unit.</summary>
    <Fact>
    Sub Luftflöden_HoldsTheComputedLeakageFlow()
        TestSupport.Start()
        Dim Form As New Diagram_AirFlowSum_Form
        Form.Show()
        Try
            Dim Division As Double = If(Form.Chart2.ChartAreas(0).AxisY.Title.Contains("m³/s"), 1000.0, 1.0)
            Dim Points = Form.Chart2.Series("Flöde genom otätheter").Points
            Dim Start As Integer = ALT(1).SCHEDULE.Diagram.Start
            Assert.Equal(ALT(1).SCHEDULE.Diagram.Stopp - Start + 1, Points.Count)
            Assert.True(Points.Any(Function(P) P.YValues(0) > 0))
            For i As Integer = 0 To Points.Count - 1
                Dim Expected As Double = ALT(1).GEOMETRI.LeakFlow_lps(2, Start + i) / Division
                Assert.Equal(Expected, Points(i).YValues(0), Math.Max(0.05, Expected * 0.001))
            Next
        Finally
            Form.Close()
        End Try
    End Sub

    ''' <summary>Resultat › Samspel: Label_Res_Flow gives the largest computed total flow of the
    ''' schedule (GEOMETRI.Sum_Flow_lps of the normal year, leakage plus fans) as the 100 % of the
    ''' flow curve, formatted by Tydligt.</summary>
    <Fact>
    Sub Samspel_LabelGivesTheLargestComputedFlow()
        TestSupport.Start()
        Dim Form As New CalcVentilation_Form
        Form.Show()
        Try
            Dim Max As Double = Enumerable.Range(1, ALT(1).SCHEDULE.NrOfYear * 12).Max(Function(M) ALT(1).GEOMETRI.Sum_Flow_lps(2, M))
            Assert.True(Max > 0)
            Dim Flöde As String = If(Max > 10000, Tydligt(Max / 1000) & " m³/s", Tydligt(Max) & " l/s")
            Assert.Equal("Flöde 100% är " & Flöde, Form.Label_Res_Flow.Text)
            Assert.NotNull(Form.RF_PictureBox.Image)
        Finally
            Form.Close()
        End Try
    End Sub

    ''' <summary>Resultat › Luftflöden per byggnadsdel: the facade series holds each month's leakage
    ''' flow through facades 1 to 4 (Airflow_m3ph of the normal year, in m³/h) converted to the axis
    ''' unit, l/s or m³/s.</summary>
    <Fact>
    Sub LuftflödenPerDel_HoldsTheFacadeFlowInTheAxisUnit()
        TestSupport.Start()
        Dim Form As New Diagram_AirFlow_Form
        Form.Show()
        Try
            Dim Title As String = Form.Chart2.ChartAreas(0).AxisY.Title
            Assert.True(Title.Contains("l/s") Or Title.Contains("m³/s"))
            Dim Division As Double = If(Title.Contains("m³/s"), 1000.0, 1.0)
            Dim Points = Form.Chart2.Series("Flöde genom otätheter på fasader").Points
            Dim Start As Integer = ALT(1).SCHEDULE.Diagram.Start
            Assert.True(Points.Any(Function(P) P.YValues(0) > 0))
            For i As Integer = 0 To Points.Count - 1
                Dim Nr As Integer = Start + i
                Dim Fas As Integer = ALT(1).SCHEDULE.MV(Nr).FasIndex
                Dim m3ph As Double = 0
                If Fas > 0 And Fas < 4 Then m3ph = Enumerable.Range(1, 4).Sum(Function(F) Math.Abs(ALT(1).GEOMETRI.Våning(0).Fasade(F).Parts.Facade.Airflow_m3ph(2, Nr)))
                Dim Expected As Double = m3ph / 3.6 / Division
                Assert.Equal(Expected, Points(i).YValues(0), Math.Max(0.05, Expected * 0.001))
            Next
        Finally
            Form.Close()
        End Try
    End Sub
End Class
