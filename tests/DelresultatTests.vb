Public Class DelresultatTests
    ''' <summary>Resultat › Delresultat, one year shown: the year row is the same however often the
    ''' table is drawn, as each choice in the list draws it again.</summary>
    <Fact>
    Sub YearRow_IsTheSame_WhenDrawnAgain()
        TestSupport.Start()
        Dim Rapport As New Rapport_Class
        Dim Energi As String = Rapport.Parameteritems(3)
        Rapport.Draw(Energi, False)
        Dim Första As Double = Rapport.ValueDBL_Year(1, 2)
        Assert.True(Första > 0)
        Rapport.Draw(Rapport.Parameteritems(14), False)
        Rapport.Draw(Energi, False)
        Assert.Equal(Första, Rapport.ValueDBL_Year(1, 2), 6)
    End Sub

    ''' <summary>Resultat › Delresultat, the leak flow in m³/h: the total row is the mean flow of the
    ''' phase months, as for the leak flow in l/s, not their sum.</summary>
    <Fact>
    Sub LeakFlowInM3ph_TotalRow_IsTheMean()
        TestSupport.Start()
        Dim Rapport As New Rapport_Class
        Rapport.Draw(Rapport.Parameteritems(18), False)
        Dim Månader As Integer() = Enumerable.Range(1, ALT(1).SCHEDULE.NrOfYear * 12).Where(Function(Nr) ALT(1).SCHEDULE.MV(Nr).FasIndex >= 1 And ALT(1).SCHEDULE.MV(Nr).FasIndex <= 3).ToArray()
        Dim Medel As Double = Månader.Average(Function(Nr) ALT(1).GEOMETRI.LeakFlow_m3ph(2, Nr))
        Assert.StartsWith("Medelvärde", Rapport.RowName(0))
        Assert.Equal(Medel, Rapport.ValueDBL(0, 2), 6)
    End Sub

    ''' <summary>Resultat › Delresultat, Skorstentryck and Totaltryck: their columns hold the windward, leeward
    ''' and side facades, and their headings say so.</summary>
    <Fact>
    Sub PressureTables_NameTheirFacadeColumns()
        TestSupport.Start()
        Dim Form As New FuktCheck
        Form.Show()
        For Each Tabell As String In {"Skorstentryck", "Totaltryck"}
            Form.Parameter_ComboBox.SelectedItem = Tabell
            Assert.Equal({"Lovartfasad", "Läfasad", "Sidofasad"}, {Form.Label1.Text, Form.Label2.Text, Form.Label3.Text})
        Next
        Form.Close()
    End Sub
End Class
