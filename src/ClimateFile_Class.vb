''' <summary>
''' Holds one site's outdoor climate: hourly rows read from a semicolon-separated climate file, the
''' month and year aggregates built from them, degree-hour and degree-day totals, and fallback
''' monthly defaults. Values arrive in three ways. The constructor seeds the months from built-in
''' tables, LoadClimateFiles or LoadClimateFiles2 parse a file into HourData and roll it up into
''' MonthData and YearData, and SetData restores the state that GetSavestring wrote. Temperature,
''' humidity and density values carry a phase index: 0 holds the file value, and 1, 2 and 3 are the
''' cold, normal and warm variants, matching the labels ListData prints. Zero must run before code
''' that touches HourData, DayData or YearData, because the constructor creates only the month
''' objects.
''' </summary>
Public Class ClimateFile_Class
    ''' <summary>
    ''' Separates the name part from the value in each line handed to SetData, for example
    ''' 'LineLength¤20'.
    ''' </summary>
    Private Const DataSeperator As String = "¤"
    ''' <summary>
    ''' Separates the levels of a nested name in SetData. A leading separator leaves an empty first
    ''' part, which SetData skips by taking the second part instead.
    ''' </summary>
    Private Const HeadSeperator As String = "|"
    ''' <summary>
    ''' These flags gate the copy loops in CopyOf, and Use_Day also decides whether the loaders
    ''' clear DayData first. They are saved and restored, but Zero does not reset them.
    ''' </summary>
    Public Use_Month As Boolean = True
    Public Use_Day As Boolean = False
    Public Use_Hour As Boolean = False
    ''' <summary>
    ''' Default climate file. The loaders use it when called with an empty path and store here any
    ''' path they are given. When a path does not exist, they retry the application folder plus this
    ''' value.
    ''' </summary>
    Public Klimatfil As String = My.Application.Info.DirectoryPath + "\Klimat\SvebyTyp_1991_2020\Ystad_Ystad_102102.csv"
    ''' <summary>
    ''' Saved and restored by GetSavestring and SetData; no other code in this class reads it.
    ''' </summary>
    Public OkDate As Date = "2000-01-01 12:00:00"
    Public UseOwnValues As Boolean = False
    Public Version As String = "1.1"
    Public LoadVersion As String = "0"
    ''' <summary>
    ''' 999999 is the value that Zero and the loaders put back; the loaders read no station number
    ''' from the file.
    ''' </summary>
    Public Station As Long = 999999
    Dim Head As String = "HEAD"
    ''' <summary>
    ''' Headparts stays Nothing until Zero or CopyOf assigns it, so GetVariable code 3 needs one of
    ''' those calls first.
    ''' </summary>
    Dim Headparts() As String
    ''' <summary>
    ''' Printed by ListData and saved and restored, but neither Zero nor CopyOf changes it.
    ''' </summary>
    Public TypeOfClimateFiles As String = "Sveby typiskt år 2020"
    Public DataSource As String = "sveby.se"
    Public Site As String = "Ystad"
    Public Year As String = "2024"
    ''' <summary>
    ''' -9999 marks latitude and longitude as unknown until a loader reads them from the file's
    ''' second header line.
    ''' </summary>
    Public Lattitud As Double = -9999
    Public Longitud As Double = -9999
    Public HeightOverSea As Double = 100
    ''' <summary>
    ''' Saved, restored, copied and reset to 20 by Zero; no calculation here reads it.
    ''' </summary>
    Public LineLength As Integer = 20

    ''' <summary>
    ''' Starts as a one-entry array. CopyOf replaces it only when the source holds at least two
    ''' entries.
    ''' </summary>
    Public HeadOfClimateFile() As String = {"Unset"}
    ''' <summary>
    ''' Indexed as (row 0 to 10, column 0 to 10000). SetData's Data branch fills column 1, and
    ''' CopyOf copies the whole array. The loaders declare local arrays named Data that hide this
    ''' field, so loading a file leaves it untouched.
    ''' </summary>
    Public Data(10, 10000) As Double
    Public TimestepDate As Double
    ''' <summary>
    ''' Fourteen entries, 0 to 13. GetSavestring writes this array under the name Data, and
    ''' SetData's Data branch is what reads it back.
    ''' </summary>
    Public AverageTemp(13) As Double

    ''' <summary>
    ''' Same index layout as Data. CopyOf copies it whole, and GetVariable code 14 reads it.
    ''' </summary>
    Public Lista(10, 10000) As String
    Public SiteList(500) As String
    ''' <summary>
    ''' The loaders set this from the number on the file's first line after removing '#' and spaces;
    ''' Val yields 0 when no number can be read.
    ''' </summary>
    Public SelSiteNr As Integer
    Public SelSiteId As String
    ''' <summary>
    ''' After a load this holds the last line read, and SelSiteHeaderParts holds that line's
    ''' semicolon fields.
    ''' </summary>
    Public SelSiteHeader As String
    Public SelSiteHeaderParts() As String = {"Unset"}

    ''' <summary>
    ''' Index 0 holds totals from the file temperatures, 1 and 3 those of the cold and warm
    ''' variants, and 2 a copy of 0. The _17 and _20 arrays use 17 °C and 20 °C as the base.
    ''' </summary>
    Public Gradtimmar_17(3) As Double
    Public Gradtimmar_20(3) As Double
    Public GradDagar_17(3) As Double
    Public GradDagar_20(3) As Double

    ''' <summary>
    ''' Built-in monthly defaults used by the constructor. Entry 0 is a 0 placeholder, and entries 1
    ''' to 12 are months 1 to 12 as numbered in the file's month column. The three DBT tables feed
    ''' DrybulbTemp phases 1 to 3, and the three SP tables feed RelativeHumidity phases 1 to 3.
    ''' </summary>
    Public STD_MonthData_DBT_1() As Double = {0, -0.5, -0.8, 1.6, 5.3, 10.9, 14.5, 16.2, 16, 12.3, 8.5, 4.2, 1.2}
    Public STD_MonthData_DBT_2() As Double = {0, 4.1, 4.1, 5.1, 7.4, 12.3, 16.1, 17.8, 19.1, 14.1, 10.1, 6.7, 4.1}
    Public STD_MonthData_DBT_3() As Double = {0, -6.1, -6.5, -2.1, 3.9, 9, 11.9, 14.2, 14.6, 10, 6.5, 1.9, -4.1}
    ''' <summary>
    ''' GT, AW and SRS seed GroundTemp, Windspeed and DirectNormalIrradiance; GT gives the same
    ''' value for every month.
    ''' </summary>
    Public STD_MonthData_GT() As Double = {0, 7.1, 7.1, 7.1, 7.1, 7.1, 7.1, 7.1, 7.1, 7.1, 7.1, 7.1, 7.1}
    Public STD_MonthData_AW() As Double = {0, 7.2, 6.7, 6.2, 6.7, 6.7, 5.7, 5.7, 5.1, 6.2, 6.7, 6.7, 7.2}
    Public STD_MonthData_SRS() As Double = {0, 35, 55, 69, 100, 102, 91, 100, 101, 86, 70, 49, 31}
    Public STD_MonthData_SP_1() As Double = {0, 4.4, 4.1, 4.7, 5.3, 7.1, 9.3, 10.4, 10.4, 9.1, 7.7, 6, 4.9}
    Public STD_MonthData_SP_2() As Double = {0, 5.9, 6, 6, 6.2, 8.1, 10.8, 11.4, 11.1, 10, 8.7, 7.2, 6}
    Public STD_MonthData_SP_3() As Double = {0, 2.7, 2.7, 3.5, 4.8, 6.1, 8.1, 9.4, 9.3, 7.5, 6.5, 4.9, 3.6}

    ''' <summary>
    ''' Indexed as (phase, month). calcoutdoor fills these from MonthData after MonthData.Calc has
    ''' run for that phase.
    ''' </summary>
    Public OutdoorAirDensity(3, 12) As Double
    Public DynamicViscosity(3, 12) As Double
    ''' <summary>
    ''' HourData has slots 0 to 9000 and the loaders fill from 1, so a file can hold at most 9000
    ''' data rows before the index runs past the array. LoadClimateFiles_org indexes DayData by day
    ''' of year.
    ''' </summary>
    Public HourData(9000) As MomentData_Class
    Public DayData(370) As MomentData_Class
    Public MonthData(12) As MomentData_Class
    ''' <summary>
    ''' YearData stays Nothing after construction. Zero, the loaders or CopyOf create it, while
    ''' GetSavestring, ListData and GetVariable codes 72 to 86 use it without a check.
    ''' </summary>
    Public YearData As MomentData_Class
    ''' <summary>
    ''' Saved and restored only. SEL_Count holds (phase, month) counts, and LoadClimateFiles2 clears
    ''' months 1 to 12 of it.
    ''' </summary>
    Public ConstDerive(3, 3) As Double
    Public SEL_Count(3, 12) As Integer
    ''' <summary>
    ''' toFile writes this text as the body of its output file, and it is saved and restored;
    ''' nothing in this class builds it.
    ''' </summary>
    Public DataString As String
    Public Detalj As Boolean = False


    ''' <summary>
    ''' A new MonthData array holds Nothing in every slot, so each month object is created here
    ''' before these defaults are set.
    ''' </summary>
    Sub New()
        Dim Rad As Integer = 0
        For Rad = 0 To 12
            If MonthData(Rad) Is Nothing Then MonthData(Rad) = New MomentData_Class
            ' Each default table has 13 entries, so Rad indexes months 0 to 12 directly and month
            ' 0 receives the 0 placeholders.
            If Not MonthData(Rad) Is Nothing Then MonthData(Rad).DrybulbTemp(1) = STD_MonthData_DBT_1(Rad)
            If Not MonthData(Rad) Is Nothing Then MonthData(Rad).DrybulbTemp(2) = STD_MonthData_DBT_2(Rad)
            If Not MonthData(Rad) Is Nothing Then MonthData(Rad).DrybulbTemp(3) = STD_MonthData_DBT_3(Rad)
            If Not MonthData(Rad) Is Nothing Then MonthData(Rad).RelativeHumidity(1) = STD_MonthData_SP_1(Rad)
            If Not MonthData(Rad) Is Nothing Then MonthData(Rad).RelativeHumidity(2) = STD_MonthData_SP_2(Rad)
            If Not MonthData(Rad) Is Nothing Then MonthData(Rad).RelativeHumidity(3) = STD_MonthData_SP_3(Rad)
            If Not MonthData(Rad) Is Nothing Then MonthData(Rad).GroundTemp = STD_MonthData_GT(Rad)
            If Not MonthData(Rad) Is Nothing Then MonthData(Rad).Windspeed = STD_MonthData_AW(Rad)
            If Not MonthData(Rad) Is Nothing Then MonthData(Rad).DirectNormalIrradiance = STD_MonthData_SRS(Rad)
        Next

    End Sub
    ''' <summary>
    ''' Builds the save text for this object as one '&lt;Mother..Name&gt;value&lt;/&gt;' line per
    ''' field, each followed by EndOfLineSign. Array fields go through SaveArray_D1 and
    ''' SaveArray_D2, and each month and the year append their own lines under a longer prefix such
    ''' as 'Parent..MonthData(3)'. Numbers and booleans become text through concatenation, so they
    ''' follow the current culture's formatting. On an exception it shows a message and appends the
    ''' error text to what was built so far, so the caller still receives a string.
    ''' </summary>
    Function GetSavestring(ByVal MotherName As String)
        Dim S As String = "ClimateFile_Class"
        Dim Row As Integer
        Try
            S = "<" + MotherName + "..Version>" + Version + "</>" + EndOfLineSign
            S += "<" & MotherName & "..Use_Month>" & Use_Month & "</>" & EndOfLineSign
            S += "<" & MotherName & "..Use_Day>" & Use_Day & "</>" & EndOfLineSign
            S += "<" & MotherName & "..Use_Hour>" & Use_Hour & "</>" & EndOfLineSign
            S += "<" + MotherName + "..Klimatfil>" + Klimatfil + "</>" + EndOfLineSign
            S += "<" & MotherName & "..OkDate>" & OkDate & "</>" & EndOfLineSign
            S += "<" & MotherName & "..Station>" & Station & "</>" & EndOfLineSign
            S += "<" + MotherName + "..Head>" + Head + "</>" + EndOfLineSign
            S += "<" + MotherName + "..TypeOfClimateFiles>" + TypeOfClimateFiles + "</>" + EndOfLineSign
            S += "<" + MotherName + "..DataSource>" + DataSource + "</>" + EndOfLineSign
            S += "<" + MotherName + "..Site>" + Site + "</>" + EndOfLineSign
            S += "<" + MotherName + "..Year>" + Year + "</>" + EndOfLineSign
            S += "<" & MotherName & "..Lattitud>" & Lattitud & "</>" & EndOfLineSign
            S += "<" & MotherName & "..Longitud>" & Longitud & "</>" & EndOfLineSign
            S += "<" & MotherName & "..HeightOverSea>" & HeightOverSea & "</>" & EndOfLineSign
            S += "<" & MotherName & "..LineLength>" & LineLength & "</>" & EndOfLineSign
            S += "<" & MotherName & "..UseOwnValues>" & UseOwnValues & "</>" & EndOfLineSign
            S += "<" & MotherName & "..TimestepDate>" & TimestepDate & "</>" & EndOfLineSign
            ' AverageTemp is written under the name Data with bounds 0 to 13, and SetData's Data
            ' branch restores it. The type letter goes with the argument slot the array fills;
            ' compare SEL_Count below.
            S += SaveArray_D1("D", MotherName, "Data", 0, 13, Nothing, AverageTemp, Nothing, Nothing, Nothing)

            S += "<" & MotherName & "..SelSiteNr>" & SelSiteNr & "</>" & EndOfLineSign
            S += "<" + MotherName + "..SelSiteId>" + SelSiteId + "</>" + EndOfLineSign
            S += "<" + MotherName + "..SelSiteHeader>" + SelSiteHeader + "</>" + EndOfLineSign

            S += SaveArray_D1("D", MotherName, "Gradtimmar_17", 0, 3, Nothing, Gradtimmar_17, Nothing, Nothing, Nothing)
            S += SaveArray_D1("D", MotherName, "Gradtimmar_20", 0, 3, Nothing, Gradtimmar_20, Nothing, Nothing, Nothing)
            S += SaveArray_D1("D", MotherName, "GradDagar_17", 0, 3, Nothing, GradDagar_17, Nothing, Nothing, Nothing)
            S += SaveArray_D1("D", MotherName, "GradDagar_20", 0, 3, Nothing, GradDagar_20, Nothing, Nothing, Nothing)

            ' The two-dimensional arrays are written over their full range, (phase 0 to 3, month 0
            ' to 12) for density and viscosity and 0 to 3 by 0 to 3 for ConstDerive.
            S += SaveArray_D2("D", MotherName, "OutdoorAirDensity", 0, 3, 0, 12, Nothing, OutdoorAirDensity, Nothing, Nothing, Nothing)
            S += SaveArray_D2("D", MotherName, "DynamicViscosity", 0, 3, 0, 12, Nothing, DynamicViscosity, Nothing, Nothing, Nothing)
            S += SaveArray_D2("D", MotherName, "ConstDerive", 0, 3, 0, 3, Nothing, ConstDerive, Nothing, Nothing, Nothing)
            ' SEL_Count is an Integer array, so it is passed with 'I' and sits two argument slots
            ' later than the Double arrays.
            S += SaveArray_D2("I", MotherName, "SEL_Count", 0, 3, 0, 12, Nothing, Nothing, Nothing, SEL_Count, Nothing)

            S += "<" + MotherName + "..DataString>" + DataString + "</>" + EndOfLineSign
            S += "<" & MotherName & "..Detalj>" & Detalj & "</>" & EndOfLineSign
            ' MonthData 0 to 12 exist from the constructor. YearData, however, must already have
            ' been created by Zero, a loader or CopyOf, or the next line throws and the catch
            ' reports it.
            For Row = 0 To 12
                S += MonthData(Row).GetSavestring(MotherName & "..MonthData(" & Row & ")")
            Next
            S += YearData.GetSavestring(MotherName + "..YearData")
            S += "<" + MotherName + "..SelSiteHeader>" + SelSiteHeader + "</>" + EndOfLineSign

        Catch ex As Exception
            MsgBox("Error in GetSavestring in ClimateFile_Class!" + vbCrLf + ex.ToString)
            S += vbCrLf + "Error in GetSavestring in ClimateFile_Class!" + vbCrLf + ex.ToString
        End Try
        Return S
    End Function

    ''' <summary>
    ''' Restores one saved value. The text is split at '¤' into a name path and a value; the path's
    ''' first non-empty level picks the field, and the value is converted into it. Array fields
    ''' re-read the whole text through LoadArray_D1 or LoadArray_D2 after their name is removed.
    ''' Names such as MonthData(n) or YearData are passed on to that object's SetData with the first
    ''' level stripped. Worked case: '|MonthData(3)|Windspeed¤4.2' has an empty first level, so Fas
    ''' becomes 'MonthData(3)', and MonthData(3) receives '|Windspeed¤4.2'.
    ''' </summary>
    Public Sub SetData(ByVal Text As String)
        Dim SubCode As String
        Dim SubText As String
        Dim SubHead As String
        Dim Col As Integer
        Dim Row As Integer
        Dim Temp As String = "Start up"
        Dim Fas As String = "StartUp"
        Dim A(50) As Double

        Try
            ' Text without '¤' leaves arr with a single entry, so reading arr(1) throws and the
            ' catch handles it. A line holding 'EOF -- ', the end marker toFile writes, is passed
            ' over silently there.
            Dim arr As String() = Text.Split(DataSeperator)
            SubCode = arr(0)
            SubText = arr(1)
            Dim arr2 As String() = SubCode.Split(HeadSeperator)
            Fas = arr2(0)
            If Fas = "" Then Fas = arr2(1)
            Col = 0
            Temp = "Ordernary data"
            Select Case Fas
                Case "Version"
                    Version = SubText
                Case "Use_Month"
                    ' Boolean fields take the text directly: 'True' and 'False' convert, and other
                    ' text throws into the catch below.
                    Use_Month = SubText
                Case "Use_Day"
                    Use_Day = SubText
                Case "Use_Hour"
                    Use_Hour = SubText
                Case "Klimatfil"
                    Klimatfil = SubText
                Case "OkDate"
                    OkDate = CDate(SubText)
                Case "Station"
                    ' Val reads the leading number and gives 0 for text that does not start with
                    ' one, so a bad value becomes 0 rather than an error.
                    Station = Val(SubText)
                Case "Head"
                    Head = SubText
                Case "TypeOfClimateFiles"
                    TypeOfClimateFiles = SubText
                Case "DataSource"
                    DataSource = SubText
                Case "Site"
                    Site = SubText
                Case "Year"
                    Year = SubText
                Case "Lattitud"
                    Lattitud = DVal(SubText)
                Case "Longitud"
                    Longitud = DVal(SubText)
                Case "HeightOverSea"
                    HeightOverSea = DVal(SubText)
                Case "LineLength"
                    LineLength = Val(SubText)
                Case "UseOwnValues"
                    UseOwnValues = SubText
                Case "Data"
                    ' A is a 51-entry buffer. Entries 0 to 10 go to column 1 of Data, and entries
                    ' 0 to 13 go to AverageTemp, which is how the AverageTemp lines written under
                    ' the name Data come back.
                    Text = Replace(Text, "Data" + DataSeperator, "")
                    LoadArray_D1(Text, Nothing, A, Nothing, Nothing, Nothing)
                    For Row = 0 To 10
                        Data(Row, 1) = A(Row)
                    Next
                    For Row = 0 To 13
                        AverageTemp(Row) = A(Row)
                    Next
                Case "TimestepDate"
                    TimestepDate = DVal(SubText)
                Case "AverageTemp"
                    Text = Replace(Text, "AverageTemp", "")
                    LoadArray_D1(Text, Nothing, AverageTemp, Nothing, Nothing, Nothing)
                Case "SelSiteNr"
                    SelSiteNr = Val(SubText)
                Case "SelSiteId"
                    SelSiteId = SubText
                Case "SelSiteHeader"
                    SelSiteHeader = SubText
                Case "Gradtimmar_17"
                    ' Each array branch strips 'Name¤', so the rest of the line is what
                    ' LoadArray_D1 or LoadArray_D2 parses into the existing array.
                    Text = Replace(Text, "Gradtimmar_17" + DataSeperator, "")
                    LoadArray_D1(Text, Nothing, Gradtimmar_17, Nothing, Nothing, Nothing)
                Case "Gradtimmar_20"
                    Text = Replace(Text, "Gradtimmar_20" + DataSeperator, "")
                    LoadArray_D1(Text, Nothing, Gradtimmar_20, Nothing, Nothing, Nothing)
                Case "GradDagar_17"
                    Text = Replace(Text, "GradDagar_17" + DataSeperator, "")
                    LoadArray_D1(Text, Nothing, GradDagar_17, Nothing, Nothing, Nothing)
                Case "GradDagar_20"
                    Text = Replace(Text, "GradDagar_20" + DataSeperator, "")
                    LoadArray_D1(Text, Nothing, GradDagar_20, Nothing, Nothing, Nothing)
                Case "OutdoorAirDensity"
                    Text = Replace(Text, "OutdoorAirDensity" + DataSeperator, "")
                    LoadArray_D2(Text, Nothing, OutdoorAirDensity, Nothing, Nothing, Nothing)
                Case "DynamicViscosity"
                    Text = Replace(Text, "DynamicViscosity" + DataSeperator, "")
                    LoadArray_D2(Text, Nothing, DynamicViscosity, Nothing, Nothing, Nothing)
                Case "ConstDerive"
                    Text = Replace(Text, "ConstDerive" + DataSeperator, "")
                    LoadArray_D2(Text, Nothing, ConstDerive, Nothing, Nothing, Nothing)
                Case "SEL_Count"
                    Text = Replace(Text, "SEL_Count" + DataSeperator, "")
                    LoadArray_D2(Text, Nothing, Nothing, Nothing, SEL_Count, Nothing)
                Case "DataString"
                    DataString = SubText
                Case "Detalj"
                    Detalj = SubText
                Case Else
                    ' Här kan man lägga in importvillkor för gamla data !
                    For Row = 0 To 12
                        Temp = "hämta MonthData(" & Row & ") max:" & 12
                        SubHead = "MonthData(" & Row & ")"
                        If (Fas = "MonthData(" & Row & ")") Then
                            Text = Replace(Text, SubHead + HeadSeperator, "")
                            MonthData(Row).SetData(Text)
                            Exit Sub
                        End If
                    Next
                    If (Fas = "YearData") Then
                        Text = Replace(Text, "YearData" + HeadSeperator, "")
                        YearData.SetData(Text)
                        Exit Sub
                    End If

                    ' An unmatched name is reported once: the message clears NyttFeliIndata, and
                    ' later unknown names stay silent until that flag is set again.
                    If NyttFeliIndata Then
                        MsgBox("Hittar inte " + Fas + " i class ClimateFile_Class!")
                        NyttFeliIndata = False
                    End If
            End Select

        Catch ex As Exception
            If InStr(Text, "EOF -- ") > 0 Then

            Else
                ' Temp and Fas in the message show which step was running and which name was being
                ' handled when the error came.
                MsgBox("Error in loading data in ClimateFile_Class !(" + Temp + " - " + Fas + ") " + vbCrLf + Text + vbCrLf + ex.ToString)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Derives air density and viscosity for months 0 to 12 and phases 1 to 3. MonthData.Calc runs
    ''' first for each phase, and its results are then copied into the (phase, month) arrays that
    ''' GetSavestring saves.
    ''' </summary>
    Public Sub calcoutdoor()
        Dim Row As Integer
        Dim Col As Integer
        For Row = 0 To 12
            For Col = 1 To 3
                MonthData(Row).Calc(Col)
                OutdoorAirDensity(Col, Row) = MonthData(Row).OutdoorAirDensity(Col)
                DynamicViscosity(Col, Row) = MonthData(Row).DynamicViscosity(Col)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Appends a readable summary to S rather than returning one: site, file type, 17 °C degree
    ''' days and hours, yearly mean temperature, then a table of months 1 to 12. Rows end with
    ''' vbVerticalTab and cells are separated by vbTab, so the caller splits on those. Phase 2 is
    ''' labelled the normal year, 1 the cold year and 3 the warm year. YearData must exist, because
    ''' its temperatures are read without a check.
    ''' </summary>
    Public Sub ListData(ByRef S As String)
        Dim c As Integer
        Dim d As Integer
        Dim e As Integer
        Dim f As Integer
        Dim g As Integer
        Dim h As Integer
        Dim i As Integer
        Dim j As Integer


        S += "Ort:" + Site + vbVerticalTab
        S += "Typ av klimatfil:" + TypeOfClimateFiles + vbVerticalTab
        ' Format "0" rounds to whole numbers, so a total of 3512.6 prints as 3513.
        S += "Graddagar : Normalt år=" + Format(GradDagar_17(2), "0") + " : Kallt år=" + Format(GradDagar_17(1), "0") + " : Varmt år=" + Format(GradDagar_17(3), "0") + " graddagar" + vbVerticalTab
        S += "Gradtimmar : Normalt år=" + Format(Gradtimmar_17(2), "0") + " : Kallt år=" + Format(Gradtimmar_17(1), "0") + " : Varmt år=" + Format(Gradtimmar_17(3), "0") + " gradtimmar" + vbVerticalTab
        S += "Årsmedeltemperatur = " + Format(YearData.DrybulbTemp(2), "0.0") + " (Kallt år=" + Format(YearData.DrybulbTemp(1), "0.0") + " Varmt år=" + Format(YearData.DrybulbTemp(3), "0.0") + ") °C" + vbVerticalTab

        S += "Månad" + vbTab
        For c = 1 To 12
            ' Month names come from MonthNameShort for indexes 1 to 12; month 0 is not listed.
            S += MonthNameShort(c) + vbTab
        Next
        S += vbVerticalTab
        S += "Temp Normalt år" + vbTab
        For d = 1 To 12
            S += Format(MonthData(d).DrybulbTemp(2), "0.0") + vbTab
        Next
        S += "°C" + vbVerticalTab
        S += "Temp Kallt år" + vbTab
        For e = 1 To 12
            S += Format(MonthData(e).DrybulbTemp(1), "0.0") + vbTab
        Next
        S += "°C" + vbVerticalTab
        S += "Temp Varmt år" + vbTab
        For f = 1 To 12
            S += Format(MonthData(f).DrybulbTemp(3), "0.0") + vbTab
        Next
        S += "°C" + vbVerticalTab
        ' The vapour rows follow the same 2, 1, 3 phase order as the temperature rows above.
        S += "Ånghalt Normalt år" + vbTab
        For g = 1 To 12
            S += Format(MonthData(g).Ånghalt(2), "0.0") + vbTab
        Next
        S += "g/m³" + vbVerticalTab
        S += "Ånghalt Kallt år" + vbTab
        For h = 1 To 12
            S += Format(MonthData(h).Ånghalt(1), "0.0") + vbTab
        Next
        S += "g/m³" + vbVerticalTab
        S += "Ånghalt Varmt år" + vbTab
        For i = 1 To 12
            S += Format(MonthData(i).Ånghalt(3), "0.0") + vbTab
        Next
        S += "g/m³" + vbVerticalTab
        S += "Vindhastighet" + vbTab
        For j = 1 To 12
            S += Format(MonthData(j).Windspeed, "0.0") + vbTab
        Next
        S += "m/s" + vbVerticalTab


    End Sub
    ''' <summary>
    ''' Copies another instance's climate into this one. Fixed-size arrays are copied element by
    ''' element, and hours, days, months and the year through their own CopyOf. Headparts and
    ''' SelSiteHeaderParts are assigned as references, so both instances then share those two
    ''' arrays. The Use_ flags checked are this instance's own. Version, the Use_ flags, OkDate,
    ''' TypeOfClimateFiles, the density, viscosity, ConstDerive and SEL_Count arrays, DataString and
    ''' Detalj are not copied.
    ''' </summary>
    Public Sub CopyOf(ByVal Source As ClimateFile_Class)
        Dim Rad As Integer
        Dim Col As Integer
        Dim FugtCheck As Double

        Station = Source.Station
        Head = Source.Head
        Headparts = Source.Headparts
        DataSource = Source.DataSource
        Site = Source.Site
        Klimatfil = Source.Klimatfil
        Year = Source.Year
        Lattitud = Source.Lattitud
        Longitud = Source.Longitud
        HeightOverSea = Source.HeightOverSea
        LineLength = Source.LineLength
        UseOwnValues = Source.UseOwnValues

        ' A one-entry source, such as the {"Unset"} default, leaves this side's array as it was.
        ' Source slots that are Nothing stay Nothing after the ReDim.
        If Source.HeadOfClimateFile.Count - 1 >= 1 Then
            ReDim HeadOfClimateFile(Source.HeadOfClimateFile.Count - 1)
            For Rad = 0 To Source.HeadOfClimateFile.Count - 1
                If Not Source.HeadOfClimateFile(Rad) Is Nothing Then HeadOfClimateFile(Rad) = Source.HeadOfClimateFile(Rad)
            Next
        End If
        ' Data and Lista are copied over their full 11 by 10001 range, 110,011 cells each.
        For Rad = 0 To 10
            For Col = 0 To 10000
                Data(Rad, Col) = Source.Data(Rad, Col)
                Lista(Rad, Col) = Source.Lista(Rad, Col)
            Next
        Next
        TimestepDate = Source.TimestepDate
        For Rad = 0 To 13
            AverageTemp(Rad) = Source.AverageTemp(Rad)
        Next
        For Rad = 0 To 500
            SiteList(Rad) = Source.SiteList(Rad)
        Next
        SelSiteNr = Source.SelSiteNr
        SelSiteId = Source.SelSiteId
        SelSiteHeader = Source.SelSiteHeader
        SelSiteHeaderParts = Source.SelSiteHeaderParts
        ' There is no Nothing check here, so when these flags are on, both instances need their
        ' HourData or DayData objects created, as Zero does, before copying.
        If Use_Hour Then
            For Rad = 0 To 9000
                HourData(Rad).CopyOf(Source.HourData(Rad))
            Next
        End If
        If Use_Day Then
            For Rad = 0 To 370
                DayData(Rad).CopyOf(Source.DayData(Rad))
            Next
        End If
        If Use_Month Then
            For Rad = 0 To 12
                ' Unlike hours and days, a missing month object is created first.
                If MonthData(Rad) Is Nothing Then MonthData(Rad) = New MomentData_Class
                MonthData(Rad).CopyOf(Source.MonthData(Rad))
            Next
        End If
        ' A source without YearData leaves this side's YearData as it was.
        If Not Source.YearData Is Nothing Then
            If YearData Is Nothing Then YearData = New MomentData_Class
            YearData.CopyOf(Source.YearData)
        End If
        For Rad = 0 To 3
            Gradtimmar_17(Rad) = Source.Gradtimmar_17(Rad)
            Gradtimmar_20(Rad) = Source.Gradtimmar_20(Rad)
            GradDagar_17(Rad) = Source.GradDagar_17(Rad)
            GradDagar_20(Rad) = Source.GradDagar_20(Rad)
        Next


        FugtCheck = MonthData(1).Ånghalt(1)

    End Sub

    ''' <summary>
    ''' Resets the header fields to their defaults, clears the data arrays, and creates any missing
    ''' HourData, DayData, MonthData or YearData entry before calling its Zero. After a run without
    ''' error, every slot from 0 to each array's bound holds an object. Errors are logged through
    ''' Logg rather than shown. The degree totals, the Use_ flags, the density, viscosity and
    ''' ConstDerive arrays and TypeOfClimateFiles keep their values.
    ''' </summary>
    Public Sub Zero()
        Dim Rad As Integer
        Try

            ' Zero sets Version to "1.0", while a new instance starts with "1.1".
            Version = "1.0"
            Station = 999999
            Head = "HEAD"
            Headparts = {"", ""}
            DataSource = "sveby.se"
            Site = "unset"
            ' Year is a String, so the number is stored as its text.
            Year = 2024
            Lattitud = -9999
            Longitud = -9999
            HeightOverSea = 100
            LineLength = 20
            HeadOfClimateFile = {"Unset"}
            GS.Zero_Array_2D(Data)
            TimestepDate = 0
            Array.Clear(AverageTemp, 0, AverageTemp.Length)
            GS.Zero_Array_2S(Lista)
            SelSiteNr = 0
            SelSiteId = ""
            SelSiteHeader = ""
            For Rad = 0 To 9000
                If HourData(Rad) Is Nothing Then HourData(Rad) = New MomentData_Class
                HourData(Rad).Zero()
            Next
            For Rad = 0 To 370
                If DayData(Rad) Is Nothing Then DayData(Rad) = New MomentData_Class
                DayData(Rad).Zero()
            Next
            For Rad = 0 To 12
                If MonthData(Rad) Is Nothing Then MonthData(Rad) = New MomentData_Class
                MonthData(Rad).Zero()
            Next
            If YearData Is Nothing Then YearData = New MomentData_Class

            YearData.Zero()

            GS.Zero_Array_2I(SEL_Count)

        Catch ex As Exception
            Logg("Exception", Now, "ClimateFile_Class Zero()", ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Dry-air density from the ideal gas law at standard sea-level pressure: 101325 Pa divided by
    ''' the gas constant 287.05 J/(kg·K) times the absolute temperature. At 20 °C this gives 101325
    ''' / (287.05 × 293.15) ≈ 1.204 kg/m³. At −273.15 °C the divisor is 0 and the Double result is
    ''' infinite.
    ''' </summary>
    Public Function Get_AirDensity(ByVal Temperature As Double) As Double
        Return 101325 / (287.05 * (273.15 + Temperature))
    End Function

    ''' <summary>
    ''' Relative humidity in percent, computed as vapour content over a saturation estimate H =
    ''' 1320·(1 + 0.02·T)^4 / (T + 273). At 20 °C H ≈ 17.31, so a vapour content of 8.66 gives about
    ''' 50 %. At −50 °C the factor (1 + 0.02·T) is 0, so H is 0 and the guard returns 100 instead of
    ''' dividing.
    ''' </summary>
    Public Function Get_RelHum_old(ByVal Temp As Double, ByVal Ånghalt As Double) As Double
        Dim H As Double = 1320 * ((1 + 0.02 * Temp) ^ 4) / ((Temp + 273))
        Dim retur As Double
        If Math.Abs(H) > 0.00000001 Then
            retur = Ånghalt / H * 100
        Else
            retur = 100
        End If
        Return retur
    End Function
    ''' <summary>
    ''' Inverts Get_Ånghalt by bisection. The vapour content is divided by air density to give a
    ''' mixing ratio in g/kg, and relative humidity is then searched from 100 with steps of 50, 25,
    ''' 12.5 and so on, comparing against the mixing-ratio function below. If 100 % at this
    ''' temperature still holds less vapour than asked for, OverSaturation is set and 100 is
    ''' returned at once. The loop ends when the ratio is within 0.01 g/kg or the step falls to
    ''' 0.01, which takes at most 13 passes, since 50 / 2^13 ≈ 0.006.
    ''' </summary>
    Public Function Get_RelHum(ByVal Temp As Double, ByVal Ånghalt As Double, Optional ByRef OverSaturation As Boolean = False) As Double
        Dim AirDens As Double = Get_AirDensity(Temp)
        Dim Ånghalt_To_Match As Double = Ånghalt / AirDens
        Dim Vh_X As Double
        Dim RH As Double = 100
        Dim deltaRH As Double = 50
        Vh_X = Get_X_LarsFukt(Temp, 100)


        If Vh_X < Ånghalt_To_Match Then
            OverSaturation = True
            Return 100
        End If
        Do
            Vh_X = Get_X_LarsFukt(Temp, RH)
            If Vh_X > Ånghalt_To_Match Then
                RH -= deltaRH
            Else
                RH += deltaRH
            End If
            deltaRH /= 2
        Loop While (Math.Abs(Vh_X - Ånghalt_To_Match) > 0.01) And deltaRH > 0.01
        OverSaturation = False
        Return RH
    End Function

    ''' <summary>
    ''' Vapour content per volume: the mixing ratio in g/kg from the function below times air
    ''' density in kg/m³, giving g/m³. At 20 °C and 50 %: 7.27 g/kg × 1.204 kg/m³ ≈ 8.76 g/m³.
    ''' </summary>
    Public Function Get_Ånghalt(ByVal Temp As Double, ByVal RH As Double) As Double
        Dim X As Double = Get_X_LarsFukt(Temp, RH)
        Dim AirDens As Double
        Dim Retur As Double
        AirDens = Get_AirDensity(Temp)
        Retur = 0
        Retur = X * AirDens
        Return Retur
    End Function

    ''' <summary>
    ''' Vapour content from saturation vapour pressure. Separate power fits for below 0 °C and for 0
    ''' °C and above, using the temperature divided by 100, give the pressure in Pa. The factor
    ''' 18.02 / (8314.3 · T_abs) · 1000 converts that pressure to g/m³ using water's molar mass and
    ''' the universal gas constant, and RH/100 scales the result. At 0 °C and 100 %: 288.68 ·
    ''' 1.098^8.02 ≈ 611 Pa, times about 0.00794, gives roughly 4.85 g/m³.
    ''' </summary>
    Public Function Get_Ånghalt_old(ByVal Temp As Double, ByVal RH As Double) As Double
        Dim Humidity As Double
        Dim DryBulbTemp As Double
        Dim SatVapPres As Double

        Humidity = RH / 100.0
        DryBulbTemp = Temp / 100

        SatVapPres = 0
        If Temp < 0.0 Then
            SatVapPres = (4.689 * (1.486 + DryBulbTemp) ^ 12.3) * ((18.02 / (8314.3 * (273.15 + Temp))) * 1000)
        Else
            SatVapPres = (288.68 * (1.098 + DryBulbTemp) ^ 8.02) * ((18.02 / (8314.3 * (273.15 + Temp))) * 1000)
        End If
        Return SatVapPres * Humidity
    End Function

    ''' <summary>
    ''' Mixing ratio of moist air in g/kg. A Magnus-type formula, 6.1 · 10^(7.45·T / (235 + T)),
    ''' gives the saturation pressure in mbar; the vapour pressure is RH/100 of that, and the ratio
    ''' is 0.622 · p_v / (1013 − p_v) · 1000 at a fixed 1013 mbar total pressure. At 20 °C and 50 %:
    ''' Pg ≈ 23.42 mbar, p_v ≈ 11.71 mbar and X ≈ 7.27 g/kg.
    ''' </summary>
    Public Function Get_X_LarsFukt(ByVal Temp As Double, ByVal RH As Double)
        Dim cp_Luft As Double = 1.006 'kJ/kg*K
        Dim cp_Vatten As Double = 4.18 'kJ/kg*K
        Dim cp_Ånga As Double = 1.86 'kJ/kg*K
        Dim R_Vatten As Double = 2500 'kJ/kg
        Dim p As Double = 1013 'mbar
        Dim Pg As Double = 6.1 * 10 ^ (7.45 * Temp / (235 + Temp))
        Dim P_ånga As Double = (RH / 100) * Pg
        Dim T_Dagg As Double = (-235 * Math.Log(P_ånga / 6.1)) / (Math.Log(P_ånga / 6.1) - 7.45)
        Dim X As Double = (0.622 * P_ånga) / (p - P_ånga) * 1000 ' g/kg

        Return X
    End Function

    ''' <summary>
    ''' Linear fit for the dynamic viscosity of air in Pa·s; at 20 °C it gives (17.1 + 0.98) / 10^6
    ''' ≈ 1.81e-5.
    ''' </summary>
    Public Function Get_DynamicViscosity(ByVal Temperature As Double) As Double
        Return (17.1 + 0.049 * Temperature) / 1000000
    End Function

    Public Sub Load(Optional ByVal Filename As String = "")

        Try

        Catch ex As Exception
            MsgBox("Error writing to log file. " + vbCrLf + ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Writes DataString to a fixed text file in the user's Documents folder, deleting any earlier
    ''' copy first. The file ends with an 'EOF -- ' line stamped with the current time, which
    ''' SetData treats as an end marker rather than an error. The End statement at the close stops
    ''' the whole application, so no code after a call to this method runs.
    ''' </summary>
    Public Sub toFile()
        Dim TextLine As String = ""
        Dim objWriter As System.IO.StreamWriter
        Dim filePath As String
        Try


        Catch ex As Exception
            MsgBox("Cant make file data! " + vbCrLf + ex.ToString)
        End Try
        DecodeText(TextLine)
        filePath = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\E-KUB.TXT"

        Try
            If System.IO.File.Exists(filePath) = True Then
                System.IO.File.Delete(filePath)
            End If
            If Not System.IO.File.Exists(filePath) Then
                objWriter = System.IO.File.CreateText(filePath)
                objWriter.WriteLine(DataString)
            Else
                objWriter = System.IO.File.AppendText(filePath)
            End If
            objWriter.WriteLine("EOF -- " & Now)
            objWriter.Close()
        Catch ex As Exception
            MsgBox("Error writing to log file. " & vbCrLf + ex.ToString)
        End Try
        End
    End Sub


    Public Function GetVariable_Code() As Integer
        Return 0
    End Function
    Public Function NewRows() As String
        Return Nothing
    End Function

    Public Function DeltaTemp(ByVal Fas As Integer, ByVal Month As Integer) As Double
        Return 0
    End Function

    Public Sub print()

    End Sub

    ''' <summary>
    ''' Calls Zero on days 0 to 370 without a Nothing check, so Zero must have created DayData
    ''' first, or the first slot throws.
    ''' </summary>
    Public Sub Clear_Day()
        Dim d As Integer
        For d = 0 To 370
            DayData(d).Zero()
        Next
    End Sub
    ''' <summary>
    ''' Unlike Clear_Day, this creates a month object when the slot is empty, so it works right
    ''' after construction.
    ''' </summary>
    Public Sub Clear_Month()
        Dim d As Integer
        For d = 0 To 12
            If MonthData(d) Is Nothing Then MonthData(d) = New MomentData_Class
            MonthData(d).Zero()
        Next
    End Sub
    ''' <summary>
    ''' Reads an hourly climate file and derives cold, normal and warm variants from it. Zero runs
    ''' first: it clears earlier data and creates the HourData objects that the marking loop below
    ''' writes to. Two header lines give the site number and the site, year, position and height.
    ''' Each later line whose first field is numeric becomes one HourData row, starting at 1. After
    ''' reading, degree totals are built, every other hour below 17 °C is shifted to form the cold
    ''' and warm phases, months and the year are rolled up, and degree totals are rebuilt for phases
    ''' 1 and 3.
    ''' </summary>
    Public Sub LoadClimateFiles(Optional ByVal FilePath As String = "", Optional ByVal SiteIn As String = "")
        Dim HourCount As Integer
        Dim iMonth As Integer = 0
        Dim D01 As Integer
        Dim Row As Integer
        Dim Col As Integer 'Month
        Dim Line As String
        Dim Temp As String 'Temp variabel för delstrings
        Dim Data() As String
        Dim StartDate As Date = Now
        Dim DayNr As Long = 0
        Dim FuktCheck As String = ""
        Dim ProgramMode As Integer = 1

        Zero()

        If Not SiteIn = "" Then Site = SiteIn

        If Use_Day Then Clear_Day()
        Clear_Month()
        ' Paths that use the short folder name are rewritten to the long one used by the default
        ' Klimatfil.
        FilePath = Replace(FilePath, "SvebyTyp_91_20", "SvebyTyp_1991_2020")
        If FilePath = "" Then FilePath = Klimatfil Else Klimatfil = FilePath
        ' A path that does not exist is retried as the application folder plus Klimatfil, which
        ' now holds the given path, so a relative path is looked up under the application folder.
        If Not System.IO.File.Exists(FilePath) Then FilePath = My.Application.Info.DirectoryPath + Klimatfil
        If System.IO.File.Exists(FilePath) Then

            Dim readerIn As New System.IO.StreamReader(FilePath)
            Try
                Temp = readerIn.ReadLine
                Temp = Temp.Replace("#", "")
                Temp = Temp.Replace(" ", "")
                ' The first line holds the site number; '#' and spaces are removed before Val
                ' reads it.
                SelSiteNr = Val(Temp)
                Temp = readerIn.ReadLine
                ' Fields of the second line are taken by position after splitting on single
                ' spaces. For a line shaped like the sample Site text in SiteMain, preceded by one
                ' token such as '#', index 1 is the place, 2 the year, 4 and 5 latitude and
                ' longitude, and 11 the height. Double spaces would add empty fields and shift
                ' these positions.
                Dim Parts() As String = Temp.Split(" ")

                Version = "1.0"
                Station = 999999
                Head = "HEAD"
                Site = Parts(1) 'Ort
                Year = Parts(2) 'Year
                Lattitud = DVal(Parts(4)) 'Lattitud
                Longitud = DVal(Parts(5)) 'Longitud
                HeightOverSea = DVal(Parts(11)) 'HeightOverSea

                SelSiteId = Site
                Row = 1
                Dim DrybulbTemp As Double
                Dim DrybulbTemp_First744 As Double
                Dim DrybulbTemp_First744_Count As Integer
                DrybulbTemp_First744 = 0
                DrybulbTemp = 0
                DrybulbTemp_First744_Count = 0
                Dim HourData_Backup As New MomentData_Class
                ' Marks the file temperature of slots 0 to 9000 as -9999, so slots past the last
                ' data row keep that value. This relies on Zero having created all 9001 objects.
                For Col = 0 To 9000
                    HourData(Col).DrybulbTemp(0) = -9999
                Next
                Do
                    SelSiteHeader = readerIn.ReadLine
                    SelSiteHeaderParts = SelSiteHeader.Split(";")
                    ' Only lines whose first field is numeric are data, so the column header line
                    ' is skipped. Field order is year, month, day, hour, wind direction, wind
                    ' speed, temperature, relative humidity and cloud cover, then global, direct
                    ' normal and diffuse irradiance, as in the header sample in SiteMain. A line
                    ' with fewer than twelve fields throws on the later reads.
                    If IsNumeric(SelSiteHeaderParts(0)) Then
                        If HourData(Row) Is Nothing Then HourData(Row) = New MomentData_Class
                        HourData(Row).Year = Val(SelSiteHeaderParts(0))
                        HourData(Row).Month = Val(SelSiteHeaderParts(1))
                        HourData(Row).Day = Val(SelSiteHeaderParts(2))
                        HourData(Row).Hour = Val(SelSiteHeaderParts(3))

                        ' CDate parses the year-month-day text, so an impossible date throws here;
                        ' with no Catch in this method, the load stops.
                        StartDate = CDate(HourData(Row).Year & "-" & HourData(Row).Month & "-" & HourData(Row).Day)

                        iMonth = HourData(Row).Month
                        HourData(Row).Winddirection = DVal(SelSiteHeaderParts(4))   'Grader =1 decimal
                        HourData(Row).Windspeed = DVal(SelSiteHeaderParts(5))   'm/s =1 decimal
                        HourData(Row).DrybulbTemp(0) = DVal(SelSiteHeaderParts(6))  '°C =1 decimal
                        ' Rows 1 to 744 are 31 days of 24 hours.
                        If Row < 745 Then
                            DrybulbTemp_First744 += HourData(Row).DrybulbTemp(0)
                            DrybulbTemp_First744_Count += 1
                        End If
                        HourData(Row).RelativeHumidity(0) = DVal(SelSiteHeaderParts(7))    '% =0 decimal
                        ' Vapour content and air density for phase 0 are derived from the
                        ' temperature and humidity just stored, so these calls must follow those
                        ' two assignments.
                        HourData(Row).Calc_Ånghalt(0)
                        HourData(Row).Calc_OutdoorAirDensity(0)
                        HourData(Row).TotalCloudCover = DVal(SelSiteHeaderParts(8))             '=0 decimal
                        HourData(Row).GlobalHorizontalIrradiance = DVal(SelSiteHeaderParts(9))  '=0 decimal
                        HourData(Row).DirectNormalIrradiance = DVal(SelSiteHeaderParts(10)) ' sunhöjdsberoende normalriktad strålning
                        HourData(Row).DiffuseHorizontalIrradiance = DVal(SelSiteHeaderParts(11))   '=0 decimal 

                        HourData(Row).Counter = 1

                        Row += 1
                    End If
                Loop Until readerIn.EndOfStream

                ' With no data rows the count is 0, and the Double division yields NaN rather than
                ' an error.
                DrybulbTemp = DrybulbTemp_First744 / DrybulbTemp_First744_Count
                ' D01 is the number of data rows read, which is also the last filled HourData
                ' index.
                D01 = Row - 1


                Dim List As New ArrayList
                Dim RowDif_Avstavd As Integer = 0
                Dim K_Jämn_Avstavd As Integer = 0
                Dim DirectBeam_At_DrybulbTemp(2, 12) As Double
                Dim k1 As Double = 1.55 'gradtimmar
                Dim k2 As Double = 29.45 'gradtimmar
                Dim DrybulbTemp_From_HourData As Double = 0
                Dim DT As Double = 0
                Dim RH As Double = 0
                Dim k3 As Double
                Dim k4 As Double
                Dim K_Jämn As Integer
                Dim DrybulbTemp_Akamulator As Double
                Gradtimmar_17(0) = 0
                Gradtimmar_20(0) = 0
                DrybulbTemp_Akamulator = 0
                GradDagar_17(0) = 0
                GradDagar_20(0) = 0
                ' Degree hours add each hour's shortfall below the base: an hour at −3 °C adds 20
                ' to the 17 °C total and 23 to the 20 °C total. Degree days sum the hourly values
                ' and, at hour 23, compare their mean over 24 with the base, so the file must give
                ' complete days of 24 rows ending at hour 23.
                For Row = 1 To D01
                    If HourData(Row).DrybulbTemp(0) < 17 Then
                        Gradtimmar_17(0) += (17 - HourData(Row).DrybulbTemp(0))
                    End If
                    If HourData(Row).DrybulbTemp(0) < 20 Then
                        Gradtimmar_20(0) += (20 - HourData(Row).DrybulbTemp(0))
                    End If
                    DrybulbTemp_Akamulator += HourData(Row).DrybulbTemp(0)
                    If HourData(Row).Hour = 23 Then
                        DrybulbTemp_Akamulator /= 24
                        If DrybulbTemp_Akamulator < 17 Then GradDagar_17(0) += 17 - DrybulbTemp_Akamulator
                        If DrybulbTemp_Akamulator < 20 Then GradDagar_20(0) += 20 - DrybulbTemp_Akamulator
                        DrybulbTemp_Akamulator = 0
                    End If
                Next

                k3 = Gradtimmar_17(0) * 1.05
                k4 = Gradtimmar_17(0) * 0.95

                ' K_Jämn starts at 1, so the first hour below 17 °C goes to SetSameOutdoorClimate
                ' and the second is shifted, alternating from then on. Hours at 17 °C or above go
                ' to SetSameOutdoorClimate and do not change the alternation.
                K_Jämn = 1 '10%
                For Row = 1 To D01
                    If HourData(Row).DrybulbTemp(0) < 17 Then
                        If K_Jämn = 0 Then
                            ' The cold and warm temperatures scale the distance to 17 °C by 1.1
                            ' and 0.9: 17 − (−1.7 + 1.1·T) = 1.1·(17 − T), and 17 − (1.7 + 0.9·T)
                            ' = 0.9·(17 − T). At 7 °C the three phases become 6.0, 7 and 8.0, so
                            ' each shifted hour counts 10 % more or 10 % fewer degree hours.
                            HourData(Row).DrybulbTemp(1) = (-1.7 + HourData(Row).DrybulbTemp(0) * 1.1)
                            HourData(Row).DrybulbTemp(2) = HourData(Row).DrybulbTemp(0)
                            HourData(Row).DrybulbTemp(3) = (1.7 + HourData(Row).DrybulbTemp(0) * 0.9)

                            ' Vapour content and relative humidity move 5 % down for the cold
                            ' phase and 5 % up for the warm one; air density is copied unchanged
                            ' to all three phases.
                            HourData(Row).Ånghalt(1) = HourData(Row).Ånghalt(0) * 0.95
                            HourData(Row).Ånghalt(2) = HourData(Row).Ånghalt(0)
                            HourData(Row).Ånghalt(3) = HourData(Row).Ånghalt(0) * 1.05

                            HourData(Row).RelativeHumidity(1) = HourData(Row).RelativeHumidity(0) * 0.95
                            HourData(Row).RelativeHumidity(2) = HourData(Row).RelativeHumidity(0)
                            HourData(Row).RelativeHumidity(3) = HourData(Row).RelativeHumidity(0) * 1.05

                            HourData(Row).OutdoorAirDensity(1) = HourData(Row).OutdoorAirDensity(0)
                            HourData(Row).OutdoorAirDensity(2) = HourData(Row).OutdoorAirDensity(0)
                            HourData(Row).OutdoorAirDensity(3) = HourData(Row).OutdoorAirDensity(0)

                            K_Jämn = 1
                        Else
                            HourData(Row).SetSameOutdoorClimate(HourData(Row), 0)
                            K_Jämn = 0
                        End If

                    Else
                        HourData(Row).SetSameOutdoorClimate(HourData(Row), 0)
                    End If
                Next

                ' This Data is the local String array declared at the top of the method, which
                ' hides the class field of the same name. Its 9001 slots let each row index up to
                ' 9000 hold a text trace.
                Data = New String(9000) {}
                For Col = 1 To 12
                    If MonthData(Col) Is Nothing Then MonthData(Col) = New MomentData_Class
                    MonthData(Col).Zero()
                Next

                Dim DrybulbTemp_In_Mounth As Double
                Dim DrybulbTemp_Month As Double
                DrybulbTemp_In_Mounth = 0
                For Row = 1 To D01
                    HourCount += 1
                    Col = HourData(Row).Month
                    ' The trace holds the four phase temperatures times ten with no decimals, so
                    ' −3.4 °C becomes −34, followed by '|+|' and the month-1 phase values divided
                    ' by the running hour count.
                    Data(Row) = "" + _
                                Format(HourData(Row).DrybulbTemp(0) * 10, "0") + "|" + _
                                Format(HourData(Row).DrybulbTemp(1) * 10, "0") + "|" + _
                                Format(HourData(Row).DrybulbTemp(2) * 10, "0") + "|" + _
                                Format(HourData(Row).DrybulbTemp(3) * 10, "0") + "|+|"

                    ' Each hour goes to its month's Add; Recount runs on the months only after all
                    ' rows are in.
                    MonthData(Col).Add(HourData(Row)) 'Add row to colomn (month)
                    DrybulbTemp_In_Mounth += HourData(Row).DrybulbTemp(0)
                    Data(Row) += Format(MonthData(1).DrybulbTemp(1) / HourCount * 10, "0") + "|" + _
                                 Format(MonthData(1).DrybulbTemp(2) / HourCount * 10, "0") + "|" + _
                                 Format(MonthData(1).DrybulbTemp(3) / HourCount * 10, "0") + "->" + _
                                 Format(MonthData(Col).Counter, "0")

                    DrybulbTemp_Month = DrybulbTemp_In_Mounth / HourCount
                Next

                For Col = 1 To 12
                    MonthData(Col).Recount()
                Next

                Dim FirstMonthTemp As Double
                FirstMonthTemp = MonthData(1).DrybulbTemp(2)


                ' The cold-phase totals repeat the degree calculation on DrybulbTemp(1). The
                ' accumulator starts at zero here when the phase 0 pass ended on an hour 23.
                GradDagar_17(1) = 0
                GradDagar_20(1) = 0
                Gradtimmar_17(1) = 0
                Gradtimmar_20(1) = 0
                For Row = 1 To D01

                    If HourData(Row).DrybulbTemp(1) < 17 Then
                        Gradtimmar_17(1) += (17 - HourData(Row).DrybulbTemp(1))
                    End If
                    If HourData(Row).DrybulbTemp(1) < 20 Then
                        Gradtimmar_20(1) += (20 - HourData(Row).DrybulbTemp(1))
                    End If
                    DrybulbTemp_Akamulator += HourData(Row).DrybulbTemp(1)
                    If HourData(Row).Hour = 23 Then
                        DrybulbTemp_Akamulator /= 24
                        If DrybulbTemp_Akamulator < 17 Then GradDagar_17(1) += 17 - DrybulbTemp_Akamulator
                        If DrybulbTemp_Akamulator < 20 Then GradDagar_20(1) += 20 - DrybulbTemp_Akamulator
                        DrybulbTemp_Akamulator = 0
                    End If
                Next
                ' The normal phase takes the phase 0 totals without recomputing them.
                GradDagar_17(2) = GradDagar_17(0)
                GradDagar_20(2) = GradDagar_20(0)
                Gradtimmar_17(2) = Gradtimmar_17(0)
                Gradtimmar_20(2) = Gradtimmar_20(0)

                GradDagar_17(3) = 0
                GradDagar_20(3) = 0
                Gradtimmar_17(3) = 0
                Gradtimmar_20(3) = 0
                For Row = 1 To D01

                    If HourData(Row).DrybulbTemp(3) < 17 Then
                        Gradtimmar_17(3) += (17 - HourData(Row).DrybulbTemp(3))
                    End If
                    If HourData(Row).DrybulbTemp(3) < 20 Then
                        Gradtimmar_20(3) += (20 - HourData(Row).DrybulbTemp(3))
                    End If
                    DrybulbTemp_Akamulator += HourData(Row).DrybulbTemp(3)
                    If HourData(Row).Hour = 23 Then
                        DrybulbTemp_Akamulator /= 24
                        If DrybulbTemp_Akamulator < 17 Then GradDagar_17(3) += 17 - DrybulbTemp_Akamulator
                        If DrybulbTemp_Akamulator < 20 Then GradDagar_20(3) += 20 - DrybulbTemp_Akamulator
                        DrybulbTemp_Akamulator = 0
                    End If
                Next


                ' The year is rebuilt from months 1 to 12 only; month 0 is left out.
                If YearData Is Nothing Then YearData = New MomentData_Class
                YearData.Zero()
                For Col = 1 To 12
                    YearData.Add(MonthData(Col))
                Next
                YearData.Recount()
            Finally
                ' Finally disposes the reader whether the load succeeds or fails; with no Catch,
                ' an exception still reaches the caller.
                If Not readerIn Is Nothing Then
                    readerIn.Dispose()
                End If

            End Try

            Site = Site
        Else
            ' A missing file is reported in a message box, and the fields keep the values Zero
            ' gave them.
            MsgBox("Fil:" + FilePath + vbCrLf + "Finns ej!")
        End If
        Line = "Korrigeringen är gjord genom att varannan av de dagar soim har en temp under 17 grader höjs eller sänks " +
          "så att temperaturskillnaden mot 17 grader är 10% mindre alternativt större. Detta gör att gradtimmarna " +
          "ändras 5% upp alternativt ned från klimatfilens gradtimmar."
    End Sub
    ''' <summary>
    ''' An alternative loader that builds the cold, normal and warm phases from a per-month ranking
    ''' by temperature rather than by shifting hours. It does not call Zero, so earlier HourData
    ''' content remains past the last row read, and missing HourData objects are created on demand.
    ''' Hours are read as in LoadClimateFiles, added to their month as they come, and rolled up into
    ''' months and the year. Each month's hours are then ranked by temperature and fed to AddPoint
    ''' per phase before CalcPoints.
    ''' </summary>
    Public Sub LoadClimateFiles2(Optional ByVal FilePath As String = "", Optional ByVal SiteIn As String = "")
        Dim iMonth As Integer = 0
        Dim D01 As Integer
        Dim Row As Integer
        Dim Col As Integer 'Month
        Dim Fas As Integer
        Dim Temp As String 'Temp variabel för delstrings
        Dim StartDate As Date = Now
        Dim DayNr As Long = 0
        Dim FuktCheck As String = ""
        Dim ProgramMode As Integer = 1
        Dim DummyFuktFas As String = "Temp"

        If Not SiteIn = "" Then Site = SiteIn

        ' Clear_Day has no Nothing check, so with Use_Day on, Zero must have run at some earlier
        ' point.
        If Use_Day Then Clear_Day()
        Clear_Month()
        FilePath = Replace(FilePath, "SvebyTyp_91_20", "SvebyTyp_1991_2020")
        If FilePath = "" Then FilePath = Klimatfil Else Klimatfil = FilePath
        If Not System.IO.File.Exists(FilePath) Then FilePath = My.Application.Info.DirectoryPath + Klimatfil
        If System.IO.File.Exists(FilePath) Then

            Dim readerIn As New System.IO.StreamReader(FilePath)
            Try
                Temp = readerIn.ReadLine
                Temp = Temp.Replace("#", "")
                Temp = Temp.Replace(" ", "")
                SelSiteNr = Val(Temp)
                Temp = readerIn.ReadLine
                Dim Parts() As String = Temp.Split(" ")

                Version = "1.0"
                Station = 999999
                Head = "HEAD"
                Site = Parts(1) 'Ort
                Year = Parts(2) 'Year
                Lattitud = DVal(Parts(4)) 'Lattitud
                Longitud = DVal(Parts(5)) 'Longitud
                HeightOverSea = DVal(Parts(11)) 'HeightOverSea

                SelSiteId = Site
                Row = 1
                Dim HourData_Backup As New MomentData_Class
                Do
                    SelSiteHeader = readerIn.ReadLine
                    SelSiteHeaderParts = SelSiteHeader.Split(";")
                    If IsNumeric(SelSiteHeaderParts(0)) Then
                        If HourData(Row) Is Nothing Then HourData(Row) = New MomentData_Class
                        HourData(Row).Year = Val(SelSiteHeaderParts(0))
                        HourData(Row).Month = Val(SelSiteHeaderParts(1))
                        HourData(Row).Day = Val(SelSiteHeaderParts(2))
                        HourData(Row).Hour = Val(SelSiteHeaderParts(3))

                        StartDate = CDate(HourData(Row).Year & "-" & HourData(Row).Month & "-" & HourData(Row).Day)

                        iMonth = HourData(Row).Month
                        HourData(Row).Winddirection = DVal(SelSiteHeaderParts(4))   'Grader =1 decimal
                        HourData(Row).Windspeed = DVal(SelSiteHeaderParts(5))   'm/s =1 decimal
                        HourData(Row).DrybulbTemp(0) = DVal(SelSiteHeaderParts(6))  '°C =1 decimal
                        HourData(Row).RelativeHumidity(0) = DVal(SelSiteHeaderParts(7))    '% =0 decimal
                        HourData(Row).Calc_Ånghalt(0)
                        HourData(Row).TotalCloudCover = DVal(SelSiteHeaderParts(8))             '=0 decimal
                        HourData(Row).GlobalHorizontalIrradiance = DVal(SelSiteHeaderParts(9))  '=0 decimal
                        HourData(Row).DirectNormalIrradiance = DVal(SelSiteHeaderParts(10)) ' sunhöjdsberoende normalriktad strålning
                        HourData(Row).DiffuseHorizontalIrradiance = DVal(SelSiteHeaderParts(11))   '=0 decimal 


                        HourData(Row).Counter = 1
                        ' Hours go to their month as they are read, so the monthly sums build up
                        ' during the read loop itself.
                        If MonthData(iMonth) Is Nothing Then MonthData(iMonth) = New MomentData_Class
                        MonthData(iMonth).Add(HourData(Row))

                        Row += 1
                    End If
                Loop Until readerIn.EndOfStream
                D01 = Row - 1

                If YearData Is Nothing Then YearData = New MomentData_Class
                YearData.Zero()
                ' Each month is added to the year before its own Recount in the same pass, so
                ' YearData receives the month as it stands before recounting.
                For iMonth = 1 To 12
                    YearData.Add(MonthData(iMonth))
                    MonthData(iMonth).Recount()
                Next
                YearData.Recount()
                ' Phase temperatures and SEL_Count for months 1 to 12 are cleared so that AddPoint
                ' and CalcPoints below build them afresh.
                For iMonth = 1 To 12
                    MonthData(iMonth).DrybulbTemp(1) = 0
                    MonthData(iMonth).DrybulbTemp(2) = 0
                    MonthData(iMonth).DrybulbTemp(3) = 0
                    SEL_Count(0, iMonth) = 0
                    SEL_Count(1, iMonth) = 0
                    SEL_Count(2, iMonth) = 0
                    SEL_Count(3, iMonth) = 0
                Next

                Dim List As New ArrayList
                Dim RowDif_Avstavd As Integer = 0
                Dim K_Jämn_Avstavd As Integer = 0
                Dim DirectBeam_At_DrybulbTemp(2, 12) As Double
                Dim k1 As Double = 1.55 'gradtimmar
                Dim k2 As Double = 29.45 'gradtimmar
                Dim RH As Double = 0
                Dim DrybulbTemp As Double = 0
                Dim DrybulbTemp_From_HourData As Double = 0
                Dim IA_Count As Integer
                Dim IP_Count As Integer
                Dim c As Integer
                Dim x As Integer
                Dim delta As Double
                Dim k3 As Double
                Dim k4 As Double
                Dim DT As Double
                Dim Percentile As Long
                c = 1
                ' A local Single array that hides the class field of the same name. Rows 1 to 5
                ' hold a running index, temperature, wind speed, relative humidity and vapour
                ' content for one month's hours.
                Dim Data(5, 9000) As Single
                Dim aft(4) As Double
                Dim aftIndex As Integer
                Dim KC As Integer
                For Col = 1 To 12
                    c = 1
                    List.Clear()
                    MonthData(Col).Counter_1 = 0
                    ' c counts the month's hours from 1 and ends one past the last of them.
                    For Row = 1 To D01
                        If HourData(Row).Month = Col Then
                            Data(1, c) = c
                            Data(2, c) = HourData(Row).DrybulbTemp(0)
                            Data(3, c) = HourData(Row).Windspeed
                            Data(4, c) = HourData(Row).RelativeHumidity(0)
                            Data(5, c) = HourData(Row).Ånghalt(0)
                            ' The sort key packs the row number into the decimals below the
                            ' rounded temperature, so the row can be recovered after sorting. For
                            ' −3.46 °C in row 1500 the key is −3.5 − 0.0015 = −3.5015. Giving the
                            ' fraction the temperature's sign keeps it on the same side of the
                            ' value. With at most 9000 rows the fraction stays below 0.009, too
                            ' small to change the one-decimal rounding used to read it back.
                            List.Add(Math.Round(HourData(Row).DrybulbTemp(0), 1) + If(HourData(Row).DrybulbTemp(0) < 0, -Row, Row) / 1000000)
                            MonthData(Col).Counter_1 += 1
                            c += 1
                        End If
                    Next
                    ' DummyFuktFas is set to "Temp" at the start of the method, so this block runs
                    ' for each month.
                    If DummyFuktFas = "Temp" Then

                        For x = 1 To c
                            delta = quicksort_2(Data, 2, c, True, x)
                            If delta > 0.1 Then x = x
                        Next
                        k3 = quicksort_2(Data, 2, c, True, 50)
                        k4 = quicksort_2(Data, 2, c, True, 200)
                        aft(0) = 0
                        aft(1) = 0
                        aft(2) = 0
                        IA_Count = 1
                        IP_Count = 1
                        ' IA_Count starts at 1 and reaches 5 at KC = 5, 10, 15 and so on. There,
                        ' CopyList copies that column over the one before it and the count
                        ' restarts.
                        For KC = 1 To c
                            aft(0) += 1
                            aft(1) += Data(2, KC)
                            If IA_Count >= 5 Then
                                CopyList(Data, KC, KC - IP_Count)
                                IA_Count = 0
                            End If
                            aft(2) += Data(2, KC)
                            IA_Count += 1
                        Next
                        aft(3) = aft(1) / aft(0)
                        aft(4) = aft(2) / aft(0)
                    End If

                    ' These are the 80 % and 20 % positions of the month's sorted hours. For a
                    ' 744-hour month they are 595.2 and 148.8, so ranks 1 to 148 are the coldest
                    ' fifth and ranks 596 to 744 the warmest.
                    k1 = 0.8 * MonthData(Col).Counter_1
                    k2 = 0.2 * MonthData(Col).Counter_1
                    ' ArrayList.Sort orders the Double keys ascending, so the coldest hours come
                    ' first. Equal rounded temperatures keep row order above zero and reverse row
                    ' order below zero.
                    List.Sort()
                    Percentile = 0
                    MonthData(Col).ZeroPoints()
                    For Each item As Double In List
                        Percentile += 1
                        ' DT is the key rounded back to one decimal, and the remainder times 10^6
                        ' restores the row: |−3.5015 + 3.5| · 10^6 = 1500. That row's relative
                        ' humidity is then paired with the temperature.
                        DT = DVal(Format(item, "0.0"))
                        aftIndex = Val(Format(Math.Abs((item - DT) * 1000000), "0"))
                        RH = HourData(aftIndex).RelativeHumidity(0)
                        ' Phase 2 takes every hour. Phase 3 skips every other hour among the
                        ' coldest fifth and takes every hour above it; phase 1 takes every hour
                        ' below the warmest fifth and every other hour within it. The two toggles
                        ' are not reset between months, so their alternation carries on from the
                        ' previous month.
                        MonthData(Col).AddPoint(2, DT, RH)
                        If Percentile < k2 Then
                            If K_Jämn_Avstavd = 0 Then
                                MonthData(Col).AddPoint(3, DT, RH)
                                K_Jämn_Avstavd = 1
                            Else
                                K_Jämn_Avstavd = 0
                            End If
                        Else
                            MonthData(Col).AddPoint(3, DT, RH)
                        End If
                        If Percentile > k1 Then
                            If RowDif_Avstavd = 0 Then
                                MonthData(Col).AddPoint(1, DT, RH)
                                RowDif_Avstavd = 1
                            Else
                                RowDif_Avstavd = 0
                            End If
                        Else
                            MonthData(Col).AddPoint(1, DT, RH) 'Add one ponet for each item and update "LastFound" and "LastFind"
                        End If
                    Next
                    MonthData(Col).CalcPoints()
                Next
                ' Yearly phase temperatures are the unweighted mean of months 1 to 12, so a 28-day
                ' month counts as much as a 31-day one.
                For Fas = 1 To 3
                    YearData.DrybulbTemp(Fas) = 0
                    For iMonth = 1 To 12
                        YearData.DrybulbTemp(Fas) += MonthData(iMonth).DrybulbTemp(Fas)
                    Next
                    YearData.DrybulbTemp(Fas) /= 12
                Next
            Finally
                If Not readerIn Is Nothing Then
                    readerIn.Dispose()
                End If

            End Try

        Else
            MsgBox("Fil:" + FilePath + vbCrLf + "Finns ej!")
        End If
        Site = Site

    End Sub

    ''' <summary>
    ''' Recursive partition sort over columns low to high of a two-dimensional Single array, keyed
    ''' on the row SortIndex. The pivot is the value at column high, truncated with Int, which
    ''' rounds down, so −3.5 compares as −4. Columns at or below the pivot are swapped to the front,
    ''' and the two sides are then sorted recursively. Calls where high or low is not above zero, or
    ''' where the span is two columns or fewer, return without change. The array reference is passed
    ''' by value, so swaps change the caller's array.
    ''' </summary>
    Public Sub quicksort(ByVal list As Single(,), ByVal high As Integer, ByVal low As Integer, ByVal SortIndex As Integer)
        Dim Base_item As Integer
        Dim Base_index As Integer
        Dim Compare As Integer
        If high > 0 And low > 0 Then
            Base_index = high
            If high > low + 1 And low >= 0 Then
                Base_item = low

                For Compare = low + 1 To high
                    If list(SortIndex, Compare) <= Int(list(SortIndex, Base_index)) Then
                        swap(list, Compare, Base_item)
                        Base_item += 1
                    End If
                Next

                '//sort the 1st partition
                quicksort(list, Base_item - 2, low, SortIndex)

                '//sort the 2nd partition
                quicksort(list, high, Base_item, SortIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaves the caller's array unchanged. It copies the values of row SortIndex for columns 0 to
    ''' MaxV into a work table together with their column index, reorders that table, and returns a
    ''' relative difference of two means. In the reordering pass, position Row takes the largest
    ''' value found in the caller's row from Row to MaxV, and the two work-table entries are
    ''' exchanged. Positions 1 to StopV are summed twice, before and after positions 6, 11, 16 and
    ''' on take the entry five places earlier. Positions StopV to MaxV go into both sums, and the
    ''' result is (first mean − second mean) / first mean.
    ''' </summary>
    Public Function quicksort_2(ByVal list(,) As Single, _
                                    ByVal SortIndex As Integer, _
                                    ByVal MaxV As Integer, _
                                    ByVal Asc As Boolean, _
                                    ByVal StopV As Integer _
                                    ) As Double
        Dim Base_item As Integer = 1
        ' The work table's row count comes from list.Length, the total number of cells, so it has
        ' far more rows than MaxV needs.
        Dim data_set(list.Length + 2, 5) As Single
        Dim Temp As Integer = list.GetLength(1) - 1
        For CopyRow As Integer = 0 To MaxV
            data_set(CopyRow, 1) = CopyRow
            data_set(CopyRow, 2) = list(SortIndex, CopyRow)
        Next

        Dim Row_No As Integer
        Dim Swap_Row As Integer
        Dim Base_val As Single
        Dim Row As Integer
        Dim row2 As Integer
        Dim Row3 As Integer
        Dim Aft As Integer
        Dim aft_Loop As Integer
        Dim Aft_Node(10) As Double
        Dim Last_Aft As Single
        For Row = 0 To MaxV
            Base_item = Row
            Base_val = list(SortIndex, Row)
            For row2 = Row + 1 To MaxV
                If Base_val < list(SortIndex, row2) Then
                    Base_item = row2
                    Base_val = list(SortIndex, row2)
                End If
            Next
            Swap_Row = Row
            Last_Aft = data_set(Row, 2)
            data_set(Row, 1) = Base_item
            data_set(Row, 2) = data_set(Base_item, 2)
            data_set(Base_item, 1) = Swap_Row
            data_set(Base_item, 2) = Last_Aft
        Next

        For aft_Loop = 0 To 10
            Aft_Node(aft_Loop) = 0
        Next aft_Loop
        Aft = 0
        For Row3 = 1 To StopV
            Aft_Node(0) += 1
            Aft_Node(1) += data_set(Row3, 2)
            If Aft = 5 Then
                data_set(Row3, 1) = data_set(Row3 - 5, 1)
                data_set(Row3, 2) = data_set(Row3 - 5, 2)
                Aft = 0
            End If
            Aft += 1
            Aft_Node(2) += data_set(Row3, 2)
            Row_No = data_set(Row3, 1)
            Aft_Node(3) += list(2, Row_No)
            Aft_Node(4) += list(3, Row_No)
            Aft_Node(5) += list(4, Row_No)
            Aft_Node(6) += list(5, Row_No)
        Next

        For Row3 = StopV To MaxV
            Aft_Node(0) += 1
            Aft_Node(1) += data_set(Row3, 2)
            Aft_Node(2) += data_set(Row3, 2)

            Row_No = data_set(Row3, 1)
            Aft_Node(3) += list(2, Row_No)
            Aft_Node(4) += list(3, Row_No)
            Aft_Node(5) += list(4, Row_No)
            Aft_Node(6) += list(5, Row_No)
        Next
        Aft_Node(1) = Aft_Node(1) / Aft_Node(0)
        Aft_Node(2) = Aft_Node(2) / Aft_Node(0)
        Aft_Node(3) = Aft_Node(3) / Aft_Node(0)
        Aft_Node(4) = Aft_Node(4) / Aft_Node(0)
        Aft_Node(5) = Aft_Node(5) / Aft_Node(0)
        Aft_Node(6) = Aft_Node(6) / Aft_Node(0)

        Return (Aft_Node(1) - Aft_Node(2)) / Aft_Node(1)
    End Function

    ''' <summary>
    ''' Exchanges columns high and low across rows 0 to 5, so the array needs at least six rows. The
    ''' array reference is passed by value, so the caller sees the exchange.
    ''' </summary>
    Public Sub swap(ByVal list As Single(,), ByVal high As Integer, ByVal low As Integer)
        Dim temp(5) As Single
        Dim Col As Integer

        For Col = 0 To 5
            temp(Col) = list(Col, high)
        Next
        For Col = 0 To 5
            list(Col, high) = list(Col, low)
        Next
        For Col = 0 To 5
            list(Col, low) = temp(Col)
        Next
    End Sub
    ''' <summary>
    ''' Copies rows 1 to 5 of column FromIndex into column ToIndex, leaving row 0 and the source
    ''' column as they were.
    ''' </summary>
    Public Sub CopyList(ByVal List As Single(,), ByVal FromIndex As Integer, ByVal ToIndex As Integer)
        For i As Integer = 1 To 5
            List(i, ToIndex) = List(i, FromIndex)
        Next

    End Sub
    ''' <summary>
    ''' An older loader that sums hourly values straight into the month and year fields rather than
    ''' through Add and Recount. Header parsing matches LoadClimateFiles. Each data row also
    ''' increments a day counter indexed by day of year, which needs DayData objects created
    ''' beforehand by Zero, and YearData must exist as well. After reading, sums are divided by hour
    ''' counts, and density and viscosity are set for three phases per month. Using disposes the
    ''' reader even when an exception leaves the method.
    ''' </summary>
    Public Sub LoadClimateFiles_org(ByVal FilePath As String)
        Dim iMonth As Integer = 0
        Dim Row As Integer
        Dim Col As Integer 'Month
        Dim Fas As Integer
        Dim Temp As String 'Temp variabel för delstrings
        Dim StartDate As Date = Now
        Dim DayNr As Long = 0
        Dim FuktCheck As String = ""
        Dim DummyFuktFas As Integer = 1

        If Use_Day Then Clear_Day()
        Clear_Month()
        Using readerIn As New System.IO.StreamReader(FilePath)

            Temp = readerIn.ReadLine
            Temp = Temp.Replace("#", "")
            Temp = Temp.Replace(" ", "")
            SelSiteNr = Val(Temp)
            Temp = readerIn.ReadLine
            Dim Parts() As String = Temp.Split(" ")

            Version = "1.0"
            Station = 999999
            Head = "HEAD"
            Site = Parts(1) 'Ort
            Year = Parts(2) 'Year
            Lattitud = DVal(Parts(4)) 'Lattitud
            Longitud = DVal(Parts(5)) 'Longitud
            HeightOverSea = DVal(Parts(11)) 'HeightOverSea

            SelSiteId = Site

            Row = 1
            Do
                SelSiteHeader = readerIn.ReadLine
                SelSiteHeaderParts = SelSiteHeader.Split(";")
                If IsNumeric(SelSiteHeaderParts(0)) Then
                    If HourData(Row) Is Nothing Then HourData(Row) = New MomentData_Class
                    HourData(Row).Year = DVal(SelSiteHeaderParts(0))
                    HourData(Row).Month = Val(SelSiteHeaderParts(1))
                    HourData(Row).Day = Val(SelSiteHeaderParts(2))
                    HourData(Row).Hour = Val(SelSiteHeaderParts(3))

                    HourData(Row).Winddirection = DVal(SelSiteHeaderParts(4))   'Grader =1 decimal
                    HourData(Row).Windspeed = DVal(SelSiteHeaderParts(5))   'm/s =1 decimal
                    HourData(Row).DrybulbTemp(0) = DVal(SelSiteHeaderParts(6))  '°C =1 decimal
                    ' The humidity slot follows DummyFuktFas, which is 1 for the first data row, 2
                    ' for the second and 3 from the third on; the month's humidity sum reads the
                    ' same slot.
                    HourData(Row).RelativeHumidity(DummyFuktFas) = DVal(SelSiteHeaderParts(7))    '% =0 decimal
                    HourData(Row).TotalCloudCover = DVal(SelSiteHeaderParts(8))             '=0 decimal
                    HourData(Row).GlobalHorizontalIrradiance = DVal(SelSiteHeaderParts(9))  '=0 decimal
                    HourData(Row).DirectNormalIrradiance = DVal(SelSiteHeaderParts(10)) ' sunhöjdsberoende normalriktad strålning
                    HourData(Row).DiffuseHorizontalIrradiance = DVal(SelSiteHeaderParts(11))   '=0 decimal 

                    HourData(Row).Calc_Ånghalt(0)
                    iMonth = HourData(Row).Month

                    StartDate = CDate(HourData(Row).Year & "-" & HourData(Row).Month & "-" & HourData(Row).Day)

                    ' DayOfYear runs from 1 to 366, inside DayData's range of 0 to 370.
                    DayNr = StartDate.DayOfYear

                    If MonthData(iMonth) Is Nothing Then MonthData(iMonth) = New MomentData_Class
                    MonthData(iMonth).Winddirection += HourData(Row).Winddirection
                    MonthData(iMonth).Windspeed += HourData(Row).Windspeed
                    MonthData(iMonth).Windspeeddirection += HourData(Row).Windspeeddirection
                    MonthData(iMonth).DrybulbTemp(1) += HourData(Row).DrybulbTemp(0)
                    MonthData(iMonth).RelativeHumidity(1) += HourData(Row).RelativeHumidity(DummyFuktFas)
                    MonthData(iMonth).Ånghalt(0) += HourData(Row).Ånghalt(0)
                    MonthData(iMonth).TotalCloudCover += HourData(Row).TotalCloudCover
                    MonthData(iMonth).GlobalHorizontalIrradiance += HourData(Row).GlobalHorizontalIrradiance
                    MonthData(iMonth).DirectNormalIrradiance += HourData(Row).DirectNormalIrradiance
                    MonthData(iMonth).DiffuseHorizontalIrradiance += HourData(Row).DiffuseHorizontalIrradiance

                    DayData(DayNr).Counter += 1 ' Räknare
                    MonthData(iMonth).Counter += 1 ' Räknare

                    If DummyFuktFas < 3 Then : DummyFuktFas += 1 : End If
                End If
            Loop Until readerIn.EndOfStream
            YearData.Winddirection = 0
            YearData.Windspeed = 0
            YearData.Windspeeddirection = 0
            YearData.DrybulbTemp(1) = 0
            YearData.DrybulbTemp(2) = 0
            YearData.DrybulbTemp(3) = 0
            YearData.RelativeHumidity(1) = 0
            YearData.RelativeHumidity(2) = 0
            YearData.RelativeHumidity(3) = 0
            YearData.Ånghalt(0) = 0
            YearData.TotalCloudCover = 0
            YearData.GlobalHorizontalIrradiance = 0
            YearData.DirectNormalIrradiance = 0
            YearData.DiffuseHorizontalIrradiance = 0
            YearData.Counter = 0
            ' In this pass, each month's raw sums go into the year before the month is divided by
            ' its own count. Dividing the year by its total count afterwards therefore gives an
            ' hour-weighted mean.
            For DummyFuktFas = 1 To 12
                YearData.Winddirection += MonthData(DummyFuktFas).Winddirection
                YearData.Windspeed += MonthData(DummyFuktFas).Windspeed
                YearData.Windspeeddirection += MonthData(DummyFuktFas).Windspeeddirection
                YearData.DrybulbTemp(1) += MonthData(DummyFuktFas).DrybulbTemp(1)
                YearData.RelativeHumidity(1) += MonthData(DummyFuktFas).RelativeHumidity(1)
                YearData.TotalCloudCover += MonthData(DummyFuktFas).TotalCloudCover
                YearData.GlobalHorizontalIrradiance += MonthData(DummyFuktFas).GlobalHorizontalIrradiance
                YearData.DirectNormalIrradiance += MonthData(DummyFuktFas).DirectNormalIrradiance
                YearData.DiffuseHorizontalIrradiance += MonthData(DummyFuktFas).DiffuseHorizontalIrradiance
                YearData.Counter += MonthData(DummyFuktFas).Counter

                MonthData(DummyFuktFas).Winddirection /= MonthData(DummyFuktFas).Counter
                MonthData(DummyFuktFas).Windspeed /= MonthData(DummyFuktFas).Counter
                MonthData(DummyFuktFas).DrybulbTemp(1) /= MonthData(DummyFuktFas).Counter
                MonthData(DummyFuktFas).RelativeHumidity(1) /= MonthData(DummyFuktFas).Counter
                MonthData(DummyFuktFas).TotalCloudCover /= MonthData(DummyFuktFas).Counter
                MonthData(DummyFuktFas).GlobalHorizontalIrradiance /= MonthData(DummyFuktFas).Counter
                MonthData(DummyFuktFas).DirectNormalIrradiance /= MonthData(DummyFuktFas).Counter
                MonthData(DummyFuktFas).DiffuseHorizontalIrradiance /= MonthData(DummyFuktFas).Counter
            Next
            DummyFuktFas = 1

            ' Här börjas beräkningen av temperaturfaser
            For Col = 1 To 12
                MonthData(DummyFuktFas).DrybulbTemp(2) = 0
                MonthData(DummyFuktFas).DrybulbTemp(3) = 0
            Next

            Dim List As New ArrayList
            Dim DirectBeam_At_DrybulbTemp(2, 12) As Double
            Dim k1 As Double = 1.55 'gradtimmar
            Dim k2 As Double = 29.45 'gradtimmar
            Dim Percentile As Long
            For Col = 1 To 12
                List.Clear()
                List.Sort()

                Percentile = 0
                For Each item As Double In List
                    Percentile += 1
                Next
            Next
            YearData.Winddirection /= YearData.Counter
            YearData.Windspeed /= YearData.Counter
            YearData.Windspeeddirection /= (YearData.Counter * YearData.Windspeed)
            YearData.DrybulbTemp(1) /= YearData.Counter
            YearData.RelativeHumidity(1) /= YearData.Counter
            YearData.Ånghalt(0) /= YearData.Counter
            YearData.TotalCloudCover /= YearData.Counter
            YearData.GlobalHorizontalIrradiance /= YearData.Counter
            YearData.DirectNormalIrradiance /= YearData.Counter
            YearData.DiffuseHorizontalIrradiance /= YearData.Counter
            For Fas = 1 To 3
                For Col = 1 To 12
                    ' Air density scales a reference 1.25 kg/m³ at 0 °C by 273.15 over the
                    ' absolute temperature; at 20 °C this gives 341.44 / 293.15 ≈ 1.165. Viscosity
                    ' uses the same fit as Get_DynamicViscosity.
                    MonthData(Col).OutdoorAirDensity(Fas) = 273.15 * 1.25 / (273.15 + MonthData(Col).DrybulbTemp(Fas))
                    MonthData(Col).DynamicViscosity(Fas) = (17.1 + 0.049 * MonthData(Col).DrybulbTemp(Fas)) / 1000000
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Shows this object's values in Climate_Form. For each month it fills three phase
    ''' temperatures, three phase vapour contents, the wind speed and the direct normal irradiance,
    ''' and it also shows the yearly phase 1 temperature. The local Site and Year hide the fields of
    ''' the same name, which is why the form lines reach the fields through Me. The other locals
    ''' hold sample header and data lines and are not put on the form. After filling the form, it
    ''' sets YearData's direct normal and diffuse irradiance to 0.
    ''' </summary>
    Public Sub SiteMain()

        Dim Temp As String 'Temp variabel för delstrings
        Dim StartDate As Date
        Dim Year As Long
        Dim Col As Integer ' Column (Mounth)
        Dim Row As Integer
        Dim SiteID As Long = 102814
        Dim Site As String = "Stromsund 2022 LatLon: 63.8528 15.5651 Height above mean sea level: 300 [m]"
        Dim Temp1 As String = "Year;Month;Day;Hour;Wind direction [Degrees];Wind speed [m/s];Dry-bulb Temperature [°C];Relative Humidity [%];Total cloud cover [Octas];Global horizontal irradiance [W/m2];Direct normal irradiance [W/m2];Diffuse horizontal irradiance [W/m2]"
        Dim Temp2 As String = "2022;1;1;0;330.;1.8;-8.6;87.;7.;0.00;0.00;0.00"
        Dim DummyFuktFas As Integer

        Row = 0
        Year = 0 'Year
        StartDate = Now
        Temp = "" 'Lattitud

        Climate_Form.Site_Label.Text = "Ort:" + Me.Site
        Climate_Form.Source_TextBox.Text = Me.DataSource + Me.Year
        Climate_Form.ClimateIntervall_TextBox.Text = "Månad"
        If YearData Is Nothing Then YearData = New MomentData_Class
        Climate_Form.TempMark_TextBox.Text = Format(YearData.DrybulbTemp(1), "0.00")
        For Col = 1 To 12
            For DummyFuktFas = 1 To 3
                Climate_Form.GetTextBox_DryBulbTemp(DummyFuktFas, Col).Text = Format(MonthData(Col).DrybulbTemp(DummyFuktFas), "0.0")
                ' Each phase's Ånghalt value is what fills the RelHum text boxes.
                Climate_Form.GetTextBox_RelHum(DummyFuktFas, Col).Text = Format(MonthData(Col).Ånghalt(DummyFuktFas), "0.0")
            Next
            Climate_Form.GetTextBox_Medelvind(Col).Text = Format(MonthData(Col).Windspeed, "0.0")
            Climate_Form.GetTextBox_Södersol(Col).Text = Format(MonthData(Col).DirectNormalIrradiance, "0.0")
        Next
        YearData.DirectNormalIrradiance = 0
        YearData.DiffuseHorizontalIrradiance = 0
    End Sub

    Public Sub Switch(ByRef A As Integer, ByRef B As Integer)
        Dim Temp As Integer
        Temp = A  ' Sets Temp to the first value
        A = B  ' Sets the first value to the second
        B = Temp ' Sets the second value to the first
    End Sub

    ''' <summary>
    ''' Maps a numeric code to the name that GetVariableCode turns back into the same code. Codes 0
    ''' to 89 are known; any other code shows a message and returns Nothing. 'R1' and 'row' in a
    ''' name stand for the index that GetVariable takes in D1.
    ''' </summary>
    Public Function GetVariableName(ByVal Code As Integer) As String
        Select Case Code
            Case 0 : Return "Version"
            Case 1 : Return "Station"
            Case 2 : Return "Head"
            Case 3 : Return "Headparts"
            Case 4 : Return "Site"
            Case 5 : Return "Year"
            Case 6 : Return "Lattitud"
            Case 7 : Return "Longitud"
            Case 8 : Return "HeightOverSea"
            Case 9 : Return "LineLength"
            Case 10 : Return "HeadOfClimateFile"
            Case 11 : Return "Data"
            Case 12 : Return "TimestepDate"
            Case 13 : Return "AverageTemp"
            Case 14 : Return "Lista"
            Case 15 : Return "SiteList"
            Case 16 : Return "SelSiteNr"
            Case 17 : Return "SelSiteId"
            Case 18 : Return "SelSiteHeader"
            Case 19 : Return "SelSiteHeaderParts"
            Case 20 : Return "HourData(R1).Year"
            Case 21 : Return "HourData(R1).Month"
            Case 22 : Return "HourData(R1).Day"
            Case 23 : Return "HourData(R1).Hour"
            Case 24 : Return "HourData(R1).Winddirection"
            Case 25 : Return "HourData(R1).Windspeed"
            Case 26 : Return "HourData(R1).Windspeeddirection"
            Case 27 : Return "HourData(R1).DrybulbTemperature"
            Case 28 : Return "HourData(R1).RelativeHumidity"
            Case 29 : Return "HourData(R1).Ånghalt"
            Case 30 : Return "HourData(R1).TotalCloudCover"
            Case 31 : Return "HourData(R1).GlobalHorizontalIrradiance"
            Case 32 : Return "HourData(R1).DirectNormalIrradiance"
            Case 33 : Return "HourData(R1).DiffuseHorizontalIrradiance"
            Case 34 : Return "SortArray"
            Case 35 : Return "TempArray"
            Case 36 : Return "D_Year"
            Case 37 : Return "D_Month"
            Case 38 : Return "D_Day"
            Case 39 : Return "D_Hour"
            Case 40 : Return "D_Winddirection"
            Case 41 : Return "D_Windspeed"
            Case 42 : Return "D_Windspeeddirection"
            Case 43 : Return "D_DrybulbTemperature"
            Case 44 : Return "D_RelativeHumidity"
            Case 45 : Return "D_Ånghalt"
            Case 46 : Return "D_TotalCloudCover"
            Case 47 : Return "D_GlobalHorizontalIrradiance"
            Case 48 : Return "D_DirectNormalIrradiance"
            Case 49 : Return "D_DiffuseHorizontalIrradiance"
            Case 50 : Return "D_Counter"
            Case 51 : Return "MonthData(row).Year"
            Case 52 : Return "MonthData(row).Month"
            Case 53 : Return "MonthData(row).Day"
            Case 54 : Return "MonthData(row).Hour"
            Case 55 : Return "MonthData(row).Winddirection"
            Case 56 : Return "MonthData(row).Windspeed"
            Case 57 : Return "MonthData(row).Windspeeddirection"
            Case 58 : Return "MonthData(row).DrybulbTemperature"
            Case 59 : Return "MonthData(row).RelativeHumidity"
            Case 60 : Return "MonthData(row).Ånghalt"
            Case 61 : Return "MonthData(row).TotalCloudCover"
            Case 62 : Return "MonthData(row).GlobalHorizontalIrradiance"
            Case 63 : Return "MonthData(row).DirectNormalIrradiance"
            Case 64 : Return "MonthData(row).DiffuseHorizontalIrradiance"
            Case 65 : Return "MonthData(row).Counter"
            Case 66 : Return "VarMonthData(row).MontHourData(R1).Temp"
            Case 67 : Return "VMT_Count"
            Case 68 : Return "VarMonthData(row).MontHourData(R1).RelHum"
            Case 69 : Return "Cold_MontHourData(R1).Temp"
            Case 70 : Return "CMT_Count"
            Case 71 : Return "Cold_MontHourData(R1).RelHum"
            Case 72 : Return "Y_Year"
            Case 73 : Return "Y_Month"
            Case 74 : Return "Y_Day"
            Case 75 : Return "Y_Hour"
            Case 76 : Return "Y_Winddirection"
            Case 77 : Return "Y_Windspeed"
            Case 78 : Return "Y_Windspeeddirection"
            Case 79 : Return "Y_DrybulbTemperature"
            Case 80 : Return "Y_RelativeHumidity"
            Case 81 : Return "Y_Ånghalt"
            Case 82 : Return "Y_TotalCloudCover"
            Case 83 : Return "Y_GlobalHorizontalIrradiance"
            Case 84 : Return "Y_DirectNormalIrradiance"
            Case 85 : Return "Y_DiffuseHorizontalIrradiance"
            Case 86 : Return "Y_Counter"
            Case 87 : Return "i"
            Case 88 : Return "DataString"
            Case 89 : Return "Detalj"
            Case Else
                MsgBox("Error in ClimateFile_Class function GetVariable! Cant find code:" & Code) : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Each value is returned as it is stored, text as text and numbers unrounded. Codes 34, 35, 67,
    ''' 70 and 87 have names but no branch here, so they show the message and return Nothing.
    ''' </summary>
    Public Function GetVariable(ByVal Code As Integer, Optional ByVal D1 As Integer = 0, Optional ByVal D2 As Integer = 0) As Object

        ' D1 is the first index and D2 the second; only Data and Lista use D2. Codes 20 to 86 need
        ' the HourData, DayData, MonthData or YearData object at D1 to exist, or the call throws.
        Select Case Code

            Case 0 : Return Version ' Version
            Case 1 : Return Station ' Station 
            Case 2 : Return Head ' Head 
            Case 3 : Return Headparts(D1) ' Headparts
            Case 4 : Return Site ' Site 
            Case 5 : Return Year ' Year
            Case 6 : Return Lattitud ' Lattitud
            Case 7 : Return Longitud ' Longitud
            Case 8 : Return HeightOverSea ' HeightOverSea
            Case 9 : Return LineLength ' LineLength 
            Case 10 : Return HeadOfClimateFile(D1) ' HeadOfClimateFile
            Case 11 : Return Data(D1, D2) ' Data
            Case 12 : Return TimestepDate ' TimestepDate
            Case 13 : Return AverageTemp(D1) ' AverageTemp
            Case 14 : Return Lista(D1, D2) ' Lista
            Case 15 : Return SiteList(D1) ' SiteList 
            Case 16 : Return SelSiteNr
            Case 17 : Return SelSiteId
            Case 18 : Return SelSiteHeader
            Case 19 : Return SelSiteHeaderParts(D1)
            Case 20 : Return HourData(D1).Year
            Case 21 : Return HourData(D1).Month
            Case 22 : Return HourData(D1).Day
            Case 23 : Return HourData(D1).Hour
            Case 24 : Return HourData(D1).Winddirection
            Case 25 : Return HourData(D1).Windspeed
            Case 26 : Return HourData(D1).Windspeeddirection
            ' Hour, day, month and year temperatures and humidities are read from phase 1, and
            ' vapour content from phase 0.
            Case 27 : Return HourData(D1).DrybulbTemp(1)
            Case 28 : Return HourData(D1).RelativeHumidity(1)
            Case 29 : Return HourData(D1).Ånghalt(0)
            Case 30 : Return HourData(D1).TotalCloudCover
            Case 31 : Return HourData(D1).GlobalHorizontalIrradiance
            Case 32 : Return HourData(D1).DirectNormalIrradiance
            Case 33 : Return HourData(D1).DiffuseHorizontalIrradiance

            Case 36 : Return DayData(D1).Year
            Case 37 : Return DayData(D1).Month
            Case 38 : Return DayData(D1).Day
            Case 39 : Return DayData(D1).Hour
            Case 40 : Return DayData(D1).Winddirection
            Case 41 : Return DayData(D1).Windspeed
            Case 42 : Return DayData(D1).Windspeeddirection
            Case 43 : Return DayData(D1).DrybulbTemp(1)
            Case 44 : Return DayData(D1).RelativeHumidity(1)
            Case 45 : Return DayData(D1).Ånghalt(0)
            Case 46 : Return DayData(D1).TotalCloudCover
            Case 47 : Return DayData(D1).GlobalHorizontalIrradiance
            Case 48 : Return DayData(D1).DirectNormalIrradiance
            Case 49 : Return DayData(D1).DiffuseHorizontalIrradiance
            Case 50 : Return DayData(D1).Counter
            Case 51 : Return MonthData(D1).Year
            Case 52 : Return MonthData(D1).Month
            Case 53 : Return MonthData(D1).Day
            Case 54 : Return MonthData(D1).Hour
            Case 55 : Return MonthData(D1).Winddirection
            Case 56 : Return MonthData(D1).Windspeed
            Case 57 : Return MonthData(D1).Windspeeddirection
            Case 58 : Return MonthData(D1).DrybulbTemp(1)
            Case 59 : Return MonthData(D1).RelativeHumidity(1)
            Case 60 : Return MonthData(D1).Ånghalt(0)
            Case 61 : Return MonthData(D1).TotalCloudCover
            Case 62 : Return MonthData(D1).GlobalHorizontalIrradiance
            Case 63 : Return MonthData(D1).DirectNormalIrradiance
            Case 64 : Return MonthData(D1).DiffuseHorizontalIrradiance
            Case 65 : Return MonthData(D1).Counter
            ' The names of codes 66 to 71 differ from the fields read: 66 and 68 return phase 2
            ' temperature and humidity, and 69 and 71 return phase 3.
            Case 66 : Return MonthData(D1).DrybulbTemp(2)

            Case 68 : Return MonthData(D1).RelativeHumidity(2)

            Case 69 : Return MonthData(D1).DrybulbTemp(3)

            Case 71 : Return MonthData(D1).RelativeHumidity(3)

            Case 72 : Return YearData.Year
            Case 73 : Return YearData.Month
            Case 74 : Return YearData.Day
            Case 75 : Return YearData.Hour
            Case 76 : Return YearData.Winddirection
            Case 77 : Return YearData.Windspeed
            Case 78 : Return YearData.Windspeeddirection
            Case 79 : Return YearData.DrybulbTemp(1)
            Case 80 : Return YearData.RelativeHumidity(1)
            Case 81 : Return YearData.Ånghalt(0)
            Case 82 : Return YearData.TotalCloudCover
            Case 83 : Return YearData.GlobalHorizontalIrradiance
            Case 84 : Return YearData.DirectNormalIrradiance
            Case 85 : Return YearData.DiffuseHorizontalIrradiance
            Case 86 : Return YearData.Counter


            Case 88 : Return DataString
            Case 89 : Return Detalj
            Case Else
                MsgBox("Error in ClimateFile_Class function GetVariable! Cant find code:" & Code)
                Return Nothing
        End Select

    End Function


    ''' <summary>
    ''' The inverse of GetVariableName. An unknown name shows a message and returns −1, which
    ''' GetVariable then also reports as an unknown code.
    ''' </summary>
    Public Function GetVariableCode(ByVal Namn As String) As Integer

        Select Case Namn
            Case "Version" : Return 0
            Case "Station" : Return 1
            Case "Head" : Return 2
            Case "Headparts" : Return 3
            Case "Site" : Return 4
            Case "Year" : Return 5
            Case "Lattitud" : Return 6
            Case "Longitud" : Return 7
            Case "HeightOverSea" : Return 8
            Case "LineLength" : Return 9
            Case "HeadOfClimateFile" : Return 10
            Case "Data" : Return 11
            Case "TimestepDate" : Return 12
            Case "AverageTemp" : Return 13
            Case "Lista" : Return 14
            Case "SiteList" : Return 15
            Case "SelSiteNr" : Return 16
            Case "SelSiteId" : Return 17
            Case "SelSiteHeader" : Return 18
            Case "SelSiteHeaderParts" : Return 19
            Case "HourData(R1).Year" : Return 20
            Case "HourData(R1).Month" : Return 21
            Case "HourData(R1).Day" : Return 22
            Case "HourData(R1).Hour" : Return 23
            Case "HourData(R1).Winddirection" : Return 24
            Case "HourData(R1).Windspeed" : Return 25
            Case "HourData(R1).Windspeeddirection" : Return 26
            Case "HourData(R1).DrybulbTemperature" : Return 27
            Case "HourData(R1).RelativeHumidity" : Return 28
            Case "HourData(R1).Ånghalt" : Return 29
            Case "HourData(R1).TotalCloudCover" : Return 30
            Case "HourData(R1).GlobalHorizontalIrradiance" : Return 31
            Case "HourData(R1).DirectNormalIrradiance" : Return 32
            Case "HourData(R1).DiffuseHorizontalIrradiance" : Return 33
            Case "SortArray" : Return 34
            Case "TempArray" : Return 35
            Case "D_Year" : Return 36
            Case "D_Month" : Return 37
            Case "D_Day" : Return 38
            Case "D_Hour" : Return 39
            Case "D_Winddirection" : Return 40
            Case "D_Windspeed" : Return 41
            Case "D_Windspeeddirection" : Return 42
            Case "D_DrybulbTemperature" : Return 43
            Case "D_RelativeHumidity" : Return 44
            Case "D_Ånghalt" : Return 45
            Case "D_TotalCloudCover" : Return 46
            Case "D_GlobalHorizontalIrradiance" : Return 47
            Case "D_DirectNormalIrradiance" : Return 48
            Case "D_DiffuseHorizontalIrradiance" : Return 49
            Case "D_Counter" : Return 50
            Case "MonthData(row).Year" : Return 51
            Case "MonthData(row).Month" : Return 52
            Case "MonthData(row).Day" : Return 53
            Case "MonthData(row).Hour" : Return 54
            Case "MonthData(row).Winddirection" : Return 55
            Case "MonthData(row).Windspeed" : Return 56
            Case "MonthData(row).Windspeeddirection" : Return 57
            Case "MonthData(row).DrybulbTemperature" : Return 58
            Case "MonthData(row).RelativeHumidity" : Return 59
            Case "MonthData(row).Ånghalt" : Return 60
            Case "MonthData(row).TotalCloudCover" : Return 61
            Case "MonthData(row).GlobalHorizontalIrradiance" : Return 62
            Case "MonthData(row).DirectNormalIrradiance" : Return 63
            Case "MonthData(row).DiffuseHorizontalIrradiance" : Return 64
            Case "MonthData(row).Counter" : Return 65
            Case "VarMonthData(row).MontHourData(R1).Temp" : Return 66
            Case "VMT_Count" : Return 67
            Case "VarMonthData(row).MontHourData(R1).RelHum" : Return 68
            Case "Cold_MontHourData(R1).Temp" : Return 69
            Case "CMT_Count" : Return 70
            Case "Cold_MontHourData(R1).RelHum" : Return 71
            Case "Y_Year" : Return 72
            Case "Y_Month" : Return 73
            Case "Y_Day" : Return 74
            Case "Y_Hour" : Return 75
            Case "Y_Winddirection" : Return 76
            Case "Y_Windspeed" : Return 77
            Case "Y_Windspeeddirection" : Return 78
            Case "Y_DrybulbTemperature" : Return 79
            Case "Y_RelativeHumidity" : Return 80
            Case "Y_Ånghalt" : Return 81
            Case "Y_TotalCloudCover" : Return 82
            Case "Y_GlobalHorizontalIrradiance" : Return 83
            Case "Y_DirectNormalIrradiance" : Return 84
            Case "Y_DiffuseHorizontalIrradiance" : Return 85
            Case "Y_Counter" : Return 86

            Case "i" : Return 87
            Case "DataString" : Return 88
            Case "Detalj" : Return 89
            Case Else
                MsgBox("Error in ClimateFile_Class function GetVariableCode! Cant find variable " + Namn)
                Return -1
        End Select
    End Function


End Class
