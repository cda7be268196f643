''' <summary>
''' Holds one moment of weather data: the date and hour, wind, cloud cover and irradiance as
''' scalars, plus four-entry arrays per index for dry-bulb temperature, relative humidity, Ånghalt,
''' air density and dynamic viscosity. The per-index values are built in one of two ways. Either
''' AddPoint or AddPoint_S collects point sums and CalcPoints turns them into means, or Add sums
''' whole moments and Recount averages them. Derived quantities come from the shared CLIMATE
''' methods, so DrybulbTemp must be set before Calc or the Calc_ methods run. Two text formats are
''' kept: GetSavestring and SetData carry every field including the four-by-four _P arrays, while
''' SaveData and LoadFormFileString carry a smaller set inside a named START/END block.
''' </summary>
Public Class MomentData_Class
    Public Year As Double
    Public Month As Double
    Public Day As Double
    Public Hour As Double
    Public Winddirection As Double
    Public Windspeed As Double
    Public Windspeeddirection As Double
    Public GroundTemp As Double
    Public TotalCloudCover As Double
    Public GlobalHorizontalIrradiance As Double
    Public DirectNormalIrradiance As Double
    Public DiffuseHorizontalIrradiance As Double
    ''' <summary>
    ''' Counter counts how many moments Add has summed into this one; Recount divides by it and then
    ''' sets it back to 1.
    ''' </summary>
    Public Counter As Double
    ''' <summary>
    ''' Counter_1 to Counter_3 are only cleared by Zero and carried through GetSavestring and
    ''' SetData; no arithmetic in this class touches them.
    ''' </summary>
    Public Counter_1 As Double
    Public Counter_2 As Double
    Public Counter_3 As Double

    ''' <summary>
    ''' Each per-index array is declared with upper bound 3, so it has four entries, 0 to 3,
    ''' matching every For Zon = 0 To 3 loop in this class.
    ''' </summary>
    Public Ånghalt(3) As Double
    Public DrybulbTemp(3) As Double
    Public OutdoorAirDensity(3) As Double
    Public RelativeHumidity(3) As Double
    Public DynamicViscosity(3) As Double
    ''' <summary>
    ''' PointCounter holds how many points have been summed at each index between ZeroPoints and
    ''' CalcPoints.
    ''' </summary>
    Public PointCounter(3) As Integer

    ''' <summary>
    ''' The _P arrays are four by four, indexed by Zon then Sannolikhet; in this class they are only
    ''' cleared by Zero and passed through GetSavestring and SetData.
    ''' </summary>
    Public Ånghalt_P(3, 3) As Double
    Public DrybulbTemp_P(3, 3) As Double
    Public OutdoorAirDensity_P(3, 3) As Double
    Public RelativeHumidity_P(3, 3) As Double
    Public DynamicViscosity_P(3, 3) As Double
    Public PointCounter_P(3, 3) As Integer

    Dim Sannolikhet


    ''' <summary>
    ''' Resets every scalar, every per-index array and every _P array to zero. LoadFormFileString
    ''' relies on this so that fields missing from a block read back as zero.
    ''' </summary>
    Public Sub Zero()

        Year = 0
        Month = 0
        Day = 0
        Hour = 0
        Winddirection = 0
        Windspeed = 0
        Windspeeddirection = 0
        GroundTemp = 0
        TotalCloudCover = 0
        GlobalHorizontalIrradiance = 0
        DirectNormalIrradiance = 0
        DiffuseHorizontalIrradiance = 0
        Counter = 0
        Counter_1 = 0
        Counter_2 = 0
        Counter_3 = 0

        For Zon = 0 To 3
            Ånghalt(Zon) = 0
            DrybulbTemp(Zon) = 0
            OutdoorAirDensity(Zon) = 0
            RelativeHumidity(Zon) = 0
            DynamicViscosity(Zon) = 0
            PointCounter(Zon) = 0
            ' The loop variable declared here is local and shadows the class field of the same
            ' name.
            For Sannolikhet As Integer = 0 To 3
                Ånghalt_P(Zon, Sannolikhet) = 0
                DrybulbTemp_P(Zon, Sannolikhet) = 0
                OutdoorAirDensity_P(Zon, Sannolikhet) = 0
                RelativeHumidity_P(Zon, Sannolikhet) = 0
                DynamicViscosity_P(Zon, Sannolikhet) = 0
                PointCounter_P(Zon, Sannolikhet) = 0
            Next
        Next

    End Sub

    ''' <summary>
    ''' Copies the date, wind, cloud and irradiance scalars and the temperature, humidity, density
    ''' and Ånghalt arrays from Source. GroundTemp, DynamicViscosity, PointCounter, the counters and
    ''' the _P arrays keep their current values, and a Nothing source leaves this object unchanged.
    ''' </summary>
    Public Sub CopyOf(Source As MomentData_Class)

        If Source IsNot Nothing Then
            Year = Source.Year
            Month = Source.Month
            Day = Source.Day
            Hour = Source.Hour
            Winddirection = Source.Winddirection
            Windspeed = Source.Windspeed
            Windspeeddirection = Source.Windspeeddirection
            TotalCloudCover = Source.TotalCloudCover
            GlobalHorizontalIrradiance = Source.GlobalHorizontalIrradiance
            DirectNormalIrradiance = Source.DirectNormalIrradiance
            DiffuseHorizontalIrradiance = Source.DiffuseHorizontalIrradiance

            For Zon = 0 To 3
                DrybulbTemp(Zon) = Source.DrybulbTemp(Zon)
                RelativeHumidity(Zon) = Source.RelativeHumidity(Zon)
                OutdoorAirDensity(Zon) = Source.OutdoorAirDensity(Zon)
                Ånghalt(Zon) = Source.Ånghalt(Zon)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Clears only the per-index arrays and PointCounter, leaving the scalars and _P arrays intact.
    ''' Call it before a new series of AddPoint or AddPoint_S calls so old sums do not carry into
    ''' the next CalcPoints.
    ''' </summary>
    Public Sub ZeroPoints()

        For Zon = 0 To 3
            Ånghalt(Zon) = 0
            DrybulbTemp(Zon) = 0
            OutdoorAirDensity(Zon) = 0
            RelativeHumidity(Zon) = 0
            DynamicViscosity(Zon) = 0
            PointCounter(Zon) = 0
        Next

    End Sub

    ''' <summary>
    ''' Adds one point whose derived values the caller has already worked out; unlike AddPoint it
    ''' calls nothing in CLIMATE. Index must lie in 0 to 3 or the array access throws.
    ''' </summary>
    Public Sub AddPoint_S(Index As Integer, Temp As Double, RelHum As Double, AngHalt As Double, AirDensity As Double, Viscosity As Double)

        Ånghalt(Index) += AngHalt
        DrybulbTemp(Index) += Temp
        OutdoorAirDensity(Index) += AirDensity
        RelativeHumidity(Index) += RelHum
        DynamicViscosity(Index) += Viscosity
        PointCounter(Index) += 1

    End Sub

    ''' <summary>
    ''' Fills the derived values at one index from its DrybulbTemp. When CLIMATE.UseOwnValues is
    ''' true, the Ånghalt already held is taken as given and relative humidity is worked out from
    ''' it; otherwise relative humidity is taken as given and Ånghalt is worked out. Density and
    ''' viscosity always follow from temperature alone.
    ''' </summary>
    Public Sub Calc(Sannolikhet As Integer)

        If CLIMATE.UseOwnValues = True Then
            RelativeHumidity(Sannolikhet) = CLIMATE.Get_RelHum(DrybulbTemp(Sannolikhet), Ånghalt(Sannolikhet), False)
        Else
            Ånghalt(Sannolikhet) = CLIMATE.Get_Ånghalt(DrybulbTemp(Sannolikhet), RelativeHumidity(Sannolikhet))
        End If
        OutdoorAirDensity(Sannolikhet) = CLIMATE.Get_AirDensity(DrybulbTemp(Sannolikhet))
        DynamicViscosity(Sannolikhet) = CLIMATE.Get_DynamicViscosity(DrybulbTemp(Sannolikhet))

    End Sub

    ''' <summary>
    ''' Adds one point from temperature and relative humidity only, working out Ånghalt, density and
    ''' viscosity for that single point before summing. CalcPoints therefore later averages the
    ''' per-point derived values rather than deriving them from the averaged temperature.
    ''' </summary>
    Public Sub AddPoint(Index As Integer, Temp As Double, RelHum As Double)

        Ånghalt(Index) += CLIMATE.Get_Ånghalt(Temp, RelHum)
        DrybulbTemp(Index) += Temp
        OutdoorAirDensity(Index) += CLIMATE.Get_AirDensity(Temp)
        RelativeHumidity(Index) += RelHum
        DynamicViscosity(Index) += CLIMATE.Get_DynamicViscosity(Temp)
        PointCounter(Index) += 1

    End Sub

    ''' <summary>
    ''' Turns the sums into means per index. For example, three points of 10, 12 and 14 degrees give
    ''' a sum of 36 and a count of 3, so DrybulbTemp becomes 12 and PointCounter becomes 1. An index
    ''' with no points is set to zero, which also avoids dividing by zero.
    ''' </summary>
    Public Sub CalcPoints()

        For Zon = 0 To 3
            If PointCounter(Zon) > 0 Then
                Ånghalt(Zon) /= PointCounter(Zon)
                DrybulbTemp(Zon) /= PointCounter(Zon)
                OutdoorAirDensity(Zon) /= PointCounter(Zon)
                RelativeHumidity(Zon) /= PointCounter(Zon)
                DynamicViscosity(Zon) /= PointCounter(Zon)
                ' Dividing the count by itself leaves 1, so a second call divides by 1 and changes
                ' nothing.
                PointCounter(Zon) = PointCounter(Zon) / PointCounter(Zon)
            Else
                Ånghalt(Zon) = 0
                DrybulbTemp(Zon) = 0
                OutdoorAirDensity(Zon) = 0
                RelativeHumidity(Zon) = 0
                DynamicViscosity(Zon) = 0
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sums another moment into this one for later averaging by Recount; the date fields,
    ''' GroundTemp and DynamicViscosity are not summed. Counter rises by one per non-Nothing source,
    ''' so start from a zeroed object to get a plain mean of the sources from Recount.
    ''' </summary>
    Public Sub Add(Source As MomentData_Class)
        If Source IsNot Nothing Then
            Winddirection += Source.Winddirection
            Windspeed += Source.Windspeed
            Windspeeddirection += Source.Windspeeddirection
            TotalCloudCover += Source.TotalCloudCover
            GlobalHorizontalIrradiance += Source.GlobalHorizontalIrradiance
            DirectNormalIrradiance += Source.DirectNormalIrradiance
            DiffuseHorizontalIrradiance += Source.DiffuseHorizontalIrradiance

            For Zon = 0 To 3
                DrybulbTemp(Zon) += Source.DrybulbTemp(Zon)
                RelativeHumidity(Zon) += Source.RelativeHumidity(Zon)
                OutdoorAirDensity(Zon) += Source.OutdoorAirDensity(Zon)
                Ånghalt(Zon) += Source.Ånghalt(Zon)
            Next
            Counter += 1
        End If

    End Sub

    ''' <summary>
    ''' Copies the climate at one index of Source into indices 1, 2 and 3 of this object, giving
    ''' them the same temperature, humidity, density and Ånghalt. Index 0 and DynamicViscosity are
    ''' left as they are.
    ''' </summary>
    Public Sub SetSameOutdoorClimate(Source As MomentData_Class, Index As Integer)

        For Zon = 1 To 3
            DrybulbTemp(Zon) = Source.DrybulbTemp(Index)
            RelativeHumidity(Zon) = Source.RelativeHumidity(Index)
            OutdoorAirDensity(Zon) = Source.OutdoorAirDensity(Index)
            Ånghalt(Zon) = Source.Ånghalt(Index)
        Next

    End Sub

    ''' <summary>
    ''' Divides the sums built by Add by Counter and then sets Counter to 1. For example, four added
    ''' moments with wind speeds summing to 20 give a Windspeed of 5, and a repeated call divides by
    ''' 1 and keeps 5.
    ''' </summary>
    Public Sub Recount()
        Winddirection /= Counter
        Windspeed /= Counter
        Windspeeddirection /= Counter
        TotalCloudCover /= Counter
        GlobalHorizontalIrradiance /= Counter
        DirectNormalIrradiance /= Counter
        DiffuseHorizontalIrradiance /= Counter

        For Zon = 0 To 3
            DrybulbTemp(Zon) /= Counter
            RelativeHumidity(Zon) /= Counter
            OutdoorAirDensity(Zon) /= Counter
            Ånghalt(Zon) /= Counter
        Next
        Counter = 1
    End Sub

    ''' <summary>
    ''' Each of the three Calc_ methods below recomputes one derived value at Index from the
    ''' DrybulbTemp, and for Ånghalt also the RelativeHumidity, already stored there, without
    ''' touching the other values.
    ''' </summary>
    Public Sub Calc_OutdoorAirDensity(Index As Integer)

        OutdoorAirDensity(Index) = CLIMATE.Get_AirDensity(DrybulbTemp(Index))

    End Sub
    Public Sub Calc_DynamicViscosity(Index As Integer)

        DynamicViscosity(Index) = CLIMATE.Get_DynamicViscosity(DrybulbTemp(Index))

    End Sub

    ''' <summary>
    ''' Unlike Calc, this always derives Ånghalt from humidity, whatever CLIMATE.UseOwnValues says.
    ''' </summary>
    Public Sub Calc_Ånghalt(Index As Integer)

        Ånghalt(Index) = CLIMATE.Get_Ånghalt(DrybulbTemp(Index), RelativeHumidity(Index))

    End Sub


    Public Function GetSavestring(MotherName As String) As String

        ' The first assignment inside the Try replaces this initial text, so it only survives if
        ' that very line fails.
        Dim Text As String = "ClimateFile_Class"
        Try
            Text = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Year>" & Year & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Month>" & Month & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Day>" & Day & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Hour>" & Hour & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Winddirection>" & Winddirection & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Windspeed>" & Windspeed & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Windspeeddirection>" & Windspeeddirection & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..GroundTemp>" & GroundTemp & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..TotalCloudCover>" & TotalCloudCover & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..GlobalHorizontalIrradiance>" & GlobalHorizontalIrradiance & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..DirectNormalIrradiance>" & DirectNormalIrradiance & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..DiffuseHorizontalIrradiance>" & DiffuseHorizontalIrradiance & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Counter>" & Counter & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Counter_1>" & Counter_1 & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Counter_2>" & Counter_2 & "</>" & EndOfLineSign
            Text &= "<" & MotherName & "..Counter_3>" & Counter_3 & "</>" & EndOfLineSign

            ' Each array goes in the argument slot that matches its type code: Double arrays in
            ' the second data slot, Integer arrays in the fourth.
            Text &= SaveArray_D1("D", MotherName, "Ånghalt", 0, 3, Nothing, Ånghalt, Nothing, Nothing, Nothing)
            Text &= SaveArray_D1("D", MotherName, "DrybulbTemp", 0, 3, Nothing, DrybulbTemp, Nothing, Nothing, Nothing)
            Text &= SaveArray_D1("D", MotherName, "OutdoorAirDensity", 0, 3, Nothing, OutdoorAirDensity, Nothing, Nothing, Nothing)
            Text &= SaveArray_D1("D", MotherName, "RelativeHumidity", 0, 3, Nothing, RelativeHumidity, Nothing, Nothing, Nothing)
            Text &= SaveArray_D1("D", MotherName, "DynamicViscosity", 0, 3, Nothing, DynamicViscosity, Nothing, Nothing, Nothing)
            Text &= SaveArray_D1("I", MotherName, "PointCounter", 0, 3, Nothing, Nothing, Nothing, PointCounter, Nothing)

            Text &= SaveArray_D2("D", MotherName, "Ånghalt_P", 0, 3, 0, 3, Nothing, Ånghalt_P, Nothing, Nothing, Nothing)
            Text &= SaveArray_D2("D", MotherName, "DrybulbTemp_P", 0, 3, 0, 3, Nothing, DrybulbTemp_P, Nothing, Nothing, Nothing)
            Text &= SaveArray_D2("D", MotherName, "OutdoorAirDensity_P", 0, 3, 0, 3, Nothing, OutdoorAirDensity_P, Nothing, Nothing, Nothing)
            Text &= SaveArray_D2("D", MotherName, "RelativeHumidity_P", 0, 3, 0, 3, Nothing, RelativeHumidity_P, Nothing, Nothing, Nothing)
            Text &= SaveArray_D2("D", MotherName, "DynamicViscosity_P", 0, 3, 0, 3, Nothing, DynamicViscosity_P, Nothing, Nothing, Nothing)
            Text &= SaveArray_D2("I", MotherName, "PointCounter_P", 0, 3, 0, 3, Nothing, Nothing, Nothing, PointCounter_P, Nothing)

        Catch ex As Exception
            ' On failure the error is both shown and appended to the returned text, so the caller
            ' still gets everything written up to that point.
            MsgBox("Error in GetSavestring in MomentData_Class!" & vbNewLine & ex.ToString)
            Text &= vbNewLine & "Error in GetSavestring in MomentData_Class!" & vbNewLine & ex.ToString
        End Try
        Return Text

    End Function

    ''' <summary>
    ''' Reads back one item written by GetSavestring after the caller has split it into a head and
    ''' data joined by ¤; the first |-separated word of the head picks the field. A text without ¤
    ''' makes Words(1) fail, which the Catch reports in a message box.
    ''' </summary>
    Public Sub SetData(Text As String)

        Dim Words() As String
        Dim HeadWords() As String
        Dim Head As String
        Dim Data As String

        Try
            Words = Text.Split("¤")
            Head = Words(0)
            Data = Words(1)
            HeadWords = Head.Split("|")
            Select Case HeadWords(0)
                Case "Version"
                    ' Version is assigned as text, not converted through DVal.
                    Version = Data

                Case "Year"
                    Year = DVal(Data)
                Case "Month"
                    Month = DVal(Data)
                Case "Day"
                    Day = DVal(Data)
                Case "Hour"
                    Hour = DVal(Data)
                Case "Winddirection"
                    Winddirection = DVal(Data)
                Case "Windspeed"
                    Windspeed = DVal(Data)
                Case "Windspeeddirection"
                    Windspeeddirection = DVal(Data)
                Case "GroundTemp"
                    GroundTemp = DVal(Data)
                Case "TotalCloudCover"
                    TotalCloudCover = DVal(Data)
                Case "GlobalHorizontalIrradiance"
                    GlobalHorizontalIrradiance = DVal(Data)
                Case "DirectNormalIrradiance"
                    DirectNormalIrradiance = DVal(Data)
                Case "DiffuseHorizontalIrradiance"
                    DiffuseHorizontalIrradiance = DVal(Data)
                Case "Counter"
                    Counter = DVal(Data)
                Case "Counter_1"
                    Counter_1 = DVal(Data)
                Case "Counter_2"
                    Counter_2 = DVal(Data)
                Case "Counter_3"
                    Counter_3 = DVal(Data)
                Case "Ånghalt"
                    ' For arrays, the leading name and ¤ are removed and the rest is handed to
                    ' LoadArray_D1 or LoadArray_D2, with the array in the slot matching its type.
                    Text = Replace(Text, "Ånghalt¤", "")
                    LoadArray_D1(Text, Nothing, Ånghalt, Nothing, Nothing, Nothing)
                Case "DrybulbTemp"
                    Text = Replace(Text, "DrybulbTemp¤", "")
                    LoadArray_D1(Text, Nothing, DrybulbTemp, Nothing, Nothing, Nothing)
                Case "OutdoorAirDensity"
                    Text = Replace(Text, "OutdoorAirDensity¤", "")
                    LoadArray_D1(Text, Nothing, OutdoorAirDensity, Nothing, Nothing, Nothing)
                Case "RelativeHumidity"
                    Text = Replace(Text, "RelativeHumidity¤", "")
                    LoadArray_D1(Text, Nothing, RelativeHumidity, Nothing, Nothing, Nothing)
                Case "DynamicViscosity"
                    Text = Replace(Text, "DynamicViscosity¤", "")
                    LoadArray_D1(Text, Nothing, DynamicViscosity, Nothing, Nothing, Nothing)
                Case "PointCounter"
                    Text = Replace(Text, "PointCounter¤", "")
                    LoadArray_D1(Text, Nothing, Nothing, Nothing, PointCounter, Nothing)

                Case "Ånghalt_P"
                    Text = Replace(Text, "Ånghalt_P¤", "")
                    LoadArray_D2(Text, Nothing, Ånghalt_P, Nothing, Nothing, Nothing)
                Case "DrybulbTemp_P"
                    Text = Replace(Text, "DrybulbTemp_P¤", "")
                    LoadArray_D2(Text, Nothing, DrybulbTemp_P, Nothing, Nothing, Nothing)
                Case "OutdoorAirDensity_P"
                    Text = Replace(Text, "OutdoorAirDensity_P¤", "")
                    LoadArray_D2(Text, Nothing, OutdoorAirDensity_P, Nothing, Nothing, Nothing)
                Case "RelativeHumidity_P"
                    Text = Replace(Text, "RelativeHumidity_P¤", "")
                    LoadArray_D2(Text, Nothing, RelativeHumidity_P, Nothing, Nothing, Nothing)
                Case "DynamicViscosity_P"
                    Text = Replace(Text, "DynamicViscosity_P¤", "")
                    LoadArray_D2(Text, Nothing, DynamicViscosity_P, Nothing, Nothing, Nothing)
                Case "PointCounter_P"
                    Text = Replace(Text, "PointCounter_P¤", "")
                    LoadArray_D2(Text, Nothing, Nothing, Nothing, PointCounter_P, Nothing)
                Case Else
                    ' An unknown field name is reported only while NyttFeliIndata is true.
                    ' Clearing it here keeps later unknown names silent until it is set true
                    ' again.
                    If NyttFeliIndata Then
                        MsgBox("Hittar inte " & HeadWords(0) & " i class MomentData_Class!")
                        NyttFeliIndata = False
                    End If
            End Select

        Catch ex As Exception
            MsgBox("Error in SetData in Schedule_Face_Class !" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Writes a smaller set than GetSavestring, leaving out DynamicViscosity, PointCounter,
    ''' Counter_1 to Counter_3 and the _P arrays, which matches the names LoadFormFileString
    ''' recognises. The block name takes the next GS.BlockId so each call yields a distinct Name:Id,
    ''' and START and END lines wrap the fields.
    ''' </summary>
    Public Function SaveData(Name As String) As String

        Try
            Dim Text As String = ""
            Dim BlockName As String
            GS.BlockId += 1
            BlockName = Name & ":" & GS.BlockId
            Text &= "<Block:" & BlockName & ">START</>" & vbNewLine 'String


            Text &= Save_Var_D("Year", Year, -1, -1)
            Text &= Save_Var_D("Month", Month, -1, -1)
            Text &= Save_Var_D("Day", Day, -1, -1)
            Text &= Save_Var_D("Hour", Hour, -1, -1)
            Text &= Save_Var_D("Winddirection", Winddirection, -1, -1)
            Text &= Save_Var_D("Windspeed", Windspeed, -1, -1)
            Text &= Save_Var_D("Windspeeddirection", Windspeeddirection, -1, -1)
            Text &= Save_Array_1_D("DrybulbTemp", DrybulbTemp)
            Text &= Save_Var_D("GroundTemp", GroundTemp, -1, -1)
            Text &= Save_Array_1_D("RelativeHumidity", RelativeHumidity)
            Text &= Save_Array_1_D("Ånghalt", Ånghalt)
            Text &= Save_Var_D("TotalCloudCover", TotalCloudCover, -1, -1)
            Text &= Save_Var_D("GlobalHorizontalIrradiance", GlobalHorizontalIrradiance, -1, -1)
            Text &= Save_Var_D("DirectNormalIrradiance", DirectNormalIrradiance, -1, -1)
            Text &= Save_Var_D("DiffuseHorizontalIrradiance", DiffuseHorizontalIrradiance, -1, -1)
            Text &= Save_Var_D("Counter", Counter, -1, -1)
            Text &= Save_Array_1_D("OutdoorAirDensity", OutdoorAirDensity)



            Text &= "<Block:" & BlockName & ">END</>" & vbNewLine 'String

            Return Text
        Catch ex As Exception
            ' Any failure shows a message and returns an empty string, so no partial block is
            ' returned.
            MsgBox(ex.ToString)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Reads one block from GS.Part starting at StartIndex and returns the index just past its END
    ''' entry. It returns 0 if GS.Part is Nothing or the entries run out before END. Each loader
    ''' returns the index where the next entry starts, so the loop advances by however many entries
    ''' each field used.
    ''' </summary>
    Public Function LoadFormFileString(Block As String, StartIndex As Integer) As Integer

        Dim Name As String
        Dim VariableName As String
        Dim Data As String
        Dim ArDim As Integer
        Dim Words() As String

        If GS.Part IsNot Nothing Then
            ' Zeroing first means any field absent from the block, including those SaveData never
            ' writes, comes back as zero rather than a stale value.
            Zero()

            Dim Index As Integer = StartIndex

            Dim Count As Integer = 0

            Dim AntalPost As Integer = GS.Part.Count

            ' Stops at GS.Nr or past the end of GS.Part, whichever comes first.
            While Index < GS.Nr And Index <= AntalPost

                Name = GS.Part(Index).Name

                Select Case Name
                    Case "Year" : Index = Load_Var_D(Index, Year)
                    Case "Month" : Index = Load_Var_D(Index, Month)
                    Case "Day" : Index = Load_Var_D(Index, Day)
                    Case "Hour" : Index = Load_Var_D(Index, Hour)
                    Case "Winddirection" : Index = Load_Var_D(Index, Winddirection)
                    Case "Windspeed" : Index = Load_Var_D(Index, Windspeed)
                    Case "Windspeeddirection" : Index = Load_Var_D(Index, Windspeeddirection)
                    Case "DrybulbTemp" : Index = Load_Array_1_D(Index, DrybulbTemp)
                    Case "GroundTemp" : Index = Load_Var_D(Index, GroundTemp)
                    Case "RelativeHumidity" : Index = Load_Array_1_D(Index, RelativeHumidity)
                    Case "Ånghalt" : Index = Load_Array_1_D(Index, Ånghalt)
                    Case "TotalCloudCover" : Index = Load_Var_D(Index, TotalCloudCover)
                    Case "GlobalHorizontalIrradiance" : Index = Load_Var_D(Index, GlobalHorizontalIrradiance)
                    Case "DirectNormalIrradiance" : Index = Load_Var_D(Index, DirectNormalIrradiance)
                    Case "DiffuseHorizontalIrradiance" : Index = Load_Var_D(Index, DiffuseHorizontalIrradiance)
                    Case "Counter" : Index = Load_Var_D(Index, Counter)
                    Case "OutdoorAirDensity" : Index = Load_Array_1_D(Index, OutdoorAirDensity)

                    Case Else

                        ' Any name that is not a field is expected to be a block marker of the
                        ' form Name:Id as written by SaveData, and only the marker equal to Block
                        ' is acted on.
                        Words = GS.Part(Index).Name.Split(":")
                        VariableName = Words(0)
                        ArDim = Val(Words(1))

                        If Name = Block Then
                            Data = GS.Part(Index).Data
                            ' START only moves past the marker; END ends the block and hands the
                            ' following index back to the caller.
                            If Data = "START" Then
                                Index += 1
                                Continue While
                            End If
                            If Data = "END" Then
                                Index += 1
                                Return Index
                            End If
                        End If
                        ' Any other entry is reported and skipped by one position so the loop
                        ' keeps going.
                        MsgBox("Cant find Name = " & GS.Part(Index).Name)
                        Index += 1
                End Select
            End While
        End If
        Return 0

    End Function
End Class
