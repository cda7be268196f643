Public Class ScheduleTests
    ''' <summary>Indata › Tidplanering: a higher indoor temperature for one month, changed in the list and
    ''' confirmed with OK, raises that month's heat energy and leaves every other month's heat energy as it was.</summary>
    <Fact>
    Sub WarmerMonth_RaisesItsHeatEnergyOnly()
        TestSupport.Start()
        Dim Sparad As New Schedule_Class
        Sparad.CopyOf(ALT(1).SCHEDULE)
        Dim Antal As Integer = ALT(1).SCHEDULE.NrOfYear * 12
        Dim Före As Double() = Enumerable.Range(1, Antal).Select(Function(Nr) ALT(1).Star_Effekt(2, Nr)).ToArray()
        ' The first month of phase 1, whose heat energy CalcAll counts.
        Dim Månad As Integer = Enumerable.Range(1, Antal).First(Function(Nr) ALT(1).SCHEDULE.MV(Nr).FasIndex = 1)
        Try
            Dim Form As New Schedule_Basic
            Form.Show()
            Form.ListBox.SelectedIndex = Månad - 1
            Form.OneChangeTemp_TextBox.Text = CStr(ALT(1).SCHEDULE.MV(Månad).IndoorTemp + 5)
            Form.ChangeAMonth_Ok_Button.PerformClick()
            Form.OK_Button.PerformClick()
            Assert.Equal(Sparad.MV(Månad).IndoorTemp + 5, ALT(1).SCHEDULE.MV(Månad).IndoorTemp)
            For Nr As Integer = 1 To Antal
                If Nr = Månad Then
                    Assert.True(ALT(1).Star_Effekt(2, Nr) > Före(Nr - 1))
                Else
                    Assert.Equal(Före(Nr - 1), ALT(1).Star_Effekt(2, Nr), 6)
                End If
            Next
        Finally
            ' Schedule_Class.ClearData keeps the months' temperatures, so the copy taken first is put back.
            ALT(1).SCHEDULE.CopyOf(Sparad)
            ALT(1).CalcAll()
        End Try
    End Sub

    ''' <summary>Indata › Tidplanering: when the months of phase 3 are set to phase 2, the schedule ends in
    ''' phase 2, and its bar runs down to the last month while phase 3 has none.</summary>
    <Fact>
    Sub ScheduleEndingInPhase2_DrawsItsBarToTheLastMonth()
        TestSupport.Start()
        Dim Form As New Schedule_Basic
        Form.Show()
        Dim Antal As Integer = Form.ListBox.Items.Count
        Dim Första As Integer = Enumerable.Range(1, Antal).First(Function(Nr) Form.MySchedule.MV(Nr).FasIndex = 2)
        For Nr As Integer = Första To Antal
            Form.ListBox.SetSelected(Nr - 1, True)
        Next
        Form.ChangeFas_ComboBox.SelectedIndex = 2
        Form.ChangeFas_Ok_Button.PerformClick()
        Assert.Equal((Antal - Första + 1) * Form.ListBox.ItemHeight - 2, Form.RectangleShape2.Height)
        Assert.Equal(0, Form.RectangleShape3.Height)
        Form.Close()
    End Sub

    ''' <summary>Spara and Hämta projekt on a Swedish system: a month's indoor temperature of 20,5 °C
    ''' comes back from the project file as 20,5 °C, not 20 °C.</summary>
    <Fact>
    Sub HalfDegreeIndoorTemp_ComesBackFromTheProjectFile()
        TestSupport.Start()
        Dim Sparad As New Schedule_Class
        Sparad.CopyOf(ALT(1).SCHEDULE)
        Dim Kultur As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Månad As Integer = Enumerable.Range(1, ALT(1).SCHEDULE.NrOfYear * 12).First(Function(Nr) ALT(1).SCHEDULE.MV(Nr).FasIndex = 1)
        Try
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("sv-SE")
            ALT(1).SCHEDULE.MV(Månad).IndoorTemp = 20.5
            ALT(1).FileName = Path.Combine(Path.GetTempPath(), "ScheduleTests.kub")
            SaveProject(False)
            ALT(1).SCHEDULE.MV(Månad).IndoorTemp = 0
            readdata()
            Assert.Equal(20.5F, ALT(1).SCHEDULE.MV(Månad).IndoorTemp)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Kultur
            ALT(1).SCHEDULE.CopyOf(Sparad)
            ALT(1).CalcAll()
        End Try
    End Sub
End Class
