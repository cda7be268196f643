''' <summary>
''' Holds a building's leakage settings and results, and turns temperatures, wind and pressures into
''' leakage flows. Zero sets the defaults. LoadFormFileString and LoadData call Zero and then fill
''' fields by name from GS.Part, Savedata appends the same names to GS.All around DVAIR's nested
''' block, and CopyOf duplicates another instance. HandleWallData, HandleWindowData and
''' HandleRoofData check an opening against ALT(1).GEOMETRI and return report text. CalcOneYear
''' fills CLIMATE tables and the monthly arrays through the Get_* helpers, while Get_FlowRoof,
''' aGet_FlowWall and Get_FlowWall combine a quadratic-root strip term with a square-root leakage
''' term.
''' </summary>
Public Class Ventilation_Class
    ''' <summary>
    ''' Written by Savedata and read back by LoadFormFileString. Zero does not reset it and CopyOf
    ''' does not copy it, so each instance keeps its own value through both.
    ''' </summary>
    Public Version As String = "1.1"

    ''' <summary>
    ''' Act, Fas, Floor and Month are saved, loaded, copied and set to 0 by Zero. Inside CalcOneYear
    ''' the Fas parameter hides the Fas field.
    ''' </summary>
    Public Act As Integer
    Public Fas As Integer
    Public Floor As Integer
    Public Month As Integer

    ''' <summary>
    ''' Nested object persisted within this block. LoadFormFileString hands the "DVAIR" entry to
    ''' DVAIR's own loader, Savedata writes DVAIR's block just before this block's END line, and
    ''' Zero resets it before X, y and z are recomputed from it.
    ''' </summary>
    Public DVAIR As New DataAir_Class
    ''' <summary>
    ''' Sbredd_*, Sdjup_*, Ab_* and Al_* describe one border strip each for window, wall and roof.
    ''' Ventilation_Point_Calc combines them as (Ab + Al) * 2 * Sbredd / (Ab * Al), which is
    ''' perimeter times strip width over rectangle area.
    ''' </summary>
    Public Sbredd_Win As Double = 0.01  'avstand mellan I och Ute
    Public Sbredd_Wall As Double = 0.001 'avstand mellan I och Ute
    Public Sbredd_Roof As Double = 0.001 'avstand mellan I och Ute
    Public Sdjup_Win As Double = 0.1 'spaltdjupet på marga tuber i en tätningsspalt [m]
    Public Sdjup_Wall As Double = 0.1
    Public Sdjup_Roof As Double = 0.1
    Public Ab_Win As Double = 1
    Public Ab_Wall As Double = 1.2
    Public Ab_Roof As Double = 24
    Public Al_Win As Double = 1.5
    Public Al_Wall As Double = 3
    Public Al_Roof As Double = 24
    ''' <summary>
    ''' Set only from stored data, CopyOf or Zero (which sets 0). Methods with a parameter or local
    ''' of the same name hide this field.
    ''' </summary>
    Private DynamiskViskositet As Double

    ''' <summary>
    ''' Building_Width and Building_Length size the roof area in Get_FlowRoof. WindowArea is a
    ''' percentage that the wall flow methods turn into Wsh = WindowArea / 100, so the default 25
    ''' gives a window share of 0.25 and a remainder of 0.75.
    ''' </summary>
    Public Building_Width As Double = 25
    Public Building_Length As Double = 21
    Public WindowArea As Double = 25

    ''' <summary>
    ''' Each Month_* array has 101 slots (0..100). CalcOneYear indexes Month_Skorstenstryck and
    ''' Month_Outdoor_Density by (year - 1) * 12 + month, but Month_FlowRoof and Month_FlowWall by
    ''' month only.
    ''' </summary>
    Private Month_FlowRoof(100) As Double
    Private Month_FlowWall(100) As Double
    Private Month_DynamiskViskositet(100) As Double
    Private Month_Outdoor_Density(100) As Double
    Private Month_Skorstenstryck(100) As Double
    ''' <summary>
    ''' Per-floor heights in metres, read from index 1 upward by CalcOneYear and at index 8 by
    ''' aGet_FlowWall and xb. The array therefore needs at least MaxFloor + 1 and at least 9
    ''' elements; the default has 18. Zero replaces it with a new 18-element array.
    ''' </summary>
    Public FloorHeight() As Double = {2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8}

    ''' <summary>
    ''' Set to 0 by Zero and again on every pass of CalcOneYear; any other value comes only from
    ''' loaded or copied data.
    ''' </summary>
    Private AreaPerArea As Double

    ''' <summary>
    ''' Each holds 9999 until Ventilation_Point_Calc stores its strip-area ratio, and Zero puts 9999
    ''' back. With the defaults the ratios are about 0.0333 for windows, 0.00233 for walls and
    ''' 0.000167 for roofs.
    ''' </summary>
    Public Summa_Win_Resultat As Double = 9999
    Public Summa_Wall_Resultat As Double = 9999
    Public Summa_Roof_Resultat As Double = 9999

    ''' <summary>
    ''' CalcOneYear writes indexes 1..5, one per part, each as Bm(i) * H(i) * St(i). For example,
    ''' part 2 with the defaults gives 0.2 * 0.2 * 19 = 0.76.
    ''' </summary>
    Public BeräknadÖvrigLäckarea(5) As Double
    ''' <summary>
    ''' CalcOneYear writes only indexes 1..5 and overwrites each one on every month and year pass,
    ''' so after a run each holds the value from the last pass.
    ''' </summary>
    Public ResulterandeTryck(100) As Double
    Public UE_General_Use As Boolean = True
    ''' <summary>
    ''' Indexes 1..5 hold the same defaults as the five UE_*_General scalars below, in their
    ''' declaration order, and slot 0 is 0. CalcOneYear reads this array and not the scalars; the
    ''' two are stored separately, so changing one does not update the other.
    ''' </summary>
    Public UE_General() As Double = {0, -0.5, 0.7, -0.5, -0.6, -0.6}
    Public UE_Roof_General As Double = -0.5             'tak
    Public UE_Lovart_General As Double = 0.7            'Vägg Lovardsida
    Public UE_Lä_General As Double = -0.5               'Vägg Lä sida
    Public UE_Side_1_General As Double = -0.6           'Vägg
    Public UE_Side_2_General As Double = -0.6           'Vägg
    ''' <summary>
    ''' Flow_BasePressure and Bastryck share one default. CalcOneYear resets the Bastryck field to
    ''' this literal on every pass and Get_FlowWall adds the field into its pressure, so a loaded
    ''' Bastryck lasts only until CalcOneYear runs.
    ''' </summary>
    Public Flow_BasePressure As Double = 34.6691766080666
    Public OutdoorDensity_General_Use As Boolean = True
    Public OutdoorDensity_General As Double = 1.35
    Public RefAverageWind_General_Use As Boolean = True
    Public RefAverageWind_General As Double = 5
    Public IndoorTemp As Double = 20
    Public Flow_Wind As Double = 5
    ''' <summary>
    ''' Top floor for CalcOneYear, which counts down from here to 1; a value of 0 makes that loop
    ''' run zero times. The declaration gives 4 but Zero sets 0, so after either loader MaxFloor is
    ''' 0 unless the stored data supplies it.
    ''' </summary>
    Public MaxFloor As Integer = 4
    Public Bastryck As Double = 34.6691766080666

    ''' <summary>
    ''' Per-part arrays with a placeholder at index 0 and parts 1..5. CopyOf loops to
    ''' UBound(Source.Bm) over all twelve parallel arrays from Bm to ResultWindPressure, so every
    ''' one of them needs at least that many elements in both objects.
    ''' </summary>
    Public Bm() As Double = {0, 0.2, 0.2, 0.2, 0.2, 0.2}
    Public H() As Double = {0, 0.2, 0.2, 0.2, 0.2, 0.2}
    Public St() As Double = {0, 1, 19, 4, 23, 8}
    ''' <summary>
    ''' The two flag arrays differ only at part 1, which is set on the top floor and not on mid
    ''' floors. CalcOneYear follows the same pattern by handling i = 1 only when FloorNr = MaxFloor.
    ''' </summary>
    Public PartExist_TopFloor() As Boolean = {False, True, True, True, True, True}
    Public PartExist_MidFloor() As Boolean = {False, False, True, True, True, True}

    Public SBredd() As Double = {0, 1.35, 1.35, 1.35, 1.35, 1.35} 'avstand mellan I och Ute
    Public SDjup() As Double = {0, 1.35, 1.35, 1.35, 1.35, 1.35} 'avstand mellan I och Ute
    Public AirDensity() As Double = {0, 1.35, 1.35, 1.35, 1.35, 1.35}
    Public AirDensityDiff() As Double = {0, 1.35, 1.35, 1.35, 1.35, 1.35}
    Public FormFaktor() As Double = {0, 1.35, 1.35, 1.35, 1.35, 1.35}
    Public AverageWind() As Double = {0, 1.35, 1.35, 1.35, 1.35, 1.35}
    ''' <summary>
    ''' Ventilation_Point_Calc writes ResultWindPressure(count) = FormFaktor * AirDensity *
    ''' AverageWind² / 2. With all three at 1.35 that is 1.35⁴ / 2 ≈ 1.66.
    ''' </summary>
    Public ResultWindPressure() As Double = {0, 1.35, 1.35, 1.35, 1.35, 1.35}

    ''' <summary>
    ''' Read only by Ventilation_Point_Calc. Get_Skorstens_Pressure, Get_FlowWall and TestRef use
    ''' the literal 0.043, so changing this field does not change their results.
    ''' </summary>
    Public AllmännaGaskonstant As Double = 0.043
    ''' <summary>
    ''' DeltaTempOutAndIn and HeightOfFloor feed Ventilation_Point_Calc's AirDensity product, which
    ''' is 0.043 * 15.5 * 2.8 ≈ 1.8662 with the defaults. TestRef and CalcTopFloor declare locals
    ''' named HeightOfFloor that hide this field.
    ''' </summary>
    Public DeltaTempOutAndIn As Double = 15.5
    Public HeightOfFloor As Double = 2.8
    Public The_Flow_BasePressure As Double = 0
    Public ResultVindtryckPåYtan As Double
    ''' <summary>
    ''' Get_FlowWall overwrites this field on every call and Ventilation_Point_Calc reads it.
    ''' TestRef declares a local of the same name, but that local does not stop Get_FlowWall from
    ''' writing the field.
    ''' </summary>
    Public SkorstensTryck As Double
    ''' <summary>
    ''' CalcOneYear sets this to 1 when the monthly value is positive and to 0 otherwise, then uses
    ''' it as a multiplier, so ResulterandeTryck(i) is zero whenever the flag is 0.
    ''' </summary>
    Public SkorstensTryck_Exist As Integer
    Public AreaPressure As Double
    Public R As Double = 8.3144621  'Uiversellagaskonstanten (J /mol /K)
    ''' <summary>
    ''' Field initializers run in declaration order, so DVAIR, declared above, already exists when
    ''' X, y and z call into it. Placing these three before DVAIR would throw a
    ''' NullReferenceException at construction. Zero repeats the same three calls.
    ''' </summary>
    Public X As Double = DVAIR.DynamicViscosity_yPas(1.23)
    Public y As Double = DVAIR.DynamicViscosity_yPas(13)
    Public z As Double = DVAIR.DynamicViscosity_yPas(1.23)


    ''' <summary>
    ''' Slot 0 is a placeholder and slots 1..12 hold one value per month. The indoor array has 17
    ''' slots after slot 0, so the two arrays differ in length, and CopyOf reconciles them.
    ''' </summary>
    Public StandartData_OutdoorTemperature() As Double = {0, -0.5, -0.8, 1.6, 5.3, 10.9, 14.5, 16.2, 16, 12.3, 8.5, 4.2, 1.2}
    Public StandartData_IndoorTemperature() As Double = {0, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15}

    Public OkDate As Date = "2000-01-01 12:00:00"

    ''' <summary>
    ''' Calls Zero, then walks GS.Part from StartIndex and dispatches on each entry's Name to a
    ''' loader that reads the value and returns the next index. Meeting "End Block Climate" returns
    ''' that index to the caller. If GS.Part is Nothing, or the loop ends because Index reaches
    ''' GS.Nr or passes the part count, the function returns the Integer default 0.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        Dim Index As Integer
        Dim nr As Integer
        If GS.Part Is Nothing = False Then
            ' Zero runs first, so a field missing from the stored block gets its default rather
            ' than a value left over from earlier use.
            Zero()
            Index = StartIndex
            nr = 0
            Dim PartCount As Integer = GS.Part.Count
            ' Each loader returns the index after what it consumed, so the loop has no increment
            ' of its own; only unknown names step forward by one.
            While Index < GS.Nr And Index <= PartCount
                Select Case GS.Part(Index).Name
                    Case "Version" : Index = Load_Var_S(Index, Version)
                    Case "Act" : Index = Load_Var_S(Index, Act)
                    Case "Fas" : Index = Load_Var_S(Index, Fas)
                    Case "Floor" : Index = Load_Var_S(Index, Floor)
                    Case "Month" : Index = Load_Var_S(Index, Month)

                    ' DVAIR's loader consumes its nested entries and returns the index that
                    ' follows them.
                    Case "DVAIR" : Index = DVAIR.LoadFormFileString(Index)
                    Case "Sbredd_Win" : Index = Load_Var_S(Index, Sbredd_Win)
                    Case "Sbredd_Wall" : Index = Load_Var_S(Index, Sbredd_Wall)
                    Case "Sbredd_Roof" : Index = Load_Var_S(Index, Sbredd_Roof)

                    Case "Sdjup_Win" : Index = Load_Var_S(Index, Sdjup_Win)
                    Case "Sdjup_Wall" : Index = Load_Var_S(Index, Sdjup_Wall)
                    Case "Sdjup_Roof" : Index = Load_Var_S(Index, Sdjup_Roof)

                    Case "Ab_Win" : Index = Load_Var_S(Index, Ab_Win)
                    Case "Ab_Wall" : Index = Load_Var_S(Index, Ab_Wall)
                    Case "Ab_Roof" : Index = Load_Var_S(Index, Ab_Roof)

                    Case "Al_Win" : Index = Load_Var_S(Index, Al_Win)
                    Case "Al_Wall" : Index = Load_Var_S(Index, Al_Wall)
                    Case "Al_Roof" : Index = Load_Var_S(Index, Al_Roof)

                    Case "DynamiskViskositet" : Index = Load_Var_S(Index, DynamiskViskositet)

                    Case "Building_Width" : Index = Load_Var_S(Index, Building_Width)

                    Case "Building_Length" : Index = Load_Var_S(Index, Building_Length)
                    Case "WindowArea" : Index = Load_Var_S(Index, WindowArea)

                    Case "Month_FlowRoof" : Index = Load_Array_1_D(Index, Month_FlowRoof)
                    Case "Month_FlowWall" : Index = Load_Array_1_D(Index, Month_FlowWall)

                    Case "Month_DynamiskViskositet" : Index = Load_Array_1_D(Index, Month_DynamiskViskositet)
                    Case "Month_Outdoor_Density" : Index = Load_Array_1_D(Index, Month_Outdoor_Density)

                    Case "Month_Skorstenstryck" : Index = Load_Array_1_D(Index, Month_Skorstenstryck)

                    Case "FloorHeight" : Index = Load_Array_1_D(Index, FloorHeight)

                    Case "AreaPerArea" : Index = Load_Var_D(Index, AreaPerArea)

                    Case "Summa_Win_Resultat" : Index = Load_Var_S(Index, Summa_Win_Resultat)
                    Case "Summa_Wall_Resultat" : Index = Load_Var_S(Index, Summa_Wall_Resultat)
                    Case "Summa_Roof_Resultat" : Index = Load_Var_S(Index, Summa_Roof_Resultat)

                    Case "BeräknadÖvrigLäckarea" : Index = Load_Array_1_D(Index, BeräknadÖvrigLäckarea)
                    Case "ResulterandeTryck" : Index = Load_Array_1_D(Index, ResulterandeTryck)

                    ' Boolean fields use Load_Var_B and Load_Array_1_B, matching Save_Var_B and
                    ' Save_Array_1_B in Savedata.
                    Case "UE_General_Use" : Index = Load_Var_B(Index, UE_General_Use)
                    Case "UE_General" : Index = Load_Array_1_D(Index, UE_General)
                    Case "UE_Roof_General" : Index = Load_Var_S(Index, UE_Roof_General)
                    Case "UE_Lovart_General" : Index = Load_Var_S(Index, UE_Lovart_General)
                    Case "UE_Lä_General" : Index = Load_Var_S(Index, UE_Lä_General)
                    Case "UE_Side_1_General" : Index = Load_Var_S(Index, UE_Side_1_General)
                    Case "UE_Side_2_General" : Index = Load_Var_S(Index, UE_Side_2_General)
                    Case "Flow_BasePressure" : Index = Load_Var_S(Index, Flow_BasePressure)
                    Case "OutdoorDensity_General_Use" : Index = Load_Var_S(Index, OutdoorDensity_General_Use)
                    Case "OutdoorDensity_General" : Index = Load_Var_S(Index, OutdoorDensity_General)
                    Case "RefAverageWind_General_Use" : Index = Load_Var_S(Index, RefAverageWind_General_Use)
                    Case "RefAverageWind_General" : Index = Load_Var_S(Index, RefAverageWind_General)
                    Case "IndoorTemp" : Index = Load_Var_S(Index, IndoorTemp)
                    Case "Flow_Wind" : Index = Load_Var_S(Index, Flow_Wind)
                    Case "MaxFloor" : Index = Load_Var_S(Index, MaxFloor)
                    Case "Bastryck" : Index = Load_Var_S(Index, Bastryck)

                    Case "Bm" : Index = Load_Array_1_D(Index, Bm)
                    Case "H" : Index = Load_Array_1_D(Index, H)
                    Case "St" : Index = Load_Array_1_D(Index, St)
                    Case "PartExist_TopFloor" : Index = Load_Array_1_B(Index, PartExist_TopFloor)
                    Case "PartExist_MidFloor" : Index = Load_Array_1_B(Index, PartExist_MidFloor)

                    Case "SBredd" : Index = Load_Array_1_D(Index, SBredd)
                    Case "SDjup" : Index = Load_Array_1_D(Index, SDjup)

                    Case "AirDensity" : Index = Load_Array_1_D(Index, AirDensity)
                    Case "AirDensityDiff" : Index = Load_Array_1_D(Index, AirDensityDiff)
                    Case "FormFaktor" : Index = Load_Array_1_D(Index, FormFaktor)
                    Case "AverageWind" : Index = Load_Array_1_D(Index, AverageWind)

                    Case "ResultWindPressure" : Index = Load_Array_1_D(Index, ResultWindPressure)

                    Case "AllmännaGaskonstant" : Index = Load_Var_S(Index, AllmännaGaskonstant)
                    Case "DeltaTempOutAndIn" : Index = Load_Var_S(Index, DeltaTempOutAndIn)
                    Case "HeightOfFloor" : Index = Load_Var_S(Index, HeightOfFloor)
                    Case "The_Flow_BasePressure" : Index = Load_Var_S(Index, The_Flow_BasePressure)
                    Case "ResultVindtryckPåYtan" : Index = Load_Var_S(Index, ResultVindtryckPåYtan)
                    Case "SkorstensTryck" : Index = Load_Var_S(Index, SkorstensTryck)
                    Case "SkorstensTryck_Exist" : Index = Load_Var_S(Index, SkorstensTryck_Exist)
                    Case "AreaPressure" : Index = Load_Var_S(Index, AreaPressure)

                    Case "R" : Index = Load_Var_S(Index, R)
                    Case "X" : Index = Load_Var_S(Index, X)
                    Case "y" : Index = Load_Var_S(Index, y)
                    Case "z" : Index = Load_Var_S(Index, z)

                    Case "StandartData_OutdoorTemperature" : Index = Load_Array_1_D(Index, StandartData_OutdoorTemperature)
                    Case "StandartData_IndoorTemperature" : Index = Load_Array_1_D(Index, StandartData_IndoorTemperature)
                    ' Returns the index of the end marker itself, not the entry after it.
                    Case "End Block Climate" : Return Index
                    ' An unrecognised name shows a message and advances one entry, so a misspelt
                    ' key is reported but does not stop the load.
                    Case Else : MsgBox("Cant find Name = " & GS.Part(Index).Name) : Index += 1
                End Select
            End While
        End If
    End Function

    ''' <summary>
    ''' Appends this object's block to GS.All: a START line tagged Name:BlockId, one entry per
    ''' field, DVAIR's nested block, then an END line with the same tag. BlockId is incremented
    ''' first, so each call gets a new tag even for the same Name. An exception is shown in a
    ''' message box, and any text already appended stays in GS.All without its END line.
    ''' </summary>
    Public Sub Savedata(ByVal Name As String)
        Dim BlockName As String
        Try
            GS.BlockId += 1
            BlockName = Name & ":" & GS.BlockId
            GS.All += "<Block:" & BlockName & ">START</>" & vbCrLf


            ' The loaders match entries by name, so the order below can change as long as every
            ' entry comes before the block's end marker.
            GS.All += Save_Var_S("Version", Version, -1, -1)

            GS.All += Save_Var_S("Act", Act, -1, -1)
            GS.All += Save_Var_S("Fas", Fas, -1, -1)
            GS.All += Save_Var_S("Floor", Floor, -1, -1)
            GS.All += Save_Var_S("Month", Month, -1, -1)


            GS.All += Save_Var_S("Sbredd_Win", Sbredd_Win, -1, -1)
            GS.All += Save_Var_S("Sbredd_Wall", Sbredd_Wall, -1, -1)
            GS.All += Save_Var_S("Sbredd_Roof", Sbredd_Roof, -1, -1)

            GS.All += Save_Var_S("Sdjup_Win", Sdjup_Win, -1, -1)
            GS.All += Save_Var_S("Sdjup_Wall", Sdjup_Wall, -1, -1)
            GS.All += Save_Var_S("Sdjup_Roof", Sdjup_Roof, -1, -1)

            GS.All += Save_Var_S("Ab_Win", Ab_Win, -1, -1)
            GS.All += Save_Var_S("Ab_Wall", Ab_Wall, -1, -1)
            GS.All += Save_Var_S("Ab_Roof", Ab_Roof, -1, -1)

            GS.All += Save_Var_S("Al_Win", Al_Win, -1, -1)
            GS.All += Save_Var_S("Al_Wall", Al_Wall, -1, -1)
            GS.All += Save_Var_S("Al_Roof", Al_Roof, -1, -1)

            GS.All += Save_Var_S("DynamiskViskositet", DynamiskViskositet, -1, -1)

            GS.All += Save_Var_S("Building_Width", Building_Width, -1, -1)
            GS.All += Save_Var_S("Building_Length", Building_Length, -1, -1)
            GS.All += Save_Var_S("WindowArea", WindowArea, -1, -1)

            GS.All += Save_Array_1_D("Month_FlowRoof", Month_FlowRoof)
            GS.All += Save_Array_1_D("Month_FlowWall", Month_FlowWall)
            GS.All += Save_Array_1_D("Month_DynamiskViskositet", Month_DynamiskViskositet)
            GS.All += Save_Array_1_D("Month_Outdoor_Density", Month_Outdoor_Density)
            GS.All += Save_Array_1_D("Month_Skorstenstryck", Month_Skorstenstryck)
            GS.All += Save_Array_1_D("FloorHeight", FloorHeight)
            GS.All += Save_Var_S("AreaPerArea", AreaPerArea, -1, -1)

            GS.All += Save_Var_S("Summa_Win_Resultat", Summa_Win_Resultat, -1, -1)
            GS.All += Save_Var_S("Summa_Wall_Resultat", Summa_Wall_Resultat, -1, -1)
            GS.All += Save_Var_S("Summa_Roof_Resultat", Summa_Roof_Resultat, -1, -1)

            GS.All += Save_Array_1_D("BeräknadÖvrigLäckarea", BeräknadÖvrigLäckarea)
            GS.All += Save_Array_1_D("ResulterandeTryck", ResulterandeTryck)

            GS.All += Save_Var_B("UE_General_Use", UE_General_Use, -1, -1)
            GS.All += Save_Array_1_D("UE_General", UE_General)
            GS.All += Save_Var_S("UE_Roof_General", UE_Roof_General, -1, -1)
            GS.All += Save_Var_S("UE_Lovart_General", UE_Lovart_General, -1, -1)
            GS.All += Save_Var_S("UE_Lä_General", UE_Lä_General, -1, -1)
            GS.All += Save_Var_S("UE_Side_1_General", UE_Side_1_General, -1, -1)
            GS.All += Save_Var_S("UE_Side_2_General", UE_Side_2_General, -1, -1)

            GS.All += Save_Var_S("Flow_BasePressure", Flow_BasePressure, -1, -1)

            GS.All += Save_Var_S("OutdoorDensity_General_Use", OutdoorDensity_General_Use, -1, -1)
            GS.All += Save_Var_S("OutdoorDensity_General", OutdoorDensity_General, -1, -1)
            GS.All += Save_Var_S("RefAverageWind_General_Use", RefAverageWind_General_Use, -1, -1)
            GS.All += Save_Var_S("RefAverageWind_General", RefAverageWind_General, -1, -1)

            GS.All += Save_Var_S("IndoorTemp", IndoorTemp, -1, -1)
            GS.All += Save_Var_S("Flow_Wind", Flow_Wind, -1, -1)
            GS.All += Save_Var_S("MaxFloor", MaxFloor, -1, -1)
            GS.All += Save_Var_S("Bastryck", Bastryck, -1, -1)

            GS.All += Save_Array_1_D("Bm", Bm)
            GS.All += Save_Array_1_D("H", H)
            GS.All += Save_Array_1_D("St", St)
            GS.All += Save_Array_1_B("PartExist_TopFloor", PartExist_TopFloor)
            GS.All += Save_Array_1_B("PartExist_MidFloor", PartExist_MidFloor)

            GS.All += Save_Array_1_D("SBredd", SBredd)
            GS.All += Save_Array_1_D("SDjup", SDjup)

            GS.All += Save_Array_1_D("AirDensity", AirDensity)
            GS.All += Save_Array_1_D("AirDensityDiff", AirDensityDiff)
            GS.All += Save_Array_1_D("FormFaktor", FormFaktor)
            GS.All += Save_Array_1_D("AverageWind", AverageWind)

            GS.All += Save_Array_1_D("ResultWindPressure", ResultWindPressure)

            GS.All += Save_Var_S("AllmännaGaskonstant", AllmännaGaskonstant, -1, -1)
            GS.All += Save_Var_S("DeltaTempOutAndIn", DeltaTempOutAndIn, -1, -1)
            GS.All += Save_Var_S("HeightOfFloor", HeightOfFloor, -1, -1)
            GS.All += Save_Var_S("The_Flow_BasePressure", The_Flow_BasePressure, -1, -1)
            GS.All += Save_Var_S("ResultVindtryckPåYtan", ResultVindtryckPåYtan, -1, -1)
            GS.All += Save_Var_S("SkorstensTryck", SkorstensTryck, -1, -1)
            GS.All += Save_Var_S("SkorstensTryck_Exist", SkorstensTryck_Exist, -1, -1)
            GS.All += Save_Var_S("AreaPressure", AreaPressure, -1, -1)


            GS.All += Save_Var_S("R", R, -1, -1)
            GS.All += Save_Var_S("X", X, -1, -1)
            GS.All += Save_Var_S("y", y, -1, -1)
            GS.All += Save_Var_S("z", z, -1, -1)

            GS.All += Save_Array_1_D("StandartData_OutdoorTemperature", StandartData_OutdoorTemperature)
            GS.All += Save_Array_1_D("StandartData_IndoorTemperature", StandartData_IndoorTemperature)

            ' Written after every field of this object and before the END line, so DVAIR's entries
            ' fall inside this block.
            DVAIR.Savedata("DVAIR")
            GS.All += "<Block:" & BlockName & ">" & "END</>" & vbCrLf
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies every field except Version from Source: values go element by element into this
    ''' object's existing arrays, and the nested object is copied through DVAIR.CopyOf. Most arrays
    ''' are filled up to Source's upper bound, so this object's arrays must be at least as long. The
    ''' two temperature tables are the exception and are resized at the end.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As Ventilation_Class)

        Act = Source.Act
        Fas = Source.Fas
        Floor = Source.Floor
        ' Me is needed here because the local Month declared below hides the field inside this
        ' method.
        Me.Month = Source.Month

        DVAIR.CopyOf(Source.DVAIR)
        Sbredd_Win = Source.Sbredd_Win
        Sbredd_Wall = Source.Sbredd_Wall
        Sbredd_Roof = Source.Sbredd_Roof

        Sdjup_Win = Source.Sdjup_Win
        Sdjup_Wall = Source.Sdjup_Wall
        Sdjup_Roof = Source.Sdjup_Roof

        Ab_Win = Source.Ab_Win
        Ab_Wall = Source.Ab_Wall
        Ab_Roof = Source.Ab_Roof

        Al_Win = Source.Al_Win
        Al_Wall = Source.Al_Wall
        Al_Roof = Source.Al_Roof

        DynamiskViskositet = Source.DynamiskViskositet

        Building_Width = Source.Building_Width
        Building_Length = Source.Building_Length
        WindowArea = Source.WindowArea
        ' Only months 1 to 12 are copied. Slot 0 and slots 13 to 100, which CalcOneYear fills for
        ' later years, keep this object's own values.
        Dim Month As Integer
        For Month = 1 To 12
            Month_FlowRoof(Month) = Source.Month_FlowRoof(Month)
            Month_FlowWall(Month) = Source.Month_FlowWall(Month)
            Month_DynamiskViskositet(Month) = Source.Month_DynamiskViskositet(Month)
            Month_Outdoor_Density(Month) = Source.Month_Outdoor_Density(Month)
            Month_Skorstenstryck(Month) = Source.Month_Skorstenstryck(Month)
        Next

        ' The loop starts at 1, so FloorHeight(0) is not copied.
        For i As Integer = 1 To UBound(Source.FloorHeight)
            FloorHeight(i) = Source.FloorHeight(i)
        Next
        AreaPerArea = Source.AreaPerArea

        Summa_Win_Resultat = Source.Summa_Win_Resultat
        Summa_Wall_Resultat = Source.Summa_Wall_Resultat
        Summa_Roof_Resultat = Source.Summa_Roof_Resultat

        For i As Integer = 1 To UBound(Source.BeräknadÖvrigLäckarea)
            BeräknadÖvrigLäckarea(i) = Source.BeräknadÖvrigLäckarea(i)
        Next

        For i As Integer = 1 To UBound(Source.ResulterandeTryck)
            ResulterandeTryck(i) = Source.ResulterandeTryck(i)
        Next

        UE_General_Use = Source.UE_General_Use
        For i As Integer = 1 To UBound(Source.UE_General)
            UE_General(i) = Source.UE_General(i)
        Next

        UE_Roof_General = Source.UE_Roof_General
        UE_Lovart_General = Source.UE_Lovart_General
        UE_Lä_General = Source.UE_Lä_General
        UE_Side_1_General = Source.UE_Side_1_General
        UE_Side_2_General = Source.UE_Side_2_General

        Flow_BasePressure = Source.Flow_BasePressure
        OutdoorDensity_General_Use = Source.OutdoorDensity_General_Use
        OutdoorDensity_General = Source.OutdoorDensity_General
        RefAverageWind_General_Use = Source.RefAverageWind_General_Use
        RefAverageWind_General = Source.RefAverageWind_General

        IndoorTemp = Source.IndoorTemp
        Flow_Wind = Source.Flow_Wind
        MaxFloor = Source.MaxFloor
        Bastryck = Source.Bastryck
        ' One loop covers all twelve per-part arrays using Bm's bound, which is indexes 1 to 5
        ' with the defaults; slot 0 keeps its old value.
        For i As Integer = 1 To UBound(Source.Bm)
            Bm(i) = Source.Bm(i)
            H(i) = Source.H(i)
            St(i) = Source.St(i)
            PartExist_TopFloor(i) = Source.PartExist_TopFloor(i)
            PartExist_MidFloor(i) = Source.PartExist_MidFloor(i)
            SBredd(i) = Source.SBredd(i)
            SDjup(i) = Source.SDjup(i)
            AirDensity(i) = Source.AirDensity(i)
            AirDensityDiff(i) = Source.AirDensityDiff(i)
            FormFaktor(i) = Source.FormFaktor(i)
            AverageWind(i) = Source.AverageWind(i)
            ResultWindPressure(i) = Source.ResultWindPressure(i)

        Next

        AllmännaGaskonstant = Source.AllmännaGaskonstant
        DeltaTempOutAndIn = Source.DeltaTempOutAndIn
        HeightOfFloor = Source.HeightOfFloor
        The_Flow_BasePressure = Source.The_Flow_BasePressure
        ResultVindtryckPåYtan = Source.ResultVindtryckPåYtan
        SkorstensTryck = Source.SkorstensTryck
        SkorstensTryck_Exist = Source.SkorstensTryck_Exist
        AreaPressure = Source.AreaPressure

        R = Source.R
        X = Source.X
        y = Source.y
        z = Source.z

        ' n2 and n3 are read before any resizing, and afterwards n2 alone sets the size of this
        ' object's tables.
        Dim n1 As Integer = UBound(Source.Bm)
        Dim n2 As Integer = UBound(Source.StandartData_OutdoorTemperature)
        Dim n3 As Integer = UBound(Source.StandartData_IndoorTemperature)

        ' Source's shorter temperature table is grown with ReDim Preserve to the longer length,
        ' which changes Source itself. With the defaults n2 = 12 and n3 = 17, so Source's outdoor
        ' table gets zeros up to index 17.
        If n2 > n3 Then ReDim Preserve Source.StandartData_IndoorTemperature(n2)
        If n3 > n2 Then ReDim Preserve Source.StandartData_OutdoorTemperature(n3)

        ' Both of this object's tables get upper bound n2, which is 12 with the defaults. The
        ' indoor table is therefore cut to the outdoor length, and only indexes 1..n2 are copied.
        ReDim Preserve StandartData_OutdoorTemperature(n2)
        ReDim Preserve StandartData_IndoorTemperature(n2)
        For i As Integer = 1 To n2
            StandartData_OutdoorTemperature(i) = Source.StandartData_OutdoorTemperature(i)
            StandartData_IndoorTemperature(i) = Source.StandartData_IndoorTemperature(i)
        Next
    End Sub

    ''' <summary>
    ''' Gives each scalar and literal array the value from its declaration, except MaxFloor, which
    ''' becomes 0 instead of 4, and Version, which is left alone. Literal arrays are replaced by new
    ''' arrays, so code holding a reference to an old array no longer sees this object's values. The
    ''' Month_*, BeräknadÖvrigLäckarea and ResulterandeTryck arrays are passed to GS.Zero_Array_1D
    ''' instead.
    ''' </summary>
    Public Sub Zero()
        Act = 0
        Fas = 0
        Floor = 0
        Month = 0

        ' Called first, so any state SetAll resets is in place before X, y and z are recomputed
        ' from DVAIR at the end.
        DVAIR.SetAll()
        Sbredd_Win = 0.01 'avstand mellan I och Ute
        Sbredd_Wall = 0.001
        Sbredd_Roof = 0.001
        Sdjup_Win = 0.1
        Sdjup_Wall = 0.1
        Sdjup_Roof = 0.1

        Ab_Win = 1
        Ab_Wall = 1.2
        Ab_Roof = 24
        Al_Win = 1.5
        Al_Wall = 3
        Al_Roof = 24
        DynamiskViskositet = 0

        Building_Width = 25
        Building_Length = 21
        WindowArea = 25
        GS.Zero_Array_1D(Month_FlowRoof)
        GS.Zero_Array_1D(Month_FlowWall)

        GS.Zero_Array_1D(Month_DynamiskViskositet)
        GS.Zero_Array_1D(Month_Outdoor_Density)
        GS.Zero_Array_1D(Month_Skorstenstryck)
        FloorHeight = {2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8, 2.8}
        AreaPerArea = 0

        Summa_Win_Resultat = 9999
        Summa_Wall_Resultat = 9999
        Summa_Roof_Resultat = 9999

        GS.Zero_Array_1D(BeräknadÖvrigLäckarea)
        GS.Zero_Array_1D(ResulterandeTryck)

        UE_General_Use = True
        UE_General = {0, -0.5, 0.7, -0.5, -0.6, -0.6}
        UE_Roof_General = -0.5           'tak
        UE_Lovart_General = 0.7         'Vägg Lovardsida
        UE_Lä_General = -0.5          'Vägg Lä sida
        UE_Side_1_General = -0.6               'Vägg
        UE_Side_2_General = -0.6           'Vägg
        Flow_BasePressure = 34.6691766080666
        OutdoorDensity_General_Use = True
        OutdoorDensity_General = 1.35
        RefAverageWind_General_Use = True
        RefAverageWind_General = 5

        IndoorTemp = 20
        Flow_Wind = 5
        ' Declared as 4 but set to 0 here, which leaves CalcOneYear's floor loop empty until
        ' MaxFloor is set again.
        MaxFloor = 0
        Bastryck = 34.6691766080666

        Bm = {0, 0.2, 0.2, 0.2, 0.2, 0.2}
        H = {0, 0.2, 0.2, 0.2, 0.2, 0.2}
        St = {0, 1, 19, 4, 23, 8}
        PartExist_TopFloor = {False, True, True, True, True, True}
        PartExist_MidFloor = {False, False, True, True, True, True}

        SBredd = {0, 1.35, 1.35, 1.35, 1.35, 1.35} 'avstand mellan I och Ute
        SDjup = {0, 1.35, 1.35, 1.35, 1.35, 1.35} 'avstand mellan I och Ute
        AirDensity = {0, 1.35, 1.35, 1.35, 1.35, 1.35}
        AirDensityDiff = {0, 1.35, 1.35, 1.35, 1.35, 1.35}
        FormFaktor = {0, 1.35, 1.35, 1.35, 1.35, 1.35}
        AverageWind = {0, 1.35, 1.35, 1.35, 1.35, 1.35}
        ResultWindPressure = {0, 1.35, 1.35, 1.35, 1.35, 1.35}

        AllmännaGaskonstant = 0.043
        DeltaTempOutAndIn = 15.5
        HeightOfFloor = 2.8
        The_Flow_BasePressure = 0
        ResultVindtryckPåYtan = 0
        SkorstensTryck = 0
        SkorstensTryck_Exist = 0
        AreaPressure = 0

        R = 8.3144621  'Uiversellagaskonstanten (J /mol /K)
        X = DVAIR.DynamicViscosity_yPas(1.23)
        y = DVAIR.DynamicViscosity_yPas(13)
        z = DVAIR.DynamicViscosity_yPas(1.23)


        StandartData_OutdoorTemperature = {0, -0.5, -0.8, 1.6, 5.3, 10.9, 14.5, 16.2, 16, 12.3, 8.5, 4.2, 1.2}
        StandartData_IndoorTemperature = {0, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15}
    End Sub

    ''' <summary>
    ''' Checks an opening of width AB and height AH against the floors and outline in
    ''' ALT(1).GEOMETRI, draws it on both facade pictures and returns report text. Each failed check
    ''' adds a warning and sets RefColor to DarkRed; otherwise RefColor stays Black. Lines are
    ''' joined by vbCr, or by vbVerticalTab when RB is True. If either size is 0.001 or less, only
    ''' the fixed failure text is returned and nothing is drawn.
    ''' </summary>
    Public Function HandleWallData(ByVal AB As Double, ByVal AH As Double, ByVal SpaltBredd As Double, ByRef RefColor As System.Drawing.Color, ByVal PictureBox_Facade_1 As PictureBox, ByVal PictureBox_Facade_2 As PictureBox, Optional ByVal RB As Boolean = False) As String
        Dim s As String
        Dim s1 As String = ""
        Dim s2 As String = ""
        Dim s3 As String = ""
        Dim s4 As String = ""
        ' hw(i) receives each floor's height for DrawSpalt. Like ValdaVåningar it has 101 slots,
        ' so at most 100 floors fit.
        Dim hw(100) As Double
        s = vbCr
        If RB Then
            s = vbVerticalTab
        End If

        RefColor = Color.Black
        If AB > 0.001 And AH > 0.001 Then


            'Öppningens mått
            Dim minHoh As Double = 100000
            ' minHoh starts at 100000 so the first floor's height replaces it. With no floors it
            ' keeps that value and Hoh stays 0.
            Dim Hoh As Double = 0
            Dim ValdaVåningar(100) As Integer
            Dim ValdaVåningarAntal As Integer = 0
            Dim ValdaVåningarLägst As Integer = 0
            Dim ValdaVåningarHöjst As Integer = 0
            For i As Integer = 1 To ALT(1).GEOMETRI.AntalVåningar
                hw(i) = ALT(1).GEOMETRI.Våning(i).Höjd
                Hoh += ALT(1).GEOMETRI.Våning(i).Höjd

                If minHoh > ALT(1).GEOMETRI.Våning(i).Höjd Then minHoh = ALT(1).GEOMETRI.Våning(i).Höjd

                ' A floor is flagged when its height is below the opening height AH.
                ' ValdaVåningarLägst keeps the first flagged floor and ValdaVåningarHöjst the
                ' last.
                If ALT(1).GEOMETRI.Våning(i).Höjd < AH Then
                    ValdaVåningarAntal += 1
                    ValdaVåningar(i) = 1
                    If ValdaVåningarLägst = 0 Then ValdaVåningarLägst = i
                    ValdaVåningarHöjst = i
                Else
                    ValdaVåningar(i) = 0
                End If
            Next

            ' The warning wording depends on the flagged count: all floors, exactly one, exactly
            ' two (first and last named), or otherwise a comma list of every flagged floor.
            If ValdaVåningarAntal > 0 Then
                If ValdaVåningarAntal = ALT(1).GEOMETRI.AntalVåningar Then
                    s1 = s & " OBS! Sektionshöjden är större än våningshöjderna(" & minHoh & "m)"
                    RefColor = Color.DarkRed
                ElseIf ValdaVåningarAntal = 1 Then
                    s1 = s & " OBS! Sektionshöjden är större än bara våningshöjden på plan " & ValdaVåningarLägst & " (" & ALT(1).GEOMETRI.Våning(ValdaVåningarLägst).Höjd & "m)"
                    RefColor = Color.DarkRed
                ElseIf ValdaVåningarAntal = 2 Then
                    s1 = s & " OBS! Sektionshöjden är större än bara våningshöjden på plan " & ValdaVåningarLägst & " och plan " & ValdaVåningarHöjst & " (" & minHoh & "m)"
                    RefColor = Color.DarkRed
                Else
                    s1 = s & " OBS! Sektionshöjden är större än bara våningshöjden på plan "
                    For i As Integer = 1 To ALT(1).GEOMETRI.AntalVåningar
                        If ValdaVåningar(i) = 1 Then
                            s1 &= i & ","
                        End If
                    Next
                    ' Drops the trailing comma left by the list loop before the minimum height is
                    ' appended. For example, floors 1, 2 and 4 produce "1,2,4" followed by the
                    ' height in brackets.
                    s1 = Mid(s1, 1, s1.Length - 1) & "(" & minHoh & "m)"
                    RefColor = Color.DarkRed
                End If
            End If

            If AB > ALT(1).GEOMETRI.Bredd Then s2 = s & " OBS! Bredd på setion är större än byggnadens bredd(" & ALT(1).GEOMETRI.Bredd & "m)" : RefColor = Color.DarkRed
            If AB > ALT(1).GEOMETRI.Längd Then s3 = s & " OBS! Bredd på setion är större än byggnadens längd(" & ALT(1).GEOMETRI.Längd & "m)" : RefColor = Color.DarkRed

            ' hwb and hlb count how many opening widths fit across the building's width and
            ' length, and hoh2 counts how many opening heights fit in the total height; all three
            ' can be fractional.
            Dim hwb As Double = ALT(1).GEOMETRI.Bredd / AB
            Dim hlb As Double = ALT(1).GEOMETRI.Längd / AB
            If AH > Hoh Then s4 = s & " OBS! Höjd på setion är större än byggnadens höjd(" & Hoh & "m)" : RefColor = Color.DarkRed
            Dim hoh2 As Double = Hoh / AH
            ' Strip length on one facade is hoh2 + 1 runs of the facade length plus hlb + 1 runs
            ' of the total height. Example: Längd 21, Hoh 11.2, AB 1.2 and AH 3 give 21 * 4.733 +
            ' 11.2 * 18.5 ≈ 306.6 m.
            Dim Längdyta As Double = (ALT(1).GEOMETRI.Längd * (hoh2 + 1) + (Hoh * (hlb + 1)))
            Dim Breddyta As Double = (ALT(1).GEOMETRI.Bredd * (hoh2 + 1) + (Hoh * (hwb + 1)))

            ' In every branch, hx = Hoh / M, hy = Bredd / M and x2 = Längd / M, where M is the
            ' largest of Bredd, Längd and Hoh. All three therefore lie in (0, 1]. For 25, 21 and
            ' 11.2 they are 0.448, 1 and 0.84.
            Dim hx, hy As Double
            Dim x2, hy2 As Double
            If ALT(1).GEOMETRI.Bredd > ALT(1).GEOMETRI.Längd Then
                If ALT(1).GEOMETRI.Bredd > Hoh Then
                    'byggnaden breddare än högre
                    hx = Hoh / ALT(1).GEOMETRI.Bredd
                    hy = 1
                    x2 = ALT(1).GEOMETRI.Längd / ALT(1).GEOMETRI.Bredd
                Else
                    hx = 1
                    hy = ALT(1).GEOMETRI.Bredd / Hoh
                    x2 = ALT(1).GEOMETRI.Längd / Hoh
                End If
            Else
                'längd längre än bredd
                If ALT(1).GEOMETRI.Längd > Hoh Then
                    hx = Hoh / ALT(1).GEOMETRI.Längd
                    hy = ALT(1).GEOMETRI.Bredd / ALT(1).GEOMETRI.Längd
                    x2 = 1
                Else
                    hx = 1
                    hy = ALT(1).GEOMETRI.Bredd / Hoh
                    x2 = ALT(1).GEOMETRI.Längd / Hoh
                End If
            End If

            ' The width facade gets (hx, hy) and the length facade gets (hx, x2), so both calls
            ' receive ratios against the same largest dimension.
            DrawSpalt(PictureBox_Facade_1, ALT(1).GEOMETRI.Bredd, Hoh, AB, AH, hx, hy, hw)
            DrawSpalt(PictureBox_Facade_2, ALT(1).GEOMETRI.Längd, Hoh, AB, AH, hx, x2, hw)

            ' Hoh is summed again from the floor heights and equals the first loop's value, since
            ' nothing in between changes it.
            Hoh = 0
            For i As Integer = 1 To ALT(1).GEOMETRI.AntalVåningar
                Hoh += ALT(1).GEOMETRI.Våning(i).Höjd
            Next

            Dim yta As Double
            ' Total area of all four facades, 2 * (Längd + Bredd) * Hoh; for example 2 * 46 * 11.2
            ' = 1030.4 m².
            yta = (ALT(1).GEOMETRI.Längd + ALT(1).GEOMETRI.Bredd) * Hoh * 2
            ' Strip area per facade area in cm²/m² is the perimeter times the strip width over the
            ' opening area, scaled by 10000. Example: AB 1.2, AH 3 and SpaltBredd 0.001 give 8.4 *
            ' 0.001 / 3.6 * 10000 ≈ 23.3, which over 1030.4 m² is about 2.4 m².
            Dim spaltproy As Double = (AB + AH) * 2 * SpaltBredd / (AB * AH) * 10000
            Dim ytaM2Otatheter As Double = spaltproy * yta / 10000


            ' The overall total doubles one long and one short facade to cover all four sides.
            ' Warnings s1 to s4 come last, and each already starts with the separator.
            Return "Detta ger en total spaltlängd på långfasader på " & Format(Längdyta, "0") & " m" & s &
                " och på kortfasaderna på " & Format(Breddyta, "0") & " m (Totalt " & Format((Längdyta + Breddyta) * 2, "0") & " m för alla fasader)" & s &
                "Yta otätheter per fasadyta är " & Format((AB + AH) * 2 * SpaltBredd / (AB * AH) * 10000, "0.0") & "[cm²/m²]" &
                " som ger en total yta på otätheter på " & Format(ytaM2Otatheter, "0.0") & "[m²]" & s &
                s1 & s2 & s3 & s4
        Else
            Return "Går ej att beräkna!"
        End If
    End Function
    ''' <summary>
    ''' Runs the same height and outline checks as HandleWallData, but for one window of AB by AH
    ''' and without drawing. The percentage ALT(1).GEOMETRI.FönsterArea of each facade sets how many
    ''' windows there are, and so how much border strip. Color is set to Black and any warning turns
    ''' it DarkRed.
    ''' </summary>
    Public Function HandleWindowData(ByVal AB As Double, ByVal AH As Double, ByVal SpaltBredd As Double, ByRef Color As Color,
                                     Optional ByVal RB As Boolean = False) As String

        Dim s As String
        Dim s1 As String = ""
        Dim s2 As String = ""
        Dim s3 As String = ""
        Dim s4 As String

        s = vbCr
        If RB Then
            s = vbVerticalTab
        End If
        s1 = ""
        s2 = ""
        s3 = ""
        s4 = ""
        Color = Color.Black
        If AB > 0.001 And AH > 0.001 Then


            Dim Hoh2 As Double = 0
            Dim minHoh As Double = 100000
            Dim ValdaVåningar(100) As Integer
            Dim ValdaVåningarAntal As Integer = 0
            Dim ValdaVåningarLägst As Integer = 0
            Dim ValdaVåningarHöjst As Integer = 0
            For i As Integer = 1 To ALT(1).GEOMETRI.AntalVåningar
                Hoh2 += ALT(1).GEOMETRI.Våning(i).Höjd
                If minHoh > ALT(1).GEOMETRI.Våning(i).Höjd Then minHoh = ALT(1).GEOMETRI.Våning(i).Höjd
                If ALT(1).GEOMETRI.Våning(i).Höjd < AH Then
                    ValdaVåningarAntal += 1
                    ValdaVåningar(i) = 1
                    If ValdaVåningarLägst = 0 Then ValdaVåningarLägst = i
                    ValdaVåningarHöjst = i
                Else
                    ValdaVåningar(i) = 0
                End If
            Next
            If ValdaVåningarAntal > 0 Then
                If ValdaVåningarAntal = ALT(1).GEOMETRI.AntalVåningar Then
                    s1 = s & " OBS! Fönsterhöjden är större än våningshöjderna(" & minHoh & "m)"
                    Color = Color.DarkRed
                ElseIf ValdaVåningarAntal = 1 Then
                    s1 = s & " OBS! Fönsterhöjden är större än bara våningshöjden på plan " & ValdaVåningarLägst & " (" & ALT(1).GEOMETRI.Våning(ValdaVåningarLägst).Höjd & "m)"
                    Color = Color.DarkRed
                ElseIf ValdaVåningarAntal = 2 Then
                    s1 = s & " OBS! Fönsterhöjden är större än bara våningshöjden på plan " & ValdaVåningarLägst & " och plan " & ValdaVåningarHöjst & " (" & minHoh & "m)"
                    Color = Color.DarkRed
                Else
                    s1 = s & " OBS! Fönsterhöjden är större än bara våningshöjden på plan "
                    For i As Integer = 1 To ALT(1).GEOMETRI.AntalVåningar
                        If ValdaVåningar(i) = 1 Then
                            s1 &= i & ","
                        End If
                    Next
                    s1 = Mid(s1, 1, s1.Length - 1) & " (" & minHoh & "m)"
                    Color = Color.DarkRed
                End If
            End If
            If AB > ALT(1).GEOMETRI.Bredd Then s2 = s & " OBS! Bredd på fönster är större än byggnadens bredd(" & ALT(1).GEOMETRI.Bredd & "m)" : Color = Color.DarkRed
            If AB > ALT(1).GEOMETRI.Längd Then s3 = s & " OBS! Bredd på fönster är större än byggnadens längd(" & ALT(1).GEOMETRI.Längd & "m)" : Color = Color.DarkRed
            ' Hoh2 is the sum of all floor heights and serves as the facade height below.
            If AH > Hoh2 Then s4 = s & " OBS! Höjd på fönster är större än byggnadens höjd(" & Hoh2 & "m)" : Color = Color.DarkRed


            ' The window count per facade is facade area times the window percentage divided by
            ' one window's area, and the strip length is that count times one window's perimeter.
            ' Example: Längd 21, Hoh2 11.2, FönsterArea 25 and a 1.2 by 1.5 window give 235.2 *
            ' 0.25 = 58.8 m², then about 32.7 windows and about 176 m.
            Dim Breddfönsterarea As Double = AB * AH
            Dim Breddwindowsides As Double = (AB + AH) * 2
            Dim LängdAreaAvFönsterOst As Double = ALT(1).GEOMETRI.Längd * Hoh2
            Dim LängAreaAvFönster As Double = ALT(1).GEOMETRI.FönsterArea * LängdAreaAvFönsterOst / 100
            Dim LängdAntalFönster As Double = LängAreaAvFönster / Breddfönsterarea
            Dim LängdSpaltLängd As Double = Breddwindowsides * LängdAntalFönster

            Dim BreddAreaAvFönsterOst As Double = ALT(1).GEOMETRI.Bredd * Hoh2
            Dim BreddAreaAvFönster As Double = ALT(1).GEOMETRI.FönsterArea * BreddAreaAvFönsterOst / 100
            Dim BreddAntalFönster As Double = BreddAreaAvFönster / Breddfönsterarea
            Dim BreddSpaltLängd As Double = Breddwindowsides * BreddAntalFönster

            Dim SpaltBredd_Per_Yta As Double = (AB + AH) * 2 * SpaltBredd / (AB * AH) * 10000
            ' Only window area carries strips here: the per-area figure times the window area of
            ' one long and one short facade, doubled for all four sides, then divided by 10000 to
            ' return to m².
            Dim ytaM2Otatheter As Double = SpaltBredd_Per_Yta * (LängAreaAvFönster + BreddAreaAvFönster) * 2 / 10000
            Return "Detta ger en total spaltlängd runt fönster på långfasader på " & Format(LängdSpaltLängd, "0") & " m" & s &
                " och på kortfasaderna på " & Format(BreddSpaltLängd, "0") & " m (Totalt " & Format((LängdSpaltLängd + BreddSpaltLängd) * 2, "0") & " m för alla fasader)" & s &
                "Yta otätheter per fönsteryta är " & Format((AB + AH) * 2 * SpaltBredd / (AB * AH) * 10000, "0.0") & "[cm²/m²] " &
                " som ger en total yta på otätheter på " & Format(ytaM2Otatheter, "0.0") & "[m²]" &
                 s1 & s2 & s3 & s4
        Else
            Return "Går ej att beräkna!"
        End If
    End Function
    ''' <summary>
    ''' Writes AB and AL into the first three Leakage_Roof entries of ALT(1).GEOMETRI before any
    ''' check, so even sizes rejected below are stored. It then warns if the panel exceeds the
    ''' building's width or length, draws the panel grid, and reports strip length and strip area
    ''' over the roof footprint Längd * Bredd.
    ''' </summary>
    Public Function HandleRoofData(ByVal AB As Double, ByVal AL As Double, ByVal SpaltBredd As Double, ByRef RefColor As System.Drawing.Color,
                                   ByVal PictureBox_ As PictureBox, Optional ByVal RB As Boolean = False) As String

        Dim s As String
        Dim s1 As String = ""
        Dim s2 As String = ""
        s = vbCr
        If RB Then
            s = vbVerticalTab
        End If
        s1 = ""
        s2 = ""
        RefColor = Color.Black
        ALT(1).GEOMETRI.Leakage_Roof(1).AB = AB
        ALT(1).GEOMETRI.Leakage_Roof(2).AB = AB
        ALT(1).GEOMETRI.Leakage_Roof(3).AB = AB

        ALT(1).GEOMETRI.Leakage_Roof(1).AL = AL
        ALT(1).GEOMETRI.Leakage_Roof(2).AL = AL
        ALT(1).GEOMETRI.Leakage_Roof(3).AL = AL
        If AB > 0.001 And AL > 0.001 Then
            If AB > ALT(1).GEOMETRI.Bredd Then s1 = s & " OBS! Bredd på tak är större än byggnadens bredd(" & ALT(1).GEOMETRI.Bredd & "m)" : RefColor = Color.DarkRed
            If AL > ALT(1).GEOMETRI.Längd Then s2 = s & " OBS! Längd på tak är större än byggnadens längd(" & ALT(1).GEOMETRI.Längd & "m)" : RefColor = Color.DarkRed
            Dim HoI As Double = ALT(1).GEOMETRI.Bredd / AB
            Dim HoL As Double = ALT(1).GEOMETRI.Längd / AL
            ' The strip length counts HoI + 1 runs of the length plus HoL + 1 runs of the width.
            ' For Bredd 25, Längd 21 and a 24 by 24 panel: 21 * 2.042 + 25 * 1.875 ≈ 89.75, shown
            ' as 90.
            Dim Takyta As Double = (ALT(1).GEOMETRI.Längd * (HoI + 1) + (ALT(1).GEOMETRI.Bredd * (HoL + 1)))

            DrawSpaltRoof(PictureBox_, ALT(1).GEOMETRI.Bredd, ALT(1).GEOMETRI.Längd, AB, AL)

            ' Uses the same per-area formula as the wall report. For a 24 by 24 panel with
            ' SpaltBredd 0.001 this is 96 * 0.001 / 576 * 10000 ≈ 1.67 cm²/m², giving 0.0875 m²
            ' over a 25 by 21 roof. That equals Get_FlowRoof's area A with its fixed sizes.
            Dim spaltproy As Double = (AB + AL) * 2 * SpaltBredd / (AB * AL) * 10000
            Dim ytaM2Otatheter As Double = spaltproy * ALT(1).GEOMETRI.Längd * ALT(1).GEOMETRI.Bredd / 10000
            ' Two separators follow the length line, which leaves a blank line before the area
            ' text.
            Return "Detta ger en total spaltlängd på taket på " & Format(Takyta, "0") & " m" & s & s &
                "Yta otätheter per takyta är " & Format((AB + AL) * 2 * SpaltBredd / (AB * AL) * 10000, "0.0") & "[cm²/m²] " &
                " som ger en total yta på otätheter på " & Format(ytaM2Otatheter, "0.0") & "[m²]" &
                 s1 & s2
        Else
            Return "Går ej att beräkna!"
        End If
    End Function
    ''' <summary>
    ''' Calls Zero, then reads named entries from GS.Part starting at StartIndex, using the same
    ''' loaders as LoadFormFileString. It has no end marker and no cases for Version, Act, Fas,
    ''' Floor, Month, DVAIR or the temperature tables. The loop runs until Index reaches GS.Nr or
    ''' passes the part count, and the function then returns the Integer default 0.
    ''' </summary>
    Public Function LoadData(ByVal StartIndex As Integer) As Integer
        Dim Index As Integer
        Dim nr As Integer
        If GS.Part Is Nothing = False Then
            Zero()
            Index = StartIndex
            nr = 0
            Dim PartCount As Integer = GS.Part.Count
            While Index < GS.Nr And Index <= PartCount
                Select Case GS.Part(Index).Name
                    ' Steps over the block header entry.
                    Case "Block Ventilation" : Index += 1
                    Case "Sbredd_Win" : Index = Load_Var_S(Index, Sbredd_Win)
                    Case "Sbredd_Wall" : Index = Load_Var_S(Index, Sbredd_Wall)
                    Case "Sbredd_Roof" : Index = Load_Var_S(Index, Sbredd_Roof)

                    Case "Sdjup_Win" : Index = Load_Var_S(Index, Sdjup_Win)
                    Case "Sdjup_Wall" : Index = Load_Var_S(Index, Sdjup_Wall)
                    Case "Sdjup_Roof" : Index = Load_Var_S(Index, Sdjup_Roof)

                    Case "Ab_Win" : Index = Load_Var_S(Index, Ab_Win)
                    Case "Ab_Wall" : Index = Load_Var_S(Index, Ab_Wall)
                    Case "Ab_Roof" : Index = Load_Var_S(Index, Ab_Roof)

                    Case "Al_Win" : Index = Load_Var_S(Index, Al_Win)
                    Case "Al_Wall" : Index = Load_Var_S(Index, Al_Wall)
                    Case "Al_Roof" : Index = Load_Var_S(Index, Al_Roof)

                    Case "DynamiskViskositet" : Index = Load_Var_S(Index, DynamiskViskositet)
                    Case "Building_Width" : Index = Load_Var_S(Index, Building_Width)

                    Case "Building_Length" : Index = Load_Var_S(Index, Building_Length)
                    Case "WindowArea" : Index = Load_Var_S(Index, WindowArea)

                    Case "Month_FlowRoof" : Index = Load_Array_1_D(Index, Month_FlowRoof)
                    Case "Month_FlowWall" : Index = Load_Array_1_D(Index, Month_FlowWall)
                    Case "Month_DynamiskViskositet" : Index = Load_Array_1_D(Index, Month_DynamiskViskositet)
                    Case "Month_Outdoor_Density" : Index = Load_Array_1_D(Index, Month_Outdoor_Density)
                    Case "Month_Skorstenstryck" : Index = Load_Array_1_D(Index, Month_Skorstenstryck)
                    Case "FloorHeight" : Index = Load_Array_1_D(Index, FloorHeight)
                    Case "AreaPerArea" : Index = Load_Var_D(Index, AreaPerArea)


                    Case "Summa_Win_Resultat" : Index = Load_Var_S(Index, Summa_Win_Resultat)
                    Case "Summa_Wall_Resultat" : Index = Load_Var_S(Index, Summa_Wall_Resultat)
                    Case "Summa_Roof_Resultat" : Index = Load_Var_S(Index, Summa_Roof_Resultat)

                    Case "BeräknadÖvrigLäckarea" : Index = Load_Array_1_D(Index, BeräknadÖvrigLäckarea)
                    Case "ResulterandeTryck" : Index = Load_Array_1_D(Index, ResulterandeTryck)

                    Case "UE_General_Use" : Index = Load_Var_S(Index, UE_General_Use)
                    Case "UE_General" : Index = Load_Array_1_D(Index, UE_General)
                    Case "UE_Roof_General" : Index = Load_Var_S(Index, UE_Roof_General)
                    Case "UE_Lovart_General" : Index = Load_Var_S(Index, UE_Lovart_General)
                    Case "UE_Lä_General" : Index = Load_Var_S(Index, UE_Lä_General)
                    Case "UE_Side_1_General" : Index = Load_Var_S(Index, UE_Side_1_General)
                    Case "UE_Side_2_Genera" : Index = Load_Var_S(Index, UE_Side_2_General)
                    Case "Flow_BasePressure" : Index = Load_Var_S(Index, Flow_BasePressure)
                    Case "OutdoorDensity_General_Use" : Index = Load_Var_S(Index, OutdoorDensity_General_Use)
                    Case "OutdoorDensity_General" : Index = Load_Var_S(Index, OutdoorDensity_General)
                    Case "RefAverageWind_General_Use" : Index = Load_Var_S(Index, RefAverageWind_General_Use)
                    Case "RefAverageWind_General" : Index = Load_Var_S(Index, RefAverageWind_General)
                    Case "IndoorTemp" : Index = Load_Var_S(Index, IndoorTemp)
                    Case "Flow_Wind" : Index = Load_Var_S(Index, Flow_Wind)
                    Case "MaxFloor" : Index = Load_Var_S(Index, MaxFloor)
                    Case "Bastryck" : Index = Load_Var_S(Index, Bastryck)

                    Case "Bm" : Index = Load_Array_1_D(Index, Bm)
                    Case "H" : Index = Load_Array_1_D(Index, H)
                    Case "St" : Index = Load_Array_1_D(Index, St)
                    Case "PartExist_TopFloor" : Index = Load_Array_1_B(Index, PartExist_TopFloor)
                    Case "PartExist_MidFloor" : Index = Load_Array_1_B(Index, PartExist_MidFloor)

                    Case "'DynamiskViskositet" : Index = Load_Var_S(Index, DynamiskViskositet)

                    Case "SBredd" : Index = Load_Array_1_D(Index, SBredd)
                    Case "SDjup" : Index = Load_Array_1_D(Index, SDjup)
                    Case "AirDensity" : Index = Load_Array_1_D(Index, AirDensity)
                    Case "AirDensityDiff" : Index = Load_Array_1_D(Index, AirDensityDiff)
                    Case "FormFaktor" : Index = Load_Array_1_D(Index, FormFaktor)
                    Case "AverageWind" : Index = Load_Array_1_D(Index, AverageWind)
                    Case "ResultWindPressure" : Index = Load_Array_1_D(Index, ResultWindPressure)
                    Case "AllmännaGaskonstant" : Index = Load_Var_S(Index, AllmännaGaskonstant)
                    Case "DeltaTempOutAndIn" : Index = Load_Var_S(Index, DeltaTempOutAndIn)
                    Case "HeightOfFloor" : Index = Load_Var_S(Index, HeightOfFloor)
                    Case "The_Flow_BasePressure" : Index = Load_Var_S(Index, The_Flow_BasePressure)
                    Case "ResultVindtryckPåYtan" : Index = Load_Var_S(Index, ResultVindtryckPåYtan)
                    Case "SkorstensTryck" : Index = Load_Var_S(Index, SkorstensTryck)
                    Case "SkorstensTryck_Exist" : Index = Load_Var_S(Index, SkorstensTryck_Exist)
                    Case "AreaPressure" : Index = Load_Var_S(Index, AreaPressure)
                    Case "R" : Index = Load_Var_S(Index, R)
                    Case "X" : Index = Load_Var_S(Index, X)
                    Case "y" : Index = Load_Var_S(Index, y)
                    Case "z" : Index = Load_Var_S(Index, z)
                    ' Unknown names are skipped one entry at a time without a message;
                    ' LoadFormFileString reports them instead.
                    Case Else : Index += 1
                End Select
            End While
        End If
    End Function
    ''' <summary>
    ''' Walks floors from MaxFloor down to 1 and parts 1 to 5. For each it computes a reference
    ''' height and BeräknadÖvrigLäckarea(i); then, for o1 from 1 to 3, each month o2 and each year
    ''' o3, it computes climate-derived viscosity and density and the value that feeds
    ''' ResulterandeTryck(i). Values indexed only by part or by month are overwritten on each pass,
    ''' so they keep the last pass's result.
    ''' </summary>
    Public Sub CalcOneYear(ByVal Fas As Integer, ByVal MV As Ventilation_Class)
        Dim Pressurehight As Double
        Dim pressure As Double
        Dim TempIndoor As Double
        Dim ihign As Integer

        ' Counting down processes the top floor first and floor 1 last.
        For FloorNr As Integer = MaxFloor To 1 Step -1
            For i As Integer = 1 To 5
                ' Part 1 is handled only on the top floor, the same pattern as PartExist_TopFloor
                ' against PartExist_MidFloor.
                If FloorNr = MaxFloor Or i > 1 Then
                    'Pressure [Pa]
                    Pressurehight = 0
                    ' The height is the sum of the floors below, plus the full current floor for
                    ' part 1 or half of it for parts 2..5. With four floors of 2.8 m, floor 4
                    ' gives 8.4 + 2.8 = 11.2 for part 1 and 8.4 + 1.4 = 9.8 for the others, the
                    ' two heights TestRef uses.
                    For t = 1 To FloorNr - 1
                        Pressurehight += FloorHeight(t)
                    Next
                    If i = 1 Then
                        Pressurehight += FloorHeight(FloorNr)
                    Else
                        Pressurehight += FloorHeight(FloorNr) / 2
                    End If

                    ' With the defaults, part 3 gives 0.2 * 0.2 * 4 = 0.16.
                    BeräknadÖvrigLäckarea(i) = Bm(i) * H(i) * St(i)

                    For o1 As Integer = 1 To 3
                        For o2 As Integer = 1 To 12
                            For o3 As Integer = 1 To ALT(1).SCHEDULE.NrOfYear

                                ' The local named pressure holds the month's dry-bulb temperature
                                ' for column Fas, and the viscosity, density and
                                ' Get_Skorstens_Pressure helpers take it as their outdoor
                                ' temperature. Both CLIMATE tables receive the same values, once
                                ' indexed as (o1, o2) and once through MonthData(o2).
                                pressure = CLIMATE.MonthData(o2).DrybulbTemp(Fas)
                                CLIMATE.DynamicViscosity(o1, o2) = Get_DynamiskViskositet(pressure)
                                CLIMATE.OutdoorAirDensity(o1, o2) = Get_Outdoor_Density(pressure)

                                CLIMATE.MonthData(o2).DynamicViscosity(o1) = Get_DynamiskViskositet(pressure)
                                CLIMATE.MonthData(o2).OutdoorAirDensity(o1) = Get_Outdoor_Density(pressure)

                                ' Lays the years end to end, so year 2, month 3 gives (2 - 1) * 12
                                ' + 3 = 15. This index is used for Month_Skorstenstryck,
                                ' Month_Outdoor_Density and the schedule's MV entries, so NrOfYear
                                ' must not exceed 8 (96 entries) to stay within the arrays' 100
                                ' bound.
                                ihign = (o3 - 1) * 12 + o2
                                TempIndoor = ALT(1).SCHEDULE.MV(ihign).IndoorTemp
                                ' Example: outdoor -0.8, indoor 20 and height 11.2 give 0.043 *
                                ' 20.8 * 11.2 ≈ 10.02.
                                Month_Skorstenstryck(ihign) = Get_Skorstens_Pressure(pressure, TempIndoor, Pressurehight)
                                ' For a positive height the value is positive only when indoors is
                                ' warmer than outdoors; otherwise the flag zeroes
                                ' ResulterandeTryck(i).
                                If Month_Skorstenstryck(ihign) > 0 Then
                                    SkorstensTryck_Exist = 1
                                Else
                                    SkorstensTryck_Exist = 0
                                End If
                                ' Both are reset on every pass, so loaded values of Bastryck and
                                ' AreaPerArea do not survive this method.
                                Bastryck = 34.6691766080666
                                AreaPerArea = 0
                                ' Continuing the example for part 1, with UE_General(1) = -0.5:
                                ' (-0.5 - 10.02 + 34.67) * 1 ≈ 24.15.
                                ResulterandeTryck(i) = (UE_General(i) - Month_Skorstenstryck(ihign) + Bastryck) * SkorstensTryck_Exist

                                Month_Outdoor_Density(ihign) = Get_Outdoor_Density(pressure)
                                ' Part 1 clears this month's Month_FlowWall entry, and parts 2..5
                                ' clear Month_FlowRoof.
                                If i = 1 Then
                                    Month_FlowWall(o2) = 0
                                Else
                                    Month_FlowRoof(o2) = 0
                                End If
                            Next o3
                        Next o2
                    Next o1
                Else
                    ' On lower floors, part 1 clears the roof entries for all twelve months.
                    For j = 1 To 12
                        Month_FlowRoof(j) = 0
                    Next
                End If
            Next i
        Next
    End Sub
    ''' <summary>
    ''' Runs one fixed reference case through Get_FlowRoof and Get_FlowWall and shows each result
    ''' beside a fixed expected number in message boxes. The locals hide same-named fields, but
    ''' Get_FlowRoof reads Building_Width and Building_Length, and Get_FlowWall reads the Bastryck
    ''' and WindowArea fields and overwrites the SkorstensTryck field.
    ''' </summary>
    Public Sub TestRef(ByVal Energy As Energy_Class)
        Dim Flow As Double
        Dim FlowWall As Double
        Dim Prop As Integer
        Dim Temp As Double
        Dim OutdoorTemp As Double
        Dim DynamiskViskositet As Double
        Dim IndoorTemp As Double
        Dim HeightOfBuilding As Double
        Dim HeightOfFloor As Double
        Dim HeightOfFirstFloor As Double
        Dim IndoorDensity As Double
        Dim AverageWind As Double
        Dim WindPressure As Double
        Dim FormFaktor As Double
        Dim SDjup As Double
        Dim SBredd As Double
        Dim SkorstensTryck As Double
        Dim SkorstensTryck_Exist As Integer
        Dim ResulterandeTryck_Float As Double
        Dim HeightOfBuilding_Pressure As Double
        Dim Bastryck As Double
        Dim svar As String

        Temp = 15
        OutdoorTemp = -0.8
        ' With Temp 15: (17.1 + 0.735) / 1e6 = 1.7835e-5, printed as 0.00001784.
        DynamiskViskositet = (17.1 + 0.049 * Temp) / 1000000
        ' Outdoor -0.8 gives (273.15 + 20.8) * 1.25 / 273.15 ≈ 1.3452, the same formula as
        ' Get_Outdoor_Density.
        IndoorDensity = (273.15 + (20 - OutdoorTemp)) * 1.25 / 273.15

        Prop = 0
        AverageWind = 5
        ' FormFaktor has not been assigned yet, so it is 0 and this WindPressure is 0; it is
        ' recomputed once FormFaktor becomes -0.5.
        WindPressure = FormFaktor * IndoorDensity * AverageWind ^ 2 / 2

        ' This local holds the difference 15 - (-0.8) = 15.8, not a temperature.
        IndoorTemp = Temp - OutdoorTemp
        HeightOfBuilding_Pressure = 11.2
        Bastryck = 34.6691766080666
        ' 0.043 * 15.8 * 11.2 ≈ 7.609.
        SkorstensTryck = 0.043 * IndoorTemp * HeightOfBuilding_Pressure

        If SkorstensTryck > 0 Then
            SkorstensTryck_Exist = 1
        Else
            SkorstensTryck_Exist = 0
        End If

        SDjup = 0.1
        SBredd = 0.001
        IndoorDensity = (273.15 + (20 - OutdoorTemp)) * 1.25 / 273.15
        Prop = 0
        FormFaktor = -0.5
        ' -0.5 * 1.3452 * 5² / 2 ≈ -8.407.
        WindPressure = FormFaktor * IndoorDensity * AverageWind ^ 2 / 2
        HeightOfBuilding_Pressure = 11.2
        SkorstensTryck = 0.043 * IndoorTemp * HeightOfBuilding_Pressure
        If SkorstensTryck > 0 Then
            SkorstensTryck_Exist = 1
        Else
            SkorstensTryck_Exist = 0
        End If
        ' (-8.407 - 7.609 + 34.669) * 1 ≈ 18.652.
        ResulterandeTryck_Float = (WindPressure - SkorstensTryck + Bastryck) * SkorstensTryck_Exist

        HeightOfBuilding = 1
        HeightOfFloor = 2
        HeightOfFirstFloor = 1
        ' CInt(1 * 2 * 1) = 2, passed to Get_FlowRoof as its leakage-area argument.
        Prop = CInt(HeightOfBuilding * HeightOfFloor * HeightOfFirstFloor)

        ' Get_FlowRoof takes its strip width and depth from fixed locals rather than from SDjup
        ' and SBredd.
        Flow = Get_FlowRoof(DynamiskViskositet, SDjup, SBredd, IndoorDensity, Prop, ResulterandeTryck_Float)
        svar = "Roof are " & Format(Flow, "0") & " Ska vara -24557"

        svar = svar & " ResulterandeTryck är " & Format(ResulterandeTryck_Float, "0.000") & "Ska vara 18,652"
        svar = svar & " ResulterandeVindTryck är " & Format(WindPressure, "0.000") & "Ska vara -8.407"
        svar = svar & " Skorstenstryck är " & Format(SkorstensTryck, "0.000") & " Ska vara 7.609"
        svar = svar & " DynamiskViskositet är " & Format(DynamiskViskositet, "0.00000000") & " Ska vara 0,00001784"

        SDjup = 0.1
        SBredd = 0.001
        IndoorDensity = (273.15 + (20 - OutdoorTemp)) * 1.25 / 273.15
        Prop = 0
        WindPressure = FormFaktor * IndoorDensity * AverageWind ^ 2 / 2
        ' Mid-height of the top floor is 11.2 - 1.4 = 9.8. The stack term is then 0.043 * 15.8 *
        ' 9.8 ≈ 6.658, and with FormFaktor still -0.5 the pressure is -8.407 - 6.658 + 34.669 ≈
        ' 19.604.
        HeightOfBuilding_Pressure = 11.2 - 2.8 / 2
        SkorstensTryck = 0.043 * IndoorTemp * HeightOfBuilding_Pressure
        If SkorstensTryck > 0 Then
            SkorstensTryck_Exist = 1
        Else
            SkorstensTryck_Exist = 0
        End If

        ResulterandeTryck_Float = (WindPressure - SkorstensTryck + Bastryck) * SkorstensTryck_Exist

        ' FormFaktor changes only now, after the pressure above was computed with -0.5.
        FormFaktor = 0.7
        HeightOfBuilding = 0
        HeightOfFloor = 0
        HeightOfFirstFloor = 0
        ' Get_FlowWall builds its own pressure from 20, OutdoorTemp, 11.2 and 2.8 and replaces the
        ' ResulterandeTryck_Float it is given. The three zeros give it zero extra leakage area.
        ' The messages below print the locals from earlier steps, not the pressure used inside.
        FlowWall = Get_FlowWall(DynamiskViskositet, SDjup, SBredd, IndoorDensity, HeightOfBuilding, HeightOfFloor, HeightOfFirstFloor, ResulterandeTryck_Float, FormFaktor, AverageWind, 11.2, 2.8, 20, OutdoorTemp)

        ' The roof message appears only here, after the first wall flow has been computed.
        MsgBox(svar)
        svar = "Wall lovart are " & Format(FlowWall, "0") & " Ska vara 9678"

        svar = svar & " ResulterandeTryck är " & Format(ResulterandeTryck_Float, "0.000") & "Ska vara 39.781"
        svar = svar & " ResulterandeVindTryck är " & Format(WindPressure, "0.000") & "Ska vara 11.770"
        svar = svar & " Skorstenstryck är " & Format(SkorstensTryck, "0.000") & " Ska vara 6,658"
        svar = svar & " DynamiskViskositet är " & Format(DynamiskViskositet, "0.00000000") & " Ska vara 0,00001784"
        MsgBox(svar)

        ' The second wall call differs from the first only in FormFaktor = -0.5.
        FormFaktor = -0.5
        HeightOfBuilding = 0
        HeightOfFloor = 0
        HeightOfFirstFloor = 0
        FlowWall = Get_FlowWall(DynamiskViskositet, SDjup, SBredd, IndoorDensity, HeightOfBuilding, HeightOfFloor, HeightOfFirstFloor, ResulterandeTryck_Float, FormFaktor, AverageWind, 11.2, 2.8, 20, OutdoorTemp)

        svar = "Wall lä are " & Format(FlowWall, "0") & " Ska vara 6586"

        svar = svar & " ResulterandeTryck är " & Format(ResulterandeTryck_Float, "0.000") & "Ska vara 19.604"
        svar = svar & " ResulterandeVindTryck är " & Format(WindPressure, "0.000") & "Ska vara -8.407"
        svar = svar & " Skorstenstryck är " & Format(SkorstensTryck, "0.000") & " Ska vara 6,658"
        svar = svar & " DynamiskViskositet är " & Format(DynamiskViskositet, "0.00000000") & " Ska vara 0,00001784"
        MsgBox(svar)

    End Sub
    ''' <summary>
    ''' Reads the indoor temperature of schedule entry MonthTotal, the outdoor temperature of month
    ''' Månad in column Prop and that month's wind speed, and computes a density with DensityDiff's
    ''' formula. Everything stays in locals and no field is written. Indoor 20 and outdoor -0.8 give
    ''' ≈ 1.3452.
    ''' </summary>
    Public Sub CalcTopFloor(ByVal Månad As Integer, ByVal Prop As Integer, ByVal MonthTotal As Integer)

        Dim IndoorTemp As Double = ALT(1).SCHEDULE.MV(MonthTotal).IndoorTemp
        Dim OutdoorTemp As Double = CLIMATE.MonthData(Månad).DrybulbTemp(Prop)
        Dim HeightOfFirstFloor As Double
        Dim HeightOfFloor As Double
        Dim HeightOfBuilding As Double
        Dim IndoorDensity As Double
        Dim AverageWind As Double = CLIMATE.MonthData(Månad).Windspeed
        Dim FormFaktor As Double
        'Indoor density kg/m³
        IndoorDensity = (273.15 + (IndoorTemp - OutdoorTemp)) * 1.25 / 273.15

        FormFaktor = 0.7
        HeightOfBuilding = 0
        HeightOfFloor = 0
        HeightOfFirstFloor = 0
        FormFaktor = 0.7
        HeightOfBuilding = 0
        HeightOfFloor = 0
        HeightOfFirstFloor = 0
    End Sub
    ''' <summary>
    ''' Linear in the temperature difference and the height. For a positive height it is positive
    ''' only when indoors is warmer; for example outdoor -0.8, indoor 20 and height 9.8 give ≈
    ''' 8.765.
    ''' </summary>
    Public Function Get_Skorstens_Pressure(ByVal OutdooTemp As Double, ByVal IndoorTemp As Double, ByVal Height As Double) As Double
        Dim ReturnValue As Double
        ReturnValue = 0.043 * (IndoorTemp - OutdooTemp) * Height
        Return ReturnValue
    End Function
    ''' <summary>
    ''' Scales 1.25 by (273.15 + 20 - OutdooTemp) / 273.15. The result is exactly 1.25 at 20 and
    ''' rises as the outdoor temperature falls, to ≈ 1.3452 at -0.8. The indoor temperature is fixed
    ''' at 20 here, whereas DensityDiff takes it as a parameter.
    ''' </summary>
    Public Function Get_Outdoor_Density(ByVal OutdooTemp As Double) As Double
        Dim ReturnValue As Double
        ReturnValue = (273.15 + (20 - OutdooTemp)) * 1.25 / 273.15
        Return ReturnValue
    End Function
    ''' <summary>
    ''' Linear in temperature: 17.1e-6 at 0, about 17.06e-6 at -0.8 and 17.835e-6 at 15.
    ''' </summary>
    Public Function Get_DynamiskViskositet(ByVal OutdooTemp As Double) As Double
        Dim ReturnValue As Double
        ReturnValue = (17.1 + 0.049 * OutdooTemp) / 1000000
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Converts a pressure into a roof flow. The strip term is A * 3600 * C, where C is the
    ''' non-negative root built from the viscous term ReynoldsTal and the pressure term FlodHast; a
    ''' leakage term proportional to the square root of |pressure| is added. Strip width 0.001,
    ''' depth 0.1 and panel size 24 by 24 are fixed locals, so the result comes from viscosity,
    ''' density, leakage area, pressure, Building_Width and Building_Length. Zero pressure returns
    ''' 0.
    ''' </summary>
    Public Function Get_FlowRoof(ByVal DynamiskViskositet As Double,
                                  ByVal SDjup As Double,
                                  ByVal SBredd As Double,
                                  ByVal UteluftDdensitet As Double,
                                  ByVal BeräknadÖvrigLäckarea As Double,
                                  ByVal ResulterandeTryck As Double) As Double

        Dim SpaltArea As Double
        Dim ReynoldsTal As Double
        Dim FlodHast As Double
        Dim VolFlod As Double
        Dim LäckageFlod As Double
        Dim ReturnValue As Double
        Dim Sign As Integer
        Dim Sign_2 As Integer
        Dim Stlängd As Integer
        Dim StBredd As Integer
        Dim SpaltBredd As Double
        Dim SpaltDjup As Double
        Dim A As Double
        Dim B As Double
        Dim C As Double

        ' Sign is -1 for positive pressure and +1 otherwise, so Sign * ResulterandeTryck is never
        ' positive; Sign_2 is -1 only for negative pressure. Together they give VolFlod -
        ' LäckageFlod for positive pressure and -(VolFlod + LäckageFlod) for negative pressure.
        If ResulterandeTryck > 0 Then Sign = -1 Else Sign = 1
        If ResulterandeTryck < 0 Then Sign_2 = -1 Else Sign_2 = 1

        Stlängd = 24
        StBredd = 24
        SpaltBredd = 0.001
        SpaltDjup = 0.1

        ' SpaltArea [m² /m²]
        SpaltArea = (Stlängd + StBredd) * 2 * SpaltBredd / (Stlängd * StBredd)
        ' SpaltArea = 48 * 2 * 0.001 / 576 ≈ 0.000167 m² per m², so A ≈ 0.0875 m² for the default
        ' 25 by 21 building.
        A = SpaltArea * Building_Width * Building_Length

        ' With viscosity 1.784e-5 and density 1.345: 48 * 1.784e-5 * 0.1 / 1e-6 / 1.8 / 1.345 ≈
        ' 35.4.
        ReynoldsTal = 48 * DynamiskViskositet * SpaltDjup / SpaltBredd ^ 2 / 1.8 / UteluftDdensitet

        ' Sign keeps this term from being positive, so ReynoldsTal² - FlodHast is at least
        ' ReynoldsTal², the square root below is always real, and C ≥ 0.
        FlodHast = 2 * ResulterandeTryck * Sign / 1.8 / UteluftDdensitet

        C = -ReynoldsTal + Math.Sqrt(ReynoldsTal ^ 2 - FlodHast)
        VolFlod = A * 3600 * C

        ' Math.Sqrt(Math.Sqrt(P²)) equals the square root of |P|; the factor 3600 matches the
        ' strip term's.
        LäckageFlod = BeräknadÖvrigLäckarea * 0.65 * Math.Sqrt(2 / UteluftDdensitet) * Math.Sqrt(Math.Sqrt(ResulterandeTryck ^ 2)) * 3600

        ReturnValue = (VolFlod + Sign * LäckageFlod) * Sign_2

        Return ReturnValue

    End Function
    ''' <summary>
    ''' Splits the wall strip into a window share Wsh = WindowArea / 100 and a door share 1 - Wsh,
    ''' gives each its own root term, and adds the square-root leakage term used in Get_FlowRoof.
    ''' The strip length is Building_Length * FloorHeight(8), so FloorHeight needs at least nine
    ''' elements. Because every term is non-negative, multiplying the sum by -Sign makes the result
    ''' positive for positive pressure and zero or negative otherwise.
    ''' </summary>
    Public Function aGet_FlowWall(ByVal DynamiskViskositet As Double,
                                  ByVal SDjup As Double,
                                  ByVal SBredd As Double,
                                  ByVal UteluftDdensitet As Double,
                                  ByVal BeräknadÖvrigLäckarea As Double,
                                  ByVal ResulterandeTryck As Double) As Double

        Dim Sign As Integer
        If ResulterandeTryck > 0 Then Sign = -1 Else Sign = +1

        Dim Wsh As Double = WindowArea / 100
        Dim Wsh2 As Double = 1 - Wsh
        Dim Stlängd As Double = Building_Length * FloorHeight(8)

        Dim SDjup_Window As Double = 0.005
        Dim StBredd_Window As Double = 0.1
        Dim Vanl As Double = 1.2
        Dim Vanantal As Integer = 3
        ' (1.2 + 3) * 2 * 0.005 / (1.2 * 3) ≈ 0.01167 per metre of strip length; the door version
        ' below uses 0.001 and gives ≈ 0.00233.
        Dim Spaltbredd_Window As Double = (Vanl + Vanantal) * 2 * SDjup_Window / (Vanl * Vanantal)
        Dim ViskFaktor As Double = 48 * DynamiskViskositet / 1.8 / UteluftDdensitet
        Dim Form_Window As Double = StBredd_Window / SDjup_Window ^ 2
        Dim ReynoldsTal_Window As Double = Form_Window * ViskFaktor
        ' With the defaults, Stlängd = 21 * 2.8 = 58.8, so the window strip area is about 0.01167
        ' * 58.8 * 0.25 ≈ 0.1715.
        Dim SpaltArea_Window As Double = Spaltbredd_Window * Stlängd * Wsh

        Dim SDjup_Door As Double = 0.001
        Dim StBredd_Door As Double = 0.1
        Dim Dörrl As Double = 1.2
        Dim Dräantal As Integer = 3
        Dim Spaltbredd_Door As Double = (Dörrl + Dräantal) * 2 * SDjup_Door / (Dörrl * Dräantal)
        Dim SpaltLängd_Door As Double = Spaltbredd_Door * Stlängd
        Dim Form_Door As Double = StBredd_Door / SDjup_Door ^ 2
        Dim ReynoldsTal_Door As Double = Form_Door * ViskFaktor
        Dim SpaltArea_Door As Double = Spaltbredd_Door * Stlängd * Wsh2

        Dim SDjup_Aux As Double = 0.005
        Dim StBredd_Aux As Double = 0.1
        Dim Auxl As Double = 1.2
        Dim Auxantal As Integer = 3
        Dim Spaltbredd_Aux As Double = (Vanl + Vanantal) * 2 * SDjup_Window / (Vanl * Vanantal)

        ' Sign keeps this term from being positive, so both square roots below stay real.
        Dim FlodHast As Double = 2 * Sign * ResulterandeTryck / 1.8 / UteluftDdensitet
        Dim Rot_Door As Double = Math.Sqrt(ReynoldsTal_Door ^ 2 - FlodHast)
        Dim Term_Door As Double = -ReynoldsTal_Door + Rot_Door
        Dim VolFlod_Door As Double = SpaltArea_Door * 3600 * Term_Door

        Dim SpaltArea_Window_2 As Double = Spaltbredd_Window * Stlängd * Wsh
        Dim Rot_Window As Double = Math.Sqrt(ReynoldsTal_Window ^ 2 - FlodHast)
        Dim VolFlod_Window As Double = SpaltArea_Window_2 * 3600 * (-ReynoldsTal_Window + Rot_Window)

        Dim LäckageFlod As Double = BeräknadÖvrigLäckarea * 0.65 * Math.Sqrt(2 / UteluftDdensitet) * Math.Sqrt(Math.Sqrt(ResulterandeTryck ^ 2)) * 3600

        Dim Summa As Double = VolFlod_Door + VolFlod_Window + LäckageFlod
        Dim ReturnValue As Double = Summa * -Sign

        Return ReturnValue
    End Function
    ''' <summary>
    ''' Computes one floor's wall flow, first building its own pressure from UE_Formfaktor, density,
    ''' wind speed, temperature difference and the mid-height Floorheight - ThisFloorHeight / 2;
    ''' this replaces the ResulterandeTryck argument. It writes the stack value to the
    ''' SkorstensTryck field and adds the Bastryck field. The flow is door and window strip areas
    ''' times 3600 times their root terms, plus leakage over AuxArea_B * AuxArea_H * AuxArea_Antal,
    ''' all multiplied by -Sign.
    ''' </summary>
    Public Function Get_FlowWall(ByVal DynamiskViskositet As Double, ByVal SDjup As Double, ByVal SBredd As Double, ByVal UteluftDdensitet As Double,
                                 ByVal AuxArea_B As Double, ByVal AuxArea_H As Double, ByVal AuxArea_Antal As Double, ByVal ResulterandeTryck As Double,
                                 ByVal UE_Formfaktor As Double, ByVal MedelVind As Double, ByVal Floorheight As Double, ByVal ThisFloorHeight As Double, ByVal TempIndoor As Double, ByVal Tempoutdoor As Double) As Double

        ' Example: 0.7 * 1.3452 * 5² / 2 ≈ 11.77.
        Dim WindPressure As Double = UE_Formfaktor * UteluftDdensitet * MedelVind ^ 2 / 2

        ' This value is a height, not a pressure: 11.2 - 2.8 / 2 = 9.8 in TestRef's call.
        Dim ThisWindPressure As Double = Floorheight - ThisFloorHeight / 2

        Dim DeltaTemp As Double = TempIndoor - Tempoutdoor

        ' Assigns the class field, so each call leaves its stack value there. With 20 and -0.8 it
        ' is 0.043 * 20.8 * 9.8 ≈ 8.765, making the pressure below 11.77 - 8.765 + 34.669 ≈ 37.67.
        SkorstensTryck = 0.043 * DeltaTemp * ThisWindPressure

        ' A stack value of 0 or less forces zero pressure, and with positive viscosity and density
        ' that makes every term, and the whole flow, 0.
        If SkorstensTryck > 0 Then
            ResulterandeTryck = WindPressure - SkorstensTryck + Bastryck
        Else
            ResulterandeTryck = 0
        End If

        Dim Area As Double = AuxArea_B * AuxArea_H * AuxArea_Antal

        Dim DynamiskViskositet_Air = 0.00001783

        Dim Sign As Integer
        If ResulterandeTryck > 0 Then Sign = -1 Else Sign = 1

        Dim DörrBredd As Integer = 25

        Dim h_Door As Double = 2.8

        Dim Wsh As Double = WindowArea / 100
        Dim Wsh2 As Double = 1 - Wsh
        ' The strip runs along Building_Length for this floor's height, 21 * 2.8 = 58.8 with the
        ' defaults.
        Dim Stlängd_Door As Double = Building_Length * ThisFloorHeight

        Dim SDjup_Window As Double = 0.01
        Dim StBredd_Window As Double = 0.1
        Dim Fönsterl As Integer = 1
        Dim Fönsteantal As Double = 1.5
        ' (1 + 1.5) * 2 * 0.01 / 1.5 ≈ 0.0333, the same ratio Ventilation_Point_Calc computes for
        ' windows; Form_Window = 0.1 / 0.01² = 1000.
        Dim SpaltBreddFönster As Double = (Fönsterl + Fönsteantal) * 2 * SDjup_Window / (Fönsterl * Fönsteantal)
        Dim Form_Window As Double = StBredd_Window / SDjup_Window ^ 2

        Dim SDjup_Door As Double = 0.001
        Dim StBredd_Door As Double = 0.1
        Dim Dörrl As Double = 1.2
        Dim Dräantal As Integer = 3
        ' (1.2 + 3) * 2 * 0.001 / 3.6 ≈ 0.00233, and Form_Door = 0.1 / 0.001² = 100000, so the
        ' door's viscous factor is 100 times the window's.
        Dim SpaltBreddDoor As Double = (Dörrl + Dräantal) * 2 * SDjup_Door / (Dörrl * Dräantal)
        Dim Form_Door As Double = StBredd_Door / SDjup_Door ^ 2

        Dim SDjup_Aux As Double = 0.005
        Dim StBredd_Aux As Double = 0.1
        Dim Auxl As Double = 1.2
        Dim Auxantal As Integer = 3
        Dim SpaltBredd_Aux As Double = (Fönsterl + Fönsteantal) * 2 * SDjup_Window / (Fönsterl * Fönsteantal)

        '----------Pressure drop Form
        Dim Densfaktor As Double = 1.8 * UteluftDdensitet
        Dim SpaltLängd_Door As Double = SpaltBreddDoor * Stlängd_Door
        Dim SpaltLängd_Window As Double = SpaltBreddFönster * Stlängd_Door
        Dim SpaltArea_Door As Double = SpaltLängd_Door * Wsh2

        Dim R_Door As Double = 48 * DynamiskViskositet * Form_Door / Densfaktor
        ' Sign makes -2 * Sign * P non-negative, so Rot_Door ≥ R_Door² and the root is real; the
        ' window root below follows the same rule.
        Dim Rot_Door As Double = R_Door ^ 2 - 2 * Sign * ResulterandeTryck / Densfaktor
        Dim Sqrt_Door As Double = Math.Sqrt(Rot_Door)
        Dim VolFlod_Door As Double = -R_Door + Sqrt_Door

        Dim SpaltArea_Window As Double = SpaltLängd_Window * Wsh
        SpaltArea_Window = SpaltBreddFönster * Stlängd_Door * Wsh
        Dim R_Window As Double = 48 * DynamiskViskositet * Form_Window / Densfaktor
        Dim VolFlod_Win As Double = Math.Sqrt(R_Window ^ 2 - 2 * Sign * ResulterandeTryck / Densfaktor)

        ' This term is 0 when any auxiliary size is 0, as in TestRef's calls.
        Dim LäckageFlod As Double = Area * 0.65 * Math.Sqrt(2 / UteluftDdensitet) * Math.Sqrt(Math.Sqrt(ResulterandeTryck ^ 2)) * 3600

        ' Every bracketed term is non-negative, so -Sign gives a positive result for positive
        ' pressure and zero or negative otherwise.
        Dim ReturnValue As Double = (SpaltArea_Door * 3600 * VolFlod_Door + SpaltArea_Window * 3600 * (-R_Window + VolFlod_Win) + LäckageFlod) * -Sign
        Return ReturnValue
    End Function
    ''' <summary>
    ''' Computes, as locals, the window share, remainder and strip length that aGet_FlowWall uses:
    ''' 0.25, 0.75 and 21 * 2.8 = 58.8 with the defaults.
    ''' </summary>
    Public Sub xb()

        Dim Wsh As Double = WindowArea / 100
        Dim Wsh2 As Double = 1 - Wsh
        Dim Stlängd As Double = Building_Length * FloorHeight(8)


    End Sub
    ''' <summary>
    ''' Stores the strip-area ratio for windows, walls and roofs. Then, for parts 1..5, it computes
    ''' ResultWindPressure from FormFaktor, AirDensity and AverageWind before overwriting AirDensity
    ''' with 0.043-style product of the fields. Because AirDensity is replaced after use, a second
    ''' call uses 1.8662 instead of 1.35 with the defaults and gives ≈ 2.30 instead of ≈ 1.66.
    ''' </summary>
    Private Sub Ventilation_Point_Calc(ByVal MV As Ventilation_Class)

        Summa_Win_Resultat = (Ab_Win + Al_Win) * 2 * Sbredd_Win / (Ab_Win * Al_Win)
        Summa_Wall_Resultat = (Ab_Wall + Al_Wall) * 2 * Sbredd_Wall / (Ab_Wall * Al_Wall)
        Summa_Roof_Resultat = (Ab_Roof + Al_Roof) * 2 * Sbredd_Roof / (Ab_Roof * Al_Roof)


        For count = 1 To 5
            ResultWindPressure(count) = FormFaktor(count) * AirDensity(count) * AverageWind(count) ^ 2 / 2
            AirDensity(count) = AllmännaGaskonstant * DeltaTempOutAndIn * HeightOfFloor

            ' Depends only on fields the loop does not change, so every pass gives the same value;
            ' a negative SkorstensTryck flips its sign.
            AreaPressure = ResultVindtryckPåYtan - SkorstensTryck + Bastryck

            If SkorstensTryck < 0 Then AreaPressure *= -1
            Dim j = 0
            ' j is 0, so X becomes 17.1e-6, the Get_DynamiskViskositet value at 0, replacing the
            ' value taken from DVAIR.
            X = (17.1 + 0.049 * j) / 1000000
        Next

    End Sub
    ''' <summary>
    ''' -9999 is a sentinel meaning "use the IndoorTemp field", so that exact value cannot be passed
    ''' as a real indoor temperature. With IndoorTemp 20 and outdoor -0.8: (273.15 + 20.8) * 1.25 /
    ''' 273.15 ≈ 1.3452, equal to Get_Outdoor_Density(-0.8).
    ''' </summary>
    Public Function DensityDiff(ByVal OutdoorTemperature As Double, Optional ByVal IndoorTemperature As Double = -9999) As Double
        If IndoorTemperature = -9999 Then IndoorTemperature = IndoorTemp
        Dim Result As Double = (273.15 + (IndoorTemperature - OutdoorTemperature)) * 1.25 / 273.15
        Return Result
    End Function
End Class
