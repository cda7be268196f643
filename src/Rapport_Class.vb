''' <summary>
''' Builds the tables of one report parameter for a building energy and moisture calculation,
''' reading its inputs from ALT(1) and CLIMATE. Draw takes one parameter name and covers the months
''' from the first phase month to the end of the phases. For each month row it fills the shared
''' arrays with three values (cold, normal and warm year columns), their text, colours and unit
''' label, and it also fills a summary row 0 and one summary row per year. The constructor sets up
''' the name table and the aggregation mode that Draw looks up by exact string match: 1 sums, 2
''' takes the maximum and 3 averages. GetSortUpp caps how far a unit category may be scaled by
''' powers of a thousand, and GetSort turns a category and step into unit text. Each Draw call
''' overwrites the public fields, so callers must read one parameter's results before drawing the
''' next.
''' </summary>
Public Class Rapport_Class
    ''' <summary>
    ''' Display names indexed 0 to 21. The index links a name to its SummaMode entry, to the Case in
    ''' Draw that computes it and to the slots that ListaParameter may hide. Draw matches the
    ''' incoming Parameter against these exact strings, so renaming an entry changes which branch is
    ''' taken.
    ''' </summary>
    Public Parameteritems(21) As String
    ''' <summary>
    ''' Highest valid index of Parameteritems, not a count. It is used as an inclusive For ... To
    ''' bound, so it must equal the array's upper bound.
    ''' </summary>
    Public Parameteritems_NrOf As Integer = 21
    ''' <summary>
    ''' In ListaParameter a True entry means the name is still waiting to be added to the list box.
    ''' An entry is set False once it is added, or up front when the name is hidden.
    ''' </summary>
    Public NotUsed(30) As Boolean ' Ses till att värdet inte används i listan
    'Standard Rapport
    Public OrdningsTal(30) As Integer ' GER TALET FÖR RAPPORTENS ORDNING
    ''' <summary>
    ''' Set by the matching Case in Draw to the long heading with its unit or aggregation note. It
    ''' is written only when at least one month in phases 1 to 3 is processed, so otherwise it keeps
    ''' the text from the previous call.
    ''' </summary>
    Public HeadName As String
    ''' <summary>
    ''' Counts the month rows that received values in the last Draw call. Only rows in phases 1 to 3
    ''' are counted, even though rows before and after the phases also get a name and colours.
    ''' </summary>
    Public Monthrow_NrOf As Integer
    ''' <summary>
    ''' Headings for value columns 1 to 3, matching the loop variable it in Draw: 1 is the cold
    ''' year, 2 the normal year and 3 the warm year. Index 0 is never set.
    ''' </summary>
    Public ColHead(3) As String
    ''' <summary>
    ''' Phase label per row, chosen from the month's FasIndex: "Före fas 1" for 0, the digit for 1
    ''' to 3 and "Efter fas 3" for 4.
    ''' </summary>
    Public FaseIndex_V(500) As String
    ''' <summary>
    ''' Set together with FaseIndex_V: 60 for the two text labels and 16 for the single-digit
    ''' labels.
    ''' </summary>
    Public FaseIndex_W(500) As Integer
    ''' <summary>
    ''' Two colours per row set from FasIndex. Slot 0 is red, green or blue for phases 1, 2 and 3
    ''' and white outside them. Slot 1 is white inside the phases and dark red outside.
    ''' </summary>
    Public FasIndexColor(500, 2) As Color
    ''' <summary>
    ''' Row 0 of these arrays is the summary row. Rows 1 onward hold one month each, starting at the
    ''' first phase month. The upper bound of 500 limits the span Draw can fill.
    ''' </summary>
    Public RowName(500) As String
    ''' <summary>
    ''' Text for each row and column, with the number of decimals chosen from the size of the value.
    ''' </summary>
    Public ValueName(500, 3) As String
    ''' <summary>
    ''' Row values after any prefix scaling. During Draw, row 0 also serves as the running sum or
    ''' maximum, in base units, before it is averaged and scaled at the end.
    ''' </summary>
    Public ValueDBL(500, 3) As Double
    ''' <summary>
    ''' Black for zero or positive values, red for negative ones.
    ''' </summary>
    Public ValueColor(500, 3) As Color
    ''' <summary>
    ''' Unit text of each row from GetSort, for example "kWh" when energy was divided by 1000.
    ''' </summary>
    Public RowSort(500) As String
    'Standardrapport_Year
    Public RowName_Year(100) As String
    Public ValueName_Year(100, 3) As String
    ''' <summary>
    ''' Per-year sum, maximum or mean for each of the three columns. It is cleared at the start of
    ''' every Draw call because it is built with += and comparisons.
    ''' </summary>
    Public ValueDBL_Year(100, 3) As Double
    Public ValueColor_Year(100, 3) As String
    Public RowSort_Year(100) As String

    ''' <summary>
    ''' Number of months added into each year's sum or mean, counted once per month rather than once
    ''' per column. It is the divisor for the yearly mean.
    ''' </summary>
    Public SummaCounter_Year(100) As Integer
    ''' <summary>
    ''' Prefix step applied to each year row. When UsePrefix is False, Draw leaves it as an earlier
    ''' call set it, which is zero on a fresh instance.
    ''' </summary>
    Public SortSize_year(100) As Integer
    'Standard Rapport
    Public VisibleBox(500) As Boolean
    ''' <summary>
    ''' Aggregation mode per parameter index, read by Draw: 1 sum, 2 maximum, 3 mean, and 0 (the
    ''' default) for none.
    ''' </summary>
    Public SummaMode(30) As Integer
    Public SumName As String
    Public SumValueName(3) As String
    Public SumValueDBL(500, 3) As Double
    'Standardrapport_Year
    Public SumSort As String
    ''' <summary>
    ''' Assigns each index 0 to 21 exactly once a name, a mode and a position from 1 to 22. Energies
    ''' get mode 1 so their summary is a total. Powers get mode 2 so their summary is the highest
    ''' monthly mean power. Flows, temperatures and humidities get mode 3 so their summary is an
    ''' average.
    ''' </summary>
    Sub New()
        Parameteritems(7) = "Värmeenergi Totalt"
        SummaMode(7) = 1
        OrdningsTal(7) = 1
        Parameteritems(3) = "Värmeenergi Transmission"
        SummaMode(3) = 1
        OrdningsTal(3) = 2
        Parameteritems(4) = "Värmeenergi Ventilation Fläkt"
        SummaMode(4) = 1
        OrdningsTal(4) = 3
        Parameteritems(5) = "Värmeenergi Ventilation Otätheter"
        SummaMode(5) = 1
        OrdningsTal(5) = 4
        Parameteritems(6) = "Elenergi Fläkt"
        SummaMode(6) = 1
        OrdningsTal(6) = 5
        Parameteritems(20) = "Elenergi Avfuktare"
        SummaMode(20) = 1
        OrdningsTal(20) = 6
        ' From here on, the power counterparts of the energies above use the same physical sources
        ' as those energies but without the 24-hours-times-days factor, and they are summarised by
        ' maximum.
        Parameteritems(12) = "Värmeeffekt Totalt"
        SummaMode(12) = 2
        OrdningsTal(12) = 7
        Parameteritems(8) = "Värmeeffekt Transmission"
        SummaMode(8) = 2
        OrdningsTal(8) = 8
        Parameteritems(9) = "Värmeeffekt Ventilation Fläkt"
        SummaMode(9) = 2
        OrdningsTal(9) = 9
        Parameteritems(10) = "Värmeeffekt Ventilation Otätheter"
        SummaMode(10) = 2
        OrdningsTal(10) = 10
        Parameteritems(11) = "Eleffekt Fläkt"
        SummaMode(11) = 2
        OrdningsTal(11) = 11
        Parameteritems(21) = "Eleffekt Avfuktare"
        SummaMode(21) = 2
        OrdningsTal(21) = 12
        ' The flow, temperature and humidity entries below all use mode 3, so Draw divides their
        ' sums by the number of counted months.
        Parameteritems(1) = "Luftflöde in i byggnad totalt"
        SummaMode(1) = 3
        OrdningsTal(1) = 13
        Parameteritems(2) = "Luftflöde av fläkt"
        SummaMode(2) = 3
        OrdningsTal(2) = 14
        Parameteritems(0) = "Luftflöde in i byggnad på grund av otätheter l/s"
        SummaMode(0) = 3
        OrdningsTal(0) = 15
        ' The m³/h leak flow is averaged over the months, like the l/s leak flow in slot 0.
        Parameteritems(18) = "Luftflöde in i byggnad på grund av otätheter m³/h"
        SummaMode(18) = 3
        OrdningsTal(18) = 16
        Parameteritems(14) = "Temperatur Inomhus"
        SummaMode(14) = 3
        OrdningsTal(14) = 17
        Parameteritems(13) = "Temperatur utomhus"
        SummaMode(13) = 3
        OrdningsTal(13) = 18
        Parameteritems(17) = "Relativ fuktighet inomhus"
        SummaMode(17) = 3
        OrdningsTal(17) = 19
        Parameteritems(15) = "Relativ fuktighet utomhus"
        SummaMode(15) = 3
        OrdningsTal(15) = 20
        Parameteritems(16) = "Relativ fuktighet inomhus utan fuktbelastning"
        SummaMode(16) = 3
        OrdningsTal(16) = 21
        Parameteritems(19) = "Relativ fuktighet inomhus utan avfuktare"
        SummaMode(19) = 3
        OrdningsTal(19) = 22


    End Sub

    ''' <summary>
    ''' Computes every table field for one parameter. It returns the index of the last row it
    ''' reached plus one, which is the row count including summary row 0. Parameter must equal a
    ''' Parameteritems string exactly. An unknown name leaves the mode at 0, so nothing is
    ''' summarised and each value column holds the last TempValue. With UsePrefix False, no value is
    ''' divided and the unit labels use step 0, except the year labels noted below.
    ''' </summary>
    Function Draw(ByVal Parameter As String, Optional UsePrefix As Boolean = True) As Integer
        Dim RowCounter As Integer
        Dim I As Integer
        Dim J As Integer
        Dim UpperPart As Integer
        Dim GÅMT As Integer
        Dim GÅÅR As Integer
        Dim GÅSLUT As Integer
        Dim LP As Integer
        Dim VT As Integer
        Dim X As Integer
        Dim NPMVT As Integer
        Dim FaseIndex As Integer
        Dim Teckenutrymme As Integer
        Dim Aktiva_Antal() As Integer
        Dim Monthi_2 As Integer
        Dim SummaValue() As Double
        Dim SummaCounter2 As Integer
        Dim Antaldagar As Integer
        Dim UseSuffix As Boolean
        Dim TempValue As Double
        Dim AbsValue As Double
        Dim SUMMAX As Double
        Dim T As Double
        Dim S As Double
        Dim SummaModeValue As Integer
        Dim SummaParameter(,) As Double
        Dim YYY As Integer
        Dim Value_Dbl(100) As Double
        Dim Gåmt2 As Integer
        Dim Z As Double
        Dim XX1 As Double
        Dim Suffix_1 As Integer
        Dim Antal_Rader As Integer
        '--------------------------------------------------------------------------------------------------------------------------------
        ' Positionen av första icke tomma månad och sista månad i en fas tas fram
        '--------------------------------------------------------------------------------------------------------------------------------
        LP = 1
        ' Scans from month 1 for the first month whose FasIndex is non-zero. If none is found, LP
        ' ends at NrOfYear*12+1. No month then falls in range, RowCounter stays 0 and Draw returns
        ' 1.
        Do While ALT(1).SCHEDULE.MV(LP).FasIndex = 0
            LP = LP + 1
            If LP > ALT(1).SCHEDULE.NrOfYear * 12 Then Exit Do
        Loop
        GÅMT = LP
        GÅÅR = LP
        ' From the month after the start, the walk continues while FasIndex is 1, 2 or 3. GÅSLUT
        ' stops on the first month outside the phases, so that month (for example one with
        ' FasIndex 4) is included as the last row, or on the final scheduled month. For example,
        ' months 1 to 3 in phase 0, months 4 to 20 in phases and month 21 at 4 give GÅÅR 4, GÅSLUT
        ' 21 and rows 1 to 18.
        LP = GÅÅR + 1
        If GÅÅR < ALT(1).SCHEDULE.NrOfYear * 12 Then
            Do While (ALT(1).SCHEDULE.MV(LP).FasIndex = 1) Or (ALT(1).SCHEDULE.MV(LP).FasIndex = 2) Or (ALT(1).SCHEDULE.MV(LP).FasIndex = 3)
                LP = LP + 1
                If LP > ALT(1).SCHEDULE.NrOfYear * 12 Then
                    LP = LP - 1
                    Exit Do
                End If
            Loop
            GÅSLUT = LP
            NPMVT = GÅSLUT - GÅÅR
        Else
            ' When the start month is the last scheduled month or lies beyond it, the range
            ' shrinks to that single month.
            GÅSLUT = GÅÅR
            NPMVT = 0
        End If
        '--------------------------------------------------------------------------------------------------------------------------------
        ColHead(1) = "Kallt år"
        ColHead(2) = "Normalt år"
        ColHead(3) = "Varmt år"
        ' SummaValue holds the three column values of the current month. SummaParameter adds up
        ' raw values per column and calendar month across all years, and Aktiva_Antal counts
        ' in-range months per calendar month. Calendar months use indices 1 to 12 and columns 1 to
        ' 3.
        ReDim SummaValue(3)
        ReDim SummaParameter(3, 12)
        ReDim Aktiva_Antal(12)
        TempValue = 0
        RowCounter = 0

        '================================================================================================================================
        ' Loop som räknar ut vilken summamod som parametern ska ha
        '================================================================================================================================
        VT = 1
        Do While VT <= 12
            SummaParameter(1, VT) = 0
            SummaParameter(2, VT) = 0
            SummaParameter(3, VT) = 0
            Aktiva_Antal(VT) = 0
            VT = VT + 1
        Loop
        ReDim SummaValue(3)
        X = -1
        ' Sök efter parametern i lista
        For I = 0 To Parameteritems_NrOf
            ' If no entry matches, SummaModeValue stays 0 and every Select Case on it falls to
            ' Case Else.
            If Parameter = Parameteritems(I) Then SummaModeValue = SummaMode(I)
        Next I
        ' Clears the year rows from 0 to NrOfYear. NrOfYear must not exceed 100, the bound of the
        ' year arrays and of Value_Dbl.
        For LP = 0 To ALT(1).SCHEDULE.NrOfYear
            SummaCounter_Year(LP) = 0
            ValueDBL_Year(LP, 1) = 0
            ValueDBL_Year(LP, 2) = 0
            ValueDBL_Year(LP, 3) = 0
        Next LP


        '================================================================================================================================
        ' Här sker nollställning av MaxVärden
        '================================================================================================================================
        Select Case SummaModeValue
            Case 1 ' Summering
                ValueDBL(0, 1) = 0
                ValueDBL(0, 2) = 0
                ValueDBL(0, 3) = 0
                SummaCounter2 = 0
            Case 2 ' Maximering
                ValueDBL(0, 1) = 0
                ValueDBL(0, 2) = 0
                ValueDBL(0, 3) = 0
                SummaCounter2 = 0
            Case 3 ' Medelvärde
                ValueDBL(0, 1) = 0
                ValueDBL(0, 2) = 0
                ValueDBL(0, 3) = 0
                SummaCounter2 = 0
            Case Else
        End Select
        Monthrow_NrOf = 0
        '================================================================================================================================
        '
        '================================================================================================================================
        For YYY = 1 To ALT(1).SCHEDULE.NrOfYear
            LP = 1
            Do
                Gåmt2 = (YYY - 1) * 12 + LP
                ' Day count looked up by calendar month 1 to 12. It turns mean power into monthly
                ' energy below.
                Antaldagar = NrOFDayPerMonth(LP)
                If (Gåmt2 >= GÅÅR) And (Gåmt2 <= GÅSLUT) Then    ' För att bara ta med positionerna mellan daterna.
                    ' Row numbers start at 1 for the month GÅÅR, which keeps row 0 free for the
                    ' summary. With GÅÅR 4, month 15 lands in row 12.
                    RowCounter = Gåmt2 - GÅÅR + 1
                    FaseIndex = ALT(1).SCHEDULE.MV(Gåmt2).FasIndex
                    RowName(RowCounter) = ALT(1).SCHEDULE.MV(Gåmt2).Display_Name_Short
                    ' Every month in range, including those before or after the phases, gets a row
                    ' name, is made visible and receives colours and a phase label.
                    Select Case FaseIndex
                        Case 0

                            VisibleBox(RowCounter) = True
                            FasIndexColor(RowCounter, 0) = Color.White
                            FasIndexColor(RowCounter, 1) = Color.DarkRed
                        Case 1
                            VisibleBox(RowCounter) = True
                            FasIndexColor(RowCounter, 0) = Color.Red
                            FasIndexColor(RowCounter, 1) = Color.White
                        Case 2
                            VisibleBox(RowCounter) = True
                            FasIndexColor(RowCounter, 0) = Color.Green
                            FasIndexColor(RowCounter, 1) = Color.White
                        Case 3

                            VisibleBox(RowCounter) = True
                            FasIndexColor(RowCounter, 0) = Color.Blue
                            FasIndexColor(RowCounter, 1) = Color.White
                        Case 4

                            VisibleBox(RowCounter) = True
                            FasIndexColor(RowCounter, 0) = Color.White
                            FasIndexColor(RowCounter, 1) = Color.DarkRed
                    End Select

                    Select Case FaseIndex
                        Case 0
                            FaseIndex_V(RowCounter) = "Före fas 1"
                            FaseIndex_W(RowCounter) = 60
                        Case 1
                            FaseIndex_V(RowCounter) = "1"
                            FaseIndex_W(RowCounter) = 16
                        Case 2
                            FaseIndex_V(RowCounter) = "2"
                            FaseIndex_W(RowCounter) = 16
                        Case 3
                            FaseIndex_V(RowCounter) = "3"
                            FaseIndex_W(RowCounter) = 16
                        Case 4
                            FaseIndex_V(RowCounter) = "Efter fas 3"
                            FaseIndex_W(RowCounter) = 60
                    End Select
                    Aktiva_Antal(LP) += 1
                    ' Months outside phases 1 to 3 leave the value cells, colours and unit of
                    ' their row unchanged in this call. Nothing from these months enters the
                    ' summaries.
                    If (FaseIndex < 1) Or (FaseIndex > 3) Then  ' Ger vad man vill visa för Värde 1 , Värde 2 och Värde 3 
                        SummaValue(1) = 0
                        SummaValue(2) = 0
                        SummaValue(3) = 0
                        SUMMAX = 0
                    Else
                        '--------------------------------------------------------------------------------------------------------------------
                        '- Här ligger T.EX. Alla Sammanställda värden pgg.
                        '. Enda svårigheten är att hämta datat från datalistorna
                        '- Värdeplaceringen går ju i rad från vänster ( Kall-,Normal- och Varmt år)
                        ' Det material som går att räkna ut typ l/s är, Luftflöde av fläkt, transmission, ventilation fläkt, ventilationsläckor och inomhustemperatur
                        '--------------------------------------------------------------------------------------------------------------------

                        SUMMAX = -9999999999999.0#
                        ' Column loop: each Case reads its source with it (1 cold, 2 normal, 3
                        ' warm) and with the absolute month Gåmt2.
                        For it = 1 To 3


                            ' Teckenutrymme is the unit category later passed to GetSortUpp and
                            ' GetSort: 0 for W, 3 for Wh, 4 for m³/h, 5 for °C, 9 for % and 12 for
                            ' l/s. When no Case matches, TempValue keeps the value from the
                            ' previous column or month.
                            Select Case Parameter
                                Case Parameteritems(0)
                                    HeadName = "Luftflöde in i byggnad på grund av otätheter [l/s]"
                                    TempValue = ALT(1).GEOMETRI.LeakFlow_lps(it, Gåmt2)

                                    Teckenutrymme = 12
                                    UpperPart = 0
                                Case Parameteritems(18)
                                    HeadName = "Luftflöde in i byggnad på grund av otätheter [m³/h]"
                                    TempValue = ALT(1).GEOMETRI.LeakFlow_m3ph(it, Gåmt2)
                                    Teckenutrymme = 4

                                    UpperPart = 0

                                Case Parameteritems(1)
                                    HeadName = "Luftflöde in i byggnad totalt"
                                    T = 0
                                    ' Fan flow is summed over floors 1 to AntalVåningar from the
                                    ' entry for the current phase. It does not depend on it, so
                                    ' all three columns show the same fan flow. The total flow
                                    ' adds the leak flow of the column on top.
                                    For J = 1 To ALT(1).GEOMETRI.AntalVåningar
                                        T = T + ALT(1).GEOMETRI.Våning(J).Fan_Flow_Data(FaseIndex)
                                    Next J
                                    TempValue = ALT(1).GEOMETRI.LeakFlow_lps(it, Gåmt2) + T
                                    Teckenutrymme = 12
                                    UpperPart = 0
                                Case Parameteritems(2)
                                    HeadName = "Luftflöde av fläkt"
                                    S = 0
                                    For J = 1 To ALT(1).GEOMETRI.AntalVåningar
                                        S = S + ALT(1).GEOMETRI.Våning(J).Fan_Flow_Data(FaseIndex)
                                    Next J
                                    TempValue = S
                                    Teckenutrymme = 12
                                    UpperPart = 0
                                Case Parameteritems(3)
                                    HeadName = "Värmeenergi Transmission (månadsenergi)"
                                    ' Monthly energy is mean power times 24 hours times the days
                                    ' in the month. For example, 500 W in a 31-day month gives
                                    ' 500*24*31 = 372000 Wh under unit category 3.
                                    TempValue = ALT(1).Power_Transmission(it, Gåmt2) * 24 * Antaldagar
                                    Teckenutrymme = 3
                                    UpperPart = 0

                                Case Parameteritems(4)
                                    HeadName = "Värmeenergi Ventilation Fläkt (månadsenergi)"
                                    TempValue = ALT(1).Power_Vent_Fan(it, Gåmt2) * 24 * Antaldagar
                                    Teckenutrymme = 3
                                    UpperPart = 0
                                Case Parameteritems(5)
                                    HeadName = "Värmeenergi Ventilation Otätheter (månadsenergi)"
                                    TempValue = ALT(1).Power_Vent_Hole(it, Gåmt2) * 24 * Antaldagar
                                    Teckenutrymme = 3
                                    UpperPart = 0
                                Case Parameteritems(6)
                                    HeadName = "Elenergi Fläkt (månadsenergi)"
                                    TempValue = ALT(1).RunningPower_Fan(it, Gåmt2) * 24 * Antaldagar
                                    Teckenutrymme = 3
                                    UpperPart = 0
                                Case Parameteritems(7)
                                    HeadName = "Värmeenergi Totalt (månadsenergi)"
                                    ' Total heat is ventilation total plus transmission. It is
                                    ' turned into monthly energy on the next line, whereas the
                                    ' Värmeeffekt Totalt case keeps the same sum as power.
                                    TempValue = ALT(1).Power_Vent_Total(it, Gåmt2) + ALT(1).Power_Transmission(it, Gåmt2)
                                    TempValue *= 24 * Antaldagar
                                    Teckenutrymme = 3
                                    UpperPart = 0
                                Case Parameteritems(8)
                                    HeadName = "Värmeeffekt Transmission (månadsmedel)"
                                    TempValue = ALT(1).Power_Transmission(it, Gåmt2)
                                    Teckenutrymme = 0
                                    UpperPart = 0
                                Case Parameteritems(9)
                                    HeadName = "Värmeeffekt Ventilation Fläkt (månadsmedel)"
                                    TempValue = ALT(1).Power_Vent_Fan(it, Gåmt2)
                                    Teckenutrymme = 0
                                    UpperPart = 0
                                Case Parameteritems(10)
                                    HeadName = "Värmeeffekt Ventilation Otätheter (månadsmedel)"
                                    TempValue = ALT(1).Power_Vent_Hole(it, Gåmt2)
                                    Teckenutrymme = 0
                                    UpperPart = 0
                                Case Parameteritems(11)
                                    HeadName = "Eleffekt Fläkt (månadsmedel)"
                                    TempValue = ALT(1).RunningPower_Fan(it, Gåmt2)
                                    Teckenutrymme = 0
                                    UpperPart = 0
                                Case Parameteritems(12)
                                    HeadName = "Värmeeffekt Totalt (månadsmedel)"
                                    TempValue = ALT(1).Power_Vent_Total(it, Gåmt2) + ALT(1).Power_Transmission(it, Gåmt2)
                                    Teckenutrymme = 0
                                    UpperPart = 0
                                Case Parameteritems(13)
                                    HeadName = "Utomhustemperatur (månadsmedel)"
                                    ' Outdoor climate is read by calendar month LP, not by
                                    ' absolute month, so the same outdoor values repeat in every
                                    ' year of the schedule.
                                    TempValue = CLIMATE.MonthData(LP).DrybulbTemp(it)
                                    Teckenutrymme = 5
                                    UpperPart = 0
                                Case Parameteritems(14)
                                    HeadName = "Inomhustemperatur"
                                    TempValue = ALT(1).SCHEDULE.MV(Gåmt2).IndoorTemp
                                    Teckenutrymme = 5
                                    UpperPart = 0
                                Case Parameteritems(15)
                                    HeadName = "Relativ fuktighet utomhus (månadsmedel)"
                                    TempValue = CLIMATE.MonthData(LP).RelativeHumidity(it)
                                    Teckenutrymme = 9
                                    UpperPart = 0
                                Case Parameteritems(16)
                                    HeadName = "Relativ fuktighet inomhus utan fuktbelastning (månadsmedel)"
                                    TempValue = ALT(1).FUKT.RH_UtanFukttillskott(it, Gåmt2)
                                    Teckenutrymme = 9
                                    UpperPart = 0
                                Case Parameteritems(17)
                                    HeadName = "Relativ fuktighet inomhus (månadsmedel)"
                                    TempValue = ALT(1).FUKT.RH_medfukt_2(it, Gåmt2)
                                    Teckenutrymme = 9
                                    UpperPart = 0
                                Case Parameteritems(19)
                                    HeadName = "Relativ fuktighet inomhus utan avfuktare (månadsmedel)"
                                    TempValue = ALT(1).FUKT.RH_medfukt_1(it, Gåmt2)
                                    Teckenutrymme = 9
                                    UpperPart = 0
                                Case Parameteritems(20)
                                    HeadName = "Elenergi Avfuktare"
                                    TempValue = ALT(1).RunningPower_Avfuktare(it, Gåmt2) * 24 * Antaldagar
                                    Teckenutrymme = 3
                                    UpperPart = 0
                                Case Parameteritems(21)
                                    HeadName = "Eleffekt Avfuktare"
                                    TempValue = ALT(1).RunningPower_Avfuktare(it, Gåmt2)
                                    Teckenutrymme = 0
                                    UpperPart = 0
                                Case Else

                            End Select
                            ' Raw, unscaled value is added per column and calendar month, so
                            ' months with the same calendar number in different years are added
                            ' together.
                            SummaParameter(it, LP) += TempValue

                            ' SummaValue keeps the raw value. Only these copies are divided for
                            ' display after the column loop.
                            SummaValue(it) = TempValue


                            ' Summaries take the unscaled TempValue, so row 0 and the year rows
                            ' stay in base units until their own scaling at the end. The month
                            ' counters step only when it is 1, which counts each month once rather
                            ' than once per column.
                            Select Case SummaModeValue
                                Case 1 ' Summering
                                    ValueDBL(0, it) += TempValue

                                    ValueDBL_Year(YYY, it) += TempValue

                                    If it = 1 Then
                                        SummaCounter2 += 1
                                        SummaCounter_Year(YYY) += 1
                                    End If
                                Case 2 ' Maximering
                                    ' Running maximum per column, both over all months (row 0) and
                                    ' within the current year.
                                    If ValueDBL(0, it) < TempValue Then ValueDBL(0, it) = TempValue

                                    If ValueDBL_Year(YYY, it) < TempValue Then ValueDBL_Year(YYY, it) = TempValue
                                Case 3 ' Medelvärde
                                    ValueDBL(0, it) += TempValue

                                    ValueDBL_Year(YYY, it) += TempValue
                                    If it = 1 Then
                                        SummaCounter2 += 1
                                        SummaCounter_Year(YYY) += 1
                                    End If
                                Case Else
                            End Select


                            ' Keeps the largest magnitude among the three columns of this month.
                            If SUMMAX <
                                Math.Abs(TempValue) Then SUMMAX = Math.Abs(TempValue)
                        Next it  ' ANTAL VÄRDEN I EN CELL
                        '--------------------------------------------------------------------------------------------------------------------
                        'Här ligger Värdena och storleksanpassningen allmänt (inom varje rad)
                        '--------------------------------------------------------------------------------------------------------------------
                        If UsePrefix Then
                            ' Suffix_1 is the highest step the unit category allows. The chain
                            ' picks the largest step k at or below it for which SUMMAX exceeds
                            ' 1000^k, then divides all three columns by 1000^k so they share one
                            ' unit. For example, 372000 Wh with category 3 (limit 4) exceeds 1000
                            ' but not 1000000, so it becomes 372 and UpperPart 1 (kWh). Because
                            ' the tests use a strict >, exactly 1000 stays unscaled.
                            Suffix_1 = GetSortUpp(Teckenutrymme)
                            If Suffix_1 > 0 Then

                                If (Suffix_1 >= 5) And (SUMMAX > 1000000000000000.0#) Then
                                    SummaValue(1) /= 1000000000000000.0#
                                    SummaValue(2) /= 1000000000000000.0#
                                    SummaValue(3) /= 1000000000000000.0#
                                    UpperPart = 5
                                ElseIf (Suffix_1 >= 4) And (SUMMAX > 1000000000000.0#) Then
                                    SummaValue(1) /= 1000000000000.0#
                                    SummaValue(2) /= 1000000000000.0#
                                    SummaValue(3) /= 1000000000000.0#
                                    UpperPart = 4
                                ElseIf (Suffix_1 >= 3) And (SUMMAX > 1000000000.0#) Then
                                    SummaValue(1) /= 1000000000.0#
                                    SummaValue(2) /= 1000000000.0#
                                    SummaValue(3) /= 1000000000.0#
                                    UpperPart = 3
                                ElseIf (Suffix_1 >= 2) And (SUMMAX > 1000000.0#) Then
                                    SummaValue(1) /= 1000000.0#
                                    SummaValue(2) /= 1000000.0#
                                    SummaValue(3) /= 1000000.0#
                                    UpperPart = 2
                                ElseIf (Suffix_1 >= 1) And (SUMMAX > 1000.0#) Then
                                    SummaValue(1) /= 1000.0#
                                    SummaValue(2) /= 1000.0#
                                    SummaValue(3) /= 1000.0#
                                    UpperPart = 1
                                Else

                                End If
                            End If  ' If Sufixgrände

                        End If
                        ' Decimals by size: above 1000 none, above 100 one, above 10 two,
                        ' otherwise three. So 372 becomes "372.0" and 0.4567 becomes "0.457".
                        ' Format rounds the value and uses the current culture's decimal
                        ' separator.
                        For Monthi_2 = 1 To 3

                            ValueDBL(RowCounter, Monthi_2) = SummaValue(Monthi_2)
                            AbsValue = Math.Abs(SummaValue(Monthi_2))

                            If AbsValue > 1000 Then
                                ValueName(RowCounter, Monthi_2) = Format(SummaValue(Monthi_2), "0")

                            ElseIf AbsValue > 100 Then
                                ValueName(RowCounter, Monthi_2) = Format(SummaValue(Monthi_2), "0.0")

                            ElseIf AbsValue > 10 Then
                                ValueName(RowCounter, Monthi_2) = Format(SummaValue(Monthi_2), "0.00")
                            Else

                                ValueName(RowCounter, Monthi_2) = Format(SummaValue(Monthi_2), "0.000")
                            End If
                            If SummaValue(Monthi_2) < 0 Then
                                ValueColor(RowCounter, Monthi_2) = Color.Red
                            Else

                                ValueColor(RowCounter, Monthi_2) = Color.Black
                            End If
                        Next
                        ' Unit text for the row, built from the category and the step chosen
                        ' above, for example category 3 with step 1 gives "kWh".
                        RowSort(RowCounter) = GetSort(Teckenutrymme, UpperPart)
                        Monthrow_NrOf += 1

                    End If  ' Her slutar koden som gäller FaseIndex
                End If
                LP = LP + 1


            Loop Until LP > 12
            ' Updated after each year from the row of the last in-range month seen so far. Years
            ' with no month in range leave it unchanged, so the final value is the highest row
            ' plus one.
            Antal_Rader = RowCounter + 1
        Next YYY
        Select Case SummaModeValue
            Case 1 ' Summering
                ' The row label contains a vbCr line break and the number of months that were
                ' summed.
                RowName(0) = "Summa" + vbCr + "Av " + CStr(SummaCounter2) + " månader"
                '----------------------------------------------------------------------------------------------------------------------------------

                For LP = 1 To ALT(1).SCHEDULE.NrOfYear
                    RowName_Year(LP) = "Summa år " + ALT(1).SCHEDULE.GetYearName(LP)
                Next LP
            Case 2 ' Maximering
                RowName(0) = "Maxvärde"
                For LP = 1 To ALT(1).SCHEDULE.NrOfYear
                    RowName_Year(LP) = "Max år " + ALT(1).SCHEDULE.GetYearName(LP)
                Next LP

            Case 3 ' Medelvärde
                RowName(0) = "Medelvärde" + vbCr + "Av " + CStr(SummaCounter2) + " månader"
                ' The summary mean divides the sum by the months counted. If no month was counted
                ' this is 0 divided by 0, which gives NaN for a Double.
                ValueDBL(0, 1) /= SummaCounter2
                ValueDBL(0, 2) /= SummaCounter2
                ValueDBL(0, 3) /= SummaCounter2
                For LP = 1 To ALT(1).SCHEDULE.NrOfYear
                    RowName_Year(LP) = "Medel år " + ALT(1).SCHEDULE.GetYearName(LP)
                    ' Each year is averaged by its own month count, so a year without counted
                    ' months also divides 0 by 0.
                    ValueDBL_Year(LP, 1) /= SummaCounter_Year(LP)
                    ValueDBL_Year(LP, 2) /= SummaCounter_Year(LP)
                    ValueDBL_Year(LP, 3) /= SummaCounter_Year(LP)
                Next LP

        End Select
        ' Recomputes the largest magnitude, this time from the summary row only. This lets row 0
        ' get its own prefix, independent of the month rows.
        SUMMAX = 0

        If SUMMAX < Math.Abs(ValueDBL(0, 1)) Then SUMMAX = Math.Abs(ValueDBL(0, 1))
        If SUMMAX < Math.Abs(ValueDBL(0, 2)) Then SUMMAX = Math.Abs(ValueDBL(0, 2))
        If SUMMAX < Math.Abs(ValueDBL(0, 3)) Then SUMMAX = Math.Abs(ValueDBL(0, 3))
        '-------------------------------------------------------------------------------------
        For YYY = 1 To ALT(1).SCHEDULE.NrOfYear
            ' Same largest-magnitude step for each year row separately.
            Value_Dbl(YYY) = 0
            If Value_Dbl(YYY) < Math.Abs(ValueDBL_Year(YYY, 1)) Then Value_Dbl(YYY) = Math.Abs(ValueDBL_Year(YYY, 1))
            If Value_Dbl(YYY) < Math.Abs(ValueDBL_Year(YYY, 2)) Then Value_Dbl(YYY) = Math.Abs(ValueDBL_Year(YYY, 2))
            If Value_Dbl(YYY) < Math.Abs(ValueDBL_Year(YYY, 3)) Then Value_Dbl(YYY) = Math.Abs(ValueDBL_Year(YYY, 3))
        Next YYY
        '----------------------------------------------------------------------------------

        If UsePrefix Then
            ' Comparing UseSuffix (True) with each condition works the same as testing the
            ' condition directly, so this applies the same step rule as the month rows, but to row
            ' 0. Row 0 can therefore end up in a different unit from the month rows. For example,
            ' a yearly sum of 4464000 Wh exceeds 1000000 and becomes 4.464 with UpperPart 2 (MWh),
            ' while its months show kWh.
            Suffix_1 = GetSortUpp(Teckenutrymme)
            UseSuffix = True

            If UseSuffix = ((Suffix_1 >= 5) And (SUMMAX > 1000000000000000.0#)) Then
                ValueDBL(0, 1) /= 1000000000000000.0#
                ValueDBL(0, 2) /= 1000000000000000.0#
                ValueDBL(0, 3) /= 1000000000000000.0#
                '--------------------------------------------------

                UpperPart = 5

            ElseIf UseSuffix = ((Suffix_1 >= 4) And (SUMMAX > 1000000000000.0#)) Then
                ValueDBL(0, 1) /= 1000000000000.0#
                ValueDBL(0, 2) /= 1000000000000.0#
                ValueDBL(0, 3) /= 1000000000000.0#
                '----------------------------------------------------------------------------------------------------------------------------------
                UpperPart = 4


            ElseIf UseSuffix = ((Suffix_1 >= 3) And (SUMMAX > 1000000000.0#)) Then
                ValueDBL(0, 1) /= 1000000000.0#
                ValueDBL(0, 2) /= 1000000000.0#
                ValueDBL(0, 3) /= 1000000000.0#
                '----------------------------------------------------------------------------------------------------------------------------------
                UpperPart = 3
            ElseIf UseSuffix = ((Suffix_1 >= 2) And (SUMMAX > 1000000.0#)) Then
                ValueDBL(0, 1) /= 1000000.0#
                ValueDBL(0, 2) /= 1000000.0#
                ValueDBL(0, 3) /= 1000000.0#
                '----------------------------------------------------------------------------------------------------------------------------------
                UpperPart = 2

            ElseIf UseSuffix = ((Suffix_1 >= 1) And (SUMMAX > 1000.0#)) Then
                ValueDBL(0, 1) /= 1000.0#
                ValueDBL(0, 2) /= 1000.0#
                ValueDBL(0, 3) /= 1000.0#
                '----------------------------------------------------------------------------------------------------------------------------------
                UpperPart = 1

            Else

                ' No step applies, so the summary stays in base units. Without this reset,
                ' UpperPart would keep the step of the last month row.
                UpperPart = 0
            End If
            '------------------------------
            For YYY = 1 To ALT(1).SCHEDULE.NrOfYear
                ' Each year row gets its own step, stored in SortSize_year for the unit label
                ' built below.
                UseSuffix = True
                If UseSuffix = ((Suffix_1 >= 5) And (Value_Dbl(YYY) > 1000000000000000.0#)) Then
                    ValueDBL_Year(YYY, 1) /= 1000000000000000.0#
                    ValueDBL_Year(YYY, 2) /= 1000000000000000.0#
                    ValueDBL_Year(YYY, 3) /= 1000000000000000.0#
                    SortSize_year(YYY) = 5
                ElseIf UseSuffix = ((Suffix_1 >= 4) And (Value_Dbl(YYY) > 1000000000000.0#)) Then
                    ValueDBL_Year(YYY, 1) /= 1000000000000.0#
                    ValueDBL_Year(YYY, 2) /= 1000000000000.0#
                    ValueDBL_Year(YYY, 3) /= 1000000000000.0#
                    SortSize_year(YYY) = 4
                ElseIf UseSuffix = ((Suffix_1 >= 3) And (Value_Dbl(YYY) > 1000000000.0#)) Then
                    ValueDBL_Year(YYY, 1) /= 1000000000.0#
                    ValueDBL_Year(YYY, 2) /= 1000000000.0#
                    ValueDBL_Year(YYY, 3) /= 1000000000.0#
                    SortSize_year(YYY) = 3
                ElseIf UseSuffix = ((Suffix_1 >= 2) And (Value_Dbl(YYY) > 1000000.0#)) Then
                    ValueDBL_Year(YYY, 1) /= 1000000.0#
                    ValueDBL_Year(YYY, 2) /= 1000000.0#
                    ValueDBL_Year(YYY, 3) /= 1000000.0#
                    SortSize_year(YYY) = 2
                ElseIf UseSuffix = ((Suffix_1 >= 1) And (Value_Dbl(YYY) > 1000.0#)) Then
                    ValueDBL_Year(YYY, 1) /= 1000.0#
                    ValueDBL_Year(YYY, 2) /= 1000.0#
                    ValueDBL_Year(YYY, 3) /= 1000.0#
                    SortSize_year(YYY) = 1
                Else
                    SortSize_year(YYY) = 0
                End If
            Next YYY
        End If
        ' Formats row 0 and every year row with the same decimal thresholds as the month rows. The
        ' unit category used is the one from the last processed month.
        For Za = 1 To 3
            Z = Math.Abs(ValueDBL(0, Za))
            If Z > 1000 Then
                ValueName(0, Za) = Format(ValueDBL(0, Za), "0")

            ElseIf Z > 100 Then
                ValueName(0, Za) = Format(ValueDBL(0, Za), "0.0")

            ElseIf Z > 10 Then
                ValueName(0, Za) = Format(ValueDBL(0, Za), "0.00")
            Else

                ValueName(0, Za) = Format(ValueDBL(0, Za), "0.000")
            End If
            ' Recomputed on each pass of the column loop with the same arguments, so the result is
            ' the same every time.
            RowSort(0) = GetSort(Teckenutrymme, UpperPart)
            For YYY = 1 To ALT(1).SCHEDULE.NrOfYear
                XX1 = Math.Abs(ValueDBL_Year(YYY, Za))
                If XX1 > 1000 Then
                    ValueName_Year(YYY, Za) = Format(ValueDBL_Year(YYY, Za), "0")

                ElseIf XX1 > 100 Then
                    ValueName_Year(YYY, Za) = Format(ValueDBL_Year(YYY, Za), "0.0")

                ElseIf XX1 > 10 Then
                    ValueName_Year(YYY, Za) = Format(ValueDBL_Year(YYY, Za), "0.00")
                Else

                    ValueName_Year(YYY, Za) = Format(ValueDBL_Year(YYY, Za), "0.000")
                End If
                ' Year unit text comes from SortSize_year, so each year row can carry its own
                ' prefix.
                RowSort_Year(YYY) = GetSort(Teckenutrymme, SortSize_year(YYY))
            Next YYY

        Next Za

        ' Returns 0 when the schedule has no years, because the year loop never runs.
        Return Antal_Rader

    End Function

    ''' <summary>
    ''' Maps a unit category Index and a power-of-thousand step Size to unit text, where step 1
    ''' means a thousand times the base unit. A pair not in the table returns text starting "Fel i
    ''' anrop av GetSort" with the Index and Size values. That text then appears as the unit instead
    ''' of an exception being raised. For the categories Draw uses (0, 3, 4, 5, 9 and 12), every
    ''' step from 0 up to GetSortUpp's limit has an entry.
    ''' </summary>
    Function GetSort(ByVal Index As Integer, ByVal Size As Integer) As String
        Select Case Index
            Case 0 ' Watt typ
                Select Case Size
                    Case -2 : Return "yW"
                    Case -1 : Return "mW"
                    Case 0 : Return "W"
                    Case 1 : Return "kW"
                    Case 2 : Return "MW"
                    Case 3 : Return "GW"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=0 Size=" + CStr(Size)

                End Select
            Case 1 ' Effekt / m2
                Select Case Size
                    Case -2 : Return "yW/m²"
                    Case -1 : Return "mW/m²"
                    Case 0 : Return "W/m²"
                    Case 1 : Return "kW/m²"
                    Case 2 : Return "MW/m²"
                    Case 3 : Return "GW/m²"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=1 Size=" + CStr(Size)

                End Select
            Case 2 ' Effekt / m3
                Select Case Size
                    Case -2 : Return "yW/m³"
                    Case -1 : Return "mW/m³"
                    Case 0 : Return "W/m³"
                    Case 1 : Return "kW/m³"
                    Case 2 : Return "MW/m³"
                    Case 3 : Return "GW/m³"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=2 Size=" + CStr(Size)

                End Select

            Case 3 ' Energi
                Select Case Size
                    Case -2 : Return "yWh"
                    Case -1 : Return "mWh"
                    Case 0 : Return "Wh"
                    Case 1 : Return "kWh"
                    Case 2 : Return "MWh"
                    Case 3 : Return "GWh"
                    Case 4 : Return "TWh"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=3 Size=" + CStr(Size)

                End Select
            Case 4 ' Luftflöde typ
                Select Case Size
                    Case -2 : Return "ml/h"
                    Case -1 : Return "l/h"
                    Case 0 : Return "m³/h"
                    Case 1 : Return "*1000 m³/h"
                    Case 2 : Return "*1 000 000 m³/h"
                    Case 3 : Return "*1 000 000 000 m³/h"
                    Case 4 : Return "*1 000 000 000 000 m³/h"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=4 Size=" + CStr(Size)

                End Select
            Case 5 ' Temperatur typ
                Select Case Size
                    Case 0 : Return "°C"

                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=5 Size=" + CStr(Size)

                End Select
            Case 6 ' Längd typ
                Select Case Size
                    Case -2 : Return "ym"
                    Case -1 : Return "mm"
                    Case 0 : Return "m"
                    Case 1 : Return "km"
                    Case 2 : Return "*1000 km"
                    Case 3 : Return "*1 000 000 km"
                    Case 4 : Return "*1 000 000 000 km"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=6 Size=" + CStr(Size)

                End Select
            Case 7 ' Tryck typ
                Select Case Size
                    Case 0 : Return "Pa"

                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=7 Size=" + CStr(Size)

                End Select
            Case 8 ' Energi/m2 typ
                Select Case Size
                    Case 0 : Return "Wh/m²"
                    Case 1 : Return "kWh/m²"
                    Case 2 : Return "MWh/m²"
                    Case 3 : Return "GWh/m²"
                    Case 4 : Return "TWh/m²"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=8 Size=" + CStr(Size)

                End Select
            Case 9 ' % typ
                Select Case Size
                    Case 0 : Return "%"

                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=9 Size=" + CStr(Size)

                End Select
            Case 10 ' väderstreck typ
                Select Case Size
                    Case 0 : Return "m/s"

                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=10 Size=" + CStr(Size)

                End Select
            Case 11 ' mikrogram
                Select Case Size
                    Case 0 : Return "g/m³"
                    Case 1 : Return "mg/m³"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=11 Size=" + CStr(Size)

                End Select

            ' Here step 1 is m³/s, which is 1000 l/s, consistent with the thousand-fold step used
            ' elsewhere.
            Case 12 ' Volymflöde
                Select Case Size
                    Case 1 : Return "m³/s"
                    Case 0 : Return "l/s"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=12 Size=" + CStr(Size)

                End Select
            Case 13 ' Volymflöde per arrea
                Select Case Size
                    Case 1 : Return "m³/s.m²"
                    Case 0 : Return "l/s.m²"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=13 Size=" + CStr(Size)

                End Select

            Case Else : Return "Fel i anrop av GetSort in Check_Form Index=" + CStr(Index)

        End Select
    End Function
    ''' <summary>
    ''' Highest step Draw may divide a value by for each unit category, where step k means dividing
    ''' by 1000^k. A limit of 0 means the category is never scaled, which holds for temperature,
    ''' percent and l/s. Unknown categories also get 0.
    ''' </summary>
    Function GetSortUpp(ByVal Index As Integer) As Integer

        Select Case Index
            Case 0 : Return 3 ' Watt typ
            Case 1 : Return 3 ' Effekt / m2
            Case 2 : Return 3 ' Effekt / m3
            Case 3 : Return 4 ' Energi
            Case 4 : Return 4 ' Luftflöde typ
            Case 5 : Return 0 ' Temperatur typ
            Case 6 : Return 1 ' Längd typ
            Case 7 : Return 0 ' Tryck typ
            Case 8 : Return 4 ' Energi/m2
            Case 9 : Return 0 ' % typ
            Case 10 : Return 0 'Väderstreck typ
            Case 11 : Return 0 'Mikrogram typ
            Case 12 : Return 0 ' Volym typ
            Case 13 : Return 1 ' Volymflöde per areatyp
            Case Else : Return 0
        End Select

    End Function
    ''' <summary>
    ''' Appends the available parameter names to the given ListBox one per pass, in the order that
    ''' comes out of TextCompair. The box is not cleared first, so existing items stay.
    ''' </summary>
    Sub ListaParameter(ByVal ParameterChois As ListBox) '
        '================================================================================================================================
        ' Steg 1 Nollställt till att alla parametrar är tillgängliga
        '================================================================================================================================
        Dim COUNTER As Integer = Parameteritems_NrOf
        Dim Sortkey As Boolean
        Dim NotSorting As Boolean
        Dim Vald_Parameter As String
        Dim Comparing As Boolean
        Dim Vald_Index As Integer
        NotSorting = False
        Vald_Parameter = "öööö"
        Vald_Index = -1
        ' Starts at 28 only so that the Do While runs at least once. From the second pass on it
        ' holds the number of available entries counted over indices 0 to 28.
        Dim Använd_parametrar As Integer = 28
        ' Marks names 0 to 21 as available. Entries 22 to 28 are not touched here.
        For i = 0 To COUNTER
            NotUsed(i) = True    'Nolställning
        Next i
        '================================================================================================================================
        ' Steg 2 Ser till att ett fåtal parametrar bara kan visas om det finns ett luftvärmeaggregat
        '================================================================================================================================
        If (ALT(1).FUKT.Avfuktare(1) = 0) And (ALT(1).FUKT.Avfuktare(2) = 0) And (ALT(1).FUKT.Avfuktare(3) = 0) Then
            NotUsed(19) = False
            NotUsed(20) = False
            NotUsed(21) = False
        End If
        '================================================================================================================================
        '
        '================================================================================================================================
        Do While Använd_parametrar > 0
            For I = 0 To COUNTER
                If NotUsed(I) Then
                    Vald_Parameter = Parameteritems(I)
                    Vald_Index = I
                End If
            Next I
            If Använd_parametrar > 1 Then
                For I = 0 To COUNTER
                    Sortkey = TextCompair(Vald_Parameter, Parameteritems(I))
                    If Sortkey And NotUsed(I) Then
                        Vald_Parameter = Parameteritems(I)
                        Vald_Index = I
                    End If
                Next I ' Skall välja Mest rättvisande Parameter
                ' The count is taken before the chosen entry is marked, so it includes that entry.
                ' With two entries left, the first pass counts 2 and the second pass counts 1. The
                ' following pass then finds nothing available, keeps the already-used index and
                ' ends the loop.
                Använd_parametrar = 0
                For I = 0 To 28
                    If NotUsed(I) Then Använd_parametrar += 1
                Next I
            Else

                Använd_parametrar = 0
            End If
            ' This guard stops the final pass from adding the previous name a second time, since
            ' Vald_Index still points at an entry that is already used.
            If NotUsed(Vald_Index) Then ParameterChois.Items.Add(Parameteritems(Vald_Index))
            NotUsed(Vald_Index) = False
        Loop
    End Sub
End Class
