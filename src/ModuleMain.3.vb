' Creates project files under names that do not overwrite existing ones, loads a tagged-text
' project file into the shared ALT(1) and CLIMATE state, and writes arrays in the same tagged
' record format. Each record ends with "</>". A record "<Name>value" sets one ALT(1) field. A
' record "<Mother..Name>value" is handed to the SetData of the section named Mother. readdata
' first saves a numbered backup of the current project, then parses the file, then recalculates
' and redraws. The SaveArray functions produce records in the "Mother..Name" form, so the reader
' always routes their output to a section's SetData.
Imports System.IO
Partial Module ModuleMain
    '*********************************************************
    '*********************************************************
    '*********************************************************
    '*********************************************************
    Public Function CreateNewVersionOfFile(ByVal FileName As String) As String
        ' FN is the candidate name; it changes each time creation fails because the file already
        ' exists.
        Dim FN As String = FileName
        Dim errors As Boolean = False
        ' The loop repeats until a create succeeds or fails on a name that does not exist; after a
        ' successful create, FN names a new empty file.
        Do
            Try
                errors = False
                ' CreateNew fails on a file that exists, so no earlier version is emptied.
                Dim SW As New StreamWriter(New FileStream(FN, FileMode.CreateNew))
                SW.Close()
            Catch ex As Exception
                ' Another name is tried only when this one is taken; a file that can't be made
                ' for another reason would fail under every name.
                errors = File.Exists(FN)
                ' The path is split on backslashes, and the last piece is split on dots; FNw1(0)
                ' is the base name and FNw1(1) the first extension.
                Dim FNw() As String = FN.Split({"\"c})
                Dim FNN As String
                Dim FNw1() As String = FNw(FNw.Count - 1).Split({"."c})
                ' A base name that already contains an underscore is passed to getNewName; a plain
                ' name gets "_1" appended instead.
                If InStr(FNw1(0), "_") Then
                    Dim FNw1w() As String = FNw1(0).Split({"_"c})
                    FNN = FNw1w(FNw1w.Count - 1)
                    FN = getNewName(FN)
                Else
                    ' The directory is rebuilt from the pieces, so "C:\data\proj.kub" becomes
                    ' "C:\data\proj_1.kub" on the next pass.
                    FN = FNw(0)
                    For i = 1 To FNw.Count - 2
                        FN = FN & "\" & FNw(i)
                    Next
                    FN = FN & "\" & FNw1(0) & "_1." & FNw1(1)
                End If
            End Try
        Loop While errors
        Return FN
    End Function
    '*********************************************************
    Public Sub readdata()
        Dim F1, fname, Fnamebackup, fullfile As String
        Dim FI As System.IO.FileInfo
        ' Nothing is loaded unless the project's file exists; otherwise only a message is shown,
        ' and the status and chart are redrawn either way.
        If IO.File.Exists(ALT(1).FileName) Then
            CLIMATE.Zero()
            fname = ALT(1).FileName
            ' The backup name is taken before old backups are pruned.
            Fnamebackup = getNewName(Backuparea & "\Backup.kub")
            If IO.Directory.Exists(Backuparea) Then
                Dim d As New IO.DirectoryInfo(Backuparea)
                ' Backups are enumerated oldest first by creation time, so the oldest are deleted
                ' first.
                Dim query = From f In d.GetFiles("Backup*.kub") Order By f.CreationTime
                Dim N = query.Count
                Dim NN As Integer = 0
                ' Pruning deletes N - Max + 1 files, leaving room for the new backup. For example,
                ' with N = 10 and Max = 10, the loop stops after NN = 1, leaving 9 old backups
                ' plus the one about to be written. A Max of 0 or less turns pruning off.
                If N >= Backuparea_MaxFiles And Backuparea_MaxFiles > 0 Then
                    For Each FI In query
                        FI.Delete()
                        NN = NN + 1
                        If NN > N - Backuparea_MaxFiles Then Exit For
                    Next
                End If
            End If
            ' FileName points at the backup only around the save call and is restored right after,
            ' so the project keeps the path it was loaded from.
            ALT(1).FileName = Fnamebackup
            SaveProject(False, False, "")
            ALT(1).FileName = fname
            EKUB_Form.Text = "E-KUB Fil:" & ALT(1).FileName

            Dim filename As String = ALT(1).FileName
            Try
                If Not IO.File.Exists(filename) Then
                    MsgBox("Kan inte hitta filen!")
                Else
                    Using sr As New IO.StreamReader(filename)
                        fullfile = sr.ReadToEnd
                        sr.Close()
                        ' Line breaks are dropped, so a record may span several lines; only "</>"
                        ' separates records.
                        fullfile = Replace(fullfile, vbCrLf, "")
                    End Using
                    ' Each "</>" becomes "¤" and the text is split on it, so the piece after the
                    ' final "</>" is an empty string.
                    Dim Fr As String = fullfile.Replace("</>", "¤")
                    Dim Fra() As String = Fr.Split({"¤"c})
                    Dim Antal As Integer = Fra.Count
                    Dim LastRow As String = ""
                    For j = 0 To Antal - 1
                        ' F1 keeps the previous record so it can be shown if the current one
                        ' cannot be split.
                        F1 = LastRow
                        LastRow = Fra(j)
                        If LastRow IsNot Nothing Then
                            Dim ThisRow As String = LastRow
                            Try
                                ' A record containing ".." anywhere, including in its value, takes
                                ' the section path below; every other record sets a single field.
                                If InStr(LastRow, "..") = 0 Then
                                    LastRow = Replace(LastRow, "<", "", 1, 1)
                                    Dim LastRowX() As String
                                    Dim ArrayName As String
                                    Try
                                        ' The first "<" is removed and the value is all the text
                                        ' after the first ">".
                                        LastRowX = LastRow.Split({">"c}, 2)
                                        ArrayName = LastRowX(0)
                                    Catch ex As Exception
                                        MsgBox(F1)
                                        End
                                    End Try
                                    Dim ArrayValue As String
                                    ' A record with no ">" stops the whole read. The empty piece
                                    ' after the last "</>" is such a record, so it ends the loop.
                                    If LastRowX.Count > 1 Then ArrayValue = LastRowX(1) Else Exit For
                                    Select Case ArrayName
                                        Case "ProjectArea" : ALT(1).ProjectArea = ArrayValue
                                        Case "Fastighet" : ALT(1).Fastighet = ArrayValue
                                        Case "Fastighetsägare" : ALT(1).Fastighetsägare = ArrayValue
                                        Case "Fastighetsbeteckning" : ALT(1).Fastighetsbeteckning = ArrayValue
                                        Case "Konsulter" : ALT(1).Konsulter = ArrayValue
                                        Case "Projektbeskrivning" : ALT(1).Projektbeskrivning = ArrayValue
                                        Case "PlaneradeVerksamhet" : ALT(1).PlaneradeVerksamhet = ArrayValue
                                        ' Val turns non-numeric text into 0 instead of failing.
                                        ' CDate and CDbl below throw on bad text, which the
                                        ' per-row handler reports before the loop moves on to the
                                        ' next record.
                                        Case "AntalBilder" : ALT(1).AntalBilder = CInt(Val(ArrayValue))
                                        Case "Bild_1" : ALT(1).Bild_1 = ArrayValue
                                        Case "Bild_1_BT" : ALT(1).Bild_1_BT = ArrayValue
                                        Case "Bild_2" : ALT(1).Bild_2 = ArrayValue
                                        Case "Bild_2_BT" : ALT(1).Bild_2_BT = ArrayValue
                                        Case "OkDate" : ALT(1).OkDate = CDate(ArrayValue)
                                        Case "TotScale" : ALT(1).TotScale = CDbl(ArrayValue)
                                        ' An unknown field name is reported and skipped; reading
                                        ' continues.
                                        Case Else : MsgBox("Hittar inte " & vbCrLf & Fra(j) & vbCrLf & " i class ModuleMain:727!")
                                    End Select
                                Else
                                    ' For "<UVAL..X>I@{0}5</>", these steps give "UVAL|X¤I@{0}5".
                                    ' The section name is then "UVAL", and the case strips "UVAL|"
                                    ' so SetData receives "X¤I@{0}5".
                                    LastRow = Replace(LastRow, "<", "", 1, 1)
                                    LastRow = Replace(LastRow, ">", "¤", 1, 1)
                                    LastRow = Replace(LastRow, "..", "|")
                                    Dim LastRowX() As String = LastRow.Split({"¤"c})
                                    Dim ArrayName As String = LastRowX(0)
                                    Dim ArrayValue As String = LastRowX(1)
                                    Dim LastRowX2() As String = ArrayName.Split({"|"c})
                                    ' Trim allows spaces around the section name before "..".
                                    Dim FunctionName As String = Trim(LastRowX2(0))

                                    Select Case FunctionName
                                        Case "CLIMATE" : LastRow = Replace(LastRow, "CLIMATE|", "") : CLIMATE.SetData(LastRow)
                                        Case "UVAL" : LastRow = Replace(LastRow, "UVAL|", "") : ALT(1).UVAL.SetData(LastRow) : LastRow = LastRow
                                        Case "GEOMETRI" : LastRow = Replace(LastRow, "GEOMETRI|", "") : ALT(1).GEOMETRI.SetData(LastRow)
                                        Case "HVAC" : ThisRow = "HVAC loading" : LastRow = Replace(LastRow, "HVAC|", "") : ALT(1).HVAC.SetData(LastRow)
                                        Case "MASHINEPARK" : ThisRow = "MASHINEPARK loading" : LastRow = Replace(LastRow, "MASHINEPARK|", "") : ALT(1).MASHINEPARK.SetData(LastRow)
                                        Case "SCHEDULE" : ThisRow = "SCHEDULE loading" : LastRow = Replace(LastRow, "SCHEDULE|", "") : ALT(1).SCHEDULE.SetData(LastRow)
                                        Case "FUKT" : ThisRow = "FUKT loading" : LastRow = Replace(LastRow, "FUKT|", "") : ALT(1).FUKT.SetData(LastRow)
                                        Case "WRY" : ThisRow = "WRY loading" : LastRow = Replace(LastRow, "WRY|", "") : ALT(1).WRY.SetData(LastRow)
                                        Case Else : MsgBox("Hittar inte " & vbCrLf & Fra(j) & vbCrLf & FunctionName & vbCrLf & " i class ModuleMain:751!")
                                    End Select
                                End If
                            Catch ex As Exception
                                ' Errors are caught per record, so one bad record is reported and
                                ' the rest of the file is still read.
                                MsgBox("Error i class ModuleMain:227!" & vbCrLf & ex.ToString)
                            End Try
                        End If
                    Next
                End If
                Dim MV_NrOf As Integer = ALT(1).SCHEDULE.MV_NrOf
                Dim NrOfYear As Integer = ALT(1).SCHEDULE.NrOfYear
                Dim NrOfMonthTotal As Integer = ALT(1).SCHEDULE.NrOfMonthTotal

                ' Climate files are loaded only after all records are applied, and only when own
                ' values are not in use.
                If CLIMATE.UseOwnValues = False Then CLIMATE.LoadClimateFiles(CLIMATE.Klimatfil, "")
                Dim wstr As String = CLIMATE.Site
                ' CalcAll runs after the parse, on the fully loaded ALT(1).
                ALT(1).CalcAll()
                EKUB_Start_Form.ShowFileMemory("File")
            Catch ex As Exception
                MsgBox("Error writing to log file. " & vbCrLf & ex.ToString)
            End Try
        Else
            ' An empty file name and a missing file get different messages.
            If ALT(1).FileName = "" Then MsgBox("File are not selected!") Else MsgBox("File " & ALT(1).FileName & " do not exist!")
        End If
        Dim wstr0 As String = CLIMATE.Site
        ' Status and the energy chart are redrawn whether or not a file was loaded.
        DrawActStatus()
        Draw_Energyuse(EKUB_Start_Form.Chart1, 1)
    End Sub
    '*********************************************************
    '*********************************************************
    '*********************************************************
    '*********************************************************
    '*********************************************************
    '*****************************************************************************************
    Public Function SaveArray_D1(M As String, MotherName As String, Name As String,
                                 D1_1 As Integer, D1_2 As Integer,
                                 Optional SIa() As Single = Nothing,
                                 Optional Da() As Double = Nothing,
                                 Optional STa() As String = Nothing,
                                 Optional Ia() As Integer = Nothing,
                                 Optional Ba() As Boolean = Nothing) As String
        Dim I As Integer
        ' Only the array that matches M is read, so the other optional arrays may be Nothing. If M
        ' matches no case, the record holds just the header and "@".
        Dim MS As String = ""
        ' The ".." between the section and array names makes readdata send this record to the
        ' section's SetData.
        MS = MS & "<" & MotherName & ".." & Name & ">" & M & "@"
        For i = D1_1 To D1_2
            Select Case M
                ' Each element is written as ";{index}value". Values are turned into text with
                ' "&", so number formatting follows the current culture. If D1_1 is greater than
                ' D1_2, no elements are written.
                Case "SI" : MS = MS & ";{" & i & "}" & SIa(i)
                Case "D" : MS = MS & ";{" & i & "}" & Da(i)
                Case "ST" : MS = MS & ";{" & i & "}" & STa(i)
                Case "I" : MS = MS & ";{" & i & "}" & Ia(i)
                Case "B" : MS = MS & ";{" & i & "}" & Ba(i)
            End Select
        Next
        ' This removes the separator before the first element. With Ia = {5, 7} over indices 0 to
        ' 1, M = "I", MotherName "UVAL" and Name "X", the result is "<UVAL..X>I@{0}5;{1}7</>".
        MS = Replace(MS, "@;", "@")
        ' The "</>" terminator is what readdata splits records on.
        MS = MS & "</>"
        Return MS
    End Function
    '*****************************************************************************************
    Public Function SaveArray_D2(M As String, MotherName As String, Name As String,
                                 D1_1 As Integer, D1_2 As Integer, D2_1 As Integer, D2_2 As Integer,
                                 Optional SIa(,) As Single = Nothing,
                                 Optional Da(,) As Double = Nothing,
                                 Optional STa(,) As String = Nothing,
                                 Optional Ia(,) As Integer = Nothing,
                                 Optional Ba(,) As Boolean = Nothing) As String
        Dim I, J As Integer
        Dim MS As String = ""
        MS = MS & "<" & MotherName & ".." & Name & ">" & M & "@"
        ' Elements are written with the first index outermost, so (0,0), (0,1), (1,0) and so on;
        ' each key is "{i;j}".
        For i = D1_1 To D1_2
            For j = D2_1 To D2_2
                Select Case M
                    Case "SI" : MS = MS & ";{" & i & ";" & j & "}" & SIa(i, j)
                    Case "D" : MS = MS & ";{" & i & ";" & j & "}" & Da(i, j)
                    Case "ST" : MS = MS & ";{" & i & ";" & j & "}" & STa(i, j)
                    Case "I" : MS = MS & ";{" & i & ";" & j & "}" & Ia(i, j)
                    Case "B" : MS = MS & ";{" & i & ";" & j & "}" & Ba(i, j)
                End Select
            Next
        Next
        ' Only the first "@;" is affected in practice, because the header ends in "@" and every
        ' element begins with ";".
        MS = Replace(MS, "@;", "@")
        MS = MS & "</>"
        Return MS
    End Function
    '*****************************************************************************************
    Public Function SaveArray_D3(M As String, MotherName As String, Name As String,
                                 D1_1 As Integer, D1_2 As Integer, D2_1 As Integer, D2_2 As Integer, D3_1 As Integer, D3_2 As Integer,
                                 Optional SIa(,,) As Single = Nothing,
                                 Optional Da(,,) As Double = Nothing,
                                 Optional STa(,,) As String = Nothing,
                                 Optional Ia(,,) As Integer = Nothing,
                                 Optional Ba(,,) As Boolean = Nothing) As String
        Dim I, J, K As Integer
        Dim MS As String = ""
        MS = MS & "<" & MotherName & ".." & Name & ">" & M & "@"
        ' Keys are "{i;j;k}" with k varying fastest; the element count is the product of the three
        ' index ranges.
        For i = D1_1 To D1_2
            For j = D2_1 To D2_2
                For K = D3_1 To D3_2
                    Select Case M
                        Case "SI" : MS = MS & ";{" & i & ";" & j & ";" & K & "}" & SIa(i, j, K)
                        Case "D" : MS = MS & ";{" & i & ";" & j & ";" & K & "}" & Da(i, j, K)
                        Case "ST" : MS = MS & ";{" & i & ";" & j & ";" & K & "}" & STa(i, j, K)
                        Case "I" : MS = MS & ";{" & i & ";" & j & ";" & K & "}" & Ia(i, j, K)
                        Case "B" : MS = MS & ";{" & i & ";" & j & ";" & K & "}" & Ba(i, j, K)
                    End Select
                Next
            Next
        Next
        ' The result has the same "<Mother..Name>M@...</>" form as the one- and two-dimensional
        ' versions, so readdata handles all three alike.
        MS = Replace(MS, "@;", "@")
        MS = MS & "</>"
        Return MS
    End Function
    '*****************************************************************************************
End Module
'*********************************************************
'*********************************************************
'*********************************************************
'*********************************************************
'*****************************************************************************************
