''' <summary>
''' Holds the building's width, length, inner wall value, floor height and floor count, plus an
''' array of FuktYteData_Class objects. Slot 0 of the array holds totals and slots 1 to AntalPlan
''' hold one floor each. Calc fills the floors and the totals from the geometry in ALT(1) and
''' Building, so objects must already exist in slots 0 to AntalPlan, created by SetPlanNr or a load,
''' and Building must be assigned, since the constructor sets only Mother. Savedata nests every
''' slot's block inside its own, and LoadFormFileString hands each nested block to a fresh child
''' loader in the same order.
''' </summary>
Public Class FuktYtor_Class

    Public Mother As FuktNiva_Class
    Public Grandmother As FuktNivaData_Class
    Public GrandGrandMother As FuktNiva_Class
    Public Building As Solution_Class
    Public Version As String = "1.1"
    Public AntalPlan As Integer
    Public ByggnadensBredd As Double
    Public ByggnadensLängd As Double
    Public Byggnadensinnervägg As Double
    Public Planetshöjd As Double

    Public Plan() As FuktYteData_Class

    Public Sub New(ByVal MotherIn As FuktNiva_Class)
        Mother = MotherIn
    End Sub

    ''' <summary>
    ''' Slots are cleared before AntalPlan is reset, because the loop bound uses the old count; a
    ''' missing array is first sized to AntalPlan+1 slots.
    ''' </summary>
    Sub Zero()
        Dim Index As Integer
        If Plan Is Nothing Then ReDim Plan(AntalPlan)
        For Index = 0 To AntalPlan
            Plan(Index) = Nothing
        Next
        AntalPlan = 0
        ByggnadensBredd = 0
        ByggnadensLängd = 0
        Byggnadensinnervägg = 0
        Planetshöjd = 0
    End Sub

    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        Dim Index, I, Count As Integer
        Dim BlockName As String
        If GS.Part Is Nothing = False Then
            Zero()
            Index = StartIndex
            I = 0
            Count = GS.Part.Count
            Do While Index < GS.Nr And Index <= Count
                Select Case GS.Part(Index).Name
                    Case "Version"
                        Index = Load_Var_S(Index, Version)
                    Case "AntalPlan"
                        Index = Load_Var_I(Index, AntalPlan)
                    Case "ByggnadensBredd"
                        Index = Load_Var_D(Index, ByggnadensBredd)
                    Case "ByggnadensLängd"
                        Index = Load_Var_D(Index, ByggnadensLängd)
                    Case "Byggnadensinnervägg"
                        Index = Load_Var_D(Index, Byggnadensinnervägg)
                    Case "Planetshöjd"
                        Index = Load_Var_D(Index, Planetshöjd)
                    Case Else
                        If InStr(GS.Part(Index).Name, "FuktYtor") > 0 Then
                            Load_Var_S(Index, BlockName)
                            If BlockName = "START" Then Index += 1
                            If BlockName = "END" Then
                                Index += 1
                                Return Index
                            End If
                        ElseIf InStr(GS.Part(Index).Name, "FuktYteData") > 0 Then
                            ' Savedata nests one floor block a plan, 0 first. I counts them.
                            ReDim Preserve Plan(I)
                            Plan(I) = New FuktYteData_Class(Me, I)
                            ' The child is numbered by its position and returns the index after
                            ' its own END marker, so this loop resumes right after the nested
                            ' block.
                            Index = Plan(I).LoadFormFileString(GS.Part(Index).Name, Index)
                            I += 1
                        Else
                            MsgBox("Cant find Name = " & GS.Part(Index).Name)
                            Index += 1
                        End If
                End Select
            Loop
        End If
        Return Nothing
    End Function

    Public Sub Savedata(ByVal Name As String)
        Dim BlockName As String
        Dim Index As Integer
        Try
            GS.BlockId += 1
            BlockName = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & BlockName & ">START</>" & vbCrLf
            GS.All &= Save_Var_S("Version", Version, -1, -1)
            GS.All &= Save_Var_I("AntalPlan", AntalPlan, -1, -1)
            GS.All &= Save_Var_D("ByggnadensBredd", ByggnadensBredd, -1, -1)
            GS.All &= Save_Var_D("ByggnadensLängd", ByggnadensLängd, -1, -1)
            GS.All &= Save_Var_D("Byggnadensinnervägg", Byggnadensinnervägg, -1, -1)
            GS.All &= Save_Var_D("Planetshöjd", Planetshöjd, -1, -1)
            ' Writes slots 0 to AntalPlan, so each must hold an object; a Nothing slot raises an
            ' exception that the Catch reports, and this block's END line is then not written.
            For Index = 0 To AntalPlan
                Plan(Index).Savedata("FuktYteData")
            Next
            GS.All &= "<Block:" & BlockName & ">END</>" & vbCrLf
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Creates fresh objects in slots 0 to Antal, numbered by slot. The array is not resized here,
    ''' so it must already have at least Antal+1 slots.
    ''' </summary>
    Public Sub SetPlanNr(ByVal Antal As Integer)
        Dim Index As Integer
        AntalPlan = Antal
        For Index = 0 To AntalPlan
            Plan(Index) = New FuktYteData_Class(Me, Index)
        Next
    End Sub

    ''' <summary>
    ''' Example: width 10, length 12, two floors of height 2.5 and 2.7. Floor 1 gets Grund 120,
    ''' Yttervägg 2*(10+12)*2.5 = 110, Tak 0 and Bjälklag_överkant 120. Floor 2 gets Grund 0,
    ''' Yttervägg 118.8, Tak 120 and Bjälklag_överkant 120. Bjälklag_underkant stays 0 on both
    ''' floors. Plan(0) ends with Yttervägg 228.8, Tak 120, Grund 120 and Bjälklag_överkant 240.
    ''' </summary>
    Public Sub Calc()
        ByggnadensBredd = ALT(1).GEOMETRI.Bredd
        ByggnadensLängd = ALT(1).GEOMETRI.Längd
        Byggnadensinnervägg = ALT(1).GEOMETRI.Innervägg
        AntalPlan = Building.GEOMETRI.AntalVåningar
        ' Slot 0 is reset and then only added to, so it ends as the sum of floors 1 to AntalPlan.
        Plan(0).Zero()
        For Index As Integer = 1 To AntalPlan
            ' Overwritten on each floor, so after the loop it holds the last floor's height.
            Planetshöjd = ALT(1).GEOMETRI.Våning(Index).HöjdTillTak
            If Index = 1 Then Plan(Index).Grund = ByggnadensBredd * ByggnadensLängd Else Plan(Index).Grund = 0
            Plan(Index).Yttervägg = (ByggnadensBredd + ByggnadensLängd) * 2 * Planetshöjd
            If Index = AntalPlan Then Plan(Index).Tak = ByggnadensBredd * ByggnadensLängd Else Plan(Index).Tak = 0
            ' Only floors strictly between the first and the last get this value; with a single
            ' floor, floor 1 is both first and last and gets both Grund and Tak.
            If Index <> 1 And Index <> AntalPlan Then Plan(Index).Bjälklag_underkant = ByggnadensBredd * ByggnadensLängd Else Plan(Index).Bjälklag_underkant = 0
            Plan(Index).Bjälklag_överkant = ByggnadensBredd * ByggnadensLängd
            Plan(Index).Innervägg = Byggnadensinnervägg * Planetshöjd
            Plan(0).Yttervägg += Plan(Index).Yttervägg
            Plan(0).Tak += Plan(Index).Tak
            Plan(0).Bjälklag_underkant += Plan(Index).Bjälklag_underkant
            Plan(0).Bjälklag_överkant += Plan(Index).Bjälklag_överkant
            Plan(0).Grund += Plan(Index).Grund
            Plan(0).Innervägg += Plan(Index).Innervägg
        Next
    End Sub

End Class
