''' <summary>
''' Holds moisture inputs and results for one building level: rates per phase (indexes 1 to 3) for
''' six surface kinds, dehumidifier and Chock values, and monthly grids indexed by phase and month
''' index. SetStd fills default rates, and SummeraFuktFrånVäggar multiplies each rate by a
''' Building.GEOMETRI area to get per-phase totals. CalcRelHum calls that summation again, then
''' makes two passes. The first pass fills the moisture-supply grids from the schedule, climate and
''' air change. The second pass turns them into relative humidity percentages against a saturation
''' value from indoor temperature. GetSavestring and SetData round-trip the inputs and one result
''' grid as tagged text, while Savedata and LoadFormFileString use the GS block format for the
''' version, the two sums and Ytor.
''' </summary>
Public Class FuktNiva_Class
    ''' <summary>
    ''' Written by GetSavestring and Savedata. SetData stores a loaded version in LoadVersion and
    ''' leaves this field alone, but LoadFormFileString loads straight into it.
    ''' </summary>
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public Building As Solution_Class
    ''' <summary>
    ''' Built in the field initializer with Me, so it already exists when the constructor body runs;
    ''' Zero and Savedata both call into it.
    ''' </summary>
    Public Ytor As FuktYtor_Class = New FuktYtor_Class(Me)
    Public Name As String
    ''' <summary>
    ''' Upper bound 4 gives indexes 0 to 4. The code treats 1 to 3 as phase indexes, and SetStd
    ''' fills only those three.
    ''' </summary>
    Public FuktGenerering_Yttervägg(4) As Double
    Public FuktGenerering_Tak(4) As Double
    Public FuktGenerering_Bjkl_ovansida(4) As Double
    Public FuktGenerering_Bjkl_undersida(4) As Double
    Public FuktGenerering_Grund(4) As Double
    Public FuktGenerering_Innervägg(4) As Double
    ''' <summary>
    ''' Filled by SummeraFuktFrånVäggar as rate times geometry area. Index 4 holds the phase 3
    ''' product again.
    ''' </summary>
    Public Tot_FuktGenerering_Yttervägg_gph(4) As Double
    Public Tot_FuktGenerering_Tak_gph(4) As Double
    Public Tot_FuktGenerering_Bjkl_ovansida_gph(4) As Double
    Public Tot_FuktGenerering_Bjkl_undersida_gph(4) As Double
    Public Tot_FuktGenerering_Grund_gph(4) As Double
    Public Tot_FuktGenerering_Innervägg_gph(4) As Double
    Public Tot_FuktGenerering_gph(4) As Double
    ''' <summary>
    ''' These areas are only saved and loaded; SummeraFuktFrånVäggar reads its areas from
    ''' Building.GEOMETRI instead.
    ''' </summary>
    Public Yta_Yttervägg As Double
    Public Yta_Tak As Double
    Public Yta_Bjkl_ovansida As Double
    Public Yta_Bjkl_undersida As Double
    Public Yta_Grund As Double
    Public Yta_Innervägg As Double
    ''' <summary>
    ''' Grids are indexed as (phase 1 to 3, month index), where month index = (year - 1) * 12 +
    ''' month, so a schedule fits only while NrOfYear * 12 stays at or below 600. RH_medfukt_2 is
    ''' the only grid that is saved.
    ''' </summary>
    Public RH_medfukt_1(3, 600) As Double
    Public RH_medfukt_2(3, 600) As Double
    Public RH_UtanFukttillskott(3, 600) As Double
    Public RelativFukt_2(3, 600) As Double
    Public RelativFukt_3(3, 600) As Double
    Public ResRelativFukt_M1(3, 600) As Double
    Public ResRelativFukt_M2(3, 600) As Double
    ''' <summary>
    ''' SetStd sets this to 75.
    ''' </summary>
    Public KritiskRH As Double
    ''' <summary>
    ''' Chock and Avfuktare per phase are added into TotalFuktTillskott by SummeraFuktFrånVäggar,
    ''' and CalcRelHum also converts Avfuktare per month.
    ''' </summary>
    Public Chock(4) As Double
    Public Avfuktare(4) As Double
    Public Avfuktare_power(4) As Double
    Public FuktTillskott_FrånMaterial(3, 600) As Double
    Public FuktTillskott_FrånMaterial_och_Avfukt(3, 600) As Double
    Public FuktTillskott(3, 600) As Double
    Public FuktTillskott_FrånUteluft(3, 600) As Double
    Public FuktTillskott_FrånMaterialOchUte(3, 600) As Double
    Public FuktTillskott_FrånMaterialOchUteOchAvfuktare(3, 600) As Double
    Public SummaVatteninnehåll_1(3, 600) As Double
    Public SummaVatteninnehåll_2(3, 600) As Double
    ''' <summary>
    ''' Per-phase sum of surface generation plus Chock plus Avfuktare. CalcRelHum overwrites any
    ''' zero among indexes 1 to 3 with 0.000001.
    ''' </summary>
    Public TotalFuktTillskott(4) As Double
    Public Summa_Fuktgenerering As Double = 0
    Public Summa_Fukttillskott As Double = 0
    ''' <summary>
    ''' When on, a month that has the same schedule phase as the month before takes the previous
    ''' material supply reduced by MoisterReducing_value percent; 5 gives a factor of 0.95 for each
    ''' such month.
    ''' </summary>
    Public MoisterReducing_on As Boolean = True
    Public MoisterReducing_value As Single = 5.0
    Public TorkFörlopp As Double = 100.0
    Public TorkSlutvärde As Double = 35.0
    Public Fuktkvot(600) As Double
    ''' <summary>
    ''' The string literal is converted to a Date when the field is initialised. GetSavestring
    ''' writes it by concatenation, and SetData reads it back with CDate.
    ''' </summary>
    Public OkDate As Date = "2000-01-01 12:00:00"
    ''' <summary>
    ''' Building must be assigned before SetStd, because SetStd ends in SummeraFuktFrånVäggar, which
    ''' reads Building.GEOMETRI.
    ''' </summary>
    Public Sub New(ByVal M_ As Solution_Class, ByVal NameIn As String)
        Name = NameIn
        Building = M_
        SetStd()
    End Sub
    ''' <summary>
    ''' Restores the default inputs and totals only; the monthly result grids keep their values.
    ''' </summary>
    Public Sub ClearData()
        SetStd()
    End Sub
    ''' <summary>
    ''' Clears Ytor and the two sums only. Rates, areas and grids are kept. LoadFormFileString calls
    ''' this before it reads a block.
    ''' </summary>
    Public Sub Zero()
        Ytor.Zero()
        Summa_Fuktgenerering = 0
        Summa_Fukttillskott = 0
    End Sub
    ''' <summary>
    ''' Builds one string. Each scalar is written as "&lt;MotherName..Key&gt;value&lt;/&gt;", arrays
    ''' go through SaveArray_D1 over indexes 1 to 3, and one grid goes through SaveArray_D2. Every
    ''' key written here must match a Case label in SetData. The Tot_ arrays are written without
    ''' their "_gph" suffix, and SetData maps those names back.
    ''' </summary>
    Public Function GetSavestring(ByVal MotherName As String)
        ' The grid width comes from the schedule. For example, 3 years gives 36 month columns
        ' written for RelativFukt.
        Dim NrOfMonths As Integer = ALT(1).SCHEDULE.NrOfYear * 12
        Dim Chr As String = ""
        ' Plain assignment starts the string; every later line appends to it.
        Chr = "<" & MotherName & "..Version>" & Version & "</>"
        Chr &= "<" & MotherName & "..MoisterReducing_on>" & MoisterReducing_on & "</>"
        Chr &= "<" & MotherName & "..MoisterReducing_value>" & MoisterReducing_value & "</>"
        Chr &= SaveArray_D1("D", MotherName, "FuktGenerering_Yttervägg", 1, 3, Nothing, FuktGenerering_Yttervägg, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "FuktGenerering_Tak", 1, 3, Nothing, FuktGenerering_Tak, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "FuktGenerering_Bjkl_ovansida", 1, 3, Nothing, FuktGenerering_Bjkl_ovansida, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "FuktGenerering_Bjkl_undersida", 1, 3, Nothing, FuktGenerering_Bjkl_undersida, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "FuktGenerering_Grund", 1, 3, Nothing, FuktGenerering_Grund, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "FuktGenerering_Innervägg", 1, 3, Nothing, FuktGenerering_Innervägg, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "Tot_FuktGenerering_Yttervägg", 1, 3, Nothing, Tot_FuktGenerering_Yttervägg_gph, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "Tot_FuktGenerering_Tak", 1, 3, Nothing, Tot_FuktGenerering_Tak_gph, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "Tot_FuktGenerering_Bjkl_ovansida", 1, 3, Nothing, Tot_FuktGenerering_Bjkl_ovansida_gph, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "Tot_FuktGenerering_Bjkl_undersida", 1, 3, Nothing, Tot_FuktGenerering_Bjkl_undersida_gph, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "Tot_FuktGenerering_Grund", 1, 3, Nothing, Tot_FuktGenerering_Grund_gph, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "Tot_FuktGenerering_Innervägg", 1, 3, Nothing, Tot_FuktGenerering_Innervägg_gph, Nothing, Nothing, Nothing)

        Chr &= "<" & MotherName & "..Yta_Yttervägg>" & Yta_Yttervägg & "</>"
        Chr &= "<" & MotherName & "..Yta_Tak>" & Yta_Tak & "</>"
        Chr &= "<" & MotherName & "..Yta_Bjkl_ovansida>" & Yta_Bjkl_ovansida & "</>"
        Chr &= "<" & MotherName & "..Yta_Bjkl_undersida>" & Yta_Bjkl_undersida & "</>"
        Chr &= "<" & MotherName & "..Yta_Grund>" & Yta_Grund & "</>"
        Chr &= "<" & MotherName & "..Yta_Innervägg>" & Yta_Innervägg & "</>"
        ' Only RH_medfukt_2 is persisted, under the key RelativFukt; SetData loads that key back
        ' into the same array.
        Chr &= SaveArray_D2("D", MotherName, "RelativFukt", 1, 3, 1, NrOfMonths, Nothing, RH_medfukt_2, Nothing, Nothing, Nothing)
        Chr &= "<" & MotherName & "..KritiskRH>" & KritiskRH & "</>"
        Chr &= SaveArray_D1("D", MotherName, "Chock", 1, 3, Nothing, Chock, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "Avfuktare", 1, 3, Nothing, Avfuktare, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "Avfuktare_power", 1, 3, Nothing, Avfuktare_power, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "TotalFuktGenerering", 1, 3, Nothing, Tot_FuktGenerering_gph, Nothing, Nothing, Nothing)
        Chr &= SaveArray_D1("D", MotherName, "TotalFuktTillskott", 1, 3, Nothing, TotalFuktTillskott, Nothing, Nothing, Nothing)
        Chr &= "<" & MotherName & "..TorkFörlopp>" & TorkFörlopp & "</>"
        Chr &= "<" & MotherName & "..TorkSlutvärde>" & TorkSlutvärde & "</>"
        Chr &= "<" & MotherName & "..Summa_Fuktgenerering>" & Summa_Fuktgenerering & "</>"
        Chr &= "<" & MotherName & "..Summa_Fukttillskott>" & Summa_Fukttillskott & "</>"
        ' The Date is turned into text with the current culture's format, and CDate in SetData
        ' parses it the same way, so loading depends on matching culture settings.
        Chr &= "<" & MotherName & "..OkDate>" & OkDate & "</>"

        Return Chr
    End Function
    ''' <summary>
    ''' Takes one saved entry. Text before the first "¤" is the key (cut again at "|"), and text
    ''' after it is the value. For example, "KritiskRH¤75" sets KritiskRH from DVal("75"). Array
    ''' keys remove "Key¤" from the text and pass the rest to LoadArray_D1 or LoadArray_D2. Input
    ''' without "¤" makes Spl(1) throw, which the Catch below handles.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Dim Spl() As String
        Dim Spl2() As String
        Dim ValueString As String
        Dim SavedOn As String
        Try
            Spl = Text.Split("¤")
            SavedOn = Spl(0)
            ValueString = Spl(1)
            ' Only the part before the first "|" is matched, so anything after that mark does not
            ' affect which case is chosen.
            Spl2 = SavedOn.Split("|")
            Dim Indata As String = Spl2(0)
            Select Case Indata
                Case "Version"
                    LoadVersion = ValueString
                Case "MoisterReducing_on"
                    ' A string such as "True" or "False" is converted to Boolean implicitly by VB
                    ' on assignment.
                    MoisterReducing_on = ValueString
                Case "MoisterReducing_value"
                    MoisterReducing_value = DVal(ValueString)
                Case "FuktGenerering_Yttervägg"
                    ' Replace removes every occurrence of "Key¤" in the text, not only the leading
                    ' one.
                    Text = Replace(Text, "FuktGenerering_Yttervägg¤", "")
                    LoadArray_D1(Text, Nothing, FuktGenerering_Yttervägg, Nothing, Nothing, Nothing)
                Case "FuktGenerering_Tak"
                    Text = Replace(Text, "FuktGenerering_Tak¤", "")
                    LoadArray_D1(Text, Nothing, FuktGenerering_Tak, Nothing, Nothing, Nothing)
                Case "FuktGenerering_Bjkl_ovansida"
                    Text = Replace(Text, "FuktGenerering_Bjkl_ovansida¤", "")
                    LoadArray_D1(Text, Nothing, FuktGenerering_Bjkl_ovansida, Nothing, Nothing, Nothing)
                Case "FuktGenerering_Bjkl_undersida"
                    Text = Replace(Text, "FuktGenerering_Bjkl_undersida¤", "")
                    LoadArray_D1(Text, Nothing, FuktGenerering_Bjkl_undersida, Nothing, Nothing, Nothing)
                Case "FuktGenerering_Grund"
                    Text = Replace(Text, "FuktGenerering_Grund¤", "")
                    LoadArray_D1(Text, Nothing, FuktGenerering_Grund, Nothing, Nothing, Nothing)
                Case "FuktGenerering_Innervägg"
                    Text = Replace(Text, "FuktGenerering_Innervägg¤", "")
                    LoadArray_D1(Text, Nothing, FuktGenerering_Innervägg, Nothing, Nothing, Nothing)
                Case "Tot_FuktGenerering_Yttervägg"
                    Text = Replace(Text, "Tot_FuktGenerering_Yttervägg¤", "")
                    LoadArray_D1(Text, Nothing, Tot_FuktGenerering_Yttervägg_gph, Nothing, Nothing, Nothing)
                Case "Tot_FuktGenerering_Tak"
                    Text = Replace(Text, "Tot_FuktGenerering_Tak¤", "")
                    LoadArray_D1(Text, Nothing, Tot_FuktGenerering_Tak_gph, Nothing, Nothing, Nothing)
                Case "Tot_FuktGenerering_Bjkl_ovansida"
                    Text = Replace(Text, "Tot_FuktGenerering_Bjkl_ovansida¤", "")
                    LoadArray_D1(Text, Nothing, Tot_FuktGenerering_Bjkl_ovansida_gph, Nothing, Nothing, Nothing)
                Case "Tot_FuktGenerering_Bjkl_undersida"
                    Text = Replace(Text, "Tot_FuktGenerering_Bjkl_undersida¤", "")
                    LoadArray_D1(Text, Nothing, Tot_FuktGenerering_Bjkl_undersida_gph, Nothing, Nothing, Nothing)
                Case "Tot_FuktGenerering_Grund"
                    Text = Replace(Text, "Tot_FuktGenerering_Grund¤", "")
                    LoadArray_D1(Text, Nothing, Tot_FuktGenerering_Grund_gph, Nothing, Nothing, Nothing)
                Case "Tot_FuktGenerering_Innervägg"
                    Text = Replace(Text, "Tot_FuktGenerering_Innervägg¤", "")
                    LoadArray_D1(Text, Nothing, Tot_FuktGenerering_Innervägg_gph, Nothing, Nothing, Nothing)
                Case "Yta_Yttervägg"
                    Yta_Yttervägg = DVal(ValueString)
                Case "Yta_Tak"
                    Yta_Tak = DVal(ValueString)
                Case "Yta_Bjkl_ovansida"
                    Yta_Bjkl_ovansida = DVal(ValueString)
                Case "Yta_Bjkl_undersida"
                    Yta_Bjkl_undersida = DVal(ValueString)
                Case "Yta_Grund"
                    Yta_Grund = DVal(ValueString)
                Case "Yta_Innervägg"
                    Yta_Innervägg = DVal(ValueString)
                Case "RelativFukt"
                    Text = Replace(Text, "RelativFukt¤", "")
                    ' Loads into RH_medfukt_2, the same grid GetSavestring writes under this key.
                    LoadArray_D2(Text, Nothing, RH_medfukt_2, Nothing, Nothing, Nothing)
                Case "KritiskRH"
                    KritiskRH = DVal(ValueString)
                Case "Chock"
                    Text = Replace(Text, "Chock¤", "")
                    LoadArray_D1(Text, Nothing, Chock, Nothing, Nothing, Nothing)
                Case "Avfuktare"
                    Text = Replace(Text, "Avfuktare¤", "")
                    LoadArray_D1(Text, Nothing, Avfuktare, Nothing, Nothing, Nothing)
                Case "Avfuktare_power"
                    Text = Replace(Text, "Avfuktare_power¤", "")
                    LoadArray_D1(Text, Nothing, Avfuktare_power, Nothing, Nothing, Nothing)
                Case "TotalFuktGenerering"
                    Text = Replace(Text, "TotalFuktGenerering¤", "")
                    LoadArray_D1(Text, Nothing, Tot_FuktGenerering_gph, Nothing, Nothing, Nothing)
                Case "TotalFuktTillskott"
                    Text = Replace(Text, "TotalFuktTillskott¤", "")
                    LoadArray_D1(Text, Nothing, TotalFuktTillskott, Nothing, Nothing, Nothing)
                Case "Summa_Fuktgenerering"
                    Summa_Fuktgenerering = DVal(ValueString)
                Case "Summa_Fukttillskott"
                    Summa_Fukttillskott = DVal(ValueString)
                Case "TorkFörlopp"
                    TorkFörlopp = DVal(ValueString)
                Case "TorkSlutvärde"
                    TorkSlutvärde = DVal(ValueString)
                Case "OkDate"
                    ' A value that CDate cannot parse throws and falls into the Catch.
                    OkDate = CDate(ValueString)
                Case Else
                    ' An unknown key shows a message only while NyttFeliIndata is True, then sets
                    ' it False, so further unknown keys stay silent while the flag remains False.
                    If NyttFeliIndata = True Then MsgBox("Hittar inte " & Indata & " i class FuktNiva_Class!") : NyttFeliIndata = False
            End Select
        Catch ex As Exception
            ' Failures on text containing "EOF -- " are ignored without a message; any other
            ' failure shows the text and the exception.
            If InStr(Text, "EOF -- ") > 0 Then
            Else
                MsgBox("Error in loading data in FuktNiva_Class!" & vbCrLf & Text & vbCrLf & ex.ToString)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' For each phase 1 to 3, each surface's rate is multiplied by its Building.GEOMETRI area, the
    ''' six products are summed, and Chock and Avfuktare are added to give TotalFuktTillskott.
    ''' Example: default phase 1 rate 2.0 on every surface with every area 10 gives 20 per surface
    ''' and 120 in total; with Chock and Avfuktare at 0, TotalFuktTillskott(1) = 120.
    ''' </summary>
    Public Sub SummeraFuktFrånVäggar()
        Dim j As Integer

        For j = 1 To 3
            Tot_FuktGenerering_Yttervägg_gph(j) = FuktGenerering_Yttervägg(j) * Building.GEOMETRI.Yta_Yttervägg
            Tot_FuktGenerering_Tak_gph(j) = FuktGenerering_Tak(j) * Building.GEOMETRI.Yta_Tak
            Tot_FuktGenerering_Bjkl_ovansida_gph(j) = FuktGenerering_Bjkl_ovansida(j) * Building.GEOMETRI.Yta_Bjkl_ovansida
            Tot_FuktGenerering_Bjkl_undersida_gph(j) = FuktGenerering_Bjkl_undersida(j) * Building.GEOMETRI.Yta_Bjkl_undersida
            Tot_FuktGenerering_Grund_gph(j) = FuktGenerering_Grund(j) * Building.GEOMETRI.Yta_Grund
            Tot_FuktGenerering_Innervägg_gph(j) = FuktGenerering_Innervägg(j) * Building.GEOMETRI.Yta_Innervägg
            Tot_FuktGenerering_gph(j) = Tot_FuktGenerering_Yttervägg_gph(j)
            Tot_FuktGenerering_gph(j) += Tot_FuktGenerering_Tak_gph(j)
            Tot_FuktGenerering_gph(j) += Tot_FuktGenerering_Bjkl_ovansida_gph(j)
            Tot_FuktGenerering_gph(j) += Tot_FuktGenerering_Bjkl_undersida_gph(j)
            Tot_FuktGenerering_gph(j) += Tot_FuktGenerering_Grund_gph(j)
            Tot_FuktGenerering_gph(j) += Tot_FuktGenerering_Innervägg_gph(j)
            TotalFuktTillskott(j) = Tot_FuktGenerering_gph(j) + Chock(j) + Avfuktare(j)
        Next

        ' Index 4 repeats the phase 3 calculation using phase 3 rates.
        Tot_FuktGenerering_Yttervägg_gph(4) = FuktGenerering_Yttervägg(3) * Building.GEOMETRI.Yta_Yttervägg
        Tot_FuktGenerering_Tak_gph(4) = FuktGenerering_Tak(3) * Building.GEOMETRI.Yta_Tak
        Tot_FuktGenerering_Bjkl_ovansida_gph(4) = FuktGenerering_Bjkl_ovansida(3) * Building.GEOMETRI.Yta_Bjkl_ovansida
        Tot_FuktGenerering_Bjkl_undersida_gph(4) = FuktGenerering_Bjkl_undersida(3) * Building.GEOMETRI.Yta_Bjkl_undersida
        Tot_FuktGenerering_Grund_gph(4) = FuktGenerering_Grund(3) * Building.GEOMETRI.Yta_Grund
        Tot_FuktGenerering_Innervägg_gph(4) = FuktGenerering_Innervägg(3) * Building.GEOMETRI.Yta_Innervägg
        Tot_FuktGenerering_gph(4) = Tot_FuktGenerering_Yttervägg_gph(3)
        Tot_FuktGenerering_gph(4) += Tot_FuktGenerering_Tak_gph(3)
        Tot_FuktGenerering_gph(4) += Tot_FuktGenerering_Bjkl_ovansida_gph(3)
        Tot_FuktGenerering_gph(4) += Tot_FuktGenerering_Bjkl_undersida_gph(3)
        Tot_FuktGenerering_gph(4) += Tot_FuktGenerering_Grund_gph(3)
        Tot_FuktGenerering_gph(4) += Tot_FuktGenerering_Innervägg_gph(3)
        ' Index 4 takes the phase 3 generation total, which has no Chock or Avfuktare added.
        TotalFuktTillskott(4) = Tot_FuktGenerering_gph(3)
    End Sub

    ''' <summary>
    ''' Produces the monthly RH grids in two passes over phase, year and month. The first pass
    ''' stores supply and content values that the second pass divides by a saturation value, so the
    ''' two passes must run in this order.
    ''' </summary>
    Public Sub CalcRelHum()
        ' Air volume that scales the air change rate in the first pass.
        Dim V As Double = Building.GEOMETRI.LuftVolym

        Dim Mcol_idx As Integer = 0

        ' Recomputes the totals first, so TotalFuktTillskott reflects the current rates, areas,
        ' Chock and Avfuktare.
        SummeraFuktFrånVäggar()

        Dim NrOfYear As Integer
        Dim MonthNo As Integer
        Dim MonthDate As Date
        Dim MonthIndex As Integer
        Dim MonthValueIndex As Integer
        Dim FasIndex As Integer
        Dim PrevToday As Integer
        Dim Fas2 As Integer
        Dim Year2 As Integer
        Dim Month2 As Integer
        Dim MonthIndex12 As Integer
        Dim FuktFrånMaterial As Double
        Dim FuktAvfuktare As Double
        Dim FuktFrånUteLuften As Double
        Dim Ånghalt_inne As Double
        Dim Ånghalt_ute As Double
        Dim Vattenhalt_medTillskott As Double
        Dim Vattenhalt_medTillskottOchAvfukt As Double
        Dim Vattenhalt_medlagring As Double
        Dim TotalVatten As Double
        Dim LuftDensitet As Double
        Dim PrevLuftOmsättning As Double
        Dim LuftOmsättning As Double
        Dim IndoorTemp_C As Double
        Dim SatAng_ref As Double
        Dim TotalRH_medFukt As Double
        Dim TotalRH_utanFukt As Double
        Dim TotalRH_medFukt_utanlagring As Double
        Dim TotalRH_medFukt_MedlagringMassor As Double
        Dim RH_Yttervägg As Double
        Dim Totfukt_RumVägg As Double
        Dim Totfukt_RumVägg_prev As Double

        Dim Ånghalt As Double

        Dim LjusV_4 As Double = RH_medfukt_2(2, 1)

        Dim LjusV_7 As Double
        Dim LjusV_8 As Double = RH_UtanFukttillskott(2, 1)
        Dim LjusV_9, LjusV_10 As Double
        Dim LjusV_11 As Double = ResRelativFukt_M2(2, 1)

        Dim LjusV_12, LjusV_13, LjusV_14, LjusV_15 As Double

        Dim LjusV_5 As Double
        Dim LjusV_16 As Double

        Dim FukttillskottFrånMaterial As Double
        Dim FukttillskottFrånUteLuft As Double


        ' Zero totals become 0.000001 so that phase still takes the TotalVatten > 0 branch. The
        ' replacement stays in the field, so GetSavestring also writes it.
        If TotalFuktTillskott(1) = 0 Then TotalFuktTillskott(1) = 0.000001
        If TotalFuktTillskott(2) = 0 Then TotalFuktTillskott(2) = 0.000001
        If TotalFuktTillskott(3) = 0 Then TotalFuktTillskott(3) = 0.000001

        ' FasIndex selects the climate and geometry column. MonthIndex counts months across years,
        ' so year 2, month 3 gives 15. Climate is read with MonthNo, so every year repeats the
        ' same twelve climate months.
        For FasIndex = 1 To 3

            ' PrevToday starts at 0 for each phase pass, so month index 1 never matches a schedule
            ' phase and never reads FuktTillskott at index 0.
            PrevToday = 0
            MonthValueIndex = 0
            For NrOfYear = 1 To ALT(1).SCHEDULE.NrOfYear
                For MonthNo = 1 To 12
                    MonthIndex = (NrOfYear - 1) * 12 + MonthNo
                    PrevToday = MonthValueIndex
                    ' Only schedule phases 1 to 3 count as active months; any other value takes
                    ' the inactive branch below.
                    MonthValueIndex = ALT(1).SCHEDULE.MV(MonthIndex).FasIndex


                    Ånghalt_ute = CLIMATE.MonthData(MonthNo).Ånghalt(FasIndex)
                    LuftDensitet = CLIMATE.MonthData(MonthNo).OutdoorAirDensity(FasIndex)

                    If MonthValueIndex > 0 And MonthValueIndex < 4 Then
                        PrevLuftOmsättning = Building.GEOMETRI.LuftOmsättning(FasIndex, MonthIndex)
                        ' Example: V = 360 and an air change rate of 0.5 give 360 * 0.5 / 3.6 =
                        ' 50.
                        LuftOmsättning = V * PrevLuftOmsättning / 3.6
                        ' The supply total is chosen by the month's schedule phase, while climate
                        ' and air change use FasIndex.
                        TotalVatten = TotalFuktTillskott(MonthValueIndex)
                        If TotalVatten > 0 Then
                            If LuftOmsättning > 0.000001 Then
                                ' Example: a total of 120 gives 120 / 3600 ≈ 0.0333.
                                FukttillskottFrånMaterial = TotalVatten / 3600
                                If MoisterReducing_on = True And PrevToday = MonthValueIndex Then
                                    ' Reduction compounds across consecutive same-phase months.
                                    ' With value 5, 0.0333 becomes 0.0317, then 0.0301.
                                    ' FuktTillskott holds the value before dehumidification, so
                                    ' the reduction never includes Avfuktare.
                                    FukttillskottFrånMaterial = FuktTillskott(FasIndex, MonthIndex - 1) * (1 - (MoisterReducing_value / 100))
                                End If
                                FuktTillskott_FrånMaterial(FasIndex, MonthIndex) = FukttillskottFrånMaterial
                                Vattenhalt_medTillskott = FuktTillskott_FrånMaterial(FasIndex, MonthIndex)
                                If Avfuktare(MonthValueIndex) > 0 Then
                                    ' Example: Avfuktare 24 gives 24 * 1000 / 24 / 3600 ≈ 0.2778.
                                    FuktAvfuktare = Avfuktare(MonthValueIndex) * 1000 / 24 / 3600 '[liter per dygn] = [kg per dygn]
                                Else
                                    FuktAvfuktare = 0
                                End If
                                Totfukt_RumVägg_prev = Vattenhalt_medTillskott
                                ' Material supply minus dehumidifier removal. This goes negative
                                ' when removal exceeds supply.
                                Totfukt_RumVägg = Vattenhalt_medTillskott - FuktAvfuktare
                                FuktTillskott_FrånMaterial(FasIndex, MonthIndex) = Totfukt_RumVägg_prev
                                FuktTillskott_FrånMaterial_och_Avfukt(FasIndex, MonthIndex) = Totfukt_RumVägg


                                ' FukttillskottFrånUteLuft is the airflow times density over 1000.
                                ' The outdoor moisture below is the same product times the outdoor
                                ' vapour content, so dividing by it at the next step leaves the
                                ' outdoor content plus an increment from the material supply.
                                FukttillskottFrånUteLuft = LuftOmsättning * LuftDensitet / 1000.0
                                FuktFrånUteLuften = Ånghalt_ute * LuftOmsättning * LuftDensitet / 1000.0

                                FuktTillskott_FrånUteluft(FasIndex, MonthIndex) = FuktFrånUteLuften
                                FuktTillskott_FrånMaterialOchUte(FasIndex, MonthIndex) = FuktFrånUteLuften + Totfukt_RumVägg_prev
                                FuktTillskott_FrånMaterialOchUteOchAvfuktare(FasIndex, MonthIndex) = FuktFrånUteLuften + Totfukt_RumVägg

                                ' Example: airflow 50 and density 1.2 give 0.06. Outdoor content 5
                                ' gives 0.3 of outdoor moisture, so with material 0.0333 the
                                ' content is (0.3333) / 0.06 ≈ 5.556. Grid _1 excludes the
                                ' dehumidifier; grid _2 below includes it.
                                Vattenhalt_medlagring = (Totfukt_RumVägg_prev + FuktFrånUteLuften) / FukttillskottFrånUteLuft
                                SummaVatteninnehåll_1(FasIndex, MonthIndex) = Vattenhalt_medlagring

                                Vattenhalt_medTillskottOchAvfukt = (Totfukt_RumVägg + FuktFrånUteLuften) / FukttillskottFrånUteLuft
                                SummaVatteninnehåll_2(FasIndex, MonthIndex) = Vattenhalt_medTillskottOchAvfukt


                                ' Stores the material supply before dehumidification; the
                                ' reduction step reads it in the next month.
                                FuktTillskott(FasIndex, MonthIndex) = FukttillskottFrånMaterial
                            Else
                                ' Airflow at or below 0.000001 stores 1000000 as the supply for
                                ' this month.
                                FuktTillskott(FasIndex, MonthIndex) = 1000000.0
                                FuktTillskott_FrånMaterial(FasIndex, MonthIndex) = 1000000.0
                            End If
                        Else
                            ' Since zero totals were replaced above, this branch runs only for a
                            ' negative total, which needs a negative Chock or Avfuktare.
                            FuktTillskott(FasIndex, MonthIndex) = 0.000001
                            FuktTillskott_FrånMaterial(FasIndex, MonthIndex) = 0.000001
                        End If
                    Else
                        ' Inactive months store only 0.000001 in FuktTillskott. The next month's
                        ' phase differs from this month's value, so that month gets no reduction.
                        PrevLuftOmsättning = 0
                        FukttillskottFrånMaterial = 0
                        FuktAvfuktare = 0
                        FuktTillskott(FasIndex, MonthIndex) = 0.000001
                    End If

                    If FasIndex = 3 And MonthIndex = 7 Then
                        Dim RS As Double = FuktTillskott(FasIndex, MonthIndex)
                    End If

                    If MonthIndex = 31 Then
                        Vattenhalt_medlagring = Building.GEOMETRI.LuftOmsättning(FasIndex, 30)
                        Vattenhalt_medTillskottOchAvfukt = Building.GEOMETRI.LuftOmsättning(FasIndex, 31)
                    End If

                Next
            Next
        Next

        ' Second pass: turns the first pass's stored values into percentages using the indoor
        ' temperature from the schedule for active months; inactive months get 0.
        For Fas2 = 1 To 3

            For Year2 = 1 To ALT(1).SCHEDULE.NrOfYear
                For Month2 = 1 To 12
                    MonthIndex = (Year2 - 1) * 12 + Month2
                    If MonthIndex > 12 Then
                        MonthIndex12 = 12
                    Else
                        MonthIndex12 = MonthIndex
                    End If

                    MonthValueIndex = ALT(1).SCHEDULE.MV(MonthIndex).FasIndex
                    If MonthValueIndex > 0 And MonthValueIndex < 4 Then
                        IndoorTemp_C = ALT(1).SCHEDULE.MV(MonthIndex).IndoorTemp
                        Ånghalt = CLIMATE.MonthData(Month2).Ånghalt(Fas2)
                        ' Example: at 20 °C, 1320 * 1.4^4 / 293 = 1320 * 3.8416 / 293 ≈ 17.31.
                        SatAng_ref = 1320 * ((1 + 0.02 * IndoorTemp_C) ^ 4) / (IndoorTemp_C + 273) '[gram per m3]
                        FukttillskottFrånMaterial = FuktTillskott_FrånMaterial(Fas2, MonthIndex)
                        Vattenhalt_medTillskottOchAvfukt = FuktTillskott_FrånMaterial_och_Avfukt(Fas2, MonthIndex)
                        ' Guards the divisions below; for example, -50 °C makes 1 + 0.02 * T equal
                        ' 0, so the saturation value is 0.
                        If Math.Abs(SatAng_ref) > 0.00000001 Then
                            TotalRH_medFukt = ((Ånghalt + FukttillskottFrånMaterial) / SatAng_ref) * 100
                            ' Example: content 5.556 against 17.31 gives about 32.1 percent.
                            TotalRH_medFukt = SummaVatteninnehåll_1(Fas2, MonthIndex) / SatAng_ref * 100
                            ' The same ratio, using the content that includes the dehumidifier.
                            TotalRH_medFukt_MedlagringMassor = SummaVatteninnehåll_2(Fas2, MonthIndex) / SatAng_ref * 100
                            TotalRH_utanFukt = (Ånghalt / SatAng_ref) * 100
                        Else
                            TotalRH_medFukt = 0.0
                            TotalRH_medFukt_MedlagringMassor = 0.0
                            TotalRH_utanFukt = 0.0
                        End If
                    Else
                        TotalRH_medFukt = 0.0
                        TotalRH_medFukt_MedlagringMassor = 0.0
                        TotalRH_utanFukt = 0.0
                    End If

                    ' The RH grids are capped at 100, while ResRelativFukt_M1 and
                    ' ResRelativFukt_M2 below keep the uncapped values, so 130 stays 130 there.
                    RH_medfukt_1(Fas2, MonthIndex) = TotalRH_medFukt
                    RH_medfukt_2(Fas2, MonthIndex) = TotalRH_medFukt_MedlagringMassor
                    If RH_medfukt_1(Fas2, MonthIndex) > 100.0 Then RH_medfukt_1(Fas2, MonthIndex) = 100.0
                    If RH_medfukt_2(Fas2, MonthIndex) > 100.0 Then RH_medfukt_2(Fas2, MonthIndex) = 100.0

                    RH_UtanFukttillskott(Fas2, MonthIndex) = TotalRH_utanFukt
                    If RH_UtanFukttillskott(Fas2, MonthIndex) > 100.0 Then RH_UtanFukttillskott(Fas2, MonthIndex) = 100.0

                    ResRelativFukt_M1(Fas2, MonthIndex) = TotalRH_medFukt
                    ResRelativFukt_M2(Fas2, MonthIndex) = TotalRH_medFukt_MedlagringMassor


                Next
            Next
        Next

        Dim FV As Double = ALT(1).SCHEDULE.MV(7).FasIndex
        Dim FV2 As Double = ALT(1).SCHEDULE.MV(8).FasIndex
        Dim FV3 As Double = ALT(1).SCHEDULE.MV(9).FasIndex
        Dim FV4 As Double = ALT(1).SCHEDULE.MV(10).FasIndex

        Dim LV_7 As Double = ResRelativFukt_M1(2, 7)
        Dim LV_8 As Double = ResRelativFukt_M1(2, 8)
        Dim LV_9 As Double = ResRelativFukt_M1(2, 9)
        Dim LV_10 As Double = ResRelativFukt_M1(2, 10)

        Dim LV_4 As Double = RH_medfukt_2(2, 1)
        Dim LV_8b As Double = RH_UtanFukttillskott(2, 1)
        Dim LV_11 As Double = ResRelativFukt_M2(2, 1)

        Dim LV_7f As Double = FuktTillskott(3, 7)

        Exit Sub
    End Sub

    ''' <summary>
    ''' Needs GS.Part. Calls Zero, then advances from StartIndex to the part named Block; that name
    ''' must exist at or after StartIndex, or the index runs past the list. It then reads Version
    ''' and the two sums by key, and returns the index after a part whose name equals Block and
    ''' whose Data is "END". It returns 0 when GS.Part is Nothing or no END is found within GS.Nr
    ''' and the part count.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        If GS.Part Is Nothing = False Then
            Dim ji As Integer
            Dim Key As String
            Dim Spl() As String
            Dim SubKey As String
            Dim SubKeyI As Integer
            Dim Data As String
            Dim Count As Integer
            Dim NrOfParts As Integer
            Zero()
            ji = StartIndex
            Count = 0
            NrOfParts = GS.Part.Count

            Do Until GS.Part(ji).Name = Block
                ji += 1
            Loop

            Do While ji <= GS.Nr And ji <= NrOfParts
                Key = GS.Part(ji).Name

                Select Case Key
                    ' The Load_ helpers return the index to continue from, which replaces ji.
                    Case "Version" : ji = Load_Var_S(ji, Version)
                    Case "Summa_Fuktgenerering" : ji = Load_Var_D(ji, Summa_Fuktgenerering)
                    Case "Summa_Fukttillskott" : ji = Load_Var_D(ji, Summa_Fukttillskott)
                End Select

                If InStr(Key, ":") > 0 Then
                    Spl = GS.Part(ji).Name.Split(":")
                    SubKey = Spl(0)
                    SubKeyI = Val(Spl(1))
                    Select Case Key
                        Case Block
                            Data = GS.Part(ji).Data
                            If Data = "START" Then ji += 1
                            If Data = "END" Then
                                ji += 1
                                Return ji
                            End If
                    End Select
                End If
                ji += 1
            Loop
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Writes a block named Name plus ":" plus the next GS.BlockId; BlockId 4 before the call gives
    ''' "Name:5". It holds START, Version and the two sums, then Ytor's own block, then END. Rates
    ''' and grids are not written here; they go through GetSavestring.
    ''' </summary>
    Public Sub Savedata(ByVal Name As String)
        Dim BlockName As String
        GS.BlockId += 1
        BlockName = Name & ":" & GS.BlockId
        GS.All &= "<Block:" & BlockName & ">START</>" & vbCrLf
        GS.All &= Save_Var_S("Version", Version, -1, -1)
        GS.All &= Save_Var_D("Summa_Fuktgenerering", Summa_Fuktgenerering, -1, -1)
        GS.All &= Save_Var_D("Summa_Fukttillskott", Summa_Fukttillskott, -1, -1)

        Ytor.Savedata("Ytor")

        GS.All &= "<Block:" & BlockName & ">END</>"

    End Sub

    ''' <summary>
    ''' Every surface gets 2.0, 1.3 and 1.0 for phases 1 to 3; Chock, Avfuktare and Avfuktare_power
    ''' are set to 0, and KritiskRH to 75. Indexes 0 and 4 of the rate arrays are left unchanged. It
    ''' finishes by recomputing the totals.
    ''' </summary>
    Public Sub SetStd()
        FuktGenerering_Yttervägg(1) = 2.0
        FuktGenerering_Yttervägg(2) = 1.3
        FuktGenerering_Yttervägg(3) = 1.0
        FuktGenerering_Tak(1) = 2.0
        FuktGenerering_Tak(2) = 1.3
        FuktGenerering_Tak(3) = 1.0
        FuktGenerering_Bjkl_ovansida(1) = 2.0
        FuktGenerering_Bjkl_ovansida(2) = 1.3
        FuktGenerering_Bjkl_ovansida(3) = 1.0
        FuktGenerering_Bjkl_undersida(1) = 2.0
        FuktGenerering_Bjkl_undersida(2) = 1.3
        FuktGenerering_Bjkl_undersida(3) = 1.0
        FuktGenerering_Grund(1) = 2.0
        FuktGenerering_Grund(2) = 1.3
        FuktGenerering_Grund(3) = 1.0
        FuktGenerering_Innervägg(1) = 2.0
        FuktGenerering_Innervägg(2) = 1.3
        FuktGenerering_Innervägg(3) = 1.0

        Chock(1) = 0.0
        Chock(2) = 0.0
        Chock(3) = 0.0
        Avfuktare(1) = 0.0
        Avfuktare(2) = 0.0
        Avfuktare(3) = 0.0
        Avfuktare_power(1) = 0.0
        Avfuktare_power(2) = 0.0
        Avfuktare_power(3) = 0.0
        KritiskRH = 75.0

        SummeraFuktFrånVäggar()
    End Sub

    ''' <summary>
    ''' Runs Ytor.Calc, then resets Summa_Fuktgenerering to 0.
    ''' </summary>
    Public Sub CalcFukt()
        Dim FasIndex As Integer
        Ytor.Calc()

        Summa_Fuktgenerering = 0
        For FasIndex = 1 To 3
        Next
        Return
    End Sub
End Class
