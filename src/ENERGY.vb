''' <summary>
''' Two forms draw energy use into their Chart2 on load, using the Mode value set on them before
''' they are shown. Energy_Class holds three parallel sets, indices 1 to 3, of monthly temperature
''' differences, power needs and energy totals, filled with a built-in table when it is constructed.
''' It writes them to GS.All as one tagged block and reads them back from GS.Part by index.
''' Klimatskal_Class groups four envelope parts as nested blocks. Each loader takes a starting index
''' into GS.Part and returns the index where its caller should continue.
''' </summary>
Public Class Energibehov_Form

    Public Mode As Integer

    Private Sub Energibehov_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Mode is read here, so it must be assigned before the form is shown; otherwise it is
        ' still 0.
        Call Draw_Energyuse(Chart2, Mode)

    End Sub


End Class
Public Class Energibehov_Form_2
    Public Mode As Integer
    ''' <summary>
    ''' Behaves the same as Energibehov_Form: Mode must be set before loading.
    ''' </summary>
    Private Sub Energibehov_Form_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Draw_Energyuse(Chart2, Mode)

    End Sub
End Class
Public Class Energy_Class
    ''' <summary>
    ''' Written by Savedata and overwritten from the file when a Version part is met during loading.
    ''' </summary>
    Public Version As String = "1.1"
    Public KlimatSkal As Klimatskal_Class = New Klimatskal_Class
    Public Ventilation As Vent_Class = New Vent_Class
    Public AreaPerVolym As Double
    ''' <summary>
    ''' Ends up as AntalVåningar divided by the yearly sum of Energi(2) monthly energy; see the end
    ''' of SetStandard.
    ''' </summary>
    Public Control As Double
    Public AntalVåningar As Integer = 4
    ''' <summary>
    ''' These arrays have bounds 0 to 3, but only 1 to 3 are created and used, so element 0 stays
    ''' Nothing.
    ''' </summary>
    Public Temperatur(3) As Temp_Class
    Public Effekbehov(3) As Effekbehov_Class
    Public Energi(3) As Energi_Class
    Public Mashines_Energi(3) As Energi_Class
    ''' <summary>
    ''' CalcEnergyOfMaschines accepts only the full range 1 to 12 here.
    ''' </summary>
    Public StartMånad As Integer = 1
    Public StopMånad As Integer = 12

    ''' <summary>
    ''' Every new instance also runs SetStandard, which overwrites the geometry and HVAC values of
    ''' the shared ALT(1).
    ''' </summary>
    Public Sub New()

        Temperatur(1) = New Temp_Class
        Temperatur(2) = New Temp_Class
        Temperatur(3) = New Temp_Class

        Effekbehov(1) = New Effekbehov_Class
        Effekbehov(2) = New Effekbehov_Class
        Effekbehov(3) = New Effekbehov_Class

        Energi(1) = New Energi_Class
        Energi(2) = New Energi_Class
        Energi(3) = New Energi_Class

        Mashines_Energi(1) = New Energi_Class
        Mashines_Energi(2) = New Energi_Class
        Mashines_Energi(3) = New Energi_Class
        Call SetStandard()

    End Sub

    ''' <summary>
    ''' Mashines_Energi is not cleared here, so a load leaves whatever it already held.
    ''' </summary>
    Sub Zero()

        Temperatur(1).Zero()
        Temperatur(2).Zero()
        Temperatur(3).Zero()

        Effekbehov(1).Zero()
        Effekbehov(2).Zero()
        Effekbehov(3).Zero()

        Energi(1).Zero()
        Energi(2).Zero()
        Energi(3).Zero()


    End Sub
    ''' <summary>
    ''' Any month range other than 1 to 12 only shows a message and changes no data.
    ''' </summary>
    Sub CalcEnergyOfMaschines()

        Dim Prop, Month, Index As Integer

        If StartMånad = 1 And StopMånad = 12 Then

            For Index = StartMånad To StopMånad
                For Prop = 1 To 3
                    Mashines_Energi(Prop).Data_Sum.Månad = 0
                    For Month = 1 To 8
                    Next
                Next
            Next
        Else
            MsgBox("Testår måste börja på 1 och sluta på 12!")

        End If


    End Sub
    ''' <summary>
    ''' Clears all phases first, so any block absent from the input stays at zero. Blocks may come
    ''' in any order. The loop ends after the block's END, at the first other part that matches no
    ''' phase block, or at GS.Nr or GS.Maxindex.
    ''' </summary>
    Function LoadFormFileString(Block As String, Index As Integer) As Integer
        Dim Name As String
        ' When GS.All is Nothing, nothing is cleared and the starting Index is returned unchanged.
        If GS.All IsNot Nothing Then
            Call Zero()
            Do While Index < GS.Nr And Index <= GS.Maxindex
                Dim BlockId As String
                BlockId = "Energy:" & GS.BlockId

                ' Each child loader returns the index just past its own sub-block; the GoTo then
                ' restarts the outer loop there, so matching begins again from I = 1.
                For I As Integer = 1 To 3
                    Name = ArrayName_1("Temperatur", I)
                    If Is_Block(GS.Part(Index).Name, Name) Then
                        Index = Temperatur(I).LoadFormFileString(Name, Index)
                        GoTo Next_Part
                    End If

                    Name = ArrayName_1("Effekbehov", I)
                    If Is_Block(GS.Part(Index).Name, Name) Then
                        Index = Effekbehov(I).LoadFormFileString(Name, Index)
                        GoTo Next_Part
                    End If


                    Name = ArrayName_1("Energi", I)
                    If Is_Block(GS.Part(Index).Name, Name) Then
                        Index = Energi(I).LoadFormFileString(Name, Index)
                        GoTo Next_Part
                    End If

                Next
                ' The block's own START and Version are stepped over, and its END returns the index
                ' after it.
                If GS.Part(Index).Name = "Version" Then Index = Load_Var_S(Index, Version) : GoTo Next_Part
                If GS.Part(Index).Data = "START" Then Index += 1 : GoTo Next_Part
                If GS.Part(Index).Data = "END" Then Return Index + 1

                ' A part that is neither a known child nor START, Version or END ends the scan,
                ' and its index is returned for the caller to handle.
                Exit Do
Next_Part:

            Loop
        End If
        Return Index
    End Function

    Sub Savedata(Name As String)
        Dim BlockId As String

        Try
            Dim All As String = ""
            GS.BlockId += 1
            ' GS.BlockId is incremented first, so every saved block gets a fresh id, such as
            ' Energy:5 after the counter was at 4.
            BlockId = "Energy:" & GS.BlockId
            All = All & "<Block:" & BlockId & ">" & "START" & "</>" & vbCrLf
            All += Save_Var_S("Version", Version, -1, -1)

            ' The children are written in a fixed order, but the loader accepts them in any order.
            ' Mashines_Energi, KlimatSkal and Ventilation are not part of this block.
            All += Temperatur(1).Savedata("Temperatur(1)")
            All += Temperatur(2).Savedata("Temperatur(2)")
            All += Temperatur(3).Savedata("Temperatur(3)")

            All += Effekbehov(1).Savedata("Effekbehov(1)")
            All += Effekbehov(2).Savedata("Effekbehov(2)")
            All += Effekbehov(3).Savedata("Effekbehov(3)")

            All += Energi(1).Savedata("Energi(1)")
            All += Energi(2).Savedata("Energi(2)")
            All += Energi(3).Savedata("Energi(3)")

            All = All + "<Block:" & BlockId & ">" & "END" & "</>" & vbCrLf
            ' The text is built in a local string and appended only at the end. An exception
            ' midway therefore leaves GS.All unchanged, although GS.BlockId has already been
            ' incremented.
            GS.All += All
        Catch ex As Exception

            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Missing containers are created on demand, so any Prop from 1 to 3 can be filled. A Prop
    ''' outside 0 to 3 throws IndexOutOfRangeException.
    ''' </summary>
    Sub Set_Effektbehov(ByVal Prop As Integer, ByVal Månad As Integer, ByVal L As Double, ByVal V As Double, ByVal T As Double, ByVal PM2 As Double, ByVal PM3 As Double, ByVal E_Dag As Double, ByVal E_Vecka As Double, ByVal E_Månad As Double, ByVal Temp_1 As Double, ByVal Temp_2 As Double)

        If Effekbehov(Prop) Is Nothing Then
            Effekbehov(Prop) = New Effekbehov_Class
        End If
        If Effekbehov(Prop).Data(Månad) Is Nothing Then
            Effekbehov(Prop).Data(Månad) = New EffekbehovValue_Class
        End If
        Effekbehov(Prop).Data(Månad).Ledning = L
        Effekbehov(Prop).Data(Månad).Ventilation = V
        Effekbehov(Prop).Data(Månad).Totalt = T
        Effekbehov(Prop).Data(Månad).EffektPerM2 = PM2
        Effekbehov(Prop).Data(Månad).EffektPerM3 = PM3

        If Energi(Prop) Is Nothing Then
            Energi(Prop) = New Energi_Class
        End If
        If Energi(Prop).Data(Månad) Is Nothing Then
            Energi(Prop).Data(Månad) = New Energi_Value_Class
        End If
        Energi(Prop).Data(Månad).Dag = E_Dag
        Energi(Prop).Data(Månad).Vecka = E_Vecka
        Energi(Prop).Data(Månad).Månad = E_Månad

        If Temperatur(Prop) Is Nothing Then
            Temperatur(Prop) = New Temp_Class()
        End If
        If Temperatur(Prop).Data(Månad) Is Nothing Then
            Temperatur(Prop).Data(Månad) = New Temp_Value_Class
        End If
        Temperatur(Prop).Data(Månad).Delta_T_Mark = Temp_1
        Temperatur(Prop).Data(Månad).Delta_T_Luft = Temp_2

    End Sub
    ''' <summary>
    ''' Seeds fixed envelope values into ALT(1) and fills all 36 month rows for the three sets, then
    ''' derives Control.
    ''' </summary>
    Sub SetStandard()

        Dim I As Integer = 1

        ALT(1).GEOMETRI.Window_.Area = 258
        ALT(1).GEOMETRI.Window_.Uval = 6.0
        ALT(1).GEOMETRI.Roof.Area = 525
        ALT(1).GEOMETRI.Roof.Uval = 4.1
        ALT(1).GEOMETRI.Floor.Area = 525
        ALT(1).GEOMETRI.Floor.Uval = 0.1
        ALT(1).GEOMETRI.Wall.Area = 5880
        ALT(1).GEOMETRI.Wall.Uval = 3.2
        ALT(1).GEOMETRI.Volym = 5880
        ' Only the air change rate at index 1 is set.
        ALT(1).HVAC.Omsättning(I) = 5.65

        Control = 278

        '        Effekbehov		Energi
        '  Prop    Månad	L	V	T	PM2	PM3	Dag	Vecka	Månad	Temp 1	Temp 2
        Call Set_Effektbehov(1, 1, 67925, 505036, 572961, 136, 97, 13751, 96258, 426283, 7.9, 10.9)
        Call Set_Effektbehov(1, 2, 67925, 505036, 572961, 136, 97, 13751, 96258, 385030, 7.9, 10.9)
        Call Set_Effektbehov(1, 3, 61741, 458703, 520444, 124, 89, 12491, 87435, 387210, 7.9, 9.9)
        Call Set_Effektbehov(1, 4, 47518, 352135, 399654, 95, 68, 9592, 67142, 287751, 7.9, 7.6)
        Call Set_Effektbehov(1, 5, 17217, 125101, 142318, 34, 24, 3416, 23909, 105885, 7.9, 2.7)
        ' When L plus V is negative, as here (-6281 - 50967), T, the per-area figures and all
        ' energy values are 0 rather than negative.
        Call Set_Effektbehov(1, 6, -6281, -50967, 0, 0, 0, 0, 0, 0, 7.9, -1.1)
        Call Set_Effektbehov(1, 7, -16794, -129734, 0, 0, 0, 0, 0, 0, 7.9, -2.8)
        Call Set_Effektbehov(1, 8, -24833, -189968, 0, 0, 0, 0, 0, 0, 7.9, -4.1)
        Call Set_Effektbehov(1, 9, 6086, 41700, 47787, 11, 8, 1147, 8028, 35553, 7.9, 0.9)
        Call Set_Effektbehov(1, 10, 30822, 227035, 257857, 61, 44, 6189, 43320, 191845, 7.9, 4.9)
        Call Set_Effektbehov(1, 11, 51847, 384569, 436416, 104, 74, 10474, 73318, 314219, 7.9, 8.3)
        Call Set_Effektbehov(1, 12, 67925, 505036, 572961, 136, 97, 13751, 96258, 426283, 7.9, 10.9)

        Call Set_Effektbehov(2, 1, 96371, 718171, 814542, 194, 139, 19549, 136843, 606019, 7.9, 15.5)
        Call Set_Effektbehov(2, 2, 98226, 732071, 830297, 198, 141, 19927, 139490, 557960, 7.9, 15.8)
        Call Set_Effektbehov(2, 3, 83385, 620870, 704255, 168, 120, 16902, 118315, 523966, 7.9, 13.4)
        Call Set_Effektbehov(2, 4, 60505, 449436, 509940, 121, 87, 12239, 85670, 367157, 7.9, 9.7)
        Call Set_Effektbehov(2, 5, 25875, 189968, 215843, 51, 37, 5180, 36262, 160587, 7.9, 4.1)
        Call Set_Effektbehov(2, 6, 3613, 23167, 26780, 6, 5, 643, 4499, 19281, 7.9, 0.5)
        Call Set_Effektbehov(2, 7, -6900, -55600, 0, 0, 0, 0, 0, 0, 7.9, -1.2)
        Call Set_Effektbehov(2, 8, -5663, -46334, 0, 0, 0, 0, 0, 0, 7.9, -1.0)
        Call Set_Effektbehov(2, 9, 17217, 125101, 142318, 34, 24, 3416, 23909, 105885, 7.9, 2.7)
        Call Set_Effektbehov(2, 10, 40716, 301168, 341885, 81, 58, 8205, 57437, 254362, 7.9, 6.5)
        Call Set_Effektbehov(2, 11, 67307, 500403, 567710, 135, 97, 13625, 95375, 408751, 7.9, 10.8)
        Call Set_Effektbehov(2, 12, 85858, 639404, 725262, 173, 123, 17406, 121844, 539595, 7.9, 13.8)

        ' The E notation is the same sum: 131001 + 977639 = 1108640 = 1.10864E+06.
        Call Set_Effektbehov(3, 1, 131001, 977639, 1.10864E+06, 264, 189, 26607, 186251, 824828, 7.9, 21.1)
        Call Set_Effektbehov(3, 2, 133474, 996172, 1.129647E+06, 269, 192, 27112, 189781, 759123, 7.9, 21.5)
        Call Set_Effektbehov(3, 3, 106265, 792304, 898570, 214, 153, 21566, 150960, 668536, 7.9, 17.1)
        Call Set_Effektbehov(3, 4, 69162, 514303, 583465, 139, 99, 14003, 98022, 420095, 7.9, 11.1)
        Call Set_Effektbehov(3, 5, 37624, 278002, 315626, 75, 54, 7575, 53025, 234826, 7.9, 6.0)
        Call Set_Effektbehov(3, 6, 19691, 143634, 163325, 39, 28, 3920, 27439, 117594, 7.9, 3.1)
        Call Set_Effektbehov(3, 7, 5468, 37067, 42535, 10, 7, 1021, 7146, 31646, 7.9, 0.8)
        Call Set_Effektbehov(3, 8, 2995, 18533, 21528, 5, 4, 517, 3617, 15500, 7.9, 0.4)
        Call Set_Effektbehov(3, 9, 31440, 231668, 263108, 63, 45, 6315, 44202, 195753, 7.9, 5.0)
        Call Set_Effektbehov(3, 10, 53084, 393836, 446919, 106, 76, 10726, 75082, 332508, 7.9, 8.5)
        Call Set_Effektbehov(3, 11, 81530, 606970, 688500, 164, 117, 16524, 115668, 495720, 7.9, 13.1)
        Call Set_Effektbehov(3, 12, 118633, 884972, 1.003605E+06, 239, 171, 24087, 168606, 746682, 7.9, 19.1)

        Control = 0
        ' With the table above, the Energi(2) months sum to 3543563, and months 7 and 8 add 0.
        For Month As Integer = 1 To 12
            Control += Energi(2).Data(Month).Månad
        Next

        ' That gives Control = 4 / 3543563, about 1.13E-06. A zero sum would give Infinity,
        ' because / on a Double does not throw.
        Control = AntalVåningar / Control

    End Sub


End Class
''' <summary>
''' Holds one value object per envelope part: window, roof, floor and wall.
''' </summary>
Public Class Klimatskal_Class

    Public Version As String = "1.1"
    Public Fönster As Klimatskalvalue_class
    Public Tak As Klimatskalvalue_class
    Public Golv As Klimatskalvalue_class
    Public Vägg As Klimatskalvalue_class

    Sub Zero()

        Fönster.Zero()
        Tak.Zero()
        Golv.Zero()
        Vägg.Zero()

    End Sub

    ''' <summary>
    ''' Parts are dispatched by name to the four children in any order. Any other part, including
    ''' START, Version or END, ends the loop, and its index is returned.
    ''' </summary>
    Function LoadFormFileString(Block As String, Index As Integer) As Integer
        ' The guard here checks GS.Part, whereas Energy_Class checks GS.All. With GS.Part Nothing,
        ' Index comes back unchanged.
        If GS.Part IsNot Nothing Then
            Call Zero()
            Do While Index < GS.Nr And Index <= GS.Maxindex
                If Is_Block(GS.Part(Index).Name, "Fönster") Then
                    Index = Fönster.LoadFormFileString("Fönster", Index)
                ElseIf Is_Block(GS.Part(Index).Name, "Tak") Then
                    Index = Tak.LoadFormFileString("Tak", Index)
                ElseIf Is_Block(GS.Part(Index).Name, "Golv") Then
                    Index = Golv.LoadFormFileString("Golv", Index)
                ElseIf Is_Block(GS.Part(Index).Name, "Vägg") Then
                    Index = Vägg.LoadFormFileString("Vägg", Index)
                Else
                    Exit Do
                End If

            Loop
        End If

        Return Index
    End Function

    ''' <summary>
    ''' Unlike Energy_Class, the block id takes its prefix from Name and is written straight into
    ''' GS.All. Text already appended stays there if a later step throws.
    ''' </summary>
    Sub Savedata(Name As String)
        Dim BlockId As String

        Try

            GS.BlockId += 1
            BlockId = Name & ":" & GS.BlockId

            With GS
                .All += "<Block:" & BlockId & ">" & "START" & "</>" & vbCrLf
                .All += Save_Var_S("Version", Version, -1, -1)

                ' The children's return values are not collected here.
                Fönster.Savedata("Fönster")
                Tak.Savedata("Tak")
                Golv.Savedata("Golv")
                Vägg.Savedata("Vägg")

                .All += "<Block:" & BlockId & ">" & "END" & "</>" & vbCrLf
            End With
        Catch Except As Exception
            ' A failure shows the full exception text and stops writing further parts.
            MsgBox(Except.ToString)
        End Try
    End Sub

End Class
