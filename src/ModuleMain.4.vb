Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Module ModuleMain

    ''' <summary>
    ''' Expects "TYPE@{index}value;{index}value", e.g. "SI@{3}2,5;{4}1" sets SIa(3)=2.5 and
    ''' SIa(4)=1. Pass only the array that matches TYPE; the others stay Nothing.
    ''' </summary>
    Sub LoadArray_D1(ByVal InputString As String, Optional ByRef SIa() As Single = Nothing, Optional ByRef Da() As Double = Nothing, Optional ByRef STa() As String = Nothing, Optional ByRef Ia() As Integer = Nothing, Optional ByRef Ba() As Boolean = Nothing)
        'Gör om strängen som kommer in från tex ritad fil till tolkningsbar information
        Try

            Dim I_text() As String
            Dim I_string() As String
            I_string = InputString.Split("@")
            I_text = I_string(1).Split(";")
            Dim InputStyp As String = I_string(0) 'Sak på vänster sida är uppgiften som ska in i den variabel på höger sida av likhetstecknet
            ' Turning ";{" into "@" marks where entries start, so a value must not contain "@",
            ' "}" or ";{", or it is cut short or split.
            Dim Input As String = Replace(I_string(1), ";{", "@") ' Ta bort alla ";{"
            Input = Replace(Input, "{", "")              ' Ta bort alla "{" (om det blir fel)
            Dim I() As String = Input.Split("@")
            Dim I2() As String
            Dim I3() As String
            Dim n As Integer = 0
            Dim N_I As Integer = 0
            Dim RestText$ = ""
            N_I = I.Length ' Antal poster i vektorn 
            Dim Index As Integer

            Do
                Input = I(n)
                I2 = Input.Split("}")
                I3 = I2(0).Split(";")
                Index = Val(I3(0)) 'Index kan vara Dim proj.status(nr) eller rad i exell-tabell
                RestText = I2(1) 'Den del av texten som innehåller projektuppgiften.

                Select Case InputStyp
                    Case "SI" 'Singel precision
                        ' Val reads only "." as the decimal point whatever the culture, so commas
                        ' are turned into points first.
                        SIa(Index) = Val(Replace(RestText, ",", "."))
                    Case "D" 'Double precision
                        Da(Index) = Val(Replace(RestText, ",", "."))
                    Case "ST" 'String
                        STa(Index) = RestText
                    Case "I" 'Intiger
                        ' There is no comma replacement here, so Val stops at a comma and "2,5"
                        ' gives 2.
                        Ia(Index) = Val(RestText)
                    Case "B" 'Boolean
                        Ba(Index) = CBool(Val(RestText))
                    Case Else
                        ' An unknown type code shows this message and the array is skipped: the
                        ' code is the same for every entry, so no entry could be read.
                        MsgBox("Hittar inte " & vbCrLf & InputStyp & vbCrLf & InputString & vbCrLf & " i LoadArray_D1!")
                        Exit Sub
                End Select
                n = n + 1
            Loop Until (n >= N_I)


        Catch ex As Exception
            ' Any failure lands here: no "@", a missing or wrong array, or an index out of range.
            ' Entries written before the failure stay in the array.
            MsgBox("Error in LoadArray_D1!")
        End Try

    End Sub
    ''' <summary>
    ''' Same format with two indices per entry: "D@{1;2}3,5;{2;0}4" sets Da(1,2)=3.5 and Da(2,0)=4.
    ''' </summary>
    Sub LoadArray_D2(ByVal InputString As String, Optional ByRef SIa(,) As Single = Nothing, Optional ByRef Da(,) As Double = Nothing, Optional ByRef STa(,) As String = Nothing, Optional ByRef Ia(,) As Integer = Nothing, Optional ByRef Ba(,) As Boolean = Nothing)
        'Gör om strängen som kommer in från tex ritad fil till tolkningsbar information
        Try

            Dim I_text() As String
            Dim I_string() As String
            I_string = InputString.Split("@")
            I_text = I_string(1).Split(";")
            Dim InputStyp As String = I_string(0) 'Sak på vänster sida är uppgiften som ska in i den variabel på höger sida av likhetstecknet
            Dim Input As String = Replace(I_string(1), ";{", "@") ' Ta bort alla ";{"
            Input = Replace(Input, "{", "")              ' Ta bort alla "{" (om det blir fel)
            Dim I() As String = Input.Split("@")
            Dim I2() As String
            Dim I3() As String
            Dim n As Integer = 0
            Dim N_I As Integer = 0
            Dim RestText = ""
            N_I = I.Length ' Antal poster i vektorn 
            Dim Index_1, Index_2 As Integer

            Do
                Input = I(n)
                I2 = Input.Split("}")
                I3 = I2(0).Split(";")
                Index_1 = Val(I3(0)) 'Index kan vara Dim proj.status(nr) eller rad i exell-tabell
                Index_2 = Val(I3(1)) 'Index kan vara Dim proj.status(nr) eller rad i exell-tabell
                RestText = I2(1) 'Den del av texten som innehåller projektuppgiften.

                Select Case InputStyp
                    Case "SI" 'Singel precision
                        SIa(Index_1, Index_2) = Val(Replace(RestText, ",", "."))
                    Case "D" 'Double precision
                        Da(Index_1, Index_2) = Val(Replace(RestText, ",", "."))
                    Case "ST" 'String
                        STa(Index_1, Index_2) = RestText
                    Case "I" 'Intiger
                        Ia(Index_1, Index_2) = Val(RestText)
                    Case "B" 'Boolean
                        Ba(Index_1, Index_2) = CBool(Val(RestText))
                    Case Else
                        MsgBox("Hittar inte " & vbCrLf & InputStyp & vbCrLf & InputString & vbCrLf & " i LoadArray_D2!")
                        Exit Sub
                End Select
                n = n + 1
            Loop Until (n >= N_I)


        Catch ex As Exception
            MsgBox("Error in LoadArray_D2!")
        End Try

    End Sub
    ''' <summary>
    ''' Folds a running month count into the range 1 to 12: 13 gives 1, 24 gives 12 and -1 gives 11.
    ''' Zero and negative multiples of 12 return 0.
    ''' </summary>
    Function GetCalenderMonth(ByVal MonthTotal As Integer) As Integer
        Do Until MonthTotal >= 0
            MonthTotal += 12
        Loop
        Do Until MonthTotal <= 12
            MonthTotal -= 12
        Loop
        Return MonthTotal
    End Function

    ''' <summary>
    ''' Same format with three indices per entry, e.g. "{1;0;2}value".
    ''' </summary>
    Sub LoadArray_D3(ByVal InputString As String, Optional ByRef SIa(,,) As Single = Nothing, Optional ByRef Da(,,) As Double = Nothing, Optional ByRef STa(,,) As String = Nothing, Optional ByRef Ia(,,) As Integer = Nothing, Optional ByRef Ba(,,) As Boolean = Nothing)
        'Gör om strängen som kommer in från tex ritad fil till tolkningsbar information
        Try

            Dim I_text() As String
            Dim I_string() As String
            I_string = InputString.Split("@")
            I_text = I_string(1).Split(";")
            Dim InputStyp As String = I_string(0) 'Sak på vänster sida är uppgiften som ska in i den variabel på höger sida av likhetstecknet
            Dim Input As String = Replace(I_string(1), ";{", "@") ' Ta bort alla ";{"
            Input = Replace(Input, "{", "")              ' Ta bort alla "{" (om det blir fel)
            Dim I() As String = Input.Split("@")
            Dim I2() As String
            Dim I3() As String
            Dim n As Integer = 0
            Dim N_I As Integer = 0
            Dim RestText = ""
            N_I = I.Length ' Antal poster i vektorn 
            Dim Index_1, Index_2, Index_3 As Integer

            Do
                Input = I(n)
                I2 = Input.Split("}")
                I3 = I2(0).Split(";")
                Index_1 = Val(I3(0)) 'Index kan vara Dim proj.status(nr) eller rad i exell-tabell
                Index_2 = Val(I3(1)) 'Index kan vara Dim proj.status(nr) eller rad i exell-tabell
                Index_3 = Val(I3(2)) 'Index kan vara Dim proj.status(nr) eller rad i exell-tabell
                RestText = I2(1) 'Den del av texten som innehåller projektuppgiften.

                Select Case InputStyp
                    Case "SI" 'Singel precision
                        SIa(Index_1, Index_2, Index_3) = Val(Replace(RestText, ",", "."))
                    Case "D" 'Double precision
                        Da(Index_1, Index_2, Index_3) = Val(Replace(RestText, ",", "."))
                    Case "ST" 'String
                        STa(Index_1, Index_2, Index_3) = RestText
                    Case "I" 'Intiger
                        Ia(Index_1, Index_2, Index_3) = Val(RestText)
                    Case "B" 'Boolean
                        Ba(Index_1, Index_2, Index_3) = CBool(Val(RestText))
                    Case Else
                        MsgBox("Hittar inte " & vbCrLf & InputStyp & vbCrLf & InputString & vbCrLf & " i LoadArray_D3!")
                        Exit Sub
                End Select
                n = n + 1
            Loop Until (n >= N_I)


        Catch ex As Exception
            MsgBox("Error in LoadArray_D3!")
        End Try

    End Sub

    ''' <summary>
    ''' Only names without a dot are handled. They set fields on ALT(1), which must already exist.
    ''' Dotted names and unknown names are ignored.
    ''' </summary>
    Sub HandleParameter(ByVal Name As String, ByVal Value As String)
        Dim Indexlevel() As String = Name.Split(".")
        Dim Ind As Integer = Indexlevel.Count - 1
        Select Case Ind
            Case 0
                Select Case Name
                    Case "ProjectArea"
                        ALT(1).ProjectArea = Value
                    Case "Fastighet"
                        ALT(1).Fastighet = Value
                    Case "Fastighetsägare"
                        ALT(1).Fastighetsägare = Value
                    Case "Fastighetsbeteckning"
                        ALT(1).Fastighetsbeteckning = Value
                    Case "Konsulter"
                        ALT(1).Konsulter = Value
                    Case "Projektbeskrivning"
                        ALT(1).Projektbeskrivning = Value
                    Case "PlaneradeVerksamhet"
                        ALT(1).PlaneradeVerksamhet = Value
                    Case "Bild_1"
                        ALT(1).Bild_1 = Value
                    Case "Bild_1_BT"
                        ALT(1).Bild_1_BT = Value
                    Case "Bild_2"
                        ALT(1).Bild_2 = Value
                    Case "Bild_2_BT"
                        ALT(1).Bild_2_BT = Value
                End Select
            Case 1
        End Select
    End Sub
    Function HoleFlow(ByVal IndoorAirTemp As Double, ByVal UteluftDensitet As Double, ByVal Sdjup As Double, ByVal Sbredd As Double, ByVal Area As Double, ByVal dP As Double)
        Dim AT_DynVisk As Double = DynamiskViskositet(IndoorAirTemp)
        Dim a As Double = 48 * AT_DynVisk * Sdjup / (Sbredd ^ 2) / 1.8 / UteluftDensitet
        Dim Sign As Integer = 1
        If dP < 0 Then Sign = -1
        Dim AtMerTan As Double = Area * 3600 * (-a + Math.Sqrt((a ^ 2) - 2 * dP * (0 - Sign) / 1.8 / UteluftDensitet))
        ' Math.Sqrt(Math.Sqrt(dP ^ 2)) is the square root of |dP|, so this term stays real for
        ' negative dP.
        Dim deltTan As Double = Sign * (dP * 0.65 * Math.Sqrt(2 / UteluftDensitet) * Math.Sqrt(Math.Sqrt(dP ^ 2)) * 3600)
        HoleFlow = (AtMerTan + deltTan) * Sign
    End Function
    Function DynamiskViskositet(ByVal AirTemp As Double) As Double
        ' This is a linear fit in temperature; AirTemp 20 gives 1.808E-05.
        DynamiskViskositet = (17.1 + 0.049 * AirTemp) / 1000000.0#
    End Function

    ''' <summary>
    ''' Nothing gives 0. A comma counts as the decimal point and reading stops at the first
    ''' non-number, so "12,5 m" gives 12.5.
    ''' </summary>
    Function DVal(ByVal Text As String) As Double
        DVal = 0
        If Text IsNot Nothing Then
            DVal = Val(Replace(Text, ",", "."))
        End If

    End Function
    ''' <summary>
    ''' True only when the text before the first ":" equals BlockName exactly, so "Wall:3" matches
    ''' "Wall". Text without ":" is never a block.
    ''' </summary>
    Function Is_Block(ByVal InString As String, ByVal BlockName As String) As Boolean
        If InStr(InString, ":") > 0 Then
            Dim tmp() As String = InString.Split(":")
            Return (tmp(0) = BlockName)
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Builds keys like "Name(2)"; ArrayName_2 gives "Name(1,2)".
    ''' </summary>
    Function ArrayName_1(ByVal Name As String, ByVal Index_1 As Integer) As String
        ArrayName_1 = Name & "(" & Index_1 & ")"
    End Function
    Function ArrayName_2(ByVal Name As String, ByVal Index_1 As Integer, ByVal Index_2 As Integer) As String
        ArrayName_2 = Name & "(" & Index_1 & "," & Index_2 & ")"
    End Function
    Function ArrayName_3(ByVal Name As String, ByVal Index_1 As Integer, ByVal Index_2 As Integer, ByVal Index_3 As Integer) As String
        ArrayName_3 = Name & "(" & Index_1 & "," & Index_2 & "," & Index_3 & ")"
    End Function
    Function ArrayName_4(ByVal Name As String, ByVal Index_1 As Integer, ByVal Index_2 As Integer, ByVal Index_3 As Integer, ByVal Index_4 As Integer) As String
        ArrayName_4 = Name & "(" & Index_1 & "," & Index_2 & "," & Index_3 & "," & Index_4 & ")"
    End Function
    ''' <summary>
    ''' 180 degrees gives Math.PI.
    ''' </summary>
    Function RADIANS(ByVal VinkelIGrader As Double) As Double
        RADIANS = (VinkelIGrader / 180) * Math.PI
    End Function


    Sub calc_all()

        '                                     Jan    Feb    Mar    Apr    Maj    Jun    Jul    Aug    Sep    Okt    Nov    Dec
        Dim MedelTemp() As Double = {Nothing, -0.5, -0.8, 1.6, 5.3, 10.9, 14.5, 16.2, 16.0, 12.3, 8.5, 4.2, 1.2}
        Dim AT_Avo_Nord(12) As Double
        Dim Utevädret As Double
        ' Räkna värmeförluster
        ALT(1).GEOMETRI.Window_.Area = 258
        ALT(1).GEOMETRI.Roof.Area = 525
        ALT(1).GEOMETRI.Floor.Area = 525
        ALT(1).GEOMETRI.Wall.Area = 773
        ALT(1).GEOMETRI.Volym = 5880
        ALT(1).HVAC.Omsättning(1) = 23.64
        Dim m As Integer
        Dim yr As Integer
        Dim mm As Integer

        For m = 1 To 3 'scenario 1-3
            ' With NrOfYear 0 nothing is calculated.
            For yr = 1 To ALT(1).SCHEDULE.NrOfYear 'år
                For mm = 1 To 12 'månad (Jan- Dec)
                    ' Months keep counting across years, so year 2, March gives 15, and that
                    ' indexes SCHEDULE.MV.
                    Dim mtot As Integer = (yr - 1) * 12 + mm 'Totala månader
                    Dim FI As Integer = ALT(1).SCHEDULE.MV(mtot).FasIndex
                    If CLIMATE.MonthData(mtot) Is Nothing Then CLIMATE.MonthData(mtot) = New MomentData_Class
                    If CLIMATE.YearData Is Nothing Then CLIMATE.YearData = New MomentData_Class
                    CLIMATE.MonthData(mm).DrybulbTemp(m) = MedelTemp(mm)
                    ' This is indoor minus monthly mean outdoor temperature. Window, roof and wall
                    ' use it; the floor uses the yearly outdoor temperature instead.
                    AT_Avo_Nord(mm) = ALT(1).SCHEDULE.MV(mtot).IndoorTemp - CLIMATE.MonthData(mm).DrybulbTemp(m)
                    Utevädret = ALT(1).SCHEDULE.MV(mtot).IndoorTemp - CLIMATE.YearData.DrybulbTemp(m)

                    Dim U_Val_Window As Double = ALT(1).UVAL.Face(FI).Window.CALC_UVAL.U_Value
                    ' Loss is temperature difference times U-value times area, e.g. 20 × 1.2 × 258
                    ' = 6192.
                    Dim Window_loss As Double = AT_Avo_Nord(mm) * U_Val_Window * ALT(1).GEOMETRI.Window_.Area
                    Dim U_Val_Roof As Double = ALT(1).UVAL.Face(FI).Roof.CALC_UVAL.U_Value
                    Dim Roof_loss As Double = AT_Avo_Nord(mm) * U_Val_Roof * ALT(1).GEOMETRI.Roof.Area
                    Dim U_Val_Floor As Double = ALT(1).UVAL.Face(FI).Floor.CALC_UVAL.U_Value
                    Dim Floor_loss As Double = Utevädret * U_Val_Floor * ALT(1).GEOMETRI.Floor.Area
                    Dim U_Val_Wall As Double = ALT(1).UVAL.Face(FI).Wall.CALC_UVAL.U_Value
                    Dim Wall_loss As Double = AT_Avo_Nord(mm) * U_Val_Wall * ALT(1).GEOMETRI.Wall.Area

                    ' Declared inside the loop, so it is new each month and holds only the current
                    ' month's element.
                    Dim HVAC_loss(12) As Double
                    HVAC_loss(mm) = Window_loss + Roof_loss + Floor_loss + Wall_loss
                    Dim Omsättning As Double = ALT(1).HVAC.Omsättning(FI)
                    Dim Volym As Double = ALT(1).GEOMETRI.Volym
                    ' 1.2 and 1000 match the density and specific heat of air. A difference of 20,
                    ' volume 5880 and Omsättning 23.64 give 926688.
                    Dim Injektering As Double = (AT_Avo_Nord(mm) * 1.2 * 1000 * Volym * Omsättning / 3600)
                    Dim Totalt_energi_loss As Double = HVAC_loss(mm) + Injektering

                    Dim KraftAtMotorBilaga1 As Double
                    ' Totals of 1 or less, including net gains, count as zero.
                    If Totalt_energi_loss > 1 Then
                        KraftAtMotorBilaga1 = Totalt_energi_loss
                    Else
                        KraftAtMotorBilaga1 = 0
                    End If
                    Dim kWhPerKvm As Double = ((KraftAtMotorBilaga1 / ALT(1).GEOMETRI.Floor.Area) * ALT(1).GEOMETRI.AntalVåningar)
                    Dim kWhPerKVolym As Double = KraftAtMotorBilaga1 / Volym
                    ' Divides by 1000 and multiplies by 24, so 5000 gives 120.
                    Dim KrPerTimme As Double = ((KraftAtMotorBilaga1 / 1000) * 24)
                    Dim KrPerVecka As Double = (KrPerTimme * 7)
                    Dim KrPerManad As Double = (KrPerTimme * NrOFDayPerMonth(mm))
                Next
            Next

        Next


    End Sub

    ''' <summary>
    ''' Replaces "." with the current culture's decimal separator, so "2.5" also passes on a comma
    ''' culture. Text must not be Nothing.
    ''' </summary>
    Function CIsNumeric(ByVal Text As String) As Boolean
        Dim sDecimalValue As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Dim TextP As String = Text.Replace(".", sDecimalValue)

        Return IsNumeric(TextP)
    End Function
    ''' <summary>
    ''' The result uses the current culture's decimal separator.
    ''' </summary>
    Function Cformat(ByVal Data As Double, ByVal NrOfDig As Integer) As String

        ' Input
        ' Data : Indata som ska formateras
        ' NrOfDig :"Noggran antal siffror men max värdet med så många heltalssiffror och NrOfDig-3 siffror
        Dim sDecimalValue As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Dim dig As Double
        Dim n, nn As Integer
        Dim Frmt As String = "0.0"
        Dim Text_add_dec As String = "0.0"
        Dim Ch As String
        ' Log10 of zero is minus infinity, so zero is handled first: "0" for NrOfDig 0, otherwise
        ' "0.0".
        If Data = 0 Then
            ' kolla om formatet för ett unuttrycket flyttal
            Return If(NrOfDig = 0, "0", Format(0, "0.0"))
        Else

            dig = Math.Log10(Math.Abs(Data))
            ' kolla om det behövs konverteras till tex "2,54E-5"
            If dig > NrOfDig Then
                ' Values with more integer digits than NrOfDig are rounded to a whole number.
                Return Format(Data, 0)
            Else
                ' Ok, nu beräkna Frmt
                n = NrOfDig - dig
                ' n is rounded when stored as an Integer. 123.456 with NrOfDig 5 gives dig 2.09,
                ' n=3 and format "0.000".
                Frmt = "0."
                Dim I As Integer
                For I = 1 To n
                    Frmt = Frmt & "0"
                Next
            End If

            Cformat = Format(Data, Frmt)
            ' kolla om det fanns decimaler i hela tal och till och med bara en
            nn = Cformat.Count
            Ch = Mid(Cformat, nn, 1)

            Do While Cformat.Count > 3 And Mid(Cformat, nn, 1) = "0"
                nn = nn - 1
                Cformat = Left(Cformat, nn)
            Loop

            n = Cformat.Count
            ' Stripping zeros can leave the text ending in the separator, so one 0 is put back.
            ' With NrOfDig 3, 5 becomes "5" + separator + "0".
            If Mid$(Cformat, n, 1) = sDecimalValue Then Cformat = Cformat & "0"

        End If


    End Function


End Module
