' On load, the form passes Chart1 to EKUB_Start_Form.Drawx, while DraLoad fills Chart1 on its own
' from ALT(1). DraLoad walks every month of every schedule year and keeps the months whose running
' number lies in the SCHEDULE.Diagram Start to Stopp window. For each kept month it adds one
' DataTable row holding the name from GetName and the three Effekt values in whole thousands. The
' table then becomes the chart's data source, and series 0 to 8 are bound by column name, with the
' month name on the X axis.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Effekt_Form

    Private Sub Chart1_Click(sender As Object, e As EventArgs) Handles Chart1.Click

    End Sub

    Private Sub Effekt_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call EKUB_Start_Form.Drawx(Chart1)
    End Sub

    Private Sub DraLoad()



        Dim GasTur As Double
        Dim GasNorm As Double
        Dim GasOtur As Double

        Dim OljaTur As Double
        Dim OljaNorm As Double
        Dim OljaOtur As Double

        Dim EL1 As Double
        Dim EL2 As Double
        Dim EL3 As Double

        Dim txt As String = ""

        Dim dt As New DataTable()

        dt.Columns.Add("Name", GetType(String))

        dt.Columns.Add("Fas 1 otur", GetType(String))
        dt.Columns.Add("Fas 2 otur", GetType(String))
        dt.Columns.Add("Fas 3 otur", GetType(String))

        dt.Columns.Add("Fas 1 normal", GetType(String))
        dt.Columns.Add("Fas 2 normal", GetType(String))
        dt.Columns.Add("Fas 3 normal", GetType(String))

        dt.Columns.Add("Fas 1 tur", GetType(String))
        dt.Columns.Add("Fas 2 tur", GetType(String))
        dt.Columns.Add("Fas 3 tur", GetType(String))

        Dim CurrNr As Integer
        Dim CurrName As String
        For J = 1 To ALT(1).SCHEDULE.NrOfYear
            For I = 1 To 12

                ' Months are numbered across years from 1, so year 2, month 3 gives (2 - 1) * 12 +
                ' 3 = 15; Start and Stopp are compared with this number and both ends are
                ' included.
                CurrNr = (J - 1) * 12 + I
                If CurrNr >= ALT(1).SCHEDULE.Diagram.Start And CurrNr <= ALT(1).SCHEDULE.Diagram.Stopp Then

                    ' Int rounds down, so 2499 becomes 2 and -1500 becomes -2.
                    EL1 = Int(ALT(1).Effekt(1, CurrNr) / 1000)
                    EL2 = Int(ALT(1).Effekt(2, CurrNr) / 1000)
                    EL3 = Int(ALT(1).Effekt(3, CurrNr) / 1000)

                    txt = txt & " " & Format(EL1, "0")

                    CurrName = ALT(1).SCHEDULE.GetName(J, I)
                    ' Values are placed by position: EL1 to EL3 fill the three otur columns, then
                    ' GasTur, GasNorm, GasOtur, OljaTur, OljaNorm and OljaOtur fill the normal and
                    ' tur columns in that order.
                    dt.Rows.Add(CurrName, EL1, EL2, EL3, GasTur, GasNorm, GasOtur, OljaTur, OljaNorm, OljaOtur)

                End If
            Next
        Next

        ' Chart1 must already hold at least nine series, since indices 0 to 8 are set and each is
        ' renamed to match the column it shows.
        Chart1.DataSource = dt
        Chart1.Series(0).XValueMember = "Name"
        Chart1.Series(0).YValueMembers = "Fas 1 otur"
        Chart1.Series(0).Name = "Fas 1 otur"
        Chart1.Series(0).IsValueShownAsLabel = False
        Chart1.Series(1).XValueMember = "Name"
        Chart1.Series(1).YValueMembers = "Fas 2 otur"
        Chart1.Series(1).Name = "Fas 2 otur"
        Chart1.Series(1).IsValueShownAsLabel = False
        Chart1.Series(2).XValueMember = "Name"
        Chart1.Series(2).YValueMembers = "Fas 3 otur"
        Chart1.Series(2).Name = "Fas 3 otur"
        Chart1.Series(2).IsValueShownAsLabel = False


        Chart1.Series(3).XValueMember = "Name"
        Chart1.Series(3).YValueMembers = "Fas 1 normal"
        Chart1.Series(3).Name = "Fas 1 normal"
        ' Fas 1 normal is the one series whose values are drawn as labels.
        Chart1.Series(3).IsValueShownAsLabel = True
        Chart1.Series(4).XValueMember = "Name"
        Chart1.Series(4).YValueMembers = "Fas 2 normal"
        Chart1.Series(4).Name = "Fas 2 normal"
        Chart1.Series(4).IsValueShownAsLabel = False
        Chart1.Series(5).XValueMember = "Name"
        Chart1.Series(5).YValueMembers = "Fas 3 normal"
        Chart1.Series(5).Name = "Fas 3 normal"
        Chart1.Series(5).IsValueShownAsLabel = False

        Chart1.Series(6).XValueMember = "Name"
        Chart1.Series(6).YValueMembers = "Fas 1 tur"
        Chart1.Series(6).Name = "Fas 1 tur"
        Chart1.Series(6).IsValueShownAsLabel = False
        Chart1.Series(7).XValueMember = "Name"
        Chart1.Series(7).YValueMembers = "Fas 2 tur"
        Chart1.Series(7).Name = "Fas 2 tur"
        Chart1.Series(7).IsValueShownAsLabel = False
        Chart1.Series(8).XValueMember = "Name"
        Chart1.Series(8).YValueMembers = "Fas 3 tur"
        Chart1.Series(8).Name = "Fas 3 tur"
        Chart1.Series(8).IsValueShownAsLabel = False

    End Sub

End Class
