''' <summary>
''' Holds one machine's usage split into three phase objects, each with a single per-phase count and
''' a monthly series whose length is twelve times ModuleMain.ALT(1).SCHEDULE.NrOfYear. explorevalue
''' and Set_AnvändMånadsvärden convert between the two forms. Switching monthly values on copies the
''' single count into every month, and switching them off replaces the count with the monthly mean.
''' GetSavestring writes the fields and then each phase as tagged text under a dotted prefix.
''' SetData takes back one "variable¤value" entry at a time and routes Face(n) entries to the
''' matching phase, so the constructor must have created the phases first.
''' </summary>
Public Class MashineAnvändande_Class
    Public Mother As Mashine_Def_Class
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public Name As String = "NyMaskin"
    Public OkDate As Date = "2000-01-01 12:00:00"
    ''' <summary>
    ''' The array has indexes 0 to 3, but only 1 to 3 are created by the constructor and used by the
    ''' loops here, so Face(0) stays Nothing.
    ''' </summary>
    Public Face(3) As MashineAnvändande_Fas_Class
    Public TermostaticControl As Boolean = False
    Public AnvändMånadsvärden As Boolean = False
    Public Sub New(ByVal Mother_in As Mashine_Def_Class)
        Mother = Mother_in
        Face(1) = New MashineAnvändande_Fas_Class(Me)
        Face(2) = New MashineAnvändande_Fas_Class(Me)
        Face(3) = New MashineAnvändande_Fas_Class(Me)
    End Sub
    ''' <summary>
    ''' Clears the monthly flag and all three phases, but leaves Name, OkDate and TermostaticControl
    ''' unchanged.
    ''' </summary>
    Public Sub Zero()
        AnvändMånadsvärden = False
        Me.Face(1).Zero()
        Me.Face(2).Zero()
        Me.Face(3).Zero()
    End Sub
    ''' <summary>
    ''' Copies values into the existing phase objects instead of sharing Source's phases, so later
    ''' edits on either side stay separate; Mother, Version and LoadVersion are not copied.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As MashineAnvändande_Class)
        Me.Name = Source.Name
        Me.OkDate = Source.OkDate
        Me.Face(1).copyof(Source.Face(1))
        Me.Face(2).copyof(Source.Face(2))
        Me.Face(3).copyof(Source.Face(3))
        Me.TermostaticControl = Source.TermostaticControl
        Me.AnvändMånadsvärden = Source.AnvändMånadsvärden
    End Sub
    ''' <summary>
    ''' True fills months 1 to 12×NrOfYear of each phase with its AntalPerFas, and False sets
    ''' AntalPerFas to the mean of those months. For example, with NrOfYear = 2 and 24 monthly
    ''' values summing to 480, AntalPerFas becomes 20. Month slot 0 is never read or written here.
    ''' </summary>
    Public Sub explorevalue(ByVal DirectionToDiffMounth As Boolean)
        Dim sum(3), dd As Double
        Dim n, cc As Integer
        AnvändMånadsvärden = DirectionToDiffMounth

        If DirectionToDiffMounth = True Then
            ' The month count must stay within the upper bound of 500 of AntalPerMånadsvärden, so
            ' NrOfYear can be at most 41 (41×12 = 492).
            For cc = 1 To 12 * ModuleMain.ALT(1).SCHEDULE.NrOfYear
                For n = 1 To 3
                    sum(n) = Face(n).AntalPerFas
                    Me.Face(n).AntalPerMånadsvärden(cc) = sum(n)
                Next
            Next
        Else
            For n = 1 To 3
                dd = 0
                For cc = 1 To 12 * ModuleMain.ALT(1).SCHEDULE.NrOfYear
                    dd += Face(n).AntalPerMånadsvärden(cc)
                Next
                sum(n) = dd / (12 * ModuleMain.ALT(1).SCHEDULE.NrOfYear)
                Face(n).AntalPerFas = sum(n)
            Next
        End If
    End Sub
    Public Function GetSavestring(ByVal MotherName As String)
        Dim TT As String
        ' Each field becomes "<prefix..Field>value</>", and with MotherName "M" the first phase's
        ' count is written as "<M..Face(1)..AntalPerFas>" by the calls below.
        TT = "<" & MotherName & "..Version>" & Version & "</>"
        TT = TT & "<" & MotherName & "..Name>" & Name & "</>" & EndOfLineSign
        TT = TT & "<" & MotherName & "..OkDate>" & OkDate & "</>" & EndOfLineSign
        TT = TT & "<" & MotherName & "..TermostaticControl>" & TermostaticControl & "</>" & EndOfLineSign
        TT = TT & "<" & MotherName & "..AnvändMånadsvärden>" & AnvändMånadsvärden & "</>" & EndOfLineSign

        TT = TT & Me.Face(1).GetSavestring(MotherName & "..Face(1)")
        TT = TT & Me.Face(2).GetSavestring(MotherName & "..Face(2)")
        TT = TT & Me.Face(3).GetSavestring(MotherName & "..Face(3)")
        Return TT
    End Function

    ''' <summary>
    ''' Expects "path¤value", where the path segments are separated by "|" and the first segment
    ''' picks the field. For a Face entry, the "Face(n)|" prefix is removed from the whole text
    ''' before it is passed on, so "Face(2)|AntalPerFas¤12" reaches Face(2).SetData as
    ''' "AntalPerFas¤12". Text without "¤" makes TextRow(1) throw, and the Catch reports this in a
    ''' message box.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Dim TextData() As String
        Dim TextRow() As String
        Dim TextVariable, TextValue As String
        Dim TextFace As String
        Try
            TextRow = Text.Split("¤")
            TextVariable = TextRow(0)
            TextValue = TextRow(1)

            TextData = TextVariable.Split("|")
            Select Case TextData(0)
                Case "Version"
                    LoadVersion = TextValue
                Case "Name"
                    Name = TextValue
                Case "OkDate"
                    OkDate = TextValue
                Case "TermostaticControl"
                    ' The string is converted to Boolean implicitly, so the saved text must read
                    ' as True or False; any other text throws and is reported by the Catch.
                    TermostaticControl = TextValue
                Case "AnvändMånadsvärden"
                    AnvändMånadsvärden = TextValue
                Case "Face(1)"
                    TextFace = Replace(Text, "Face(1)|", "")
                    Face(1).SetData(TextFace)
                Case "Face(2)"
                    TextFace = Replace(Text, "Face(2)|", "")
                    Face(2).SetData(TextFace)
                Case "Face(3)"
                    TextFace = Replace(Text, "Face(3)|", "")
                    Face(3).SetData(TextFace)
                ' An unknown tag is skipped after the message.
                Case Else
                    MsgBox("Hittar inte " & TextData(0) & " i class MashineAnvändande_Class!")
                    Exit Sub
            End Select

        Catch ex As Exception
            MsgBox("Error in loading data in BränsleClass !" & vbCrLf & Text & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same switch as explorevalue. The flag is set inside the phase loop, so it
    ''' equals Value once all three phases have been processed.
    ''' </summary>
    Public Sub Set_AnvändMånadsvärden(ByVal Value As Boolean)
        Dim sum As Double
        Dim cc As Integer
        sum = 0.0
        cc = ModuleMain.ALT(1).SCHEDULE.NrOfYear * 12

        If Value Then
            'total därefter i månadsvärden 
            For n = 1 To 3
                sum = 0.0
                For n2 = 1 To cc
                    Face(n).AntalPerMånadsvärden(n2) = Face(n).AntalPerFas
                Next
                AnvändMånadsvärden = True
            Next
        Else
            'Månadsvärden under totalvärde
            For n = 1 To 3
                sum = 0.0
                For n2 = 1 To cc
                    sum = sum + Face(n).AntalPerMånadsvärden(n2)
                Next
                ' If NrOfYear is 0, cc is 0 and this becomes 0/0, which in Double arithmetic gives
                ' NaN instead of raising an exception.
                Face(n).AntalPerFas = (sum) / (cc)
                AnvändMånadsvärden = False
            Next
        End If
    End Sub
End Class
'-----------------------------------------------------------Fas------------------------------------------------------------------
Public Class MashineAnvändande_Fas_Class
    ''' <summary>
    ''' Back-reference to the owning usage record, set once by the constructor.
    ''' </summary>
    Public Mother As MashineAnvändande_Class
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public Name As String = "NyMaskin"
    Public OkDate As Date = "2000-01-01 12:00:00"
    Public AntalÅr As Integer
    Public AntalMånader As Integer
    Public AntalPerFas As Double
    Public LikaVärdenAllaMånader As Boolean
    ''' <summary>
    ''' Monthly series with indexes 0 to 500; the owner's conversions use slots 1 to 12×NrOfYear.
    ''' </summary>
    Public AntalPerMånadsvärden(500) As Double
    Public Sub New(ByVal Mother_in As MashineAnvändande_Class)
        Mother = Mother_in
    End Sub
    ''' <summary>
    ''' Resets the count and every monthly slot, including slot 0, and marks the phase as having
    ''' equal values in all months.
    ''' </summary>
    Public Sub Zero()
        Me.AntalPerFas = 0
        For n = 0 To UBound(Me.AntalPerMånadsvärden)
            Me.AntalPerMånadsvärden(n) = 0.0
        Next
        Me.LikaVärdenAllaMånader = True
    End Sub

    ''' <summary>
    ''' Writes the scalar fields with the same tagged layout as the owner's GetSavestring, and hands
    ''' the monthly series to SaveArray_D1 with the range 0 to AntalMånader.
    ''' </summary>
    Public Function GetSavestring(ByVal MotherName As String)
        Dim TT As String
        Dim D As String
        D = ModuleMain.EndOfLineSign
        TT = "<" & MotherName & "..Version>" & Version & "</>"
        TT = TT & "<" & MotherName & "..Name>" & Name & "</>" & D
        TT = TT & "<" & MotherName & "..OkDate>" & OkDate & "</>" & D
        TT = TT & "<" & MotherName & "..AntalPerFas>" & AntalPerFas & "</>" & D
        TT = TT & "<" & MotherName & "..LikaVärdenAllaMånader>" & LikaVärdenAllaMånader & "</>" & D
        TT = TT & "<" & MotherName & "..AntalÅr>" & AntalÅr & "</>" & D
        TT = TT & "<" & MotherName & "..AntalMånader>" & AntalMånader & "</>" & D
        SaveArray_D1("D", MotherName, "AntalPerMånadsvärden", 0, AntalMånader, , AntalPerMånadsvärden)

        Return TT
    End Function
    ''' <summary>
    ''' Uses the same "path¤value" format as the owner's SetData, but entries arrive with any
    ''' "Face(n)|" prefix already removed. LikaVärdenAllaMånader, AntalÅr and AntalMånader go
    ''' through NumVal before assignment, while AntalPerFas relies on implicit conversion from
    ''' string to Double.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Dim TextData() As String
        Dim TextRow() As String
        Dim TextVariable, TextValue As String
        Try
            TextRow = Text.Split("¤")
            TextVariable = TextRow(0)
            TextValue = TextRow(1)

            TextData = TextVariable.Split("|")
            Select Case TextData(0)
                Case "Version"
                    LoadVersion = TextValue
                Case "Name"
                    Name = TextValue
                Case "OkDate"
                    OkDate = TextValue
                Case "AntalPerFas"
                    AntalPerFas = TextValue
                Case "LikaVärdenAllaMånader"                            '<- tror inte denna behövs
                    LikaVärdenAllaMånader = ModuleMain.NumVal(TextValue)
                Case "AntalÅr"
                    AntalÅr = ModuleMain.NumVal(TextValue)
                Case "AntalMånader"
                    AntalMånader = ModuleMain.NumVal(TextValue)
                Case "AntalPerMånadsvärden"
                    ' Only the leading tag is removed, and the remaining text is passed to
                    ' LoadArray_D1 with the monthly array as its target.
                    Text = Replace(Text, "AntalPerMånadsvärden¤", "")
                    LoadArray_D1(Text, , Me.AntalPerMånadsvärden)


                Case Else
                    MsgBox("Hittar inte " & TextData(0) & " i class MashineAnvändande_Fas_Class!")
                    Exit Sub
            End Select
        Catch ex As Exception
            MsgBox("Error in loading data in BränsleClass !" & vbCrLf & Text & vbCrLf & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies every field except Mother, Version and LoadVersion, and copies all 501 monthly slots
    ''' one by one so the two phases never share an array.
    ''' </summary>
    Public Sub copyof(ByVal Source As MashineAnvändande_Fas_Class)
        Dim n As Integer
        Me.Name = Source.Name
        Me.OkDate = Source.OkDate
        Me.AntalPerFas = Source.AntalPerFas
        Me.LikaVärdenAllaMånader = Source.LikaVärdenAllaMånader
        Me.AntalÅr = Source.AntalÅr
        Me.AntalMånader = Source.AntalMånader
        For n = 0 To UBound(Me.AntalPerMånadsvärden)
            Me.AntalPerMånadsvärden(n) = Source.AntalPerMånadsvärden(n)
        Next
    End Sub
End Class
