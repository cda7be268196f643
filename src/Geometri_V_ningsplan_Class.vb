''' <summary>
''' Models one floor of a building: its heights, its fan settings and per-case, per-month pressure
''' and leakage results, plus five facade objects the constructor creates and the other methods
''' delegate to. Two save formats exist: a tagged text string (GetSavestring, read back one entry at
''' a time by SetData) and a block format appended to the shared GS buffer (Savedata, read by
''' LoadFormFileString). CalcFlow_Vån computes the stack pressure, fan energy per floor volume and
''' the floor's total inward and outward leak flow by running each facade's own calculation and
''' summing the results. Heights, Building_Width, Building_Length and the fan data arrays must be
''' set before CalcFlow_Vån runs.
''' </summary>
Public Class Geometri_Våningsplan_Class
    Public Building As Geometri_Class
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public VåningsIndex As Integer
    Public Topfloor As Boolean
    Public TotalFasadArea As Double = 0.0#
    Public Höjd As Double = 2.8
    Public TotalHöjdTillGolv As Double = 0.0#
    Public TotalHöjdTillTak As Double = 0.0#
    Public TotalHöjdTillMitt As Double = 0.0#

    Public HöjdTillGolv As Double = 0.0#
    Public HöjdTillTak As Double = 2.8#
    Public HöjdTillMitt As Double = 1.4#

    Public Skorstenstryck(600) As Double
    Public SkorstensTryck_Exist(600) As Boolean

    ''' <summary>
    ''' Result arrays are indexed (Prop 0 to 3, MonthTotal 0 to 600), and each CalcFlow_Vån call
    ''' writes one cell of them.
    ''' </summary>
    Public ChimneyPressure(3, 600) As Double
    Public ChimneyDirection(3, 600) As Integer
    Public WindPressure(3, 600) As Double
    Public IndoorPressure(3, 600) As Double
    Public LeakFlow_m3ph(3, 600) As Double
    Public LeakFlow_lps(3, 600) As Double
    Public LeakFlow_In_m3ph(3, 600) As Double
    Public LeakFlow_In_lps(3, 600) As Double
    Public LeakFlow_Out_m3ph(3, 600) As Double
    Public LeakFlow_Out_lps(3, 600) As Double


    ''' <summary>
    ''' The _Data arrays are indexed by fan phase 1 to 3; index 0 is never saved, loaded or read.
    ''' </summary>
    Public Fan_Flow_Data(3) As Double
    Public Fan_SFP_Data(3) As Double
    Public Fan_kWh_Data(3) As Double

    Public Fan_Flow_In_Data(3) As Double
    Public Fan_SFP_In_Data(3) As Double
    Public Fan_kWh_In_Data(3) As Double

    Public Fan_Flow_Out_Data(3) As Double
    Public Fan_SFP_Out_Data(3) As Double
    Public Fan_kWh_Out_Data(3) As Double

    ''' <summary>
    ''' Fan_Flow is read at (Fas, VåningsIndex), while the kWh arrays are written at (Prop,
    ''' MonthTotal).
    ''' </summary>
    Public Fan_Flow(3, 600) As Double
    Public Fan_SFP(3, 600) As Double
    Public Fan_kWh(3, 600) As Double

    Public Fan_Flow_In(3, 600) As Double
    Public Fan_SFP_In(3, 600) As Double
    Public Fan_kWh_In(3, 600) As Double

    Public Fan_Flow_Out(3, 600) As Double
    Public Fan_SFP_Out(3, 600) As Double
    Public Fan_kWh_Out(3, 600) As Double

    ''' <summary>
    ''' Multiplied by Höjd in CalcFlow_Vån to give Floor_Volume, which is zero while either is
    ''' unset.
    ''' </summary>
    Public Building_Width As Double
    Public Building_Length As Double
    Public Floor_Volume As Double


    ''' <summary>
    ''' Slots 1 to 5 are used; CalcFlow_Vån treats slot 1 as the roof and slots 2 to 5 as walls, so
    ''' the order set in the constructor must be kept.
    ''' </summary>
    Public Fasade(5) As Geometri_Våningsplans_Fasad_Class
    Public Sub New(Mother As Geometri_Class, VIX As Integer, Höjd_ As Double)
        Building = Mother
        VåningsIndex = VIX
        ' Set only here and by SetData, so it stays as computed at construction even if the floor
        ' count on Building changes later.
        Topfloor = (VåningsIndex = Building.AntalVåningar)

        Höjd = Höjd_

        ' Slot 2 gets the only positive form factor; the roof, slot 3 and both sides get negative
        ' ones.
        Fasade(1) = New Geometri_Våningsplans_Fasad_Class(Building, Me, "Roof", VåningsIndex, 1)
        Fasade(1).Formfactor = -0.5
        Fasade(2) = New Geometri_Våningsplans_Fasad_Class(Building, Me, "Lovart", VåningsIndex, 2)
        Fasade(2).Formfactor = 0.7
        Fasade(3) = New Geometri_Våningsplans_Fasad_Class(Building, Me, "Lä", VåningsIndex, 3)
        Fasade(3).Formfactor = -0.5
        Fasade(4) = New Geometri_Våningsplans_Fasad_Class(Building, Me, "Side 1", VåningsIndex, 4)
        Fasade(4).Formfactor = -0.6
        Fasade(5) = New Geometri_Våningsplans_Fasad_Class(Building, Me, "Side 2", VåningsIndex, 5)
        Fasade(5).Formfactor = -0.6
    End Sub

    ''' <summary>
    ''' Resets only the three heights that Savedata writes and LoadFormFileString reads, so a load
    ''' starts from zero for them while every other field keeps its value.
    ''' </summary>
    Public Sub Zero()
        Höjd = 0.0#
        TotalHöjdTillGolv = 0.0#
        TotalHöjdTillTak = 0.0#
    End Sub

    ''' <summary>
    ''' No return type is declared, so the string comes back as Object; each value is written as
    ''' "&lt;MotherName..Name&gt;value&lt;/&gt;", and numbers and booleans take the current
    ''' culture's text form.
    ''' </summary>
    Function GetSavestring(ByVal MotherName As String)
        Dim S As String
        S = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
        S = S & "<" & MotherName & "..VåningsIndex>" & VåningsIndex & "</>" & EndOfLineSign
        S = S & "<" & MotherName & "..Topfloor>" & Topfloor & "</>" & EndOfLineSign

        S = S & "<" & MotherName & "..Höjd>" & Höjd & "</>" & EndOfLineSign
        S = S & "<" & MotherName & "..TotalHöjdTillGolv>" & TotalHöjdTillGolv & "</>" & EndOfLineSign
        S = S & "<" & MotherName & "..TotalHöjdTillTak>" & TotalHöjdTillTak & "</>" & EndOfLineSign
        S = S & "<" & MotherName & "..TotalHöjdTillMitt>" & TotalHöjdTillMitt & "</>" & EndOfLineSign


        S = S & "<" & MotherName & "..HöjdTillGolv>" & HöjdTillGolv & "</>" & EndOfLineSign
        S = S & "<" & MotherName & "..HöjdTillTak>" & HöjdTillTak & "</>" & EndOfLineSign
        S = S & "<" & MotherName & "..HöjdTillMitt>" & HöjdTillMitt & "</>" & EndOfLineSign

        S = S & "<" & MotherName & "..Building_Width>" & Building_Width & "</>" & EndOfLineSign
        S = S & "<" & MotherName & "..Building_Length>" & Building_Length & "</>" & EndOfLineSign

        ' Only fan phases 1 to 3 are written, and the kWh data arrays are not written at all.
        For F As Integer = 1 To 3
            S = S & "<" & MotherName & "..Fan_Flow_Data(" & F & ")>" & Fan_Flow_Data(F) & "</>" & EndOfLineSign
            S = S & "<" & MotherName & "..Fan_SFP_Data(" & F & ")>" & Fan_SFP_Data(F) & "</>" & EndOfLineSign
            S = S & "<" & MotherName & "..Fan_Flow_In_Data(" & F & ")>" & Fan_Flow_In_Data(F) & "</>" & EndOfLineSign
            S = S & "<" & MotherName & "..Fan_SFP_In_Data(" & F & ")>" & Fan_SFP_In_Data(F) & "</>" & EndOfLineSign
            S = S & "<" & MotherName & "..Fan_Flow_Out_Data(" & F & ")>" & Fan_Flow_Out_Data(F) & "</>" & EndOfLineSign
            S = S & "<" & MotherName & "..Fan_SFP_Out_Data(" & F & ")>" & Fan_SFP_Out_Data(F) & "</>" & EndOfLineSign
        Next

        For F As Integer = 1 To 5
            ' Each facade appends its own entries under the prefix MotherName..Fasade(F), nesting
            ' its tags below this floor's.
            S = S & Fasade(F).GetSavestring(MotherName & "..Fasade(" & F & ")")
        Next


        Return S
    End Function

    ''' <summary>
    ''' Expects "Name¤value", e.g. "Höjd¤2.8" gives Name "Höjd" and ThisValue "2.8"; text without
    ''' "¤" makes A(1) throw, which the Catch turns into a message box.
    ''' </summary>
    Sub SetData(ByVal Text As String)
        Try
            Dim S As String
            Dim A() As String
            A = Text.Split("¤")
            S = A(0)
            Dim ThisValue As String = A(1)
            Dim B() As String
            B = S.Split("|")
            Dim Name As String
            Name = B(0)

            ' Assigning ThisValue to a Double or Boolean field converts the text implicitly, so a
            ' value that is not a number or True/False throws and is reported by the Catch.
            Select Case Name
                Case "Version" : LoadVersion = ThisValue
                Case "VåningsIndex" : VåningsIndex = ThisValue
                Case "Topfloor" : Topfloor = ThisValue

                Case "Höjd" : Höjd = ThisValue
                Case "TotalHöjdTillGolv" : TotalHöjdTillGolv = ThisValue
                Case "TotalHöjdTillTak" : TotalHöjdTillTak = ThisValue
                Case "TotalHöjdTillMitt" : TotalHöjdTillMitt = ThisValue


                Case "HöjdTillGolv" : HöjdTillGolv = ThisValue
                Case "HöjdTillTak" : HöjdTillTak = ThisValue
                Case "HöjdTillMitt" : HöjdTillMitt = ThisValue
                Case "Building_Width" : Building_Width = ThisValue
                Case "Building_Length" : Building_Length = ThisValue

                ' The short names such as Fan_Flow_In(1) and the _Data names further down set the
                ' same fields, so either spelling loads.
                Case "Fan_Flow_In(1)" : Fan_Flow_In_Data(1) = ThisValue
                Case "Fan_SFP_In(1)" : Fan_SFP_In_Data(1) = ThisValue
                Case "Fan_Flow_Out(1)" : Fan_Flow_Out_Data(1) = ThisValue
                Case "Fan_SFP_Out(1)" : Fan_SFP_Out_Data(1) = ThisValue

                Case "Fan_Flow_In(2)" : Fan_Flow_In_Data(2) = ThisValue
                Case "Fan_SFP_In(2)" : Fan_SFP_In_Data(2) = ThisValue
                Case "Fan_Flow_Out(2)" : Fan_Flow_Out_Data(2) = ThisValue
                Case "Fan_SFP_Out(2)" : Fan_SFP_Out_Data(2) = ThisValue

                Case "Fan_Flow_In(3)" : Fan_Flow_In_Data(3) = ThisValue
                Case "Fan_SFP_In(3)" : Fan_SFP_In_Data(3) = ThisValue
                Case "Fan_Flow_Out(3)" : Fan_Flow_Out_Data(3) = ThisValue
                Case "Fan_SFP_Out(3)" : Fan_SFP_Out_Data(3) = ThisValue

                Case "Fan_Flow_Data(1)" : Fan_Flow_Data(1) = ThisValue
                Case "Fan_Flow_Data(2)" : Fan_Flow_Data(2) = ThisValue
                Case "Fan_Flow_Data(3)" : Fan_Flow_Data(3) = ThisValue

                Case "Fan_SFP_Data(1)" : Fan_SFP_Data(1) = ThisValue
                Case "Fan_SFP_Data(2)" : Fan_SFP_Data(2) = ThisValue
                Case "Fan_SFP_Data(3)" : Fan_SFP_Data(3) = ThisValue

                Case "Fan_Flow_In_Data(1)" : Fan_Flow_In_Data(1) = ThisValue
                Case "Fan_Flow_In_Data(2)" : Fan_Flow_In_Data(2) = ThisValue
                Case "Fan_Flow_In_Data(3)" : Fan_Flow_In_Data(3) = ThisValue

                Case "Fan_SFP_In_Data(1)" : Fan_SFP_In_Data(1) = ThisValue
                Case "Fan_SFP_In_Data(2)" : Fan_SFP_In_Data(2) = ThisValue
                Case "Fan_SFP_In_Data(3)" : Fan_SFP_In_Data(3) = ThisValue

                Case "Fan_Flow_Out_Data(1)" : Fan_Flow_Out_Data(1) = ThisValue
                Case "Fan_Flow_Out_Data(2)" : Fan_Flow_Out_Data(2) = ThisValue
                Case "Fan_Flow_Out_Data(3)" : Fan_Flow_Out_Data(3) = ThisValue

                Case "Fan_SFP_Out_Data(1)" : Fan_SFP_Out_Data(1) = ThisValue
                Case "Fan_SFP_Out_Data(2)" : Fan_SFP_Out_Data(2) = ThisValue
                Case "Fan_SFP_Out_Data(3)" : Fan_SFP_Out_Data(3) = ThisValue

                ' The name prefix is cut off and the rest is passed on, e.g.
                ' "Fasade(2)|Formfactor¤0.7" reaches Fasade(2).SetData as "Formfactor¤0.7".
                Case "Fasade(1)" : Dim ThisPart As String = Replace(Text, "Fasade(1)|", "") : Fasade(1).SetData(ThisPart)
                Case "Fasade(2)" : Dim ThisPart As String = Replace(Text, "Fasade(2)|", "") : Fasade(2).SetData(ThisPart)
                Case "Fasade(3)" : Dim ThisPart As String = Replace(Text, "Fasade(3)|", "") : Fasade(3).SetData(ThisPart)
                Case "Fasade(4)" : Dim ThisPart As String = Replace(Text, "Fasade(4)|", "") : Fasade(4).SetData(ThisPart)
                Case "Fasade(5)" : Dim ThisPart As String = Replace(Text, "Fasade(5)|", "") : Fasade(5).SetData(ThisPart)

                ' An unknown name shows a message and the entry is skipped, so every tag
                ' GetSavestring writes, including those written by each Fasade, needs a Case here.
                Case Else
                    MsgBox("Hittar inte " & vbCrLf & Name & vbCrLf & Text & vbCrLf & " i class Geometri_Våningsplan_Class!")
                    Exit Sub
            End Select

        Catch ex As Exception
            MsgBox("Error in loading data in Geometri_Våningsplan_Class!" & vbCrLf & Text & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Zero runs first, so heights missing from the block read as 0. It returns the index where it stopped.
    ''' </summary>
    Function LoadFormFileString(ByVal Block As String, ByVal Index As Integer) As Integer
        ' When GS.Part is Nothing nothing is zeroed and Index comes back unchanged.
        If GS.Part IsNot Nothing Then
            Zero()
            ' Walks the shared part list from Index; a matched name lets Load_Var_D choose the
            ' next index, and any other name advances by one, so the loop always moves forward.
            Do While Index < GS.Nr And Index <= GS.Maxindex
                Select Case GS.Part(Index).Name
                    Case "Höjd" : Index = Load_Var_D(Index, Höjd)
                    Case "TotalHöjdTillGolv" : Index = Load_Var_D(Index, TotalHöjdTillGolv)
                    Case "TotalHöjdTillTak" : Index = Load_Var_D(Index, TotalHöjdTillTak)
                    Case Else : Index += 1
                End Select
            Loop
        End If
        Return Index
    End Function

    ''' <summary>
    ''' Each call increments GS.BlockId, so repeated saves under one Name get distinct block names
    ''' such as "Name:7", wrapped in START and END markers.
    ''' </summary>
    Sub Savedata(ByVal Name As String)
        GS.BlockId += 1
        Dim ThisName As String = Name & ":" & GS.BlockId
        GS.All = GS.All & "<Block:" & ThisName & ">START</>"

        ' Version is written, yet LoadFormFileString reads back only the three heights.
        GS.All = GS.All & Save_Var_S("Version", Version, -1, -1)

        GS.All = GS.All & Save_Var_D("Höjd", Höjd, -1, -1)
        GS.All = GS.All & Save_Var_D("TotalHöjdTillGolv", TotalHöjdTillGolv, -1, -1)
        GS.All = GS.All & Save_Var_D("TotalHöjdTillTak", TotalHöjdTillTak, -1, -1)

        GS.All = GS.All & "<Block:" & ThisName & ">END</>"
    End Sub

    ''' <summary>
    ''' Copies just the three heights that the block format saves; fan data, dimensions and facades
    ''' are left as they are.
    ''' </summary>
    Sub CopyOf(Source As Geometri_Våningsplan_Class)
        Höjd = Source.Höjd
        TotalHöjdTillGolv = Source.TotalHöjdTillGolv
        TotalHöjdTillTak = Source.TotalHöjdTillTak
    End Sub

    Sub CalcFlow_Vån(ByVal Prop As Integer, ByVal Fas As Integer, ByVal Månad As Integer, IndoorTemp As Double, OutdoorTemp As Double, DeltaTemp As Double, OutdoorDensity As Double, Wind As Double, MonthTotal As Integer, VåningsIndex_ As Integer)
        ' The passed floor index replaces the stored one and is then used to read Fan_Flow and is
        ' handed to every facade call.
        VåningsIndex = VåningsIndex_
        IndoorPressure(Prop, MonthTotal) = 0.0#

        ' Stack pressure grows linearly with temperature difference and height to the ceiling,
        ' e.g. DeltaTemp 20 and TotalHöjdTillTak 5.6 give 0.043 × 20 × 5.6 = 4.816.
        Dim ThisChimneyPressure As Double = 0.043 * DeltaTemp * (TotalHöjdTillTak)
        ChimneyPressure(Prop, MonthTotal) = ThisChimneyPressure

        ' E.g. width 10, length 12 and Höjd 2.8 give a Floor_Volume of 336.
        Floor_Volume = Building_Width * Building_Length * Höjd

        Dim Fan_Flow_Per_Volume As Double = 0.0#
        Dim Fan_Volume_Flow As Double
        Dim Fan_Volume_Flow_m3ps As Double

        Dim TotalThisFasadeLeakFLow_In_M3ph As Double = 0.0#
        Dim TotalThisFasadeLeakFLow_Out_M3ph As Double = 0.0#

        Fan_Volume_Flow = Fan_Flow(Fas, VåningsIndex)
        Fan_Volume_Flow_m3ps = Fan_Volume_Flow / 3.6
        ' For the two phases without airflow the leak totals are zeroed and the kWh cells for this
        ' (Prop, MonthTotal) are left untouched.
        If Fas = FanFasade.Frånluft Or Fas = FanFasade.None Then
            LeakFlow_In_m3ph(Prop, MonthTotal) = 0.0#
            LeakFlow_Out_m3ph(Prop, MonthTotal) = 0.0#

        Else
            ' Guards the division; with a near-zero volume the per-volume flow stays 0 and all
            ' three kWh results come out 0.
            If Math.Abs(Floor_Volume) > 0.000001 Then

                Fan_Volume_Flow = Fan_Flow(Fas, VåningsIndex)
                Fan_Flow_Per_Volume = Fan_Flow_Data(Fas) / Floor_Volume
            End If

            ' Energy is SFP times flow per volume, e.g. Fan_Flow_Data 168 over a volume of 336
            ' gives 0.5, and an SFP of 1.5 then gives 0.75.
            Fan_kWh(Prop, MonthTotal) = Fan_SFP_Data(Fas) * Fan_Flow_Per_Volume
            Fan_kWh_In(Prop, MonthTotal) = Fan_SFP_In_Data(Fas) * Fan_Flow_Per_Volume
            Fan_kWh_Out(Prop, MonthTotal) = Fan_SFP_Out_Data(Fas) * Fan_Flow_Per_Volume

            ' The totals restart at zero because the facade results are added to them with +=.
            LeakFlow_In_m3ph(Prop, MonthTotal) = 0.0#
            LeakFlow_Out_m3ph(Prop, MonthTotal) = 0.0#

            Dim ThisFasadeChimneyPressure As Double = 0.0#
            Dim ThisFasadeWindPressure As Double = 0.0#

            VåningsIndex = VåningsIndex
            ' The roof counts only on the top floor and only while CalcRoof is set.
            If Topfloor Then
                If CalcRoof Then
                    Fasade(1).CalcFlow_Roof(Prop, Fas, Månad, IndoorTemp, OutdoorTemp, DeltaTemp, OutdoorDensity, Wind, MonthTotal, VåningsIndex)
                    TotalThisFasadeLeakFLow_In_M3ph = Fasade(1).LeakFlow_In_m3ph(Prop, MonthTotal)

                    TotalThisFasadeLeakFLow_Out_M3ph = Fasade(1).LeakFlow_Out_m3ph(Prop, MonthTotal)
                    LeakFlow_In_m3ph(Prop, MonthTotal) += Fasade(1).LeakFlow_In_m3ph(Prop, MonthTotal)
                    LeakFlow_Out_m3ph(Prop, MonthTotal) += Fasade(1).LeakFlow_Out_m3ph(Prop, MonthTotal)
                Else
                    ' Zeroing the roof's own cells keeps earlier values out of anything that later
                    ' reads them from Fasade(1).
                    Fasade(1).LeakFlow_In_m3ph(Prop, MonthTotal) = 0
                    Fasade(1).LeakFlow_Out_m3ph(Prop, MonthTotal) = 0
                End If
            End If
            ' All four walls are calculated on every floor, each receiving its slot number F.
            For F As Integer = 2 To 5
                Fasade(F).CalcFlow_Wall(F, Prop, Fas, Månad, IndoorTemp, OutdoorTemp, DeltaTemp, OutdoorDensity, Wind, MonthTotal, VåningsIndex)
                TotalThisFasadeLeakFLow_In_M3ph = Fasade(F).LeakFlow_In_m3ph(Prop, MonthTotal)

                TotalThisFasadeLeakFLow_Out_M3ph = Fasade(F).LeakFlow_Out_m3ph(Prop, MonthTotal)
                LeakFlow_In_m3ph(Prop, MonthTotal) += Fasade(F).LeakFlow_In_m3ph(Prop, MonthTotal)
                LeakFlow_Out_m3ph(Prop, MonthTotal) += Fasade(F).LeakFlow_Out_m3ph(Prop, MonthTotal)
            Next
        End If
        ' Dividing by 3.6 turns m³/h into l/s, e.g. 36 m³/h becomes 10 l/s; it runs on both
        ' branches, so the zeroed case gives 0 here too.
        LeakFlow_In_lps(Prop, MonthTotal) = LeakFlow_In_m3ph(Prop, MonthTotal) / 3.6
        LeakFlow_Out_lps(Prop, MonthTotal) = LeakFlow_Out_m3ph(Prop, MonthTotal) / 3.6

    End Sub


End Class

''' <summary>Phase indexes that carry no airflow (see Geometri_Class.CalcFlow): 0 before and 4 after the build.</summary>
Public Enum FanFasade
    ''' <summary>
    ''' CalcFlow_Vån compares Fas with these two values to skip the fan energy and leak flow
    ''' calculation.
    ''' </summary>
    None = 0
    Frånluft = 4
End Enum
