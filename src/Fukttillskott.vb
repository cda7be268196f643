''' <summary>
''' Builds a chart of moisture coming from building surfaces for each construction month of the
''' first alternative, ALT(1). The form's load event and two of the radio buttons all call FT_Load,
''' which works in one of three modes: moisture release (rate times area, with an optional
''' month-by-month reduction), surface area alone, or release per area. It fills a month-by-surface
''' array, picks a unit divisor from the highest monthly total, and writes one DataTable row for
''' each month inside the schedule's start/stop window. It then binds seven chart series to the
''' table's columns and sets the Y-axis title to match the mode. Every call rebuilds the table from
''' scratch, so the chart follows the radio state at the time of the call.
''' </summary>
Public Class Fukttillskott
    Private Sub Fukttillskott_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call FT_Load()
    End Sub

    Private Sub RadioButton_FuktavgivandeYta_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_FuktavgivandeYta.CheckedChanged
        Call FT_Load()
    End Sub

    Private Sub RadioButton_Fukt_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Fukt.CheckedChanged
        Call FT_Load()
    End Sub

    ''' <summary>
    ''' Recomputes every value on each call; nothing is carried over between calls except what
    ''' ALT(1) holds.
    ''' </summary>
    Private Sub FT_Load()
        Dim tempvär As Double
        Dim Txt7 As String = ""
        Dim j As Integer
        Dim Divisor As Long
        Dim tabell As DataTable
        Dim Nr As Integer
        Dim i, ConstrNr As Integer
        Dim k As Integer
        ' Row index is the construction month number. Column 0 is the sum of columns 1 to 7:
        ' exterior walls, roof, slab underside, slab topside, foundation, inner walls and Chock.
        ' Only column 0 feeds the peak search; columns 1 to 7 are what gets charted.
        Dim Fuktmassa(,) As Double
        Dim Txt1, Txt2, Txt3, Txt4, Txt5, Txt6 As String
        Dim t1 As String = ""
        Dim Text1 As String = ""
        Dim Text2 As String = ""
        Dim Text3 As String = ""
        Dim Text4 As String = ""
        Dim Txt_Innervägg As String = ""
        Dim Txt_Chock As String = ""
        Dim Txt_Bottenplatta As String = ""
        Dim SummaMax As Double
        Dim xField As String = ""
        Dim Maxy As String
        Dim Maxarea As String
        Dim Maxyarea As String

        SummaMax = 0
        Divisor = 1
        t1 = "kWh"

        ' Rows 0 to 500 are allocated, so NrOfYear * 12 must not exceed 500, or indexing a later
        ' month throws. Rows outside the start/stop window keep their zero values.
        ReDim Fuktmassa(500, 8)

        ' Inclusive month numbers in the same 1-based numbering as ConstrNr. Only months between
        ' them are computed and get a table row.
        Dim Startmonth As Integer = ALT(1).Schedule.Diagram.Start
        Dim Stoppmonth As Integer = ALT(1).Schedule.Diagram.Stopp

        Text1 = "Fasader"
        Text2 = "Tak"
        Text3 = "Mellanbjälklag undersida"
        Text4 = "Mellanbjälklag ovansida"
        Txt_Bottenplatta = "Bottenplatta 5"
        Txt_Innervägg = "Innerväggar 1"
        Txt_Chock = "Chock"

        ' Each column name is also used as a series name and YValueMember further down, so a label
        ' change here carries through to the chart. The column order must match the order in which
        ' values are passed to Rows.Add.
        tabell = New DataTable()
        tabell.Columns.Add("Name", GetType(String))
        tabell.Columns.Add(Txt_Chock, GetType(String))
        tabell.Columns.Add(Txt_Innervägg, GetType(String))
        tabell.Columns.Add(Txt_Bottenplatta, GetType(String))
        tabell.Columns.Add(Text4, GetType(String))
        tabell.Columns.Add(Text3, GetType(String))
        tabell.Columns.Add(Text2, GetType(String))
        tabell.Columns.Add(Text1, GetType(String))

        If RadioButton_Fukt.Checked = True Then
            ' Starting far below any real total lets the first in-window month set the peak.
            SummaMax = -99999999999
            ' k holds the phase index of the previous in-window month; 0 before the first one.
            k = 0
            For i = 0 To ALT(1).Schedule.NrOfYear - 1
                For j = 1 To 12
                    ' Months are numbered from 1 across years: year index 1, month 3 gives 1 * 12
                    ' + 3 = 15.
                    ConstrNr = i * 12 + j
                    Nr = ALT(1).Schedule.MV(ConstrNr).FasIndex
                    If ConstrNr >= Startmonth And ConstrNr <= Stoppmonth Then

                        ' While consecutive in-window months stay in the same phase, the factor is
                        ' multiplied again each month. For example, with a reduction value of 10,
                        ' the months of one phase get 1, 0.9, 0.81. A phase change resets the
                        ' factor to 1.
                        If k = Nr And ALT(1).FUKT.MoisterReducing_on Then
                            tempvär = tempvär * ((100 - ALT(1).FUKT.MoisterReducing_value) / 100)
                        Else
                            tempvär = 1
                        End If

                        ' Release for a surface is the phase's generation rate times that
                        ' surface's area times the reduction factor.
                        Fuktmassa(ConstrNr, 1) = ALT(1).FUKT.FuktGenerering_Yttervägg(Nr) * ALT(1).GEOMETRI.Yta_Yttervägg * tempvär
                        Fuktmassa(ConstrNr, 0) = Fuktmassa(ConstrNr, 1)

                        Fuktmassa(ConstrNr, 2) = ALT(1).FUKT.FuktGenerering_Tak(Nr) * ALT(1).GEOMETRI.Yta_Tak * tempvär
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 2)

                        Fuktmassa(ConstrNr, 3) = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(Nr) * ALT(1).GEOMETRI.Yta_Bjkl_undersida * tempvär
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 3)

                        Fuktmassa(ConstrNr, 4) = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(Nr) * ALT(1).GEOMETRI.Yta_Bjkl_ovansida * tempvär
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 4)

                        Fuktmassa(ConstrNr, 5) = ALT(1).FUKT.FuktGenerering_Grund(Nr) * ALT(1).GEOMETRI.Yta_Grund * tempvär
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 5)

                        Fuktmassa(ConstrNr, 6) = ALT(1).FUKT.FuktGenerering_Innervägg(Nr) * ALT(1).GEOMETRI.Yta_Innervägg * tempvär
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 6)

                        ' The Chock value for the phase is taken as is, with no area or reduction
                        ' factor applied.
                        Fuktmassa(ConstrNr, 7) = ALT(1).FUKT.Chock(Nr)
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 7)

                        If SummaMax < Fuktmassa(ConstrNr, 0) Then
                            SummaMax = Fuktmassa(ConstrNr, 0)
                        End If

                        ' Records this month's phase, so the next month can tell whether the phase
                        ' continued.
                        k = Nr

                    End If
                Next j
            Next i

        End If

        Dim wa As Double = ALT(1).FUKT.FuktGenerering_Yttervägg(1)
        Dim wa2 As Double = ALT(1).FUKT.FuktGenerering_Yttervägg(2)
        Dim wa3 As Double = ALT(1).FUKT.FuktGenerering_Yttervägg(3)

        ' Area mode uses only the geometry, so every in-window month gets the same values
        ' regardless of phase. Chock is set to zero.
        If RadioButton_FuktavgivandeYta.Checked = True Then

            SummaMax = -99999999999

            For i = 0 To ALT(1).Schedule.NrOfYear - 1
                For j = 1 To 12
                    ConstrNr = i * 12 + j
                    Nr = ALT(1).Schedule.MV(ConstrNr).FasIndex
                    If ConstrNr >= Startmonth And ConstrNr <= Stoppmonth Then
                        Fuktmassa(ConstrNr, 1) = ALT(1).GEOMETRI.Yta_Yttervägg
                        Fuktmassa(ConstrNr, 0) = Fuktmassa(ConstrNr, 1)

                        Fuktmassa(ConstrNr, 2) = ALT(1).GEOMETRI.Yta_Tak
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 2)

                        Fuktmassa(ConstrNr, 3) = ALT(1).GEOMETRI.Yta_Bjkl_undersida
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 3)

                        Fuktmassa(ConstrNr, 4) = ALT(1).GEOMETRI.Yta_Bjkl_ovansida
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 4)

                        Fuktmassa(ConstrNr, 5) = ALT(1).GEOMETRI.Yta_Grund
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 5)

                        Fuktmassa(ConstrNr, 6) = ALT(1).GEOMETRI.Yta_Innervägg
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 6)

                        Fuktmassa(ConstrNr, 7) = 0
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 7)

                        If SummaMax < Fuktmassa(ConstrNr, 0) Then
                            SummaMax = Fuktmassa(ConstrNr, 0)
                        End If
                    End If
                Next j

            Next i

        End If

        ' Per-area mode uses the raw generation rates without areas, but still applies the same
        ' compounding reduction as the release mode.
        If RadioButton_FuktavgivandePerYta.Checked = True Then

            SummaMax = -99999999999
            k = 0
            For i = 0 To ALT(1).Schedule.NrOfYear - 1
                For j = 1 To 12
                    ConstrNr = i * 12 + j
                    Nr = ALT(1).Schedule.MV(ConstrNr).FasIndex
                    If ConstrNr >= Startmonth And ConstrNr <= Stoppmonth Then

                        If k = Nr And ALT(1).FUKT.MoisterReducing_on Then
                            tempvär = tempvär * ((100 - ALT(1).FUKT.MoisterReducing_value) / 100)
                        Else
                            tempvär = 1
                        End If


                        Fuktmassa(ConstrNr, 1) = ALT(1).FUKT.FuktGenerering_Yttervägg(Nr) * tempvär
                        Fuktmassa(ConstrNr, 0) = Fuktmassa(ConstrNr, 1)

                        Fuktmassa(ConstrNr, 2) = ALT(1).FUKT.FuktGenerering_Tak(Nr) * tempvär
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 2)

                        Fuktmassa(ConstrNr, 3) = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(Nr) * tempvär
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 3)

                        Fuktmassa(ConstrNr, 4) = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(Nr) * tempvär
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 4)

                        Fuktmassa(ConstrNr, 5) = ALT(1).FUKT.FuktGenerering_Grund(Nr) * tempvär
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 5)

                        Fuktmassa(ConstrNr, 6) = ALT(1).FUKT.FuktGenerering_Innervägg(Nr) * tempvär
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 6)

                        Fuktmassa(ConstrNr, 7) = 0
                        Fuktmassa(ConstrNr, 0) += Fuktmassa(ConstrNr, 7)

                        If SummaMax < Fuktmassa(ConstrNr, 0) Then
                            SummaMax = Fuktmassa(ConstrNr, 0)
                        End If

                        k = Nr
                    End If
                Next j
            Next i


        End If


        ' The peak monthly total chooses a single divisor and unit set for all rows. If no mode is
        ' checked, the peak stays 0, which gives divisor 1 and rows of zeros.
        Dim tempSumma As Double = SummaMax

        ' Hitta rätt skala 
        If tempSumma > 1000000000000 Then
            Divisor = 1000000000000
            Maxy = "Mton/hr"
            Maxarea = "1E12 m²"
            Maxyarea = "Mton/hr.m²"
        ElseIf tempSumma > 1000000000 Then
            Divisor = 1000000000
            Maxy = "kton/hr"
            Maxarea = "miljarder m²"
            Maxyarea = "kton/hr.m²"
        ElseIf tempSumma > 1000000 Then
            Divisor = 1000000
            Maxy = "ton/hr"
            Maxarea = "miljoner m²"
            Maxyarea = "ton/hr.m²"
        ElseIf tempSumma > 1000 Then
            Divisor = 1000
            Maxy = "kg/hr"
            Maxarea = "tusen m²"
            Maxyarea = "kg/hr.m²"
        Else
            Divisor = 1
            Maxy = "g/hr"
            Maxarea = "m²"
            Maxyarea = "g/hr.m²"
        End If

        ' Walks the same months and window as the fill loops, so each charted row matches a
        ' computed array row.
        For i = 0 To ALT(1).Schedule.NrOfYear - 1
            For j = 1 To 12

                ConstrNr = i * 12 + j
                Nr = ALT(1).Schedule.MV(ConstrNr).FasIndex
                If ConstrNr >= Startmonth And ConstrNr <= Stoppmonth Then

                    ' Values are scaled by the divisor and rounded to two decimals. Replacing the
                    ' comma forces a dot as the decimal separator whatever the culture's decimal
                    ' separator is.
                    Txt1 = Format(Fuktmassa(ConstrNr, 1) / Divisor, "0.00").Replace(",", ".")
                    Txt2 = Format(Fuktmassa(ConstrNr, 2) / Divisor, "0.00").Replace(",", ".")
                    Txt3 = Format(Fuktmassa(ConstrNr, 3) / Divisor, "0.00").Replace(",", ".")
                    Txt4 = Format(Fuktmassa(ConstrNr, 4) / Divisor, "0.00").Replace(",", ".")
                    Txt5 = Format(Fuktmassa(ConstrNr, 5) / Divisor, "0.00").Replace(",", ".")
                    Txt6 = Format(Fuktmassa(ConstrNr, 6) / Divisor, "0.00").Replace(",", ".")
                    Txt7 = Format(Fuktmassa(ConstrNr, 7) / Divisor, "0.00").Replace(",", ".")

                    ' The month's short display name becomes the X value shared by all series.
                    xField = ALT(1).Schedule.MV(ConstrNr).Display_Name_Short
                    ' Values are passed in reverse column order (Chock first, exterior walls last)
                    ' to line up with the column layout defined above.
                    tabell.Rows.Add(xField, Txt7, Txt6, Txt5, Txt4, Txt3, Txt2, Txt1)

                End If
            Next j
        Next i

        ' The chart reads the rows from this table; each of the seven series below takes one
        ' column.
        Chart.DataSource = tabell

        ' Series 0 to 6 are assumed to exist on the chart already; each is bound to the column of
        ' the same name and renamed to it, so legend entries match the column labels.
        Chart.Series(0).XValueMember = "Name"
        Chart.Series(0).YValueMembers = Txt_Chock
        Chart.Series(0).Name = Txt_Chock
        Chart.Series(0).IsValueShownAsLabel = False

        Chart.Series(1).XValueMember = "Name"
        Chart.Series(1).YValueMembers = Txt_Innervägg
        Chart.Series(1).Name = Txt_Innervägg
        Chart.Series(1).IsValueShownAsLabel = False

        Chart.Series(2).XValueMember = "Name"
        Chart.Series(2).YValueMembers = Txt_Bottenplatta
        Chart.Series(2).Name = Txt_Bottenplatta
        Chart.Series(2).IsValueShownAsLabel = False

        Chart.Series(3).XValueMember = "Name"
        Chart.Series(3).YValueMembers = Text4
        Chart.Series(3).Name = Text4
        Chart.Series(3).IsValueShownAsLabel = False

        Chart.Series(4).XValueMember = "Name"
        Chart.Series(4).YValueMembers = Text3
        Chart.Series(4).Name = Text3
        Chart.Series(4).IsValueShownAsLabel = False

        Chart.Series(5).XValueMember = "Name"
        Chart.Series(5).YValueMembers = Text2
        Chart.Series(5).Name = Text2
        Chart.Series(5).IsValueShownAsLabel = False

        Chart.Series(6).XValueMember = "Name"
        Chart.Series(6).YValueMembers = Text1
        Chart.Series(6).Name = Text1
        Chart.Series(6).IsValueShownAsLabel = False


        ' Fixing the minimum at zero keeps the axis from starting at the smallest value.
        Chart.ChartAreas(0).AxisY.Minimum = 0

        ' The unit in the title comes from the same scale branch that set the divisor, so the axis
        ' label matches the shown numbers. If no mode is checked, the existing title stays as it
        ' was.
        If RadioButton_Fukt.Checked = True Then
            Chart.ChartAreas(0).AxisY.Title = "Fuktavgivning [" & Maxy & "]"
        End If

        If RadioButton_FuktavgivandeYta.Checked = True Then
            Chart.ChartAreas(0).AxisY.Title = "Area [" & Maxarea & "]"
        End If

        If RadioButton_FuktavgivandePerYta.Checked = True Then
            Chart.ChartAreas(0).AxisY.Title = "Fuktavgivning per Area [" & Maxyarea & "]"
        End If

    End Sub

End Class
