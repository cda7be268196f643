''' <summary>
''' Models one facade or the roof of a storey for an air-leakage calculation: from wind, temperature
''' difference and outdoor density it derives wind, stack and total pressure, and from these the air
''' flow through wall, window, roof and auxiliary openings for each (Prop, MonthTotal) pair. The
''' flow methods read the owning storey and building and publish intermediate values into Glob_*
''' arrays. CalcFlow writes the storey's ChimneyPressure, which CalcFlow_Roof reads. State is saved
''' in two formats: GetSavestring/SetData as tagged name-value lines, and
''' Savedata/LoadFormFileString as a block in the shared GS buffer.
''' </summary>
Public Class Geometri_Våningsplans_Fasad_Class
    ''' <summary>
    ''' Owning building; supplies dimensions, leakage data per Fas, Bastryck and the Glob_* arrays
    ''' that CalcFlow_Wall writes into.
    ''' </summary>
    Public Building As Geometri_Class
    ''' <summary>
    ''' Owning storey; supplies heights, holds the storey-level ChimneyPressure and WindPressure
    ''' arrays, and gives access to the sibling facades through Fasade().
    ''' </summary>
    Public Våning As Geometri_Våningsplan_Class
    ''' <summary>
    ''' Position of this facade in its storey; the constructor seeds the auxiliary opening only when
    ''' it is 1, and it is the third index of every Glob_* write.
    ''' </summary>
    Public Index As Integer
    Public VåningsNr As Integer
    ''' <summary>
    ''' Selects the roof branch in CalcFlow; CalcFlow_Wall and CalcFlow_Roof do not read it.
    ''' </summary>
    Public IsRoof As Boolean
    Public Name As String
    Public Valid As Boolean
    ''' <summary>
    ''' Written by GetSavestring and Savedata; a loaded version goes to LoadVersion instead, so
    ''' loading does not overwrite this value.
    ''' </summary>
    Public Version As String = "1.1"
    ''' <summary>
    ''' Set by SetData from a saved Version entry; stays "0" when no such entry was read.
    ''' </summary>
    Public LoadVersion As String = "0"
    Public CalcedFlow As Double
    Public Parts As New FacadePartsClass
    ''' <summary>
    ''' These four shells are created in Sub New, after Building has been assigned.
    ''' </summary>
    Public Wall As ShellClass
    Public Window_ As ShellClass
    Public Roof As ShellClass
    Public Floor As ShellClass
    ''' <summary>
    ''' The two-dimensional arrays are indexed (Prop 0..3, MonthTotal 0..600); each flow method
    ''' fills only the element for the pair it is called with.
    ''' </summary>
    Public ChimneyDirection(3, 600) As Double
    Public ChimneyPressure(3, 600) As Double
    Public Area As Double
    Public Formfactor As Double
    Public WindPressure(3, 600) As Double
    Public TotalPressure(3, 600) As Double
    ''' <summary>
    ''' Auxiliary opening per Fas index 1..3, given as width, height and count, with AUX_Area
    ''' holding their product; slot 0 is used separately by CalcFlow's roof branch and by the GS
    ''' block load and save.
    ''' </summary>
    Public AUX_B(3) As Double
    Public AUX_H(3) As Double
    Public AUX_St(3) As Double
    Public AUX_Area(3) As Double

    Public ResulterandeTryck(3, 600) As Double
    Public LuftFlöde_m3ph(3, 600) As Double
    Public LuftFlöde_lps(3, 600) As Double
    ''' <summary>
    ''' After CalcFlow_Roof or CalcFlow_Wall, LeakFlow_m3ph is a magnitude, but after CalcFlow it
    ''' keeps its sign; in both cases the _In and _Out arrays carry the direction, with one of the
    ''' two set to 0.
    ''' </summary>
    Public LeakFlow_m3ph(3, 600) As Double
    Public LeakFlow_lps(3, 600) As Double
    Public LeakFlow_In_m3ph(3, 600) As Double
    Public LeakFlow_In_lps(3, 600) As Double
    Public LeakFlow_Out_m3ph(3, 600) As Double
    Public LeakFlow_Out_lps(3, 600) As Double
    Public Direction(3, 600) As Integer
    Public UE_General As Double
    Public Fönster As Surface_Class
    Public Yta As Surface_Class
    ''' <summary>
    ''' For Index 1 the opening defaults to 1.0 × 2.0 × 1, giving area 2.0 in slot 1, with slots 2
    ''' and 3 zero; every other facade keeps all-zero AUX arrays.
    ''' </summary>
    Sub New(ByVal MothersBuilding_ As Geometri_Class, ByVal Mother_ As Geometri_Våningsplan_Class, ByVal Name_ As String, ByVal VåningsNr_ As Integer, ByVal Index_ As Integer)
        Building = MothersBuilding_
        Våning = Mother_
        Name = Name_
        VåningsNr = VåningsNr_
        Index = Index_
        Wall = New ShellClass(Building, "Wall")
        Window_ = New ShellClass(Building, "Window")
        Roof = New ShellClass(Building, "Roof")
        Floor = New ShellClass(Building, "Floor")
        If Index = 1 Then
            AUX_B(1) = 1.0#
            AUX_H(1) = 2.0#
            AUX_St(1) = 1
            AUX_Area(1) = AUX_B(1) * AUX_H(1) * AUX_St(1)


            'Ej ifylld/definierad
            AUX_B(2) = 0.0#
            AUX_H(2) = 0.0#
            AUX_St(2) = 0
            AUX_Area(2) = AUX_B(2) * AUX_H(2) * AUX_St(2)


            'Ej ifylld/definierad
            AUX_B(3) = 0.0#
            AUX_H(3) = 0.0#
            AUX_St(3) = 0
            AUX_Area(3) = AUX_B(3) * AUX_H(3) * AUX_St(3)
        End If
    End Sub
    ''' <summary>
    ''' Emits one "&lt;MotherName..Field&gt;value&lt;/&gt;" line per scalar, each ended by
    ''' EndOfLineSign, nests the four shells under MotherName..Wall/Window/Roof/Floor and writes the
    ''' AUX arrays for indices 1 to 3. Pressure and flow arrays are results and are not saved. With
    ''' no As clause the function returns Object, which holds the String.
    ''' </summary>
    Public Function GetSavestring(ByVal MotherName As String)


        Dim All As String = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
        All &= "<" & MotherName & "..Index>" & Index & "</>" & EndOfLineSign
        All &= "<" & MotherName & "..VåningsNr>" & VåningsNr & "</>" & EndOfLineSign
        All &= "<" & MotherName & "..IsRoof>" & IsRoof & "</>" & EndOfLineSign
        All &= "<" & MotherName & "..Name>" & Name & "</>" & EndOfLineSign
        All &= "<" & MotherName & "..Valid>" & Valid & "</>" & EndOfLineSign
        All &= "<" & MotherName & "..CalcedFlow>" & CalcedFlow & "</>" & EndOfLineSign



        ' Window_ is saved under the key "Window", which SetData maps back to Window_.
        All &= Wall.GetSavestring(MotherName & "..Wall")
        All &= Window_.GetSavestring(MotherName & "..Window")
        All &= Roof.GetSavestring(MotherName & "..Roof")
        All &= Floor.GetSavestring(MotherName & "..Floor")



        All &= "<" & MotherName & "..Area>" & Area & "</>" & EndOfLineSign
        All &= "<" & MotherName & "..Formfactor>" & Formfactor & "</>" & EndOfLineSign



        ' Only slots 1..3 are written, so slot 0, which CalcFlow's roof branch uses, is not part
        ' of this format.
        All &= SaveArray_D1("D", MotherName, "AUX_B", 1, 3, , AUX_B)
        All &= SaveArray_D1("D", MotherName, "AUX_H", 1, 3, , AUX_H)
        All &= SaveArray_D1("D", MotherName, "AUX_St", 1, 3, , AUX_St)
        All &= SaveArray_D1("D", MotherName, "AUX_Area", 1, 3, , AUX_Area)

        All &= "<" & MotherName & "..UE_General>" & UE_General & "</>" & EndOfLineSign


        Return All
    End Function

    ''' <summary>
    ''' Applies one saved entry. Text has the form "path¤value", and the first |-separated part of
    ''' the path picks the field; a trailing "(…)" is cut off, so "AUX_B(2)" selects AUX_B. Scalars
    ''' are converted from the string by implicit conversion. An entry without ¤, or with a value
    ''' that will not convert, throws; the Catch reports it and the field is left unchanged.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)

        Try

            Dim All As String() = Text.Split("¤")

            Dim Line As String = All(0)
            Dim InLine As String = All(1)
            Dim Names() As String = Line.Split("|")
            Dim Name As String = Names(0)
            Dim TempString As String

            If InStr(Name, "(", CompareMethod.Binary) Then
                Dim Names22() As String = Name.Split("(")
                Name = Names22(0)
            End If

            Select Case Name
                Case "Version"
                    LoadVersion = InLine
                Case "Index"
                    Index = InLine
                Case "VåningsNr"
                    VåningsNr = InLine
                Case "IsRoof"
                    IsRoof = InLine
                Case "Name"
                    Me.Name = InLine
                Case "Valid"
                    Valid = InLine
                Case "CalcedFlow"
                    CalcedFlow = InLine
                Case "Wall"
                    ' The "Wall|" prefix is removed so the shell receives its own path; Replace
                    ' removes every occurrence of the prefix, not only the leading one.
                    TempString = Replace(Text, "Wall|", "")
                    Wall.SetData(TempString)
                Case "Window"
                    TempString = Replace(Text, "Window|", "")
                    Window_.SetData(TempString)
                Case "Roof"
                    TempString = Replace(Text, "Roof|", "")
                    Roof.SetData(TempString)
                Case "Floor"
                    TempString = Replace(Text, "Floor|", "")
                    Floor.SetData(TempString)
                Case "Area"
                    Area = InLine
                Case "Formfactor"
                    Formfactor = InLine
                Case "AUX_B"
                    ' The array name with its ¤ separator is stripped, and the remainder is passed
                    ' to LoadArray_D1 with AUX_B as the target.
                    TempString = Replace(Text, "AUX_B¤", "")
                    LoadArray_D1(TempString, , AUX_B)
                Case "AUX_H"
                    TempString = Replace(Text, "AUX_H¤", "")
                    LoadArray_D1(TempString, , AUX_H)
                Case "AUX_St"
                    TempString = Replace(Text, "AUX_St¤", "")
                    LoadArray_D1(TempString, , AUX_St)
                Case "AUX_Area"
                    TempString = Replace(Text, "AUX_Area¤", "")
                    LoadArray_D1(TempString, , AUX_Area)
                Case "UE_General"
                    UE_General = InLine
                Case Else
                    ' An unknown field name shows a message and the entry is skipped, so
                    ' loading continues with the next entry.
                    MsgBox("Hittar inte " & vbCrLf & _
                           Name & vbCrLf & _
                           Text & vbCrLf & _
                           " i class Geometri_Våningsplans_Fasad_Class!")
                    Exit Sub

            End Select


        Catch ex As Exception

            ' Any conversion or index error lands here; the message shows the raw entry, and the
            ' method then returns normally.
            MsgBox("Error in loading data in Geometri_Våningsplans_Fasad_Class!" & vbCrLf & _
                   Text & vbCrLf & _
                   ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Computes the roof flow for one (Prop, MonthTotal) pair. It reads the storey's
    ''' ChimneyPressure, which must already be set for that pair (CalcFlow's roof branch writes it).
    ''' The leak area is the roof leakage AA times Längd × Bredd, and the auxiliary opening for Fas
    ''' is added as orifice flow.
    ''' </summary>
    Sub CalcFlow_Roof(ByVal Prop As Integer, _
                      ByVal Fas As Integer, _
                      ByVal Månad As Integer, _
                      ByVal IndoorTemp As Double, _
                      ByVal OutdoorTemp As Double, _
                      ByVal DeltaTemp As Double, _
                      ByVal OutdoorDensity As Double, _
                      ByVal Wind As Double, _
                      ByVal MonthTotal As Integer, _
                      ByVal VåningsIndex As Integer)



        ' Viscosity is taken from the month's climate data for this Prop.
        Dim DynamicViscosity As Double = CLIMATE.MonthData(Månad).DynamicViscosity(Prop)

        Dim BasePressure As Double = ALT(1).GEOMETRI.Bastryck(Prop, MonthTotal)
        ' This local hides the ChimneyPressure field; the method reads the storey's value and
        ' never writes this facade's ChimneyPressure array.
        Dim ChimneyPressure As Double = Våning.ChimneyPressure(Prop, MonthTotal)

        Dim AreaWindFlow As Double
        Dim WindLeftPart As Double
        Dim AreaAuxFlow As Double
        Dim WindFlow As Double
        Dim UA As Double


        ' Dynamic wind pressure Cf·ρ·v²/2. For example, Formfactor 0.5, density 1.2 and wind 4
        ' give 0.5·1.2·16/2 = 4.8.
        WindPressure(Prop, MonthTotal) = _
              Me.Formfactor * _
              OutdoorDensity * _
              (Wind ^ 2.0#) / 2.0#

        ' Unlike the writes in CalcFlow_Wall, these Glob_* writes have no range check, so the
        ' indexes must fit the Glob_* arrays.
        ALT(1).GEOMETRI.Glob_Formfactor(Prop, MonthTotal, Me.Index, VåningsIndex) = Formfactor
        ALT(1).GEOMETRI.Glob_WindPressure(Prop, MonthTotal, Me.Index, VåningsIndex) = WindPressure(Prop, MonthTotal)


        ALT(1).GEOMETRI.Glob_ChimneyPressure(Prop, MonthTotal, Me.Index, VåningsIndex) = ChimneyPressure


        AreaWindFlow = Building.Leakage_Roof(Fas).AA * Building.Längd * Building.Bredd
        UA = (Building.Leakage_Roof(Fas).AA)
        AreaAuxFlow = AUX_Area(Fas)

        ' Stack pressure is subtracted only when it is positive; a zero or negative value leaves
        ' just wind pressure minus base pressure.
        If ChimneyPressure > 0 Then
            TotalPressure(Prop, MonthTotal) = WindPressure(Prop, MonthTotal) - ChimneyPressure - BasePressure
        Else
            TotalPressure(Prop, MonthTotal) = WindPressure(Prop, MonthTotal) - BasePressure
        End If

        ' Viscous term b = 48·μ·SDjup/SBredd²/(1.8·ρ). A near-zero gap width sets b to 0 instead
        ' of dividing by zero, which leaves a pure square-root flow.
        If Building.Leakage_Roof(Fas).SBredd < 0.000001 Then
            WindLeftPart = 0.0#
        Else
            WindLeftPart = (48.0# * _
                  DynamicViscosity * _
                  Building.Leakage_Roof(Fas).SDjup / _
                  ((Building.Leakage_Roof(Fas).SBredd) ^ 2.0#) / 1.8 / OutdoorDensity)

        End If
        ' Direction is -1 for positive total pressure and 1 otherwise, so TotalPressure·Direction
        ' always equals -|P|, and the square-root argument below, b² + 2|P|/(1.8ρ), cannot be
        ' negative.
        Dim TotalPressureDirection As Integer = 1
        If TotalPressure(Prop, MonthTotal) > 0 Then TotalPressureDirection = -1


        ' -b + √(b² + 2|P|/(1.8ρ)) is the positive root of 0.9ρu² + (48μ·SDjup/SBredd²)u = |P|, so
        ' the result is never negative. For example, b = 0, ρ = 1.2 and |P| = 10.8 give
        ' √(21.6/2.16) = √10 ≈ 3.16, which is then multiplied by the leak area and 3600.
        WindFlow = AreaWindFlow * _
                              3600.0# * (-WindLeftPart + _
                              Math.Sqrt((WindLeftPart ^ 2) - (2.0# * TotalPressure(Prop, MonthTotal) * TotalPressureDirection / 1.8 / OutdoorDensity)))

        ' Orifice flow 0.65·A·√(2|P|/ρ)·3600 through the Fas opening; here the Direction sign is
        ' applied before the final sign below.
        AreaAuxFlow = TotalPressureDirection * _
            (AreaAuxFlow * 0.65 * _
            Math.Sqrt(2.0# / OutdoorDensity) * _
            Math.Sqrt(Math.Abs(TotalPressure(Prop, MonthTotal))) * _
            3600.0#)

        ' A positive result means inflow: positive total pressure gives Direction -1, and the wind
        ' term then enters with a plus sign.
        Dim LeakFlow As Double = (WindFlow + AreaAuxFlow) * -TotalPressureDirection

        ' Part slots: 0 holds the total, 1 the leak through the envelope, 2 the window part
        ' (always 0 on a roof), and 3 the auxiliary opening.
        ALT(1).GEOMETRI.Glob_PartFlow(Prop, MonthTotal, Me.Index, VåningsIndex, 0) = LeakFlow
        ALT(1).GEOMETRI.Glob_PartFlow(Prop, MonthTotal, Me.Index, VåningsIndex, 1) = WindFlow
        ALT(1).GEOMETRI.Glob_PartFlow(Prop, MonthTotal, Me.Index, VåningsIndex, 2) = 0.0#
        ALT(1).GEOMETRI.Glob_PartFlow(Prop, MonthTotal, Me.Index, VåningsIndex, 3) = AreaAuxFlow


        ' The net flow is split: its magnitude goes to LeakFlow_m3ph and to exactly one of In or
        ' Out, and the other is set to 0.
        If LeakFlow > 0.0# Then
            LeakFlow_m3ph(Prop, MonthTotal) = LeakFlow
            LeakFlow_In_m3ph(Prop, MonthTotal) = LeakFlow
            LeakFlow_Out_m3ph(Prop, MonthTotal) = 0.0#
        Else
            LeakFlow_m3ph(Prop, MonthTotal) = -LeakFlow
            LeakFlow_In_m3ph(Prop, MonthTotal) = 0.0#
            LeakFlow_Out_m3ph(Prop, MonthTotal) = -LeakFlow
        End If
        ' Converts m³/h to l/s; since 1 m³/h = 1000 l / 3600 s, the value is divided by 3.6.
        LeakFlow_lps(Prop, MonthTotal) = LeakFlow_m3ph(Prop, MonthTotal) / 3.6

        LeakFlow_In_lps(Prop, MonthTotal) = LeakFlow_In_m3ph(Prop, MonthTotal) / 3.6
        LeakFlow_Out_lps(Prop, MonthTotal) = LeakFlow_Out_m3ph(Prop, MonthTotal) / 3.6


    End Sub
    ''' <summary>
    ''' Computes the flow through facade Fasad of this storey for one (Prop, MonthTotal) pair. Stack
    ''' pressure comes from the height to the middle of the storey. The leak area is split between
    ''' wall and window by the Building.FönsterArea percentage, each with its own viscous term, and
    ''' the auxiliary opening of storey facade Fasad is added. Results go to this facade's arrays,
    ''' to Parts and, within the checked index range, to the Glob_* arrays.
    ''' </summary>
    Sub CalcFlow_Wall(ByVal Fasad As Integer, _
                      ByVal Prop As Integer, _
                      ByVal Fas As Integer, _
                      ByVal Månad As Integer, _
                      ByVal IndoorTemp As Double, _
                      ByVal OutdoorTemp As Double, _
                      ByVal DeltaTemp As Double, _
                      ByVal OutdoorDensity As Double, _
                      ByVal Wind As Double, _
                      ByVal MonthTotal As Integer, VåningsIndex As Integer)


        Dim DynamicViscosity As Double = CLIMATE.MonthData(Månad).DynamicViscosity(Prop)
        Dim BasePressure As Double
        Dim ChimneyPressureTemp As Double
        Dim TotalPressureTemp As Double


        Dim AreaWindFlowWall As Double
        Dim AreaWindFlowWindow As Double
        Dim WindLeftPart As Double
        Dim WindLeftPartWindow As Double
        Dim Sida As Double
        Dim AreaAuxFlow As Double
        Dim WindFlow As Double
        Dim WindFlowFönster As Double
        Dim AuxFlow As Double
        Dim TotalLeakFlow As Double
        Dim TotalBuildingFlow As Double
        Dim LeakFlow As Double

        WindPressure(Prop, MonthTotal) = _
            Me.Formfactor * _
            OutdoorDensity * _
            (Wind ^ 2.0#) / 2.0#

        ' Stack pressure 0.043·ΔT·h; for example, ΔT 20 and 5 to mid-storey give 0.043·20·5 = 4.3.
        ' Unlike in CalcFlow_Roof it is always subtracted below, whatever its sign, and it is
        ' stored in this facade's array rather than the storey's.
        ChimneyPressureTemp = 0.043 * DeltaTemp * Våning.TotalHöjdTillMitt
        ChimneyPressure(Prop, MonthTotal) = ChimneyPressureTemp

        ' Glob_* writes happen only for Prop < 4, MonthTotal < 101, Index < 6 and VåningsIndex <
        ' 101; outside that range the flow is still computed and stored in this facade's own
        ' arrays.
        If Prop < 4 And MonthTotal < 101 And Index < 6 And VåningsIndex < 101 Then
            Building.Glob_Formfactor(Prop, MonthTotal, Index, VåningsIndex) = Formfactor

            Building.Glob_WindPressure(Prop, MonthTotal, Index, VåningsIndex) = WindPressure(Prop, MonthTotal)


            Building.Glob_ChimneyPressure(Prop, MonthTotal, Index, VåningsIndex) = ChimneyPressureTemp

        End If
       

        ' Facades 1 and 2 use the building length and facades 3 and 4 the width, times the storey
        ' height; any other Fasad leaves Sida at 0, so the wall and window areas and flows below
        ' become 0.
        Select Case Fasad
            Case 1 ' Tomma Fasad med nummer 1 mot söder
                Sida = Building.Längd * Våning.Höjd
            Case 2 ' Tomma Fasad med nummer 1 mot norr
                Sida = Building.Längd * Våning.Höjd
            Case 3 ' Tomma Fasad med nummer 1 mot öster
                Sida = Building.Bredd * Våning.Höjd
            Case 4 ' Tomma Fasad med nummer 1 mot väster
                Sida = Building.Bredd * Våning.Höjd
        End Select

        ' FönsterArea is a percentage. For example, with Sida = 10 × 3 = 30 and FönsterArea 20,
        ' the wall uses AA·24 and the window uses AA·6.
        AreaWindFlowWall = Building.Leakage_Wall(Fas).AA * Sida * (100.0# - Building.FönsterArea) / 100.0#
        AreaWindFlowWindow = Building.Leakage_Window(Fas).AA * Sida * Building.FönsterArea / 100.0#

        TotalLeakFlow = AreaWindFlowWall + AreaWindFlowWindow
        BasePressure = Building.Bastryck(Prop, MonthTotal)
        TotalPressureTemp = WindPressure(Prop, MonthTotal) - ChimneyPressureTemp - BasePressure
        Dim TotalPressureDirection As Integer = 1
        If TotalPressureTemp > 0 Then TotalPressureDirection = -1


        If Index = 2 Or Index = 3 Then
            TotalBuildingFlow = Building.Längd
        Else
            TotalBuildingFlow = Building.Bredd
        End If

        ' Reads the auxiliary opening of storey facade Fasad rather than this instance's, and
        ' treats it as absent unless area, width, height and count are all non-zero.
        If Våning.Fasade(Fasad).AUX_Area(Fas) < 0.000001 Or Våning.Fasade(Fasad).AUX_B(Fas) < 0.000001 Or Våning.Fasade(Fasad).AUX_H(Fas) = 0 Or Våning.Fasade(Fasad).AUX_St(Fas) = 0 Then
            AreaAuxFlow = 0.0#
        Else
            AreaAuxFlow = Våning.Fasade(Fasad).AUX_Area(Fas)
        End If
        ' A zero density would cause division by zero in the viscous terms and the orifice
        ' formula, so 1.3 is substituted there; WindPressure above was already computed with the
        ' passed value.
        If OutdoorDensity = 0.0 Then OutdoorDensity = 1.3

        ' Same viscous term as in CalcFlow_Roof, computed separately for wall and window leakage
        ' because each has its own SDjup and SBredd.
        If Building.Leakage_Wall(Fas).SBredd < 0.000001 Then
            WindLeftPart = 0.0#
        Else
            WindLeftPart = (48.0# * _
                  DynamicViscosity *
                  Building.Leakage_Wall(Fas).SDjup / _
                  ((Building.Leakage_Wall(Fas).SBredd) ^ 2.0#) / 1.8 / OutdoorDensity)

        End If

        If Building.Leakage_Window(Fas).SBredd < 0.000001 Then
            WindLeftPartWindow = 0.0#
        Else
            WindLeftPartWindow = (48.0# * _
                  DynamicViscosity *
                  Building.Leakage_Window(Fas).SDjup / _
                  ((Building.Leakage_Window(Fas).SBredd) ^ 2.0#) / 1.8 / OutdoorDensity)

        End If

        ' Both flows use the same direction sign, so the root argument stays non-negative and both
        ' results are ≥ 0.
        WindFlow = AreaWindFlowWall * _
                              3600.0# * (-WindLeftPart + _
                              Math.Sqrt((WindLeftPart ^ 2) - (2 * TotalPressureDirection * TotalPressureTemp / 1.8 / OutdoorDensity)))
        WindFlowFönster = AreaWindFlowWindow * _
                              3600.0# * (-WindLeftPartWindow + _
                              Math.Sqrt((WindLeftPartWindow ^ 2) - (2 * TotalPressureDirection * TotalPressureTemp / 1.8 / OutdoorDensity)))

        ' The orifice flow is unsigned here; the sign is applied once below, together with the
        ' other two parts.
        AuxFlow = AreaAuxFlow * 0.65 * Math.Sqrt(2.0# / OutdoorDensity) * Math.Sqrt(Math.Abs(TotalPressureTemp)) * 3600.0#

        ' Positive means inflow, as in CalcFlow_Roof. For example, 100 wall + 20 window + 0
        ' auxiliary at positive total pressure gives +120.
        LeakFlow = (WindFlow + WindFlowFönster + AuxFlow) * -TotalPressureDirection

        If Prop < 4 And MonthTotal < 101 And Index < 6 And VåningsIndex < 101 Then

            ' Same slot layout as CalcFlow_Roof, with the window part filling slot 2.
            ALT(1).GEOMETRI.Glob_PartFlow(Prop, MonthTotal, Index, VåningsIndex, 0) = LeakFlow
            ALT(1).GEOMETRI.Glob_PartFlow(Prop, MonthTotal, Index, VåningsIndex, 1) = WindFlow
            ALT(1).GEOMETRI.Glob_PartFlow(Prop, MonthTotal, Index, VåningsIndex, 2) = WindFlowFönster
            ALT(1).GEOMETRI.Glob_PartFlow(Prop, MonthTotal, Index, VåningsIndex, 3) = AuxFlow

            ALT(1).GEOMETRI.Glob_AuxArea(Prop, MonthTotal, Index, VåningsIndex) = AreaAuxFlow

            ALT(1).GEOMETRI.Glob_OutdoorTemperature(Prop, MonthTotal, Index, VåningsIndex) = OutdoorTemp
            ALT(1).GEOMETRI.Glob_OutdoorDensity(Prop, MonthTotal, Index, VåningsIndex) = OutdoorDensity
            ALT(1).GEOMETRI.Glob_TotalPressure(Prop, MonthTotal, Index, VåningsIndex) = TotalPressureTemp

        End If
        
        ' Parts is reset for this pair before the three parts are added, each signed like
        ' LeakFlow.
        Me.Parts.ZeroTotal(Prop, MonthTotal)
        Me.Parts.AddAirFlow_Facade(Prop, MonthTotal, WindFlow * -TotalPressureDirection)
        Me.Parts.AddAirFlow_Fönster(Prop, MonthTotal, WindFlowFönster * -TotalPressureDirection)
        Me.Parts.AddAirFlow_Aux(Prop, MonthTotal, AuxFlow * -TotalPressureDirection)


        ' Same split as in CalcFlow_Roof: LeakFlow_m3ph keeps the magnitude, and the direction is
        ' recorded by which of In or Out is non-zero.
        If LeakFlow > 0.0# Then
            LeakFlow_m3ph(Prop, MonthTotal) = LeakFlow
            LeakFlow_In_m3ph(Prop, MonthTotal) = LeakFlow
            LeakFlow_Out_m3ph(Prop, MonthTotal) = 0.0#
        Else
            LeakFlow_m3ph(Prop, MonthTotal) = -LeakFlow
            LeakFlow_In_m3ph(Prop, MonthTotal) = 0.0#
            LeakFlow_Out_m3ph(Prop, MonthTotal) = -LeakFlow
        End If

        LeakFlow_lps(Prop, MonthTotal) = LeakFlow_m3ph(Prop, MonthTotal) / 3.6
        LeakFlow_In_lps(Prop, MonthTotal) = LeakFlow_In_m3ph(Prop, MonthTotal) / 3.6
        LeakFlow_Out_lps(Prop, MonthTotal) = LeakFlow_Out_m3ph(Prop, MonthTotal) / 3.6


    End Sub


    ''' <summary>
    ''' A separate flow path chosen by IsRoof. The roof branch sets the storey's ChimneyPressure
    ''' from the height to the roof, uses the roof AAFak as the viscous term and uses this facade's
    ''' Area as the leak area. The wall branch sets the storey's WindPressure and ChimneyPressure
    ''' and combines wall and window leakage over Längd × HöjdTillTak. Both branches add Bastryck
    ''' rather than subtract it, and both keep LeakFlow_m3ph signed.
    ''' </summary>
    Sub CalcFlow(ByVal Prop As Integer, _
                   ByVal Fas As Integer, _
                   ByVal MonthTotal As Integer, _
                   ByVal IndoorTemp As Double, _
                   ByVal OutdoorTemp As Double, _
                   ByVal DeltaTemp As Double, _
                   ByVal OutdoorDensity As Double, _
                   ByVal Wind As Double)


        If IsRoof Then
            ' Written to the storey, which is where CalcFlow_Roof reads it for the same pair.
            Våning.ChimneyPressure(Prop, MonthTotal) = 0.043 * DeltaTemp * Våning.TotalHöjdTillTak


            WindPressure(Prop, MonthTotal) = Me.Formfactor * _
                OutdoorDensity * _
                (Wind ^ 2.0#) / 2.0#


            Dim IsPos As Integer

            ' Total pressure is computed only when the stack pressure is positive; otherwise it is
            ' set to 0.
            If Våning.ChimneyPressure(Prop, MonthTotal) > 0 Then
                TotalPressure(Prop, MonthTotal) = WindPressure(Prop, MonthTotal) - Våning.ChimneyPressure(Prop, MonthTotal) + ALT(1).GEOMETRI.Bastryck(Prop, MonthTotal)
            Else
                TotalPressure(Prop, MonthTotal) = 0.0#
            End If

            If TotalPressure(Prop, MonthTotal) > 0 Then
                IsPos = -1
            Else
                IsPos = 1
            End If

            Dim AreaWindFlow As Double = Building.Leakage_Roof(Fas).AA
            ' Because of the sign choice above, Lika equals -2|P|/(1.8ρ), so RotTemp > Lika unless
            ' both are 0, and the else branch covers only that case.
            Dim Lika As Double = 2.0 * TotalPressure(Prop, MonthTotal) * IsPos / 1.8 / OutdoorDensity
            Dim RotTemp As Double = (Building.Leakage_Roof(Fas).AAFak ^ 2)
            Dim sq As Double
            If RotTemp > Lika Then
                sq = Math.Sqrt(RotTemp - Lika)
            Else
                sq = 0.0#
            End If

            Dim annan As Double = -Building.Leakage_Roof(Fas).AAFak + sq
            ' AAFak plays the role of CalcFlow_Roof's viscous term b, and the facade's own Area
            ' serves as the leak area.
            Dim WindFlow As Double = Area * 3600.0# * annan

            ' sqrt(sqrt(P²)) equals √|P|. This branch uses the opening in slot 0, which the
            ' constructor never sets but LoadFormFileString fills.
            Dim AuxFlow As Double = AUX_Area(0) * _
                            0.65 * _
                            Math.Sqrt(2.0# / OutdoorDensity) * _
                            Math.Sqrt(Math.Sqrt((TotalPressure(Prop, MonthTotal) ^ 2))) * 3600.0#

            ' Stored signed, with positive meaning inflow.
            LeakFlow_m3ph(Prop, MonthTotal) = (WindFlow + AuxFlow) * -IsPos


            If LeakFlow_m3ph(Prop, MonthTotal) > 0.0# Then
                ' In and Out are overwritten and Out is stored as a positive value, as in
                ' CalcFlow_Roof and CalcFlow_Wall.
                LeakFlow_In_m3ph(Prop, MonthTotal) = LeakFlow_m3ph(Prop, MonthTotal)
                LeakFlow_Out_m3ph(Prop, MonthTotal) = 0.0#
            Else
                LeakFlow_In_m3ph(Prop, MonthTotal) = 0.0#
                LeakFlow_Out_m3ph(Prop, MonthTotal) = -LeakFlow_m3ph(Prop, MonthTotal)

            End If

        Else
            Dim NrOfPartWall As Integer = 1
            ' Viscosity here comes from CLIMATE.DynamicViscosity(Prop, MonthTotal) rather than
            ' from the month data used by the other two methods.
            Dim DynamicViscosity As Double = CLIMATE.DynamicViscosity(Prop, MonthTotal)

            WindPressure(Prop, MonthTotal) = Me.Formfactor * _
              OutdoorDensity * _
              (Wind ^ 2.0#) / 2.0#
            Våning.WindPressure(Prop, MonthTotal) = WindPressure(Prop, MonthTotal)
            Våning.ChimneyPressure(Prop, MonthTotal) = 0.043 * DeltaTemp * Våning.TotalHöjdTillMitt

            ' Total pressure is kept only when the wind pressure is positive; zero or negative
            ' wind pressure sets it to 0.
            If WindPressure(Prop, MonthTotal) > 0 Then
                TotalPressure(Prop, MonthTotal) = WindPressure(Prop, MonthTotal) - Våning.ChimneyPressure(Prop, MonthTotal) + ALT(1).GEOMETRI.Bastryck(Prop, MonthTotal)
            Else
                TotalPressure(Prop, MonthTotal) = 0.0#
            End If

            ' The slot 1 area is recomputed from its parts on every call; for example, facade 1's
            ' default opening gives 1 × 2 × 1 = 2.
            AUX_Area(1) = AUX_B(1) * AUX_H(1) * AUX_St(1)

            Dim DynamicViscositetLuft As Double = 0.00001783

            Dim IsPos As Integer
            If TotalPressure(Prop, MonthTotal) > 0 Then
                IsPos = -1
            Else
                IsPos = 1

            End If


            Dim LeakageLengthToCenter As Integer = 21
            Dim LeakageLengthToTop As Integer = 25
            Dim LeakageHeight As Double = 2.8
            ' Converts the FönsterArea percentage to fractions; for example, 20 gives a window
            ' share of 0.2 and a wall share of 0.8.
            Dim ShareOfWindow As Double = Building.FönsterArea / 100.0#
            Dim ShareOfWall As Double = 1.0# - ShareOfWindow


            ' The product of building length and height to roof, used as the base area for both
            ' leakage parts.
            Dim WallHeight As Double = Building.Längd * Våning.HöjdTillTak

            Dim AreaWallFlow As Double = (Building.Leakage_Wall(Fas).AA)
            Dim AreaWindowFlow As Double = (Building.Leakage_Window(Fas).AA)

            ' The leakage Prop value enters the viscous term directly, in the place where
            ' CalcFlow_Wall uses SDjup/SBredd².
            Dim ViscosityWall As Double = (Building.Leakage_Wall(Fas).Prop)
            Dim ViscosityWindow As Double = (Building.Leakage_Window(Fas).Prop)


            ' 1.8ρ is the divisor shared by the viscous term and the pressure term.
            Dim RotTempUA As Double = ((1.8 * OutdoorDensity))


            Dim AreaWallFlowUsed As Double = (AreaWallFlow * WallHeight)
            Dim AreaWindowFlowUsed As Double = (AreaWindowFlow * WallHeight)
            Dim AreaAuxFlowWall As Double = (AreaWallFlowUsed * ShareOfWall)


            ' temp3 is b, temp4 is b² + 2|P|/(1.8ρ) because of the IsPos sign, and temp5 is the
            ' resulting velocity, as in CalcFlow_Wall.
            Dim temp3Wall As Double = (48.0# * DynamicViscosity * ((ViscosityWall))) / RotTempUA
            Dim temp4Wall As Double = (temp3Wall ^ 2) - ((2 * IsPos) * TotalPressure(Prop, MonthTotal) / RotTempUA)
            Dim RotTemp2Wall As Double = Math.Sqrt(temp4Wall)
            Dim temp5Wall As Double = -temp3Wall + RotTemp2Wall

            Dim AreaWindFlowFra As Double
            ' Window leak area = AA × base area × window share; the second assignment yields the
            ' same value as the first.
            AreaWindFlowFra = (AreaWindowFlowUsed * ShareOfWindow)
            AreaWindFlowFra = (AreaWindowFlow * WallHeight * ShareOfWindow)

            Dim temp3Window As Double = (48.0# * DynamicViscosity * ((ViscosityWindow))) / RotTempUA
            Dim RotTemp2Window As Double = Math.Sqrt((temp3Window ^ 2) - ((2 * IsPos) * TotalPressure(Prop, MonthTotal) / RotTempUA))

            ' Orifice flow through slot 1. For example, area 2, ρ 1.2 and |P| 9 give
            ' 2·0.65·1.291·3·3600 ≈ 18,125 m³/h.
            Dim temp4Aux As Double = (AUX_Area(1)) * 0.65 * Math.Sqrt(2 / OutdoorDensity) * Math.Sqrt(Math.Sqrt((TotalPressure(Prop, MonthTotal) ^ 2))) * 3600.0#


            ' The wall velocity applies to the wall share of the base area and the window velocity
            ' to the window share; all three parts are signed together, with positive meaning
            ' inflow.
            LeakFlow_m3ph(Prop, MonthTotal) = ((AreaAuxFlowWall * 3600.0#) * temp5Wall + (AreaWindFlowFra * 3600.0#) * (-temp3Window + RotTemp2Window) + temp4Aux) * -IsPos
 
            If LeakFlow_m3ph(Prop, MonthTotal) > 0 Then
                LeakFlow_In_m3ph(Prop, MonthTotal) = LeakFlow_m3ph(Prop, MonthTotal)
                LeakFlow_Out_m3ph(Prop, MonthTotal) = 0.0#
            Else
                LeakFlow_In_m3ph(Prop, MonthTotal) = 0.0#
                LeakFlow_Out_m3ph(Prop, MonthTotal) = -LeakFlow_m3ph(Prop, MonthTotal)
            End If

        End If

        ' Both branches end here; each l/s value is the m³/h value divided by 3.6 and keeps the
        ' sign of LeakFlow_m3ph.
        LeakFlow_In_lps(Prop, MonthTotal) = LeakFlow_In_m3ph(Prop, MonthTotal) / 3.6
        LeakFlow_Out_lps(Prop, MonthTotal) = LeakFlow_Out_m3ph(Prop, MonthTotal) / 3.6
        LeakFlow_lps(Prop, MonthTotal) = LeakFlow_m3ph(Prop, MonthTotal) / 3.6
    End Sub
    ''' <summary>
    ''' Clears the scalars and AUX slots 1..3, but only element (1,1) of the two-dimensional arrays
    ''' and nothing in slot 0; all other stored results stay as they were.
    ''' </summary>
    Sub Zero()
        Area = 0.0#
        Formfactor = 0.0#
        ChimneyPressure(1, 1) = 0.0#
        ChimneyDirection(1, 1) = 0.0#
        WindPressure(1, 1) = 0.0#
        TotalPressure(1, 1) = 0.0#
        AUX_B(1) = 0.0
        AUX_B(2) = 0.0
        AUX_B(3) = 0.0
        AUX_H(1) = 0.0
        AUX_H(2) = 0.0
        AUX_H(3) = 0.0
        AUX_St(1) = 0.0
        AUX_St(2) = 0.0
        AUX_St(3) = 0.0
        AUX_Area(1) = 0.0
        AUX_Area(2) = 0.0
        AUX_Area(3) = 0.0
        LeakFlow_m3ph(1, 1) = 0.0#
        Direction(1, 1) = 0

    End Sub
    ''' <summary>
    ''' Reads this facade from the shared GS.Part list, starting at StartIndex, after calling Zero.
    ''' Each Load_* call consumes its entry and returns the next index, and the loop stops at GS.Nr
    ''' or past GS.Part.Count. It returns the index of "End Block Climate"; if GS.Part is Nothing or
    ''' no end marker is reached, it falls through and returns the Integer default of 0.
    ''' </summary>
    Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        Dim i As Integer
        Dim W1 As Integer

        If Not (GS.Part Is Nothing) Then

            Zero()

            i = StartIndex
            W1 = GS.Part.Count
            While i < GS.Nr And i <= W1

                Select Case GS.Part(i).Name
                    Case "Block Climate"
                        i += 1 ' Skippar namn...
                    Case "Area"
                        i = Load_Var_D(i, Area)
                    Case "Formfactor"
                        i = Load_Var_D(i, Formfactor)
                    Case "WindPressure"
                        i = Load_Array_2_D(i, WindPressure)
                    Case "TotalPressure"
                        i = Load_Array_2_D(i, TotalPressure)
                    ' AUX values are loaded into slot 0, the slot that CalcFlow's roof branch
                    ' uses.
                    Case "AUX_B"
                        i = Load_Var_D(i, AUX_B(0))
                    Case "AUX_H"
                        i = Load_Var_D(i, AUX_H(0))
                    Case "AUX_St"
                        i = Load_Var_D(i, AUX_St(0))
                    Case "AUX_Area"
                        i = Load_Var_D(i, AUX_Area(0))
                    Case "LeakFlow"
                        i = Load_Array_2_D(i, LeakFlow_m3ph)


                    Case "I"
                        i += 1

                    Case "End Block Climate"
                        Return i

                    ' Unknown names are reported and skipped one entry at a time, so the walk
                    ' continues.
                    Case Else
                        MsgBox("Cant find Name = " & GS.Part(i).Name)
                        i += 1
                End Select

            End While
        End If


    End Function
    ''' <summary>
    ''' The Name parameter is the block name; the facade's own Name field is saved as "Name".
    ''' </summary>
    Sub Savedata(ByVal Name As String)
        ' Appends this facade to GS.All as a block framed by START and END markers. GS.BlockId is
        ' incremented first, so each block gets a new name; for example, Name "X" with BlockId 6
        ' before the call gives "X:7".
        Dim BlockN As String
        GS.BlockId += 1
        BlockN = Name & ":" & GS.BlockId



        GS.All &= "<Block:" & BlockN & ">START</>" & vbCrLf


        GS.All &= Save_Var_S("Version", Version)
        GS.All &= Save_Var_I("Index", Index)
        GS.All &= Save_Var_S("Name", Me.Name)
        GS.All &= Save_Var_B("Valid", Valid)


        GS.All &= Save_Var_D("Area", Area)
        GS.All &= Save_Var_D("Formfactor", Formfactor)

        ' Only slot 0 of each AUX array is written, which matches what LoadFormFileString reads
        ' back.
        GS.All &= Save_Var_D("AUX_B", AUX_B(0))
        GS.All &= Save_Var_D("AUX_H", AUX_H(0))
        GS.All &= Save_Var_D("AUX_St", AUX_St(0))
        GS.All &= Save_Var_D("AUX_Area", AUX_Area(0))



        GS.All &= "<Block:" & BlockN & ">END</>" & vbCrLf
    End Sub
End Class
