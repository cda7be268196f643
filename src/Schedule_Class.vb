''' <summary>
''' Builds nested object trees: Diagram_Base_Class holds three Diagram_A_Class, each holding
''' Diagram_A_W_Class items named Tur, Normal and Otur, each holding three Diagram_A_W_F_Class,
''' while Schedule_Base_Class holds three Schedule_A_Class, each with three Schedule_A_F_Class.
''' Every child stores its parents and the KingClass root, read from its parent in the constructor.
''' Arrays have upper bound 3, and only slots 1 to 3 are filled. Schedule_A_Class.SetMonthList needs
''' StartSpan_Date and StopSpan_Date set first, and the counting helpers walk dates one day at a
''' time.
''' </summary>
Public Class KingClass
End Class

Public Class Diagram_Base_Class

    Public Mother As KingClass
    ''' <summary>
    ''' Slot 0 stays Nothing; the constructor fills 1 to 3 and passes each slot number as the
    ''' child's Index.
    ''' </summary>
    Public Alt(3) As Diagram_A_Class

    Public Sub New()
        Alt(1) = New Diagram_A_Class(Me, 1)
        Alt(2) = New Diagram_A_Class(Me, 2)
        Alt(3) = New Diagram_A_Class(Me, 3)
    End Sub

    Public StartDate As Date
    Public StopDate As Date
    Public NrOfMonth As Date

End Class

Public Class Diagram_A_Class
    Public King As KingClass
    Public Mother As Diagram_Base_Class
    Public Index As Integer
    Public C(3) As Diagram_A_W_Class

    Public Sub New(M As Diagram_Base_Class, I As Integer)

        Mother = M
        ' King is read from the parent's Mother when this constructor runs, so a value assigned to
        ' that field later is not seen here.
        King = Mother.Mother
        Index = I

        C(1) = New Diagram_A_W_Class(Me, 1, "Tur")
        C(2) = New Diagram_A_W_Class(Me, 2, "Normal")
        C(3) = New Diagram_A_W_Class(Me, 3, "Otur")
    End Sub

End Class
Public Class Diagram_A_W_Class
    Public Mother As Diagram_A_Class
    Public GrandMother As Diagram_Base_Class
    Public King As KingClass
    Public Index As Integer
    Public Name As String
    Public BuildFace(3) As Diagram_A_W_F_Class

    Public Sub New(M As Diagram_A_Class, I As Integer, N As String)
        Mother = M
        GrandMother = M.Mother
        King = GrandMother.Mother
        Index = I
        Name = N

        BuildFace(1) = New Diagram_A_W_F_Class(Me, 1, Name)

        BuildFace(2) = New Diagram_A_W_F_Class(Me, 2, Name)
        BuildFace(3) = New Diagram_A_W_F_Class(Me, 3, Name)
    End Sub
End Class
Public Class Diagram_A_W_F_Class
    Public Mother As Diagram_A_W_Class
    Public GrandMother As Diagram_A_Class
    Public GrandGrandMother As Diagram_Base_Class
    Public King As KingClass
    Public Index As Integer
    Public NrOfMonth As Integer
    Public Name As String
    Public EnergyNeed() As Single

    Public Sub New(M As Diagram_A_W_Class, I As Integer, N As String)
        Mother = M
        GrandMother = M.Mother
        GrandGrandMother = GrandMother.Mother
        King = GrandGrandMother.Mother
        Index = I
        Name = N

    End Sub

    Public Sub SetNrOfMonth(NrOfMonth As Integer)

        Me.NrOfMonth = NrOfMonth
        ' ReDim drops any earlier values and makes slots 0 to NrOfMonth; calc walks 1 to
        ' NrOfMonth, so slot 0 is not used, and EnergyNeed is Nothing until this runs.
        ReDim EnergyNeed(NrOfMonth)

    End Sub

    Public Sub calc()

        For I = 1 To NrOfMonth

        Next

    End Sub

End Class


Public Class Schedule_Base_Class
    'INGEN Schedule_Base_Class
    Public King As KingClass

    Public Alt(3) As Schedule_A_Class

    Public StartDate As Date
    Public StopDate As Date
    Public NrOfMonth As Date


    Sub New(M As KingClass, I As Integer, N As String)
        King = M
        Index = I

        Alt(1) = New Schedule_A_Class(Me, 1, "Schedule Alt 1")
        Alt(2) = New Schedule_A_Class(Me, 2, "Schedule Alt 2")
        Alt(3) = New Schedule_A_Class(Me, 3, "Schedule Alt 3")

    End Sub

    Public StartSpan_Date As Date '62
    Public StopSpan_Date As Date '63

    Public Index As Integer
    'OK
    Function IfDayIsBetween(StartDate As Date, StopDate As Date, SeekDay As Date) As Boolean

        ' Both ends are inclusive and time of day takes part, so a SeekDay equal to StopDate
        ' counts but one an hour later does not.
        If StartDate <= SeekDay AndAlso SeekDay <= StopDate Then
            Return True
        End If

        Return False

    End Function

    'OK
    Public Function CountDaysBetween(StartDate As Date, StopDate As Date, StartSpan As Date, StopSpan As Date) As Long

        Dim DayCount As Long = 0
        Dim x As Date = StartDate
        ' The loop tests at its end, so StartDate is always checked, even after StopDate; walking
        ' the 1st to the 31st with a span from the 25th to the next month's 5th counts days 25 to
        ' 31, giving 7.
        Do

            If StartSpan <= x AndAlso x <= StopSpan Then
                DayCount = DayCount + 1
            End If

            x = x.AddDays(1)
        Loop While x <= StopDate

        Return DayCount

    End Function

End Class

Public Class Schedule_A_Class
    'INGEN Schedule_A_Class
    Public Mother As Schedule_Base_Class
    Public King As KingClass
    Public Index As Integer
    Public Name As String
    Public Face(3) As Schedule_A_F_Class

    Sub New(M As Schedule_Base_Class, I As Integer, N As String)
        Mother = M
        King = M.King

        Index = I
        Name = N
        Face(1) = New Schedule_A_F_Class(Me, 1, "Schedule Alt " & Index & " Face 1")
        Face(2) = New Schedule_A_F_Class(Me, 2, "Schedule Alt " & Index & " Face 2")
        Face(3) = New Schedule_A_F_Class(Me, 3, "Schedule Alt " & Index & " Face 3")

    End Sub

    Public StartSpan_Date As Date '62
    Public StopSpan_Date As Date '63

    Public MonthList() As MonthItem_Class

    ''' <summary>
    ''' The loop tests at its end, so at least one item is made; items fill slots 1 to CurrNumber
    ''' and slot 0 stays Nothing. With a start on the 20th and a stop on the 15th three months
    ''' later, the steps on the 20th of the first three months are kept and the fourth step is not
    ''' before the stop, giving three items.
    ''' </summary>
    Public Sub SetMonthList()
        'INGEN Schedule_A_Class
        ReDim MonthList(1)

        Dim CurrMonth As Integer = StartSpan_Date.Month
        Dim CurrNumber As Integer = 0
        Dim CurrYear As Integer = StartSpan_Date.Year
        Dim D As Date
        D = StartSpan_Date
        Do

            CurrNumber = CurrNumber + 1
            ReDim Preserve MonthList(CurrNumber)
            MonthList(CurrNumber) = New MonthItem_Class
            MonthList(CurrNumber).Datum = D
            ' The Date becomes text by implicit conversion, in the current culture's format.
            MonthList(CurrNumber).Name = D
            MonthList(CurrNumber).Year = D.Year
            ' The two tests hold together only when Face(1).StartDate equals D exactly, time
            ' included; then DayCount becomes 31, otherwise it keeps its value.
            If Face(1).StartDate >= D And Face(1).StartDate <= D Then
                Face(1).DayCount = 31
            End If


            ' Each step is counted from StartSpan_Date, so a short month does not shift later steps.
            D = StartSpan_Date.AddMonths(CurrNumber)

        Loop While D < StopSpan_Date

    End Sub

    'OK
    Function IfDayIsBetween(StartDate As Date, StopDate As Date, SeekDay As Date) As Boolean
        'INGEN Schedule_A_Class
        If StartDate <= SeekDay AndAlso SeekDay <= StopDate Then
            Return True
        End If

        Return False

    End Function

    'OK
    Public Function CountDaysBetween(StartDate As Date, StopDate As Date, StartSpan As Date, StopSpan As Date) As Long
        'INGEN Schedule_A_Class
        Dim DayCount As Long = 0
        ' Same inclusive day-by-day count as Schedule_Base_Class.CountDaysBetween.
        Dim x As Date = StartDate
        Do

            If StartSpan <= x AndAlso x <= StopSpan Then
                DayCount = DayCount + 1
            End If

            x = x.AddDays(1)
        Loop While x <= StopDate

        Return DayCount

    End Function

End Class

''' <summary>
''' SetMonthList fills Datum, Name and Year; MonthIndex and Days keep their defaults there.
''' </summary>
Public Class MonthItem_Class
    'INGEN  MonthItem_Class
    Public Name As String
    Public MonthIndex As Integer
    Public Year As Integer
    Public Days As String

    Public Datum As Date '811

End Class


Public Class Schedule_A_F_Class
    Public Mother As Schedule_A_Class
    Public GrandMother As Schedule_Base_Class
    Public King As KingClass
    Public Index As Integer
    Public Name As String

    Sub New(M As Schedule_A_Class, I As Integer, N As String)
        Mother = M
        GrandMother = M.Mother
        King = GrandMother.King

        Index = I
        Name = N

    End Sub

    'Tidpunkt projektet har startat för en viss Schedule
    Public StartDate As Date '811
    Public StopDate As Date '812
    ''' <summary>
    ''' Set to 31 by SetMonthList when StartDate matches a month step; CountDaysInAMonth counts into
    ''' a local of the same name and leaves this field unchanged.
    ''' </summary>
    Public DayCount As Integer
    'Funktion som räknar hur många dagar det är i schemat och i en viss månad
    Public Function CountDaysInAMonth(Month As Integer) As Long
        'INGEN Schedule_A_F_Class
        Dim DayCount As Long = 0
        ' Counts days from StartDate to StopDate, inclusive, whose month equals Month in any year;
        ' from the 20th of a December to the 10th of the January thirteen months later, Month 1
        ' gives 31 + 10 = 41, and a Month outside 1 to 12 gives 0.
        Dim x As Date = StartDate
        Do
            If x.Month = Month Then
                DayCount = DayCount + 1
            End If

            x = x.AddDays(1)
        Loop While x <= StopDate

        Return DayCount

    End Function

End Class
