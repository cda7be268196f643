''' <summary>
''' Holds indexed ventilation settings (SameIndoorTemp flags, Omsättning and Fan values, and three
''' monthly indoor temperature tables) and moves them to and from two text formats. GetSavestring
''' writes tag strings that SetData reads back one entry at a time. Savedata appends a
''' START/END-bracketed block to GS.All, and LoadFormFileString walks GS.Part until the matching END
''' marker. The constructor stores Mother and fills defaults. ClearData reads Mother.SCHEDULE, so it
''' needs a Mother whose SCHEDULE is set.
''' </summary>
Public Class HVAC_Class

    Public Mother As Solution_Class
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"

    ''' <summary>
    ''' Declared with upper bound 3, so valid indices are 0 to 3; the methods here address only 1 to
    ''' 3.
    ''' </summary>
    Public SameIndoorTemp(3) As Boolean
    Public Omsättning(3) As Double
    Public Fan(3) As Double
    ''' <summary>
    ''' The middle bound 04 - 1 evaluates to 3, giving 4 x 4 x 601 slots of HVAC_T_Class references,
    ''' which hold Nothing until assigned.
    ''' </summary>
    Public Tol(3, 04 - 1, 600) As HVAC_T_Class

    ''' <summary>
    ''' Thirteen elements: index 0 holds 0 and indices 1 to 12 hold one value per month, defaulting
    ''' to 15, 18 and 21 in the three tables.
    ''' </summary>
    Public IndoorTemp_STD_1() As Double = {0, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15, 15}
    Public IndoorTemp_STD_2() As Double = {0, 18, 18, 18, 18, 18, 18, 18, 18, 18, 18, 18, 18}
    Public IndoorTemp_STD_3() As Double = {0, 21, 21, 21, 21, 21, 21, 21, 21, 21, 21, 21, 21}

    ''' <summary>
    ''' ClearData resets OkDate to this same value.
    ''' </summary>
    Public OkDate As Date = CDate("2000-01-01 12:00:00")

    '========================================================================
    Sub New(MyMother)
        ' Both branches assign the argument unchanged.
        If TypeOf MyMother Is Solution_Class Then
            Mother = MyMother
        Else
            Mother = MyMother
        End If

        Dim fas3 As Boolean
        ' fas3 falls back to True when Mother or its SCHEDULE is Nothing; otherwise it takes
        ' Fas3_ToTheEnd.
        If Mother Is Nothing Then fas3 = True Else If Mother.SCHEDULE Is Nothing Then fas3 = True Else fas3 = Mother.SCHEDULE.Fas3_ToTheEnd
        Dim t As Integer

        For a As Integer = 1 To 3
            For an As Integer = 1 To 3
                For t = 0 To 600
                Next

            Next
        Next
        For år As Integer = 1 To 3
            For mån As Integer = 1 To 12
            Next
            For block As Integer = 2 To 50
                For tim As Integer = 1 To 12
                    ' Maps block and hour to a flat index: block 2, tim 1 gives 1 + 12 = 13, and
                    ' block 50, tim 12 gives 12 + 588 = 600, the last index of Tol.
                    t = tim + (block - 1) * 12
                    If fas3 Then
                    Else
                    End If
                Next
            Next
        Next

        ' Default fan values; ClearData restores the same three numbers, while Zero sets all of
        ' them to 0.
        Fan(1) = 0
        Fan(2) = 0.3
        Fan(3) = 1.2

    End Sub

    '========================================================================
    Public Sub ClearData(ByVal Antal_År As Integer)
        Dim t As Integer
        For an As Integer = 1 To 3
            For mån As Integer = 1 To 12
            Next
            For block As Integer = 2 To 50 'Läser två block åt gången
                For tim As Integer = 1 To 12
                    t = tim + (block - 1) * 12
                    ' Unlike the constructor, this reads Mother.SCHEDULE with no Nothing check, so
                    ' Mother and its SCHEDULE must already be set.
                    If Mother.SCHEDULE.Fas3_ToTheEnd Then
                    Else
                    End If
                Next
            Next
        Next

        Fan(1) = 0
        Fan(2) = 0.3
        Fan(3) = 1.2

        OkDate = CDate("2000-01-01 12:00:00")
    End Sub

    '========================================================================
    Public Function GetSavestring(ByVal MotherName As String)
        ' Tags take the form "<Name..Field>value</>", so MotherName "H1" gives
        ' "<H1..Version>1.1</>".
        Dim t As String = "<" & MotherName & "..Version>" & Version & "</>"
        ' The Date is converted to text implicitly, so its format follows the current culture, and
        ' SetData parses it back with CDate.
        t += "<" & MotherName & "..OkDate>" & OkDate & "</>"
        ' The letter code and the argument slot holding the array agree ("B" in the last slot, "D"
        ' in the second), and SetData passes the same slots to LoadArray_D1.
        t += SaveArray_D1("B", MotherName, "SameIndoorTemp", 1, 3, Nothing, Nothing, Nothing, Nothing, SameIndoorTemp)
        t += SaveArray_D1("D", MotherName, "Omsättning", 1, 3, Nothing, Omsättning, Nothing, Nothing, Nothing)
        t += SaveArray_D1("D", MotherName, "Fan", 1, 3, Nothing, Fan, Nothing, Nothing, Nothing)

        Return t
    End Function
    '========================================================================
    Public Sub SetData(ByVal Text As String)
        Try

            ' Expects a name part and a value joined by "¤". Without "¤", A(1) throws, and the
            ' Catch below handles it.
            Dim A() As String = Text.Split("¤")
            Dim TextAll As String = A(0)
            Dim TextVariable As String = A(1)

            Dim B() As String = TextAll.Split("|")
            Dim Variable As String = B(0)
            Select Case Variable
                Case "Version"
                    ' Keeps the loaded version in LoadVersion; Version itself is not changed.
                    LoadVersion = TextVariable
                Case "OkDate"
                    OkDate = CDate(TextVariable)
            Case "SameIndoorTemp"
                ' Strips the "Name¤" prefix and hands the remainder to LoadArray_D1.
                Text = Replace(Text, "SameIndoorTemp¤", "")
                Call LoadArray_D1(Text, Nothing, Nothing, Nothing, Nothing, SameIndoorTemp)
            Case "Omsättning"
                Text = Replace(Text, "Omsättning¤", "")
                Call LoadArray_D1(Text, Nothing, Omsättning, Nothing, Nothing, Nothing)

            Case "Fan"
                Text = Replace(Text, "Fan¤", "")
                Call LoadArray_D1(Text, Nothing, Fan, Nothing, Nothing, Nothing)

            Case Else
                ' Names such as "T(1;2;3)" are split at "(" so that C(0) selects the branch.
                Dim C() As String = Variable.Split("(")

                Select Case C(0)
                    Case "T"
                        C(1) = Replace(C(1), ")", "")
                        Dim D() As String = C(1).Split(";")
                        ' For "T(1;2;3)", D is {"1","2","3"}, giving i = 1, e = 2 and k = 3; Val
                        ' returns 0 for any text that is not numeric.
                        Dim i As Integer = Val(D(0))
                        Dim e As Integer = Val(D(1))
                        Dim k As Integer = Val(D(2))
                        Dim ss As String = "T(" & i & ";" & e & ";" & k & ")|"
                        ' Rebuilds the "T(i;e;k)|" prefix from the parsed numbers and removes it
                        ' from Text.
                        Dim Rest As String = Replace(Text, ss, "")
                    Case Else
                        ' The unknown entry is skipped after this message.
                        MsgBox("Hittar inte " & Variable & " i class HVAC_Class!")
                        Exit Sub
                End Select
                Exit Sub

            End Select
            Exit Sub

        Catch ex As Exception
            ' Errors on text containing "EOF -- " are silently ignored; any other error shows a
            ' message with the text and the exception.
            If InStr(Text, "EOF -- ") > 0 Then

            Else
                MsgBox("Error in loading data in HVAC_Class !" & vbCrLf & Text & vbCrLf & ex.ToString)
            End If
        End Try
    End Sub

    '========================================================================
    Public Sub Zero()
        ' Sets all flags to True and all fans to 0, which differs from the constructor's defaults.
        SameIndoorTemp(1) = True
        SameIndoorTemp(2) = True
        SameIndoorTemp(3) = True

        For an As Integer = 1 To 3
            For år As Integer = 1 To 3
                For mån As Integer = 0 To 12
                Next
            Next
        Next

        Fan(1) = 0
        Fan(2) = 0
        Fan(3) = 0

    End Sub

    '========================================================================
    Public Function LoadFormFileString(ByVal Block As String, ByVal StartIndex As Integer) As Integer
        ' When GS.Part is Nothing, nothing is read and the function returns 0.
        If GS.Part IsNot Nothing Then

            ' Resets first, so values missing from the block keep the Zero state.
            Zero()

            Dim I1 As Integer = StartIndex
            Dim T1 As String
            Dim I2 As Integer = 0
            Dim Antal As Integer = GS.Part.Count

            ' Both conditions are always evaluated (And, not AndAlso); the loop stops at GS.Nr or
            ' past the part count.
            While I1 < GS.Nr And I1 <= Antal

                T1 = GS.Part(I1).Name

                Select Case T1
                    Case "Version"
                        ' Only this branch assigns I1 from a return value; the array loaders are
                        ' called with I1 as an argument.
                        I1 = Load_Var_S(I1, Version)
                    Case "SameIndoorTemp"
                        Load_Array_1_B(I1, SameIndoorTemp)
                    Case "IndoorTemp_STD_1"
                        Load_Array_1_D(I1, IndoorTemp_STD_1)
                    Case "IndoorTemp_STD_2"
                        Load_Array_1_D(I1, IndoorTemp_STD_2)
                    Case "IndoorTemp_STD_3"
                        Load_Array_1_D(I1, IndoorTemp_STD_3)
                    Case Else
                        If InStr(T1, ":") > 0 Then
                            Dim TName As String
                            For an As Integer = 1 To 3
                                For år As Integer = 1 To 3
                                    For mån As Integer = 0 To 12
                                        TName = "T(" & an & "," & år & "," & mån & ")"
                                    Next
                                Next
                            Next

                            Dim N() As String = GS.Part(I1).Name.Split(":")
                            TName = N(0)
                            Dim BlockNr As Integer = Val(N(1))

                            ' A marker counts only when its whole name equals Block: START moves
                            ' past it, and END returns the index after it.
                            If T1 = Block Then
                                Dim A1 As String = GS.Part(I1).Data
                                If A1 = "START" Then
                                    I1 += 1
                                    Continue While
                                End If
                                If A1 = "END" Then
                                    I1 += 1
                                    Return I1 'Hela arrayen är laddad
                                End If
                            End If
                        End If
                        ' Every other unrecognised entry, including a marker from another block,
                        ' shows this message and advances one entry.
                        MsgBox("Cant find Name = " & GS.Part(I1).Name)
                        I1 += 1
                End Select

            End While
        End If
    End Function

    '========================================================================
    Public Sub Savedata(ByVal Name As String)
        ' Each call raises BlockId, so blocks get distinct names: Name "HVAC" with BlockId 4
        ' becomes "HVAC:5".
        GS.BlockId += 1
        Dim BlockName As String = Name & ":" & GS.BlockId
        GS.All += "<Block:" & BlockName & ">START</>" & vbCrLf

        GS.All += Save_Var_S("Version", Version, -1, -1)

        GS.All += Save_Array_1_B("SameIndoorTemp", SameIndoorTemp)

        GS.All += Save_Array_1_D("IndoorTemp_STD_1", IndoorTemp_STD_1)
        GS.All += Save_Array_1_D("IndoorTemp_STD_2", IndoorTemp_STD_2)
        GS.All += Save_Array_1_D("IndoorTemp_STD_3", IndoorTemp_STD_3)

        For an As Integer = 1 To 3
            For år As Integer = 1 To 3
                For mån As Integer = 0 To 12
                Next
            Next
        Next
        ' Closes the block with the same name; LoadFormFileString returns when it reaches this
        ' END.
        GS.All += "<Block:" & BlockName & ">END</>" & vbCrLf
    End Sub

    '========================================================================
    Public Sub CopyOf(ByVal Source As HVAC_Class)
        ' Copies only the SameIndoorTemp flags and the Fan values from Source, element by element;
        ' Source must not be Nothing.
        SameIndoorTemp(1) = Source.SameIndoorTemp(1)
        SameIndoorTemp(2) = Source.SameIndoorTemp(2)
        SameIndoorTemp(3) = Source.SameIndoorTemp(3)

        For an As Integer = 1 To 3
            For år As Integer = 1 To 3
                For mån As Integer = 0 To 12
                Next
            Next
        Next

        Fan(1) = Source.Fan(1)
        Fan(2) = Source.Fan(2)
        Fan(3) = Source.Fan(3)

    End Sub

    '========================================================================
    Public Sub Update()

        ' Walks an and år from 1 to 3 and mån from 0 to 12, the same ranges used by Zero, Savedata
        ' and CopyOf.
        For an As Integer = 1 To 3
            For år As Integer = 1 To 3
                For mån As Integer = 0 To 12
                Next
            Next
        Next

    End Sub

End Class
