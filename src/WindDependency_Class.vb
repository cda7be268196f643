''' <summary>
''' Holds a wind-speed table of up to 100 rows, each pairing a wind speed, an upper split bound and
''' an RS value, and turns a wind speed into an RS value through GetRs. The constructor and
''' ClearData load seven standard rows through SetStd. The table is written in two formats:
''' GetSavestring emits tagged lines that SetData reads back one line per call, and Savedata appends
''' a START/END block to ModuleMain.GS.All. LoadFormFileString zeroes the table and moves the read
''' position past that block without reading its values back.
''' </summary>
Public Class WindDependency_Class
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    Public Mother As UVal_2_Form2
    Public BreakMode As Integer = 1
    Public WindSpeed_(99) As Double
    Public WindSpeed_Split(99) As Double
    Public RS_(99) As Double
    ''' <summary>
    ''' Count of rows in use; GetRs searches only rows 0 to NrOfData - 1.
    ''' </summary>
    Public NrOfData As Integer
    Public OkDate As Date = "2000-01-01 12:00:00"
    '-------------------------------------------------------------Class start-------------------------------------------------
    Sub New()
        SetStd()
    End Sub

    Public Function GetSavestring(MotherName As String)
        Dim Save As String
        Save = "<" & MotherName & "..Version>" & Version & "</>" & EndOfLineSign
        Save = Save & "<" & MotherName & "..OkDate>" & OkDate & "</>" & EndOfLineSign
        Save = Save & "<" & MotherName & "..BreakMode>" & BreakMode & "</>" & EndOfLineSign
        Save = Save & "<" & MotherName & "..NrOfData>" & NrOfData & "</>" & EndOfLineSign

        ' The upper index is NrOfData, capped at 99, so the default count of 7 writes indexes 0 to
        ' 7, which is eight values per array.
        Save = Save & SaveArray_D1("D", MotherName, "WindSpeed", 0, Math.Min(NrOfData, WindSpeed_.Length - 1), Nothing, WindSpeed_, Nothing, Nothing, Nothing)
        Save = Save & SaveArray_D1("D", MotherName, "WindSpeed_Split", 0, Math.Min(NrOfData, WindSpeed_Split.Length - 1), Nothing, WindSpeed_Split, Nothing, Nothing, Nothing)
        Save = Save & SaveArray_D1("D", MotherName, "RS", 0, Math.Min(NrOfData, RS_.Length - 1), Nothing, RS_, Nothing, Nothing, Nothing)

        Return Save
    End Function

    Public Sub SetData(Text As String)
        Try
            Dim Commandd As String
            Dim Data As String
            ' Expects "Key|...¤Data": the text before the first "|" picks the field, and the text
            ' after "¤" is the value. Text without "¤" makes Part1(1) throw, which lands in the
            ' Catch block.
            Dim Part1() As String = Text.Split("¤")
            Dim CommandVariable() As String = Part1(0).Split("|")
            Data = Part1(1)
            Commandd = CommandVariable(0)
            Select Case Commandd
                Case "Version"
                    LoadVersion = Data
                Case "OkDate"
                    OkDate = Data
                Case "BreakMode"
                    ' Val returns 0 for text that does not start with a number, so a bad value
                    ' becomes mode 0 instead of raising an error.
                    BreakMode = Val(Data)
                Case "NrOfData"
                    NrOfData = Val(Data)

                Case "WindSpeed"
                    ' The array loader is given the whole line with only the "Key¤" prefix
                    ' removed, not just Data.
                    Text = Replace(Text, "WindSpeed¤", "")
                    LoadArray_D1(Text, Nothing, WindSpeed_, Nothing, Nothing, Nothing)
                Case "WindSpeed_Split"
                    Text = Replace(Text, "WindSpeed_Split¤", "")
                    LoadArray_D1(Text, Nothing, WindSpeed_Split, Nothing, Nothing, Nothing)
                Case "RS"
                    Text = Replace(Text, "RS¤", "")
                    LoadArray_D1(Text, Nothing, RS_, Nothing, Nothing, Nothing)

                ' An unknown key shows a message and is skipped.
                Case Else
                    MsgBox("Hittar inte " & CommandVariable(0) & " i class WindDependency_Class!")
                    Exit Sub
            End Select
            Exit Sub

        Catch ex As Exception
            ' A line holding the end-of-file marker fails silently, with no error box.
            If InStr(Text, "EOF -- ") > 0 Then Exit Sub
            MsgBox("Error in loading data in UVAL_Class !" & vbNewLine & Text & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub ClearData()
        SetStd()
    End Sub

    Public Sub Zero()

        Dim I As Integer
        ' Runs to NrOfData inclusive, so one slot past the data is cleared too. The last index is
        ' capped at the end of the 100-slot arrays.
        For I = 0 To Math.Min(NrOfData, WindSpeed_.Length - 1)
            WindSpeed_(I) = 0
            WindSpeed_Split(I) = 0
            RS_(I) = 0
        Next
        NrOfData = 0
    End Sub
    Public Function LoadFormFileString(Block As String, Index As Integer) As Integer
        ' The table is cleared before the block is skipped, so after this call NrOfData is 0.
        Zero()
        Dim BlockPart() As String = Block.Split(":")
        If BlockPart(0) = "WindDependency" Then
            ' Savedata ends the block with a Block part holding END.
            Do While Index < ModuleMain.GS.Nr And Index <= ModuleMain.GS.Maxindex
                If ModuleMain.GS.Part(Index).Data = "END" Then
                    Return Index + 1
                End If
                Index += 1
            Loop
        End If
        Return Index + 1
    End Function

    Public Sub Savedata(Name As String)
        Dim Ident As String
        ' The BlockId counter rises on every save, so each block's ident is distinct.
        ModuleMain.GS.BlockId += 1
        Ident = Name & ":" & ModuleMain.GS.BlockId
        ModuleMain.GS.All = ModuleMain.GS.All & "<Block:" & Ident & ">START</>" & vbNewLine
        ModuleMain.GS.All = ModuleMain.GS.All & Save_Array_1_D("WindSpeed_", WindSpeed_)
        ModuleMain.GS.All = ModuleMain.GS.All & Save_Array_1_D("WindSpeed_Split", WindSpeed_Split)
        ModuleMain.GS.All = ModuleMain.GS.All & Save_Array_1_D("RS_", RS_)
        ModuleMain.GS.All = ModuleMain.GS.All & Save_Var_I("NrOfData", NrOfData, -1, -1)
        ModuleMain.GS.All = ModuleMain.GS.All & "<Block:" & Ident & ">END</>"
    End Sub

    Public Sub CopyOf(Source As WindDependency_Class)
        Mother = Source.Mother
        Dim Index As Integer
        ' Copies all 100 slots whatever NrOfData is; Version and LoadVersion are not copied, and
        ' Mother ends up pointing to the same object as the source.
        For Index = 0 To 99
            WindSpeed_(Index) = Source.WindSpeed_(Index)
            WindSpeed_Split(Index) = Source.WindSpeed_Split(Index)
            RS_(Index) = Source.RS_(Index)
        Next
        NrOfData = Source.NrOfData
        OkDate = Source.OkDate
        BreakMode = Source.BreakMode
    End Sub

    Public Sub SetStd()
        ' Only slots 0 to 6 are set, and the other slots keep their old values.
        NrOfData = 7
        WindSpeed_(0) = 0.5
        RS_(0) = 0.125
        WindSpeed_Split(0) = 0.75
        WindSpeed_(1) = 1
        RS_(1) = 0.1
        WindSpeed_Split(1) = 1.5
        WindSpeed_(2) = 2
        RS_(2) = 0.071
        WindSpeed_Split(2) = 2.5
        WindSpeed_(3) = 3
        RS_(3) = 0.056
        WindSpeed_Split(3) = 3.5
        WindSpeed_(4) = 4
        RS_(4) = 0.039
        WindSpeed_Split(4) = 4.5
        WindSpeed_(5) = 5
        RS_(5) = 0.048
        WindSpeed_Split(5) = 6
        WindSpeed_(6) = 10
        RS_(6) = 0.028
        ' A very large last split makes any realistic wind match row 6, so the standard table
        ' returns 0.028 above 6.
        WindSpeed_Split(6) = 9999
    End Sub

    Public Function GetRs(Wind As Double) As Double
        Dim Index As Integer
        ' Returns the RS of the first row whose split is at least Wind. For example, 2.7 passes
        ' 0.75, 1.5 and 2.5 and stops at 3.5, which gives 0.056. A wind above every split, or
        ' NrOfData 0, gives -1.
        For Index = 0 To NrOfData - 1
            If Wind <= WindSpeed_Split(Index) Then Return RS_(Index)
        Next
        Return -1
    End Function
End Class
