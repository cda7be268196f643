' Builds the monthly air-flow chart for the first alternative and checks a remote text file for a
' newer program release. Draw_Graph_AirFlow makes two passes over the schedule's months. The first
' pass sums absolute leakage flows and fan flows per month into FlowData and finds the peak within
' the shown range. The second pass scales the stored values by a unit factor chosen from that peak
' and fills a DataTable that five chart series are bound to. CheckVersion gets its text from
' Read_txt_txt, which downloads the URL held in the application settings, parses name>value fields
' and compares packed three-part numbers.
Option Strict Off
Option Explicit On

#Region "Imports"

Imports System.IO
Imports System.Text
Imports System.Math
Imports System.Net

#End Region

Partial Module ModuleMain


    ''' <summary>
    ''' Reads data only from ALT(1); the chart passed in must already hold at least five series,
    ''' because Series(0) to Series(4) are addressed by index.
    ''' </summary>
    Public Sub Draw_Graph_AirFlow(ByVal Chart As DataVisualization.Charting.Chart)
        Dim i As Integer
        Dim Change_Minute As Long
        Dim lineCheack As String = ""
        Dim MAXFlow As Double
        Dim MeasureDev As Integer
        Dim FlowData(,) As Double
        ' Start and Stopp are running month numbers, i = y * 12 + Month, so month 3 of the second
        ' year is 15; only months in this inclusive range are plotted and used to find the peak.
        Dim Start_Month As Integer = ALT(1).SCHEDULE.Diagram.Start
        Dim End_Month As Integer = ALT(1).SCHEDULE.Diagram.Stopp
        Dim SFP As Double

        Dim strPressure As String
        Dim strsource As String
        Dim strIntake As String
        Dim strExhast As String
        Dim strFläktFlow As String

        Dim FlodeUnit As String
        Dim myTable As DataTable

        Dim FacadeAir As Double
        Dim WindowAir As Double
        Dim ExhastAir As Double
        Dim EkstraAir As Double
        Dim fläktar As Double

        strPressure = "Flöde genom otätheter på fasader"
        strsource = "Flöde genom otätheter vid fönster"
        strIntake = "Flöde genom otätheter på tak"
        strExhast = "Flöde genom extra otätheter"
        strFläktFlow = "Flöde skapat av fläkt"

        'Název koloky v tabulce ktera bude odkazovat 
        'v zdroji dat chartu (DatGridView) na název položky
        'z níž bude brát grafovaná data 

        myTable = New DataTable
        ' Every value column is a string because it stores what SendValueStringToGraph returns;
        ' the Name column supplies the x-axis labels.
        myTable.Columns.Add("Name", GetType(String))


        ' These column names also serve as the series names and YValueMembers below, so changing
        ' one of the strings renames both.
        myTable.Columns.Add(strPressure, GetType(String))
        myTable.Columns.Add(strsource, GetType(String))
        myTable.Columns.Add(strIntake, GetType(String))
        myTable.Columns.Add(strExhast, GetType(String))
        myTable.Columns.Add(strFläktFlow, GetType(String))


        MAXFlow = 0
        ' Change_Minute is the divisor applied in the second pass, and both it and FlodeUnit are
        ' set again after the peak is known.
        Change_Minute = 1
        FlodeUnit = "kWh"

        ' Rows are indexed by the running month i, which starts at 1, so row 0 is not used; 501
        ' rows fit 41 years, whose last month is i = 40 * 12 + 12 = 492. Column 0 holds the month
        ' total and columns 1 to 5 hold its parts.
        ReDim FlowData(500, 5)

        For y As Integer = 0 To ALT(1).SCHEDULE.NrOfYear - 1
            For Month As Integer = 1 To 12
                MeasureDev = NrOFDayPerMonth(Month) * 24
                i = y * 12 + Month
                Dim MeasurePoint As Integer
                ' FasIndex picks the fan flow entry; only values 1 to 3 fill in flows, and any
                ' other value leaves all five parts at zero, so that month plots as zero.
                MeasurePoint = ALT(1).SCHEDULE.MV(i).FasIndex

                FacadeAir = 0
                WindowAir = 0
                ExhastAir = 0
                EkstraAir = 0
                fläktar = 0

                If MeasurePoint > 0 And MeasurePoint < 4 Then
                    For Fasad As Integer = 1 To 4
                        ' Abs adds flows in either direction as magnitudes, and dividing by 3.6
                        ' turns a per-hour cubic-metre figure into litres per second to match the
                        ' l/s axis label, for example 36 → 10.
                        FacadeAir += Math.Abs(ALT(1).GEOMETRI.Våning(0).Fasade(Fasad).Parts.Facade.Airflow_m3ph(2, i) / 3.6)
                        WindowAir += Math.Abs(ALT(1).GEOMETRI.Våning(0).Fasade(Fasad).Parts.Fönster.Airflow_m3ph(2, i) / 3.6)
                        EkstraAir += Math.Abs(ALT(1).GEOMETRI.Våning(0).Fasade(Fasad).Parts.Aux.Airflow_m3ph(2, i) / 3.6)
                    Next

                    ' Facade 5 of floor 0 is summed separately, with all three of its parts going
                    ' into ExhastAir.
                    ExhastAir = Math.Abs(ALT(1).GEOMETRI.Våning(0).Fasade(5).Parts.Facade.Airflow_m3ph(2, i) / 3.6)
                    ExhastAir += Math.Abs(ALT(1).GEOMETRI.Våning(0).Fasade(5).Parts.Fönster.Airflow_m3ph(2, i) / 3.6)
                    ExhastAir += Math.Abs(ALT(1).GEOMETRI.Våning(0).Fasade(5).Parts.Aux.Airflow_m3ph(2, i) / 3.6)

                    fläktar = 0
                    ' Fan flow is summed over floors 1 to AntalVåningar, so floor 0 is left out,
                    ' and these values are added as stored, with neither Abs nor the 3.6 division.
                    For VånNr As Integer = 1 To ALT(1).GEOMETRI.AntalVåningar
                        fläktar += ALT(1).GEOMETRI.Våning(VånNr).Fan_Flow_Data(MeasurePoint)
                    Next
                End If

                ' The month total is the sum of the five parts, for example 10 + 5 + 2 + 1 + 20 =
                ' 38.
                SFP = FacadeAir + WindowAir + ExhastAir + EkstraAir + fläktar


                FlowData(i, 0) = SFP
                FlowData(i, 1) = FacadeAir
                FlowData(i, 2) = WindowAir
                FlowData(i, 3) = ExhastAir
                FlowData(i, 4) = EkstraAir
                FlowData(i, 5) = fläktar


                If Start_Month <= i And i <= End_Month Then
                    ' Months outside the shown range never affect the peak, and so they never
                    ' affect the unit choice.
                    If MAXFlow < SFP Then MAXFlow = SFP
                End If

            Next
        Next

        If True Then
            ' Above 10000 l/s every value is divided by 1000 and labelled m³/s, so a peak of 12500
            ' plots as 12.5; a peak of exactly 10000 stays in l/s.
            If MAXFlow > 10000 Then
                Change_Minute = 1000
                FlodeUnit = "m³/s"
            Else
                Change_Minute = 1
                FlodeUnit = "l/s"
            End If

        Else
            Change_Minute = 1
            FlodeUnit = "l/s"
        End If


        Dim ut1 As String
        Dim ut2 As String
        Dim ut3 As String
        Dim ut4 As String
        Dim ut5 As String

        For y As Integer = 0 To ALT(1).SCHEDULE.NrOfYear - 1
            For Month As Integer = 1 To 12
                MeasureDev = NrOFDayPerMonth(Month) * 24

                i = y * 12 + Month


                If Start_Month <= i And i <= End_Month Then

                    ' The second pass reuses the stored sums instead of recomputing them, so only
                    ' the unit scaling is applied here.
                    FacadeAir = FlowData(i, 1) / Change_Minute
                    WindowAir = FlowData(i, 2) / Change_Minute
                    ExhastAir = FlowData(i, 3) / Change_Minute
                    EkstraAir = FlowData(i, 4) / Change_Minute
                    fläktar = FlowData(i, 5) / Change_Minute


                    ut1 = SendValueStringToGraph(FacadeAir)
                    ut2 = SendValueStringToGraph(WindowAir)
                    ut3 = SendValueStringToGraph(ExhastAir)
                    ut4 = SendValueStringToGraph(EkstraAir)
                    ut5 = SendValueStringToGraph(fläktar)

                    lineCheack = lineCheack & " " & Format(FacadeAir, "0")

                    Dim Sname As String
                    Sname = ALT(1).SCHEDULE.MV(i).Display_Name_Short

                    ' Rows.Add fills columns by position, so ut3, which comes from facade 5, goes
                    ' into the strIntake column and ut4 goes into the strExhast column.
                    myTable.Rows.Add(Sname, ut1, ut2, ut3, ut4, ut5)

                End If
            Next
        Next

        ' Each series below reads its x values from Name and its y values from the column with the
        ' same name as the series.
        Chart.DataSource = myTable

        Chart.Series(0).XValueMember = "Name"
        Chart.Series(0).YValueMembers = strPressure
        Chart.Series(0).Name = strPressure
        Chart.Series(0).IsValueShownAsLabel = False

        Chart.Series(1).XValueMember = "Name"
        Chart.Series(1).YValueMembers = strsource
        Chart.Series(1).Name = strsource
        Chart.Series(1).IsValueShownAsLabel = False

        Chart.Series(2).XValueMember = "Name"
        Chart.Series(2).YValueMembers = strIntake
        Chart.Series(2).Name = strIntake
        Chart.Series(2).IsValueShownAsLabel = False

        Chart.Series(3).XValueMember = "Name"
        Chart.Series(3).YValueMembers = strExhast
        Chart.Series(3).Name = strExhast
        Chart.Series(3).IsValueShownAsLabel = False

        Chart.Series(4).XValueMember = "Name"
        Chart.Series(4).YValueMembers = strFläktFlow
        Chart.Series(4).Name = strFläktFlow
        Chart.Series(4).IsValueShownAsLabel = False

        Chart.Visible = False
        Chart.Visible = True


        Chart.ChartAreas(0).AxisY.Minimum = 0
        ' The axis title uses the unit chosen from the peak, so it always matches the divisor
        ' applied to the plotted values.
        Chart.ChartAreas(0).AxisY.Title = "Luftflöde [" & FlodeUnit & "]"

    End Sub


    ''' <summary>
    ''' Returns True only when the remote version is higher than the one packed from Ref0, Ref1 and
    ''' Ref2; TextToshow is set whenever the downloaded text splits into more than one ':' piece.
    ''' </summary>
    Public Function CheckVersion(ByVal Ref0 As String, ByVal Ref1 As String, ByVal Ref2 As String, ByRef TextToshow As String) As Boolean

        Dim line As String
        Dim Line_Array() As String
        Dim DAta_Name_Array() As String
        Dim DAta_Value_Array() As String
        Dim DataId As Integer
        Dim ValueFromFile As Integer
        Dim Ref_active As Integer
        Dim Ref_read As Integer
        Dim Ref_Version As Integer
        Dim Ref_UpdateVersion As Integer
        Dim Ref_Edition As Integer

        Dim NewVersion As Integer
        Dim NewUpDateVersion As Integer


        ' When the download fails, Read_txt_txt returns "Error", which has no ':', so it gives one
        ' piece and ends at the message box below.
        line = Read_txt_txt()
        If line Is Nothing Then Return False

        Line_Array = line.Split(":")
        ReDim DAta_Name_Array(25)
        ReDim DAta_Value_Array(25)
        If Line_Array.Length > 1 Then
            For DataId = 0 To Line_Array.Length - 1

                Dim tmpQ() As String
                ' Each piece loses its first character and is split at '>', so "<Hour>14" gives
                ' the name Hour and the value 14.
                tmpQ = Mid(Line_Array(DataId), 2).Split(">")
                If tmpQ.Length = 2 Then
                    DAta_Name_Array(DataId) = tmpQ(0)
                    Line_Array(DataId) = tmpQ(1)
                Else
                    ' Pieces without exactly one '>' keep their raw text under a name that matches
                    ' none of the fields below.
                    DAta_Name_Array(DataId) = "Unknew"
                End If
            Next

            For DataId = 0 To Line_Array.Length - 1

                ' Slots 1 to 6 of DAta_Value_Array are fixed per field name, and a field that
                ' appears twice keeps the later value.
                If DAta_Name_Array(DataId) = "Maior-version" Then DAta_Value_Array(1) = Line_Array(DataId)
                If DAta_Name_Array(DataId) = "Minor-version" Then DAta_Value_Array(2) = Line_Array(DataId)
                If DAta_Name_Array(DataId) = "upplaga" Then DAta_Value_Array(3) = Line_Array(DataId)
                If DAta_Name_Array(DataId) = "Year" Then DAta_Value_Array(4) = Line_Array(DataId)
                If DAta_Name_Array(DataId) = "Hour" Then DAta_Value_Array(5) = Line_Array(DataId)
                If DAta_Name_Array(DataId) = "Minutes" Then DAta_Value_Array(6) = Line_Array(DataId)

            Next

            ' A field missing from the text leaves its slot as Nothing, which & joins as an empty
            ' string.
            TextToshow = "De finns versionen " & DAta_Value_Array(1) & " " & DAta_Value_Array(2) & "." & DAta_Value_Array(3) &
                        vbCr & "Skapad " & DAta_Value_Array(4) & " " & DAta_Value_Array(5) & ":" & DAta_Value_Array(6) &
                        vbCr & "Att ladda ner!"

            ' Val gives 0 for empty or non-numeric text, so a missing field counts as 0 in the
            ' comparison.
            Ref_read = Val(Ref0)
            Ref_Version = Val(DAta_Value_Array(1))

            Ref_active = Val(Ref1)
            Ref_UpdateVersion = Val(DAta_Value_Array(2))

            Ref_Edition = Val(Ref2)
            NewUpDateVersion = Val(DAta_Value_Array(3))

            ' Packing is major * 10000 + minor * 100 + edition, so 2, 3, 7 gives 20307 and a
            ' remote 2, 4, 0 gives 20400, which returns True; this order holds only while minor
            ' and edition stay within 0 to 99.
            ValueFromFile = Ref_read * 100 * 100 + Ref_active * 100 + Ref_Edition

            NewVersion = Ref_Version * 100 * 100 + Ref_UpdateVersion * 100 + NewUpDateVersion
            ' An equal or older remote version falls through to False.
            If ValueFromFile < NewVersion Then
                Return True
            End If

        Else
            MsgBox("Kan inte läsa version info!")
        End If

        Return False

    End Function


    ''' <summary>
    ''' Returns the whole response body decoded as UTF-8, or "Error" when a WebException is caught;
    ''' exceptions of other types are not caught here and reach the caller.
    ''' </summary>
    Public Function Read_txt_txt() As String
        Dim strurl As String = My.Settings.VersionTextUrl

        Dim strfile As String = ""
        Dim line1 As String = ""

        Dim Serverpath As String = "https://www.norvevio.example"
        Dim Line As String = ""
        Dim tmpt As String = ""
        Dim f As Integer = 0

        ' This sets the protocol for the whole process, so later HttpWebRequest connections also
        ' use TLS 1.2.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        ' Create runs outside the Try, so a malformed URL in the settings throws to the caller
        ' instead of giving "Error".
        Dim httpRequest As HttpWebRequest = CType(WebRequest.Create(strurl), HttpWebRequest)

        Dim CurrencyFileResponse As WebResponse

        Dim errorString As String = String.Empty
        Try

            ' HTTP error statuses make GetResponse throw a WebException, which the Catch below
            ' handles.
            CurrencyFileResponse = httpRequest.GetResponse()
            Using CurrencyFileStream As Stream = CurrencyFileResponse.GetResponseStream
                Dim CurrencyFileStreamReader As New StreamReader(CurrencyFileStream, Encoding.UTF8)
                strfile = CurrencyFileStreamReader.ReadToEnd
            End Using

        Catch ex As Net.WebException

            errorString = ex.Message.ToString

            Dim CurrencyErrorStream As Stream
            Dim strError As String

            CurrencyFileResponse = ex.Response
            If CurrencyFileResponse IsNot Nothing Then
                CurrencyErrorStream = CurrencyFileResponse.GetResponseStream
                Using CurrencyErrorStream
                    Dim CurrencyFileStreamReader2 As New StreamReader(CurrencyErrorStream, Encoding.GetEncoding("utf-8"))
                    strError = CurrencyFileStreamReader2.ReadToEnd
                End Using
            End If
            ' The result is "Error" whatever the server sent back, and CheckVersion then reports
            ' that the version info cannot be read.
            strfile = "Error"
        End Try

        Return strfile

    End Function


End Module
