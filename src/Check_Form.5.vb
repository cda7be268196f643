' Computes the numbers the check form shows for fans, losses and leakage: fan flow, fan electric
' energy, three loss quantities and facade or building leak flows. Each reads one entry of ALT and
' scales by the period chosen in Type_ComboBox. The fan methods can also divide by an area chosen
' by the radio buttons. Several methods return a sentinel (0.0, -1, -9000 or -99999) in place of a
' value. The fan methods report a unit code through the ByRef SortIndex, and GetTextSize turns a
' value into a scaled number plus a magnitude step for display.
Partial Public Class Check_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the fan flow for the month's phase index FI, for one floor or for the whole building.
    ''' The result is left in absolute terms or divided by an area.
    ''' </summary>
    Public Function GetFanFlow(ByVal Våning As Integer, ByVal MonthTotal As Integer, ByRef SortIndex As Integer) As Double

        Dim CalendarMonth As Integer = GetCalenderMonth(MonthTotal)
        Dim NrOfDayThisMonth As Integer = NrOFDayPerMonth(CalendarMonth)
        Dim FI As Integer = ALT(1).SCHEDULE.MV(MonthTotal).FasIndex
        Dim Svar As Double = 0.0

        ' Only phase indexes 1 to 3 have data. Returning here, or at either -1 below, skips the
        ' SortIndex assignment, so the caller's SortIndex keeps whatever it held before.
        If FI < 1 Or FI > 3 Then
            Return 0.0
        End If

        ' Any floor number above the floor count selects the building total, summed over floors 1
        ' to AntalVåningar.
        If Våning > ALT(1).GEOMETRI.AntalVåningar Then
            For I = 1 To ALT(1).GEOMETRI.AntalVåningar
                Svar += ALT(1).GEOMETRI.Våning(I).Fan_Flow_Data(FI)
            Next
        Else
            Svar = ALT(1).GEOMETRI.Våning(Våning).Fan_Flow_Data(FI)
        End If


        ' Divides by the heated area or by the area to outside air. A zero or negative area gives
        ' -1 instead of a division by zero.
        If Specific_RadioButton.Checked Then
            If ALT(1).GEOMETRI.Total_ATemp_area > 0 Then  'area
                Svar = Svar / ALT(1).GEOMETRI.Total_ATemp_area
            Else
                Return -1
            End If
        End If
        If WallSpecific_RadioButton.Checked Then
            If ALT(1).GEOMETRI.TotalareaToAir > 0 Then  'area
                Svar = Svar / ALT(1).GEOMETRI.TotalareaToAir
            Else
                Return -1
            End If
        End If
        ' SortIndex is 13 for an area-normalised flow and 12 for a plain flow.
        If Specific_RadioButton.Checked Or WallSpecific_RadioButton.Checked Then
            SortIndex = 13
        Else
            SortIndex = 12
        End If
        Return Svar

    End Function

    ''' <summary>
    ''' Fan electric value is SFP times flow for the month's phase, per floor or summed over floors,
    ''' then scaled to the period in Type_ComboBox.
    ''' </summary>
    Public Function GetFanEl(ByVal Våning As Integer, ByVal MonthTotal As Integer, ByRef SortIndex As Integer) As Double
        Dim CalenderMonth As Integer = GetCalenderMonth(MonthTotal)
        Dim NrOfDayThisMonth As Integer = NrOFDayPerMonth(CalenderMonth)
        Dim FI As Integer = ALT(1).SCHEDULE.MV(MonthTotal).FasIndex
        Dim ZS As Double = 0.0

        If FI < 1 Or FI > 3 Then
            Return 0.0
        End If

        If Våning > ALT(1).GEOMETRI.AntalVåningar Then
            For I = 1 To ALT(1).GEOMETRI.AntalVåningar
                ZS += ALT(1).GEOMETRI.Våning(I).Fan_SFP_Data(FI) * ALT(1).GEOMETRI.Våning(I).Fan_Flow_Data(FI)
            Next
        Else
            ZS = ALT(1).GEOMETRI.Våning(Våning).Fan_SFP_Data(FI) * ALT(1).GEOMETRI.Våning(Våning).Fan_Flow_Data(FI)
        End If

        ' Index 0 keeps the instantaneous value, and 1 to 3 multiply by the hours in a day, week
        ' or month. For example, ZS 2.0 in a 30-day month with index 3 gives 2.0 × 24 × 30 = 1440.
        Select Case Type_ComboBox.SelectedIndex
            Case 0     'Effekt
            Case 1     'Timme
                ZS = ZS * 24
            Case 2     'Vecka
                ZS = ZS * 24 * 7
            Case 3     'Månad
                ZS = ZS * 24 * NrOfDayThisMonth
            Case 4     'År
                ' The yearly total ignores MonthTotal. It recomputes each calendar month from that
                ' month's own phase index and day count, and months whose index is outside 1 to 3
                ' add nothing.
                Dim Tot As Double = 0.0
                For MONTH As Integer = 1 To 12
                    NrOfDayThisMonth = NrOFDayPerMonth(MONTH)
                    FI = ALT(1).SCHEDULE.MV(MONTH).FasIndex
                    If FI > 0 And FI < 4 Then
                        If Våning > ALT(1).GEOMETRI.AntalVåningar Then
                            ZS = 0.0
                            For I = 1 To ALT(1).GEOMETRI.AntalVåningar
                                ZS += ALT(1).GEOMETRI.Våning(I).Fan_SFP_Data(FI) * ALT(1).GEOMETRI.Våning(I).Fan_Flow_Data(FI) * 24 * NrOfDayThisMonth
                            Next
                        Else
                            ZS = ALT(1).GEOMETRI.Våning(Våning).Fan_SFP_Data(FI) * ALT(1).GEOMETRI.Våning(Våning).Fan_Flow_Data(FI) * 24 * NrOfDayThisMonth
                        End If
                        Tot += ZS
                    End If
                Next
                ZS = Tot
            Case Else
                ' An unknown period index returns -9000 before any area division or SortIndex
                ' update.
                Return -9000.0
        End Select

        If Specific_RadioButton.Checked Then
            If ALT(1).GEOMETRI.Total_ATemp_area > 0 Then
                ZS = ZS / ALT(1).GEOMETRI.Total_ATemp_area
            Else
                Return -1
            End If
        End If
        If WallSpecific_RadioButton.Checked Then
            If ALT(1).GEOMETRI.TotalareaToAir > 0 Then
                ZS = ZS / ALT(1).GEOMETRI.TotalareaToAir
            Else
                Return -1
            End If
        End If

        ' SortIndex is 0 or 1 for power (absolute or per area) and 3 or 8 for energy (absolute or
        ' per area).
        If Specific_RadioButton.Checked Or WallSpecific_RadioButton.Checked Then
            If Type_ComboBox.SelectedIndex = 0 Then
                SortIndex = 1 'W/m2
            Else
                SortIndex = 8 'kWh/år.m2
            End If
        Else
            If Type_ComboBox.SelectedIndex = 0 Then
                SortIndex = 0 'W
            Else
                SortIndex = 3 'kWh/år
            End If
        End If
        Return ZS
    End Function

    ''' <summary>
    ''' Picks a thousand-step scale from Maxvalue and divides Value by it. SortSize reports the step
    ''' from 0, unscaled, to 7, divided by 1e21. Both ByRef inputs are left unchanged.
    ''' </summary>
    Public Function GetTextSize(ByRef Maxvalue As Double, ByRef Value As Double, ByRef SortSize As Integer) As Double
        Dim maxv As Double = Maxvalue
        ' The tests run from the largest threshold down and use strict >. For example, Maxvalue
        ' 2,500,000 fails every test above 1e6, so SortSize becomes 2 and Value 3,000,000 returns
        ' 3.0. Maxvalue exactly 1000 falls through to step 0.
        If maxv > 1000000000000000000000.0 Then
            SortSize = 7
            Return Value / 1000000000000000000000.0
        End If
        If maxv > 1000000000000000000.0 Then
            SortSize = 6
            Return Value / 1000000000000000000.0
        End If
        If maxv > 1000000000000000.0 Then
            SortSize = 5
            Return Value / 1000000000000000.0
        End If
        If maxv > 1000000000000.0 Then
            SortSize = 4
            Return Value / 1000000000000.0
        End If
        If maxv > 1000000000.0 Then
            SortSize = 3
            Return Value / 1000000000.0
        End If
        If maxv > 1000000.0 Then
            ' M
            SortSize = 2
            Return Value / 1000000.0
        End If
        If maxv > 1000.0 Then
            ' k
            SortSize = 1
            Return Value / 1000.0
        End If
        SortSize = 0
        Return Value
    End Function

    ''' <summary>
    ''' Returns transmission loss (Index 7), total ventilation power (8) or heating power (9) for
    ''' pressure case Pres and month MonthTotal, scaled to the period in Type_ComboBox. Any other
    ''' Index returns -99999, and an unknown period returns -9000.
    ''' </summary>
    Public Function GetLossis(ByVal Index As Integer, ByVal Pres As Integer,
                              ByVal MonthTotal As Integer) As Double

        Dim WS As Double
        Dim CalendarMonth As Integer = GetCalenderMonth(MonthTotal)

        Select Case Type_ComboBox.SelectedIndex
            Case 0   'Effekt
                Select Case Index
                    Case 7   'Ledningsförluster & klimatsk.förl
                        Return ALT(1).Power_Transmission(Pres, MonthTotal)
                    Case 8   'Fläkteffekt
                        Return ALT(1).Power_Vent_Total(Pres, MonthTotal)
                    Case 9   'Uppvärmningseffekt
                        Return ALT(1).Effekt(Pres, MonthTotal)
                    Case Else
                        Return -99999
                End Select

            Case 1   ' Timme
                Select Case Index
                    Case 7   'Ledningsförluster & klimatsk.förl
                        Return ALT(1).Power_Transmission(Pres, MonthTotal) * 24
                    Case 8   'Fläkteffekt
                        Return ALT(1).Power_Vent_Total(Pres, MonthTotal) * 24
                    Case 9   'Uppvärmningseffekt
                        Return ALT(1).Effekt(Pres, MonthTotal) * 24
                    Case Else
                        Return -99999
                End Select

            Case 2   ' Vecka
                Select Case Index
                    Case 7   'Ledningsförluster & klimatsk.förl
                        Return ALT(1).Power_Transmission(Pres, MonthTotal) * 24 * 7
                    Case 8   'Fläkteffekt
                        Return ALT(1).Power_Vent_Total(Pres, MonthTotal) * 24 * 7
                    Case 9   'Uppvärmningseffekt
                        Return ALT(1).Effekt(Pres, MonthTotal) * 24 * 7
                    Case Else
                        Return -99999
                End Select

            Case 3
                Select Case Index
                    Case 7   'Ledningsförluster & klimatsk.förl
                        ' The month case multiplies by the day count of the calendar month derived
                        ' from MonthTotal.
                        Return ALT(1).Power_Transmission(Pres, MonthTotal) * 24 * NrOFDayPerMonth(CalendarMonth)
                    Case 8   'Fläkteffekt
                        Return ALT(1).Power_Vent_Total(Pres, MonthTotal) * 24 * NrOFDayPerMonth(CalendarMonth)
                    Case 9   'Uppvärmningseffekt
                        Return ALT(1).Effekt(Pres, MonthTotal) * 24 * NrOFDayPerMonth(CalendarMonth)
                    Case Else
                        Return -99999
                End Select

            Case 4   'Att hitta årsvärde måste man summera varje månad för sig
                WS = 0.0
                ' The year case reuses MonthTotal as the loop counter; being ByVal, the caller's
                ' value is untouched. Each month's value times 24 times its day count is summed,
                ' and an Index outside 7 to 9 returns -99999 on the first pass.
                For MonthTotal = 1 To 12
                    Select Case Index
                        Case 7   'Ledningsförluster & klimatsk.förl
                            WS += ALT(1).Power_Transmission(Pres, MonthTotal) * 24 * NrOFDayPerMonth(MonthTotal)
                        Case 8   'Fläkteffekt
                            WS += ALT(1).Power_Vent_Total(Pres, MonthTotal) * 24 * NrOFDayPerMonth(MonthTotal)
                        Case 9   'Uppvärmningseffekt
                            WS += ALT(1).Effekt(Pres, MonthTotal) * 24 * NrOFDayPerMonth(MonthTotal)
                        Case Else
                            Return -99999
                    End Select
                Next
                Return WS
            Case Else
                Return -9000.0
        End Select
    End Function

    ''' <summary>
    ''' Gives the leak flow through one facade of one floor. Direction 1 asks for inflow and any
    ''' other value for outflow.
    ''' </summary>
    Public Function GetFlow_InDetail(ByVal Våning As Integer, ByVal Fasad As Integer, ByVal Pres As Integer,
                                     ByVal MonthTotal As Integer, ByVal Direction As Integer,
                                     ByVal DoNotUseNegFlow As Boolean) As Double

        Dim FlowIn As Double = ALT(1).GEOMETRI.Våning(Våning).Fasade(Fasad).LeakFlow_In_m3ph(Pres, MonthTotal)
        Dim FlowOut As Double = ALT(1).GEOMETRI.Våning(Våning).Fasade(Fasad).LeakFlow_Out_m3ph(Pres, MonthTotal)

        ' When the requested direction's flow is exactly zero, the opposite flow is returned
        ' negated. With DoNotUseNegFlow set, no Return runs, so the function ends with the Double
        ' default 0.0.
        If Direction = 1 Then
            If FlowIn = 0.0 Then
                If Not DoNotUseNegFlow Then
                    Return -FlowOut
                End If
            Else
                Return FlowIn
            End If
        Else
            If FlowOut = 0.0 Then
                If Not DoNotUseNegFlow Then
                    Return -FlowIn
                End If
            Else
                Return FlowOut
            End If
        End If
    End Function

    ''' <summary>
    ''' Same direction and sign rules as GetFlow_InDetail, but read from the building-level leak
    ''' flow totals instead of a single facade.
    ''' </summary>
    Public Function GetFlow_InAll(ByVal Pres As Integer,
                                  ByVal MonthTotal As Integer, ByVal Direction As Integer,
                                  ByVal DoNotUseNegFlow As Boolean) As Double

        Dim FlowIn As Double = ALT(1).GEOMETRI.LeakFlow_In_m3ph(Pres, MonthTotal)
        Dim FlowOut As Double = ALT(1).GEOMETRI.LeakFlow_Out_m3ph(Pres, MonthTotal)

        If Direction = 1 Then   'In-läckage
            If FlowIn = 0.0 Then
                If Not DoNotUseNegFlow Then   'negativa tillåts
                    Return -FlowOut
                End If
            Else
                Return FlowIn
            End If
        Else      'ut-läckage
            If FlowOut = 0.0 Then
                If Not DoNotUseNegFlow Then   'negativa tillåts
                    Return -FlowIn
                End If
            Else
                Return FlowOut
            End If
        End If
    End Function


End Class
