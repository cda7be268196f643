' Works out one figure for a chosen row of a check view (air flows, pressures, storey heights,
' heat and ventilation losses, power, energy, climate, moisture, fan flow and fan electricity) for
' one case index and one month, and sets up the form around it. GetVariableValue first resets the
' panel, checkbox, text colour and digit count, then a Select Case on ValRad sets the labels and
' reads the value from ALT(1), CLIMATE or helper functions. The ByRef outputs SortIndex and
' SortSize report a sort key and how many factors of 1000 the value was divided by. ColorOfText,
' NumberOfDigits, ComboBox1_Mode and Ready are form-level state that this method writes for other
' code to read.
Partial Public Class Check_Form
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' A Våning greater than AntalVåningar means all storeys, and Fasad 6 means the sum of facades.
    ''' Most rows give a value only for that pair and return 0 otherwise. Pres is the first index of
    ''' per-case arrays, which rows 7 to 9 loop as 1 to 3. MonthTotal counts months across all
    ''' years, up to NrOfYear*12.
    ''' </summary>
    Function GetVariableValue(ByVal Pres As Integer, ByVal MonthTotal As Integer, ByVal ValRad As Integer, ByVal Våning As Integer, ByVal Fasad As Integer, ByRef SortIndex As Integer, ByRef SortSize As Integer) As Double
        Dim TFlow As Integer, RakIndex As Integer, FlowDet As Boolean
        Dim MinVal As Double, Val As Double, MaxVal As Double
        ' Val starts at 0 because several rows only assign it for the all-storeys, all-facades
        ' combination, and the summing loops add onto it.
        Val = 0
        ' Both start at -999. Only rows 7 to 9, 24, 27 and 28 overwrite or update them.
        MaxVal = -999
        MinVal = -999
        ' Defaults are restored on every call: rows that need the type panel or the extra checkbox
        ' turn them on again below, and any row that does not stays in the default black text with
        ' the digit count at -1.
        Specific_Panel.Visible = False
        Exstra_CheckBox.Visible = False
        ColorOfText = System.Drawing.Color.Black
        NumberOfDigits = -1
        ' The month's FasIndex selects which of the three fan-flow, moisture and dehumidifier
        ' slots are read below. Anything outside 1 to 3 returns 0 before any label is updated,
        ' although the panel and checkbox have already been hidden.
        RakIndex = ALT(1).SCHEDULE.MV(MonthTotal).FasIndex
        If RakIndex < 1 Then Return 0
        If RakIndex > 3 Then Return 0

        Select Case ValRad
            Case 0, 1'''' Luftflöde in i byggnad
                VånVal_Label.Text = GetVåningText(Våning)
                FasadVal_Label.Text = GetFasadText(Fasad)

                FlowDet = Exstra_CheckBox.Checked() ' Om sant så skriver ut flöde per våning per fasad annars skrivs flöde ut för våningarna 

                ' SortSize 0 means the flow is shown without further scaling. The flows from
                ' GetFlow_InDetail are divided by 1000 here instead.
                SortIndex = 12 'Enligt flödesordning
                SortSize = 0
                ' Apart from the label, rows 0 and 1 differ only in the TFlow code passed to the
                ' flow functions and in whether fan flow is added at the end.
                If ValRad = 0 Then
                    Parameter_Label.Text = "Luftflöde in i byggnad pga hål"
                    TFlow = 1 ' Infiltration
                Else
                    Parameter_Label.Text = "Luftflöde in i byggnad totalt"
                    TFlow = -1 ' Totalt flöde
                End If
                ' AdFlow is the fan flow of every storey for this month's slot, added unscaled
                ' (without the /1000 applied to GetFlow results). For example, storeys with 0.1,
                ' 0.2 and 0.3 give 0.6. It is used only in the all-storeys total for row 1.
                Dim AdFlow As Double
                AdFlow = 0
                Dim V As Integer
                For V = 1 To ALT(1).GEOMETRI.AntalVåningar
                    AdFlow = AdFlow + ALT(1).GEOMETRI.Våning(V).Fan_Flow_Data(RakIndex) 'Tillkomst av fan flöde
                Next V
                ' All storeys requested.
                If Våning > ALT(1).GEOMETRI.AntalVåningar Then
                    VånVal_Label.Text = "Alla våningar"
                    Select Case Fasad
                        Case 1
                            ' Facade 1 is read only from storey AntalVåningar, which holds its
                            ' whole value, so no loop over storeys is needed.
                            Val = GetFlow_InDetail(ALT(1).GEOMETRI.AntalVåningar, 1, Pres, MonthTotal, TFlow, FlowDet) / 1000 'Bottenvåningen besitter allt förluster
                            FasadVal_Label.Text = GetFasadText(Fasad)
                        Case 6
                            FasadVal_Label.Text = "Summa fasader"
                            ' With the checkbox ticked, one GetFlow_InAll call covers the
                            ' building. Otherwise facades 2 to 5 are summed storey by storey and
                            ' facade 1 is added once from the last storey. Two storeys give 8
                            ' facade calls plus 1.
                            If FlowDet Then
                                Val = GetFlow_InAll(Pres, MonthTotal, TFlow, FlowDet) / 1000 'Allt luftflöde
                            Else
                                Dim Vå As Integer, Fa As Integer
                                For Vå = 1 To ALT(1).GEOMETRI.AntalVåningar
                                    For Fa = 2 To 5 'Exkluderar innervägar samt fan flöde
                                        Val = Val + GetFlow_InDetail(Vå, Fa, Pres, MonthTotal, TFlow, FlowDet) / 1000
                                    Next Fa
                                Next Vå
                                Val = Val + GetFlow_InDetail(ALT(1).GEOMETRI.AntalVåningar, 1, Pres, MonthTotal, TFlow, FlowDet) / 1000
                            End If
                        Case Else
                            FasadVal_Label.Text = GetFasadText(Fasad)
                            Dim Fa As Integer
                            ' Fa is the storey index in this loop: the chosen facade is summed
                            ' over every storey.
                            For Fa = 1 To ALT(1).GEOMETRI.AntalVåningar
                                Val = Val + GetFlow_InDetail(Fa, Fasad, Pres, MonthTotal, TFlow, FlowDet) / 1000
                            Next Fa
                    End Select

                    ' Total flow includes the fans of every storey; infiltration (row 0) does not.
                    If ValRad = 1 Then Val = Val + AdFlow
                Else
                    VånVal_Label.Text = GetVåningText(Våning)
                    FasadVal_Label.Text = GetFasadText(Fasad)
                    ' A single storey is requested.
                    Select Case Fasad
                        Case 1
                            FasadVal_Label.Text = GetFasadText(Fasad)
                            ' Facade 1 gives a value only on storey AntalVåningar and 0 on every
                            ' other storey, matching the all-storeys rule above.
                            If Våning = ALT(1).GEOMETRI.AntalVåningar Then
                                Val = GetFlow_InDetail(ALT(1).GEOMETRI.AntalVåningar, 1, Pres, MonthTotal, TFlow, FlowDet) / 1000 'Bottenvåningen besitter allt förluster
                            Else
                                Val = 0
                            End If
                        ' Facades 2 to 5 of this storey, plus facade 1 only when this is the
                        ' storey that carries it.
                        Case 6
                            FasadVal_Label.Text = "Summa fasader"
                            Dim Fa As Integer
                            For Fa = 2 To 5
                                Val = Val + GetFlow_InDetail(Våning, Fa, Pres, MonthTotal, TFlow, FlowDet) / 1000
                            Next Fa
                            If Våning = ALT(1).GEOMETRI.AntalVåningar Then Val = Val + GetFlow_InDetail(ALT(1).GEOMETRI.AntalVåningar, 1, Pres, MonthTotal, TFlow, FlowDet) / 1000
                        Case Else
                            FasadVal_Label.Text = GetFasadText(Fasad)
                            Val = GetFlow_InDetail(Våning, Fasad, Pres, MonthTotal, TFlow, FlowDet) / 1000
                    End Select
                    ' Only this storey's fan flow is added, so the storey values for row 1 sum to
                    ' the all-storeys figure.
                    If ValRad = 1 Then Val = Val + ALT(1).GEOMETRI.Våning(Våning).Fan_Flow_Data(RakIndex) 'Tillkomst av fan flöde seperat 
                End If
                ' Negative flow (air leaving) is shown in dark red. The colour is reset to black
                ' at the top of each call.
                If Val < 0 Then ColorOfText = System.Drawing.Color.DarkRed

            Case 2'''' Skorstenstrykck
                Parameter_Label.Text = "Skorstenstryck"
                VånVal_Label.Text = GetVåningText(Våning)
                FasadVal_Label.Text = GetFasadText(Fasad)

                SortIndex = 7 'Enligt bastryck
                SortSize = 0
                ' Chimney pressure is only given for the sum of facades. A single facade returns 0
                ' whether one storey or all storeys are chosen.
                If Våning > ALT(1).GEOMETRI.AntalVåningar Then
                    If Fasad = 6 Then
                        Dim Vå As Integer
                        ' The all-storeys figure is the plain sum of the storey pressures for this
                        ' case and month.
                        For Vå = 1 To ALT(1).GEOMETRI.AntalVåningar
                            Val = Val + ALT(1).GEOMETRI.Våning(Vå).ChimneyPressure(Pres, MonthTotal)
                        Next Vå
                    End If
                Else
                    If Fasad = 6 Then Val = ALT(1).GEOMETRI.Våning(Våning).ChimneyPressure(Pres, MonthTotal)
                End If
            Case 3'''' Bastryck
                Parameter_Label.Text = "Bastryck"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 7 'Enligt bastryck
                SortSize = 0
                Specific_Panel.Visible = False
                ' Base pressure is one building-wide number, so it is only returned for all
                ' storeys with the facade sum. Any other choice returns 0.
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).GEOMETRI.Bastryck(Pres, MonthTotal)
            Case 4'''' Vånings höjd
                Parameter_Label.Text = "Vånings höjd"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 6 'Enligt höjd
                SortSize = 0
                ' Summing the storey heights gives the building height, e.g. three storeys of 2.7
                ' give 8.1. A single storey returns its height for any facade, but all storeys
                ' need Fasad 6.
                If Våning > ALT(1).GEOMETRI.AntalVåningar Then
                    If Fasad = 6 Then
                        Dim Vå As Integer
                        For Vå = 1 To ALT(1).GEOMETRI.AntalVåningar
                            Val = Val + ALT(1).GEOMETRI.Våning(Vå).Höjd
                        Next Vå
                    End If
                Else
                    Val = ALT(1).GEOMETRI.Våning(Våning).Höjd
                End If
            Case 5
                Parameter_Label.Text = "Total höjd till mitt i våning"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 6 'Enligt höjd
                SortSize = 0
                ' The storey is indexed by the MonthTotal argument here, and Våning and Fasad are
                ' not consulted.
                Val = ALT(1).GEOMETRI.Våning(MonthTotal).TotalHöjdTillMitt
            Case 6
                Parameter_Label.Text = "Total höjd till tak per våning"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 6 'Enligt höjd
                SortSize = 0
                Val = ALT(1).GEOMETRI.Våning(MonthTotal).TotalHöjdTillTak
            ' Rows 7, 8 and 9 share one path and differ only in the texts below and in the ValRad
            ' handed to GetLossis.
            Case 7, 8, 9 '''' Ledningslossis   
                Type_ComboBox.Visible = True
                Select Case ValRad
                    Case 7
                        ' The areas are formatted with no decimals and shown in the radio-button
                        ' texts, so the user sees which divisor each option uses.
                        Specific_RadioButton.Text = "Ledningsförluster per m² A-Temp area(" & Format(ALT(1).GEOMETRI.Total_ATemp_area, "0") & " m²)"
                        Totalt_RadioButton.Text = "Totala ledningsförluster för hela byggnaden"
                        WallSpecific_RadioButton.Text = "Ledningsförluster per m² fasadarea (" & Format(ALT(1).GEOMETRI.TotalareaToAir, "0") & " m²)"
                        If Specific_RadioButton.Checked Then Parameter_Label.Text = "Ledningsförluster per m² A-Temp area (" & Format(ALT(1).GEOMETRI.Total_ATemp_area, "0") & " m²)"
                        If Totalt_RadioButton.Checked Then Parameter_Label.Text = "Ledningsförluster totalt"
                        If WallSpecific_RadioButton.Checked Then Parameter_Label.Text = "Ledningsförluster per m² fasadarea (" & Format(ALT(1).GEOMETRI.TotalareaToAir, "0") & " m²)"
                    Case 8
                        Specific_RadioButton.Text = "Ventilationsförluster per m² A-Temp area(" & Format(ALT(1).GEOMETRI.Total_ATemp_area, "0") & " m²)"
                        Totalt_RadioButton.Text = "Totala ventilationsförlusterr för hela byggnaden"
                        WallSpecific_RadioButton.Text = "Ventilationsförluster per m² fasadarea (" & Format(ALT(1).GEOMETRI.TotalareaToAir, "0") & " m²)"
                        If Specific_RadioButton.Checked Then Parameter_Label.Text = "Ventilationsförluster per m² A-Temp area (" & Format(ALT(1).GEOMETRI.Total_ATemp_area, "0") & " m²)"
                        If Totalt_RadioButton.Checked Then Parameter_Label.Text = "Ventilationsförluster totalt"
                        If WallSpecific_RadioButton.Checked Then Parameter_Label.Text = "Ventilationsförluster per m² fasadarea (" & Format(ALT(1).GEOMETRI.TotalareaToAir, "0") & " m²)"
                    Case 9
                        Specific_RadioButton.Text = "Totala förluster per m² A-Temp area(" & Format(ALT(1).GEOMETRI.Total_ATemp_area, "0") & " m²)"
                        Totalt_RadioButton.Text = "Totala förluster för hela byggnaden"
                        WallSpecific_RadioButton.Text = "Totala förluster per m² fasadarea (" & Format(ALT(1).GEOMETRI.TotalareaToAir, "0") & " m²)"
                        If Specific_RadioButton.Checked Then Parameter_Label.Text = "Totala förluster per m² A-Temp area (" & Format(ALT(1).GEOMETRI.Total_ATemp_area, "0") & " m²)"
                        If Totalt_RadioButton.Checked Then Parameter_Label.Text = "Totala förluster totalt"
                        If WallSpecific_RadioButton.Checked Then Parameter_Label.Text = "Totala förluster per m² fasadarea (" & Format(ALT(1).GEOMETRI.TotalareaToAir, "0") & " m²)"
                End Select
                WallSpecific_RadioButton.Visible = True
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"

                Specific_Panel.Visible = True
                Dim Pr As Integer, M As Integer
                ' Result holds every case 1 to 3 and every month. Index 0 is never filled, and the
                ' bound of 500 covers NrOfYear*12 up to 500.
                Dim Result(3, 500) As Double
                Dim ThisValue As Double
                MaxVal = -1.0E+16
                For Pr = 1 To 3
                    For M = 1 To ALT(1).SCHEDULE.NrOfYear * 12
                        ' Each loss is divided by the A-Temp area, left as a total, or divided by
                        ' the facade area, according to the checked option. If none is checked,
                        ' the entry stays 0.
                        If Specific_RadioButton.Checked Then Result(Pr, M) = GetLossis(ValRad, Pr, M) / ALT(1).GEOMETRI.Total_ATemp_area
                        If Totalt_RadioButton.Checked Then Result(Pr, M) = GetLossis(ValRad, Pr, M)
                        If WallSpecific_RadioButton.Checked Then Result(Pr, M) = GetLossis(ValRad, Pr, M) / ALT(1).GEOMETRI.TotalareaToAir
                        ' MaxVal and MinVal end up as the extremes over all three cases and all
                        ' months, not just the displayed one.
                        If MaxVal < Result(Pr, M) Then MaxVal = Result(Pr, M)
                        If MinVal > Result(Pr, M) Then MinVal = Result(Pr, M)
                    Next M
                Next Pr

                ' The displayed value is the entry for the requested case and month. Våning and
                ' Fasad do not affect these rows.
                ThisValue = Result(Pres, MonthTotal)

                ' GetTextSize receives the all-case, all-month maximum together with this month's
                ' value, and its result becomes Val.
                Val = GetTextSize(MaxVal, ThisValue, SortSize)

                ' Totals sort with key 3 and per-area values with key 8 when a loss type from 1 to
                ' 4 is selected. Index 0, or no selection (-1), falls to the default keys 0 and 1.
                If Totalt_RadioButton.Checked Then
                    Select Case Type_ComboBox.SelectedIndex
                        Case 1 'Ventilation
                            SortIndex = 3
                        Case 2 'Yttervägg
                            SortIndex = 3
                        Case 3 'Fönster
                            SortIndex = 3
                        Case 4 'Dörrar
                            SortIndex = 3
                        Case Else
                            SortIndex = 0
                    End Select
                Else
                    Select Case Type_ComboBox.SelectedIndex
                        Case 1 'Ventilation
                            SortIndex = 8
                        Case 2 'Yttervägg
                            SortIndex = 8
                        Case 3 'Fönster
                            SortIndex = 8
                        Case 4 'Dörrar
                            SortIndex = 8
                        Case Else
                            SortIndex = 1
                    End Select
                End If

            Case 10'''' EffektperM3 
                Parameter_Label.Text = "Effekt"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 0 'Efter värmebehov
                SortSize = 1
                Val = ALT(1).Effekt(Pres, MonthTotal)
                Val = ALT(1).EffektPerM2(Pres, MonthTotal)
                ' For all storeys with the facade sum, the final value is Effekt. For any other
                ' choice, Val keeps the EffektPerM2 result assigned just above.
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).Effekt(Pres, MonthTotal)
            Case 11'''' EffektPerM2 
                Parameter_Label.Text = "EffektPerM"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 1 'Efter ens effektbehov
                SortSize = 1
                ' Only the building-wide combination gives a value. Otherwise Val stays 0 with
                ' SortSize 1.
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).EffektPerM2(Pres, MonthTotal)
            Case 12'''' EffektPerM3 
                Parameter_Label.Text = "EffektPerM3"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 2 'Efter ens värmebehov
                SortSize = 1
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).EffektPerM3(Pres, MonthTotal)
            Case 13'''' Energiförbrukning per dygn
                Parameter_Label.Text = "Energi_DagV"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 3
                SortSize = 0
                ' Only the building-wide combination reads daily energy. Any other choice is 0 and
                ' skips the scaling below.
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then
                    Val = ALT(1).Energi_DagV(Pres, MonthTotal)
                Else
                    Val = 0
                End If
                Dim D As Double
                D = Val
                ' The value is divided by the largest power of 1000 it exceeds, and SortSize
                ' records how many steps were taken. For example, 2,500,000 becomes 2.5 with
                ' SortSize 2. A value of exactly 1000, or any negative value, is left unscaled
                ' with SortSize 0.
                If D > 1000000000000.0# Then
                    Val = Val / 1000000000000.0#
                    SortSize = 4
                ElseIf D > 1000000000 Then
                    Val = Val / 1000000000
                    SortSize = 3
                ElseIf D > 1000000 Then
                    Val = Val / 1000000
                    SortSize = 2
                ElseIf D > 1000 Then
                    Val = Val / 1000
                    SortSize = 1
                End If
            Case 14'''' Energiförbrukning per vecka
                Parameter_Label.Text = "Energi_VeckaV"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 3
                SortSize = 0
                ' Same building-wide rule and thousand-step scaling as the daily row, applied to
                ' weekly energy.
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).Energi_VeckaV(Pres, MonthTotal)
                Dim D As Double
                D = Val
                If D > 1000000000000.0# Then
                    Val = Val / 1000000000000.0#
                    SortSize = 4
                ElseIf D > 1000000000 Then
                    Val = Val / 1000000000
                    SortSize = 3
                ElseIf D > 1000000 Then
                    Val = Val / 1000000
                    SortSize = 2
                ElseIf D > 1000 Then
                    Val = Val / 1000
                    SortSize = 1
                End If
            Case 15'''' Energiförbrukning per månad
                Parameter_Label.Text = "Energi_MånadV"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 3
                SortSize = 0
                ' Same building-wide rule and thousand-step scaling as the daily row, applied to
                ' monthly energy.
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).Energi_MånadV(Pres, MonthTotal)
                Dim D As Double
                D = Val
                If D > 1000000000000.0# Then
                    Val = Val / 1000000000000.0#
                    SortSize = 4
                ElseIf D > 1000000000 Then
                    Val = Val / 1000000000
                    SortSize = 3
                ElseIf D > 1000000 Then
                    Val = Val / 1000000
                    SortSize = 2
                ElseIf D > 1000 Then
                    Val = Val / 1000
                    SortSize = 1
                End If
            Case 16'''' Utetemperatur
                Parameter_Label.Text = "Utetemperatur"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 5 'Efter Utetemp
                SortSize = 0
                Dim Md As Integer
                ' CLIMATE data is kept per calendar month, so the running month number is mapped
                ' to its calendar month before the lookup. The schedule, by contrast, is indexed
                ' by MonthTotal directly.
                Md = GetCalenderMonth(MonthTotal)
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = CLIMATE.MonthData(Md).DrybulbTemp(Pres)
                NumberOfDigits = 1
            Case 17'''' Innetemperatur
                Parameter_Label.Text = "Innetemperatur"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 5 'Efter lägst innetemp  
                SortSize = 0
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).SCHEDULE.MV(MonthTotal).IndoorTemp
                NumberOfDigits = 1
            Case 18'''' Temperaturskillnad
                Parameter_Label.Text = "Difftemperatur"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 5 'Efter diff temperatur
                SortSize = 0
                Dim Md As Integer
                Md = GetCalenderMonth(MonthTotal)
                ' Indoor minus outdoor for the same case. For example, 21 indoors and -5 outdoors
                ' gives 26.
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).SCHEDULE.MV(MonthTotal).IndoorTemp - CLIMATE.MonthData(Md).DrybulbTemp(Pres)
                NumberOfDigits = 1
            Case 19'''' Medelvindhastighet
                Parameter_Label.Text = "Medelvind"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 10 'Efter Medelvind (Lokalt Vindstryck)
                SortSize = 0
                Dim Md As Integer
                Md = GetCalenderMonth(MonthTotal)
                ' Wind speed has no case index, so Pres does not affect this row.
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = CLIMATE.MonthData(Md).Windspeed
                NumberOfDigits = 1
            Case 20'''' Relativ fukthalt utomhust 
                Parameter_Label.Text = "Relativ fukt utomhus"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 9 'Enligt relative humidute  
                SortSize = 0
                Dim Md As Integer
                Md = GetCalenderMonth(MonthTotal)
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = CLIMATE.MonthData(Md).RelativeHumidity(Pres)
                NumberOfDigits = 1
            Case 21'''' Ånghalt utomhus
                Parameter_Label.Text = "Ånghalt utomhus"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 11 'Ånghalt
                SortSize = 0
                Dim Md As Integer
                Md = GetCalenderMonth(MonthTotal)
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = CLIMATE.MonthData(Md).Ånghalt(Pres)
                NumberOfDigits = 1
            Case 22'''' Relativ fuktighet inomhus
                Parameter_Label.Text = "Relativ fuktighet inomhus utan fuktbelastning"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 9 'Enligt relativ fuktighet
                SortSize = 0
                Dim Md As Integer
                Md = GetCalenderMonth(MonthTotal)
                ' The indoor humidity results are indexed by case and running month, not by
                ' calendar month, so Md is not used in this lookup.
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).Res_RelhumIndoor(Pres, MonthTotal)
                NumberOfDigits = 1
            Case 23'''' Relativ fuktighet inomhus plus fuktbelastning
                Parameter_Label.Text = "Relativ fuktighet inomhus med torkning"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 9 'Enligt relativ fuktighet
                SortSize = 0
                Dim Md As Integer
                Md = GetCalenderMonth(MonthTotal)
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).Res_RelhumIndoorPlusFukt(Pres, MonthTotal)
                NumberOfDigits = 1
            Case 24'''' Fukttillskott
                Parameter_Label.Text = "Fukt-tillskott"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 11 'Ånghalt
                SortSize = 0
                ' MaxVal is the largest moisture supply over the three cases for this month. It
                ' decides the unit for the whole month, so all three cases share one scale.
                MaxVal = ALT(1).FUKT.FuktTillskott(1, MonthTotal)
                If MaxVal < ALT(1).FUKT.FuktTillskott(2, MonthTotal) Then MaxVal = ALT(1).FUKT.FuktTillskott(2, MonthTotal)
                If MaxVal < ALT(1).FUKT.FuktTillskott(3, MonthTotal) Then MaxVal = ALT(1).FUKT.FuktTillskott(3, MonthTotal)

                Dim Md As Integer
                Md = GetCalenderMonth(MonthTotal)
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then
                    Val = ALT(1).FUKT.FuktTillskott(Pres, MonthTotal)
                    ' When even the largest case is below 1, the value is multiplied by 1000 and
                    ' flagged with SortSize 1. For example, a maximum of 0.004 and a value of
                    ' 0.003 is shown as 3.
                    If MaxVal < 1 Then
                        Val = 1000 * Val
                        SortSize = 1
                    End If
                End If
                NumberOfDigits = 1
            Case 25'''' Avfuktare
                Parameter_Label.Text = "Avfuktare"
                VånVal_Label.Text = "Alla våningar"
                FasadVal_Label.Text = "Alla fasader"
                SortIndex = 9 'Enligt relativ fuktighet
                SortSize = 0
                Dim Md As Integer
                Md = GetCalenderMonth(MonthTotal)
                ' Dehumidifier data is read through the month's slot (RakIndex), so Pres does not
                ' change the result.
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then Val = ALT(1).FUKT.Avfuktare(RakIndex)
                NumberOfDigits = 1
            Case 26'''' Fuktbelastning per timme 
                ' The combo box is refilled only when switching into this mode. ComboBox1_Mode
                ' remembers the last mode, so the user's selection survives later calls.
                If ComboBox1_Mode <> "FuktGenerering" Then
                    ComboBox1.Visible = True
                    ComboBox1_Mode = "FuktGenerering"
                    ComboBox1.Items.Clear()
                    ComboBox1.Items.Add("Yttervägg")
                    ComboBox1.Items.Add("Tak")
                    ComboBox1.Items.Add("Bjkl_undersida")
                    ComboBox1.Items.Add("Bjkl_ovansida")
                    ComboBox1.Items.Add("Grund")
                    ComboBox1.Items.Add("Innervägg")
                    ComboBox1.Items.Add("Chock")
                    ComboBox1.Items.Add("Totalt")
                    ' Ready is held False while the selection is set to the first item, Yttervägg.
                    Ready = False
                    Exstra_CheckBox.Text = "Totalt för byggnaden"
                    ComboBox1.SelectedIndex = 0
                    Ready = True
                End If
                If Våning > ALT(1).GEOMETRI.AntalVåningar And Fasad = 6 Then
                    ' The selected index is matched against the eight items added above in that
                    ' order, so new items must be added in both places at the same position.
                    Parameter_Label.Text = "FuktGenerering " & ComboBox1.Items(ComboBox1.SelectedIndex)
                    Våning_Panel.Visible = True
                    VånVal_Label.Text = "Alla våningar"
                    FasadVal_Label.Text = "Alla fasader"
                    SortIndex = 11 'Enligt ånghalt
                    SortSize = 0
                    ' Ticked reads the building totals in grams per hour. Unticked reads the
                    ' per-part values. Chock and the overall total are read the same way in both
                    ' branches.
                    If Exstra_CheckBox.Checked Then
                        Select Case ComboBox1.SelectedIndex
                            Case 0
                                Val = ALT(1).FUKT.Tot_FuktGenerering_Yttervägg_gph(RakIndex) 'Enhet gram/hr
                            Case 1
                                Val = ALT(1).FUKT.Tot_FuktGenerering_Tak_gph(RakIndex)
                            Case 2
                                Val = ALT(1).FUKT.Tot_FuktGenerering_Bjkl_undersida_gph(RakIndex)
                            Case 3
                                Val = ALT(1).FUKT.Tot_FuktGenerering_Bjkl_ovansida_gph(RakIndex)
                            Case 4
                                Val = ALT(1).FUKT.Tot_FuktGenerering_Grund_gph(RakIndex)
                            Case 5
                                Val = ALT(1).FUKT.Tot_FuktGenerering_Innervägg_gph(RakIndex)
                            Case 6
                                Val = ALT(1).FUKT.Chock(RakIndex)
                            Case 7
                                Val = ALT(1).FUKT.Tot_FuktGenerering_gph(RakIndex)
                        End Select
                    Else
                        Select Case ComboBox1.SelectedIndex
                            Case 0
                                Val = ALT(1).FUKT.FuktGenerering_Yttervägg(RakIndex) 'Enhet gram/hr
                            Case 1
                                Val = ALT(1).FUKT.FuktGenerering_Tak(RakIndex)
                            Case 2
                                Val = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(RakIndex)
                            Case 3
                                Val = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(RakIndex)
                            Case 4
                                Val = ALT(1).FUKT.FuktGenerering_Grund(RakIndex)
                            Case 5
                                Val = ALT(1).FUKT.FuktGenerering_Innervägg(RakIndex)
                            Case 6
                                Val = ALT(1).FUKT.Chock(RakIndex)
                            Case 7
                                Val = ALT(1).FUKT.Tot_FuktGenerering_gph(RakIndex)
                        End Select
                    End If
                End If
                ' The checkbox is shown for this row after the reset at the top, and its text was
                ' set when the combo box was filled.
                Exstra_CheckBox.Visible = True
                NumberOfDigits = 1
            Case 27 '''' Fläktflöde
                Type_ComboBox.Visible = True
                Parameter_Label.Text = "Fläktflöde"

                ' Fan flow is collected for every month of the selected storey, with SortIndex
                ' handed to GetFanFlow on each call.
                Dim Res(500) As Double
                Dim M As Integer
                Dim ThisValue As Double
                MaxVal = -1.0E+16
                For M = 1 To ALT(1).SCHEDULE.NrOfYear * 12
                    Res(M) = GetFanFlow(Våning, M, SortIndex)
                    If MaxVal < Res(M) Then MaxVal = Res(M)
                    If MinVal > Res(M) Then MinVal = Res(M)
                Next M
                ThisValue = Res(MonthTotal)

                Dim D As Double
                ' Scaling is chosen from the largest month rather than from this month alone, so
                ' every month shares one unit. For example, a maximum of 2,400,000 sets SortSize 2
                ' and shows 1,200,000 as 1.2.
                D = MaxVal
                If D > 1000000000000000000000.0# Then
                    SortSize = 7
                    ' This row returns here directly and never reaches the final Return Val.
                    Return ThisValue / 1000000000000000000000.0#
                ElseIf D > 1000000000000000000 Then
                    SortSize = 6
                    Return ThisValue / 1000000000000000000
                ElseIf D > 1000000000000000 Then
                    SortSize = 5
                    Return ThisValue / 1000000000000000
                ElseIf D > 1000000000000.0# Then
                    SortSize = 4
                    Return ThisValue / 1000000000000.0#
                ElseIf D > 1000000000 Then
                    SortSize = 3
                    Return ThisValue / 1000000000
                ElseIf D > 1000000 Then
                    SortSize = 2
                    Return ThisValue / 1000000
                ElseIf D > 1000 Then
                    SortSize = 1
                    Return ThisValue / 1000
                Else
                    SortSize = 0
                    Return ThisValue
                End If

            Case 28 '''' Fläkt-El
                Type_ComboBox.Visible = True
                Parameter_Label.Text = "Fläktel"

                Dim Res(500) As Double
                Dim M As Integer
                Dim ThisValue As Double
                MaxVal = -1.0E+16
                For M = 1 To ALT(1).SCHEDULE.NrOfYear * 12
                    ' Same pattern as fan flow, with monthly fan electricity from GetFanEl.
                    Res(M) = GetFanEl(Våning, M, SortIndex)
                    If MaxVal < Res(M) Then MaxVal = Res(M)
                    If MinVal > Res(M) Then MinVal = Res(M)
                Next M
                ThisValue = Res(MonthTotal)

                Dim D As Double
                ' Thousand-step scaling is based on the monthly maximum, so all months of the
                ' storey use the same SortSize.
                D = MaxVal
                If D > 1000000000000000000000.0# Then
                    SortSize = 7
                    Return ThisValue / 1000000000000000000000.0#
                ElseIf D > 1000000000000000000 Then
                    SortSize = 6
                    Return ThisValue / 1000000000000000000
                ElseIf D > 1000000000000000 Then
                    SortSize = 5
                    Return ThisValue / 1000000000000000
                ElseIf D > 1000000000000.0# Then
                    SortSize = 4
                    Return ThisValue / 1000000000000.0#
                ElseIf D > 1000000000 Then
                    SortSize = 3
                    Return ThisValue / 1000000000
                ElseIf D > 1000000 Then
                    SortSize = 2
                    Return ThisValue / 1000000
                ElseIf D > 1000 Then
                    SortSize = 1
                    Return ThisValue / 1000
                Else
                    SortSize = 0
                    Return ThisValue
                End If
            Case Else
                ' An unknown row shows a message with its number and returns the initial 0.
                MsgBox("Fel i Val in Check_Form val=" & ValRad)

        End Select
        ' Rows without an early return end here with whatever Val their branch left, which is 0
        ' for combinations the branch does not handle.
        Return Val
    End Function
End Class
