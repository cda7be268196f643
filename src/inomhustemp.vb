''' <summary>
''' Draws a monthly line chart of indoor temperature for cold, normal and warm years, the matching
''' outdoor temperatures and the set point. DrawLinesEnergi walks each month of ALT(1)'s schedule
''' inside the diagram window, adds one table row per month, binds the table to Chart1 and picks the
''' Y-axis top from the largest value seen.
''' </summary>
Public Class Inomhustemp

    Private Sub Innomhustemp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Needs ALT(1) and CLIMATE filled and Chart1 to hold at least seven series, since Series(0) to
    ''' Series(6) are indexed directly.
    ''' </summary>
    Sub DrawLinesEnergi()
        Dim z As String = ""
        Dim t As New DataTable
        Dim Tkall, Tnorm, Tvar, TkallOUT, TnormOUT, TvarOUT, TnormDes As Double

        ' Every column is typed String, so the Double values added per row are stored as text.
        t.Columns.Add("Name", GetType(String))
        t.Columns.Add("Kallt år", GetType(String))
        t.Columns.Add("Normalt år", GetType(String))
        t.Columns.Add("Varmt år", GetType(String))
        t.Columns.Add("Utomhustemperatur kallt år", GetType(String))
        t.Columns.Add("Utomhustemperatur normalt år", GetType(String))
        t.Columns.Add("Utomhustemperatur varmt år", GetType(String))
        t.Columns.Add("Börvärde", GetType(String))
        ' Starting at zero means data that is all negative still falls into the lowest axis case.
        Dim maxTemp As Double = 0.0
        For i As Integer = 0 To ALT(1).SCHEDULE.NrOfYear - 1
            For m As Integer = 1 To 12
                ' k is a running month index from 1 over all years: year index 1, month 3 gives k
                ' = 1*12+3 = 15.
                Dim k As Integer = i * 12 + m

                ' Months outside the inclusive start–stop range add no row and do not affect
                ' maxTemp.
                If k >= ALT(1).SCHEDULE.Diagram.Start And k <= ALT(1).SCHEDULE.Diagram.Stopp Then
                    ' The first index selects the year type (1 cold, 2 normal, 3 warm), and Int
                    ' rounds down, so 21.8 becomes 21 and -2.3 becomes -3.
                    Tkall = Int(ALT(1).IndoorTempRes(1, k))
                    If Tkall > maxTemp Then maxTemp = Tkall
                    Tnorm = Int(ALT(1).IndoorTempRes(2, k))
                    If Tnorm > maxTemp Then maxTemp = Tnorm
                    Tvar = Int(ALT(1).IndoorTempRes(3, k))
                    If Tvar > maxTemp Then maxTemp = Tvar
                    ' Outdoor values are looked up by calendar month m, not k, so each schedule
                    ' year repeats the same twelve outdoor figures.
                    TkallOUT = Int(CLIMATE.MonthData(m).DrybulbTemp(1))
                    If TkallOUT > maxTemp Then maxTemp = TkallOUT
                    TnormOUT = Int(CLIMATE.MonthData(m).DrybulbTemp(2))
                    If TnormOUT > maxTemp Then maxTemp = TnormOUT
                    TvarOUT = Int(CLIMATE.MonthData(m).DrybulbTemp(3))
                    If TvarOUT > maxTemp Then maxTemp = TvarOUT
                    TnormDes = Int(ALT(1).SCHEDULE.MV(k).IndoorTemp)
                    If TnormDes > maxTemp Then maxTemp = TnormDes
                    z = z + " " + Format(Tkall, "0")

                    Dim name As String = ALT(1).SCHEDULE.MV(k).Display_Name_Short
                    t.Rows.Add(name, Tkall, Tnorm, Tvar, TkallOUT, TnormOUT, TvarOUT, TnormDes)
                End If
            Next
        Next

        ' Each series takes X from Name and Y from its own column; renaming it to that column
        ' header makes the legend match.
        Chart1.DataSource = t
        Chart1.Series(0).XValueMember = "Name"
        Chart1.Series(0).YValueMembers = "Kallt år"
        Chart1.Series(0).Name = "Kallt år"
        Chart1.Series(0).IsValueShownAsLabel = False          ' visar inte värdet ovanför linjen"
        Chart1.Series(1).XValueMember = "Name"
        Chart1.Series(1).YValueMembers = "Normalt år"
        Chart1.Series(1).Name = "Normalt år"
        Chart1.Series(1).IsValueShownAsLabel = False          ' visar inte värdet ovanför linjen"
        Chart1.Series(2).XValueMember = "Name"
        Chart1.Series(2).YValueMembers = "Varmt år"
        Chart1.Series(2).Name = "Varmt år"
        Chart1.Series(2).IsValueShownAsLabel = False          ' visar inte värdet ovanför linjen"

        Chart1.Series(3).XValueMember = "Name"
        Chart1.Series(3).YValueMembers = "Utomhustemperatur kallt år"
        Chart1.Series(3).Name = "Utomhustemperatur kallt år"
        Chart1.Series(3).IsValueShownAsLabel = False          ' visar inte värdet ovanför linjen"
        Chart1.Series(4).XValueMember = "Name"
        Chart1.Series(4).YValueMembers = "Utomhustemperatur normalt år"
        Chart1.Series(4).Name = "Utomhustemperatur normalt år"
        Chart1.Series(4).IsValueShownAsLabel = False          ' visar inte värdet ovanför linjen"
        Chart1.Series(5).XValueMember = "Name"
        Chart1.Series(5).YValueMembers = "Utomhustemperatur varmt år"
        Chart1.Series(5).Name = "Utomhustemperatur varmt år"
        Chart1.Series(5).IsValueShownAsLabel = False          ' visar inte värdet ovanför linjen"
        Chart1.Series(6).XValueMember = "Name"
        Chart1.Series(6).YValueMembers = "Börvärde"
        Chart1.Series(6).Name = "Börvärde"
        Chart1.Series(6).IsValueShownAsLabel = False          ' visar inte värdet ovanför linjen"

        Chart1.ChartAreas(0).AxisX.Title = "projektid"
        Chart1.ChartAreas(0).AxisY.Title = "Inomhustemperatur [°C]"
        Maxv_Label.Visible = False
        ' The first matching case wins, so the top is the smallest listed step above maxTemp: 34
        ' gives 40, and exactly 30 also gives 40. From 80 upward the top is 100 and Maxv_Label is
        ' shown.
        Select Case maxTemp
            Case Is < 30.0
                Chart1.ChartAreas(0).AxisY.Maximum = 30.0
            Case Is < 40.0
                Chart1.ChartAreas(0).AxisY.Maximum = 40.0
            Case Is < 50.0
                Chart1.ChartAreas(0).AxisY.Maximum = 50.0
            Case Is < 60.0
                Chart1.ChartAreas(0).AxisY.Maximum = 60.0
            Case Is < 70.0
                Chart1.ChartAreas(0).AxisY.Maximum = 70.0
            Case Is < 80.0
                Chart1.ChartAreas(0).AxisY.Maximum = 80.0
            Case Else
                Chart1.ChartAreas(0).AxisY.Maximum = 100.0
                Maxv_Label.Visible = True
        End Select

    End Sub

End Class
