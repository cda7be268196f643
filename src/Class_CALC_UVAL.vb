''' <summary>
''' Models a U-value calculation as a stack of layer rows. Each CALC_UVALROW_Class either holds a
''' fixed resistance or derives one as thickness divided by lambda, and CalcSheild sums the rows'
''' resistances and stores the inverse as U_Value. Rows sit in Row(1) to Row(NrOfRow), and the row
''' loops never read slot 0. Both classes save themselves through GetSavestring as lines of
''' "&lt;prefix..Field&gt;value&lt;/&gt;". They load one "Key|...¤value" entry per SetData call, and
''' the outer class passes each "Row(i)|..." entry down to the matching row.
''' </summary>
Public Class CALC_UVAL_Class
    Public Version As String = "1.0"
    ''' <summary>
    ''' Receives the version read from a file. Version itself keeps the class's own value.
    ''' </summary>
    Public LoadVersion As String = "unset"
    Public Type As Integer = eUVAL_Type.None
    Public Index As Integer
    Public ObjectType As Integer
    Public Name As String
    Public NrOfRow As Integer
    ''' <summary>
    ''' The array is 1-based with an unused slot 0, so its length is NrOfRow + 1.
    ''' </summary>
    Public Row() As CALC_UVALROW_Class
    Public U_Value As Double
    ''' <summary>
    ''' The number of digits GetValueString aims to show.
    ''' </summary>
    Public U_Value_NrOfDig As Integer = 3
    Public Sum_R As Double

    Sub New(NameIn As String, IndexIn As Integer, ObjectTypeIn As Integer)
        Name = NameIn
        Index = IndexIn
        ObjectType = ObjectTypeIn
        NrOfRow = 0
        ' One slot only, so Row.Count - 1 gives zero rows.
        ReDim Row(0)
    End Sub

    Function GetSavestring(MotherName As String) As String
        GetSavestring = "Error!"
        Try
            ' The count is recomputed from the array length so the saved NrOfRow matches the rows
            ' written below. For example, Row(0 To 3) saves NrOfRow as 3.
            NrOfRow = Row.Count - 1
            ' Numbers are turned into text with the current culture's formatting.
            GetSavestring = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Type>" & Type & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Index>" & Index & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..ObjectType>" & ObjectType & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Name>" & Name & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..U_Value>" & U_Value & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..U_Value_NrOfDig>" & U_Value_NrOfDig & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Sum_R>" & Sum_R & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..NrOfRow>" & NrOfRow & "</>" & EndOfLineSign

            For i = 1 To NrOfRow
                Dim IName As String = "Row(" & i & ")"
                ' Empty slots get a placeholder row before writing, so every saved index has
                ' entries. This also changes the object itself.
                If Row(i) Is Nothing Then
                    Row(i) = New CALC_UVALROW_Class("välj", False, 0)
                End If

                ' Row fields go under the prefix "MotherName..Row(i)", which SetData later matches
                ' as the key "Row(i)".
                GetSavestring &= Row(i).GetSavestring(MotherName & ".." & IName)
            Next

        Catch FEL As Exception
            ' After the message, the function returns whatever was appended before the failure, or
            ' "Error!" if nothing was appended yet.
            MsgBox("Error in CALC_UVAL_Class in GetSavestring!" & Chr(13) & FEL.ToString)
        End Try

    End Function

    ''' <summary>
    ''' If the integer part is zero, the text keeps U_Value_NrOfDig decimals; otherwise it keeps
    ''' that count minus the integer digits. For example, 3.2 with 3 digits has integer part "3" and
    ''' Digits 2, uses the pattern "0.00", formats to "3.20" and is trimmed to "3.2".
    ''' </summary>
    Function GetValueString() As String
        Dim t As String = U_Value
        ' The comma is mapped to a dot so the split finds the integer part whichever separator the
        ' culture produced.
        Dim t1 As String = t.Replace(",", ".")
        Dim a1() As String = t1.Split({"."c})
        ' Counts every character of the integer part, including a minus sign if there is one.
        Dim TDigits As Integer = a1(0).Length
        Dim Digits As Integer

        If CDbl(a1(0)) = 0 Then
            Digits = U_Value_NrOfDig
        Else

            ' If the integer part has NrOfDig digits or more, Digits is zero or negative, the loop
            ' adds nothing and the pattern "0." keeps no decimals.
            Digits = U_Value_NrOfDig - TDigits
        End If
        Dim Savestring As String = "0."
        For i = 1 To Digits
            Savestring &= "0"
        Next
        ' Format follows the current culture, so SRet may contain either "." or ",".
        Dim SRet As String = Format(U_Value, Savestring)
        ' A leading zero is dropped only when a dot follows it, so "0.235" becomes ".235" while
        ' "0,235" stays unchanged.
        While Mid(SRet, 1, 1) = "0" And Mid(SRet, 2, 1) <> "," And Mid(SRet, 2, 1) = "."
            SRet = Mid(SRet, 2)
        End While

        ' ta bort 0 i slutet av texten
        Digits = SRet.Length
        ' Strips trailing "0" characters one at a time, for example "3.20" to "3.2".
        While Mid(SRet, Digits, 1) = "0"
            SRet = Mid(SRet, 1, Digits - 1)
            Digits = SRet.Length
        End While
        ' Drops a separator left at the end. For U_Value 0 the text goes "0.000", ".000", "." and
        ' then empty, and the next check restores it to "0".
        If Mid(SRet, SRet.Length, 1) = "." Then
            SRet = Mid(SRet, 1, SRet.Length - 1)
        End If
        If SRet.Length = 0 Then SRet = "0"
        If Mid(SRet, SRet.Length, 1) = "," Then
            SRet = Mid(SRet, 1, SRet.Length - 1)
        End If
        GetValueString = SRet
    End Function

    ''' <summary>
    ''' Loads one saved field from text shaped "Key|rest¤value". The part after "¤" is the value,
    ''' and the text before the first "|" is the key, so the text must contain "¤".
    ''' </summary>
    Sub SetData(Text As String)
        Dim Parts() As String = Text.Split({"¤"c})
        Dim TextValue As String = ""
        Dim FromText As String = ""
        Dim FromText2 As String = ""
        Dim AddText As String
        If Parts.Count > 0 Then
            TextValue = Parts(1)
            Dim SubParts() As String = Parts(0).Split({"|"c})
            FromText = SubParts(0)
        End If

        Dim AnyOK As Boolean = False

        Select Case FromText
            Case "Version" : LoadVersion = TextValue : AnyOK = True

            Case "Type" : Type = Val(TextValue) : AnyOK = True
            Case "Index" : Index = Val(TextValue) : AnyOK = True
            Case "ObjectType" : ObjectType = Val(TextValue) : AnyOK = True
            Case "Name" : Name = TextValue : AnyOK = True
            Case "NrOfRow"
                NrOfRow = Val(TextValue) : AnyOK = True
                ' ReDim Preserve keeps rows already loaded and sizes the array to NrOfRow + 1
                ' slots. Any new slots start as Nothing.
                If Row.Count <> (NrOfRow + 1) Then ReDim Preserve Row(NrOfRow)
            Case "U_Value" : U_Value = DVal(TextValue) : AnyOK = True
            Case "U_Value_NrOfDig" : U_Value_NrOfDig = Val(TextValue) : AnyOK = True
            Case "Sum_R" : Sum_R = DVal(TextValue) : AnyOK = True

            ' Each pass also fills every empty slot up to NrOfRow with a placeholder. A "Row(i)"
            ' key that arrives before NrOfRow matches nothing and is skipped.
            Case Else
                For i = 1 To NrOfRow
                    FromText2 = "Row(" & i & ")"
                    If Row(i) Is Nothing Then Row(i) = New CALC_UVALROW_Class("välj", False, 0)
                    If FromText = FromText2 Then
                        ' For example, "Row(2)|Lambda¤0.04" loses "Row(2)|" and the row receives
                        ' "Lambda¤0.04".
                        AddText = Replace(Text, FromText2 & "|", "")
                        Row(i).setdata(AddText)
                        AnyOK = True
                    End If

                Next

        End Select

        ' Any key not handled above, including a row index above NrOfRow, shows a message and the
        ' field is ignored.
        If AnyOK = False Then
            MsgBox("Hittar inte " & FromText & " i class UValPartsClass!")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Copies every field, including Version and LoadVersion. Rows are copied into new row objects
    ''' only when Type is Outside. For any other type, Row is reset to a single empty slot while
    ''' NrOfRow still takes the source's count.
    ''' </summary>
    Sub CopyOf(Source As CALC_UVAL_Class)
        Version = Source.Version
        LoadVersion = Source.LoadVersion
        Type = Source.Type
        Index = Source.Index
        ObjectType = Source.ObjectType
        Name = Source.Name
        NrOfRow = Source.NrOfRow
        U_Value = Source.U_Value
        U_Value_NrOfDig = Source.U_Value_NrOfDig

        Sum_R = Source.Sum_R
        If Type = eUVAL_Type.Outside Then
            ReDim Row(NrOfRow)

            For i = 1 To NrOfRow
                If Source.Row(i) Is Nothing Then
                    Row(i) = Nothing
                Else
                    Row(i) = New CALC_UVALROW_Class("", False, 0)
                    Row(i).CopyOf(Source.Row(i))
                End If

            Next
        Else
            ReDim Row(0)
            Row(0) = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Recomputes each row's resistance and sums the results into Sum_R, then sets U_Value to 1 /
    ''' Sum_R, and every Row(1) to Row(NrOfRow) must be non-null. For example, rows of 0.13, 0.1 m
    ''' at lambda 0.04 (giving 2.5) and 0.04 sum to 2.67, so U_Value is about 0.375.
    ''' </summary>
    Sub CalcSheild()
        Sum_R = 0
        For i = 1 To NrOfRow
            Row(i).CalcResistance()
            Sum_R += Row(i).Resistance

        Next
        ' When Sum_R is effectively zero, including when there are no rows, U_Value keeps its
        ' previous value instead of dividing by zero.
        If Math.Abs(Sum_R) > 0.0000000000000000000000001 Then
            U_Value = 1 / Sum_R
        End If

    End Sub

End Class


''' <summary>
''' One layer, which either holds a fixed Resistance (IsResistance) or derives it from Thickness /
''' Lambda.
''' </summary>
Public Class CALC_UVALROW_Class
    Public Version As String = "1.0"
    Public LoadVersion As String = "unset"
    Public Type As String = "CALC_UVALROW_Class"
    Public Name As String
    Public Godness As Integer
    Public Lambda As Double
    Public Thickness As Double
    Public IsResistance As Boolean
    Public Resistance As Double
    Public Std_nr As Integer

    ''' <summary>
    ''' When IsResistance is False and Lambda is nonzero, ResistanceIn is replaced by Thickness /
    ''' Lambda, for example 0.1 / 0.04 = 2.5. With Lambda near zero, ResistanceIn is kept.
    ''' </summary>
    Sub New(NameIn As String, IsResistanceIn As Boolean, ResistanceIn As Double, Optional ThicknessIn As Double = 0, Optional LambdaIn As Double = 0)

        Name = NameIn
        IsResistance = IsResistanceIn
        Godness = 2
        Lambda = LambdaIn
        Thickness = ThicknessIn
        Resistance = ResistanceIn
        Std_nr = 0
        If IsResistance = True Then
        ElseIf Math.Abs(Lambda) > 0.00000000000000000001 Then
            Resistance = Thickness / Lambda
        End If

    End Sub

    ''' <summary>
    ''' Writes one tagged line per field. The outer class supplies "MotherName..Row(i)" as the
    ''' prefix.
    ''' </summary>
    Function GetSavestring(MotherName As String)
        GetSavestring = "Error!"
        Try

            GetSavestring = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Type>" & Type & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Name>" & Name & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Godness>" & Godness & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Lambda>" & Lambda & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Thickness>" & Thickness & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..IsResistance>" & IsResistance & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Resistance>" & Resistance & "</>" & EndOfLineSign
            GetSavestring &= "<" & MotherName & "..Std_nr>" & Std_nr & "</>" & EndOfLineSign
        Catch FEL As Exception
            MsgBox("Error in CALC_UVAL_Class in GetSavestring!" & Chr(13) & FEL.ToString)
        End Try

    End Function

    ''' <summary>
    ''' Uses the same "Key|rest¤value" layout as the outer SetData, and the caller has already
    ''' removed the "Row(i)|" prefix.
    ''' </summary>
    Sub setdata(Text As String)
        Dim Parts() As String = Text.Split({"¤"c})
        Dim FromText As String = Parts(0)
        Dim f As String = Parts(1)
        Dim Parts2() As String = FromText.Split({"|"c})
        Dim FromText1 As String = Parts2(0)
        Select Case FromText1
            Case "Version" : LoadVersion = f
            Case "Type" : Type = f
            Case "Name" : Name = f
            Case "Godness" : Godness = Val(f)
            Case "Lambda" : Lambda = DVal(f)
            Case "Thickness" : Thickness = DVal(f)
            ' The string converts to Boolean, so the "True" or "False" text written by
            ' GetSavestring reads back.
            Case "IsResistance" : IsResistance = f
            Case "Resistance" : Resistance = DVal(f)
            Case "Std_nr" : Std_nr = Val(f)
            Case Else
                MsgBox("Hittar inte " & FromText1 & " i class CALC_UVALROW_Class!")
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Copies every field except Version, LoadVersion and Type, which keep the target's own values.
    ''' </summary>
    Sub CopyOf(Source As CALC_UVALROW_Class)
        Name = Source.Name
        Godness = Source.Godness
        Lambda = Source.Lambda
        Thickness = Source.Thickness
        IsResistance = Source.IsResistance

        Resistance = Source.Resistance
        Std_nr = Source.Std_nr
    End Sub

    ''' <summary>
    ''' Unlike the constructor, a near-zero Lambda without a fixed resistance sets Resistance to
    ''' -999, and CalcSheild adds that number to Sum_R as it is.
    ''' </summary>
    Sub CalcResistance()
        If IsResistance = True Then
        ElseIf Math.Abs(Lambda) > 0.00000000000000000001 Then
            Resistance = Thickness / Lambda
        Else
            Resistance = -999
        End If

    End Sub

End Class
