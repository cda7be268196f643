''' <summary>
''' Holds a set of machine definitions, loads and saves them as tagged text, and totals their energy
''' use for each schedule phase and each month. Mashines has slots 0 to 8, but saving, loading and
''' Calculate touch only slots 1 to NrofMashines, so NrofMashines must stay within 0 to 8.
''' GetSavestring writes NrofMashines before the machine entries, and SetData depends on that order,
''' because a machine line is only matched once the count covers its index. Calculate reads the
''' schedule of ALT(1) and writes only Result(0).
''' </summary>
Public Class Mashine_Park_Class
    ''' <summary>
    ''' This back reference is set by the constructor, and CopyOf leaves it unchanged.
    ''' </summary>
    Public Mother As Solution_Class

    ''' <summary>
    ''' GetSavestring writes Version, but SetData stores a loaded value in LoadVersion and never
    ''' changes Version.
    ''' </summary>
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public OkDate As Date = "2000-01-01 12:00:00"
    Public Name As String

    Public NrofMashines As Integer

    Public KlimatPåverkan__El As Double = 0.037
    Public KlimatPåverkan__Fjärrvärme As Double = 0.056
    Public KlimatPåverkan__Olja As Double = 0.0951
    Public KlimatPåverkan__Gas As Double = 0.072
    Public KlimatPåverkan__Annat As Double = 0.1

    ''' <summary>
    ''' Calculate resets this to False, then sets it to True as soon as any machine in a month with
    ''' phase 1 to 3 has its thermostat flag, whatever that machine's count is for the month.
    ''' </summary>
    Public TermostaticControl As Boolean = False

    ''' <summary>
    ''' These are nine slots, 0 to 8, all created by the constructor; slot 0 is touched only by
    ''' CopyOf.
    ''' </summary>
    Public Mashines(8) As Mashine_Def_Class
    ''' <summary>
    ''' Calculate fills only Result(0), while CopyOf copies all four.
    ''' </summary>
    Public Result(3) As Mashine_Result_Class

    Public Sub New(ByVal Mother_In As Solution_Class)

        Dim oi As Integer
        Dim j As Integer

        Mother = Mother_In
        For oi = 0 To 8
            Mashines(oi) = New Mashine_Def_Class(Me)
        Next
        For j = 0 To 3
            Result(j) = New Mashine_Result_Class
        Next
        ' ShowAll on the start form's default instance decides between three preset machines and
        ' an emptied set. In the preset case, slots 4 to 8 keep whatever the Mashine_Def_Class
        ' constructor gave them.
        If My.Forms.EKUB_Start_Form.ShowAll = True Then

            NrofMashines = 3
            Mashines(1).SetData("a", "Aerotemper", 20, 8, 0, True, 1, 0, 25, 0, 0, 0, 20, 50)
            Mashines(2).SetData("b", "Elvärmefläkt", 40, 10, 5, True, 1, 0, 25, 0, 0, 0, 20, 30)
            Mashines(3).SetData("c", "Avfuktar", 0, 0, 0, False, 0, 0, 0, 0, 0, 0, 0, 0)
        Else
            ' Zero clears slots 1 to 8 but leaves NrofMashines at its default of 0, so nothing is
            ' saved or calculated until a count is loaded or set.
            Zero()
        End If

    End Sub



    ''' <summary>
    ''' Sets the count to 3 and resets only slots 1 to 3, using each machine's own Zero; slots 4 to
    ''' 8 are left as they are.
    ''' </summary>
    Public Sub Zero_2()
        Dim i As Integer
        NrofMashines = 3
        For i = 1 To 3
            Mashines(i).Zero()
        Next
    End Sub


    ''' <summary>
    ''' Restores the same three preset machines as the constructor's ShowAll branch, without
    ''' touching slots 4 to 8.
    ''' </summary>
    Public Sub ClearData()
        NrofMashines = 3
        Mashines(1).SetData("a", "Aerotemper", 20, 8, 0, True, 1, 0, 25, 0, 0, 0, 20, 50)
        Mashines(2).SetData("b", "Elvärmefläkt", 40, 10, 5, True, 1, 0, 25, 0, 0, 0, 20, 30)
        Mashines(3).SetData("c", "Avfuktar", 0, 0, 0, False, 0, 0, 0, 0, 0, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Copies into the objects this instance already owns, so both instances must have been
    ''' constructed first. Mother, the KlimatPåverkan factors and TermostaticControl are not copied.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As Mashine_Park_Class)
        Dim i As Integer
        Dim j As Integer

        Version = Source.Version
        LoadVersion = Source.LoadVersion
        OkDate = Source.OkDate

        Name = Source.Name
        NrofMashines = Source.NrofMashines
        For i = 0 To 8
            Mashines(i).CopyOf(Source.Mashines(i))
        Next
        For j = 0 To 3

            Result(j).CopyOf(Source.Result(j))
        Next
    End Sub

    ''' <summary>
    ''' Each field becomes &lt;MotherName..Key&gt;value&lt;/&gt; followed by EndOfLineSign. Machines
    ''' 1 to NrofMashines follow with the prefix MotherName..Mashines(i), and LoadVersion is not
    ''' written. The function declares no return type, so it returns Object.
    ''' </summary>
    Public Function GetSavestring(ByVal MotherName As String)

        Dim Temp As String
        Dim S As String
        Dim memory As Integer

        Temp = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
        ' OkDate is turned into text with the current culture's date format, and SetData reads it
        ' back with CDate, which also uses the current culture.
        Temp = Temp & "<" & MotherName & "..OkDate>" & OkDate & "</>" & EndOfLineSign
        Temp = Temp & "<" & MotherName & "..Name>" & Name & "</>" & EndOfLineSign
        Temp = Temp & "<" & MotherName & "..NrofMashines>" & NrofMashines & "</>" & EndOfLineSign

        ' A count above 8 indexes past the array and throws here.
        For memory = 1 To NrofMashines
            S = "Mashines(" & memory & ")"
            Temp = Temp & Mashines(memory).GetSavestring(MotherName & ".." & S)
        Next

        Return Temp
    End Function

    ''' <summary>
    ''' Takes one line of the form key¤value, where the key may be a path such as Mashines(2)|Name.
    ''' The part before the first | picks the field. For a machine line, the Mashines(i)| prefix is
    ''' removed and the rest, here Name¤value, is passed to that machine's SetData.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Dim loadData As Boolean
        Dim Temp As String
        Dim TextSplits() As String
        Dim NameSplits() As String
        Dim SplitText As String
        Dim SplitName As String
        Dim i As Integer
        Dim Sname As String

        Try
            loadData = False

            TextSplits = Text.Split("¤")
            NameSplits = TextSplits(0).Split("|")
            SplitName = NameSplits(0)
            ' Text without ¤ has no second part, so this line throws and the Catch below reports
            ' it.
            SplitText = TextSplits(1)

            Select Case SplitName
                Case "Version"
                    LoadVersion = SplitText
                Case "OkDate"
                    OkDate = CDate(SplitText)
                Case "Name"
                    Name = SplitText

                Case "NrofMashines"
                    ' The count must arrive before any machine line, because the loop below only
                    ' checks indexes up to it.
                    NrofMashines = CInt(SplitText)

                Case Else
                    For i = 1 To NrofMashines
                        Sname = "Mashines(" & i & ")"
                        If SplitName = Sname Then
                            Temp = Replace(Text, Sname & "|", "")
                            Mashines(i).SetData(Temp)
                            loadData = True
                        End If
                    Next
                    ' The unknown-key message appears only while NyttFeliIndata is set. Clearing
                    ' the flag afterwards limits it to one message until the flag is set again
                    ' somewhere else.
                    If NyttFeliIndata And loadData = False Then
                        MsgBox("Hittar inte " & SplitName & " i class Mashine_Park_Class!")
                        NyttFeliIndata = False
                    End If

            End Select

        Catch ex As Exception
            ' The exception is not rethrown, so fields set before the failure keep their new
            ' values.
            MsgBox("Error in loading data in BränsleClass !" & vbCrLf & Text & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Maps an index to a unit label: 0 to 4 give [st], 5 gives [-], 6 to 11 give [kW] and 12 to 13
    ''' give [SKr]. Any other value, such as 14, returns "Error in sort = 14".
    ''' </summary>
    Public Function GetSort(ByVal Index As Integer) As String

        If Index >= 0 And Index <= 4 Then
            Return "[st]"
        ElseIf Index = 5 Then
            Return "[-]"
        ElseIf Index >= 6 And Index <= 11 Then
            Return "[kW]"
        ElseIf Index >= 12 And Index <= 13 Then
            Return "[SKr]"
        End If
        Return "Error in sort = " & Index

    End Function


    ''' <summary>
    ''' Writes reset values directly into the fields of slots 1 to 8 instead of calling each
    ''' machine's own Zero. Slot 0 and NrofMashines are left unchanged.
    ''' </summary>
    Public Sub Zero()
        Dim i As Integer

        For i = 1 To 8
            Mashines(i).Name = "Ej satt!"
            Mashines(i).Id = "Ej satt!"
            Mashines(i).Användande.Face(1).AntalPerFas = 0
            Mashines(i).Användande.Face(2).AntalPerFas = 0
            Mashines(i).Användande.Face(3).AntalPerFas = 0
            Mashines(i).Användande.AnvändMånadsvärden = False
            Mashines(i).Användande.TermostaticControl = False
            Mashines(i).Bränsle.DriftPower_eletric = 0
            Mashines(i).Bränsle.VärmePower_eletric = 0
            Mashines(i).Bränsle.VärmePower_districtheat = 0
            Mashines(i).Bränsle.VärmePower_oil = 0
            Mashines(i).Bränsle.VärmePower_gas = 0
            Mashines(i).Bränsle.VärmePower_other = 0
            Mashines(i).Servicecost = 0
            Mashines(i).Rentalcost = 0
            Mashines(i).Avfuktmängd = 0
        Next
    End Sub

    ''' <summary>
    ''' Totals energy for each phase and each month over every year of ALT(1).SCHEDULE. Both result
    ''' areas are cleared first, because the loop below adds to them with +=.
    ''' </summary>
    Public Sub Calculate()

        Dim AntalMashine As Integer
        Dim AntalOfMashine As Integer
        Dim Area As Double

        Dim T_drift_eletric, t_port, t_m_port As Double
        Dim Q_VärmePower_eletric As Double
        Dim Q_VärmePower_districtheat As Double
        Dim Q_VärmePower_gas As Double
        Dim Q_VärmePower_oil As Double
        Dim Q_VärmePower_other As Double
        Dim Q_VärmePower_tot As Double

        Dim AntalDagar As Integer
        Dim Start As Integer
        Dim Slut As Integer
        Dim mv As Integer
        Dim TotalVärmeBehov_Agent As Double
        Dim i As Integer
        Dim j As Integer

        Area = ALT(1).GEOMETRI.Längd * ALT(1).GEOMETRI.Bredd

        Start = ALT(1).SCHEDULE.Diagram.Start
        Slut = ALT(1).SCHEDULE.Diagram.Stopp

        Dim Fasindex As Integer

        For Fasindex = 1 To 3
            Result(0).Face(Fasindex).DriftPower_eletric = 0
            Result(0).Face(Fasindex).VärmePower_eletric = 0
            Result(0).Face(Fasindex).VärmePower_districtheat = 0
            Result(0).Face(Fasindex).VärmePower_oil = 0
            Result(0).Face(Fasindex).VärmePower_gas = 0
            Result(0).Face(Fasindex).VärmePower_other = 0
            Result(0).Face(Fasindex).VärmePower = 0
        Next

        ' The month slot is mv = (i - 1) × 12 + j, so March of year 2 is slot 15. Månadvärden has
        ' objects only at indexes 0 to 500, so NrOfYear must be at most 41, which gives 492
        ' months.
        For i = 1 To ALT(1).SCHEDULE.NrOfYear
            For j = 1 To 12
                mv = (i - 1) * 12 + j
                Result(0).Månadvärden(mv).DriftPower_eletric = 0
                Result(0).Månadvärden(mv).VärmePower_eletric = 0
                Result(0).Månadvärden(mv).VärmePower_districtheat = 0
                Result(0).Månadvärden(mv).VärmePower_oil = 0
                Result(0).Månadvärden(mv).VärmePower_gas = 0
                Result(0).Månadvärden(mv).VärmePower_other = 0
                Result(0).Månadvärden(mv).VärmePower = 0
                Result(0).Månadvärden(mv).VärmePower_Termostat = 0
                Result(0).Månadvärden(mv).VärmePower_NonTermostat = 0
            Next
        Next

        TermostaticControl = False

        For i = 1 To ALT(1).SCHEDULE.NrOfYear
            For j = 1 To 12
                ' The day count depends only on the month number, so month j has the same length
                ' in every year.
                AntalDagar = NrOFDayPerMonth(j)
                mv = (i - 1) * 12 + j
                ' Phase 0, and any value outside 1 to 3, adds nothing for that month.
                Fasindex = ALT(1).SCHEDULE.MV(mv).FasIndex
                For AntalMashine = 1 To NrofMashines

                    Select Case Fasindex
                        Case 0 'No usage
                        Case 1, 2, 3
                            If Mashines(AntalMashine).Användande.TermostaticControl = True Then
                                TermostaticControl = True
                            End If

                            If Mashines(AntalMashine).Användande.AnvändMånadsvärden = True Then
                                ' A machine follows either its own count for each month or one
                                ' fixed count for each phase.
                                AntalOfMashine = Mashines(AntalMashine).Användande.Face(Fasindex).AntalPerMånadsvärden(mv)
                            Else
                                AntalOfMashine = Mashines(AntalMashine).Användande.Face(Fasindex).AntalPerFas
                            End If
                            If AntalOfMashine > 0 Then
                                ' Energy is power × count × days × 24 hours. For a power of 8, two
                                ' units and a 31-day month, that is 8 × 2 × 31 × 24 = 11904.
                                T_drift_eletric = Mashines(AntalMashine).Bränsle.DriftPower_eletric * AntalOfMashine * AntalDagar * 24
                                Q_VärmePower_eletric = Mashines(AntalMashine).Bränsle.VärmePower_eletric * AntalOfMashine * AntalDagar * 24
                                Q_VärmePower_districtheat = Mashines(AntalMashine).Bränsle.VärmePower_districtheat * AntalOfMashine * AntalDagar * 24
                                Q_VärmePower_oil = Mashines(AntalMashine).Bränsle.VärmePower_oil * AntalOfMashine * AntalDagar * 24
                                Q_VärmePower_gas = Mashines(AntalMashine).Bränsle.VärmePower_gas * AntalOfMashine * AntalDagar * 24
                                Q_VärmePower_other = Mashines(AntalMashine).Bränsle.VärmePower_other * AntalOfMashine * AntalDagar * 24

                                ' The total covers only the five heat carriers; DriftPower_eletric
                                ' is kept apart.
                                Q_VärmePower_tot = Q_VärmePower_eletric + Q_VärmePower_districtheat + Q_VärmePower_oil + Q_VärmePower_gas + Q_VärmePower_other

                                ' The phase totals collect every month, across all years, whose
                                ' schedule phase is Fasindex.
                                Result(0).Face(Fasindex).DriftPower_eletric += T_drift_eletric
                                Result(0).Face(Fasindex).VärmePower_eletric += Q_VärmePower_eletric
                                Result(0).Face(Fasindex).VärmePower_districtheat += Q_VärmePower_districtheat
                                Result(0).Face(Fasindex).VärmePower_oil += Q_VärmePower_oil
                                Result(0).Face(Fasindex).VärmePower_gas += Q_VärmePower_gas
                                Result(0).Face(Fasindex).VärmePower_other += Q_VärmePower_other
                                Result(0).Face(Fasindex).VärmePower += Q_VärmePower_tot

                                Result(0).Månadvärden(mv).DriftPower_eletric += T_drift_eletric
                                Result(0).Månadvärden(mv).VärmePower_eletric += Q_VärmePower_eletric
                                Result(0).Månadvärden(mv).VärmePower_districtheat += Q_VärmePower_districtheat
                                Result(0).Månadvärden(mv).VärmePower_oil += Q_VärmePower_oil
                                Result(0).Månadvärden(mv).VärmePower_gas += Q_VärmePower_gas
                                Result(0).Månadvärden(mv).VärmePower_other += Q_VärmePower_other
                                Result(0).Månadvärden(mv).VärmePower += Q_VärmePower_tot

                                ' Each month's VärmePower is split into a thermostat part and a
                                ' non-thermostat part, which together equal it.
                                If Mashines(AntalMashine).Användande.TermostaticControl = True Then
                                    Result(0).Månadvärden(mv).VärmePower_Termostat += Q_VärmePower_tot
                                Else
                                    Result(0).Månadvärden(mv).VärmePower_NonTermostat += Q_VärmePower_tot
                                End If


                            End If

                    End Select

                Next
            Next
            TotalVärmeBehov_Agent = Result(0).Månadvärden(mv).VärmePower
        Next

        t_port = Result(0).Månadvärden(1).VärmePower
        t_m_port = t_port


    End Sub

End Class
