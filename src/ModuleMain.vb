' Holds the program-wide state and start-up routines for the EKUB application. Init sets program
' paths, makes sure the temp folder exists, creates the first solution in ALT, loads the Ystad
' climate file and runs a first calculation. LoadIni and SaveIni read and write EKUB.INI in that
' temp folder. Both use the same "<Key>value" lines, so settings and the five-slot recent-file
' list survive a restart. DealFileMemmory keeps that recent-file list in most-recent-first order.
' UpdateExternForms redraws the charts on the start form and on every other form that is currently
' open.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Partial Module ModuleMain

    Public MajorVersion As String = "25" ' Vi har ändrat regler för fuktsäkerhet 2.3, juni 2025
    Public MinorVersion As String = "2"
    Public ThisVersion As String = "1"
    Public CreationDate As String = "2025-12-11 13:20"
    ''' <summary>
    ''' Built once when the module initialises, giving "25 Version 2.1 skapad " followed by
    ''' CreationDate; later changes to the parts do not update it.
    ''' </summary>
    Public AboutVersion As String = MajorVersion & " Version " & MinorVersion & "." & ThisVersion & " skapad " & CreationDate
    Public CalcRoof As Boolean = False
    Public show_m3ph As Boolean = False
    Public NyttFeliIndata As Boolean = True ' Varning om felunderlätande data ges bara en gång innan programmet stängs
    Public Debug As Boolean
    Public Version As String = "1.1"
    Public DataFileEasilyReadable As Boolean = True
    ''' <summary>
    ''' Default project path in the user's Documents folder; LoadIni replaces it with the INI value
    ''' when one is present.
    ''' </summary>
    Public StandardDataFilNamn As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\projekt.kub"
    Public StandardDataFilNamn_WriteOverIfPossible As Boolean = True

    ''' <summary>
    ''' Number of used recent-file slots. DealFileMemmory clamps it to 5.
    ''' </summary>
    Public FileMemmory_Antal As Integer = 0
    ''' <summary>
    ''' The three arrays below are parallel: slot i holds the short file name, full path and
    ''' last-write time of one recent file. Only indices 1 to 5 are used, and slot 1 is the most
    ''' recent.
    ''' </summary>
    Public FileMemmory(5) As String
    Public FileMemmoryFull(5) As String
    Public FileMemmoryDate(5) As Date


    ''' <summary>
    ''' Solutions are stored from index 1; Init sizes the array to 0..1 and leaves index 0 empty.
    ''' </summary>
    Public ALT() As Solution_Class
    Public ALT_NrOf As Integer
    Public GS As FilingData_class = New FilingData_class
    Public CLIMATE As ClimateFile_Class = New ClimateFile_Class
    Public Function TextCompair(ByVal Text1 As String, ByVal Text2 As String) As Boolean

        'Function gives TRUE if Text1 is after Text2 (numerically and alphabetically)

        If Text1 Is Nothing Then Return False
        If Text2 Is Nothing Then Return False

        Dim A1, T1, T2 As Integer
        Dim SameLength As Boolean
        Dim IsShorter As Integer
        T1 = Text1.Length
        T2 = Text2.Length
        SameLength = False

        ' IsShorter ends up as the length of the shorter text (T1 when equal) and limits the loop,
        ' so Mid never reads past the shorter string.
        A1 = 0 ' 0 unknown 1 Text1 is shortest 2 Text2 is shortest
        IsShorter = T1
        If T1 = T2 Then SameLength = True
        If Not SameLength Then
            A1 = 1
            IsShorter = T1
            If T2 < T1 Then
                A1 = 2
                IsShorter = T2
            End If
        End If

        Dim i, j As Integer
        Dim q1, q2 As Integer
        i = 1
        q1 = Charpos(Mid(Text1, 1, 1))
        q2 = Charpos(Mid(Text2, 1, 1))
        ' Walks both strings while their characters rank equally. If every character up to
        ' IsShorter matches, True is returned without looking at the remaining length.
        Do While q1 = q2 'Equal
            If i >= IsShorter Then
                Return True
            Else
                i += 1
            End If
            q1 = Charpos(Mid(Text1, i, 1))
            q2 = Charpos(Mid(Text2, i, 1))
        Loop
        If q1 > q2 Then ' Text 1 is after Text 2
            Return True
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' Returns the 1-based position of T (upper-cased) inside Standard_Char_Set, which TextCompair
    ''' uses as a sort rank. A character outside the set shows a message box and returns 0, ranking
    ''' it before every listed character.
    ''' </summary>
    Public Function Charpos(ByVal T As String) As Integer

        Dim a As Integer
        Dim Standard_Char_Set As String
        Standard_Char_Set = " _-,.:;!#¤%&/()=?@£$€{[]}\0123456789²³ABCDEFGHIJKLMNOPQUVRSTXYZÅÄÖ"

        a = InStr(Standard_Char_Set, UCase(T))
        If a = 0 Then MsgBox("Cant find char " + T + " in Charpos!")
        Return a
    End Function
#Region "Update Extern Forms"
    ''' <summary>
    ''' The start form's two charts are always redrawn. Each other form is redrawn only if its
    ''' window handle has been created, which skips forms never opened. DoEvents after each redraw
    ''' lets that form repaint before the next one is drawn.
    ''' </summary>
    Public Sub UpdateExternForms()
        Draw_Energyuse(EKUB_Start_Form.Chart1, 1)
        DrawFörlusterUppdelat(EKUB_Start_Form.Chart2, EKUB_Start_Form.Chart2, False)
        If Energibehov_Form.IsHandleCreated Then
            Draw_Energyuse(Energibehov_Form.Chart2, 1)
            Application.DoEvents()
        End If
        If Energibehov_Form_2.IsHandleCreated Then
            Draw_Energyuse(Energibehov_Form_2.Chart2, 2)
            Application.DoEvents()
        End If
        If FörlusterTotalt_Form.IsHandleCreated Then
            FörlusterTotalt_Form.DrawLinesEnergi()
            Application.DoEvents()
        End If
        If Förluster_Form.IsHandleCreated Then
            DrawFörlusterUppdelat(Förluster_Form.Chart1, Förluster_Form.Chart2, Förluster_Form.RadioButton1.Checked)
            Application.DoEvents()
        End If
        If RF_NIVÅ_Form.IsHandleCreated Then
            ' The redraw is done by calling the combo box handler directly with no sender or event
            ' arguments.
            RF_NIVÅ_Form.ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            Application.DoEvents()
        End If
        If CalcVentilation_Form.IsHandleCreated Then
            Dim Pic As PictureBox = CalcVentilation_Form.RF_PictureBox
            Dim ch As CheckBox = CalcVentilation_Form.OneDec_CheckBox
            Dim label As Label = CalcVentilation_Form.Label_Res_Flow
            Draw_CalcVentilation(Pic, ch.Checked, label)
            Application.DoEvents()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Must run before any calculation, since it creates ALT(1) and the climate data that CalcAll
    ''' works from.
    ''' </summary>
    Sub Init()
        Dim f As fuktberäkning_Class = New fuktberäkning_Class

        MyProgramArea = MyProgramArea.Replace("ELDALOR", "EKUB")
        Dim pp As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(My_E_KUB_TempArea)
        ' Creates the temp folder that LoadIni, SaveIni and the backup area all rely on.
        If Not pp.Exists Then pp.Create()
        If InStr(MyProgramArea, "Zentetec") > 0 Then
            MyProgramArea = "c:\Program Files (x86)\EKUB"
            MySystemdisk = "C:\"
        Else
            Dim pos() As String
            ' The system disk is the drive letter before the first colon, e.g. "D:\Apps\EKUB"
            ' gives "D" and then "D:\".
            pos = Split(MyProgramArea, ":")
            MySystemdisk = pos(0) + ":\"
        End If

        ALT_NrOf = 1
        ' ALT_NrOf is 1, so ReDim gives indices 0..1 and only ALT(1) is filled.
        ReDim ALT(ALT_NrOf)
        ALT(ALT_NrOf) = New Solution_Class(ALT_NrOf)
        ' The climate object is cleared and loaded with the default Ystad file before the first
        ' CalcAll, so the start-up results use that site.
        CLIMATE.Zero()
        CLIMATE.Site = "Ystad"
        CLIMATE.Klimatfil = MyProgramArea & "\Klimat\SvebyTyp_1991_2020\Ystad_Ystad_102102.csv"
        CLIMATE.LoadClimateFiles(MyProgramArea & "\Klimat\SvebyTyp_1991_2020\Ystad_Ystad_102102.csv", "Ystad")
        ALT(ALT_NrOf).CalcAll()
    End Sub
    ''' <summary>
    ''' Takes the first command-line argument (the running assembly) and swaps a ".dll" ending for
    ''' ".exe".
    ''' </summary>
    Public pathToExecutable As String = Environment.GetCommandLineArgs()(0).Replace(".dll", ".exe")
    Public MySystemdisk As String = "C:\"
    Public MyProgramArea As String = My.Application.Info.DirectoryPath
    Public MyLanguage As String = "svenska"
    Public MyTempArea As String = Environ("TEMP")
    ''' <summary>
    ''' Default folder for EKUB.INI and, through Backuparea, for backups.
    ''' </summary>
    Public My_E_KUB_TempArea As String = (Environ("TEMP") + "\E_KUB")

    Public MyDocumentArea As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    Public BackupOnTemparea As Boolean = True
    Public Backuparea As String = (My_E_KUB_TempArea)
    Public Backuparea_MaxFiles As Integer = 100
    Public MultiBackup As Boolean = False

    Public SaveStringsParts() As String
    ''' <summary>
    ''' Stays empty unless LoadIni reads DataFileEasilyReadable from the INI file; then it becomes
    ''' CR+LF for True.
    ''' </summary>
    Public EndOfLineSign As String = ""

    Private WithEvents UVAL As Object
    Public FuktShow As FuktShow_Class = New FuktShow_Class
    Public FuktMemmory As FuktMemmory_Class = New FuktMemmory_Class
    Public Rapport_2 As Ropport_2_Class = New Ropport_2_Class

    ''' <summary>
    ''' Reads EKUB.INI as lines of the form "&lt;Key&gt;value". If the file is missing, the defaults
    ''' below are written to the fields instead, including MultiBackup = True and "non" in every
    ''' recent-file slot. Any exception is shown in a message box, and fields already assigned
    ''' before it keep their new values.
    ''' </summary>
    Sub LoadIni()
        Dim StandardProgramInifilPlacering As String
        StandardProgramInifilPlacering = My_E_KUB_TempArea + "\EKUB.INI"
        Try
            If System.IO.File.Exists(StandardProgramInifilPlacering) Then
                Dim Indata_txt As String
                Dim sr As System.IO.StreamReader = New System.IO.StreamReader(StandardProgramInifilPlacering)
                Using sr
                    Indata_txt = sr.ReadToEnd()
                End Using
                ' CR+LF pairs become "¤" so the text can be split on one character; a bare LF
                ' stays inside a line.
                Indata_txt = Replace(Indata_txt, Chr(13) + Chr(10), "¤")
                Dim Number As Integer
                Dim Savings() As String

                Savings = Indata_txt.Split("¤"c)
                For Number = 0 To Savings.Length - 1
                    If Not Savings(Number) Is Nothing Then
                        ' Every "<" in the line is removed. Splitting on ">" must then give
                        ' exactly two parts, so a value that itself contains ">" is skipped. The
                        ' "EOF -- " line and blank lines written by SaveIni contain no ">" and are
                        ' ignored.
                        Savings(Number) = Replace(Savings(Number), "<", "")
                        If InStr(Savings(Number), ">") <> 0 Then
                            Dim part() As String
                            part = Savings(Number).Split(">")
                            If Part.Length = 2 Then
                                ' An empty value is skipped, so that key keeps its current value.
                                If Not Part(1) = "" Then
                                    ' Every key that SaveIni writes needs a Case here, because an
                                    ' unknown key shows a message and is skipped.
                                    Select Case part(0)
                                        Case "StandardDataFilNamn"
                                            StandardDataFilNamn = part(1)
                                        Case "DataFileEasilyReadable"
                                            ' The text "True" or "False" written by SaveIni is
                                            ' converted to Boolean by implicit conversion.
                                            DataFileEasilyReadable = part(1)
                                            If DataFileEasilyReadable Then EndOfLineSign = (Chr(13) + Chr(10)) Else EndOfLineSign = ""
                                        Case "StandardDataFilNamn_WriteOverIfPossible"
                                            StandardDataFilNamn_WriteOverIfPossible = CBool(part(1))
                                        Case "MultiBackup"
                                            MultiBackup = CBool(part(1))
                                        Case "FileMemmory_Antal"
                                            ' Val turns non-numeric text into 0, which empties the
                                            ' recent-file list count.
                                            FileMemmory_Antal = Val(part(1))
                                        Case "FileMemmory(1)"
                                            FileMemmory(1) = part(1)
                                        Case "FileMemmory(2)"
                                            FileMemmory(2) = part(1)
                                        Case "FileMemmory(3)"
                                            FileMemmory(3) = part(1)
                                        Case "FileMemmory(4)"
                                            FileMemmory(4) = part(1)
                                        Case "FileMemmory(5)"
                                            FileMemmory(5) = part(1)
                                        Case "FileMemmoryFull(1)"
                                            FileMemmoryFull(1) = part(1)
                                        Case "FileMemmoryFull(2)"
                                            FileMemmoryFull(2) = part(1)
                                        Case "FileMemmoryFull(3)"
                                            FileMemmoryFull(3) = part(1)
                                        Case "FileMemmoryFull(4)"
                                            FileMemmoryFull(4) = part(1)
                                        Case "FileMemmoryFull(5)"
                                            FileMemmoryFull(5) = part(1)
                                        Case "FileMemmoryDate(1)"
                                            ' A value that IsDate rejects leaves the stored date
                                            ' unchanged.
                                            If IsDate(part(1)) Then FileMemmoryDate(1) = part(1)
                                        Case "FileMemmoryDate(2)"
                                            If IsDate(part(1)) Then FileMemmoryDate(2) = part(1)
                                        Case "FileMemmoryDate(3)"
                                            If IsDate(part(1)) Then FileMemmoryDate(3) = part(1)
                                        Case "FileMemmoryDate(4)"
                                            If IsDate(part(1)) Then FileMemmoryDate(4) = part(1)
                                        Case "FileMemmoryDate(5)"
                                            If IsDate(part(1)) Then FileMemmoryDate(5) = part(1)
                                        Case Else
                                            MsgBox("Hittar inte " + Chr(13) + Chr(10) + part(0) + Chr(13) + Chr(10) + " i class LoadIni!")
                                    End Select
                                End If

                            End If
                        End If
                    End If
                Next
                FileMemmory_Antal = FileMemmory_Antal
            Else
                StandardDataFilNamn = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\projekt.kub"
                DataFileEasilyReadable = True
                StandardDataFilNamn_WriteOverIfPossible = True
                MultiBackup = True
                FileMemmory_Antal = 0
                FileMemmory(1) = "non"
                FileMemmory(2) = "non"
                FileMemmory(3) = "non"
                FileMemmory(4) = "non"
                FileMemmory(5) = "non"
                FileMemmoryFull(1) = "non"
                FileMemmoryFull(2) = "non"
                FileMemmoryFull(3) = "non"
                FileMemmoryFull(4) = "non"
                FileMemmoryFull(5) = "non"
                FileMemmoryDate(1) = Nothing
                FileMemmoryDate(2) = Nothing
                FileMemmoryDate(3) = Nothing
                FileMemmoryDate(4) = Nothing
                FileMemmoryDate(5) = Nothing

            End If

        Catch ex As Exception
            MsgBox("Error in LoadIni" + Chr(13) + Chr(10) + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Writes every key that LoadIni reads, one per line, after deleting any existing EKUB.INI.
    ''' Booleans concatenated with "&amp;" become "True"/"False", and dates use the current
    ''' culture's format, which LoadIni checks with IsDate. Errors are shown in a message box and
    ''' the file is not written.
    ''' </summary>
    Sub SaveIni()

        Try
            Dim indata_txt As String
            indata_txt = ""
            indata_txt += "<StandardDataFilNamn>" + StandardDataFilNamn + Chr(13) + Chr(10)
            indata_txt += "<DataFileEasilyReadable>" & DataFileEasilyReadable & Chr(13) + Chr(10)
            indata_txt += "<StandardDataFilNamn_WriteOverIfPossible>" & StandardDataFilNamn_WriteOverIfPossible & Chr(13) + Chr(10)
            indata_txt += "<MultiBackup>" & MultiBackup & Chr(13) + Chr(10)
            indata_txt += "<FileMemmory_Antal>" & FileMemmory_Antal & Chr(13) + Chr(10)
            indata_txt += "<FileMemmory(1)>" + FileMemmory(1) + Chr(13) + Chr(10)
            indata_txt += "<FileMemmory(2)>" + FileMemmory(2) + Chr(13) + Chr(10)
            indata_txt += "<FileMemmory(3)>" + FileMemmory(3) + Chr(13) + Chr(10)
            indata_txt += "<FileMemmory(4)>" + FileMemmory(4) + Chr(13) + Chr(10)
            indata_txt += "<FileMemmory(5)>" + FileMemmory(5) + Chr(13) + Chr(10)
            indata_txt += "<FileMemmoryFull(1)>" + FileMemmoryFull(1) + Chr(13) + Chr(10)
            indata_txt += "<FileMemmoryFull(2)>" + FileMemmoryFull(2) + Chr(13) + Chr(10)
            indata_txt += "<FileMemmoryFull(3)>" + FileMemmoryFull(3) + Chr(13) + Chr(10)
            indata_txt += "<FileMemmoryFull(4)>" + FileMemmoryFull(4) + Chr(13) + Chr(10)
            indata_txt += "<FileMemmoryFull(5)>" + FileMemmoryFull(5) + Chr(13) + Chr(10)
            indata_txt += "<FileMemmoryDate(1)>" & FileMemmoryDate(1) & Chr(13) + Chr(10)
            indata_txt += "<FileMemmoryDate(2)>" & FileMemmoryDate(2) & Chr(13) + Chr(10)
            indata_txt += "<FileMemmoryDate(3)>" & FileMemmoryDate(3) & Chr(13) + Chr(10)
            indata_txt += "<FileMemmoryDate(4)>" & FileMemmoryDate(4) & Chr(13) + Chr(10)
            indata_txt += "<FileMemmoryDate(5)>" & FileMemmoryDate(5) & Chr(13) + Chr(10)

            Dim StandardProgramInifilPlacering As String
            StandardProgramInifilPlacering = My_E_KUB_TempArea + "\EKUB.INI"

            If System.IO.File.Exists(StandardProgramInifilPlacering) Then System.IO.File.Delete(StandardProgramInifilPlacering)
            If Not System.IO.File.Exists(StandardProgramInifilPlacering) Then
                Dim sw As System.IO.StreamWriter = System.IO.File.CreateText(StandardProgramInifilPlacering)
                sw.WriteLine(indata_txt)
                ' The closing line holds no ">" and is skipped by LoadIni.
                sw.WriteLine("EOF -- " & System.DateTime.Now)
                sw.Close()
            Else
                Dim sw As System.IO.StreamWriter = Nothing
            End If
        Catch ex As Exception
            MsgBox("Error in LoadIni" + Chr(13) + Chr(10) + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Moves FullFileName to the front of the recent-file list. If it is already in slot 1, only
    ''' that slot's date is refreshed, and the form update and recalculation after Done are not run.
    ''' </summary>
    Sub DealFileMemmory(ByVal FullFileName As String, ByVal Mode As String)

        Dim FilePos As Integer = 0
        If FileMemmory_Antal > 5 Then FileMemmory_Antal = 5
        ' Reads the file's current last-write time, which is stored in slot 1 in each of the three
        ' cases below.
        Dim TempDate As Date = System.IO.File.GetLastWriteTime(FullFileName)
        If FullFileName = FileMemmoryFull(1) Then
            FileMemmoryDate(1) = TempDate
        Else
            ' A match in slots 2..count is swapped with slot 1 rather than shifted. For example,
            ' list A,B,C with C opened becomes C,B,A, and the old front entry keeps its old date.
            For i = 2 To FileMemmory_Antal
                If FileMemmoryFull(i) = FullFileName Then
                    Dim TempName As String
                    Dim TempFullName As String
                    Dim TempTime As Date
                    TempName = FileMemmory(1)
                    TempFullName = FileMemmoryFull(1)
                    TempTime = FileMemmoryDate(1)
                    FileMemmory(1) = FileMemmory(i)
                    FileMemmoryFull(1) = FileMemmoryFull(i)
                    FileMemmoryDate(1) = TempDate
                    FileMemmory(i) = TempName
                    FileMemmoryFull(i) = TempFullName
                    FileMemmoryDate(i) = TempTime
                    GoTo Done
                End If
            Next
            ' For a new file the count grows to at most 5. Slots 1-4 then move down one place, so
            ' the entry in slot 5 is dropped.
            If FileMemmory_Antal < 5 Then FileMemmory_Antal += 1

            For i = 4 To 1 Step -1
                FileMemmory(i + 1) = FileMemmory(i)
                FileMemmoryFull(i + 1) = FileMemmoryFull(i)
                FileMemmoryDate(i + 1) = FileMemmoryDate(i)
            Next
            FileMemmoryFull(1) = FullFileName
            Dim Temp() As String
            ' The short name is the text after the last backslash, e.g. "C:\Data\hus.kub" gives
            ' "hus.kub".
            Temp = FullFileName.Split("\")
            FileMemmory(1) = Temp(Temp.Length - 1)
            FileMemmoryDate(1) = TempDate

Done:

            ' Only the "Select file" mode refreshes the start form's file list; any other mode
            ' just recalculates.
            Select Case Mode
                Case "Select file"
                    EKUB_Start_Form.ShowFileMemory("File")
                Case Else

            End Select

            ' Recalculates the first solution after the list change and lets the UI process
            ' pending messages.
            ALT(1).CalcAll()
            My.Application.DoEvents()
        End If
    End Sub

End Module
