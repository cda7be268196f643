Public Class FlowBalanceTests
    ''' <summary>Resultat › Luftläkage i byggnad, view "Tryck över fasad": the totals row under the windward
    ''' and leeward wind pressure columns holds the sums of those facades' wind pressures over the floors.</summary>
    <Fact>
    Sub PressureView_TotalsRowSumsTheWindPressures()
        TestSupport.Start()
        Dim Form As New FlowBalance_Form
        Try
            Form.Show()
            Dim Månad As Integer = Form.MonthToView
            For Fasad As Integer = 2 To 3
                Dim Summa As Double = 0
                For Våning As Integer = 1 To ALT(1).GEOMETRI.AntalVåningar
                    Summa += ALT(1).GEOMETRI.Våning(Våning).Fasade(Fasad).WindPressure(2, Månad)
                Next
                Assert.Equal(Format(Summa, "0.00"), Form.GetTextBox(11, Fasad + 6).Text)
            Next
        Finally
            Form.Close()
        End Try
    End Sub

    ''' <summary>Same form, view "Flöde över fasaddelar": choosing the leeward facade shows that facade's flows,
    ''' the top floor in the first row as the row labels say, and "Tryck i planet" (no facade) leaves the cells
    ''' empty.</summary>
    <Fact>
    Sub FlowView_ShowsTheChosenFacadeWithTheTopFloorFirst()
        TestSupport.Start()
        Dim Form As New FlowBalance_Form
        Try
            Form.Show()
            Dim Månad As Integer = Form.MonthToView
            Form.Detaljsiffror_ComboBox.SelectedIndex = 1
            Form.Select_fasad.SelectedIndex = 3
            Dim Antal As Integer = ALT(1).GEOMETRI.AntalVåningar
            For Rad As Integer = 1 To Antal
                Assert.Equal(SigFormat(ALT(1).GEOMETRI.Våning(Antal - Rad + 1).Fasade(3).Parts.Total.Airflow_m3ph(2, Månad) / 1000000.0), Form.GetTextBox(Rad, 11).Text)
            Next
            Assert.Equal(SigFormat(ALT(1).GEOMETRI.Våning(0).Fasade(3).Parts.Total.Airflow_m3ph(2, Månad) / 1000000.0), Form.GetTextBox(11, 11).Text)
            Form.Select_fasad.SelectedIndex = 0
            Assert.Equal("", Form.GetTextBox(11, 11).Text)
        Finally
            Form.Close()
        End Try
    End Sub
End Class
