' Builds month-by-month bar data for two WinForms charts from the shared ALT(1) model: a breakdown
' of energy losses, and an air-flow split between leakage and fans. Each routine walks every year
' of ALT(1).SCHEDULE month by month and turns each month into a running index. Only months inside
' the schedule's diagram window produce a DataTable row. A first pass finds a peak that picks a
' display unit and divisor, and a second pass divides every value by that divisor before
' SendValueStringToGraph turns it into text. The table is then bound to the chart, and each
' existing series is pointed at one column by name, so the chart must already hold enough series.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Runtime.InteropServices

Partial Module ModuleMain


    ''' <summary>
    ''' Val chooses the layout. True fills nine columns on Chart1 from Star_Ledning, Star_Vent and
    ''' Star_Effekt, each read at indices 1, 2 and 3 for the three year cases. False fills five
    ''' columns on Chart2 from five separate power arrays, each read at index 2. Monthly energy is
    ''' power times the month's hours, divided by the chosen unit divisor, and only the chart that
    ''' was filled is left visible.
    ''' </summary>
    Public Sub DrawFörlusterUppdelat(Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart, Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart, Val As Boolean)

        '------------------------------------------------------------
        'Ritar Effekt och Energi ditrubionen
        '----------------------------------------------------------


        Dim Va_St_MS_str As String = ""
        '------------------------------------------------------------
        Dim HourPerMonth As Integer

        ' The window is inclusive at both ends and counts months from 1 across all years, the same
        ' numbering as MV_Index below; months outside it produce no row.
        Dim IntevalStart As Integer = ALT(1).SCHEDULE.Diagram.Start
        Dim IntevalStopp As Integer = ALT(1).SCHEDULE.Diagram.Stopp

        ' Starts at 1 and is replaced by the unit chain after the peak scan, so every plotted
        ' value is divided by the power of 1000 that matches EffektEnhet_str.
        Dim EffektDevision As Long = 1

        '------------------------------------------------------------

        Dim Value_st_MS_Name As String
        '------------------------------------------------------------

        Dim Data_str_01, Data_str_02, Data_str_03, Data_str_04, Data_str_05, Data_str_06, Data_str_07, Data_str_08, Data_str_09 As String

        '------------------------------------------------------------

        Dim Ledning_St_str As String
        Dim Ledning_Ma_str As String
        Dim Ledning_Va_str As String

        Dim Ventilation_St_str As String
        Dim Ventilation_Ma_str As String
        Dim Ventilation_Va_str As String

        Dim Sum_St_str As String
        Dim Sum_Ma_str As String
        Dim Sum_Va_str As String


        '------------------------------------------------------------
        'Variabelt diagramnamn
        '------------------------------------------------------------

        If Val = True Then

            ' Column names also serve as series names and as the YValueMembers keys, so each label
            ' must stay unique within its branch and match the series lookups further down.
            Ledning_St_str = "Ledning kallt år"
            Ledning_Ma_str = "Ledning normalt år"
            Ledning_Va_str = "Ledning varmt år"

            Ventilation_St_str = "Ventilation kallt år"
            Ventilation_Ma_str = "Ventilation normalt år"
            Ventilation_Va_str = "Ventilation varmt år"

            Sum_St_str = "Totalt kallt år"
            Sum_Ma_str = "Totalt normalt år"
            Sum_Va_str = "Totalt varmt år"

        Else

            ' In this layout only the first five labels become columns and series.
            Ledning_St_str = "El till avfuktare"
            Ledning_Ma_str = "El till fläktar"
            Ledning_Va_str = "Ventilation med fläkt"

            Ventilation_St_str = "Luftläckage genom hål"
            Ventilation_Ma_str = "Transmission"
            Ventilation_Va_str = "ex1"

            Sum_St_str = "ex2"
            Sum_Ma_str = "ex3"
            Sum_Va_str = "ex4"

        End If

        ' All value columns are String, so the chart binding receives the text produced by
        ' SendValueStringToGraph rather than numbers.
        Dim dbDiagramData As New System.Data.DataTable()

        'Define the columns of the table.
        dbDiagramData.Columns.Add("Name", GetType(String))
        dbDiagramData.Columns.Add(Ledning_St_str, GetType(String))
        dbDiagramData.Columns.Add(Ledning_Ma_str, GetType(String))
        dbDiagramData.Columns.Add(Ledning_Va_str, GetType(String))

        dbDiagramData.Columns.Add(Ventilation_St_str, GetType(String))
        dbDiagramData.Columns.Add(Ventilation_Ma_str, GetType(String))

        ' The column count must equal the number of values passed to Rows.Add in the matching
        ' branch: ten including Name when Val is True, and six when it is False.
        If Val = True Then

            dbDiagramData.Columns.Add(Ventilation_Va_str, GetType(String))

            dbDiagramData.Columns.Add(Sum_St_str, GetType(String))
            dbDiagramData.Columns.Add(Sum_Ma_str, GetType(String))
            dbDiagramData.Columns.Add(Sum_Va_str, GetType(String))

        End If


        ' Serves only to choose the display unit and is never plotted.
        Dim MaxEffekt As Double = 0

        ' Every branch of the unit chain assigns this, so the initial text is always replaced.
        Dim EffektEnhet_str As String = "kWh"
        '------------------------------------------------------------------------------------
        'CheckMax Effekt
        '------------------------------------------------------------------------------------
        If Val = True Then

            For YearCounter = 0 To ALT(1).SCHEDULE.NrOfYear - 1

                For MonthCounter = 1 To 12

                    ' NrOFDayPerMonth is indexed by the month 1 to 12, so a 31-day month gives 744
                    ' hours and a 30-day month gives 720.
                    HourPerMonth = NrOFDayPerMonth(MonthCounter) * 24
                    ' Running month number across years: the first year's months are 1 to 12, and
                    ' year index 1 with March gives 1 * 12 + 3 = 15.
                    Dim MV_Index As Integer = YearCounter * 12 + MonthCounter
                    If MV_Index >= IntevalStart And MV_Index <= IntevalStopp Then

                        ' Each candidate is compared as read from Star_Effekt but stored after
                        ' being multiplied by the month's hours.
                        If MaxEffekt < ALT(1).Star_Effekt(1, MV_Index) Then
                            MaxEffekt = ALT(1).Star_Effekt(1, MV_Index) * HourPerMonth
                        End If
                        If MaxEffekt < ALT(1).Star_Effekt(2, MV_Index) Then
                            MaxEffekt = ALT(1).Star_Effekt(2, MV_Index) * HourPerMonth
                        End If
                        If MaxEffekt < ALT(1).Star_Effekt(3, MV_Index) Then
                            MaxEffekt = ALT(1).Star_Effekt(3, MV_Index) * HourPerMonth
                        End If

                    End If

                Next
            Next

        Else

            For YearCounter = 0 To ALT(1).SCHEDULE.NrOfYear - 1

                For MonthCounter = 1 To 12

                    HourPerMonth = NrOFDayPerMonth(MonthCounter) * 24
                    Dim MV_Index As Integer = YearCounter * 12 + MonthCounter
                    If MV_Index >= IntevalStart And MV_Index <= IntevalStopp Then

                        ' In this layout only Effekt at index 1 feeds the peak, although the
                        ' plotted values come from other arrays.
                        If MaxEffekt < ALT(1).Effekt(1, MV_Index) Then
                            MaxEffekt = ALT(1).Effekt(1, MV_Index) * HourPerMonth
                        End If

                    End If

                Next
            Next

        End If


        ' Thresholds are tested from the largest down and the first match wins. For a peak of
        ' 2,000,000 the first two tests fail and the third sets divisor 1000 with "kWh". A peak of
        ' 10,000 or less keeps divisor 1 and "Wh".
        If MaxEffekt > 10000000000 Then

            EffektDevision = 1000000000
            EffektEnhet_str = "GWh"

        ElseIf MaxEffekt > 10000000 Then

            EffektDevision = 1000000
            EffektEnhet_str = "MWh"

        ElseIf MaxEffekt > 10000 Then

            EffektDevision = 1000
            EffektEnhet_str = "kWh"

        Else

            EffektDevision = 1
            EffektEnhet_str = "Wh"

        End If

        If Val = True Then

            For YearCounter = 0 To ALT(1).SCHEDULE.NrOfYear - 1

                For MonthCounter = 1 To 12

                    HourPerMonth = NrOFDayPerMonth(MonthCounter) * 24

                    Dim MV_Index As Integer = YearCounter * 12 + MonthCounter
                    If MV_Index >= IntevalStart And MV_Index <= IntevalStopp Then

                        ' Energy for the month is power times hours, scaled to the unit; for
                        ' example 500 over 744 hours with divisor 1000 gives 372.
                        Dim MV_Ledning_St As Double = ALT(1).Star_Ledning(1, MV_Index) * HourPerMonth / EffektDevision
                        Dim MV_Ledning_Ma As Double = ALT(1).Star_Ledning(2, MV_Index) * HourPerMonth / EffektDevision
                        Dim MV_Ledning_Va As Double = ALT(1).Star_Ledning(3, MV_Index) * HourPerMonth / EffektDevision

                        Dim MV_Vent_St As Double = ALT(1).Star_Vent(1, MV_Index) * HourPerMonth / EffektDevision
                        Dim MV_Vent_Ma As Double = ALT(1).Star_Vent(2, MV_Index) * HourPerMonth / EffektDevision
                        Dim MV_Vent_Va As Double = ALT(1).Star_Vent(3, MV_Index) * HourPerMonth / EffektDevision

                        Dim MV_Effekt_St As Double = ALT(1).Star_Effekt(1, MV_Index) * HourPerMonth / EffektDevision
                        Dim MV_Effekt_Ma As Double = ALT(1).Star_Effekt(2, MV_Index) * HourPerMonth / EffektDevision
                        Dim MV_Effekt_Va As Double = ALT(1).Star_Effekt(3, MV_Index) * HourPerMonth / EffektDevision

                        '--------------------------------------------------------------------------------'
                        'Exportera row data
                        '--------------------------------------------------------------------------------'


                        Data_str_01 = SendValueStringToGraph(MV_Ledning_St)
                        Data_str_02 = SendValueStringToGraph(MV_Ledning_Ma)
                        Data_str_03 = SendValueStringToGraph(MV_Ledning_Va)
                        Data_str_04 = SendValueStringToGraph(MV_Vent_St)
                        Data_str_05 = SendValueStringToGraph(MV_Vent_Ma)
                        Data_str_06 = SendValueStringToGraph(MV_Vent_Va)
                        Data_str_07 = SendValueStringToGraph(MV_Effekt_St)
                        Data_str_08 = SendValueStringToGraph(MV_Effekt_Ma)
                        Data_str_09 = SendValueStringToGraph(MV_Effekt_Va)

                        Va_St_MS_str = Va_St_MS_str & " " & Format(MV_Ledning_St, "0")

                        '----------------------------------
                        Value_st_MS_Name = ALT(1).SCHEDULE.MV(MV_Index).Display_Name_Short
                        ' Rows.Add fills columns in declaration order, so the argument order must
                        ' follow the columns built above. The row's Name is the month's short
                        ' display name from SCHEDULE.MV at the same index.
                        dbDiagramData.Rows.Add(Value_st_MS_Name, Data_str_01, Data_str_02, Data_str_03, _
                                               Data_str_04, Data_str_05, Data_str_06, _
                                               Data_str_07, Data_str_08, Data_str_09)

                    End If

                Next

            Next


            ' Binding happens after all rows are added. Each series then takes X from the Name
            ' column and Y from the column whose name equals its label.
            Chart1.DataSource = dbDiagramData

            ' Series are indexed by position, so Chart1 must already hold at least nine series or
            ' Series(8) throws. Renaming each series to its column label makes the legend show
            ' that label.
            Chart1.Series(0).XValueMember = "Name"
            Chart1.Series(0).YValueMembers = Ledning_St_str
            Chart1.Series(0).Name = Ledning_St_str
            Chart1.Series(0).IsValueShownAsLabel = False

            Chart1.Series(1).XValueMember = "Name"
            Chart1.Series(1).YValueMembers = Ledning_Ma_str
            Chart1.Series(1).Name = Ledning_Ma_str
            Chart1.Series(1).IsValueShownAsLabel = False

            Chart1.Series(2).XValueMember = "Name"
            Chart1.Series(2).YValueMembers = Ledning_Va_str
            Chart1.Series(2).Name = Ledning_Va_str
            Chart1.Series(2).IsValueShownAsLabel = False

            Chart1.Series(3).XValueMember = "Name"
            Chart1.Series(3).YValueMembers = Ventilation_St_str
            Chart1.Series(3).Name = Ventilation_St_str
            Chart1.Series(3).IsValueShownAsLabel = False

            Chart1.Series(4).XValueMember = "Name"
            Chart1.Series(4).YValueMembers = Ventilation_Ma_str
            Chart1.Series(4).Name = Ventilation_Ma_str
            Chart1.Series(4).IsValueShownAsLabel = False

            Chart1.Series(5).XValueMember = "Name"
            Chart1.Series(5).YValueMembers = Ventilation_Va_str
            Chart1.Series(5).Name = Ventilation_Va_str
            Chart1.Series(5).IsValueShownAsLabel = False


            Chart1.Series(6).XValueMember = "Name"
            Chart1.Series(6).YValueMembers = Sum_St_str
            Chart1.Series(6).Name = Sum_St_str
            Chart1.Series(6).IsValueShownAsLabel = False

            Chart1.Series(7).XValueMember = "Name"
            Chart1.Series(7).YValueMembers = Sum_Ma_str
            Chart1.Series(7).Name = Sum_Ma_str
            Chart1.Series(7).IsValueShownAsLabel = False

            Chart1.Series(8).XValueMember = "Name"
            Chart1.Series(8).YValueMembers = Sum_Va_str
            Chart1.Series(8).Name = Sum_Va_str
            Chart1.Series(8).IsValueShownAsLabel = False

            ' Only the chart filled in this branch is shown; the other is hidden.
            Chart1.Visible = True
            Chart2.Visible = False

            ' The Y axis starts at zero, and its title carries the unit chosen from the peak.
            Chart1.ChartAreas(0).AxisY.Minimum = 0
            Chart1.ChartAreas(0).AxisY.Title = "Energi [" & EffektEnhet_str & "]"

        Else

            For YearCounter = 0 To ALT(1).SCHEDULE.NrOfYear - 1

                For MonthCounter = 1 To 12

                    HourPerMonth = NrOFDayPerMonth(MonthCounter) * 24

                    Dim MV_Index As Integer = YearCounter * 12 + MonthCounter
                    If MV_Index >= IntevalStart And MV_Index <= IntevalStopp Then

                        ' Index 2 is read from each of the five arrays. The St, Ma and Va variable
                        ' names are reused here for different quantities than in the other branch.
                        Dim MV_Ledning_St As Double = ALT(1).RunningPower_Avfuktare(2, MV_Index) * HourPerMonth / EffektDevision
                        Dim MV_Ledning_Ma As Double = ALT(1).RunningPower_Fan(2, MV_Index) * HourPerMonth / EffektDevision
                        Dim MV_Ledning_Va As Double = ALT(1).Power_Vent_Fan(2, MV_Index) * HourPerMonth / EffektDevision

                        Dim MV_Vent_St As Double = ALT(1).Power_Vent_Hole(2, MV_Index) * HourPerMonth / EffektDevision
                        Dim MV_Vent_Ma As Double = ALT(1).Power_Transmission(2, MV_Index) * HourPerMonth / EffektDevision

                        '--------------------------------------------------------------------------------'
                        'Exportera row data
                        '--------------------------------------------------------------------------------'

                        Data_str_01 = SendValueStringToGraph(MV_Ledning_St)
                        Data_str_02 = SendValueStringToGraph(MV_Ledning_Ma)
                        Data_str_03 = SendValueStringToGraph(MV_Ledning_Va)
                        Data_str_04 = SendValueStringToGraph(MV_Vent_St)
                        Data_str_05 = SendValueStringToGraph(MV_Vent_Ma)

                        Va_St_MS_str = Va_St_MS_str & " " & Format(MV_Ledning_St, "0")

                        '----------------------------------
                        Value_st_MS_Name = ALT(1).SCHEDULE.MV(MV_Index).Display_Name_Short
                        ' Six values for six columns: Name plus the five labels created when Val
                        ' is False.
                        dbDiagramData.Rows.Add(Value_st_MS_Name, Data_str_01, Data_str_02, Data_str_03, _
                                               Data_str_04, Data_str_05)

                    End If

                Next

            Next

            Chart2.DataSource = dbDiagramData


            ' Chart2 needs at least five series here, matched by position to the five value
            ' columns.
            Chart2.Series(0).XValueMember = "Name"

            Chart2.Series(0).YValueMembers = Ledning_St_str
            Chart2.Series(0).Name = Ledning_St_str
            Chart2.Series(0).IsValueShownAsLabel = False


            Chart2.Series(1).XValueMember = "Name"

            Chart2.Series(1).YValueMembers = Ledning_Ma_str
            Chart2.Series(1).Name = Ledning_Ma_str
            Chart2.Series(1).IsValueShownAsLabel = False

            Chart2.Series(2).XValueMember = "Name"

            Chart2.Series(2).YValueMembers = Ledning_Va_str
            Chart2.Series(2).Name = Ledning_Va_str
            Chart2.Series(2).IsValueShownAsLabel = False

            Chart2.Series(3).XValueMember = "Name"

            Chart2.Series(3).YValueMembers = Ventilation_St_str
            Chart2.Series(3).Name = Ventilation_St_str
            Chart2.Series(3).IsValueShownAsLabel = False

            Chart2.Series(4).XValueMember = "Name"

            Chart2.Series(4).YValueMembers = Ventilation_Ma_str
            Chart2.Series(4).Name = Ventilation_Ma_str
            Chart2.Series(4).IsValueShownAsLabel = False

            ' Mirrors the other branch: Chart2 is shown and Chart1 is hidden.
            Chart1.Visible = False
            Chart2.Visible = True

        End If

        ' Runs after either branch, so Chart2's axis is set even when Chart1 is the chart shown.
        Chart2.ChartAreas(0).AxisY.Minimum = 0
        Chart2.ChartAreas(0).AxisY.Title = "Energi [" & EffektEnhet_str & "]"

    End Sub

    ''' <summary>
    ''' Draws two bar series per month in the diagram window: leakage flow and fan flow. A first
    ''' pass over every month of every year fills V_m3s and finds the peak sum within the window. A
    ''' second pass scales the window's months by the chosen divisor and writes the table that is
    ''' bound to Chart.
    ''' </summary>
    Public Sub Draw_Graph_AirFlowSum(Chart As System.Windows.Forms.DataVisualization.Charting.Chart)

        Dim Data_str_01, Data_str_02 As String
        Dim Va_St_MS_str As String = ""
        Dim IntevalStart As Integer = ALT(1).SCHEDULE.Diagram.Start
        Dim IntevalStopp As Integer = ALT(1).SCHEDULE.Diagram.Stopp

        Dim MV_Name As String

        Dim MV_Läckage_name As String
        Dim MV_Flakt_name As String


        Dim MV_Läckage_m3s As Double

        Dim MV_Fläkt_m3s As Double

        Dim MV_Flow_Sum_m3s As Double
        '------------------------------------------------------------
        Dim HourPerMonth As Integer

        Dim Fan_index As Integer

        '------------------------------------------------------------
        Dim dbDiagramData As DataTable
        '------------------------------------------------------------

        MV_Läckage_name = "Flöde genom otätheter"
        MV_Flakt_name = "Flöde skapat av fläkt"

        dbDiagramData = New DataTable()

        'Define the columns of the table.
        dbDiagramData.Columns.Add("Name", GetType(String))
        dbDiagramData.Columns.Add(MV_Läckage_name, GetType(String))
        dbDiagramData.Columns.Add(MV_Flakt_name, GetType(String))

        '------------------------------------------------------------

        Dim MaxFlow_m3s As Double = 0
        Dim EnnergiDevision As Long = 1

        Dim EnhetFlöde_str As String = "kWh"
        ' Holds, per month index, the sum in column 0, leakage in column 1 and fan flow in column
        ' 2. The first dimension runs 0 to 500, so the schedule may span at most 41 years (41 * 12
        ' = 492) before an index goes out of bounds.
        Dim V_m3s(500, 2) As Double

        For YearCounter = 0 To ALT(1).SCHEDULE.NrOfYear - 1

            For MonthCounter = 1 To 12

                HourPerMonth = NrOFDayPerMonth(MonthCounter) * 24

                Dim MV_Index_tot As Integer = YearCounter * 12 + MonthCounter

                ' FasIndex picks the fan-flow entry for the month. Only values 1, 2 and 3 produce
                ' flows; anything else, including 0, leaves both flows at zero.
                Fan_index = ALT(1).SCHEDULE.MV(MV_Index_tot).FasIndex

                MV_Läckage_m3s = 0
                MV_Fläkt_m3s = 0

                If Fan_index > 0 And Fan_index < 4 Then

                    For Hole_Index = 1 To 4
                        MV_Läckage_m3s = MV_Läckage_m3s + Abs(ALT(1).GEOMETRI.LeakFlow_In_m3ph(2, MV_Index_tot) / 3.6) + Abs(ALT(1).GEOMETRI.LeakFlow_Out_m3ph(2, MV_Index_tot) / 3.6)
                    Next

                    MV_Fläkt_m3s = 0
                    For Floor_Index = 1 To ALT(1).GEOMETRI.AntalVåningar
                        MV_Fläkt_m3s = MV_Fläkt_m3s + ALT(1).GEOMETRI.Våning(Floor_Index).Fan_Flow_Data(Fan_index)
                    Next

                    ' The values kept for the month are the ones assigned from here on: leakage
                    ' comes directly from LeakFlow_lps at index 2, and fan flow is summed over
                    ' floors 1 to AntalVåningar.
                    MV_Läckage_m3s = ALT(1).GEOMETRI.LeakFlow_lps(2, MV_Index_tot)

                    Dim Fan_Flow_Data As Double = 0
                    ' With zero floors the loop does not run and fan flow stays 0.
                    For Floor_Index = 1 To ALT(1).GEOMETRI.AntalVåningar
                        Fan_Flow_Data = Fan_Flow_Data + ALT(1).GEOMETRI.Våning(Floor_Index).Fan_Flow_Data(Fan_index)
                    Next
                    MV_Fläkt_m3s = Fan_Flow_Data

                Else

                    MV_Läckage_m3s = 0
                    MV_Fläkt_m3s = 0

                End If

                MV_Flow_Sum_m3s = MV_Läckage_m3s + MV_Fläkt_m3s

                ' Stored for every month, not only those in the window, so the second pass can
                ' read the values without recomputing them.
                V_m3s(MV_Index_tot, 0) = MV_Flow_Sum_m3s
                V_m3s(MV_Index_tot, 1) = MV_Läckage_m3s
                V_m3s(MV_Index_tot, 2) = MV_Fläkt_m3s

                ' Only months inside the window affect the peak, so the unit choice depends on
                ' what is shown.
                If MV_Index_tot >= IntevalStart And MV_Index_tot <= IntevalStopp Then

                    If MaxFlow_m3s < MV_Flow_Sum_m3s Then MaxFlow_m3s = MV_Flow_Sum_m3s

                End If

            Next

        Next

        If True Then

            ' A peak sum above 10000 switches to dividing by 1000 with the m³/s label. For
            ' example, a peak of 25000 shows as 25, while 8000 stays as it is with l/s.
            Dim MaxEnergiDevision As Double = MaxFlow_m3s

            If MaxEnergiDevision > 10000 Then

                EnnergiDevision = 1000
                EnhetFlöde_str = "m³/s"

            Else

                EnnergiDevision = 1
                EnhetFlöde_str = "l/s"

            End If

        Else

            EnnergiDevision = 1
            EnhetFlöde_str = "l/s"

        End If

        '----------------------------------

        For YearCounter = 0 To ALT(1).SCHEDULE.NrOfYear - 1

            For MonthCounter = 1 To 12

                HourPerMonth = NrOFDayPerMonth(MonthCounter) * 24

                Dim MV_Index_tot As Integer = YearCounter * 12 + MonthCounter

                If MV_Index_tot >= IntevalStart And MV_Index_tot <= IntevalStopp Then

                    ' Reads back the stored values and applies the divisor; the sum in column 0 is
                    ' used only for the peak.
                    MV_Läckage_m3s = V_m3s(MV_Index_tot, 1) / EnnergiDevision
                    MV_Fläkt_m3s = V_m3s(MV_Index_tot, 2) / EnnergiDevision

                    Data_str_01 = SendValueStringToGraph(MV_Läckage_m3s)
                    Data_str_02 = SendValueStringToGraph(MV_Fläkt_m3s)

                    Va_St_MS_str = Va_St_MS_str & " " & Format(MV_Läckage_m3s, "0")

                    '----------------------------------
                    MV_Name = ALT(1).SCHEDULE.MV(MV_Index_tot).Display_Name_Short
                    ' Three values match the three columns: Name, leakage and fan.
                    dbDiagramData.Rows.Add(MV_Name, Data_str_01, Data_str_02)

                End If

            Next

        Next

        Chart.DataSource = dbDiagramData

        ' Chart must hold at least two series. Series 0 shows leakage and series 1 shows fan flow,
        ' each renamed to its column label.
        Chart.Series(0).XValueMember = "Name"


        Chart.Series(0).YValueMembers = MV_Läckage_name
        Chart.Series(0).Name = MV_Läckage_name
        Chart.Series(0).IsValueShownAsLabel = False

        Chart.Series(1).XValueMember = "Name"
        Chart.Series(1).YValueMembers = MV_Flakt_name
        Chart.Series(1).Name = MV_Flakt_name
        Chart.Series(1).IsValueShownAsLabel = False


        ' Visibility is set to False and then True, so the chart ends up shown after rebinding.
        Chart.Visible = False
        Chart.Visible = True

        Chart.ChartAreas(0).AxisY.Minimum = 0
        ' The axis title carries the flow unit chosen from the peak, and the axis starts at zero.
        Chart.ChartAreas(0).AxisY.Title = "Luftflöde [" & EnhetFlöde_str & "]"

    End Sub
End Module
