' Loads and saves data blocks and whole projects as tagged text files, and refreshes the status
' labels on the start form. Block files hold each value as "<Tag>value</>". SaveMyBlock writes
' them through SaveFile, and LoadMyBlock splits them on "</>" and passes each "Tag¤value" pair to
' the block's SetData. SaveFile and SaveProject both either delete an existing target or switch to
' a numbered name from getNewName, then write the text followed by an "EOF -- " timestamp line.
' BackUpThis picks an unused numbered backup name and hands it to SaveProject. All dialogs start
' in the folder of ALT(1).FileName when that name is set.
Imports System.IO
Partial Module ModuleMain

    ' ===================================================
    ' ----------- LOAD/SAVE OF VARIABLES ----------------
    ' ===================================================

    ' ===================================================
    ' ----------- STANDARD SAVE/LOAD FUNCTIONS ----------
    ' ===================================================

    Sub LoadMyBlock(ByRef Block As Object)
        ' Picks a file filter from the block's runtime type name, lets the user choose a file, and
        ' passes each tagged value in it to Block.SetData in file order. Block is late bound, so
        ' any listed type with a SetData(String) method works. Other types get a message and
        ' nothing is read.
        Try
            Using OpenFileDialog1 As New OpenFileDialog
            ' Type.Name carries no namespace, so the "E-KUB." prefix is a fixed string and only
            ' the bare class name decides the case.
            Select Case "E-KUB." & Block.GetType.Name
                Case "E-KUB.FuktNiva_Class"
                    OpenFileDialog1.Filter = "SPF filer (*.spf)|*.spf|All files (*.*)|*.*"
                Case "E-KUB.Mashine_Park_Class"
                    OpenFileDialog1.Filter = "SPM filer (*.spm)|*.spm|All files (*.*)|*.*"
                Case "E-KUB.Geometri_Class"
                    OpenFileDialog1.Filter = "SPG filer (*.spg)|*.spg|All files (*.*)|*.*"
                Case "E-KUB.HVAC_Class"
                    OpenFileDialog1.Filter = "SPH filer (*.sph)|*.sph|All files (*.*)|*.*"
                Case "E-KUB.UVAL_Class"
                    OpenFileDialog1.Filter = "SPU files (*.spu)|*.spu|All files (*.*)|*.*"
                Case "E-KUB.WindDependency_Class"
                    OpenFileDialog1.Filter = "SPW files (*.spw)|*.spw|All files (*.*)|*.*"
                Case "E-KUB.Information_Class"
                    OpenFileDialog1.Filter = "SPI files (*.spi)|*.spi|All files (*.*)|*.*"
                Case "E-KUB.Schedule_Class"
                    OpenFileDialog1.Filter = "SPS files (*.sps)|*.sps|All files (*.*)|*.*"
                Case Else
                    MsgBox("Denna typ av block är ej implementerad! LoadMyBlock, " & Block.GetType.ToString)
                    ' Exit Sub inside the Using and Try blocks still disposes the dialog.
                    Exit Sub
            End Select
            OpenFileDialog1.Title = "Open File Dialog"
            ' The dialog opens beside the current project file. An empty project name leaves the
            ' dialog's default start folder.
            If ALT(1).FileName <> "" Then OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(ALT(1).FileName)
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.RestoreDirectory = True

            If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then


                Dim TextLine As String = ""
                Dim FileNameFull As String
                FileNameFull = OpenFileDialog1.FileName

                My.Application.DoEvents()

                If System.IO.File.Exists(FileNameFull) = True Then

                    Using objReader As New System.IO.StreamReader(FileNameFull)
                        TextLine = objReader.ReadToEnd()
                        objReader.Close()

                        ' Only CR LF pairs are removed, so the "</>" terminators, not line breaks,
                        ' separate values. A file with bare LF line ends keeps those characters
                        ' inside its values.
                        TextLine = Replace(TextLine, vbCrLf, "")

                    End Using

                    ' ¤ becomes the record separator, so a literal ¤ inside a saved value would
                    ' split that value in two.
                    TextLine = TextLine.Replace("</>", "¤")
                    Dim split() As String = TextLine.Split("¤"c)

                    Dim i As Integer

                    ' Starting at 1 skips the text before the first terminator. In files from
                    ' SaveMyBlock that is the "<FileContent>..." header, so the header is never
                    ' compared with the block type.
                    For i = 1 To split.Length - 1

                        Dim item As String = split(i)
                        Dim nInParam As String = item
                        Dim gtPos As Integer = item.IndexOf(">"c)
                        ' Only the first ">" becomes the tag/value separator, so a ">" inside a
                        ' value is kept. Example: "<Height>3.5" becomes "<Height¤3.5", then loses
                        ' its "<" to give "Height¤3.5".
                        If gtPos >= 0 Then nInParam = item.Remove(gtPos, 1).Insert(gtPos, "¤")
                        Dim nInParam3 As String = If(nInParam.StartsWith("<"), nInParam.Substring(1), nInParam)
                        ' A ".." becomes "|", and a "|" left at the very start is dropped next.
                        ' For example, "..Wall¤2" becomes "|Wall¤2" and then "Wall¤2".
                        Dim nInParam7 As String = nInParam3.Replace("..", "|")
                        If InStr(nInParam7, "|") = 1 Then
                            nInParam7 = Mid(nInParam7, 2)
                        End If
                        Block.SetData(nInParam7)  'Lägger till radvis redigerad item i listan.

                    Next


                Else
                    MsgBox("Filen " & FileNameFull & " existerar ej!")
                End If
            End If
            End Using

            My.Application.DoEvents()

        Catch ex As Exception
            MsgBox("Error in LoadMyBlock. " & vbCrLf & ex.ToString)
        End Try
    End Sub

    Sub SaveMyBlock(Block As Object)

        ' Builds the whole file text before the dialog is shown: a "<FileContent>type</>" header
        ' followed by Block.GetSavestring(""). Cancelling the dialog discards that text.
        Dim FilInnehall As String = ""

        Using SFDKUB As New SaveFileDialog
        Select Case "E-KUB." & Block.GetType.Name
            Case "E-KUB.FuktNiva_Class"
                FilInnehall = "<FileContent>E-KUB.FuktNiva_Class</>" & Block.GetSavestring("")
                SFDKUB.Filter = "SPF files (*.spf)|*.spf|All files (*.*)|*.*"
            Case "E-KUB.Mashine_Park_Class"
                FilInnehall = "<FileContent>E-KUB.Mashine_Park_Class</>" & Block.GetSavestring("")
                SFDKUB.Filter = "SPM files (*.spm)|*.spm|All files (*.*)|*.*"
            Case "E-KUB.Geometri_Class"
                FilInnehall = "<FileContent>E-KUB.Geometri_Class</>" & Block.GetSavestring("")
                SFDKUB.Filter = "SPG files (*.spg)|*.spg|All files (*.*)|*.*"
            Case "E-KUB.HVAC_Class"
                FilInnehall = "<FileContent>E-KUB.HVAC_Class</>" & Block.GetSavestring("")
                SFDKUB.Filter = "SPH files (*.sph)|*.sph|All files (*.*)|*.*"
            Case "E-KUB.UVAL_Class"
                FilInnehall = "<FileContent>E-KUB.UVAL_Class</>" & Block.GetSavestring("")
                SFDKUB.Filter = "SPU files (*.spu)|*.spu|All files (*.*)|*.*"
            Case "E-KUB.WindDependency_Class"
                FilInnehall = "<FileContent>E-KUB.WindDependency_Class</>" & Block.GetSavestring("")
                SFDKUB.Filter = "SPW files (*.spw)|*.spw|All files (*.*)|*.*"
            Case "E-KUB.Information_Class"
                FilInnehall = "<FileContent>E-KUB.Information_Class</>" & Block.GetSavestring("")
                SFDKUB.Filter = "SPI files (*.spi)|*.spi|All files (*.*)|*.*"
            Case "E-KUB.Schedule_Class"
                FilInnehall = "<FileContent>E-KUB.E-KUB.Schedule_Class</>" & Block.GetSavestring("")
                SFDKUB.Filter = "SPS files (*.sps)|*.sps|All files (*.*)|*.*"
            Case Else
                MsgBox("Denna typ av block är ej implementerad! SaveMyBlock, " & Block.GetType.ToString)
                Exit Sub
        End Select

        My.Application.DoEvents()

        SFDKUB.Title = "Open File Dialog"
        If ALT(1).FileName <> "" Then SFDKUB.InitialDirectory = Path.GetDirectoryName(ALT(1).FileName)
        SFDKUB.FilterIndex = 1
        SFDKUB.RestoreDirectory = True

        If SFDKUB.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' If the chosen file exists and overwriting is not allowed, SaveFile may write to a
            ' numbered name instead of the chosen one.
            SaveFile(SFDKUB.FileName, FilInnehall)

        End If
        End Using

    End Sub
    ''' <summary>
    ''' Sparar Blocken som är lästa, till en realtidsfil
    ''' </summary>
    ''' <param name="FileNameFull"></param>
    ''' <param name="SaveString"></param>
    Sub SaveFile(FileNameFull As String, SaveString As String)
        ' Writes SaveString and a timestamp line, first deleting or sidestepping an existing file.
        ' Any error is shown in a message box and is not passed on to the caller.
        Try
            Dim LogFileText As System.IO.StreamWriter

            Try
                If System.IO.File.Exists(FileNameFull) = True Then
                    ' Deletion is allowed when the global flag permits it or when the open project
                    ' is not the standard data file. The test looks at ALT(1).FileName, not at the
                    ' target. Otherwise getNewName supplies the next unused numbered name.
                    If StandardDataFilNamn_WriteOverIfPossible Or ALT(1).FileName <> StandardDataFilNamn Then
                        System.IO.File.Delete(FileNameFull)
                    Else
                        FileNameFull = getNewName(FileNameFull)
                    End If
                End If
            Catch ex As Exception
                ' If the existence check or the delete throws, CreateNewVersionOfFile provides the
                ' name to write to instead.
                FileNameFull = CreateNewVersionOfFile(FileNameFull)

            End Try

            ' The file can still exist here when its name came from CreateNewVersionOfFile. The
            ' text is then appended after the existing content.
            If System.IO.File.Exists(FileNameFull) = False Then
                LogFileText = System.IO.File.CreateText(FileNameFull)
                LogFileText.WriteLine(SaveString)
            Else
                LogFileText = System.IO.File.AppendText(FileNameFull)
                LogFileText.WriteLine(SaveString)
            End If

            ' This line follows the data. For block files it sits after the last "</>", so
            ' LoadMyBlock passes it to SetData as the final item.
            LogFileText.WriteLine("EOF -- " & Date.Now)

            LogFileText.Close()

        Catch ex As Exception
            MsgBox("Error in SaveFile. " & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites each start-form status label as a caption plus ActStatusTime of the matching part's
    ''' OkDate, so the labels show the dates as of this call. Label7 takes the leakage date from
    ''' GEOMETRI. Label8 is filled only when ShowAll is set, and Labels 9 to 11 are always blanked.
    ''' </summary>
    Sub DrawActStatus()

        EKUB_Start_Form.Label1.Text = "Projektinformation" + ActStatusTime(ALT(1).OkDate)
        EKUB_Start_Form.Label2.Text = "Klimatdata" + ActStatusTime(CLIMATE.OkDate)
        EKUB_Start_Form.Label3.Text = "Tidplanering och torkklimat" + ActStatusTime(ALT(1).SCHEDULE.OkDate)
        EKUB_Start_Form.Label4.Text = "Byggnadens geometri" + ActStatusTime(ALT(1).GEOMETRI.OkDate)
        EKUB_Start_Form.Label5.Text = "U-värden" + ActStatusTime(ALT(1).UVAL.OkDate)
        EKUB_Start_Form.Label6.Text = "Fuktgenerering" + ActStatusTime(ALT(1).FUKT.OkDate)
        EKUB_Start_Form.Label7.Text = "Luftläckage och ventilation" + ActStatusTime(ALT(1).GEOMETRI.Leakage_OkDate)
        If EKUB_Start_Form.ShowAll = True Then
            EKUB_Start_Form.Label8.Text = "Torkutrustning" + ActStatusTime(ALT(1).MASHINEPARK.OkDate)
        Else
            EKUB_Start_Form.Label8.Text = ""
        End If

        EKUB_Start_Form.Label9.Text = ""
        EKUB_Start_Form.Label10.Text = ""
        EKUB_Start_Form.Label11.Text = ""


    End Sub
    ''' <summary>
    ''' Ger en text om varifrån Förändringen sker.
    ''' </summary>
    ''' <param name="ActDate">Tidpunkt för när något ändrades senast</param>
    ''' <returns></returns>
    Function ActStatusTime(ActDate As Date) As String
        ' 2000-01-01 12:00:00 marks a part still at its default. Any other date is shown after an
        ' arrow in VB's default Date-to-String form.
        If ActDate = CDate("2000-01-01 12:00:00") Then
            Return " (default)"
        Else
            Return " -> " & ActDate
        End If
    End Function

    ''' <summary>
    ''' Scales by powers of a thousand to three decimals with a letter suffix, testing from largest
    ''' to smallest so the first matching threshold wins. The sign comes from Value while the tests
    ''' use its magnitude, e.g. -2500 gives "-2.500k". The tests are strict, so exactly 1000 stays
    ''' "1000.000".
    ''' </summary>
    Public Function SigFormat(ByVal Value As Double) As String
        '  Formaterar Värden till följande format i 6 siffror.  Format = 0.00000

        ' Används endast för distans, ignorerar dessa tal:
        ' Pa, Hour 

        Dim TempDouble As Double = Math.Abs(Value)

        ' Only an exact zero gives "0". Tiny nonzero magnitudes fall through to the "n" branch.
        If TempDouble = 0 Then Return "0"
        If TempDouble > 1000000000000.0# Then Return Format(Value / 1000000000000.0#, "0.000T")
        If TempDouble > 1000000000.0# Then Return Format(Value / 1000000000.0#, "0.000G")
        If TempDouble > 1000000.0# Then Return Format(Value / 1000000.0#, "0.000M")
        If TempDouble > 1000.0# Then Return Format(Value / 1000.0#, "0.000k")
        ' Below 1e-7 the value is shown in units of 1e-9, e.g. 5e-8 gives "50.000n". From 1e-7 up
        ' to 1e-4 it is multiplied by 1e6 and marked "y", e.g. 0.00005 gives "50.000y".
        If TempDouble < 0.0000001 Then Return Format(Value * 1000000000.0#, "0.000n")
        If TempDouble < 0.0001 Then Return Format(Value * 1000000.0#, "0.000y")
        If TempDouble < 0.001 Then Return Format(Value * 1000.0#, "0.000m")
        ' From 0.001 up to 0.1 no suffix is added, and the extra decimals keep about three
        ' significant digits. For example, 0.005 gives "0.00500" and 0.05 gives "0.0500".
        If TempDouble < 0.01 Then Return Format(Value, "0.00000")
        If TempDouble < 0.1 Then Return Format(Value, "0.0000")

        ' This covers 0.1 up to 1000 inclusive, e.g. 12.3456 gives "12.346".
        Return Format(Value, "0.000") ' m, cm, mm, °C, mm etc
    End Function

    Sub BackUpThis(Activity As String)
        ' ----- Backupar källfilerna till E-KUB dir -------

        Dim BackupFilnamn As String
        Dim i As Integer = 1

        ' The name is built before i is incremented, so the loop stops on the first index whose
        ' file is missing. With Backup_X_1 and Backup_X_2 present, the backup goes to Backup_X_3.
        Do
            BackupFilnamn = Backuparea & "\Backup_" & Activity & "_" & i & ".E-KUB"
            i += 1
        Loop While IO.File.Exists(BackupFilnamn)

        ' The backup name is unused, so SaveProject creates the file fresh. ALT(1).FileName is not
        ' replaced by the backup name.
        SaveProject(False, True, BackupFilnamn)

        Exit Sub

    End Sub


    ''' <summary>
    ''' Builds the whole project as tagged text: fixed project fields from ALT(1), then each part's
    ''' GetSavestring under its own prefix. It writes the result to ALT(1).FileName, or to RiktadFil
    ''' when RiktadFilMode is set.
    ''' </summary>
    Sub SaveProject(SaveAsMode As Boolean, Optional ByVal RiktadFilMode As Boolean = False, Optional ByVal RiktadFil As String = "")

        ' FileVer is fixed at 6, so the version branch below is always taken.
        Dim FileVer As Integer = 6

        Dim TextLine As String
        Dim CatchPlace As String
        Dim LogFileText As System.IO.StreamWriter
        Dim FileNameFull As String
        ' An empty project name falls back to StandardDataFilNamn, so the "not selected" message
        ' appears only if that name is also empty.
        If ALT(1).FileName = "" Then ALT(1).FileName = StandardDataFilNamn

        If ALT(1).FileName <> "" Then

            If FileVer = 6 Then

                TextLine = ""
                ' CatchPlace records the current step, so the error message names the part that
                ' failed.
                CatchPlace = "Start"
                Try
                    CatchPlace = "Base variable"

                    TextLine += "<ProjectArea>" & ALT(1).ProjectArea & "</>" & EndOfLineSign
                    TextLine += "<Fastighet>" & ALT(1).Fastighet & "</>" & EndOfLineSign
                    TextLine += "<Fastighetsägare>" & ALT(1).Fastighetsägare & "</>" & EndOfLineSign
                    TextLine += "<Fastighetsbeteckning>" & ALT(1).Fastighetsbeteckning & "</>" & EndOfLineSign
                    TextLine += "<Konsulter>" & ALT(1).Konsulter & "</>" & EndOfLineSign
                    TextLine += "<Projektbeskrivning>" & ALT(1).Projektbeskrivning & "</>" & EndOfLineSign
                    TextLine += "<PlaneradeVerksamhet>" & ALT(1).PlaneradeVerksamhet & "</>" & EndOfLineSign
                    TextLine += "<TotScale>" & ALT(1).TotScale & "</>" & EndOfLineSign

                    TextLine += "<AntalBilder>" & ALT(1).AntalBilder & "</>" & EndOfLineSign
                    TextLine += "<Bild_1>" & ALT(1).Bild_1 & "</>" & EndOfLineSign
                    TextLine += "<Bild_1_BT>" & ALT(1).Bild_1_BT & "</>" & EndOfLineSign
                    TextLine += "<Bild_2>" & ALT(1).Bild_2 & "</>" & EndOfLineSign
                    TextLine += "<Bild_2_BT>" & ALT(1).Bild_2_BT & "</>" & EndOfLineSign

                    TextLine += "<OkDate>" & ALT(1).OkDate & "</>" & EndOfLineSign

                    CatchPlace = "CLIMATE saving"
                    TextLine &= CLIMATE.GetSavestring("CLIMATE")
                    CatchPlace = "UVAL saving"
                    TextLine += ALT(1).UVAL.GetSavestring("UVAL")
                    CatchPlace = "GEOMETRI saving"
                    TextLine &= ALT(1).GEOMETRI.GetSavestring("GEOMETRI")
                    CatchPlace = "HVAC saving"
                    TextLine &= ALT(1).HVAC.GetSavestring("HVAC")
                    CatchPlace = "MASHINEPARK saving"
                    TextLine &= ALT(1).MASHINEPARK.GetSavestring("MASHINEPARK")
                    CatchPlace = "SCHEDULE saving"
                    TextLine &= ALT(1).SCHEDULE.GetSavestring("SCHEDULE")
                    CatchPlace = "FUKT saving"
                    TextLine &= ALT(1).FUKT.GetSavestring("FUKT")
                    CatchPlace = "WRY saving"
                    TextLine &= ALT(1).WRY.GetSavestring("WRY")

                    CatchPlace = "END saving"

                    ' Denna filversion:

                Catch ex As Exception
                    ' After a failure, the text built up to that point is still written out below.
                    MsgBox("Cant make file data! " & CatchPlace & vbCrLf & ex.ToString)
                End Try
                ' Adds a line break after every "</>" so each value sits on its own line.
                If DataFileEasilyReadable Then TextLine = Replace(TextLine, "</>", "</>" & vbCrLf)
                If RiktadFilMode = True Then
                    FileNameFull = RiktadFil
                Else
                    FileNameFull = ALT(1).FileName
                End If

                Try
                    Try
                        If System.IO.File.Exists(FileNameFull) = True Then
                            ' Uses the same delete-or-rename rule as SaveFile. A backup target
                            ' from BackUpThis does not exist yet, so this check is skipped for it.
                            If StandardDataFilNamn_WriteOverIfPossible Or ALT(1).FileName <> StandardDataFilNamn Then
                                System.IO.File.Delete(FileNameFull)
                            Else
                                FileNameFull = getNewName(FileNameFull)
                            End If
                        End If
                    Catch ex As Exception
                        FileNameFull = CreateNewVersionOfFile(FileNameFull)

                    End Try


                    ' Efter detta ska FileNameFull innehålla den riktiga filen att skriva till.

                    If System.IO.File.Exists(FileNameFull) = False Then
                        LogFileText = System.IO.File.CreateText(FileNameFull)
                        LogFileText.WriteLine(TextLine)
                    Else
                        LogFileText = System.IO.File.AppendText(FileNameFull)
                        LogFileText.WriteLine(TextLine)
                    End If

                    LogFileText.WriteLine("EOF -- " & Date.Now)

                    LogFileText.Close()

                Catch ex As Exception
                    MsgBox("Error writing to log file. " & vbCrLf & ex.ToString)
                End Try


            End If

        Else
            MsgBox("File are not selected!")
        End If


    End Sub

    ''' <summary>
    ''' Returns the first unused name formed by placing a number after an underscore, just before
    ''' the extension. Only the last "." and the underscore and backslash nearest before it are
    ''' examined.
    ''' </summary>
    Function getNewName(ByVal File As String) As String
        Dim FilnmutanFor As Integer
        Dim UnderscorePos As Integer
        Dim SlashPos As Integer
        Dim StepNumber As Integer
        Dim StepLength As Integer
        Dim StepChar As String
        Dim Filfix As String
        Dim Filmin As String
        Dim l As Integer

        ' FilnmutanFor ends at the position of the last "." and stays 0 when there is none.
        For l = File.Length To 1 Step -1
            If Mid(File, l, 1) = "." Then
                FilnmutanFor = l
                Exit For
            End If
        Next
        Dim i As Integer
        For i = FilnmutanFor - 1 To 1 Step -1
            If Mid(File, i, 1) = "_" Then
                UnderscorePos = i
                Exit For
            End If
        Next

        Dim p2 As Integer
        For p2 = FilnmutanFor - 1 To 1 Step -1
            If Mid(File, p2, 1) = "\" Then
                SlashPos = p2
                Exit For
            End If
        Next


        ' Filfix keeps the extension with its dot, e.g. ".ekub".
        If FilnmutanFor = 0 Then
            Filfix = ""
        Else
            Filfix = Mid(File, FilnmutanFor)
        End If

        ' With no underscore, "_" and a number from 1 are added. For example, C:\p\proj.ekub gives
        ' C:\p\proj_1.ekub, or proj_2.ekub if that file exists.
        If UnderscorePos = 0 Then
            StepNumber = 0
            Filmin = Left(File, FilnmutanFor - 1) & "_"
        Else
            ' The underscore counts only when it lies after the last backslash, i.e. in the file
            ' name itself. An underscore in a folder name leads to the else branch, which adds "_"
            ' with StepNumber still 0.
            If SlashPos < UnderscorePos Then
                StepLength = FilnmutanFor - UnderscorePos - 1
                StepChar = Mid(File, UnderscorePos + 1, 1)
                ' Only the single character after the underscore is read: proj_3.ekub gives
                ' proj_4.ekub, and proj_12.ekub gives proj_2.ekub. For a non-digit the underscore
                ' itself is dropped, so proj_a.ekub gives proj1.ekub.
                If IsNumeric(StepChar) Then
                    StepNumber = CInt(Val(StepChar))
                    Filmin = Left(File, UnderscorePos)
                Else
                    StepNumber = 0
                    Filmin = Left(File, UnderscorePos - 1)
                End If
            Else
                Filmin = Left(File, FilnmutanFor - 1) & "_"
            End If

        End If

        Dim Filplus As String

        ' StepNumber is raised before each try, so numbering starts one above the found digit and
        ' climbs until a free name turns up.
        Do
            StepNumber += 1
            Filplus = Filmin & StepNumber & Filfix
        Loop While System.IO.File.Exists(Filplus)

        getNewName = Filplus

    End Function

End Module
