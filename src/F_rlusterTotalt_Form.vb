' Plots monthly energy values for a cold, normal and warm year from ALT(1), limited to the
' schedule's diagram window. DrawLinesEnergi runs on form load. It first scans the window for the
' largest value to pick a kWh, MWh or GWh scale. It then builds one DataTable row per month and
' binds the table to Chart1's three series.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FörlusterTotalt_Form

#Region "Energibalans"

    Private Sub EnergiförbrukningForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DrawLinesEnergi()
    End Sub

    Public Sub DrawLinesEnergi()

        Dim MaxY, tmpKallt_år, tmpNormalt_år, tmpVarmt_år As Double
        Dim ChartString = ""
        Dim divider As Long

        Dim dt As New DataTable()
        dt.Columns.Add("Name", GetType(String))
        dt.Columns.Add("Kallt år", GetType(String))
        dt.Columns.Add("Normalt år", GetType(String))
        dt.Columns.Add("Varmt år", GetType(String))

        MaxY = 0
        divider = 1
        Dim UnitString As String
        UnitString = "kWh"

        ' Months are numbered across years as Y*12+M, so year 0 covers 1–12 and year 1 covers
        ' 13–24. Only indices from Diagram.Start to Stopp inclusive count.
        For Y = 0 To ALT(1).SCHEDULE.NrOfYear - 1
            For M = 1 To 12
                Dim index = Y * 12 + M
                If index >= ALT(1).SCHEDULE.Diagram.Start And index <= ALT(1).SCHEDULE.Diagram.Stopp Then
                    If MaxY < ALT(1).Effekt(1, index) Then MaxY = ALT(1).Effekt(1, index)
                    If MaxY < ALT(1).Effekt(2, index) Then MaxY = ALT(1).Effekt(2, index)
                    If MaxY < ALT(1).Effekt(3, index) Then MaxY = ALT(1).Effekt(3, index)
                End If
            Next
        Next
        If MaxY > 100000 Then
            divider = 1000
            UnitString = "MWh"
        End If

        ' Both checks run in order, so a maximum of 250,000 gives divider 1000 (MWh). A maximum
        ' above 100,000,000 ends with the GWh settings replacing MWh.
        If MaxY > 100000000 Then
            divider = 1000000
            UnitString = "GWh"
        End If


        Dim ManadNamn As String

        For Y = 0 To ALT(1).SCHEDULE.NrOfYear - 1
            For M = 1 To 12
                Dim index = Y * 12 + M
                If index >= ALT(1).SCHEDULE.Diagram.Start And index <= ALT(1).SCHEDULE.Diagram.Stopp Then

                    ' Int truncates after scaling, so 123,456 kWh with divider 1000 is shown as
                    ' 123.
                    tmpKallt_år = Int(ALT(1).Effekt(1, index) / divider)
                    tmpNormalt_år = Int(ALT(1).Effekt(2, index) / divider)
                    tmpVarmt_år = Int(ALT(1).Effekt(3, index) / divider)


                    ChartString = ChartString + " " + Format(tmpKallt_år, "0")

                    ManadNamn = ALT(1).SCHEDULE.MV(index).Display_Name_Short

                    ' Rows are added in month order, which sets the order of the x-axis
                    ' categories.
                    dt.Rows.Add(ManadNamn, tmpKallt_år, tmpNormalt_år, tmpVarmt_år)

                End If
            Next
        Next

        Chart1.DataSource = dt

        ' Chart1 must already have at least three series. Each one is bound by column name, so
        ' these strings must match the DataTable columns exactly.
        Chart1.Series(0).XValueMember = "Name"
        Chart1.Series(0).YValueMembers = "Kallt år"
        Chart1.Series(0).Name = "Kallt år"
        Chart1.Series(0).IsValueShownAsLabel = False

        Chart1.Series(1).XValueMember = "Name"
        Chart1.Series(1).YValueMembers = "Normalt år"
        Chart1.Series(1).Name = "Normalt år"
        Chart1.Series(1).IsValueShownAsLabel = False


        Chart1.Series(2).XValueMember = "Name"
        Chart1.Series(2).YValueMembers = "Varmt år"
        Chart1.Series(2).Name = "Varmt år"
        Chart1.Series(2).IsValueShownAsLabel = False


        Chart1.ChartAreas(0).AxisY.Title = "Energi [" + UnitString + "]"

    End Sub

#End Region

    Private Sub Chart1_Click(sender As Object, e As EventArgs) Handles Chart1.Click

    End Sub


End Class
