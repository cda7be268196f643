''' <summary>
''' Holds one indexed data set of a FuktNiva_Class parent and links three kinds of child objects
''' back to that parent and its Building. FuktNivaData_Class builds a FuktProduktion_Class and an
''' RF_Fas_Year_Class in its constructor, passing itself so each child can walk up the Mother chain.
''' FuktProduktion_Class multiplies per-surface factors by surface amounts from the parent's Plan(0)
''' and sums them, and stores its values as tagged strings. RF_Fas_Year_Class fills monthly
''' percentage series from climate vapour data. RF_Fas_Year_Class and FuktTillskott_Class both write
''' and read START/END blocks through the shared GS stream.
''' </summary>
Public Class FuktNivaData_Class
    Public Building As Solution_Class
    Public Mother As FuktNiva_Class
    Public Index As Integer
    Public Name As String
    Public Version As String = "1.1"

    Public FuktProduktion As FuktProduktion_Class


    Public RF As RF_Fas_Year_Class


    ''' <summary>
    ''' Mother must already hold its Building, because it is copied here. The children are created
    ''' last because their constructors read Mother.Mother and Building back through this object.
    ''' </summary>
    Public Sub New(MotherIn As FuktNiva_Class, IndexIn As Integer, NameIn As String)
        Mother = MotherIn
        Building = Mother.Building
        Index = IndexIn
        Name = NameIn

        FuktProduktion = New FuktProduktion_Class(Me, Index)

        RF = New RF_Fas_Year_Class(Me, Index)

    End Sub

    ''' <summary>
    ''' RF.Zero loops over Building.SCHEDULE.NrOfYear, so SCHEDULE must exist before this is called.
    ''' </summary>
    Public Sub Zero()
        FuktProduktion.Zero()

        RF.Zero()

    End Sub

End Class

Public Class FuktProduktion_Class
    Public Version As String = "1.1"
    ''' <summary>
    ''' Receives the saved Version text in SetData, so the object's own Version field is left
    ''' unchanged by a load.
    ''' </summary>
    Public LoadVersion As String = "0"

    Public Mother As FuktNivaData_Class
    Public GrandMother As FuktNiva_Class
    Public Building As Solution_Class

    Public Index As Integer

    Public Summa As Double
    ''' <summary>
    ''' Summa plus Chock and Avfuktare. Its save and load key is "Summa_ex", not the field name.
    ''' </summary>
    Public Summa_exp As Double

    ''' <summary>
    ''' Each _Source factor starts at 2.0, but Zero sets it to 0.0. After Zero, calc yields zero
    ''' results until the factors are loaded or set again.
    ''' </summary>
    Public YtterVägg_Source As Double = 2.0
    Public YtterVägg_Result As Double
    Public Tak_Source As Double = 2.0
    Public Tak_Result As Double
    Public Bjälklag_underkant_Source As Double = 2.0
    Public Bjälklag_underkant_Result As Double
    Public Bjälklag_överkant_Source As Double = 2.0
    Public Bjälklag_överkant_Result As Double
    Public Grund_Source As Double = 2.0
    Public Grund_Result As Double
    Public Innervägg_Source As Double = 2.0
    Public Innervägg_Result As Double

    Public Chock As Double = 0.0
    Public Avfuktare As Double = 0.0

    Public Sub New(MotherIn As FuktNivaData_Class, IndexIn As Integer)
        Mother = MotherIn
        GrandMother = Mother.Mother
        Building = GrandMother.Building

        Index = IndexIn
    End Sub

    ''' <summary>
    ''' Builds one string of "&lt;MotherName..Key&gt;value&lt;/&gt;" entries, one per field. The
    ''' keys match the cases in SetData, and Version is read back into LoadVersion there.
    ''' </summary>
    Public Function GetSavestring(MotherName As String)
        Dim Save As String = ""

        Save &= "<" & MotherName & "..Version>" & Version & "</>"

        Save &= "<" & MotherName & "..Summa>" & Summa & "</>"
        Save &= "<" & MotherName & "..Summa_ex>" & Summa_exp & "</>"
        Save &= "<" & MotherName & "..YtterVägg_Source>" & YtterVägg_Source & "</>"
        Save &= "<" & MotherName & "..YtterVägg_Result>" & YtterVägg_Result & "</>"
        Save &= "<" & MotherName & "..Tak_Source>" & Tak_Source & "</>"
        Save &= "<" & MotherName & "..Tak_Result>" & Tak_Result & "</>"
        Save &= "<" & MotherName & "..Bjälklag_underkant_Source>" & Bjälklag_underkant_Source & "</>"
        Save &= "<" & MotherName & "..Bjälklag_underkant_Result>" & Bjälklag_underkant_Result & "</>"
        Save &= "<" & MotherName & "..Bjälklag_överkant_Source>" & Bjälklag_överkant_Source & "</>"
        Save &= "<" & MotherName & "..Bjälklag_överkant_Result>" & Bjälklag_överkant_Result & "</>"
        Save &= "<" & MotherName & "..Grund_Source>" & Grund_Source & "</>"
        Save &= "<" & MotherName & "..Grund_Result>" & Grund_Result & "</>"
        Save &= "<" & MotherName & "..Innervägg_Source>" & Innervägg_Source & "</>"
        Save &= "<" & MotherName & "..Innervägg_Result>" & Innervägg_Result & "</>"

        Save &= "<" & MotherName & "..Chock>" & Chock & "</>"
        Save &= "<" & MotherName & "..Avfuktare>" & Avfuktare & "</>"

        Return Save

    End Function

    ''' <summary>
    ''' Expects text shaped like "Key|anything¤Value". The part before ¤ is split on | and only its
    ''' first piece is used as the key. For example, "Tak_Source|x¤1.5" sets Tak_Source to 1.5.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Dim IndexSplit() As String
        Dim ValueSplit() As String

        Dim Index As String
        Dim Value As String

        Try
            IndexSplit = Text.Split("¤")
            Index = IndexSplit(0)
            ' Text without ¤ throws an index error here, which the Catch below reports.
            Value = IndexSplit(1)
            ValueSplit = Index.Split("|")
            Index = ValueSplit(0)

            Select Case Index
                Case "Version"
                    LoadVersion = Value
                Case "Summa"
                    ' Val reads leading numeric characters and ignores the rest, so "3.5abc" gives
                    ' 3.5 and non-numeric text gives 0.
                    Summa = Val(Value)
                Case "Summa_ex"
                    Summa_exp = Val(Value)
                Case "YtterVägg_Source"
                    YtterVägg_Source = Val(Value)
                Case "YtterVägg_Result"
                    YtterVägg_Result = Val(Value)
                Case "Tak_Source"
                    Tak_Source = Val(Value)
                Case "Tak_Result"
                    Tak_Result = Val(Value)
                Case "Bjälklag_underkant_Source"
                    Bjälklag_underkant_Source = Val(Value)
                Case "Bjälklag_underkant_Result"
                    Bjälklag_underkant_Result = Val(Value)
                Case "Bjälklag_överkant_Source"
                    Bjälklag_överkant_Source = Val(Value)
                Case "Bjälklag_överkant_Result"
                    Bjälklag_överkant_Result = Val(Value)
                Case "Grund_Source"
                    Grund_Source = Val(Value)
                Case "Grund_Result"
                    Grund_Result = Val(Value)
                Case "Innervägg_Source"
                    Innervägg_Source = Val(Value)
                Case "Innervägg_Result"
                    Innervägg_Result = Val(Value)
                Case "Chock"
                    Chock = Val(Value)
                Case "Avfuktare"
                    Avfuktare = Val(Value)

                Case Else
                    ' An unknown key is skipped after the message. A malformed
                    ' line that throws is only reported, and loading continues.
                    MsgBox("Hittar inte " & Index & " i class FuktProduktion_Class!")
                    Exit Sub
            End Select

        Catch ex As Exception
            MsgBox("Error in loading data in FuktProduktion_Class !" & vbCrLf & Text & vbCrLf & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' The _Source factors are cleared to 0.0 here too, not reset to their 2.0 defaults.
    ''' </summary>
    Public Sub Zero()
        Summa = 0.0
        Summa_exp = 0.0
        YtterVägg_Source = 0.0
        YtterVägg_Result = 0.0
        Tak_Source = 0.0
        Tak_Result = 0.0
        Bjälklag_underkant_Source = 0.0
        Bjälklag_underkant_Result = 0.0
        Bjälklag_överkant_Source = 0.0
        Bjälklag_överkant_Result = 0.0
        Grund_Source = 0.0
        Grund_Result = 0.0
        Innervägg_Source = 0.0
        Innervägg_Result = 0.0

        Chock = 0.0
        Avfuktare = 0.0
    End Sub

    ''' <summary>
    ''' Reads only Plan(0) of the grandparent's Ytor, since Mother.Mother is the same object as
    ''' GrandMother. For example, a YtterVägg of 100 with the default factor 2.0 gives
    ''' YtterVägg_Result = 200.
    ''' </summary>
    Public Sub calc()

        YtterVägg_Result = Mother.Mother.Ytor.Plan(0).YtterVägg * YtterVägg_Source
        Tak_Result = Mother.Mother.Ytor.Plan(0).Tak * Tak_Source
        Bjälklag_underkant_Result = Mother.Mother.Ytor.Plan(0).Bjälklag_underkant * Bjälklag_underkant_Source
        Bjälklag_överkant_Result = Mother.Mother.Ytor.Plan(0).Bjälklag_överkant * Bjälklag_överkant_Source
        Grund_Result = Mother.Mother.Ytor.Plan(0).Grund * Grund_Source
        Innervägg_Result = Mother.Mother.Ytor.Plan(0).Innervägg * Innervägg_Source

        ' Summa covers only the six surface results. Chock and Avfuktare are added only to
        ' Summa_exp.
        Summa = YtterVägg_Result + Tak_Result + Bjälklag_underkant_Result + Bjälklag_överkant_Result + Grund_Result + Innervägg_Result

        Summa_exp = Summa + Chock + Avfuktare
    End Sub
End Class

''' <summary>
''' Reaches FuktNiva_Class through three Mother links, so the FuktProduktion_Class passed in must
''' already have its own Mother set.
''' </summary>
Public Class FuktTillskott_Class
    Public Mother As FuktProduktion_Class
    Public GrandMother As FuktNivaData_Class
    Public GrandGrandMother As FuktNiva_Class
    Public Building As Solution_Class
    Public Index As Integer
    Public Version As String = "1.1"
    Public Fukt As Double
    Public Oms As Double
    Public T_Inne As Double

    Public Sub New(MotherIn As FuktProduktion_Class, IndexIn As Integer)
        Mother = MotherIn
        GrandMother = Mother.Mother
        GrandGrandMother = GrandMother.Mother
        Building = GrandGrandMother.Building
        Index = IndexIn
    End Sub

    Public Sub Zero()
        Fukt = 0.0
        Oms = 0.0
        T_Inne = 0.0
    End Sub

    ''' <summary>
    ''' Zeroes the fields, then reads GS.Part entries from StartIndex. Each known name is handed to
    ''' Load_Var_S, which returns the next index. Reaching the END marker returns the index just
    ''' past it. The function returns 0 when GS.Part is Nothing or the loop ends without END.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        Dim Key As String

        Dim i As Integer
        Dim ii As Integer
        Dim PartCount As Integer

        If GS.Part IsNot Nothing Then

            Zero()

            i = StartIndex
            ii = 0
            PartCount = GS.Part.Count
            ' Stops at GS.Nr or past the part count, whichever comes first.
            Do While i < GS.Nr And i <= PartCount


                Select Case GS.Part(i).Name
                    Case "Version"
                        i = Load_Var_S(i, Version)
                    Case "Fukt"
                        i = Load_Var_S(i, Fukt)
                    Case "Oms"
                        i = Load_Var_S(i, Oms)
                    Case "T_Inne"
                        i = Load_Var_S(i, T_Inne)

                    Case Else
                        If InStr(GS.Part(i).Name, "FuktTillskott") > 0 Then

                            Key = Load_Var_S(i, Version)
                            If Key = "START" Then
                                i = i + 1
                            End If
                            If Key = "END" Then
                                i = i + 1
                                Return i
                            End If

                        Else
                            ' An unknown entry is reported and skipped one step, so the rest of
                            ' the block still loads.
                            MsgBox("Cant find Name = " & GS.Part(i).Name)
                            i = i + 1
                        End If

                End Select

            Loop

        End If

        Return 0

    End Function

    ''' <summary>
    ''' Incrementing GS.BlockId first gives each saved block a distinct "Name:Id" label. The fields
    ''' are written between the START and END lines that LoadFormFileString looks for.
    ''' </summary>
    Public Sub Savedata(ByVal Name As String)

        Dim BlockName As String

        Try

            GS.BlockId += 1
            BlockName = Name & ":" & GS.BlockId

            GS.All &= "<Block:" & BlockName & ">START</>" & vbCrLf

            GS.All &= Save_Var_S("Version", Version, -1, -1)
            GS.All &= Save_Var_D("Fukt", Fukt, -1, -1)
            GS.All &= Save_Var_D("Oms", Oms, -1, -1)
            GS.All &= Save_Var_D("T_Inne", T_Inne, -1, -1)

            GS.All &= "<Block:" & BlockName & ">END</>" & vbCrLf

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub

    Public Sub calc()
        Try


        Catch ex As Exception
            MsgBox("Error in FuktTillskott_Class calc : " & vbCrLf & ex.ToString)
        End Try

    End Sub
End Class

Public Class RF_Fas_Year_Class
    Public Mother As FuktNivaData_Class

    Public Index As Integer
    Public Version As String = "1.1"
    Public Fas As Integer = 1
    Public IndoorTemp As Double
    ''' <summary>
    ''' Month slots are addressed as k = month + (year - 1) * 12, starting at 1. For example, March
    ''' of year 2 is k = 15. Index 600 is December of year 50. Row 0 of the two 2-D arrays is
    ''' cleared by Zero but never filled by Calc.
    ''' </summary>
    Public RF_krit(600) As Double
    Public Luft(3, 600) As Double
    Public Ånghalt_luft(3, 600) As Double

    Public Fukt As Double = 0.0

    ''' <summary>
    ''' RF_krit starts at 75 for slots 1 to 600, while slot 0 stays 0.
    ''' </summary>
    Public Sub New(MotherIn As FuktNivaData_Class, IndexIn As Integer)
        Mother = MotherIn
        Index = IndexIn
        For i = 1 To 600
            RF_krit(i) = 75
            Luft(1, i) = 0.0
            Luft(2, i) = 0.0
            Luft(3, i) = 0.0
            Ånghalt_luft(1, i) = 0.0
            Ånghalt_luft(2, i) = 0.0
            Ånghalt_luft(3, i) = 0.0
        Next

    End Sub

    ''' <summary>
    ''' Fills rows 1 to 3 for every scheduled month. Nothing inside depends on By, so the three rows
    ''' get identical values. The climate lookup uses only iMonth, so each year repeats the same
    ''' twelve values. A NrOfYear above 50 pushes k past 600 and throws, because there is no Try
    ''' here.
    ''' </summary>
    Public Sub Calc()
        Dim k As Integer
        For By = 1 To 3
            For Year As Integer = 1 To Mother.Mother.Building.SCHEDULE.NrOfYear
                For iMonth = 1 To 12

                    k = iMonth + (Year - 1) * 12

                    ' Fukt is reset each month, so the added amount in the formula below is 0 and
                    ' Luft comes from the climate vapour alone.
                    Fukt = 0.0

                    IndoorTemp = Mother.Mother.Building.SCHEDULE.MV(iMonth).IndoorTemp

                    ' A missing climate month gets a new MomentData_Class instead of causing a
                    ' null reference on the next line.
                    If CLIMATE.MonthData(iMonth) Is Nothing Then CLIMATE.MonthData(iMonth) = New MomentData_Class

                    Ånghalt_luft(By, k) = CLIMATE.MonthData(iMonth).Ånghalt(0)
                    ' The vapour content is divided by 1320 * (1 + 0.02 * T)^4 / (T + 273) and
                    ' scaled to a percentage. With IndoorTemp = 20 the divisor is 1320 * 1.4^4 /
                    ' 293 ≈ 17.31, so a vapour content of 8.655 gives 50.
                    Luft(By, k) = ((Ånghalt_luft(By, k) + Fukt) / (1320 * (1 + 0.02 * IndoorTemp) ^ 4 / (IndoorTemp + 273))) * 100

                    ' Caps the percentage at 100 when the vapour content exceeds the divisor.
                    If Luft(By, k) > 100.0 Then
                        Luft(By, k) = 100.0
                    End If
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Clears only slots up to NrOfYear * 12, and sets RF_krit to 0 there rather than back to 75.
    ''' Slots beyond that range keep their old values.
    ''' </summary>
    Public Sub Zero()
        Dim k As Integer
        For Year As Integer = 1 To Mother.Mother.Building.SCHEDULE.NrOfYear
            For Month As Integer = 1 To 12
                k = Month + (Year - 1) * 12
                RF_krit(k) = 0.0
                For BY = 0 To 3
                    Ånghalt_luft(BY, k) = 0.0
                    Luft(BY, k) = 0.0
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Follows the same block-reading pattern as FuktTillskott_Class. Arrays are read by
    ''' Load_Array_1_D and Load_Array_2_D, and the markers are names that contain "RF_Fas_Year".
    ''' Zero runs first, so scheduled months missing from the stream stay at 0.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        Dim Key As String

        Dim i As Integer
        Dim ii As Integer
        Dim PartCount As Integer

        If GS.Part IsNot Nothing Then
            Zero()

            i = StartIndex
            ii = 0
            PartCount = GS.Part.Count
            Do While i < GS.Nr And i <= PartCount

                Select Case GS.Part(i).Name
                    Case "Version"
                        i = Load_Var_S(i, Version)
                    Case "RF_krit"
                        i = Load_Array_1_D(i, RF_krit)
                    Case "Luft"
                        i = Load_Array_2_D(i, Luft)
                    Case "Ånghalt_luft"
                        i = Load_Array_2_D(i, Ånghalt_luft)

                    Case Else
                        If InStr(GS.Part(i).Name, "RF_Fas_Year") > 0 Then

                            Key = Load_Var_S(i, Version)
                            If Key = "START" Then
                                i = i + 1
                            End If
                            If Key = "END" Then
                                i = i + 1
                                Return i
                            End If

                        Else
                            MsgBox("Cant find Name = " & GS.Part(i).Name)
                            i = i + 1
                        End If

                End Select

            Loop

        End If

        Return 0


    End Function

    ''' <summary>
    ''' Writes the whole arrays, including slot 0 and the unused tail. IndoorTemp and Fukt are not
    ''' saved, and Calc recomputes them.
    ''' </summary>
    Public Sub Savedata(ByVal Name As String)

        Dim BlockName As String

        Try

            GS.BlockId += 1
            BlockName = Name & ":" & GS.BlockId

            GS.All &= "<Block:" & BlockName & ">START</>" & vbCrLf
            GS.All &= Save_Var_S("Version", Version, -1, -1)
            GS.All &= Save_Array_1_D("RF_krit", RF_krit)

            GS.All &= Save_Array_2_D("Luft", Luft)
            GS.All &= Save_Array_2_D("Ånghalt_luft", Ånghalt_luft)

            GS.All &= "<Block:" & BlockName & ">END</>" & vbCrLf

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

End Class
