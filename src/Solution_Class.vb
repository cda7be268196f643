''' <summary>
''' Holds the inputs and monthly result arrays for one calculation alternative of a building, and
''' runs its heating, ventilation and humidity calculation. CalcAll runs a fixed chain: climate,
''' geometry areas, machine park, flows, CalcEnergy_1 for power per month and probability level,
''' moisture, then CalcHumAllYear for each of the three probability levels, and finally refreshes
''' external forms. Itteration calls CalcAll once for each whole indoor temperature from 0 to 100 to
''' build a power-versus-temperature table. It then restores the scheduled temperatures and uses
''' GetTempFromPower to turn the machine park's heat into a reachable indoor temperature, with
''' GetVeryLowTemp as a floor. Result arrays are indexed by probability level 1 to 3 and by month
''' counted across years from 1. Several steps read ALT(1) and the shared CLIMATE object rather than
''' this instance.
''' </summary>
Public Class Solution_Class
    ''' <summary>
    ''' Set only by the constructor; the calculation methods below read ALT(1) directly and do not
    ''' use this index.
    ''' </summary>
    Public AltIndex As Integer
    Public GEOMETRI As New Geometri_Class(Me)
    Public HVAC As New HVAC_Class(Me)
    '----------- Text overview Ekub ----------------------------------------
    Public ProjectArea As String = "c:\Program Files (x86)\EKUB"
    Public Fastighet As String = ""
    Public Fastighetsägare As String = ""
    Public Fastighetsbeteckning As String = ""
    Public FileName As String = ""
    Public Konsulter As String = ""
    Public Projektbeskrivning As String = ""
    Public PlaneradeVerksamhet As String = ""

    ' Picture
    Public AntalBilder As Integer = 0
    Public TotScale As Double = 100
    Public Bild_1 As String = "c:\Program Files (x86)\EKUB\Picture_1.png"
    Public Bild_1_BT As String
    Public Bild_2 As String = "c:\Program Files (x86)\EKUB\Picture_2.png"
    Public Bild_2_BT As String

    ' Klimate
    Public Ort As String = "Göteborg"
    Public Klimatfil As String = "Göteborg"

    ' Time and Data
    Public OkDate As Date = "2000-01-01 12:00:00"

    ' Calculated power values
    Public Star_Ledning(3, 600) As Double
    ''' <summary>
    ''' Like Star_Ledning above, each Star_ array is indexed by probability level 1 to 3 and by
    ''' month counted across years. The second pass of CalcEnergy_1 fills them from the working
    ''' arrays declared further down: Star_Ledning from Power_Transmission, Star_Vent from
    ''' Power_Vent_Total and Star_Effekt from Effekt.
    ''' </summary>
    Public Star_Vent(3, 600) As Double
    Public Star_Effekt(3, 600) As Double
    Public Star_EffektPerM2(3, 600) As Double
    Public Star_EffektPerM3(3, 600) As Double


    Public Star_Energi_DagV(3, 600) As Double
    Public Star_Energi_VeckaV(3, 600) As Double
    Public Star_Energi_MånadV(3, 600) As Double


    ''' <summary>
    ''' The _n copies hold values net of the machine park's heat, copied from Ledning_n, Vent_n,
    ''' Effekt_n and the other _n working arrays in CalcEnergy_1.
    ''' </summary>
    Public Star_Ledning_n(3, 600) As Double
    Public Star_Vent_n(3, 600) As Double
    Public Star_Effekt_n(3, 600) As Double
    Public Star_EffektPerM2_n(3, 600) As Double
    Public Star_EffektPerM3_n(3, 600) As Double

    Public Star_Energi_DagV_n(3, 600) As Double
    Public Star_Energi_VeckaV_n(3, 600) As Double
    Public Star_Energi_MånadV_n(3, 600) As Double


    ''' <summary>
    ''' The third index is the whole indoor temperature, 0 to 100, that Itteration forced on every
    ''' month. Star_Total_T holds total power at that temperature. The _L and _V arrays hold the
    ''' transmission and ventilation shares of that power.
    ''' </summary>
    Public Star_Total_T(3, 600, 100) As Double
    Public Star_Total_T_V(3, 600, 100) As Double
    Public Star_Total_T_L(3, 600, 100) As Double

    ''' <summary>
    ''' CalcEnergy_1 resets this to False at the start of each run. It sets it to True when, in any
    ''' month at any probability level, total power exceeds the machine park's heat.
    ''' </summary>
    Public UppvärmningBehövs As Boolean

    Public WRY As New WindDependency_Class()
    Public UVAL As New UVAL_Class(Me)
    Public FUKT As New FuktNiva_Class(Me, "Solution")
    Public ENERGY As New EnergyClass()
    Public ECM As New MothezenreTixClass
    Public VENTILATION As New Ventilation_Class()
    Public SCHEDULE As New Schedule_Class()
    Public MASHINEPARK As New Mashine_Park_Class(Me)

    ''' <summary>
    ''' Resets the project texts, pictures and every child object, then reloads the shared CLIMATE
    ''' with a fixed default site and climate file under MyProgramArea. Fastighetsbeteckning,
    ''' FileName, Ort and Klimatfil keep their current values.
    ''' </summary>
    Sub ClearData()
        ProjectArea = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Fastighet = ""
        Fastighetsägare = ""
        Konsulter = ""
        Projektbeskrivning = ""
        PlaneradeVerksamhet = ""

        ' Picture
        Bild_1 = ""
        Bild_1_BT = ""
        Bild_2 = ""
        Bild_2_BT = ""

        GEOMETRI.ClearData()
        HVAC.ClearData(1)

        UVAL.ClearData()
        MASHINEPARK.ClearData()
        SCHEDULE.ClearData()
        FUKT.ClearData()
        WRY.ClearData()
        ' Zeroed before the site and file are assigned and loaded, so the loaded data is what
        ' remains.
        CLIMATE.Zero()

        CLIMATE.Site = "Ystad"
        CLIMATE.Klimatfil = MyProgramArea & "\Klimat\SvebyTyp_1991_2020\Ystad_Ystad_102102.csv"
        CLIMATE.LoadClimateFiles(MyProgramArea & "\Klimat\SvebyTyp_1991_2020\Ystad_Ystad_102102.csv", "Ystad")

    End Sub


    ''' <summary>
    ''' Builds a table of required power against indoor temperature, then finds the temperature that
    ''' the machine park's heat can hold in each month. The result goes to IndoorTempRes, and in
    ''' some cases the controlled heat power is also written.
    ''' </summary>
    Public Sub Itteration()
        Dim dPower, dPowerNT, dTemp, dTempNT As Double
        ' Keeps the scheduled indoor temperature of each month so it can be restored after the
        ' sweep has overwritten it.
        Dim TempStart(600) As Double


        Dim i1 = 1
        For iMonth = i1 To SCHEDULE.MV_NrOf
            TempStart(iMonth) = SCHEDULE.MV(iMonth).IndoorTemp
        Next

        ' Sweep: every month is forced to indoor temperature i and the whole chain is
        ' recalculated, which is 101 runs of CalcAll. The column i of Star_Total_T then holds the
        ' power needed at i degrees.
        For i As Integer = 0 To 100

            For iMonth = 1 To SCHEDULE.MV_NrOf
                SCHEDULE.MV(iMonth).IndoorTemp = i
            Next

            Call CalcAll()

            For iMonth = i1 To SCHEDULE.MV_NrOf
                For Prop = 1 To 3
                    Star_Total_T(Prop, iMonth, i) = Star_Effekt(Prop, iMonth)
                    Star_Total_T_L(Prop, iMonth, i) = Star_Ledning(Prop, iMonth) / Star_Effekt(Prop, iMonth)
                    Star_Total_T_V(Prop, iMonth, i) = Star_Vent(Prop, iMonth) / Star_Effekt(Prop, iMonth)
                Next
            Next
        Next

        '' Reinsert Actual temp
        For iMonth = i1 To SCHEDULE.MV_NrOf
            SCHEDULE.MV(iMonth).IndoorTemp = TempStart(iMonth)
        Next

        ' Recalculates with the restored temperatures, so all result arrays match the schedule
        ' rather than the last sweep value of 100.
        Call CalcAll()

        For iMonth = i1 To SCHEDULE.MV_NrOf
            For Prop = 1 To 3

                ' Turns the monthly VärmePower into a mean value by dividing by 24 and by 31 and
                ' multiplying by 1000, the same scaling CalcEnergy_1 uses. For example, 7440 gives
                ' 7440/744*1000 = 10000.
                dPower = ALT(1).MASHINEPARK.Result(0).Månadvärden(iMonth).VärmePower / 24 / 31 * 1000
                dTemp = GetTempFromPower(Prop, iMonth, dPower)

                ' The heat would hold the house warmer than scheduled. With thermostatic control
                ' on, the non-thermostat power is tested as well. If that power also overshoots,
                ' it becomes the controlled power; otherwise the power needed at the scheduled
                ' temperature, Star_Effekt, is used.
                If dTemp > ALT(1).SCHEDULE.MV(iMonth).IndoorTemp Then
                    If ALT(1).MASHINEPARK.TermostaticControl = True Then
                        dPowerNT = ALT(1).MASHINEPARK.Result(0).Månadvärden(iMonth).VärmePower_NonTermostat / 24 / 31 * 1000
                        dTempNT = GetTempFromPower(Prop, iMonth, dPowerNT)
                        If dTempNT > ALT(1).SCHEDULE.MV(iMonth).IndoorTemp Then
                            ALT(1).MASHINEPARK.Result(0).Månadvärden(iMonth).VärmePower_Controlled = ALT(1).MASHINEPARK.Result(0).Månadvärden(iMonth).VärmePower_NonTermostat
                        Else
                            ALT(1).MASHINEPARK.Result(0).Månadvärden(iMonth).VärmePower_Controlled = Star_Effekt(Prop, iMonth)

                        End If

                    End If
                End If

                ' Raises the temperature to the floor computed from the outdoor temperatures
                ' whenever it falls below it.
                dTemp = GetVeryLowTemp(Prop, iMonth, dTemp)
                IndoorTempRes(Prop, iMonth) = dTemp

            Next
        Next

    End Sub


    ''' <summary>
    ''' Returns the indoor temperature at which the tabulated power reaches Power. The linear search
    ''' relies on Star_Total_T rising with temperature. Example: 900 at index 19, 1000 at index 20
    ''' and Power 950 gives ResTemp 20 and fraction 0.5, so the result is 19.5.
    ''' </summary>
    Public Function GetTempFromPower(YearType As Double, MonthTotal As Double, Power As Double) As Double
        Dim Temp, TempHigh As Double
        Dim NodeA2, NodeA1 As Double
        Dim ResTemp As Double = 0

        NodeA2 = Star_Total_T(YearType, MonthTotal, 0)

        ' The search stops at index 100 even if Power is never reached. The fraction then exceeds
        ' 1, and the result snaps to 100. If Power is not above the value at index 0, the result
        ' is 0.
        While (NodeA2 < Power And ResTemp < 100)
            ResTemp = ResTemp + 1
            NodeA2 = Star_Total_T(YearType, MonthTotal, ResTemp)
        End While

        If ResTemp > 0 Then
            NodeA1 = Star_Total_T(YearType, MonthTotal, ResTemp - 1)
            TempHigh = NodeA2 - NodeA1
            Temp = (Power - NodeA1) / TempHigh
            GetTempFromPower = ResTemp - 1 + Temp
            ' A fraction outside 0 to 1 returns the whole index ResTemp instead of an interpolated
            ' value. The Double arguments are converted to Integer indices by VB rounding.
            If Temp > 1 Or Temp < 0 Then GetTempFromPower = ResTemp
        Else
            GetTempFromPower = 0
        End If

    End Function

    ''' <summary>
    ''' Returns the larger of ResTemp and a lower bound. The bound mixes the annual mean and monthly
    ''' outdoor temperatures, weighted by the transmission and ventilation shares of Star_Effekt.
    ''' </summary>
    Public Function GetVeryLowTemp(YearType As Double, MonthTotal As Double, ResTemp As Double) As Double
        Dim MonthNr As Integer
        Dim TempOutDoor, L, V, U As Double
        MonthNr = GetMonthFromSeveralYear(MonthTotal)

        ' Climate data is kept per calendar month, so the month counted across years is folded
        ' back into the range 1 to 12 first.
        TempOutDoor = (CLIMATE.MonthData(MonthNr).DrybulbTemp(YearType))
        U = CLIMATE.YearData.DrybulbTemp(YearType)

        ' L is three quarters of the transmission share, and V is five quarters of the ventilation
        ' share. With shares 0.6 and 0.4, an annual mean of 7 and a monthly value of -2, the bound
        ' is 0.45*7 + 0.5*(-2) = 2.15.
        L = (Star_Ledning(YearType, MonthTotal) / Star_Effekt(YearType, MonthTotal)) * 3 / 4
        V = (Star_Vent(YearType, MonthTotal) / Star_Effekt(YearType, MonthTotal) + Star_Vent(YearType, MonthTotal) / Star_Effekt(YearType, MonthTotal) * 1 / 4)

        GetVeryLowTemp = L * U + V * TempOutDoor
        If ResTemp < GetVeryLowTemp Then ResTemp = GetVeryLowTemp
        Return ResTemp
    End Function

    ''' <summary>
    ''' Folds a month counted across years into 1 to 12 by subtracting 12 repeatedly; for example,
    ''' 26 becomes 14 and then 2. Values of 12 or less, including 0 and negatives, are returned
    ''' unchanged.
    ''' </summary>
    Public Function GetMonthFromSeveralYear(MonthTotal As Integer) As Integer
        Dim CalcMonth As Integer = MonthTotal
        Do While CalcMonth > 12
            CalcMonth = CalcMonth - 12
        Loop
        GetMonthFromSeveralYear = CalcMonth

    End Function

    Public Sub CalcAll()
        ' bör inte ändra något i den här rutinen
        ALT(1).SCHEDULE.Fas3_ToTheEnd = False
        ' Calculate climate
        CLIMATE.calcoutdoor()
        ' The steps run in a fixed order. CalcEnergy_1 reads MASHINEPARK.Result and the GEOMETRI
        ' leak flows, so it comes after MASHINEPARK.Calculate and GEOMETRI.CalcFlow.
        GEOMETRI.CalcAreor()
        Dim AntalMånader As Integer = SCHEDULE.MV.Count
        '' Calculate Power Used for Heating
        MASHINEPARK.Calculate()
        AntalMånader = SCHEDULE.MV.Count

        GEOMETRI.CalcFlow()
        AntalMånader = SCHEDULE.MV.Count
        CalcEnergy_1()
        AntalMånader = SCHEDULE.MV.Count
        FUKT.CalcRelHum()

        ' Run once per probability level. The returned array is discarded; the results are read
        ' from the Res_ arrays.
        Dim Res() As Double = CalcHumAllYear(1)
        Res = CalcHumAllYear(2)
        Res = CalcHumAllYear(3)

        ' Called last, after every result array for this pass has been written.
        ModuleMain.UpdateExternForms()
    End Sub

    ''' <summary>
    ''' For one probability level, writes outdoor and indoor temperature, outdoor relative humidity,
    ''' indoor relative humidity with and without added moisture, and total air flow for each month
    ''' of each year.
    ''' </summary>
    Function CalcHumAllYear(Sannolikhet As Integer) As Double()
        Dim res(36) As Double

        ' Relative Luftfuktighet | RH
        Dim YearNr, iMåndTot, iMånad, FasIndex As Integer
        Dim TempOut, TempIn As Double

        Dim Res_LuftOmsättning As Double

        Dim FuktGlas As Double
        Dim FuktTillskott As Double

        Dim Flöde_Exakt As Double
        Dim FuktVatten As Double
        Dim Fukt_Exakt As Double

        Dim DensityVatten As Double
        Dim HumAbsVatten As Double

        Dim HumAbsMax As Double


        Dim i1 = 1
        For YearNr = i1 To SCHEDULE.NrOfYear
            i1 = 1
            For iMånad = i1 To 12
                iMåndTot = iMånad + (YearNr - 1) * 12
            Next

        Next


        ' iMåndTot counts months across years, so year 2, month 3 gives 15. Climate values are
        ' read by calendar month iMånad, and schedule values by iMåndTot.
        For YearNr = i1 To SCHEDULE.NrOfYear
            i1 = 1
            For iMånad = i1 To 12
                iMåndTot = iMånad + (YearNr - 1) * 12

                FasIndex = SCHEDULE.MV(iMåndTot).FasIndex
                TempIn = SCHEDULE.MV(iMåndTot).IndoorTemp

                TempOut = CLIMATE.MonthData(iMånad).DrybulbTemp(Sannolikhet)

                Res_TempOutside(Sannolikhet, iMåndTot) = TempOut

                ' This array has a single dimension, so each probability level writes the same
                ' indoor temperature again.
                Res_TempInside(iMåndTot) = TempIn

                Res_RelhumOutDoor(Sannolikhet, iMåndTot) = CLIMATE.MonthData(iMånad).RelativeHumidity(Sannolikhet)
                HumAbsVatten = CLIMATE.MonthData(iMånad).Ånghalt(Sannolikhet)

                ' Phases below 4, including -1 and 0, take the added moisture from row 1 of
                ' FUKT.FuktTillskott; phase 4 and above add none.
                If FasIndex < 4 Then
                    FuktVatten = FUKT.FuktTillskott(1, iMåndTot)
                    FuktGlas = FUKT.Fuktkvot(iMånad)
                    FuktTillskott = FuktVatten
                Else
                    FuktTillskott = 0
                End If

                ' DensityVatten grows with TempIn and serves as the capacity that the water
                ' content is divided by. At 20 degrees it is 1320*1.4^4/293, about 17.3, so a
                ' content of 8.65 gives 50 %.
                DensityVatten = (1320 * ((1 + 0.02 * TempIn) ^ 4) / (TempIn + 273))

                ' The expression is zero only at TempIn = -50, where 1 + 0.02*TempIn is 0. That
                ' case is given 0 % instead of dividing.
                If Math.Abs(DensityVatten) < 0.000001 Then
                    Res_RelhumIndoor(Sannolikhet, iMåndTot) = 0
                    Res_RelhumIndoorPlusFukt(Sannolikhet, iMåndTot) = 0
                Else
                    Res_RelhumIndoor(Sannolikhet, iMåndTot) = (HumAbsVatten) / DensityVatten * 100
                    Res_RelhumIndoorPlusFukt(Sannolikhet, iMåndTot) = (HumAbsVatten + FuktTillskott) / DensityVatten * 100

                End If

                ' Calculate The Fan and Vent Flow
                If FasIndex >= 0 And FasIndex < 4 Then
                    ' Phases 0 to 3 use their own fan setting. Any other phase uses the phase 3
                    ' fan.
                    Res_LuftOmsättning = GEOMETRI.LuftOmsättning(Sannolikhet, iMåndTot) + HVAC.Fan(FasIndex)
                    ' Flöde_Exakt is the water carried by the air change: content times air change
                    ' rate times air volume. HumAbsMax adds the produced moisture to it.
                    Flöde_Exakt = HumAbsVatten * Res_LuftOmsättning * GEOMETRI.LuftVolym
                    Fukt_Exakt = FUKT.TotalFuktTillskott(FasIndex)
                Else
                    Res_LuftOmsättning = GEOMETRI.LuftOmsättning(Sannolikhet, iMåndTot) + HVAC.Fan(3)
                    Flöde_Exakt = HumAbsVatten * Res_LuftOmsättning * GEOMETRI.LuftVolym
                    Fukt_Exakt = 0
                End If
                HumAbsMax = Flöde_Exakt + Fukt_Exakt

                Dim LuftOmsättning1, LuftOmsättning2 As Double
                LuftOmsättning1 = 0
                LuftOmsättning2 = 0
                If Math.Abs(DensityVatten) > 0.000001 Then
                    LuftOmsättning1 = Flöde_Exakt / HumAbsMax
                    LuftOmsättning2 = Fukt_Exakt / HumAbsMax
                End If

                ' Res_Flow starts from the air change plus the phase fan. For phases 1 to 3 only,
                ' each floor's fan flow is then added; phase 0 gets no floor fans.
                Res_Flow(Sannolikhet, iMåndTot) = Res_LuftOmsättning
                For iVåning = 1 To GEOMETRI.AntalVåningar
                    If FasIndex > 0 And FasIndex < 4 Then
                        Res_Flow(Sannolikhet, iMåndTot) += ALT(1).GEOMETRI.Våning(iVåning).Fan_Flow_Data(FasIndex)
                    End If
                Next

                ' The ratios can exceed 100 when the content is above the capacity, so all three
                ' are clamped to 100.
                If Res_RelhumOutDoor(Sannolikhet, iMåndTot) > 100 Then
                    Res_RelhumOutDoor(Sannolikhet, iMåndTot) = 100
                End If
                If Res_RelhumIndoor(Sannolikhet, iMåndTot) > 100 Then
                    Res_RelhumIndoor(Sannolikhet, iMåndTot) = 100
                End If
                If Res_RelhumIndoorPlusFukt(Sannolikhet, iMåndTot) > 100 Then
                    Res_RelhumIndoorPlusFukt(Sannolikhet, iMåndTot) = 100
                End If
            Next
        Next
        Return res
    End Function


    ''' <summary>
    ''' These working arrays are written by the first pass of CalcEnergy_1 and indexed by
    ''' probability level and month across years; Power_Vent_Total is the sum of Power_Vent_Hole and
    ''' Power_Vent_Fan before clamping.
    ''' </summary>
    Public Power_Transmission(3, 600) As Double
    Public Power_Vent_Total(3, 600) As Double
    Public Effekt(3, 600) As Double
    Public Power_Vent_Hole(3, 600) As Double
    Public Power_Vent_Fan(3, 600) As Double

    Public RunningPower_Fan(3, 600) As Double
    Public RunningPower_Avfuktare(3, 600) As Double

    Public EffektPerM2(3, 600) As Double
    Public EffektPerM3(3, 600) As Double
    Public Energi_DagV(3, 600) As Double
    Public Energi_VeckaV(3, 600) As Double
    Public Energi_MånadV(3, 600) As Double

    Public Ledning_n(3, 600) As Double
    Public Vent_n(3, 600) As Double
    Public Effekt_n(3, 600) As Double
    Public EffektPerM2_n(3, 600) As Double
    Public EffektPerM3_n(3, 600) As Double

    Public Energi_DagV_n(3, 600) As Double
    Public Energi_VeckaV_n(3, 600) As Double
    Public Energi_MånadV_n(3, 600) As Double

    Public Res_Flow(3, 600) As Double
    Public Res_TempOutside(3, 600) As Double
    ''' <summary>
    ''' One-dimensional and larger than the other arrays; CalcHumAllYear writes it by month across
    ''' years only.
    ''' </summary>
    Public Res_TempInside(1000) As Double

    Public Res_RelhumOutDoor(3, 600) As Double
    Public Res_RelhumIndoor(3, 600) As Double
    Public Res_RelhumIndoorPlusFukt(3, 600) As Double


    ''' <summary>
    ''' Written by Itteration: the indoor temperature reachable in each month, never below the floor
    ''' from GetVeryLowTemp.
    ''' </summary>
    Public IndoorTempRes(3, 600) As Double


    ''' <summary>
    ''' The first pass computes, per probability level, year and month, the transmission and
    ''' ventilation losses, fan and dehumidifier running power, and their total with per-area,
    ''' per-volume and period energies, plus the total net of machine park heat. The second pass
    ''' copies phases 1 to 3 into the Star_ arrays and zeroes them for phases -1, 0 and 4. Any other
    ''' phase leaves Star_ unchanged.
    ''' </summary>
    Public Sub CalcEnergy_1()

        Dim Area, Omkrets, AreaTot As Double
        Dim Höjd, Bredd, Längd As Double
        Dim AreaVägg, AreaTakStuk As Double
        Dim LutningtotLängd As Double

        Dim MånadVatten, MånadVärme As Double

        Dim YearTot, YearNr, MånadYear1, MånadYear2 As Integer
        Dim Sannolikhet As Integer

        Dim TempDiff, TempDiffYear As Double

        Dim FasIndex As Integer

        Dim U_Value_Window, U_Value_Roof, U_Value_Floor, U_Value_Wall As Double
        Dim Leakage, Leakage_Out, Leakage_In, Leakage_Total As Double
        Dim Leakage_Fan, Leakage_Fan_Area, TotLeakage_Fan, Leakage_Fan_Power, SfpData, FanPower_Total As Double
        Dim Power_Window, Power_Roof, Power_Floor, Power_Wall As Double

        Dim Power_Ledning As Double
        Dim Power_Vent As Double

        Dim FixLutning As Double
        Dim RadLutning As Double
        Dim AreaFönsterStuk As Double
        Dim TotAreaFönster As Double

        Dim NewPower As Double
        Dim NewPowerPerM2, NewPowerPerM3 As Double

        ' Räkna ut area, volym och mer
        Dim TopFloor As Integer
        Dim tUtotemp As Double

        Dim EnergySum As Double

        If GEOMETRI Is Nothing Then GEOMETRI = New Geometri_Class(Me)

        ' The number of floors also picks the top floor, whose TotalHöjdTillTak is used as the
        ' wall height.
        TopFloor = GEOMETRI.AntalVåningar
        Höjd = GEOMETRI.Våning(TopFloor).TotalHöjdTillTak
        FixLutning = GEOMETRI.Taklutning
        RadLutning = RADIANS(GEOMETRI.Taklutning)
        Bredd = GEOMETRI.Bredd
        Längd = GEOMETRI.Längd
        AreaFönsterStuk = GEOMETRI.FönsterArea

        ' Envelope area (perimeter times height plus two gable triangles of tan(slope)*B²/4 each)
        ' times the window percentage. For B 10, L 20, H 5, a flat roof and 15 %, this gives
        ' 300*0.15 = 45.
        TotAreaFönster = ((Bredd * 2 + Längd * 2) * Höjd + Math.Tan(RadLutning) * Bredd / 2 * Bredd) * AreaFönsterStuk / 100

        ' Holds the sloped roof area B/cos(slope)*L, which is used as the roof area in Power_Roof.
        Omkrets = Bredd / Math.Cos(RadLutning) * Längd
        Area = Bredd * Längd
        AreaTot = Area * TopFloor

        LutningtotLängd = (Bredd * 2 + Längd * 2) * Höjd + Math.Tan(RadLutning) * Bredd / 2 * Bredd

        AreaVägg = LutningtotLängd - TotAreaFönster
        ' Volume: the cross-section (rectangle B*H plus one roof triangle of tan*B²/4) times the
        ' length. For B 10, H 5, L 20 and a flat roof this is 1000, and it is the divisor for the
        ' per-m3 values.
        AreaTakStuk = (Bredd * Höjd + Math.Tan(RadLutning) * Bredd / 2 * Bredd / 2) * Längd

        Leakage_In = 0
        Leakage_Fan_Area = 0
        Leakage = 0
        Leakage_Total = 0
        Leakage_Fan = 0
        TotLeakage_Fan = 0

        UppvärmningBehövs = False

        For Sannolikhet = 1 To 3
            For YearNr = 1 To SCHEDULE.NrOfYear
                For MånadYear1 = 1 To 12
                    MånadYear2 = MånadYear1 + (YearNr - 1) * 12

                    tUtotemp = CLIMATE.OutdoorAirDensity(Sannolikhet, MånadYear1)

                    ' The phase comes from ALT(1).SCHEDULE, not from this instance's SCHEDULE.
                    FasIndex = ALT(1).SCHEDULE.MV(MånadYear2).FasIndex

                    ' Phases -1, 0 and 4 produce all-zero results for the month. Every other FasIndex
                    ' goes to the Else branch and indexes UVAL.Face with it.
                    If FasIndex = -1 Or FasIndex = 0 Or FasIndex = 4 Then
                        U_Value_Window = 0
                        U_Value_Roof = 0
                        U_Value_Floor = 0
                        U_Value_Wall = 0
                        Leakage = 0
                        Leakage_Out = 0
                        Leakage_In = 0
                        TempDiff = 0
                        TempDiffYear = 0
                        Power_Ledning = 0
                        Power_Vent = 0
                        EnergySum = 0
                        NewPower = 0
                        NewPowerPerM2 = 0
                        NewPowerPerM3 = 0
                        Power_Transmission(Sannolikhet, MånadYear2) = 0
                        Power_Vent_Total(Sannolikhet, MånadYear2) = 0
                        Power_Vent_Hole(Sannolikhet, MånadYear2) = 0
                        Power_Vent_Fan(Sannolikhet, MånadYear2) = 0
                        RunningPower_Fan(Sannolikhet, MånadYear2) = 0
                        RunningPower_Avfuktare(Sannolikhet, MånadYear2) = 0
                        Effekt(Sannolikhet, MånadYear2) = 0
                        EffektPerM2(Sannolikhet, MånadYear2) = 0
                        EffektPerM3(Sannolikhet, MånadYear2) = 0
                        Energi_DagV(Sannolikhet, MånadYear2) = 0
                        Energi_VeckaV(Sannolikhet, MånadYear2) = 0
                        Energi_MånadV(Sannolikhet, MånadYear2) = 0
                    Else
                        U_Value_Window = UVAL.Face(FasIndex).Window.CALC_UVAL.U_Value
                        U_Value_Roof = UVAL.Face(FasIndex).Roof.CALC_UVAL.U_Value
                        U_Value_Floor = UVAL.Face(FasIndex).Floor.CALC_UVAL.U_Value
                        U_Value_Wall = UVAL.Face(FasIndex).Wall.CALC_UVAL.U_Value

                        Leakage = GEOMETRI.LeakFlow_In_m3ph(Sannolikhet, MånadYear2) + GEOMETRI.LeakFlow_Out_m3ph(Sannolikhet, MånadYear2)
                        TotLeakage_Fan = 0
                        FanPower_Total = 0

                        ' Sums over all floors the fan flow for this phase and the fan power,
                        ' taken as flow times SFP.
                        For iVåning = 1 To GEOMETRI.AntalVåningar
                            Leakage_Fan = GEOMETRI.Våning(iVåning).Fan_Flow_Data(FasIndex)
                            SfpData = GEOMETRI.Våning(iVåning).Fan_SFP_Data(FasIndex)
                            Leakage_Fan_Power = Leakage_Fan * SfpData
                            TotLeakage_Fan = TotLeakage_Fan + Leakage_Fan
                            FanPower_Total = FanPower_Total + Leakage_Fan_Power

                        Next

                        Leakage_Total = Leakage + TotLeakage_Fan
                        Leakage_In = Leakage / AreaTakStuk
                        Leakage_Fan_Area = TotLeakage_Fan * 1000 / AreaTakStuk

                        ' Walls, roof and windows use the monthly outdoor temperature. The floor
                        ' uses the annual mean, through TempDiffYear.
                        TempDiff = ALT(1).SCHEDULE.MV(MånadYear2).IndoorTemp - CLIMATE.MonthData(MånadYear1).DrybulbTemp(Sannolikhet)
                        TempDiffYear = ALT(1).SCHEDULE.MV(MånadYear2).IndoorTemp - CLIMATE.YearData.DrybulbTemp(Sannolikhet)

                        ' Ledningsförluster genom fönster, tak, golv och väggar
                        Power_Window = TempDiff * U_Value_Window * TotAreaFönster
                        Power_Roof = TempDiff * U_Value_Roof * Omkrets
                        Power_Floor = TempDiffYear * U_Value_Floor * Area
                        Power_Wall = TempDiff * U_Value_Wall * AreaVägg

                        Power_Transmission(Sannolikhet, MånadYear2) = Power_Window + Power_Roof + Power_Floor + Power_Wall
                        ' tUtotemp is the same OutdoorAirDensity value used in the next two lines,
                        ' so the hole and fan parts split the total in proportion to Leakage and
                        ' TotLeakage_Fan.
                        Power_Vent_Total(Sannolikhet, MånadYear2) = TempDiff * tUtotemp * Leakage_Total
                        Power_Vent_Hole(Sannolikhet, MånadYear2) = TempDiff * CLIMATE.OutdoorAirDensity(Sannolikhet, MånadYear1) * Leakage

                        Power_Vent_Fan(Sannolikhet, MånadYear2) = TempDiff * CLIMATE.OutdoorAirDensity(Sannolikhet, MånadYear1) * TotLeakage_Fan

                        RunningPower_Fan(Sannolikhet, MånadYear2) = FanPower_Total

                        ' Dehumidifier power counts only when the phase has a positive Avfuktare
                        ' setting, and it is scaled by 1000.
                        If FUKT.Avfuktare(FasIndex) > 0 Then
                            RunningPower_Avfuktare(Sannolikhet, MånadYear2) = FUKT.Avfuktare_power(FasIndex) * 1000
                        Else
                            RunningPower_Avfuktare(Sannolikhet, MånadYear2) = 0
                        End If

                        ' Negative values, which occur when it is warmer outside than inside, are
                        ' clamped to 0 so they cannot lower the total. Transmission is clamped as
                        ' a sum, so individual surfaces may still be negative inside it.
                        If Power_Vent_Total(Sannolikhet, MånadYear2) < 0 Then Power_Vent_Total(Sannolikhet, MånadYear2) = 0
                        If Power_Vent_Hole(Sannolikhet, MånadYear2) < 0 Then Power_Vent_Hole(Sannolikhet, MånadYear2) = 0
                        If Power_Vent_Fan(Sannolikhet, MånadYear2) < 0 Then Power_Vent_Fan(Sannolikhet, MånadYear2) = 0
                        If RunningPower_Fan(Sannolikhet, MånadYear2) < 0 Then RunningPower_Fan(Sannolikhet, MånadYear2) = 0
                        If RunningPower_Avfuktare(Sannolikhet, MånadYear2) < 0 Then RunningPower_Avfuktare(Sannolikhet, MånadYear2) = 0
                        If Power_Transmission(Sannolikhet, MånadYear2) < 0 Then Power_Transmission(Sannolikhet, MånadYear2) = 0

                        ' The hole and fan parts are not added separately because Power_Vent_Total
                        ' already contains both.
                        Effekt(Sannolikhet, MånadYear2) = Power_Transmission(Sannolikhet, MånadYear2) + Power_Vent_Total(Sannolikhet, MånadYear2) + RunningPower_Fan(Sannolikhet, MånadYear2) + RunningPower_Avfuktare(Sannolikhet, MånadYear2)
                        EffektPerM2(Sannolikhet, MånadYear2) = Effekt(Sannolikhet, MånadYear2) / AreaTot
                        EffektPerM3(Sannolikhet, MånadYear2) = Effekt(Sannolikhet, MånadYear2) / AreaTakStuk
                        ' Every month is counted as 24 hours per day, 7 days per week and 31 days
                        ' per month, whatever its actual length.
                        Energi_DagV(Sannolikhet, MånadYear2) = Effekt(Sannolikhet, MånadYear2) * 24
                        Energi_VeckaV(Sannolikhet, MånadYear2) = Energi_DagV(Sannolikhet, MånadYear2) * 7
                        Energi_MånadV(Sannolikhet, MånadYear2) = Energi_DagV(Sannolikhet, MånadYear2) * 31

                        ' Uses the same /24/31*1000 scaling as Itteration. The net power is the
                        ' total minus this, floored at 0.
                        MånadVärme = MASHINEPARK.Result(0).Månadvärden(MånadYear2).VärmePower
                        MånadVatten = MånadVärme / 24 / 31 * 1000

                        EnergySum = Effekt(Sannolikhet, MånadYear2)
                        NewPower = EnergySum - MånadVatten

                        If NewPower < 0 Then NewPower = 0
                        If NewPower > 0 Then UppvärmningBehövs = True

                        Ledning_n(Sannolikhet, MånadYear2) = Power_Ledning
                        Vent_n(Sannolikhet, MånadYear2) = Power_Vent
                        Effekt_n(Sannolikhet, MånadYear2) = NewPower
                        NewPowerPerM2 = NewPower / AreaTot
                        NewPowerPerM3 = NewPower / AreaTakStuk
                        EffektPerM2_n(Sannolikhet, MånadYear2) = NewPowerPerM2
                        EffektPerM3_n(Sannolikhet, MånadYear2) = NewPowerPerM3

                        Energi_DagV_n(Sannolikhet, MånadYear2) = EnergySum / 1000 * 24
                        Energi_VeckaV_n(Sannolikhet, MånadYear2) = Energi_DagV_n(Sannolikhet, MånadYear2) * 7
                        Energi_MånadV_n(Sannolikhet, MånadYear2) = Energi_DagV_n(Sannolikhet, MånadYear2) * 31
                    End If
                Next
            Next
        Next


        YearTot = 12 * ALT(1).SCHEDULE.NrOfYear
        Sannolikhet = 3
        For YearNr = 1 To ALT(1).SCHEDULE.NrOfYear

            For MånadYear1 = 1 To 12
                MånadYear2 = (YearNr - 1) * 12 + MånadYear1
                For Prop = 1 To 3

                    FasIndex = ALT(1).SCHEDULE.MV(MånadYear2).FasIndex

                    ' Only phases -1 to 4 are matched.
                    Select Case FasIndex
                        Case -1, 0, 4
                            Star_Ledning(Prop, MånadYear2) = 0
                            Star_Vent(Prop, MånadYear2) = 0
                            Star_Effekt(Prop, MånadYear2) = 0
                            Star_EffektPerM2(Prop, MånadYear2) = 0
                            Star_EffektPerM3(Prop, MånadYear2) = 0
                            Star_Energi_DagV(Prop, MånadYear2) = 0
                            Star_Energi_VeckaV(Prop, MånadYear2) = 0
                            Star_Energi_MånadV(Prop, MånadYear2) = 0

                        Case 1 To 3

                            Star_Ledning(Prop, MånadYear2) = Power_Transmission(Prop, MånadYear2)
                            Star_Vent(Prop, MånadYear2) = Power_Vent_Total(Prop, MånadYear2)
                            Star_Effekt(Prop, MånadYear2) = Effekt(Prop, MånadYear2)
                            Star_EffektPerM2(Prop, MånadYear2) = EffektPerM2(Prop, MånadYear2)
                            Star_EffektPerM3(Prop, MånadYear2) = EffektPerM3(Prop, MånadYear2)
                            Star_Energi_DagV(Prop, MånadYear2) = Energi_DagV(Prop, MånadYear2)
                            Star_Energi_VeckaV(Prop, MånadYear2) = Energi_VeckaV(Prop, MånadYear2)
                            Star_Energi_MånadV(Prop, MånadYear2) = Energi_MånadV(Prop, MånadYear2)

                            Star_Ledning_n(Prop, MånadYear2) = Ledning_n(Prop, MånadYear2)
                            Star_Vent_n(Prop, MånadYear2) = Vent_n(Prop, MånadYear2)
                            Star_Effekt_n(Prop, MånadYear2) = Effekt_n(Prop, MånadYear2)
                            Star_EffektPerM2_n(Prop, MånadYear2) = EffektPerM2_n(Prop, MånadYear2)
                            Star_EffektPerM3_n(Prop, MånadYear2) = EffektPerM3_n(Prop, MånadYear2)

                            Star_Energi_DagV_n(Prop, MånadYear2) = Energi_DagV_n(Prop, MånadYear2)
                            Star_Energi_VeckaV_n(Prop, MånadYear2) = Energi_VeckaV_n(Prop, MånadYear2)
                            Star_Energi_MånadV_n(Prop, MånadYear2) = Energi_MånadV_n(Prop, MånadYear2)
                    End Select
                Next
            Next
        Next

    End Sub


    ''' <summary>
    ''' Runs HVAC.Update, then, for each calendar month of one year and each probability level,
    ''' updates the roof, wall and window leakage objects of that level with the outdoor air density
    ''' and dynamic viscosity. CalcAll does not call it.
    ''' </summary>
    Public Sub Calculate()
        Dim TmpMånadYear1 As Integer
        Dim i1, i2, i4 As Integer
        ' 6. Itterera genom alla veckor
        HVAC.Update()

        For i4 = 1 To 1
            For i1 = 1 To 12
                TmpMånadYear1 = (i4 - 1) * 12 + i1

                For i2 = 1 To 3

                    GEOMETRI.Leakage_Roof(i2).UpdateAAFak(CLIMATE.OutdoorAirDensity(i2, i1), CLIMATE.DynamicViscosity(i2, i1))
                    GEOMETRI.Leakage_Wall(i2).UpdateAAFak(CLIMATE.OutdoorAirDensity(i2, i1), CLIMATE.DynamicViscosity(i2, i1))
                    GEOMETRI.Leakage_Window(i2).UpdateAAFak(CLIMATE.OutdoorAirDensity(i2, i1), CLIMATE.DynamicViscosity(i2, i1))

                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Field initializers, including the child objects created with Me, run before this body, so
    ''' AltIndex is still 0 while they are built.
    ''' </summary>
    Public Sub New(AIin As Integer)
        AltIndex = AIin
    End Sub
End Class
