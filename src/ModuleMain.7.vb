' Turns a tagged text into the shared list GS.Part of name/data parts, then copies runs of those
' parts into program variables and arrays. DecodeText fills GS.Part first. Each loader is then
' called with the position of a header part, marks every part it consumes as Done, and returns the
' position just past what it read so the caller can continue from there, or -1 after logging an
' exception. Numeric data may use a comma as decimal separator. The file also has helpers that
' reset Double arrays to zero, and one that binds monthly Effekt figures of ALT(1) to a
' three-series chart.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Module ModuleMain

    ''' <summary>
    ''' Converts the data of one part with CDate, marks it Done and returns the next position; text
    ''' that CDate cannot read raises an exception, which is logged and gives -1.
    ''' </summary>
    Function Load_Var_T(ByVal Index As Integer, ByVal Variable As DateTime) As Integer
        Try
            Variable = CDate(GS.Part(Index).Data)
            GS.Part(Index).Done = True
            Return Index + 1
        Catch ex As Exception
            Logg("Exception", Now, "Load_B Index=" & CStr(Index), ex.ToString)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Reads one-dimensional entries whose part name is the element index, so a part named 7 with
    ''' data abc sets Variable(7) to abc. The header part at Index is consumed first, and the result
    ''' is one past the End_Array part.
    ''' </summary>
    Function Load_Array_1_S(ByVal Index As Integer, ByRef Variable() As String) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        ' The block must end with a part named End_Array; this test sits outside the Try, so an
        ' exception here reaches the caller instead of giving -1.
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1 As Integer
                N1 = Val(GS.Part(Index).Name)
                Dim M1 As Integer
                M1 = UBound(Variable)
                ' Variable is ByRef, so growth reaches the caller: with upper bound 4 and index 7
                ' the array becomes 0..7 and keeps the old 0..4 values. A Nothing array makes
                ' UBound throw and ends in -1.
                If N1 > M1 Then ReDim Preserve Variable(N1 + 0)
                Variable(N1) = GS.Part(Index).Data
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_1_S Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function
    ''' <summary>
    ''' Unlike the string version this never resizes, so an index above the upper bound throws and
    ''' the function returns -1.
    ''' </summary>
    Function Load_Array_1_I(ByVal Index As Integer, ByRef Variable() As Integer) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1 As Integer
                N1 = Val(GS.Part(Index).Name)
                ' Val reads only the leading number, so data 12abc stores 12 and non-numeric data
                ' stores 0.
                Variable(N1) = Val(GS.Part(Index).Data)
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_1_I Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function
    Function Load_Array_1_D(ByVal Index As Integer, ByRef Variable() As Double) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1 As Integer
                N1 = Val(GS.Part(Index).Name)
                ' Val accepts only a period as decimal point, so 3,5 is rewritten to 3.5 and
                ' stored as 3.5; without the replace it would read 3.
                Variable(N1) = Val(GS.Part(Index).Data.Replace(",", "."))
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_1_D Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function
    Function Load_Array_1_B(ByVal Index As Integer, ByRef Variable() As Boolean) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1 As Integer
                N1 = Val(GS.Part(Index).Name)
                ' Any nonzero number gives True; 0, empty or non-numeric data gives False, and 0,5
                ' reads as 0.5 and so gives True.
                Variable(N1) = (Val(GS.Part(Index).Data.Replace(",", ".")) <> 0)
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_1_B Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function

    ''' <summary>
    ''' Part names hold two indexes split by a semicolon, such as 2;5 for Variable(2, 5); a name
    ''' with no semicolon makes V1(1) fail and the result is -1.
    ''' </summary>
    Function Load_Array_2_S(ByVal Index As Integer, ByVal Variable As String(,)) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1, N2, M1, M2 As Integer
                Name = GS.Part(Index).Name
                Dim V1 As String() = Name.Split(";")
                N1 = Val(V1(0))
                N2 = Val(V1(1))
                M1 = UBound(Variable, 1)
                M2 = UBound(Variable, 2)
                ' New bounds are the larger of each index and current bound; ReDim Preserve
                ' accepts a change only in the last dimension, so a larger first bound throws here
                ' and yields -1.
                If N1 > M1 Or N1 > M2 Then ReDim Preserve Variable(Math.Max(N1, M1), Math.Max(N2, M2))
                Variable(N1, N2) = GS.Part(Index).Data
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_2_S Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function
    ''' <summary>
    ''' Arrays are reference types, so writes reach the caller's array although it is passed ByVal;
    ''' indexes outside the existing bounds throw and return -1.
    ''' </summary>
    Function Load_Array_2_I(ByVal Index As Integer, ByVal Variable(,) As Integer) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1, N2 As Integer
                Name = GS.Part(Index).Name
                Dim V1 As String() = Name.Split(";")
                N1 = Val(V1(0))
                N2 = Val(V1(1))
                Variable(N1, N2) = Val(GS.Part(Index).Data)
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_2_I Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function
    Function Load_Array_2_D(ByVal Index As Integer, ByVal Variable(,) As Double) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1, N2 As Integer
                Name = GS.Part(Index).Name
                Dim V1 As String() = Name.Split(";")
                N1 = Val(V1(0))
                N2 = Val(V1(1))
                ' A part named 1;2 with data 0,25 stores 0.25 in Variable(1, 2).
                Variable(N1, N2) = Val(GS.Part(Index).Data.Replace(",", "."))
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_2_D Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function
    Function Load_Array_2_B(ByVal Index As Integer, ByVal Variable(,) As Boolean) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1, N2 As Integer
                Name = GS.Part(Index).Name
                Dim V1 As String() = Name.Split(";")
                N1 = Val(V1(0))
                N2 = Val(V1(1))
                ' Same rules as the one-dimensional Boolean loader, with two indexes from the part
                ' name.
                Variable(N1, N2) = (Val(GS.Part(Index).Data.Replace(",", ".")) <> 0)
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_2_D Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function

    ''' <summary>
    ''' Part names carry three semicolon-separated indexes, e.g. 0;1;2, and fewer than three pieces
    ''' make V1(2) fail with -1.
    ''' </summary>
    Function Load_Array_3_S(ByVal Index As Integer, ByVal Variable(,,) As String) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1, N2, N3, M1, M2, M3 As Integer
                Name = GS.Part(Index).Name
                Dim V1 As String() = Name.Split(";")
                N1 = Val(V1(0))
                N2 = Val(V1(1))
                N3 = Val(V1(2))
                M1 = UBound(Variable, 1)
                M2 = UBound(Variable, 2)
                M3 = UBound(Variable, 3)

                ' Each bound is raised to the larger of index and bound; with bounds (1,1,1) and
                ' name 1;1;4 the array becomes (1,1,4) and keeps its values, while a larger first
                ' or second index makes ReDim Preserve throw.
                If N1 > M1 Or N2 > M2 Or N3 > M3 Then ReDim Preserve Variable(Math.Max(N1, M1), Math.Max(N2, M2), Math.Max(N3, M3))
                Variable(N1, N2, N3) = GS.Part(Index).Data
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_3_S Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function
    Function Load_Array_3_D(ByVal Index As Integer, ByVal Variable(,,) As Double) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1, N2, N3, M1, M2, M3 As Integer
                Name = GS.Part(Index).Name
                Dim V1 As String() = Name.Split(";")
                N1 = Val(V1(0))
                N2 = Val(V1(1))
                N3 = Val(V1(2))
                M1 = UBound(Variable, 1)
                M2 = UBound(Variable, 2)
                M3 = UBound(Variable, 3)

                If N1 > M1 Or N2 > M2 Or N3 > M3 Then ReDim Preserve Variable(Math.Max(N1, M1), Math.Max(N2, M2), Math.Max(N3, M3))
                ' Comma decimals are turned into periods before Val, as in the other Double
                ' loaders.
                Variable(N1, N2, N3) = Val(GS.Part(Index).Data.Replace(",", "."))
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_3_D Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function
    ''' <summary>
    ''' Part names carry four indexes, e.g. 0;0;1;3, and growth follows the same Preserve rule,
    ''' where only the fourth bound may change.
    ''' </summary>
    Function Load_Array_4_S(ByVal Index As Integer, ByVal Variable(,,,) As String) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1, N2, N3, N4, M1, M2, M3, M4 As Integer
                Name = GS.Part(Index).Name
                Dim V1 As String() = Name.Split(";")
                N1 = Val(V1(0))
                N2 = Val(V1(1))
                N3 = Val(V1(2))
                N4 = Val(V1(3))
                M1 = UBound(Variable, 1)
                M2 = UBound(Variable, 2)
                M3 = UBound(Variable, 3)
                M4 = UBound(Variable, 4)
                If N1 > M1 Or N2 > M2 Or N3 > M3 Or N4 > M4 Then ReDim Preserve Variable(Math.Max(N1, M1), Math.Max(N2, M2), Math.Max(N3, M3), Math.Max(N4, M4))
                Variable(N1, N2, N3, N4) = GS.Part(Index).Data
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_4_S Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function
    Function Load_Array_4_D(ByVal Index As Integer, ByVal Variable(,,,) As Double) As Integer
        Dim Name As String = ""
        GS.Part(Index).Done = True
        Index = Index + 1
        Do Until GS.Part(Index).Name = "End_Array"
            Try
                Dim N1, N2, N3, N4, M1, M2, M3, M4 As Integer
                Name = GS.Part(Index).Name
                Dim V1 As String() = Name.Split(";")
                N1 = Val(V1(0))
                N2 = Val(V1(1))
                N3 = Val(V1(2))
                N4 = Val(V1(3))
                M1 = UBound(Variable, 1)
                M2 = UBound(Variable, 2)
                M3 = UBound(Variable, 3)
                M4 = UBound(Variable, 4)
                If N1 > M1 Or N2 > M2 Or N3 > M3 Or N4 > M4 Then ReDim Preserve Variable(Math.Max(N1, M1), Math.Max(N2, M2), Math.Max(N3, M3), Math.Max(N4, M4))
                ' Data 2,5 is read as 2.5 after the comma replace.
                Variable(N1, N2, N3, N4) = Val(GS.Part(Index).Data.Replace(",", "."))
                GS.Part(Index).Done = True
                Index = Index + 1
            Catch ex As Exception
                Logg("Exception", Now, "Load_Array_4_D Index=" & CStr(Index), ex.ToString)
                Return -1
            End Try
        Loop
        Return Index + 1
    End Function
    ''' <summary>
    ''' Sets every element from 0 to the upper bound to 0 and keeps the array's size.
    ''' </summary>
    Sub Zero_Array_1Ds(ByRef Variable() As Double)
        Dim M1 As Integer = UBound(Variable, 1)
        For N1 As Integer = 0 To M1
            Variable(N1) = 0
        Next
    End Sub
    ''' <summary>
    ''' Clears both dimensions in full, row by row.
    ''' </summary>
    Sub Zero_Array_2Ds(ByRef Variable(,) As Double)
        Dim M1 As Integer = UBound(Variable, 1)
        Dim M2 As Integer = UBound(Variable, 2)
        For N1 As Integer = 0 To M1
            For N2 As Integer = 0 To M2
                Variable(N1, N2) = 0
            Next
        Next
    End Sub
    ''' <summary>
    ''' Clears a two-dimensional Double array exactly as Zero_Array_2Ds does.
    ''' </summary>
    Sub Zero_Array_2Bs(ByRef Variable(,) As Double)
        Dim M1 As Integer = UBound(Variable, 1)
        Dim M2 As Integer = UBound(Variable, 2)
        For N1 As Integer = 0 To M1
            For N2 As Integer = 0 To M2
                Variable(N1, N2) = 0
            Next
        Next
    End Sub


    ''' <summary>
    ''' Builds a table with one row per month in the diagram range and binds the first three chart
    ''' series to its three value columns.
    ''' </summary>
    Sub FörlusterTotalt_FormDraw(ByVal Chart As System.Windows.Forms.DataVisualization.Charting.Chart)
        Dim K1 As Double
        Dim N1 As Double
        Dim V1 As Double
        Dim N2 As Integer
        Dim Text_Top As String = ""
        Dim ShortName As String
        Dim Dt As New Data.DataTable
        Dt.Columns.Add("Name", GetType(String))
        Dt.Columns.Add("Kallt år", GetType(String))
        Dt.Columns.Add("Normalt år", GetType(String))
        Dt.Columns.Add("Varmt år", GetType(String))
        For Year As Integer = 0 To ALT(1).SCHEDULE.NrOfYear - 1
            For Month As Integer = 1 To 12
                ' N2 counts months from 1 across all years, so year 0 month 1 gives 1 and year 1
                ' month 3 gives 15.
                N2 = Year * 12 + Month
                ' Only months from Diagram.Start to Diagram.Stopp inclusive become rows.
                If N2 >= ALT(1).SCHEDULE.Diagram.Start And N2 <= ALT(1).SCHEDULE.Diagram.Stopp Then
                    ' Int rounds down after dividing by 1000, so 12345 gives 12 and -1500 gives
                    ' -2.
                    K1 = VB.Int(ALT(1).Effekt(1, N2) / 1000)
                    N1 = VB.Int(ALT(1).Effekt(2, N2) / 1000)
                    V1 = VB.Int(ALT(1).Effekt(3, N2) / 1000)
                    Text_Top = Text_Top & " " & Format(K1, "0")
                    ShortName = ALT(1).SCHEDULE.MV(N2).Display_Name_Short
                    ' The value columns are typed String, so the numbers are stored as text in the
                    ' table.
                    Dt.Rows.Add(ShortName, K1, N1, V1)
                End If
            Next
        Next
        ' The chart must already hold at least three series, or Series(1) and Series(2) throw.
        Chart.DataSource = Dt
        Chart.Series(0).XValueMember = "Name"
        Chart.Series(0).YValueMembers = "Kallt år"
        ' Renaming each series to its column name makes the legend show the same text as the table
        ' header.
        Chart.Series(0).Name = "Kallt år"
        Chart.Series(0).IsValueShownAsLabel = False
        Chart.Series(1).XValueMember = "Name"
        Chart.Series(1).YValueMembers = "Normalt år"
        Chart.Series(1).Name = "Normalt år"
        Chart.Series(1).IsValueShownAsLabel = False
        Chart.Series(2).XValueMember = "Name"
        Chart.Series(2).YValueMembers = "Varmt år"
        Chart.Series(2).Name = "Varmt år"
        Chart.Series(2).IsValueShownAsLabel = False

    End Sub
    ''' <summary>
    ''' Replaces GS.Part with the records of a text of the form &lt;Name,type&gt;value&lt;/&gt;,
    ''' splitting each record into a name and data.
    ''' </summary>
    Sub DecodeText(ByVal Text As String)
        ' A Nothing text returns at once, and an empty text leaves GS as it was.
        If Text Is Nothing Then Exit Sub
        If Text <> "" Then

            Dim Command As String()
            ReDim Command(1)
            Command(0) = 0
            Command(1) = 0
            Dim V() As String
            Dim N1, N2 As Integer
            ' The closing tag must become ¤ before < is removed and > becomes |, or it would turn
            ' into /| and records would not split; <Speed,D>3,5</> becomes Speed|3,5¤.
            Dim Text1 As String = Text.Replace("</>", "¤")
            Dim Text2 As String = Text1.Replace("<", "")
            Dim Text3 As String = Text2.Replace(">", "|")
            ' The type suffixes are removed wherever they occur, including inside data text.
            Dim Text4 As String = Text3.Replace(",S", "")
            Dim Text5 As String = Text4.Replace(",D", "")
            Dim Text6 As String = Text5.Replace(",L", "")
            Dim Text7 As String = Text6.Replace(",I", "")
            V = Text7.Split("¤")
            ' A text ending in </> yields an empty last piece, so the example gives Nr 2 with one
            ' real record.
            GS.Nr = V.Count
            ' ReDim drops all earlier parts, so every Done flag starts unset; the array has Nr + 1
            ' slots.
            ReDim GS.Part(GS.Nr)
            For N1 = 0 To GS.Nr - 1
                Dim Vj As String() = V(N1).Split("|")
                ' Pieces without a | separator leave their slot Nothing; only the first two pieces
                ' are used, so data containing > is cut at that point.
                If Vj.Count > 1 Then
                    GS.Part(N1) = New FileDataBlock_Class
                    ' Line breaks are removed before Trim, so names and data split over lines
                    ' still match.
                    Vj(0) = Vj(0).Replace(vbCrLf, "")
                    Vj(1) = Vj(1).Replace(vbCrLf, "")
                    GS.Part(N1).Name = Trim(Vj(0))
                    GS.Part(N1).Data = Trim(Vj(1))
                    ' Array receives the same text as Data.
                    GS.Part(N1).Array = Trim(Vj(1))
                End If
            Next
        End If

    End Sub

End Module
