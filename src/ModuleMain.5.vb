' Holds shared helpers for the main module. Draw_Energyuse turns monthly effect values into a
' three-series chart: NrOFDayPerMonth converts effect to energy, SendValueStringToGraph formats
' each value, and the rows go into a DataTable that becomes the chart's DataSource. The file also
' has number parsing that accepts both comma and point as decimal mark, month name and day-count
' helpers, and a family of Save_* functions. The Save_* functions return tagged text lines ending
' in "</>" and CRLF for the caller to join; on an exception they log through Logg and return
' "Error" instead of throwing. Draw_Energyuse also changes shared state: it can grow
' ALT(1).SCHEDULE.MV and it fills empty entries in it.
Imports Microsoft.VisualBasic.FileIO
Imports System.Text
Imports System.Security.Cryptography


Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Data.OleDb



Partial Module ModuleMain


    ''' <summary>
    ''' Mode 1 charts Star_Effekt and any other Mode charts Star_Effekt_n. The method makes two
    ''' passes over the same months: the first finds the largest energy to choose a unit and
    ''' divisor, and the second fills the table with scaled values. The chart must already have at
    ''' least three series and one chart area, because they are reached by index.
    ''' </summary>
    Public Sub Draw_Energyuse(ByVal Chart As DataVisualization.Charting.Chart, ByVal Mode As Integer)


        Dim StartIndex As Integer
        Dim StoppIndex As Integer
        Dim StringEnergyhJarGraphOne As String
        Dim Hour As Integer
        Dim DivEnergy As Long
        Dim UnitEnergy As String
        Dim Name As String
        ' Only months whose running index Nr falls in Start..Stopp, inclusive, are drawn. Nr
        ' counts from 1, so year 1 month 3 gives Nr = 15.
        StartIndex = ALT(1).SCHEDULE.Diagram.Start
        StoppIndex = ALT(1).SCHEDULE.Diagram.Stopp
        StringEnergyhJarGraphOne = ""


        Dim Temptable As DataTable
        Temptable = New DataTable
        Temptable.Columns.Add("Name", GetType(String))
        Temptable.Columns.Add("Varmt år", GetType(String))
        Temptable.Columns.Add("Normalt år", GetType(String))
        Temptable.Columns.Add("Kallt år", GetType(String))




        Dim StringHot As String
        Dim StringNormal As String
        Dim StringCold As String
        Dim month As Integer
        Dim Year As Integer
        Dim EnergyhJarHotProject As Double
        Dim EnergyhJarNormalProject As Double
        Dim EnergyhJarColdProject As Double
        Dim Max_Project_Month As Integer    't.ex. 15 projekt med 12 månader i varje vilket ger totalt 180 variabler
        Dim Nr As Integer               ' projekt som skall skrivas upp i grafen
        Dim XRange As Double


        ' Nr ranges from 1 to NrOfYear*12. For example, NrOfYear = 2 gives a highest index of 24.
        Max_Project_Month = ALT(1).SCHEDULE.NrOfYear * 12

        ' Grows MV so that index Max_Project_Month exists and keeps the existing entries. With 24
        ' months, an array of Length 24 (indices 0..23) becomes 0..24.
        If ALT(1).SCHEDULE.MV.Length <= Max_Project_Month Then
            ReDim Preserve ALT(1).SCHEDULE.MV(Max_Project_Month)
        End If


        EnergyhJarHotProject = 0

        ' först hitta maximala effekten av alla ewriodr
        DivEnergy = 1
        UnitEnergy = "kWh"
        ' The first pass keeps the largest of the three indexed values times the month's hours. It
        ' uses the same month filter as the second pass, so the unit matches what is actually
        ' drawn.
        For Year = 0 To ALT(1).SCHEDULE.NrOfYear - 1
            For month = 1 To 12
                ' NrOFDayPerMonth always gives February 28 days, so January has 744 hours and
                ' February 672.
                Hour = NrOFDayPerMonth(month) * 24
                Nr = Year * 12 + month
                If Nr >= StartIndex And Nr <= StoppIndex Then
                    If Mode = 1 Then
                        If EnergyhJarHotProject < ALT(1).Star_Effekt(1, Nr) * Hour Then
                            EnergyhJarHotProject = ALT(1).Star_Effekt(1, Nr) * Hour
                        End If
                        If EnergyhJarHotProject < ALT(1).Star_Effekt(2, Nr) * Hour Then
                            EnergyhJarHotProject = ALT(1).Star_Effekt(2, Nr) * Hour
                        End If
                        If EnergyhJarHotProject < ALT(1).Star_Effekt(3, Nr) * Hour Then
                            EnergyhJarHotProject = ALT(1).Star_Effekt(3, Nr) * Hour
                        End If
                    Else
                        If EnergyhJarHotProject < ALT(1).Star_Effekt_n(1, Nr) * Hour Then
                            EnergyhJarHotProject = ALT(1).Star_Effekt_n(1, Nr) * Hour
                        End If
                        If EnergyhJarHotProject < ALT(1).Star_Effekt_n(2, Nr) * Hour Then
                            EnergyhJarHotProject = ALT(1).Star_Effekt_n(2, Nr) * Hour
                        End If
                        If EnergyhJarHotProject < ALT(1).Star_Effekt_n(3, Nr) * Hour Then
                            EnergyhJarHotProject = ALT(1).Star_Effekt_n(3, Nr) * Hour
                        End If
                    End If
                End If
            Next
        Next
        ' The peak energy picks the unit. Over 1e10 gives GWh, over 1e7 gives MWh, over 1e4 gives
        ' kWh, and anything else gives Wh. For example, a peak of 500 * 744 = 372000 gives kWh
        ' with divisor 1000, so that month shows 372. The default of kWh set above is always
        ' replaced here.
        XRange = EnergyhJarHotProject
        If XRange > 10000000000 Then
            DivEnergy = 1000000000
            UnitEnergy = "GWh"
        ElseIf XRange > 10000000 Then
            DivEnergy = 1000000
            UnitEnergy = "MWh"
        ElseIf XRange > 10000 Then
            DivEnergy = 1000
            UnitEnergy = "kWh"

        Else
            DivEnergy = 1
            UnitEnergy = "Wh"
        End If


        For Year = 0 To ALT(1).SCHEDULE.NrOfYear - 1

            For month = 1 To 12
                Hour = NrOFDayPerMonth(month) * 24
                Nr = Year * 12 + month
                If Nr >= StartIndex And Nr <= StoppIndex Then
                    ' Months with no MonthValueClass get a new one so that Display_Name_Short can
                    ' be read below. The new object stays in the shared schedule after the chart
                    ' is drawn.
                    If ALT(1).SCHEDULE.MV(Nr) Is Nothing Then
                        ALT(1).SCHEDULE.MV(Nr) = New MonthValueClass(ALT(1).SCHEDULE, 0, "NewFace 0")
                    End If
                    If Mode = 1 Then
                        EnergyhJarHotProject = ALT(1).Star_Effekt(1, Nr) * Hour / DivEnergy
                        EnergyhJarNormalProject = ALT(1).Star_Effekt(2, Nr) * Hour / DivEnergy
                        EnergyhJarColdProject = ALT(1).Star_Effekt(3, Nr) * Hour / DivEnergy

                    Else
                        EnergyhJarHotProject = ALT(1).Star_Effekt_n(1, Nr) * Hour / DivEnergy
                        EnergyhJarNormalProject = ALT(1).Star_Effekt_n(2, Nr) * Hour / DivEnergy
                        EnergyhJarColdProject = ALT(1).Star_Effekt_n(3, Nr) * Hour / DivEnergy
                    End If

                    ' The three strings are differences: (index1 - index2) + (index2 - index3) +
                    ' index3, which add back up to the index-1 energy. With 30, 20 and 12 they
                    ' become "30.000"-style strings of 10, 8 and 12.
                    StringHot = SendValueStringToGraph(EnergyhJarHotProject - EnergyhJarNormalProject)
                    StringNormal = SendValueStringToGraph(EnergyhJarNormalProject - EnergyhJarColdProject)
                    StringCold = SendValueStringToGraph(EnergyhJarColdProject)

                    Name = ALT(1).SCHEDULE.MV(Nr).Display_Name_Short

                    ' Rows.Add fills columns by position after Name, so the order of these
                    ' arguments decides which of the three columns each string lands in.
                    Temptable.Rows.Add(Name, StringCold, StringNormal, StringHot)
                End If

            Next
        Next
        ' The values are bound as strings, so the chart converts each Y member from its text. This
        ' is why SendValueStringToGraph always uses a point as the decimal mark.
        Chart.DataSource = Temptable
        Chart.Series(0).XValueMember = "Name"
        Chart.Series(0).YValueMembers = "Varmt år"
        Chart.Series(0).Name = "Varmt år"
        Chart.Series(0).IsValueShownAsLabel = False

        Chart.Series(1).XValueMember = "Name"
        Chart.Series(1).YValueMembers = "Normalt år"
        Chart.Series(1).Name = "Normalt år"
        Chart.Series(1).IsValueShownAsLabel = False

        Chart.Series(2).XValueMember = "Name"
        Chart.Series(2).YValueMembers = "Kallt år"
        Chart.Series(2).Name = "Kallt år"
        Chart.Series(2).IsValueShownAsLabel = False

        ' The chart area's name is used as its label, and it depends on which effect array was
        ' charted.
        If Mode = 1 Then
            Chart.ChartAreas(0).Name = "Energibehov för uppvärmning"
        Else
            Chart.ChartAreas(0).Name = "Energibehov för uppvärmning utöver torkutrustning"
        End If

        Chart.ChartAreas(0).AxisX.Title = "projektid"
        Chart.ChartAreas(0).AxisY.Title = "Energi [" & UnitEnergy & "]"
        ' Fixing the Y minimum at 0 keeps the axis from starting above zero when all values are
        ' large.
        Chart.ChartAreas(0).AxisY.Minimum = 0
    End Sub

    ''' <summary>
    ''' Chooses decimal places by size: above 1000 gives none, above 100 gives one, above 10 gives
    ''' two, and otherwise three. For example, 1234.56 gives "1235" and 55.5 gives "55.50". Zero and
    ''' negative differences fall to the last case and get three decimals. The comma replace turns a
    ''' culture-dependent decimal comma from Format$ into a point.
    ''' </summary>
    Public Function SendValueStringToGraph(ByVal value As Double) As String
        Select Case (value)
            Case Is > 1000
                Return Format$(value, "0")
            Case Is > 100
                Return Format$(value, "0.0").Replace(",", ".")
            Case Is > 10
                Return Format$(value, "0.00").Replace(",", ".")
            Case Else
                Return Format$(value, "0.000").Replace(",", ".")
        End Select


    End Function

    ''' <summary>
    ''' Val reads only a point as a decimal mark, so commas are changed to points first. Text that
    ''' then contains a point comes back as a Single, and anything else comes back as a Long. For
    ''' example, "3,5" gives 3.5 (Single) and "12" gives 12 (Long). Val stops at the first character
    ''' it cannot read, so "12abc" gives 12. Because the return type is Object, the caller gets
    ''' either a number or, after an exception such as a CLng overflow, an error text.
    ''' </summary>
    Public Function NumVal(ByVal Text As String) As Object
        ' Used for parsing an ASCII string with data, separators(.,) may differ between different languages
        ' Note!! Can return the value as a numeric string
        Try
            Dim TextReplaced As String
            TextReplaced = Replace(Text, ",", ".")
            If InStr(TextReplaced, ".") > 0 Then
                Dim Val As Single
                Val = Microsoft.VisualBasic.Val(TextReplaced)
                Return Val
            Else
                Dim Val As Long
                Val = CLng(Microsoft.VisualBasic.Val(TextReplaced))
                Return Val
            End If
        Catch ex As Exception
            Return ("Error in NumVal " & ex.ToString)
        End Try
    End Function


    ''' <summary>
    ''' Both ends are inclusive. The comparison is late-bound on Object, so numbers, strings or
    ''' dates work as long as the three values can be compared with each other. And evaluates both
    ''' comparisons.
    ''' </summary>
    Public Function Between(ByVal Value As Object, ByVal MinVal As Object, ByVal MaxVal As Object) As Boolean
        Between = (Value >= MinVal) And (Value <= MaxVal)
    End Function


    ''' <summary>
    ''' Has the same body as NumVal_Sng: commas become points, then Val is narrowed to Single. There
    ''' is no error handling, and unreadable text gives 0.
    ''' </summary>
    Public Function NumVal_Sngo(ByVal Text As String) As Single
        ' Used for parsing an ASCII string with data, separators(.,) may differ between different languages

        Dim TextReplaced As String
        TextReplaced = Replace(Text, ",", ".")
        Dim Val As Single
        Val = Microsoft.VisualBasic.Val(TextReplaced)
        Return Val
    End Function

    Public Function NumVal_Sng(ByVal Text As String) As Single
        ' Used for parsing an ASCII string with data, separators(.,) may differ between different languages
        Dim TextReplaced As String
        TextReplaced = Replace(Text, ",", ".")
        Dim Val As Single
        Val = Microsoft.VisualBasic.Val(TextReplaced)
        Return Val
    End Function

    ''' <summary>
    ''' Wraps any month number into 1..12 before looking it up, so 14 gives "Feb" and -1 gives
    ''' "Nov". The language is picked from MyLanguage, and any value other than "svenska" gives
    ''' English abbreviations.
    ''' </summary>
    Public Function MonthNameShort(ByVal Month As Integer) As String
        Do While Month > 12
            Month = Month - 12
        Loop
        Do While Month < 1
            Month = Month + 12
        Loop
        If MyLanguage = "svenska" Then
            Select Case Month
                Case 0
                    Return ("Månad")
                Case 1
                    Return ("Jan")
                Case 2
                    Return ("Feb")
                Case 3
                    Return ("Mar")
                Case 4
                    Return ("Apr")
                Case 5
                    Return ("Maj")
                Case 6
                    Return ("Jun")
                Case 7
                    Return ("Jul")
                Case 8
                    Return ("Aug")
                Case 9
                    Return ("Sep")
                Case 10
                    Return ("Okt")
                Case 11
                    Return ("Nov")
                Case 12
                    Return ("Dec")
                Case Else
                    Return ("Error in function MonthNameShort : " & Month)

            End Select


        Else
            Select Case Month

                Case 0
                    Return ("Month")
                Case 1
                    Return ("Jan")
                Case 2
                    Return ("Feb")
                Case 3
                    Return ("Mar")
                Case 4
                    Return ("Apr")
                Case 5
                    Return ("May")
                Case 6
                    Return ("Jun")
                Case 7
                    Return ("Jul")
                Case 8
                    Return ("Aug")
                Case 9
                    Return ("Sep")
                Case 10
                    Return ("Oct")
                Case 11
                    Return ("Nov")
                Case 12
                    Return ("Dec")
                Case Else
                    Return ("Error in function MonthNameShort : " & Month)
            End Select
        End If

    End Function

    ''' <summary>
    ''' Unlike MonthNameShort, this does not wrap. 0 gives the word for "month" (usable as a column
    ''' header), and anything outside 0..12 returns an error text instead of throwing.
    ''' </summary>
    Public Function MonthNameLong(ByVal Month As Integer) As String
        If MyLanguage = "svenska" Then
            Select Case Month

                Case 0
                    Return ("Månad")
                Case 1
                    Return ("Januari")
                Case 2
                    Return ("Februari")
                Case 3
                    Return ("Mars")
                Case 4
                    Return ("April")
                Case 5
                    Return ("Maj")
                Case 6
                    Return ("Juni")
                Case 7
                    Return ("Juli")
                Case 8
                    Return ("Augusti")
                Case 9
                    Return ("September")
                Case 10
                    Return ("Oktober")
                Case 11
                    Return ("November")
                Case 12
                    Return ("December")
                Case Else
                    Return ("Error in function MonthNameLong : " & Month)
            End Select
        Else
            Select Case Month

                Case 0
                    Return ("Month")
                Case 1
                    Return ("January")
                Case 2
                    Return ("February")
                Case 3
                    Return ("March")
                Case 4
                    Return ("April")
                Case 5
                    Return ("May")
                Case 6
                    Return ("June")
                Case 7
                    Return ("July")
                Case 8
                    Return ("August")
                Case 9
                    Return ("September")
                Case 10
                    Return ("October")
                Case 11
                    Return ("November")
                Case 12
                    Return ("December")
                Case Else
                    Return ("Error in function MonthNameLong : " & Month)
            End Select
        End If

    End Function

    ''' <summary>
    ''' Uses a fixed non-leap calendar. Any value outside 1..12 is returned unchanged, so 13 gives
    ''' 13.
    ''' </summary>
    Public Function NrOFDayPerMonth(ByVal Month As Integer) As Integer
        Select Case Month
            Case 1
                Return (31)
            Case 2
                Return (28)
            Case 3
                Return (31)
            Case 4
                Return (30)
            Case 5
                Return (31)
            Case 6
                Return (30)
            Case 7
                Return (31)
            Case 8
                Return (31)
            Case 9
                Return (30)
            Case 10
                Return (31)
            Case 11
                Return (30)
            Case 12
                Return (31)
            Case Else
                Return (Month)

        End Select

    End Function


    ''' <summary>
    ''' Counts the days from the given day to the end of the month, both included. For example, (1,
    ''' 10) gives 31 - 10 + 1 = 22, and the default day 1 gives the whole month. A month outside
    ''' 1..12 returns the month number itself.
    ''' </summary>
    Public Function MonthDays(ByVal Month As Integer, Optional ByVal day As Integer = 1) As Integer
        Select Case Month
            Case 1
                Return (31 - day + 1)
            Case 2
                Return (28 - day + 1)
            Case 3
                Return (31 - day + 1)
            Case 4
                Return (30 - day + 1)
            Case 5
                Return (31 - day + 1)
            Case 6
                Return (30 - day + 1)
            Case 7
                Return (31 - day + 1)
            Case 8
                Return (31 - day + 1)
            Case 9
                Return (30 - day + 1)
            Case 10
                Return (31 - day + 1)
            Case 11
                Return (30 - day + 1)
            Case 12
                Return (31 - day + 1)
            Case Else
                Return (Month)

        End Select
    End Function

    ''' <summary>
    ''' Adds the full lengths of months 1..Month, then subtracts day - 1. For example, (2) gives 31
    ''' + 28 = 59 and (2, 10) gives 50. Month 0 skips the loop and gives 1 - day.
    ''' </summary>
    Public Function TotYearDays(ByVal Month As Integer, Optional ByVal day As Integer = 1) As Integer
        TotYearDays = 0
        For i = 1 To Month
            TotYearDays = TotYearDays + MonthDays(i, 1)
        Next
        Return (TotYearDays - day + 1)
    End Function

    ''' <summary>
    ''' Builds only the header tag for a one-dimensional array, for example
    ''' "&lt;1:Array:5:Name&gt;&lt;/&gt;". The elements must be written by separate calls.
    ''' </summary>
    Public Function SaveArray_1(ByVal Name As String, ByVal Nr As Integer) As String
        Try
            Return ("<1:Array:" & CStr(Nr) & ":" & Name & "></>" & vbCrLf)
        Catch ex As Exception
            Logg("Exception", Now, "SaveArray_1 Name=" & Name, ex.ToString)
            Return ("Error")
        End Try

    End Function

    ''' <summary>
    ''' Two-dimensional header with both sizes, for example "&lt;2:Array:3:4:Name&gt;&lt;/&gt;".
    ''' </summary>
    Public Function SaveArray_2(ByVal Name As String, ByVal Nr1 As Integer, ByVal Nr2 As Integer) As String
        Try
            Return ("<2:Array:" & CStr(Nr1) & ":" & CStr(Nr2) & ":" & Name & "></>" & vbCrLf)
        Catch ex As Exception
            Logg("Exception", Now, "SaveArray_2 Name=" & Name, ex.ToString)
            Return ("Error")
        End Try

    End Function


    ''' <summary>
    ''' Nr1 &gt;= 0 adds a C1 index prefix. Nr2 is only checked when Nr1 is given. For example,
    ''' ("X", 5, 2, 3) gives "&lt;C1:2*C2:3*;X,I&gt;5&lt;/&gt;" and ("X", 5) gives
    ''' "&lt;X,I&gt;5&lt;/&gt;".
    ''' </summary>
    Public Function Save_Var_I(ByVal Name As String, ByVal Value As Integer, Optional ByVal Nr1 As Integer = -1, Optional ByVal Nr2 As Integer = -1) As String
        ' Save format <Name,I>Value</>
        Try
            If Nr1 >= 0 Then
                If Nr2 >= 0 Then
                    Return ("<C1:" & Nr1 & "*C2:" & Nr2 & "*;" & Name & ",I>" & Value & "</>" & vbCrLf)
                Else
                    Return ("<C1:" & Nr1 & "*;" & Name & ",I>" & Value & "</>" & vbCrLf)
                End If
            Else
                Return ("<" & Name & ",I>" & Value & "</>" & vbCrLf)
            End If
        Catch ex As Exception
            Logg("Exception", Now, "SaveInteger Name=" & Name, ex.ToString)
            Return ("Error")
        End Try
    End Function

    ''' <summary>
    ''' Value is written as-is, so a value containing "&lt;/&gt;" would end the tag early for
    ''' whatever reads this format.
    ''' </summary>
    Public Function Save_Var_S(ByVal Name As String, ByVal Value As String, Optional ByVal Nr1 As Integer = -1, Optional ByVal Nr2 As Integer = -1) As String
        ' Save format <Name,S>Value</>
        Try
            If Nr1 >= 0 Then
                If Nr2 >= 0 Then
                    Return ("<C1:" & Nr1 & "*C2:" & Nr2 & "*;" & Name & ",S>" & Value & "</>" & vbCrLf)
                Else
                    Return ("<C1:" & Nr1 & "*;" & Name & ",S>" & Value & "</>" & vbCrLf)
                End If
            Else
                Return ("<" & Name & ",S>" & Value & "</>" & vbCrLf)
            End If
        Catch ex As Exception
            Logg("Exception", Now, "SaveString Name=" & Name, ex.ToString)
            Return ("Error")
        End Try
    End Function

    ''' <summary>
    ''' Uses the type letter S, and the DateTime is turned into text by &amp; using the current
    ''' culture's date format.
    ''' </summary>
    Public Function Save_Var_T(ByVal Name As String, ByVal Value As DateTime, Optional ByVal Nr1 As Integer = -1, Optional ByVal Nr2 As Integer = -1) As String
        ' Save format <Name,S>Value</>
        Try
            If Nr1 >= 0 Then
                If Nr2 >= 0 Then
                    Return ("<C1:" & Nr1 & "*C2:" & Nr2 & "*;" & Name & ",S>" & Value & "</>" & vbCrLf)
                Else
                    Return ("<C1:" & Nr1 & "*;" & Name & ",S>" & Value & "</>" & vbCrLf)
                End If
            Else
                Return ("<" & Name & ",S>" & Value & "</>" & vbCrLf)
            End If
        Catch ex As Exception
            Logg("Exception", Now, "SaveString Name=" & Name, ex.ToString)
            Return ("Error")
        End Try
    End Function

    ''' <summary>
    ''' &amp; turns the Double into text using the current culture, so the decimal mark may be a
    ''' comma. NumVal-style parsing accepts either mark.
    ''' </summary>
    Public Function Save_Var_D(ByVal Name As String, ByVal Value As Double, Optional ByVal Nr1 As Integer = -1, Optional ByVal Nr2 As Integer = -1) As String
        ' Save format <Name,D>Value</>
        Try
            If Nr1 >= 0 Then
                If Nr2 >= 0 Then
                    Return ("<C1:" & Nr1 & "*C2:" & Nr2 & "*;" & Name & ",D>" & Value & "</>" & vbCrLf)
                Else
                    Return ("<C1:" & Nr1 & "*;" & Name & ",D>" & Value & "</>" & vbCrLf)
                End If
            Else
                Return ("<" & Name & ",D>" & Value & "</>" & vbCrLf)
            End If
        Catch ex As Exception
            Logg("Exception", Now, "SaveDouble Name=" & Name, ex.ToString)
            Return ("Error")
        End Try
    End Function

    ''' <summary>
    ''' Tagged with letter D, and the Boolean is written as the text True or False.
    ''' </summary>
    Public Function Save_Var_B(ByVal Name As String, ByVal Value As Boolean, Optional ByVal Nr1 As Integer = -1, Optional ByVal Nr2 As Integer = -1) As String
        ' Save format <Name,D>Value</>
        Try
            If Nr1 >= 0 Then
                If Nr2 >= 0 Then
                    Return ("<C1:" & Nr1 & "*C2:" & Nr2 & "*;" & Name & ",D>" & Value & "</>" & vbCrLf)
                Else
                    Return ("<C1:" & Nr1 & "*;" & Name & ",D>" & Value & "</>" & vbCrLf)
                End If
            Else
                Return ("<" & Name & ",D>" & Value & "</>" & vbCrLf)
            End If
        Catch ex As Exception
            Logg("Exception", Now, "SaveBoolean Name=" & Name, ex.ToString)
            Return ("Error")
        End Try
    End Function


    Public Function Save_Var_L(ByVal Name As String, ByVal Value As Long, Optional ByVal Nr1 As Integer = -1, Optional ByVal Nr2 As Integer = -1) As String
        ' Save format <Name,L>Value</>
        Try
            If Nr1 >= 0 Then
                If Nr2 >= 0 Then
                    Return ("<C1:" & Nr1 & "*C2:" & Nr2 & "*;" & Name & ",L>" & Value & "</>" & vbCrLf)
                Else
                    Return ("<C1:" & Nr1 & "*;" & Name & ",L>" & Value & "</>" & vbCrLf)
                End If
            Else
                Return ("<" & Name & ",L>" & Value & "</>" & vbCrLf)
            End If
        Catch ex As Exception
            Logg("Exception", Now, "SaveLong Name=" & Name, ex.ToString)
            Return ("Error")
        End Try
    End Function


    ''' <summary>
    ''' Writes a header holding the upper bound, then one "&lt;index&gt;value&lt;/&gt;" line for
    ''' each non-zero element only, then an END line. For example, {0, 7, 0} gives
    ''' "&lt;Name&gt;2&lt;/&gt;", "&lt;1&gt;7&lt;/&gt;" and "&lt;Name&gt;END&lt;/&gt;". Skipped
    ''' elements have no line at all. A Nothing array gives just the END line, with no header.
    ''' </summary>
    Public Function SaveIntegerArray_1(ByVal Name As String, ByVal Data() As Integer) As String
        Dim Max As Integer
        Dim Nr As Integer
        Dim Text As String
        Max = 0
        Nr = 0
        Text = ""

        Try
            If Not Data Is Nothing Then
                Max = UBound(Data)
                Text = "<" & Name & ">" & CStr(Max) & "</>" & vbCrLf
                For Nr = 0 To Max
                    If Data(Nr) <> 0 Then
                        Text = Text & "<" & CStr(Nr) & ">" & Data(Nr) & "</>" & vbCrLf
                    End If
                Next
            End If
            Text = Text & "<" & Name & ">" & "END</>" & vbCrLf
            Return (Text)
        Catch ex As Exception
            Logg("Exception", Now, "SaveIntegerArray_1 Name=" & Name, ex.ToString)
            Return ("Error")
        End Try

    End Function

End Module
