''' <summary>
''' Holds one phase of a yearly ventilation schedule and one endpoint of such a phase, and moves
''' their fields to and from a tagged text format. Schedule_Face_Class keeps a start and stop month
''' counted from 1 across all years. Through SetDate it stamps its index and an indoor temperature
''' onto each month slot in the parent's MV array, creating slots as needed. Schedule_Point_Class
''' stores a year and month and turns them into total months, display text or calendar dates, using
''' the grandparent schedule's year settings. It also compares two points by total month. Both
''' classes write keys through GetSavestring and read them back one key at a time through SetData.
''' </summary>
Public Class Schedule_Face_Class
    Public My_Mother As Schedule_Class
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public My_Name As String
    Public My_Face As Integer  'My place in array    
    Public Start As Integer
    Public Stopp As Integer
    Public NrOfMonth As Integer
    ''' <summary>
    ''' Mother_ must not be Nothing, since SetDate reads and fills its MV array. My_Name is set
    ''' before the Select because SetDate passes it to each new MonthValueClass.
    ''' </summary>
    Public Sub New(ByVal Mother_ As Schedule_Class, ByVal Face_ As Integer)
        My_Mother = Mother_
        My_Face = Face_
        My_Name = "Face(" & My_Face & ")"
        ' Faces 0 to 4 get fixed month ranges and temperatures; any other index keeps Start and
        ' Stopp at 0 and touches no month. Each SetDate call overwrites FasIndex and IndoorTemp
        ' for its months, so overlapping ranges (faces 0 and 4 both span 1 to 12) end up owned by
        ' whichever face was applied last.
        Select Case My_Face
            Case 0 : SetDate(1, 12, 15) 'Half air time, friskluftsintag
            Case 1 : SetDate(1, 3, 15) 'Vinter KOmpressor tillslaget            
            Case 2 : SetDate(4, 6, 18) 'Hög ventilations mängd KOmpressor avslaget            
            Case 3 : SetDate(7, 12, 22) 'Halv ventilations mängd KOmpressor avslaget
            Case 4 : SetDate(1, 12, 22) 'Fläkten avstängd
        End Select
    End Sub
    ''' <summary>
    ''' Copies the parent reference itself, so the copy writes into the same MV array as the source.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As Schedule_Face_Class)
        My_Mother = Source.My_Mother
        My_Name = Source.My_Name
        My_Face = Source.My_Face
        Start = Source.Start
        Stopp = Source.Stopp
    End Sub
    ''' <summary>
    ''' Expects "Key|...¤Value", and only the text before the first "|" is matched. Start and Stopp
    ''' take the value by implicit conversion, so a non-numeric value throws and lands in the Catch
    ''' below.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Dim TextSplit() As String
        Dim Delad() As String
        Dim Delat As String
        Dim Data As String
        Try
            'Load values
            '----------------------------------------------------------------------------------        
            TextSplit = Text.Split("¤")
            Delat = TextSplit(0)
            Data = TextSplit(1)
            Delad = Delat.Split("|")
            Select Case Delad(0)
                Case "Version" : LoadVersion = Data
                Case "Start" : Start = Data
                Case "Stopp" : Stopp = Data
                Case Else
                    ' Only the first unknown key shows a message while NyttFeliIndata is set;
                    ' clearing it silences later ones.
                    If NyttFeliIndata Then
                        MsgBox("Hittar inte " + Delad(0) + " i class PowerType_Class!")
                        NyttFeliIndata = False 'Do not show more
                    End If
            End Select
            '----------------------------------------------------------------------------------        
        Catch ex As Exception
            MsgBox("Error in SetData in Schedule_Face_Class !" + vbCrLf + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Each field becomes "&lt;MotherName..Key&gt;value&lt;/&gt;", using the same key names that
    ''' SetData matches.
    ''' </summary>
    Public Function GetSavestring(ByVal MotherName As String)
        Dim Save As String = "Schedule_Face_Class"

        Try
            Save = "<" + MotherName + "..Version>" + Version + "</>"
            '----------------------------------------------------------------------------------        
            Save = Save + "<" + MotherName + ".." + "Start>" & Start & "</>"
            Save = Save + "<" + MotherName + ".." + "Stopp>" & Stopp & "</>"
            '----------------------------------------------------------------------------------
        Catch ex As Exception
            MsgBox("Error in GetSavestring in Schedule_Face_Class!" + vbCrLf + ex.ToString)
            ' On failure the error text is appended to whatever was built so far, and that text is
            ' still returned.
            Save += vbCrLf + "Error in GetSavestring in Schedule_Face_Class!" + vbCrLf + ex.ToString
        End Try
        Return Save
    End Function
    ''' <summary>
    ''' Start_V and Stopp_V are total months counted from 1, so 13 is January of year 2.
    ''' </summary>
    Sub SetDate(ByVal Start_V As Integer, ByVal Stopp_V As Integer, ByVal IndoorTemp As Double)
        Start = Start_V
        Stopp = Stopp_V
        ' When Stopp is beyond MV_NrOf, the array is recreated with indices 0 to Stopp.
        If My_Mother.MV_NrOf < Stopp Then
            ReDim My_Mother.MV(Stopp)  'Starts fran 0
        End If

        ' Face 1 also resets slot 0, which no range reaches because ranges start at month 1, to
        ' FasIndex 0 and temperature 0.
        If My_Face = 1 Then
            If My_Mother.MV(0) Is Nothing Then My_Mother.MV(0) = New MonthValueClass(My_Mother, My_Face, My_Name)
            My_Mother.MV(0).FasIndex = 0
            My_Mother.MV(0).IndoorTemp = 0
        End If
        ' The range is inclusive; existing slots are reused and only their FasIndex and IndoorTemp
        ' change.
        For i As Integer = Start To Stopp
            If My_Mother.MV(i) Is Nothing Then My_Mother.MV(i) = New MonthValueClass(My_Mother, My_Face, My_Name)
            My_Mother.MV(i).FasIndex = My_Face
            My_Mother.MV(i).IndoorTemp = IndoorTemp
        Next
    End Sub

    Function GetText_Start()
        Return GetText(Start)
    End Function
    Function GetText_Stopp()
        Return GetText(Stopp)
    End Function
    ''' <summary>
    ''' Splits total months into month and year: 13 gives January of year 2, 12 stays December of
    ''' year 1, and 25 gives January of year 3. Values of 12 or less pass through unchanged as the
    ''' month.
    ''' </summary>
    Function GetText(ByVal MontTotal As Integer) As String
        Dim Temp As String = "Unset"
        Dim t As Integer = MontTotal
        Dim Manad As Integer = 1
        Dim År As Integer = 1
        År = 1
        Do While t > 12
            t -= 12
            År += 1
        Loop
        Manad = t

        ' The year is shown whenever UseSpecificYear is set. Otherwise it is added with " år "
        ' only when the schedule spans more than one year, and a single plain year shows just the
        ' month name.
        If My_Mother.NrOfYear > 1 Then
            If My_Mother.UseSpecificYear Then
                Temp = MonthNameLong(Manad) + " " + My_Mother.YearName(År)
            Else
                Temp = MonthNameLong(Manad) + " år " + My_Mother.YearName(År)
            End If
        Else
            If My_Mother.UseSpecificYear Then
                Temp = MonthNameLong(Manad) + " " + My_Mother.YearName(År)
            Else
                Temp = MonthNameLong(Manad)
            End If
        End If

        Return Temp
    End Function
End Class

Public Class Schedule_Point_Class
    Public My_GrandMother As Schedule_Class
    Public My_Mother As Schedule_Face_Class
    Public My_Name As String
    Public My_Face As Integer
    Public LoadVersion As String = "0"
    ''' <summary>
    ''' Year__ and Month__ back the properties; both start at 1, so a new point is January of year
    ''' 1.
    ''' </summary>
    Public Year__ As Integer = 1
    Public Property Year_()
        Get
            Return Year__
        End Get
        Set(value)
            If value = 0 Then
                value = value
            End If
            Year__ = value
        End Set
    End Property
    Public Month__ As Integer = 1
    Public Property Month_()
        Get
            Return Month__
        End Get
        Set(value)
            If value = 7 And Not Month__ = 7 Then
                value = value
            End If
            Month__ = value
        End Set
    End Property
    Public Pos As Integer '0 = Start, 1 = Stopp

    ''' <summary>
    ''' Mother may be Nothing; then My_GrandMother stays Nothing and the year and date methods fall
    ''' back to year 1 or 2000.
    ''' </summary>
    Public Sub New(ByVal Mother As Schedule_Face_Class)
        My_Mother = Mother
        If Not Mother Is Nothing Then
            My_GrandMother = Mother.My_Mother
        End If
    End Sub

    ''' <summary>
    ''' Year 2, month 3 gives (2-1)*12+3 = 15, the same scale as Start and Stopp in
    ''' Schedule_Face_Class.
    ''' </summary>
    Function TotalMonth() As Integer
        Dim Total As Integer
        Total = (Year_ - 1) * 12 + Month_
        Return Total
    End Function
    ''' <summary>
    ''' With Use_StartÅrNamn set and StartÅrNamn "2020", Year_ 2 gives 2021. Val reads only the
    ''' leading number of the name, and the integer result is returned as text.
    ''' </summary>
    Function GetYear() As String
        Dim året As Integer
        If My_GrandMother Is Nothing Then
            året = 1
        Else
            If My_GrandMother.Use_StartÅrNamn Then
                året = Val(My_GrandMother.StartÅrNamn) + Year_ - 1
            Else
                året = Year_
            End If
        End If
        Return året
    End Function
    Public Function GetYearName() As String
        Return GetYear()
    End Function

    Function GetSavestring(ByVal MotherName As String)
        Dim Save As String

        Save = "<" + MotherName + "..Version>" + Version + "</>"
        Save += "<" + MotherName + ".." + "Year>" & Year_ & "</>"
        Save += "<" + MotherName + ".." + "Month>" & Month_ & "</>"
        Save += "<" + MotherName + ".." + "Pos>" & Pos & "</>"
        Save += "<" + MotherName + ".." + "Month>" & Month_ & "</>"
        Return Save
    End Function
    ''' <summary>
    ''' Unknown keys show a message and are skipped.
    ''' </summary>
    Sub SetData(ByVal Text As String)
        Dim TextSplit() As String
        Dim Delad() As String 'Innehåller underobjekt ( Start, Stop, etc..
        Dim Delat As String 'Innehåller start eller stop data 
        Dim Data As String
        Try
            'Load values
            '----------------------------------------------------------------------------------        
            TextSplit = Text.Split("¤")
            Delat = TextSplit(0)
            Data = TextSplit(1)
            Delad = Delat.Split("|")  'Innehåller underobjekt ( Start, Stop, etc..
            Select Case Delad(0)
                Case "Version" : LoadVersion = Data
                ' Val returns 0 for non-numeric text, so a bad Month loads as 0, which StartDate
                ' and StoppDate later correct to 1.
                Case "Year" : Year_ = Val(Data)
                Case "Month" : Month_ = Val(Data)
                Case "Pos" : Pos = Val(Data)
                Case Else
                    MsgBox("Hittar inte " + Delad(0) + " i class Schedule_Point_Class!")
                    Exit Sub
            End Select
            '----------------------------------------------------------------------------------        
        Catch ex As Exception
            MsgBox("Error in loading data in Schedule_Point_Class !" + vbCrLf + Text + vbCrLf + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The day is always 1; StopDateString pairs the month with its day count from NrOFDayPerMonth.
    ''' </summary>
    Function StartDateString() As String
        Return "1 " + MonthNameShort(Month_)
    End Function
    Function StopDateString() As String
        Return NrOFDayPerMonth(Month_) & " " + MonthNameShort(Month_)
    End Function
    Function GetDate() As Date
        ' Only Pos 0 and 1 map to dates. Any other value returns the default Date.
        Select Case Pos
            Case 0 : Return StartDate()
            Case 1 : Return StoppDate()
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Years below 1900 are treated as plain year numbers and shifted by 1999, so year 1 becomes
    ''' 2000, matching the default used without a grandparent.
    ''' </summary>
    Function StartDate() As Date
        Dim t1 As String
        Dim MonthS As String
        Dim AretS As String
        Dim Aret As Integer
        If My_GrandMother Is Nothing Then
            AretS = "2000"
        Else
            Aret = GetYear() 'Vi anväber årets namn istället för numret. Årnummer används då undra menyer
            If Aret < 1900 Then Aret += 1999
            AretS = Aret

        End If
        ' Month 0 is raised to 1 and months above 12 are lowered to 12. The corrected value is
        ' stored back into Month_, so reading a date changes the point.
        If Month_ = 0 Then Month_ = 1

        If Month_ > 12 Then Month_ = 12
        MonthS = Month_
        'Convert day to real month
        Aret = Val(AretS)
        ' Builds text such as "2000-3-01" and parses it with CDate.
        t1 = Aret & "-" & MonthS & "-01"
        Return CDate(t1)
    End Function
    Function StoppDate() As Date
        Dim ÅrS As String
        Dim MånadS As String
        Dim Aret As Integer
        Dim Dagar As Integer
        Dim SistaDagen As String
        Dim Year_Integer As Integer
        If My_GrandMother Is Nothing Then
            ÅrS = "2000"
        Else
            Year_Integer = GetYear() 'Vi anväber årets namn istället för numret. Årnummer används då undra menyer
            If Year_Integer < 1900 Then Year_Integer += 1999
            ÅrS = Year_Integer
        End If
        If Month_ = 0 Then Month_ = 1
        If Month_ > 12 Then Month_ = 12
        MånadS = Month_ 'Convert day to real month

        Aret = Val(ÅrS)
        ' The last day comes from MonthDays for the clamped month, and then the same
        ' year-month-day text is parsed with that day count.
        Dagar = MonthDays(Month_, 1)

        SistaDagen = Aret & "-" & MånadS & "-" & Dagar
        Return CDate(SistaDagen)
    End Function
    ''' <summary>
    ''' Shares the parent and grandparent references with Source rather than copying those objects.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As Schedule_Point_Class)
        My_Mother = Source.My_Mother
        My_GrandMother = Source.My_GrandMother
        Year_ = Source.Year_
        Month_ = Source.Month_
        Pos = Source.Pos
    End Sub
    ''' <summary>
    ''' Compares by TotalMonth: returns -1 when Source is earlier than this point, 0 when equal and
    ''' +1 when later.
    ''' </summary>
    Function Beforeorafter(ByVal Source As Schedule_Point_Class) As Integer
        Dim Tot1, Tot2 As Long
        Tot1 = Me.TotalMonth
        Tot2 = Source.TotalMonth

        Select Case Tot2
            Case Is < Tot1 : Return -1
            Case Tot1 : Return 0
            Case Is > Tot1 : Return +1
            Case Else
                Return -99999
        End Select
    End Function
    Function After(ByVal Source As Schedule_Point_Class) As Boolean
        Return True
    End Function
End Class
