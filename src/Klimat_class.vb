' Defines MånadsKlimatClass, twelve Single values saved and loaded with the same block scheme as
' the other stored classes, and the two types that scheme runs on. FileDataBlock_Class is one
' stored entry with a Name key, its value as text in Data, and a Done flag. FilingData_class
' carries Part (an array of such entries), Nr (the last index scanned), BlockId (the running block
' number) and All (the text being built). Each Savedata appends START/END-bracketed lines to
' GS.All, and each LoadFormFileString walks GS.Part by Name and returns the index after its
' block's END, so reads can be chained.
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
''' <summary>
''' All twelve fields appear by the same names in Zero, LoadFormFileString and Savedata; a new field
''' must be added to all three or it will not survive a save and reload.
''' </summary>
Public Class MånadsKlimatClass
    Public Version As String = "1.1"

    Public Medel_50_Temp_Ute As Single
    Public Tur_95_Temp_Ute As Single
    Public Otur_5_Temp_Ute As Single
    Public Medel_50_Temp_Inne_fas1 As Single
    Public Medel_50_Temp_Inne_fas2 As Single
    Public Medel_50_Temp_Inne_fas3 As Single
    Public Medel_50_Temp_Mark As Single
    Public Medel_50_Vind As Single
    Public Medel_50_Ånghalt As Single
    Public Tur_95_Ånghalt As Single
    Public Otur_5_Ånghalt As Single
    Public Medel_50_Södersol As Single

    Public Sub Zero()
        Medel_50_Temp_Ute = 0
        Tur_95_Temp_Ute = 0
        Otur_5_Temp_Ute = 0

        Medel_50_Temp_Inne_fas1 = 0
        Medel_50_Temp_Inne_fas2 = 0
        Medel_50_Temp_Inne_fas3 = 0

        Medel_50_Temp_Mark = 0
        Medel_50_Vind = 0

        Medel_50_Ånghalt = 0
        Tur_95_Ånghalt = 0
        Otur_5_Ånghalt = 0

        Medel_50_Södersol = 0
    End Sub

    ''' <summary>
    ''' Returns the index past this block's END, or 0 when GS.Part is Nothing or GS.Nr or the array
    ''' count is reached first.
    ''' </summary>
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        If GS.Part IsNot Nothing Then
            Dim ThisCommand As String
            Dim LookFor As String
            Dim i As Integer
            Dim Bitar() As String
            Dim BlockName As String
            Dim BlockNr As Integer

            Zero()
            i = StartIndex
            Dim PartCount As Integer = GS.Part.Count
            ' Block must appear at or after StartIndex, since this scan stops only on an entry
            ' whose Name equals it.
            While GS.Part(i).Name <> Block
                i += 1
            End While
            While i <= GS.Nr And i <= PartCount
                LookFor = GS.Part(i).Name
                ' LookFor keeps the name read at the top of the step, so once a load has moved i,
                ' the later tests still compare that same name and no second field is loaded in
                ' this step.
                If LookFor = "Version" Then i = Load_Var_S(i, Version)

                If LookFor = "Medel_50_Temp_Ute" Then i = Load_Var_D(i, Medel_50_Temp_Ute)
                If LookFor = "Tur_95_Temp_Ute" Then i = Load_Var_D(i, Tur_95_Temp_Ute)
                If LookFor = "Otur_5_Temp_Ute" Then i = Load_Var_D(i, Otur_5_Temp_Ute)

                If LookFor = "Medel_50_Temp_Inne_fas1" Then i = Load_Var_D(i, Medel_50_Temp_Inne_fas1)
                If LookFor = "Medel_50_Temp_Inne_fas2" Then i = Load_Var_D(i, Medel_50_Temp_Inne_fas2)
                If LookFor = "Medel_50_Temp_Inne_fas3" Then i = Load_Var_D(i, Medel_50_Temp_Inne_fas3)

                If LookFor = "Medel_50_Temp_Mark" Then i = Load_Var_D(i, Medel_50_Temp_Mark)

                If LookFor = "Medel_50_Vind" Then i = Load_Var_D(i, Medel_50_Vind)

                If LookFor = "Medel_50_Ånghalt" Then i = Load_Var_D(i, Medel_50_Ånghalt)
                If LookFor = "Tur_95_Ånghalt" Then i = Load_Var_D(i, Tur_95_Ånghalt)
                If LookFor = "Otur_5_Ånghalt" Then i = Load_Var_D(i, Otur_5_Ånghalt)

                If LookFor = "Medel_50_Södersol" Then i = Load_Var_D(i, Medel_50_Södersol)

                ' Only names containing a colon count as block markers, and only the one equal to
                ' Block is acted on; markers of other blocks are passed over like unknown names.
                If InStr(LookFor, ":") > 0 Then
                    Bitar = GS.Part(i).Name.Split(":")
                    BlockName = Bitar(0)
                    BlockNr = Val(Bitar(1))
                    If LookFor = Block Then
                        ThisCommand = GS.Part(i).Data
                        If ThisCommand = "START" Then i += 1
                        ' END steps past the marker and returns that index, which the caller can
                        ' use as StartIndex for the next block.
                        If ThisCommand = "END" Then
                            i += 1
                            Return i
                        End If
                    End If
                End If
                i += 1
            End While
        End If
        Return 0
    End Function

    Public Sub Savedata(ByVal Name As String)
        Dim BlockNr As String
        Try
            ' GS.BlockId is used as it stands, with no increment here, so this block carries the
            ' number last handed out: after a block saved as 7, Name "K" gives <Block:K:7>.
            BlockNr = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & BlockNr & ">START</>" & vbCrLf
            GS.All &= Save_Var_S("Version", Version, -1, -1)

            GS.All &= Save_Var_D("Medel_50_Temp_Ute", Medel_50_Temp_Ute, -1, -1)
            GS.All &= Save_Var_D("Tur_95_Temp_Ute", Tur_95_Temp_Ute, -1, -1)
            GS.All &= Save_Var_D("Otur_5_Temp_Ute", Otur_5_Temp_Ute, -1, -1)

            GS.All &= Save_Var_D("Medel_50_Temp_Inne_fas1", Medel_50_Temp_Inne_fas1, -1, -1)
            GS.All &= Save_Var_D("Medel_50_Temp_Inne_fas2", Medel_50_Temp_Inne_fas2, -1, -1)
            GS.All &= Save_Var_D("Medel_50_Temp_Inne_fas3", Medel_50_Temp_Inne_fas3, -1, -1)

            GS.All &= Save_Var_D("Medel_50_Temp_Mark", Medel_50_Temp_Mark, -1, -1)

            GS.All &= Save_Var_D("Medel_50_Vind", Medel_50_Vind, -1, -1)

            GS.All &= Save_Var_D("Medel_50_Ånghalt", Medel_50_Ånghalt, -1, -1)
            GS.All &= Save_Var_D("Tur_95_Ånghalt", Tur_95_Ånghalt, -1, -1)
            GS.All &= Save_Var_D("Otur_5_Ånghalt", Otur_5_Ånghalt, -1, -1)

            GS.All &= Save_Var_D("Medel_50_Södersol", Medel_50_Södersol, -1, -1)
            GS.All &= "<Block:" & BlockNr & ">END</>" & vbCrLf
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
End Class

Public Class FilingData_class
    Public Maxindex As Integer
    Public Nr As Integer
    Public BlockId As Integer
    Public Part() As FileDataBlock_Class
    Public All As String

    ''' <summary>
    ''' Works on the global GS, not this instance's own Part, clearing Done on entries 0 through
    ''' GS.Nr, so GS.Part must hold at least GS.Nr + 1 entries.
    ''' </summary>
    Public Sub ResetFileData()
        For Index As Integer = 0 To GS.Nr
            GS.Part(Index).Done = False
        Next
    End Sub
    ''' <summary>
    ''' Blanks every element in place; ByVal copies only the array reference, so the caller sees the
    ''' change. A Nothing array is left as it is, and an exception is logged through Logg under the
    ''' name Zero_Array_1S instead of being raised.
    ''' </summary>
    Public Sub Zero_Array_1Sokl(ByVal Value() As String)
        ' nollställ aktuell kolumn till tomma strängar
        Dim slut As Integer
        Try
            If Value IsNot Nothing Then
                ' Count is the element count, so an empty array gives slut = -1 and the loop body
                ' never runs.
                slut = Value.Count - 1
                For j = 0 To slut
                    Value(j) = ""
                Next
            End If
        Catch ex As Exception
            ' Felmeddelande
            Dim ErrorDescription As String

            ErrorDescription = "Exception"
            Logg(ErrorDescription, Now(), "Zero_Array_1S", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as Zero_Array_1Sokl, with 0 as the fill value; errors are logged as
    ''' Zero_Array_1I.
    ''' </summary>
    Public Sub Zero_Array_1I(ByVal Value() As Integer)
        ' nollställ aktuell kolumn med 0
        Dim slut As Integer
        Try
            If Value IsNot Nothing Then
                slut = Value.Count - 1
                For j = 0 To slut
                    Value(j) = 0
                Next
            End If
        Catch ex As Exception
            ' Felmeddelande
            Dim ErrorDescription As String
            ErrorDescription = "Exception"
            Logg(ErrorDescription, Now(), "Zero_Array_1I", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for Double arrays, logged as Zero_Array_1D.
    ''' </summary>
    Public Sub Zero_Array_1D(ByVal Value() As Double)
        ' nollställ aktuell kolumn i aktuell rad med 0
        Dim slut As Integer
        Try
            If Value IsNot Nothing Then
                slut = Value.Count - 1
                For j = 0 To slut
                    Value(j) = 0
                Next
            End If
        Catch ex As Exception
            ' Felmeddelande
            Dim ErrorDescription As String
            ErrorDescription = "Exception"
            Logg(ErrorDescription, Now(), "Zero_Array_1D", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' UBound with dimension 1 and 2 gives the last index of each, so an array declared (2, 3) has
    ''' all 3 × 4 = 12 cells blanked; Nothing is skipped and errors are logged as Zero_Array_2S.
    ''' </summary>
    Public Sub Zero_Array_2S(ByVal Value(,) As String)
        ' nollställ aktuell kolumn till tomma strängar
        Dim slutx As Integer
        Dim sluty As Integer
        Try
            If Value IsNot Nothing Then
                slutx = UBound(Value, 1)
                sluty = UBound(Value, 2)
                For i As Integer = 0 To slutx
                    For j As Integer = 0 To sluty

                        Value(i, j) = ""

                    Next

                Next
            End If
        Catch ex As Exception
            ' Felmeddelande
            Dim ErrorDescription As String

            ErrorDescription = "Exception"
            Logg(ErrorDescription, Now(), "Zero_Array_2S", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same two-level walk filling Integer cells with 0, logged as Zero_Array_2I.
    ''' </summary>
    Public Sub Zero_Array_2I(ByVal Value(,) As Integer)
        ' nollställ aktuell kolumn i aktuell rad med 0
        Dim slutx As Integer
        Dim sluty As Integer
        Try
            If Value IsNot Nothing Then
                slutx = UBound(Value, 1)
                sluty = UBound(Value, 2)
                For i As Integer = 0 To slutx
                    For j As Integer = 0 To sluty
                        Value(i, j) = 0
                    Next
                Next
            End If
        Catch ex As Exception
            ' Felmeddelande
            Dim ErrorDescription As String
            ErrorDescription = "Exception"
            Logg(ErrorDescription, Now(), "Zero_Array_2I", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same two-level walk for Double cells, logged as Zero_Array_2D.
    ''' </summary>
    Public Sub Zero_Array_2D(ByVal Value(,) As Double)
        ' nollställ aktuell kolumn i aktuell rad med 0
        Dim slutx As Integer
        Dim sluty As Integer
        Try
            If Value IsNot Nothing Then
                slutx = UBound(Value, 1)
                sluty = UBound(Value, 2)
                For i As Integer = 0 To slutx
                    For j As Integer = 0 To sluty
                        Value(i, j) = 0
                    Next
                Next
            End If
        Catch ex As Exception
            ' Felmeddelande
            Dim ErrorDescription As String
            ErrorDescription = "Exception"
            Logg(ErrorDescription, Now(), "Zero_Array_2D", ex.ToString)
        End Try

    End Sub
End Class

''' <summary>
''' An entry can itself be saved as a block and read back; Done is the flag ResetFileData clears.
''' </summary>
Public Class FileDataBlock_Class
    Public Version As String = "1.1"
    Public Index As Integer
    Public Array As String
    Public Type As String
    Public Name As String
    Public Data As String

    Public Done As Boolean
    Public Property Data_D() As Double
        Get
            ' Commas become points before Val, which reads only '.' as a decimal separator: "3,5"
            ' gives 3.5, where Val alone would stop at the comma and give 3.
            Return Val(Data.Replace(",", "."))
        End Get
        Set(ByVal value As Double)
            ' Assigning a Double to the String field converts with the current culture, so 3.5 may
            ' be stored as "3,5"; the getter's comma replacement reads either form back.
            Data = value
        End Set
    End Property
    Public Property Data_I() As Integer
        Get
            ' Val gives a Double that is rounded to Integer with ties to even, and commas are not
            ' replaced here: "2.5" gives 2, "3.5" gives 4, "2,7" gives 2.
            Return Val(Data)
        End Get
        Set(ByVal value As Integer)
            Data = value
        End Set
    End Property
    Public Property Data_L() As Long
        Get
            Return Val(Data)
        End Get
        Set(ByVal value As Long)
            Data = value
        End Set
    End Property


    Public Sub Zero()
        Array = ""
        Type = ""
        Name = ""
        Data = ""
        Done = False
    End Sub
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        If GS.Part IsNot Nothing Then
            Dim ThisCommand As String
            Dim LookFor As String
            Dim i As Integer
            Dim Bitar() As String
            Dim BlockName As String
            Dim BlockNr As Integer

            ' Zero blanks Array, Type, Name and Data and clears Done but leaves Version, so a
            ' block without a Version entry keeps the current one.
            Zero()
            i = StartIndex
            Dim PartCount As Integer = GS.Part.Count
            While GS.Part(i).Name <> Block
                i += 1
            End While
            While i <= GS.Nr And i <= PartCount
                LookFor = GS.Part(i).Name
                If LookFor = "Version" Then i = Load_Var_S(i, Version)

                If LookFor = "Array" Then i = Load_Var_S(i, Array)
                If LookFor = "Type" Then i = Load_Var_S(i, Type)
                If LookFor = "Name" Then i = Load_Var_S(i, Name)
                If LookFor = "Data" Then i = Load_Var_S(i, Data)

                If LookFor = "Done" Then i = Load_Var_B(i, Done)

                If InStr(LookFor, ":") > 0 Then
                    Bitar = GS.Part(i).Name.Split(":")
                    BlockName = Bitar(0)
                    BlockNr = Val(Bitar(1))
                    If LookFor = Block Then
                        ThisCommand = GS.Part(i).Data
                        If ThisCommand = "START" Then i += 1
                        If ThisCommand = "END" Then
                            i += 1
                            Return i
                        End If
                    End If
                End If
                i += 1
            End While
        End If
        Return 0
    End Function
    Public Sub Savedata(ByVal Name As String)
        Try
            GS.BlockId += 1
            Dim BlockNr As String = Name & ":" & GS.BlockId
            GS.All &= "<Block:" & BlockNr & ">START</>" & vbCrLf
            GS.All &= Save_Var_S("Version", Version, -1, -1)

            GS.All &= Save_Var_S("Array", Array, -1, -1)
            GS.All &= Save_Var_S("Type", Type, -1, -1)
            ' Me is needed because the parameter Name shadows the field; without it, the block
            ' name passed in would be stored as this entry's Name.
            GS.All &= Save_Var_S("Name", Me.Name, -1, -1)
            GS.All &= Save_Var_S("Data", Data, -1, -1)
            GS.All &= Save_Var_B("Done", Done, -1, -1)

            GS.All &= "<Block:" & BlockNr & ">END</>" & vbCrLf
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


End Class
