' Models a rectangular building made of stacked floors. It keeps the plan size, floor heights,
' roof pitch and per-phase leakage data, derives areas and air volume from them, and solves each
' month's leakage airflow by searching for a balancing base pressure. The constructor and
' ClearData set a default 25 × 21 m building of four 2.8 m floors; SetData and LoadFormFileString
' fill values from stored text, and GetSavestring writes them back as tagged lines with nested
' objects under a MotherName..Child prefix. CalcAreor must run after any geometry change, because
' it sets the floor heights and the LuftVolym that CalcFlow divides by. Result arrays are indexed
' (climate case, month index), where month index = (year − 1) × 12 + calendar month, and floors
' sit at Våning(1) to Våning(AntalVåningar).
Option Explicit On
Imports System
Imports System.Math
Public Class Geometri_Class
    ''' <summary>
    ''' Owning solution. CalcFlow takes the year count and each month's phase index from its
    ''' SCHEDULE, and CopyOf shares this same reference rather than copying it.
    ''' </summary>
    Public Solution As Solution_Class
    ''' <summary>
    ''' Version is the format tag that GetSavestring writes; SetData stores a loaded version in
    ''' LoadVersion, so Version always stays the current value.
    ''' </summary>
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public Längd As Double
    Public Bredd As Double
    Public Volym As Double
    Public AreaPerVolym As Double
    ''' <summary>
    ''' Roof pitch in degrees, where 0 means a flat roof; CalcAreor converts it to
    ''' TaklutningRadianes and uses it to derive TakArea and LuftVolym.
    ''' </summary>
    Public Taklutning As Double = 0
    Public TakArea As Double = 0
    Public TotalFasadarea As Double = 0
    Public Total_ATemp_area As Double = 0
    Public TotalareaToAir As Double = 0
    Public TaklutningRadianes As Double = 0
    Public FönsterArea As Double
    Public Innervägg As Double
    ''' <summary>
    ''' Number of floors in use. Floors live at indexes 1 to this count, and every floor loop in the
    ''' class stops at this value.
    ''' </summary>
    Public AntalVåningar As Integer
    Public Sammahöjd As Boolean
    Public SammaLeakagePerFace As Boolean
    ''' <summary>
    ''' Slot 0 is rebuilt by CalcFlow as a holder for per-facade sums over all floors, and slots 1
    ''' to AntalVåningar hold the real floors. ClearData, SetData and CopyOf resize the array, so
    ''' its upper bound is not always 500.
    ''' </summary>
    Public Våning(500) As Geometri_Våningsplan_Class

    ''' <summary>
    ''' Index 0 is unused and indexes 1 to 5 follow the facade property number. oldCalcOneYear
    ''' multiplies Bm × H × St per index, so with these defaults index 2 gives 0.2 × 0.2 × 19 =
    ''' 0.76.
    ''' </summary>
    Public Bm() As Double = {0, 0.2, 0.2, 0.2, 0.2, 0.2}
    Public H() As Double = {0, 0.2, 0.2, 0.2, 0.2, 0.2}
    Public St() As Double = {0, 1, 19, 4, 23, 8}
    Public BeräknadÖvrigLäckarea(5) As Double 'Denna ska KUT aldrig kunna påverka
    ''' <summary>
    ''' Base pressure for climate case 1–3 and month index. CalcFlow finds it by search,
    ''' FindBalancedFlow seeds it, and ItterationString keeps the bisection trace for the same cell.
    ''' </summary>
    Public Bastryck(3, 600) As Double
    Public ItterationString(3, 600) As String
    ''' <summary>
    ''' Index 0 is unused. Indexes 1–5 hold the same values as the five separate fields below, in
    ''' the order roof, lovart, lä, side 1 and side 2.
    ''' </summary>
    Public UE_General() As Double = {0, -0.5, 0.7, -0.5, -0.6, -0.6}
    Public UE_Roof_General As Double = -0.5
    Public UE_Lovart_General As Double = 0.7
    Public UE_Lä_General As Double = -0.5
    Public UE_Side_1_General As Double = -0.6
    Public UE_Side_2_General As Double = -0.6
    Public Yta_Yttervägg As Double
    Public Yta_Tak As Double
    Public Yta_Bjkl_ovansida As Double
    Public Yta_Bjkl_undersida As Double
    Public Yta_Grund As Double
    Public Yta_Innervägg As Double
    Public Yta_ATemp As Double
    Public LuftVolym As Double
    Public TotalHöjd As Double
    ''' <summary>
    ''' Air changes per hour for each case and month index. CalcAreor seeds fixed values per phase,
    ''' and CalcFlow later overwrites them with total flow in m³/h divided by LuftVolym.
    ''' </summary>
    Public LuftOmsättning(3, 600) As Double
    Public Wall As New ShellClass(Me, "Wall")
    Public Window_ As New ShellClass(Me, "Window")
    Public Roof As New ShellClass(Me, "Roof")
    Public Floor As New ShellClass(Me, "Floor")
    ''' <summary>
    ''' Flow arrays are indexed (case 0–4, month index 0–600). The _lps twins hold the same flow in
    ''' l/s, because 1 l/s equals 3.6 m³/h.
    ''' </summary>
    Public LeakFlow_m3ph(4, 600) As Double
    Public LeakFlow_lps(4, 600) As Double
    Public LeakFlow_In_m3ph(4, 600) As Double
    Public LeakFlow_In_lps(4, 600) As Double
    Public LeakFlow_Out_m3ph(4, 600) As Double
    Public LeakFlow_Out_lpsh(4, 600) As Double
    Public Fan_Flow_m3ph(4, 600) As Double
    Public Fan_Flow_lps(4, 600) As Double
    Public Fan_SFP_Wplps(4, 600) As Double
    Public Sum_Flow_m3ph(4, 600) As Double
    Public Sum_Flow_lps(4, 600) As Double

    Public Glob_Formfactor(3, 100, 5, 100) As Single
    Public Glob_WindPressure(3, 100, 5, 100) As Single
    Public Glob_ChimneyPressure(3, 100, 5, 100) As Single
    Public Glob_AuxArea(3, 100, 5, 100) As Single
    Public Glob_OutdoorDensity(3, 100, 5, 100) As Single
    Public Glob_TotalPressure(3, 100, 5, 100) As Single
    Public Glob_PartFlow(3, 100, 5, 100, 3) As Single
    Public Glob_OutdoorTemperature(3, 100, 5, 100) As Single

    Public Fan_Flow_In_lps(4, 600) As Double
    Public Fan_SFP_In_Wplps(4, 600) As Double
    Public Fan_kWh_In(4, 600) As Double
    Public Fan_Flow_Out_lps(4, 600) As Double
    Public Fan_SFP_Out_Wplps(4, 600) As Double
    Public Fan_kWh_Out(4, 600) As Double
    ''' <summary>
    ''' One leakage entry per schedule phase. The constructor fills phases 1–3 only, so entries 0
    ''' and 4 stay Nothing unless something else sets them; CalcAreor and CalcFlow only index phases
    ''' 1–3.
    ''' </summary>
    Public Leakage_Wall(4) As LeakageData_Class
    Public Leakage_Window(4) As LeakageData_Class
    Public Leakage_Roof(4) As LeakageData_Class
    Public OkDate As Date = "2000-01-01 12:00:00"
    Public Leakage_OkDate As Date = "2000-01-01 12:00:00"
    Public Max_Månad As Integer = 12
    ''' <summary>
    ''' Rows 0–99 by columns 1–6. CalcFlow appends one inflow/100 value per bisection step for
    ''' January (columns 1–3) and July (columns 4–6) of climate case 2, one column per phase 1–3.
    ''' </summary>
    Public BasePressure(99, 10) As Double

    ''' <summary>
    ''' Builds a default 25 m × 21 m building with four floors of 2.8 m and leakage sets for phases
    ''' 1–3, then runs CalcAreor so the derived areas, heights and volume match these defaults.
    ''' </summary>
    Public Sub New(SolutionIn As Solution_Class)
        Solution = SolutionIn
        Längd = 25
        Bredd = 21
        Taklutning = 0
        FönsterArea = 25
        Innervägg = 50
        AntalVåningar = 4
        Sammahöjd = False
        Våning(1) = New Geometri_Våningsplan_Class(Me, 1, 2.8)
        Våning(2) = New Geometri_Våningsplan_Class(Me, 1, 2.8)
        Våning(3) = New Geometri_Våningsplan_Class(Me, 1, 2.8)
        Våning(4) = New Geometri_Våningsplan_Class(Me, 1, 2.8)
        ' Each phase gets one parameter set per surface type (window, wall, roof). The field
        ' meanings belong to LeakageData_Class; ClearData repeats the same nine sets.
        Leakage_Window(1) = New LeakageData_Class("Fönster", 1, 0.01, 0.1, 1, 1.5, 0.03)
        Leakage_Wall(1) = New LeakageData_Class("Väggar", 1, 0.001, 0.1, 1.2, 3, 0.003)
        Leakage_Roof(1) = New LeakageData_Class("Tak", 1, 0.001, 0.1, 24, 24, 0.0007)
        Leakage_Window(2) = New LeakageData_Class("Fönster", 2, 0.005, 0.1, 1, 1.5, 0.017)
        Leakage_Wall(2) = New LeakageData_Class("Väggar", 2, 0.001, 0.1, 1.2, 3, 0.0023)
        Leakage_Roof(2) = New LeakageData_Class("Tak", 2, 0.001, 0.1, 10, 10, 4.0)
        Leakage_Window(3) = New LeakageData_Class("Fönster", 3, 0.001, 0.1, 1, 1.5, 0.0033)
        Leakage_Wall(3) = New LeakageData_Class("Väggar", 3, 0.001, 0.1, 1.2, 3, 0.0023)
        Leakage_Roof(3) = New LeakageData_Class("Tak", 3, 0.001, 0.1, 10, 10, 0.0004)
        CalcAreor()
    End Sub
    ''' <summary>
    ''' Blanks the geometry and drops floors 1 to AntalVåningar before setting the count to 0.
    ''' LoadFormFileString calls it first, so floors come only from the loaded parts. Leakage data,
    ''' results and the array size are left untouched.
    ''' </summary>
    Public Sub Zero()
        Längd = 0
        Bredd = 0
        Taklutning = 0
        FönsterArea = 0
        Innervägg = 0
        Sammahöjd = False
        For i = 1 To AntalVåningar
            Våning(i) = Nothing
        Next
        AntalVåningar = 0
    End Sub
    ''' <summary>
    ''' Restores the constructor's default geometry and leakage sets. Unlike the constructor, it
    ''' does not call CalcAreor, so the derived areas, heights and volume keep their old values
    ''' until CalcAreor runs.
    ''' </summary>
    Public Sub ClearData()
        Längd = 25
        Bredd = 21
        Taklutning = 0
        FönsterArea = 25
        Innervägg = 50
        AntalVåningar = 4
        ' ReDim without Preserve replaces the array with five empty slots. The Nothing test below
        ' therefore always creates fresh floors, and each one gets its own index as the second
        ' argument.
        ReDim Våning(4)
        Sammahöjd = False
        For i = 1 To 4
            If Våning(i) Is Nothing Then Våning(i) = New Geometri_Våningsplan_Class(Me, i, 2.8)
            Våning(i).Höjd = 2.8
        Next

        Leakage_Window(1) = New LeakageData_Class("Fönster", 1, 0.01, 0.1, 1, 1.5, 0.03)
        Leakage_Wall(1) = New LeakageData_Class("Väggar", 1, 0.001, 0.1, 1.2, 3, 0.003)
        Leakage_Roof(1) = New LeakageData_Class("Tak", 1, 0.001, 0.1, 24, 24, 0.0007)
        Leakage_Window(2) = New LeakageData_Class("Fönster", 2, 0.005, 0.1, 1, 1.5, 0.017)
        Leakage_Wall(2) = New LeakageData_Class("Väggar", 2, 0.001, 0.1, 1.2, 3, 0.0023)
        Leakage_Roof(2) = New LeakageData_Class("Tak", 2, 0.001, 0.1, 10, 10, 4.0)
        Leakage_Window(3) = New LeakageData_Class("Fönster", 3, 0.001, 0.1, 1, 1.5, 0.0033)
        Leakage_Wall(3) = New LeakageData_Class("Väggar", 3, 0.001, 0.1, 1.2, 3, 0.0023)
        Leakage_Roof(3) = New LeakageData_Class("Tak", 3, 0.001, 0.1, 10, 10, 0.0004)
        OkDate = "2000-01-01 12:00:00"
    End Sub
    ''' <summary>
    ''' Builds the save text as one "&lt;MotherName..Key&gt;value&lt;/&gt;" line per scalar, each
    ''' ended by EndOfLineSign. Child objects append their own lines under longer prefixes such as
    ''' MotherName..Wall or MotherName..Våning(2).
    ''' </summary>
    Public Function GetSavestring(MotherName As String)
        Dim C_ As String
        C_ = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..OkDate>" & OkDate & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Längd>" & Längd & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Bredd>" & Bredd & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Volym>" & Volym & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..AreaPerVolym>" & AreaPerVolym & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Taklutning>" & Taklutning & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..TaklutningRadianes>" & TaklutningRadianes & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..FönsterArea>" & FönsterArea & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Innervägg>" & Innervägg & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..AntalVåningar>" & AntalVåningar & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Sammahöjd>" & Sammahöjd & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..SammaLeakagePerFace>" & SammaLeakagePerFace & "</>" & EndOfLineSign


        Call SaveArray_D1("D", MotherName, "Bm", 0, 5, , Bm)
        Call SaveArray_D1("D", MotherName, "H", 0, 5, , H)
        Call SaveArray_D1("D", MotherName, "St", 0, 5, , St)
        Call SaveArray_D1("D", MotherName, "BeräknadÖvrigLäckarea", 0, 5, , BeräknadÖvrigLäckarea)
        Call SaveArray_D2("D", MotherName, "Bastryck", 0, 3, 0, 600, , Bastryck)
        Call SaveArray_D1("D", MotherName, "UE_General", 0, 5, , UE_General)
        C_ = C_ & "<" & MotherName & "..UE_Roof_General>" & UE_Roof_General & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..UE_Lovart_General>" & UE_Lovart_General & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..UE_Lä_General>" & UE_Lä_General & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..UE_Side_1_General>" & UE_Side_1_General & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..UE_Side_2_General>" & UE_Side_2_General & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..UE_Side_2_General>" & UE_Side_2_General & "</>" & EndOfLineSign
        Call SaveArray_D2("D", MotherName, "LuftOmsättning", 0, 3, 0, 600, , LuftOmsättning)

        C_ = C_ & "<" & MotherName & "..Yta_Yttervägg>" & Yta_Yttervägg & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Yta_Tak>" & Yta_Tak & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Yta_Bjkl_ovansida>" & Yta_Bjkl_ovansida & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Yta_Bjkl_undersida>" & Yta_Bjkl_undersida & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Yta_Grund>" & Yta_Grund & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Yta_Innervägg>" & Yta_Innervägg & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..LuftVolym>" & LuftVolym & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..TotalHöjd>" & TotalHöjd & "</>" & EndOfLineSign

        Call SaveArray_D2("D", MotherName, "LeakFlow", 0, 4, 0, 600, , LeakFlow_m3ph)
        Call SaveArray_D2("D", MotherName, "LeakFlow_In", 0, 4, 0, 600, , LeakFlow_In_m3ph)
        Call SaveArray_D2("D", MotherName, "LeakFlow_Out", 0, 4, 0, 600, , LeakFlow_Out_m3ph)
        Call SaveArray_D2("D", MotherName, "Fan_Flow_In", 0, 4, 0, 600, , Fan_Flow_In_lps)
        Call SaveArray_D2("D", MotherName, "Fan_SFP_In", 0, 4, 0, 600, , Fan_SFP_In_Wplps)
        Call SaveArray_D2("D", MotherName, "Fan_kWh_In", 0, 4, 0, 600, , Fan_kWh_In)
        Call SaveArray_D2("D", MotherName, "Fan_Flow_Out", 0, 4, 0, 600, , Fan_Flow_Out_lps)
        Call SaveArray_D2("D", MotherName, "Fan_SFP_Out", 0, 4, 0, 600, , Fan_SFP_Out_Wplps)
        Call SaveArray_D2("D", MotherName, "Fan_kWh_Out", 0, 4, 0, 600, , Fan_kWh_Out)
        Call SaveArray_D2("D", MotherName, "BasePressure", 0, 99, 0, 10, , BasePressure)
        C_ = C_ & "<" & MotherName & "..Max_Månad>" & Max_Månad & "</>" & EndOfLineSign
        C_ = C_ & "<" & MotherName & "..Leakage_OkDate>" & Leakage_OkDate & "</>" & EndOfLineSign

        ' Each shell writes its own lines under a prefix made from MotherName plus the shell name.
        ' SetData routes entries that start with the same names back to the matching shell.
        C_ = C_ & Wall.GetSavestring(MotherName & "..Wall")
        C_ = C_ & Window_.GetSavestring(MotherName & "..Window")
        C_ = C_ & Roof.GetSavestring(MotherName & "..Roof")
        C_ = C_ & Floor.GetSavestring(MotherName & "..Floor")

        ' Only leakage entries that exist are saved. With constructor defaults, indexes 0 and 4
        ' are Nothing and are left out, so a reload does not need to create them.
        For i = 0 To 4
            If Not Leakage_Wall(i) Is Nothing Then
                C_ = C_ & Leakage_Wall(i).GetSavestring(MotherName & "..Leakage_Wall(" & i & ")")
            End If
        Next i
        For i = 0 To 4
            If Not Leakage_Window(i) Is Nothing Then
                C_ = C_ & Leakage_Window(i).GetSavestring(MotherName & "..Leakage_Window(" & i & ")")
            End If
        Next i
        For i = 0 To 4
            If Not Leakage_Roof(i) Is Nothing Then
                C_ = C_ & Leakage_Roof(i).GetSavestring(MotherName & "..Leakage_Roof(" & i & ")")
            End If
        Next i

        ' The loop starts at 0, so a Våning(0) that CalcFlow left behind is saved along with the
        ' real floors.
        For i = 0 To AntalVåningar
            If Not Våning(i) Is Nothing Then
                C_ = C_ & Våning(i).GetSavestring(MotherName & "..Våning(" & i & ")")
            End If
        Next i
        Return (C_)
    End Function
    Public Sub LoadArray(Text As String)
        'Beräknad örvig Läckarea |0|0.00023866348712867|0|0|0|0|¤3.9270509831248E-05|0|0|0|0|4.14214186824399E-05¤Byt
        Text = Text

    End Sub
    ''' <summary>
    ''' Handles one stored entry per call. The text before "¤" is a key path split on "|", and the
    ''' text after it is the value; for example "Längd¤25" sets Längd to 25. Text without "¤" makes
    ''' A(1) throw, and the Catch below handles it.
    ''' </summary>
    Public Sub SetData(Text As String)
        Try

            Dim A() As String = Text.Split("¤")
            Dim A0 As String = A(0)
            Dim A1 As String = A(1)
            Dim B() As String = A0.Split("|")
            Dim B0 As String = B(0)
            Select Case B0
                Case "OkDate"
                    OkDate = A1
                Case "Version"
                    LoadVersion = A1
                Case "Längd"
                    Längd = DVal(A1)
                Case "Bredd"
                    Bredd = DVal(A1)
                Case "Volym"
                    Volym = DVal(A1)
                Case "AreaPerVolym"
                    AreaPerVolym = DVal(A1)
                Case "Taklutning"
                    Taklutning = DVal(A1)
                Case "TaklutningRadianes"
                    TaklutningRadianes = DVal(A1)
                Case "FönsterArea"
                    FönsterArea = DVal(A1)
                Case "Innervägg"
                    Innervägg = DVal(A1)
                ' Resizes the floor array to the new count. Going from 4 to 6 creates Våning(5)
                ' and Våning(6); going from 6 to 3 drops floors 4–6 and trims the array. Val
                ' returns 0 for non-numeric text, which leaves only slot 0. This entry must come
                ' before any floor entry, so the array is large enough for that floor's index.
                Case "AntalVåningar"
                    Dim Newantal As Integer
                    Newantal = Val(A1)
                    If Newantal > AntalVåningar Then
                        ReDim Preserve Våning(Newantal)
                        For i = AntalVåningar + 1 To Newantal
                            Våning(i) = New Geometri_Våningsplan_Class(Me, 0, 1)
                        Next
                    End If
                    If Newantal < AntalVåningar Then
                        For i = Newantal + 1 To AntalVåningar
                            Våning(i) = Nothing
                        Next
                        ReDim Preserve Våning(Newantal)
                    End If
                    AntalVåningar = Newantal
                Case "Sammahöjd"
                    ' CBool throws on text that is not a boolean, and the Catch below reports it.
                    Sammahöjd = CBool(A1)
                Case "SammaLeakagePerFace"
                    SammaLeakagePerFace = CBool(A1)
                Case "Våningshöjd"
                    LoadArray(Text)
                Case "Bm"
                    LoadArray(Text)
                Case "H"
                    LoadArray(Text)
                Case "St"
                    LoadArray(Text)
                Case "BeräknadÖvrigLäckarea"
                    LoadArray(Text)
                Case "UE_General"
                    LoadArray(Text)
                Case "Våningshöjd"
                    LoadArray(Text)
                Case "UE_Roof_General"
                    UE_Roof_General = DVal(A1)
                Case "UE_Lovart_General"
                    UE_Lovart_General = DVal(A1)
                Case "UE_Lä_General"
                    UE_Lä_General = DVal(A1)
                Case "UE_Side_1_General"
                    UE_Side_1_General = DVal(A1)
                Case "UE_Side_2_General"
                    UE_Side_2_General = DVal(A1)
                Case "Yta_Yttervägg"
                    Yta_Yttervägg = DVal(A1)
                Case "Yta_Tak"
                    Yta_Tak = DVal(A1)
                Case "Yta_Bjkl_ovansida"
                    Yta_Bjkl_ovansida = DVal(A1)
                Case "Yta_Bjkl_undersida"
                    Yta_Bjkl_undersida = DVal(A1)
                Case "Yta_Grund"
                    Yta_Grund = DVal(A1)
                Case "Yta_Innervägg"
                    Yta_Innervägg = DVal(A1)
                Case "LuftVolym"
                    LuftVolym = DVal(A1)
                Case "TotalHöjd"
                    TotalHöjd = DVal(A1)
                Case "LuftOmsättning"
                    LoadArray(Text)
                ' The leading shell name and its "|" are removed, so the shell's own SetData
                ' receives the same key¤value form, one level down.
                Case "Wall"
                    Dim Text1 As String = Replace(Text, "Wall|", "")
                    Wall.SetData(Text1)
                Case "Window"
                    Dim Text1 As String = Replace(Text, "Window|", "")
                    Window_.SetData(Text1)
                Case "Roof"
                    Dim Text1 As String = Replace(Text, "Roof|", "")
                    Roof.SetData(Text1)
                Case "Floor"
                    Dim Text1 As String = Replace(Text, "Floor|", "")
                    Floor.SetData(Text1)
                Case "Max_Månad"
                    Max_Månad = DVal(A1)
                Case "Leakage_OkDate"
                    Leakage_OkDate = A1
                ' Leakage keys carry their index in the name, such as "Leakage_Roof(2)". The
                ' matching entry must already exist: with constructor defaults, indexes 0 and 4
                ' are Nothing, so an entry for them raises an exception that goes to the Catch.
                Case Else
                    For i = 0 To 4
                        If B0 = "Leakage_Wall(" & i & ")" Then
                            Dim Text1 As String = Replace(Text, "Leakage_Wall(" & i & ")|", "")
                            Leakage_Wall(i).SetData(Text1)
                            Exit Sub
                        End If
                        If B0 = "Leakage_Window(" & i & ")" Then
                            Dim Text1 As String = Replace(Text, "Leakage_Window(" & i & ")|", "")
                            Leakage_Window(i).SetData(Text1)
                            Exit Sub
                        End If
                        If B0 = "Leakage_Roof(" & i & ")" Then
                            Dim Text1 As String = Replace(Text, "Leakage_Roof(" & i & ")|", "")
                            Leakage_Roof(i).SetData(Text1)
                            Exit Sub
                        End If
                    Next
                    ' Floor keys look like "Våning(3)". Splitting on "(" gives "3)", the ")" is
                    ' removed, and Val yields 3. A missing floor is created before it reads its
                    ' data. An index past the array bound throws and ends in the Catch.
                    Dim BV() As String = B0.Split("(")
                    If BV(0) = "Våning" Then
                        Dim Li As Integer
                        BV(1) = Replace(BV(1), ")", "")
                        Li = Val(BV(1))
                        Dim Text1 As String = Replace(Text, B0 & "|", "")
                        If Våning(Li) Is Nothing Then
                            Våning(Li) = New Geometri_Våningsplan_Class(Me, 0, 1)
                        End If
                        Våning(Li).SetData(Text1)
                        Exit Sub
                    End If
                    ' After the message the unknown key is skipped, and loading goes on with the
                    ' next key.
                    MsgBox("Hittar inte " & vbNewLine & B0 & vbNewLine & Text & vbNewLine & " i class Geometri_Class!")
                    Exit Sub
            End Select
        Catch ex As Exception
            ' Text holding the "EOF -- " end marker fails silently; every other load error shows
            ' the text and the exception.
            If InStr(Text, "EOF -- ") > 0 Then
            Else
                MsgBox("Error in loading data in Geometri_Class!" & vbNewLine & Text & vbNewLine & ex.ToString)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing while ALT(1) is Nothing. Otherwise it refreshes the leakage factors from
    ''' climate data, then derives the per-floor heights, the building areas, the roof and the
    ''' volume, and finally seeds LuftOmsättning per phase.
    ''' </summary>
    Public Sub CalcAreor()
        If Not ALT(1) Is Nothing Then
            Dim TotHöjd As Double = 0
            Dim Index As Integer
            Dim Fas As Integer
            ' For each climate case and schedule month, the leakage entries of that month's phase
            ' get the climate viscosity and density of the calendar month. For example, year 2
            ' March gives Index 15 and climate month 3. Phases 0 and 4 are skipped because they
            ' have no leakage entries.
            For A = 1 To 3 'Byta TOMT TILL 3
                For B = 1 To ALT(1).SCHEDULE.NrOfYear
                    For M = 1 To 12
                        Index = (B - 1) * 12 + M
                        Fas = ALT(1).SCHEDULE.MV(Index).FasIndex
                        If Fas < 4 And Fas > 0 Then
                            Call Leakage_Wall(Fas).UpdateAAFak(CLIMATE.DynamicViscosity(A, M), CLIMATE.OutdoorAirDensity(A, M))
                            Call Leakage_Window(Fas).UpdateAAFak(CLIMATE.DynamicViscosity(A, M), CLIMATE.OutdoorAirDensity(A, M))
                            Call Leakage_Roof(Fas).UpdateAAFak(CLIMATE.DynamicViscosity(A, M), CLIMATE.OutdoorAirDensity(A, M))
                        End If
                    Next
                Next
            Next
            ' With defaults (25 × 21, four 2.8 m floors): BredLängd is 525, each slab side is 525
            ' × 3 = 1575, Yta_Yttervägg is 4 × 257.6 = 1030.4, Yta_Innervägg is 4 × 280 = 1120 and
            ' TotalHöjd is 11.2.
            Yta_Yttervägg = 0
            Yta_Innervägg = 0

            Dim BredLängd As Double = Bredd * Längd 'Värden per våning
            If AntalVåningar > 1 Then
                Yta_Bjkl_ovansida = BredLängd * (AntalVåningar - 1)
                Yta_Bjkl_undersida = BredLängd * (AntalVåningar - 1)
            Else
                Yta_Bjkl_ovansida = 0
                Yta_Bjkl_undersida = 0
            End If
            Yta_Grund = BredLängd
            TotalHöjd = 0
            TotalFasadarea = 0
            Total_ATemp_area = 0
            For i = 1 To AntalVåningar 'Värden per våning
                ' Floors missing from the array are created on demand with a 2.8 m height, so the
                ' sums below never meet a Nothing floor.
                If Våning(i) Is Nothing Then Våning(i) = New Geometri_Våningsplan_Class(Me, i, 2.8)
                ' Only the last floor is flagged as the top floor, so the flag moves whenever
                ' AntalVåningar changes.
                Våning(i).Topfloor = (i = AntalVåningar)
                Yta_Yttervägg = Yta_Yttervägg + ((Bredd + Längd) * 2 * Våning(i).Höjd)
                Yta_Innervägg = Yta_Innervägg + (Innervägg * 2 * Våning(i).Höjd)
                ' TotHöjd is the running height of the floors below. A second 2.8 m floor gets its
                ' floor at 2.8, its ceiling at 5.6 and its middle at 4.2.
                Våning(i).TotalHöjdTillGolv = TotHöjd
                TotHöjd = TotHöjd + Våning(i).Höjd
                Våning(i).TotalHöjdTillTak = TotHöjd
                Våning(i).TotalHöjdTillMitt = TotHöjd - Våning(i).Höjd / 2
                ' Fasade(1).Area gets the plan area, and these areas are summed into
                ' Total_ATemp_area, which is 4 × 525 = 2100 with defaults.
                Våning(i).Fasade(1).Area = Längd * Bredd
                Våning(i).Building_Length = Längd
                Våning(i).Building_Width = Bredd
                TotalHöjd = TotalHöjd + Våning(i).Höjd
                Våning(i).TotalFasadArea = (Längd + Bredd) * 2 * Våning(i).Höjd
                TotalFasadarea = TotalFasadarea + Våning(i).TotalFasadArea
                Total_ATemp_area = Total_ATemp_area + Våning(i).Fasade(1).Area
            Next
            ' A flat roof gives a box volume; with defaults that is 21 × 11.2 × 25 = 5880 m³, and
            ' TakArea equals the plan area of 525.
            If Taklutning = 0 Then 'Taklutning
                TaklutningRadianes = 0
                LuftVolym = Bredd * TotalHöjd * Längd
                TakArea = Bredd * Längd
            Else
                ' 57.2958 is degrees per radian. The added volume is the triangular gable tan(θ) ×
                ' (Bredd/2)² times Längd; at 30° with defaults this is about (235.2 + 63.65) × 25
                ' ≈ 7471 m³.
                TaklutningRadianes = Taklutning / 57.2958
                LuftVolym = (Bredd * TotalHöjd + (Tan(TaklutningRadianes) * Bredd / 2 * Bredd / 2)) * Längd
                ' Z is the length of both roof slopes, Bredd / cos(θ). At 30° with Bredd 21: X ≈ 12.12,
                ' Z = √(441 + 147) ≈ 24.25, and TakArea ≈ 606 for Längd 25.
                Dim X As Double = Tan(TaklutningRadianes) * Bredd
                Dim Z As Double = System.Math.Sqrt(System.Math.Pow(Bredd, 2) + System.Math.Pow(X, 2))
                TakArea = Z * Längd
            End If
            ' Area in contact with outside air is facades plus roof, with no ground slab; for the
            ' flat default this is 1030.4 + 525 = 1555.4.
            TotalareaToAir = TotalFasadarea + TakArea
            Yta_Tak = TakArea

            Dim Index_ As Integer
            ' Seeds air changes per phase for each climate case and schedule month: phase 0 gives
            ' 100, 1 gives 24, 2 gives 16, and 3 and 4 give 8. Any other phase leaves the cell
            ' unchanged. CalcFlow overwrites these values.
            For i = 1 To 3 'Flödet
                For y = 1 To ALT(1).SCHEDULE.NrOfYear
                    For M_ = 1 To 12
                        Index_ = (y - 1) * 12 + M_
                        Select Case ALT(1).SCHEDULE.MV(Index_).FasIndex
                            Case 0
                                LuftOmsättning(i, Index_) = 100
                            Case 1
                                LuftOmsättning(i, Index_) = 24
                            Case 2
                                LuftOmsättning(i, Index_) = 16
                            Case 3
                                LuftOmsättning(i, Index_) = 8
                            Case 4
                                LuftOmsättning(i, Index_) = 8
                        End Select
                    Next
                Next
            Next
            LuftOmsättning(1, 0) = 24


        End If

    End Sub
    ''' <summary>
    ''' Walks the floors from the top down, over facade properties 1–5. Property 1 is computed only
    ''' on the top floor, using ceiling height; the other properties use mid height. Property 1 on
    ''' lower floors just gets zero flow. It also writes viscosity and density for climate case 1
    ''' into CLIMATE, and always sets PropIndex to 1.
    ''' </summary>
    Public Sub oldCalcOneYear(Fas As Integer, MV As Ventilation_Class)
        Dim PropIndex As Integer = 1
        For V = AntalVåningar To 1 Step -1
            For PropertyMod = 1 To 5
                Dim HöjdenPåVåningen As Double
                If V = AntalVåningar Or PropertyMod > 1 Then
                    If PropertyMod = 1 Then
                        HöjdenPåVåningen = Våning(V).HöjdTillTak
                    Else
                        HöjdenPåVåningen = Våning(V).HöjdTillMitt
                    End If
                    BeräknadÖvrigLäckarea(PropertyMod) = Bm(PropertyMod) * H(PropertyMod) * St(PropertyMod) 'param A sta a= 40 B st 1 H 0.2 BM 0.2
                    'Kategori 2 (A 2000 st 1.2 h 0.2 bm0.2)
                    'Kategori 3 (A 2000 st 4 h 0.2 bm0.2)
                    For YearNr = 1 To ALT(1).SCHEDULE.NrOfYear
                        For M = 1 To ALT(1).SCHEDULE.MV_NrOf
                            Dim Index As Integer = (YearNr - 1) * 12 + M
                            Dim RumsTemp As Double = ALT(1).SCHEDULE.MV(Index).IndoorTemp
                            Dim UtomhusTemp As Double = CLIMATE.MonthData(Index).DrybulbTemp(PropIndex)

                            ' The stack term grows with the indoor–outdoor difference and the
                            ' chosen height. At 20 °C indoors, 0 °C outdoors and 11.2 m it gives
                            ' 0.043 × 20 × 11.2 ≈ 9.63.
                            Våning(V).Skorstenstryck(Index) = 0.043 * (RumsTemp - UtomhusTemp) * HöjdenPåVåningen
                            If Våning(V).Skorstenstryck(Index) > 0 Then
                                Våning(V).SkorstensTryck_Exist(M) = True
                            Else
                                Våning(V).SkorstensTryck_Exist(M) = False
                            End If

                            Bastryck(PropIndex, Index) = 34.6691766080666

                            Våning(V).Fasade(PropertyMod).ResulterandeTryck(1, Index) = (Våning(V).Fasade(PropertyMod).Formfactor - Våning(V).Skorstenstryck(Index) + Bastryck(PropIndex, Index)) * Våning(V).SkorstensTryck_Exist(Index) '1.25 Lufttäthet v 304 kalls Rho och Beräknas genom T =290;
                            ' Viscosity rises linearly with outdoor temperature: 0 °C gives
                            ' 17.1e-6 Pa·s and 10 °C gives 17.59e-6 Pa·s.
                            CLIMATE.DynamicViscosity(1, Index) = (17.1 + 0.049 * UtomhusTemp) / 1000000 '.002 Absulut viskositet D89 5.6 D91 17.1 10-6 pascal s beräknas med ny k=0.5*10-6 och Ny=µ/r
                            ' Density scales 1.25 by (293.15 − T)/273.15: 20 °C outdoors gives
                            ' 1.25, and 0 °C gives about 1.341.
                            CLIMATE.OutdoorAirDensity(1, Index) = (273.15 + (20 - UtomhusTemp)) * 1.25 / 273.15
                            If PropertyMod = 1 Then

                                Våning(V).Fasade(PropertyMod).LuftFlöde_m3ph(PropIndex, Index) = 0
                            Else
                                Våning(V).Fasade(PropertyMod).LuftFlöde_m3ph(PropIndex, Index) = 0
                            End If
                        Next
                    Next
                Else
                    'Für jeden Tag gleichen HochStapel
                    For YearNr = 1 To ALT(1).SCHEDULE.NrOfYear
                        For M = 1 To ALT(1).SCHEDULE.MV_NrOf
                            Dim Index As Integer = (YearNr - 1) * 12 + M
                            Våning(V).Fasade(PropertyMod).LuftFlöde_m3ph(PropIndex, Index) = 0
                        Next
                    Next
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Runs Calc for climate cases 1–3 over the 12 months of the first schedule year, using the
    ''' calendar month as both the climate month and the schedule index.
    ''' </summary>
    Public Sub CalcAllYear4()
        For Prop = 1 To 3
            For M = 1 To 12
                Dim Index As Integer = M
                Call Calc(Prop, ALT(1).SCHEDULE.MV(Index).FasIndex, M, Index)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Reads geometry from the global GS part list, starting at Index. Each loader returns the
    ''' index after the part it consumed. Zero runs first, so the AntalVåningar part has to come
    ''' before the "Våning:n" parts for the floor loop to reach them.
    ''' </summary>
    Public Function LoadFormFileString(Block As String, Index As Integer) As Integer
        Dim B1 As String = ""
        If Not GS.Part Is Nothing Then
            Call Zero()
            ' The loop stops at GS.Nr or GS.Maxindex, whichever comes first, and every pass moves
            ' Index forward by at least one.
            Do While Index < GS.Nr And Index <= GS.Maxindex
                Dim StartIndex As Integer = Index
                Dim Namn As String = GS.Part(Index).Name
                If Namn = "Längd" Then Index = Load_Var_D(Index, Längd)
                If Namn = "Bredd" Then Index = Load_Var_D(Index, Bredd)
                If Namn = "Taklutning" Then Index = Load_Var_D(Index, Taklutning)
                If Namn = "FönsterArea" Then Index = Load_Var_D(Index, FönsterArea)
                If Namn = "Innervägg" Then Index = Load_Var_D(Index, Innervägg)
                If Namn = "Sammahöjd" Then Index = Load_Var_B(Index, Sammahöjd)
                If Namn = "AntalVåningar" Then Index = Load_Var_I(Index, AntalVåningar)
                For i = 1 To AntalVåningar
                    ' Zero has dropped the floors, so a floor is made before it reads its part.
                    If Namn = "Våning:" & i And Våning(i) Is Nothing Then Våning(i) = New Geometri_Våningsplan_Class(Me, i, 2.8)
                    If Namn = "Våning:" & i Then Index = Våning(i).LoadFormFileString(Namn, Index)
                Next
                For i = 1 To 3
                    If Namn = B1 Then Index = Leakage_Wall(i).LoadFormFileString(Namn, Index)
                    If Namn = B1 Then Index = Leakage_Window(i).LoadFormFileString(Namn, Index)
                    If Namn = B1 Then Index = Leakage_Roof(i).LoadFormFileString(Namn, Index)
                Next
                ' A part that no line above reads is stepped over.
                If Index = StartIndex Then Index += 1
            Loop
        End If
        Return (0)
    End Function
    ''' <summary>
    ''' Makes this instance match Source field by field. Floors are resized to Source's count, and
    ''' each slot is filled through the floor's own CopyOf. Bm, H, St and UE_General are assigned as
    ''' array references, so these four arrays are shared with Source afterwards.
    ''' </summary>
    Public Sub CopyOf(Source As Geometri_Class)
        Solution = Source.Solution
        Version = Source.Version
        LoadVersion = Source.LoadVersion
        Längd = Source.Längd
        Bredd = Source.Bredd
        Volym = Source.Volym
        AreaPerVolym = Source.AreaPerVolym
        Taklutning = Source.Taklutning
        TaklutningRadianes = Source.TaklutningRadianes
        FönsterArea = Source.FönsterArea
        Innervägg = Source.Innervägg
        AntalVåningar = Source.AntalVåningar
        Sammahöjd = Source.Sammahöjd
        SammaLeakagePerFace = Source.SammaLeakagePerFace
        ' ReDim Preserve keeps the existing floor objects up to the new bound, so only the empty
        ' slots need to be created below.
        ReDim Preserve Våning(AntalVåningar)
        For i = 0 To AntalVåningar
            ' A slot with no floor gets a new 2.8 m floor. It takes Source's data only when Source
            ' has a floor at that index; otherwise it stays at its defaults.
            If Våning(i) Is Nothing Then Våning(i) = New Geometri_Våningsplan_Class(Me, 0, 2.8)
            If Source.Våning(i) Is Nothing Then
            Else
                Våning(i).CopyOf(Source.Våning(i))
            End If
        Next
        Bm = Source.Bm
        H = Source.H
        St = Source.St
        ' The loops below copy element by element, so these arrays stay separate from Source's.
        For i = 0 To 5
            BeräknadÖvrigLäckarea(i) = Source.BeräknadÖvrigLäckarea(i)
        Next
        For i = 0 To 3 'Kuttillägg
            For ii = 0 To 600
                Bastryck(i, ii) = Source.Bastryck(i, ii)
                LuftOmsättning(i, ii) = Source.LuftOmsättning(i, ii)
            Next
        Next
        UE_General = Source.UE_General
        UE_Roof_General = Source.UE_Roof_General
        UE_Lovart_General = Source.UE_Lovart_General
        UE_Lä_General = Source.UE_Lä_General
        UE_Side_1_General = Source.UE_Side_1_General
        UE_Side_2_General = Source.UE_Side_2_General
        Yta_Yttervägg = Source.Yta_Yttervägg
        Yta_Tak = Source.Yta_Tak
        Yta_Bjkl_ovansida = Source.Yta_Bjkl_ovansida
        Yta_Bjkl_undersida = Source.Yta_Bjkl_undersida
        Yta_Grund = Source.Yta_Grund
        Yta_Innervägg = Source.Yta_Innervägg
        LuftVolym = Source.LuftVolym
        TotalHöjd = Source.TotalHöjd
        ' The shells and the leakage entries below are copied, so an edit of one instance stays there.
        Wall.CopyOf(Source.Wall)
        Window_.CopyOf(Source.Window_)
        Roof.CopyOf(Source.Roof)
        Floor.CopyOf(Source.Floor)
        For i = 0 To 4
            For B = 0 To 600
                LeakFlow_m3ph(i, B) = Source.LeakFlow_m3ph(i, B)
                LeakFlow_In_m3ph(i, B) = Source.LeakFlow_In_m3ph(i, B)
                LeakFlow_Out_m3ph(i, B) = Source.LeakFlow_Out_m3ph(i, B)
                Fan_Flow_In_lps(i, B) = Source.Fan_Flow_In_lps(i, B)
                Fan_SFP_In_Wplps(i, B) = Source.Fan_SFP_In_Wplps(i, B)
                Fan_kWh_In(i, B) = Source.Fan_kWh_In(i, B)
                Fan_Flow_Out_lps(i, B) = Source.Fan_Flow_Out_lps(i, B)
                Fan_SFP_Out_Wplps(i, B) = Source.Fan_SFP_Out_Wplps(i, B)
                Fan_kWh_Out(i, B) = Source.Fan_kWh_Out(i, B)
            Next B
            ' The null-conditional call leaves Nothing where Source has no entry, so Source's
            ' empty phase slots stay empty here as well.
            Leakage_Wall(i) = Source.Leakage_Wall(i)?.Copy()
            Leakage_Window(i) = Source.Leakage_Window(i)?.Copy()
            Leakage_Roof(i) = Source.Leakage_Roof(i)?.Copy()
        Next
        OkDate = Source.OkDate
        Leakage_OkDate = Source.Leakage_OkDate
        Max_Månad = Source.Max_Månad
        For i = 0 To 99
            For ii = 0 To 10
                BasePressure(i, ii) = Source.BasePressure(i, ii)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Brings the floor slots to AV: floors above AV are dropped, new ones get 2.8 m with the top
    ''' flag on the last one. Then every Vin(0..AV) is given the number in GS.Part(Index).Data;
    ''' commas become points first because Val only reads "." as a decimal sign.
    ''' </summary>
    Public Function Load_Array_1_Geometri_Våningsplan_Class(Index As Integer, AV As Integer, Vin() As Geometri_Våningsplan_Class)
        If AV < AntalVåningar Then
            For Vn = AV + 1 To AntalVåningar
                Våning(Vn) = Nothing
            Next
        End If
        If AV > AntalVåningar Then
            For Vn = AntalVåningar + 1 To AV
                Våning(Vn) = New Geometri_Våningsplan_Class(Me, Vn, 2.8)
                Våning(Vn).Topfloor = (Vn = AV)
            Next
        End If
        For n = 0 To AV
            Vin(n).Höjd = Val(GS.Part(Index).Data.Replace(",", "."))
            Vin(n).TotalHöjdTillGolv = Val(GS.Part(Index).Data.Replace(",", "."))
            Vin(n).TotalHöjdTillTak = Val(GS.Part(Index).Data.Replace(",", "."))
        Next
        Return (Index)
    End Function
    ''' <summary>
    ''' Works on one climate case and one month. It takes temperatures, density, viscosity and wind
    ''' speed from CLIMATE and the schedule, and runs every floor's CalcFlow_Vån from the top floor
    ''' down.
    ''' </summary>
    Public Sub Calc(Prop As Integer, Fas As Integer, Månad As Integer, MonthTotal As Integer)
        Dim BasTryck As Double
        Dim Skorstenstryck As Double
        Dim DeltaP As Double
        Dim DeltaTemp As Double
        Dim AlfaFakIn As Double
        Dim IndoorTemp As Double = ALT(1).SCHEDULE.MV(MonthTotal).IndoorTemp
        Dim OutdoorTemp As Double = CLIMATE.MonthData(Månad).DrybulbTemp(Prop)
        DeltaTemp = IndoorTemp - OutdoorTemp
        Dim Rho As Double = CLIMATE.OutdoorAirDensity(Prop, Månad)
        Dim Ny As Double = CLIMATE.DynamicViscosity(Prop, Månad)

        Dim Windspeed As Double = CLIMATE.MonthData(Månad).Windspeed
        ' Dynamic wind pressure is ρv²/2. With ρ = 1.25 and v = 4 m/s it is 10 Pa.
        Dim WindPress As Double = Rho * (Windspeed ^ 2) / 2
        Dim DeltaTempForParial As Double

        ' Uses the top floor's ceiling height, so CalcAreor must have filled TotalHöjdTillTak
        ' first. With 20 K and 11.2 m this gives about 9.63, and the doubled sum on the next line
        ' is about 39.26.
        Skorstenstryck = 0.043 * DeltaTemp * Våning(AntalVåningar).TotalHöjdTillTak
        DeltaTempForParial = (WindPress + Skorstenstryck) * 2
        Dim DeltaPressSave As Double = DeltaTempForParial
        ' Ratios move toward 1 step by step, so each later pass scales the pressure by a smaller
        ' amount; only entries 1–6 are used.
        Dim Lufttryckskvot() As Double = {1, 0.9, 0.99, 0.999, 0.9999, 0.99999, 0.999999, 0.9999999, 0.99999999}
        AlfaFakIn = DeltaTempForParial / 2
        Dim x As Integer = 1
        ' Totals for this case and month are reset before the floor loop adds each floor's
        ' figures.
        Fan_Flow_In_lps(Prop, MonthTotal) = 0
        Fan_kWh_In(Prop, MonthTotal) = 0
        Fan_Flow_Out_lps(Prop, MonthTotal) = 0
        Fan_kWh_Out(Prop, MonthTotal) = 0
        Dim Aflow As Double = 0
        Dim Dflow As Double = 0
        For i = AntalVåningar To 1 Step -1
            Call Våning(i).CalcFlow_Vån(Prop, Fas, Månad, IndoorTemp, OutdoorTemp, DeltaTemp, Rho, Windspeed, MonthTotal, i)
            Fan_Flow_In_lps(Prop, MonthTotal) = Fan_Flow_In_lps(Prop, MonthTotal) + Våning(i).Fan_Flow_In(Prop, MonthTotal)
            Fan_kWh_In(Prop, MonthTotal) = Fan_kWh_In(Prop, MonthTotal) + Våning(i).Fan_Flow_In(Prop, MonthTotal)
            Fan_Flow_Out_lps(Prop, MonthTotal) = Fan_Flow_Out_lps(Prop, MonthTotal) + Våning(i).Fan_Flow_In(Prop, MonthTotal)
            Fan_kWh_Out(Prop, MonthTotal) = Fan_kWh_Out(Prop, MonthTotal) + Våning(i).Fan_Flow_In(Prop, MonthTotal)
        Next
        Dim Flow As Double = Aflow + Dflow
        If Flow > 0 Then
            For x = 1 To 6
                Do
                    DeltaPressSave = DeltaTempForParial
                    DeltaTempForParial = DeltaTempForParial * Lufttryckskvot(x)
                    Aflow = 0
                    Dflow = 0
                    For i = AntalVåningar To 1 Step -1
                        Call Våning(i).CalcFlow_Vån(Prop, Fas, Månad, IndoorTemp, OutdoorTemp, DeltaTemp, Rho, Windspeed, MonthTotal, i)
                    Next
                    Flow = Aflow + Dflow
                Loop Until Flow < 0
                DeltaTempForParial = DeltaPressSave
            Next

        Else
            For x = 1 To 6
                Do
                    DeltaPressSave = DeltaTempForParial

                    DeltaTempForParial = DeltaTempForParial / Lufttryckskvot(x)
                    Aflow = 0
                    Dflow = 0
                    For i = AntalVåningar To 1 Step -1
                        Call Våning(i).CalcFlow_Vån(Prop, Fas, Månad, IndoorTemp, OutdoorTemp, DeltaTemp, Rho, Windspeed, MonthTotal, i)
                    Next
                    Flow = Aflow + Dflow
                Loop Until Flow > 0
                DeltaTempForParial = DeltaPressSave
            Next

        End If

        Dim MessageString_ As String = "Ventilationrate for month " & Månad & " outdoor temp are " & Format(OutdoorTemp, "0.00") & " windspeed are " & Format(Windspeed, "0.00") & "m/s are " & Format(Dflow, "0.00") & "m³/h"

        MsgBox(MessageString_)

    End Sub
    ''' <summary>
    ''' Sets a 100 starting base pressure on ALT(1).GEOMETRI for cases 1–3 and months 1–12, then
    ''' runs the full CalcFlow search.
    ''' </summary>
    Public Sub FindBalancedFlow()
        For Prop = 1 To 3
            For i = 1 To 12
                For P = 1 To 3
                    ALT(1).GEOMETRI.Bastryck(P, i) = 100
                Next
            Next
        Next
        CalcFlow()
    End Sub

    ''' <summary>
    ''' Goes through every schedule month. Phases 0 and 4 get zero flow. A phase with all leakage
    ''' areas at zero gets fan flow only. Any other phase searches, for each climate case, for the
    ''' base pressure at which the floors' summed leak inflow just exceeds outflow, then stores
    ''' leak, fan and total flow and the air change rate.
    ''' </summary>
    Public Sub CalcFlow()
        ' Row counters for BasePressure columns 1–6. They are kept across all months and years of
        ' one call and each stops at row 99.
        Dim Huvudkolumn_arbete As Integer = 0
        Dim Bottenkolumn_arbete As Integer = 0
        Dim SoderkolumnArbete As Integer = 0
        Dim Norrekolumn_arbete As Integer = 0
        Dim OstvaggArbete As Integer = 0
        Dim VastvaggArbete As Integer = 0

        Dim LeakFlow_In As Double
        Dim LeakFlow_Out As Double
        Dim LeakFlow_In_UN As Double
        Dim LeakFlow_Out_UN As Double
        Dim LeakFlow_In_D As Double
        Dim LeakFlow_Out_D As Double
        Dim OutdoorTemp As Double
        Dim IndoorTemp As Double
        Dim IndoorToOutdoorTemp As Double
        Dim Windspeed As Double
        Dim Rho As Double
        Dim Flow_from_Aux As Double
        Dim Flow_from_A As Double
        Dim Flow_from_D As Double
        Dim LuftFlödesAssist As Double
        Dim LuftFlödesUN As Double
        Dim DeltaP As Double
        Dim Change_direction As Boolean = False
        LeakFlow_In = 0
        LeakFlow_Out = 0
        Dim DataOut As Double = 0
        ' A fresh Våning(0) is made on each call, so it holds only this run's per-facade sums over
        ' all floors.
        Våning(0) = New Geometri_Våningsplan_Class(Me, 0, 0)
        Dim IterationText As String
        Dim AllFlow_m3ph As Double
        Dim AllFlow_lpsph As Double
        Dim DeltaAir As Double = 0
        Dim MV_Index As Integer
        Dim FasIndex As Integer
        For YearNr = 1 To Solution.SCHEDULE.NrOfYear
            For M = 1 To 12
                ' Example: year 2, July gives MV_Index 19, while climate data is still read by
                ' calendar month 7.
                MV_Index = (YearNr - 1) * 12 + M
                FasIndex = Solution.SCHEDULE.MV(MV_Index).FasIndex

                ' These phases have no leakage entries, so leakage and air change are set to zero
                ' without any search.
                If FasIndex = 0 Or FasIndex = 4 Then
                    For Prop = 1 To 3
                        LuftOmsättning(Prop, MV_Index) = 0
                        LeakFlow_In_m3ph(Prop, MV_Index) = 0
                        LeakFlow_Out_m3ph(Prop, MV_Index) = 0
                        LuftOmsättning(Prop, MV_Index) = 0
                    Next
                Else
                    ' With no leakage area on roof, wall or window, only fans move air.
                    ' Fan_Flow_Data in l/s times 3.6 gives m³/h, so 500 l/s gives 1800 m³/h and
                    ' 1800/5880 ≈ 0.31 air changes per hour.
                    If ALT(1).GEOMETRI.Leakage_Roof(FasIndex).AA = 0.0 And ALT(1).GEOMETRI.Leakage_Wall(FasIndex).AA = 0.0 And ALT(1).GEOMETRI.Leakage_Window(FasIndex).AA = 0.0 Then
                        DeltaAir = 0
                        For VåningsIndex = 1 To ALT(1).GEOMETRI.AntalVåningar
                            DeltaAir = DeltaAir + ALT(1).GEOMETRI.Våning(VåningsIndex).Fan_Flow_Data(FasIndex)
                        Next
                        Dim Luftflöde As Double = DeltaAir * 3.6 / LuftVolym
                        For Prop = 1 To 3
                            LeakFlow_In_m3ph(Prop, MV_Index) = 0
                            LeakFlow_Out_m3ph(Prop, MV_Index) = 0
                            LuftOmsättning(Prop, MV_Index) = Luftflöde
                        Next

                    Else


                        ' Each of the three climate cases gets its own search. The outdoor
                        ' temperature and density change with the case, while indoor temperature
                        ' and wind speed do not.
                        For Prop_index = 1 To 3
                            IndoorTemp = ALT(1).SCHEDULE.MV(MV_Index).IndoorTemp
                            OutdoorTemp = CLIMATE.MonthData(M).DrybulbTemp(Prop_index)
                            IndoorToOutdoorTemp = IndoorTemp - OutdoorTemp
                            Windspeed = CLIMATE.MonthData(M).Windspeed
                            Rho = CLIMATE.MonthData(M).OutdoorAirDensity(Prop_index)
                            ' Coarse search: try 500, 400 … down to −500 until inflow exceeds
                            ' outflow. YtterlimitForCalc ends 100 above the hit; a hit at 200
                            ' gives 300, and with no hit at all it ends at −400.
                            Dim YtterlimitForCalc As Double = 500
                            Dim Bastryck As Integer = 500
                            Do
                                IterationText = ""
                                ' The trial value is written into ALT(1).GEOMETRI.Bastryck before
                                ' the floors are called, and the floor totals are zeroed so each
                                ' trial sums fresh.
                                ALT(1).GEOMETRI.Bastryck(Prop_index, MV_Index) = Bastryck
                                LeakFlow_In_m3ph(Prop_index, MV_Index) = 0
                                LeakFlow_Out_m3ph(Prop_index, MV_Index) = 0
                                For i = 1 To AntalVåningar
                                    Call Våning(i).CalcFlow_Vån(Prop_index, FasIndex, M, IndoorTemp, OutdoorTemp, IndoorToOutdoorTemp, Rho, Windspeed, MV_Index, i)
                                    LeakFlow_In = Våning(i).LeakFlow_In_m3ph(Prop_index, MV_Index)
                                    LeakFlow_Out = Våning(i).LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                    LeakFlow_In_m3ph(Prop_index, MV_Index) = LeakFlow_In_m3ph(Prop_index, MV_Index) + Våning(i).LeakFlow_In_m3ph(Prop_index, MV_Index)
                                    LeakFlow_Out_m3ph(Prop_index, MV_Index) = LeakFlow_Out_m3ph(Prop_index, MV_Index) + Våning(i).LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                Next
                                YtterlimitForCalc = Bastryck + 100
                                LeakFlow_In_UN = LeakFlow_In_m3ph(Prop_index, MV_Index)
                                LeakFlow_Out_UN = LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                If LeakFlow_In_m3ph(Prop_index, MV_Index) > LeakFlow_Out_m3ph(Prop_index, MV_Index) Then Exit Do
                                Bastryck = Bastryck - 100
                            Loop While Bastryck >= -500
                            ' Medium search: 10 Pa steps down across the 100 Pa band. A hit at 250
                            ' leaves YtterlimitForCalc at 260; with no hit it ends 10 above the
                            ' last value tried.
                            For Index_ = YtterlimitForCalc To YtterlimitForCalc - 100 Step -10
                                IterationText = ""
                                ALT(1).GEOMETRI.Bastryck(Prop_index, MV_Index) = Index_
                                LeakFlow_In_m3ph(Prop_index, MV_Index) = 0
                                LeakFlow_Out_m3ph(Prop_index, MV_Index) = 0
                                For i = 1 To AntalVåningar
                                    Call Våning(i).CalcFlow_Vån(Prop_index, FasIndex, M, IndoorTemp, OutdoorTemp, IndoorToOutdoorTemp, Rho, Windspeed, MV_Index, i)
                                    LeakFlow_In = Våning(i).LeakFlow_In_m3ph(Prop_index, MV_Index)
                                    LeakFlow_Out = Våning(i).LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                    LeakFlow_In_m3ph(Prop_index, MV_Index) = LeakFlow_In_m3ph(Prop_index, MV_Index) + Våning(i).LeakFlow_In_m3ph(Prop_index, MV_Index)
                                    LeakFlow_Out_m3ph(Prop_index, MV_Index) = LeakFlow_Out_m3ph(Prop_index, MV_Index) + Våning(i).LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                Next
                                YtterlimitForCalc = Index_ + 10
                                LeakFlow_In_UN = LeakFlow_In_m3ph(Prop_index, MV_Index)
                                LeakFlow_Out_UN = LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                If LeakFlow_In_m3ph(Prop_index, MV_Index) > LeakFlow_Out_m3ph(Prop_index, MV_Index) Then Exit For
                            Next
                            ' Fine search: 1 Pa steps across the 10 Pa band. A hit at 257 leaves
                            ' YtterlimitForCalc at 258, which becomes the starting point for the
                            ' bisection.
                            For Index_ = YtterlimitForCalc To YtterlimitForCalc - 10 Step -1
                                IterationText = ""
                                ALT(1).GEOMETRI.Bastryck(Prop_index, MV_Index) = Index_
                                LeakFlow_In_m3ph(Prop_index, MV_Index) = 0
                                LeakFlow_Out_m3ph(Prop_index, MV_Index) = 0
                                For i = 1 To AntalVåningar
                                    Call Våning(i).CalcFlow_Vån(Prop_index, FasIndex, M, IndoorTemp, OutdoorTemp, IndoorToOutdoorTemp, Rho, Windspeed, MV_Index, i)
                                    LeakFlow_In = Våning(i).LeakFlow_In_m3ph(Prop_index, MV_Index)
                                    LeakFlow_Out = Våning(i).LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                    LeakFlow_In_m3ph(Prop_index, MV_Index) = LeakFlow_In_m3ph(Prop_index, MV_Index) + Våning(i).LeakFlow_In_m3ph(Prop_index, MV_Index)
                                    LeakFlow_Out_m3ph(Prop_index, MV_Index) = LeakFlow_Out_m3ph(Prop_index, MV_Index) + Våning(i).LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                Next
                                YtterlimitForCalc = Index_ + 1
                                LeakFlow_In_UN = LeakFlow_In_m3ph(Prop_index, MV_Index)
                                LeakFlow_Out_UN = LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                If LeakFlow_In_m3ph(Prop_index, MV_Index) > LeakFlow_Out_m3ph(Prop_index, MV_Index) Then Exit For
                            Next
                            ' The trace starts with the whole-number start value and then gets one
                            ' digit per bisection step: "0" when pressure was raised, "1" when it
                            ' was lowered.
                            ALT(1).GEOMETRI.ItterationString(Prop_index, MV_Index) = Format(YtterlimitForCalc, "0") & " -> "
                            ALT(1).GEOMETRI.Bastryck(Prop_index, MV_Index) = YtterlimitForCalc
                            ' Bisection: the first step is half the start value, and each pass
                            ' halves it. Starting at 258 gives a first step of 129, and about 17
                            ' passes follow before the step drops below 0.001. A start of 0 gives
                            ' a zero step and ends after one pass.
                            Dim DeltaDeltaP As Double = Math.Abs(YtterlimitForCalc / 2.0)
                            Do
                                LeakFlow_In_m3ph(Prop_index, MV_Index) = 0
                                LeakFlow_Out_m3ph(Prop_index, MV_Index) = 0
                                For i = 1 To AntalVåningar
                                    Call Våning(i).CalcFlow_Vån(Prop_index, FasIndex, M, IndoorTemp, OutdoorTemp, IndoorToOutdoorTemp, Rho, Windspeed, MV_Index, i)
                                    LeakFlow_In = Våning(i).LeakFlow_In_m3ph(Prop_index, MV_Index)
                                    LeakFlow_Out = Våning(i).LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                    LeakFlow_In_m3ph(Prop_index, MV_Index) = LeakFlow_In_m3ph(Prop_index, MV_Index) + Våning(i).LeakFlow_In_m3ph(Prop_index, MV_Index)
                                    LeakFlow_Out_m3ph(Prop_index, MV_Index) = LeakFlow_Out_m3ph(Prop_index, MV_Index) + Våning(i).LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                Next
                                LeakFlow_In = LeakFlow_In_m3ph(Prop_index, MV_Index)
                                LeakFlow_Out = LeakFlow_Out_m3ph(Prop_index, MV_Index)
                                ' More inflow than outflow raises the base pressure and less
                                ' lowers it, steering toward the pressure at which the two
                                ' balance.
                                If LeakFlow_In > LeakFlow_Out Then
                                    ALT(1).GEOMETRI.Bastryck(Prop_index, MV_Index) = ALT(1).GEOMETRI.Bastryck(Prop_index, MV_Index) + DeltaDeltaP
                                    ALT(1).GEOMETRI.ItterationString(Prop_index, MV_Index) = ALT(1).GEOMETRI.ItterationString(Prop_index, MV_Index) & "0"
                                Else
                                    ALT(1).GEOMETRI.Bastryck(Prop_index, MV_Index) = ALT(1).GEOMETRI.Bastryck(Prop_index, MV_Index) - DeltaDeltaP
                                    ALT(1).GEOMETRI.ItterationString(Prop_index, MV_Index) = ALT(1).GEOMETRI.ItterationString(Prop_index, MV_Index) & "1"
                                End If
                                DeltaDeltaP = DeltaDeltaP / 2.0
                                ' Change_direction becomes True after the first pass of the first
                                ' search and is never reset. From then on, every pass of each
                                ' matching search appends one row to its BasePressure column.
                                If Change_direction = True Then

                                    If M = 1 And Prop_index = 2 And FasIndex = 1 And Huvudkolumn_arbete < 100 Then
                                        BasePressure(Huvudkolumn_arbete, 1) = LeakFlow_In_m3ph(Prop_index, MV_Index) / 100
                                        Huvudkolumn_arbete = Huvudkolumn_arbete + 1

                                    End If
                                    If M = 1 And Prop_index = 2 And FasIndex = 2 And Bottenkolumn_arbete < 100 Then
                                        BasePressure(Bottenkolumn_arbete, 2) = LeakFlow_In_m3ph(Prop_index, MV_Index) / 100
                                        Bottenkolumn_arbete = Bottenkolumn_arbete + 1
                                    End If
                                    If M = 1 And Prop_index = 2 And FasIndex = 3 And SoderkolumnArbete < 100 Then
                                        BasePressure(SoderkolumnArbete, 3) = LeakFlow_In_m3ph(Prop_index, MV_Index) / 100
                                        SoderkolumnArbete = SoderkolumnArbete + 1
                                    End If
                                    If M = 7 And Prop_index = 2 And FasIndex = 1 And Norrekolumn_arbete < 100 Then
                                        BasePressure(Norrekolumn_arbete, 4) = LeakFlow_In_m3ph(Prop_index, MV_Index) / 100
                                        Norrekolumn_arbete = Norrekolumn_arbete + 1
                                    End If
                                    If M = 7 And Prop_index = 2 And FasIndex = 2 And OstvaggArbete < 100 Then
                                        BasePressure(OstvaggArbete, 5) = LeakFlow_In_m3ph(Prop_index, MV_Index) / 100
                                        OstvaggArbete = OstvaggArbete + 1
                                    End If
                                    If M = 7 And Prop_index = 2 And FasIndex = 3 And VastvaggArbete < 100 Then
                                        BasePressure(VastvaggArbete, 6) = LeakFlow_In_m3ph(Prop_index, MV_Index) / 100
                                        VastvaggArbete = VastvaggArbete + 1
                                    End If
                                End If
                                Change_direction = True
                            Loop Until Math.Abs(DeltaDeltaP) < 0.001

                            ' For each facade 1–5, the per-floor part flows (aux, facade, window,
                            ' total) are summed into Våning(0), so the whole-building figures can
                            ' be read from one object.
                            For Fasad_Index = 1 To 5
                                Flow_from_Aux = 0
                                Flow_from_A = 0
                                Flow_from_D = 0
                                LuftFlödesUN = 0

                                For i = 1 To AntalVåningar
                                    Flow_from_Aux = Flow_from_Aux + Våning(i).Fasade(Fasad_Index).Parts.Aux.Airflow_m3ph(Prop_index, MV_Index)
                                    Flow_from_A = Flow_from_A + Våning(i).Fasade(Fasad_Index).Parts.Facade.Airflow_m3ph(Prop_index, MV_Index)
                                    Flow_from_D = Flow_from_D + Våning(i).Fasade(Fasad_Index).Parts.Fönster.Airflow_m3ph(Prop_index, MV_Index)
                                    LuftFlödesUN = LuftFlödesUN + Våning(i).Fasade(Fasad_Index).Parts.Total.Airflow_m3ph(Prop_index, MV_Index)
                                Next
                                Våning(0).Fasade(Fasad_Index).Parts.Aux.Airflow_m3ph(Prop_index, MV_Index) = Flow_from_Aux
                                Våning(0).Fasade(Fasad_Index).Parts.Facade.Airflow_m3ph(Prop_index, MV_Index) = Flow_from_A
                                Våning(0).Fasade(Fasad_Index).Parts.Fönster.Airflow_m3ph(Prop_index, MV_Index) = Flow_from_D
                                Våning(0).Fasade(Fasad_Index).Parts.Total.Airflow_m3ph(Prop_index, MV_Index) = LuftFlödesUN

                            Next
                            'Och nu till 0 Lista 

                            LeakFlow_In = LeakFlow_In_m3ph(Prop_index, MV_Index) + DataOut
                            LeakFlow_Out = LeakFlow_Out_m3ph(Prop_index, MV_Index) + DataOut

                            ' The leak flow is taken as the inflow at the balance found above, and
                            ' it is divided by 3.6 to give l/s.
                            LeakFlow_m3ph(Prop_index, MV_Index) = LeakFlow_In
                            LeakFlow_lps(Prop_index, MV_Index) = LeakFlow_m3ph(Prop_index, MV_Index) / 3.6

                            ' Fan flow is summed over all floors for this phase in l/s, then
                            ' multiplied by 3.6 to give m³/h, so it can be added to the leak flow
                            ' in both units.
                            DeltaAir = 0
                            For VåningsIndex = 1 To ALT(1).GEOMETRI.AntalVåningar
                                DeltaAir = DeltaAir + ALT(1).GEOMETRI.Våning(VåningsIndex).Fan_Flow_Data(FasIndex)
                            Next
                            Fan_Flow_lps(Prop_index, MV_Index) = DeltaAir
                            Fan_Flow_m3ph(Prop_index, MV_Index) = DeltaAir * 3.6
                            Sum_Flow_m3ph(Prop_index, MV_Index) = Fan_Flow_m3ph(Prop_index, MV_Index) + LeakFlow_m3ph(Prop_index, MV_Index)
                            Sum_Flow_lps(Prop_index, MV_Index) = Fan_Flow_lps(Prop_index, MV_Index) + LeakFlow_lps(Prop_index, MV_Index)

                            ' Air change is total flow over volume. For example, 100 l/s leak plus
                            ' 500 l/s fan gives 2160 m³/h, and 2160/5880 ≈ 0.37 per hour.
                            AllFlow_lpsph = LeakFlow_lps(Prop_index, MV_Index) + Fan_Flow_lps(Prop_index, MV_Index)
                            AllFlow_m3ph = AllFlow_lpsph * 3.6
                            LuftOmsättning(Prop_index, MV_Index) = AllFlow_m3ph / LuftVolym
                        Next
                    End If
                End If
            Next
        Next
    End Sub
End Class
