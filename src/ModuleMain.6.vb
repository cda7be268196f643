' Turns arrays of strings, integers, doubles, singles and booleans, from one to four dimensions,
' into tagged text, and reads single values back from parsed parts. Each Save_Array function
' writes a header tag with the array name and its upper bounds. It then writes one tag per
' non-default element, keyed by its indices, and ends with an End_Array marker and a line break.
' Each Load_Var function reads the Part entry at a given index, converts its Data, marks the entry
' Done and returns the next index, so callers can chain reads in order.
Partial Module ModuleMain
    ''' <summary>
    ''' For a one-dimensional string array. A Nothing array gives an empty string, and any exception
    ''' is logged and gives "Error", so callers must treat "Error" as a failure and not as data.
    ''' </summary>
    Public Function Save_Array_1_S(ByVal Name As String, ByRef Variable() As String) As String
        Dim UB As Integer = 0
        Save_Array_1_S = ""
        Try
            If Not (Variable Is Nothing) Then
                UB = UBound(Variable)
                ' A single-element array is written as one plain name/value tag, with no bound
                ' count and no End_Array marker. Larger arrays use the indexed form below.
                If UB = 0 Then
                    Save_Array_1_S &= "<" & Name & ">" & Variable(0) & "</>" & vbCrLf
                Else
                    ' The header carries UBound, not the length. For {"a","","c"} this gives
                    ' "<Name>2</><0>a</><2>c</><End_Array></>". An array declared with no elements
                    ' has UBound -1, so it falls here, writes "<Name>-1</>", and the loop does not
                    ' run.
                    Save_Array_1_S &= "<" & Name & ">" & UB & "</>"
                    For ii As Integer = 0 To UB
                        ' Empty strings are skipped, so a reader has to treat indices that are
                        ' missing from the output as empty.
                        If Variable(ii) <> "" Then
                            Save_Array_1_S &= "" & "<" & ii & ">" & Variable(ii) & "</>"
                        End If
                    Next
                    ' The End_Array marker and CrLf close the block, letting several saved arrays
                    ' sit one per line in the same text.
                    Save_Array_1_S &= "<End_Array></>" & vbCrLf
                End If
            End If
            Return Save_Array_1_S
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_1_S Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Same indexed form as the string version but with no single-element case, so even a
    ''' one-element array gets a header of 0 and an End_Array marker. For {0,5,0} with name A the
    ''' result is "&lt;A&gt;2&lt;/&gt;&lt;1&gt;5&lt;/&gt;&lt;End_Array&gt;&lt;/&gt;".
    ''' </summary>
    Public Function Save_Array_1_I(ByVal Name As String, ByRef Variable() As Integer) As String
        Dim UB As Integer = 0
        Save_Array_1_I = ""
        Try
            If Not (Variable Is Nothing) Then
                UB = UBound(Variable)
                Save_Array_1_I &= "<" & Name & ">" & UB & "</>"
                For ii As Integer = 0 To UB
                    ' Zero entries are left out, matching the default value a reader would hold
                    ' for unset elements.
                    If Variable(ii) <> 0 Then
                        Save_Array_1_I &= "<" & ii & ">" & Variable(ii) & "</>"
                    End If
                Next
                Save_Array_1_I &= "<End_Array></>" & vbCrLf
            End If
            Return Save_Array_1_I
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_1_I Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Doubles are turned into text with the current culture's formatting, so the decimal separator
    ''' may be a comma. Load_Var_D accepts that by swapping commas for points before parsing.
    ''' </summary>
    Public Function Save_Array_1_D(ByVal Name As String, ByRef Variable() As Double) As String
        Dim UB As Integer = 0
        Save_Array_1_D = ""
        Try
            If Not (Variable Is Nothing) Then
                UB = UBound(Variable)
                Save_Array_1_D &= "<" & Name & ">" & UB & "</>"
                For ii As Integer = 0 To UB
                    If Variable(ii) <> 0 Then
                        Save_Array_1_D &= "<" & ii & ">" & Variable(ii) & "</>"
                    End If
                Next
                Save_Array_1_D &= "<End_Array></>" & vbCrLf
            End If
            Return Save_Array_1_D
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_1_D Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Single-precision variant. Its output has the same shape as the double version, and zero
    ''' entries are skipped in the same way.
    ''' </summary>
    Public Function Save_Array_1_DS(ByVal Name As String, ByRef Variable() As Single) As String
        Dim UB As Integer = 0
        Save_Array_1_DS = ""
        Try
            If Not (Variable Is Nothing) Then
                UB = UBound(Variable)
                Save_Array_1_DS &= "<" & Name & ">" & UB & "</>"
                For ii As Integer = 0 To UB
                    If Variable(ii) <> 0 Then
                        Save_Array_1_DS &= "<" & ii & ">" & Variable(ii) & "</>"
                    End If
                Next
                Save_Array_1_DS &= "<End_Array></>" & vbCrLf
            End If
            Return Save_Array_1_DS
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_1_D Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Only True elements are written, because False is the default and is left out.
    ''' </summary>
    Public Function Save_Array_1_B(ByVal Name As String, ByRef Variable() As Boolean) As String
        Dim UB As Integer = 0
        Save_Array_1_B = ""
        Try
            If Not (Variable Is Nothing) Then
                UB = UBound(Variable)
                Save_Array_1_B &= "<" & Name & ">" & UB & "</>"
                For ii As Integer = 0 To UB
                    ' CInt(True) is -1 and CInt(False) is 0, so this test is nonzero exactly for
                    ' True.
                    If CInt(Variable(ii)) <> 0 Then
                        ' Concatenating a Boolean writes its text form, for example "True". That
                        ' is the form CBool in Load_Var_B can read back.
                        Save_Array_1_B &= "<" & ii & ">" & Variable(ii) & "</>"
                    End If
                Next
                Save_Array_1_B &= "<End_Array></>" & vbCrLf
            End If
            Return Save_Array_1_B
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_1_B Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' The header holds both upper bounds separated by ";", and element keys are "row;column". For
    ''' a 2 by 3 array with only (0,1)="x" and name M, the result is
    ''' "&lt;M&gt;1;2&lt;/&gt;&lt;0;1&gt;x&lt;/&gt;&lt;End_Array&gt;&lt;/&gt;".
    ''' </summary>
    Public Function Save_Array_2_S(ByVal Name As String, ByRef Data(,) As String) As String
        Dim UB1 As Integer = 0
        Dim UB2 As Integer = 0
        Save_Array_2_S = ""
        Try
            If Not (Data Is Nothing) Then
                UB1 = UBound(Data)
                UB2 = UBound(Data, 2)
                Save_Array_2_S &= "<" & Name & ">" & UB1 & ";" & UB2 & "</>"
                For ii As Integer = 0 To UB1
                    For jj As Integer = 0 To UB2
                        ' Rows are walked in the outer loop, so elements come out in row-major
                        ' order, and empty strings are skipped.
                        If Data(ii, jj) <> "" Then
                            Save_Array_2_S &= "<" & ii & ";" & jj & ">" & Data(ii, jj) & "</>"
                        End If
                    Next
                Next
                Save_Array_2_S &= "<End_Array></>" & vbCrLf
            End If
            Return Save_Array_2_S
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_2_S Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Integer version of the two-dimensional form. Zero entries are omitted.
    ''' </summary>
    Public Function Save_Array_2_I(ByVal Name As String, ByRef Data(,) As Integer) As String
        Dim UB1 As Integer = 0
        Dim UB2 As Integer = 0
        Save_Array_2_I = ""
        Try
            If Not (Data Is Nothing) Then
                UB1 = UBound(Data)
                UB2 = UBound(Data, 2)
                Save_Array_2_I &= "<" & Name & ">" & UB1 & ";" & UB2 & "</>"
                For ii As Integer = 0 To UB1
                    For jj As Integer = 0 To UB2
                        If Data(ii, jj) <> 0 Then
                            Save_Array_2_I &= "<" & ii & ";" & jj & ">" & Data(ii, jj) & "</>"
                        End If
                    Next
                Next
                Save_Array_2_I &= "<End_Array></>" & vbCrLf
            End If
            Return Save_Array_2_I
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_2_D Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Double version of the two-dimensional form. Values are formatted with the current culture,
    ''' as in the one-dimensional double writer.
    ''' </summary>
    Public Function Save_Array_2_D(ByVal Name As String, ByRef Data(,) As Double) As String
        Dim UB1 As Integer = 0
        Dim UB2 As Integer = 0
        Save_Array_2_D = ""
        Try
            If Not (Data Is Nothing) Then
                UB1 = UBound(Data)
                UB2 = UBound(Data, 2)
                Save_Array_2_D &= "<" & Name & ">" & UB1 & ";" & UB2 & "</>"
                For ii As Integer = 0 To UB1
                    For jj As Integer = 0 To UB2
                        If Data(ii, jj) <> 0 Then
                            Save_Array_2_D &= "<" & ii & ";" & jj & ">" & Data(ii, jj) & "</>"
                        End If
                    Next
                Next
                Save_Array_2_D &= "<End_Array></>" & vbCrLf
            End If
            Return Save_Array_2_D
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_2_D Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Three-dimensional string writer. Element keys have three indices "i;j;k", and empty strings
    ''' are skipped.
    ''' </summary>
    Public Function Save_Array_3_S(ByVal Name As String, ByRef Data(,,) As String) As String
        Dim UB1 As Integer = 0
        Dim UB2 As Integer = 0
        Dim UB3 As Integer = 0
        Save_Array_3_S = ""
        Try
            If Not (Data Is Nothing) Then
                UB1 = UBound(Data)
                UB2 = UBound(Data, 2)
                UB3 = UBound(Data, 3)
                ' Only the first two upper bounds are written into this header, while the loops
                ' also use UB3 for the third index.
                Save_Array_3_S &= "<" & Name & ">" & UB1 & ";" & UB2 & "</>"
                For ii As Integer = 0 To UB1
                    For jj As Integer = 0 To UB2
                        For kk As Integer = 0 To UB3
                            If Data(ii, jj, kk) <> "" Then
                                Save_Array_3_S &= "<" & ii & ";" & jj & ";" & kk & ">" & Data(ii, jj, kk) & "</>"
                            End If
                        Next
                    Next
                Next
                Save_Array_3_S &= "<End_Array></>" & vbCrLf
            End If
            Return Save_Array_3_S
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_3_S Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Builds the text in a local buffer and copies it to the function result only after the
    ''' End_Array marker is added. If an exception occurs partway, nothing partial is kept, and
    ''' "Error" is returned instead.
    ''' </summary>
    Public Function Save_Array_3_I(ByVal Name As String, ByRef Data(,,) As Integer) As String
        Dim UB1 As Integer = 0
        Dim UB2 As Integer = 0
        Dim UB3 As Integer = 0
        Dim Buf As String = ""
        Save_Array_3_I = ""
        Try
            If Not (Data Is Nothing) Then
                UB1 = UBound(Data)
                UB2 = UBound(Data, 2)
                UB3 = UBound(Data, 3)
                ' Unlike the string variant, this header lists all three upper bounds, for example
                ' "<Name>1;2;3</>" for a 2x3x4 array.
                Buf = "<" & Name & ">" & UB1 & ";" & UB2 & ";" & UB3 & "</>"
                For ii As Integer = 0 To UB1
                    For jj As Integer = 0 To UB2
                        For kk As Integer = 0 To UB3
                            If Data(ii, jj, kk) <> 0 Then
                                Buf &= "<" & ii & ";" & jj & ";" & kk & ">" & Data(ii, jj, kk) & "</>"
                            End If
                        Next
                    Next
                Next
                Buf &= "<End_Array></>" & vbCrLf
                Save_Array_3_I = Buf
            End If
            Return Save_Array_3_I
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_2_D Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Double version of the three-dimensional buffered writer. Keys are "i;j;k" and zero entries
    ''' are skipped.
    ''' </summary>
    Public Function Save_Array_3_D(ByVal Name As String, ByRef Data(,,) As Double) As String
        Dim UB1 As Integer = 0
        Dim UB2 As Integer = 0
        Dim UB3 As Integer = 0
        Dim Buf As String = ""
        Save_Array_3_D = ""
        Try
            If Not (Data Is Nothing) Then
                UB1 = UBound(Data)
                UB2 = UBound(Data, 2)
                UB3 = UBound(Data, 3)
                Buf = "<" & Name & ">" & UB1 & ";" & UB2 & ";" & UB3 & "</>"
                For ii As Integer = 0 To UB1
                    For jj As Integer = 0 To UB2
                        For kk As Integer = 0 To UB3
                            If Data(ii, jj, kk) <> 0 Then
                                Buf &= "<" & ii & ";" & jj & ";" & kk & ">" & Data(ii, jj, kk) & "</>"
                            End If
                        Next
                    Next
                Next
                Buf &= "<End_Array></>" & vbCrLf
                Save_Array_3_D = Buf
            End If
            Return Save_Array_3_D
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_2_D Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Four-dimensional double writer. The header carries four bounds, and element keys carry four
    ''' indices, with the last index changing fastest.
    ''' </summary>
    Public Function Save_Array_4_D(ByVal Name As String, ByRef Data(,,,) As Double) As String
        Dim UB1 As Integer = 0
        Dim UB2 As Integer = 0
        Dim UB3 As Integer = 0
        Dim UB4 As Integer = 0
        Dim Buf As String = ""
        Save_Array_4_D = ""
        Try
            If Not (Data Is Nothing) Then
                UB1 = UBound(Data)
                UB2 = UBound(Data, 2)
                UB3 = UBound(Data, 3)
                UB4 = UBound(Data, 4)
                ' For a 1x1x2x2 array with only (0,0,1,0)=2.5 and name T, the result is
                ' "<T>0;0;1;1</><0;0;1;0>2.5</><End_Array></>" (the decimal separator depends on
                ' the culture).
                Buf = "<" & Name & ">" & UB1 & ";" & UB2 & ";" & UB3 & ";" & UB4 & "</>"
                For ii As Integer = 0 To UB1
                    For jj As Integer = 0 To UB2
                        For kk As Integer = 0 To UB3
                            For pp As Integer = 0 To UB4
                                If Data(ii, jj, kk, pp) <> 0 Then
                                    Buf &= "<" & ii & ";" & jj & ";" & kk & ";" & pp & ">" & Data(ii, jj, kk, pp) & "</>"
                                End If
                            Next
                        Next
                    Next
                Next
                Buf &= "<End_Array></>" & vbCrLf
                Save_Array_4_D = Buf
            End If
            Return Save_Array_4_D
        Catch ex As Exception
            Logg("Exception", Now, "Save_Array_2_D Name=" & Name, ex.ToString)
            Return "Error"
        End Try
    End Function
    ''' <summary>
    ''' Copies the raw Data text unchanged and marks the entry Done. That flag shows the Part entry
    ''' has been consumed.
    ''' </summary>
    Public Function Load_Var_S(ByVal Index As Integer, ByRef Variable As String) As Integer
        Try
            Variable = GS.Part(Index).Data
            GS.Part(Index).Done = True
            ' Returning Index + 1 lets callers pass the result straight into the next Load_Var
            ' call to read consecutive parts in order.
            Return Index + 1
        Catch ex As Exception
            Logg("Exception", Now, "Load_Value Index=" & CStr(Index), ex.ToString)
            ' Returns -1 on failure, such as an index outside Part. Callers chaining indices must
            ' check for -1 before reusing the value.
            Return -1
        End Try
    End Function
    Public Function Load_Var_I(ByVal Index As Integer, ByRef Variable As Integer) As Integer
        Try
            ' Val reads the leading number and ignores trailing text, so "12abc" gives 12 and text
            ' with no number gives 0. CInt then rounds half to even, so "2.5" gives 2 and "3.5"
            ' gives 4.
            Variable = CInt(Val(GS.Part(Index).Data))
            GS.Part(Index).Done = True
            Return Index + 1
        Catch ex As Exception
            Logg("Exception", Now, "Load_Integer Index=" & CStr(Index), ex.ToString)
            Return -1
        End Try
    End Function
    Public Function Load_Var_D(ByVal Index As Integer, ByRef Variable As Double) As Integer
        Try
            ' Val only accepts "." as the decimal point, so commas written by a comma-decimal
            ' culture are swapped first. For example, "3,75" becomes "3.75" and gives 3.75.
            Variable = Val(GS.Part(Index).Data.Replace(",", "."))
            GS.Part(Index).Done = True
            Return Index + 1
        Catch ex As Exception
            Logg("Exception", Now, "Load_Integer Index=" & CStr(Index), ex.ToString)
            Return -1
        End Try
    End Function
    Public Function Load_Var_B(ByVal Index As Integer, ByRef Variable As Boolean) As Integer
        Try
            ' CBool reads text such as "True" or "False", which is the form Save_Array_1_B writes.
            ' Text it cannot convert throws, and the function then returns -1 without marking the
            ' entry Done.
            Variable = CBool(GS.Part(Index).Data)
            GS.Part(Index).Done = True
            Return Index + 1
        Catch ex As Exception
            Logg("Exception", Now, "Load_B Index=" & CStr(Index), ex.ToString)
            Return -1
        End Try
    End Function
End Module
