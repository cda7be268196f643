' Maintains the schedule dialog, in which three phases each get a start and stop, and a bar chart
' of them is drawn from those values. The combo box handlers write the 1-based selection into
' MySchedule. They then hand control to NrOfYearChanged (phase 1 and the diagram range) or to
' Autostart (phases 2 and 3), and Autostart chains the phase starts and redraws through DrawPhase.
' Ok_Button_Click copies MySchedule into ALT(1).SCHEDULE and recalculates. The three "same
' temperature" check boxes copy month 1 of a phase into months 2 to 12 through the Get_TB lookups.
' Option Strict Off is needed for the implicit String-to-Date conversions used throughout.
Option Strict Off
Option Explicit On
Imports System.Math
Imports EKUB.ModuleMain

Partial Public Class Schedule_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds a graph range that starts on 1 January of the earliest date and ends on 31 December
    ''' of the latest date's year. It draws the scale on it and then one bar per phase, or an
    ''' out-of-order label instead of the bar. DataVal_Min and DataVal_Max are not declared here, so
    ''' they are shared state that this method overwrites on each call.
    ''' </summary>
    Private Sub DrawPhaseo(ByVal T1S As String, ByVal T2S As String)

        'Ritar ett Stapeldiagram enligt TaB-metoden
        Dim KolumnSP, Nr As Integer
        Dim NrOfYears As Integer
        Dim IsCorrectX1, IsCorrectX2, IsCorrectX3 As Boolean

        Dim P(0 To 4) As Integer

        Dim d As Date
        Dim q As String

        q = ""

        ' Starts the maximum far in the past and the minimum far in the future, so the first real
        ' date in the single-year scan below replaces both.
        DataVal_Max = "1999-01-01"
        DataVal_Min = "2199-01-01"

        Dim DayOfGraphStart As Integer
        Dim MaxDate As Date = "2200-01-01"
        Dim GraphStart, GraphStop As Date
        Dim NrOfMonthOnGraph As Integer
        Dim aa As Date
        Dim CountX1sameScheduleAsX2, CountX1sameScheduleAsX3 As Integer

        ' P(1) is the schedule's start year, from which several years are counted.
        P(1) = Val(MySchedule.StartÅrNamn)
        Min_TextBox_4Noll4.Text = "4 " & CDate(P(1) & "-01-01")
        Select Case Nr
            Case 1
                Fas_1_Dataval_TextBox.Text = DateVal(Nr, 1) & "-" & DateVal(Nr, 2)
            Case 2
                Fas_2_Dataval_TextBox.Text = DateVal(Nr, 1) & "-" & DateVal(Nr, 2)
            Case 3
                Fas_3_Dataval_TextBox.Text = DateVal(Nr, 1) & "-" & DateVal(Nr, 2)
        End Select
        Min_TextBox_4Noll5.Text = "5 " & CDate(P(1) & "-01-01")
        Min_TextBox_5Noll1.Text = "6- " & CDate(P(1) & "-01-01")

        ' A selected index of 0 means one year, index 2 means three years.
        NrOfYears = CInt(Val(NrOfYear_ComboBox.SelectedIndex + 1))
        Min_TextBox_5Noll1.Text = "8 " & CDate(P(1) & "-01-01")

        If NrOfYears > 1 Then
            DataVal_Min = CDate(P(1) & "-01-01")
            Min_TextBox_5Noll2.Text = "5Noll2 " & DataVal_Min
            ' The + binds tighter than &, so the year is computed before the suffix is appended:
            ' start 2020 with 3 years gives 2020 + 3 - 1 = 2022, so "2022-12-31".
            DataVal_Max = CDate(P(1) + NrOfYears - 1 & "-12-31")
            Min_TextBox_5Noll3.Text = "5Noll3 " & DataVal_Min
        Else
            ' With one year, the range comes from the start and stop dates of phases 1 to 3
            ' instead, taking the smallest and largest of all six.
            For Nr = 1 To 3
                D0_TextBox.Text = DataVal_Min
                If DateVal(Nr, 1) < DataVal_Min Then DataVal_Min = DateVal(Nr, 1)
                If DateVal(Nr, 2) < DataVal_Min Then DataVal_Min = DateVal(Nr, 2)
                If DateVal(Nr, 1) > DataVal_Max Then DataVal_Max = DateVal(Nr, 1)
                If DateVal(Nr, 2) > DataVal_Max Then DataVal_Max = DateVal(Nr, 2)
                Select Case Nr
                    Case 1
                    Case 2
                    Case 3
                End Select
            Next
            Min_TextBox_5Noll4.Text = "5Noll4 " & DataVal_Min
        End If

        ' A phase counts as valid only when its stop is at least one day after its start, so equal
        ' dates also get the out-of-order label.
        IsCorrectX1 = DateDiff(DateInterval.Day, DateVal(1, 1), DateVal(1, 2)) > 0
        IsCorrectX2 = DateDiff(DateInterval.Day, DateVal(2, 1), DateVal(2, 2)) > 0
        IsCorrectX3 = DateDiff(DateInterval.Day, DateVal(3, 1), DateVal(3, 2)) > 0

        D4_TextBox.Text = DataVal_Min

        GraphStart = DataVal_Min.Year & "-01-01"

        Min_TextBox_000.Text = "GraphStart " & GraphStart
        Min_TextBox_00.Text = "DataVal_Min " & DataVal_Min
        DayOfGraphStart = DataVal_Min.Day

        ' Walks from the 28th until the month changes and then steps back one day, which lands on
        ' the month's last day. For February 2021, the loop reaches 1 March and steps back to 28
        ' February.
        d = New DateTime(DataVal_Max.Year, DataVal_Max.Month, 28)
        While d.Month = DataVal_Max.Month
            aa = d
            d = d.AddDays(1)
        End While
        d = d.AddDays(-1)
        aa = d
        GraphStop = aa
        ' Only the year of that last day is kept, because the stop is then widened to 31 December.
        GraphStop = GraphStop.Year & "-12-31"
        Min_TextBox_0.Text = CDate(aa)

        ' Counts whole months inclusively: 2020-01-01 to 2022-12-31 gives 35 + 1 = 36, and a
        ' single year gives 12. A floor of 3 months is applied after that.
        NrOfMonthOnGraph = DateDiff(DateInterval.Month, GraphStart, GraphStop) + 1
        If NrOfMonthOnGraph < 3 Then NrOfMonthOnGraph = 3

        Min_TextBox.Text = "GraphStart 2 " & GraphStart
        Max_TextBox.Text = "GraphStop 2 " & GraphStop

        'Ritar dateringsskalan på PictureBox1
        DrawScaleo(GraphStart, GraphStop, NrOfMonthOnGraph)

        ' Each phase is handled on its own, so one reversed phase hides only its own PictureBox
        ' and leaves the other bars drawn.
        If IsCorrectX1 Then
            PictureBox1.Visible = True
            FelOrdning_1_Label.Visible = False
            DrawOneo(1, PictureBox1, GraphStart, GraphStop, NrOfMonthOnGraph, DateVal(1, 1), DateVal(1, 2))
        Else
            PictureBox1.Visible = False
            FelOrdning_1_Label.Visible = True
        End If

        If IsCorrectX2 Then
            PictureBox2.Visible = True
            FelOrdning_2_Label.Visible = False
            DrawOneo(2, PictureBox2, GraphStart, GraphStop, NrOfMonthOnGraph, DateVal(2, 1), DateVal(2, 2))
        Else
            PictureBox2.Visible = False
            FelOrdning_2_Label.Visible = True
        End If

        If IsCorrectX3 Then
            PictureBox3.Visible = True
            FelOrdning_3_Label.Visible = False
            DrawOneo(3, PictureBox3, GraphStart, GraphStop, NrOfMonthOnGraph, DateVal(3, 1), DateVal(3, 2))
        Else
            PictureBox3.Visible = False
            FelOrdning_3_Label.Visible = True
        End If

        Head_PictureBox.Visible = True

    End Sub


    ''' <summary>
    ''' Redraws the scale and bars 1 to 4 through DrawScale and DrawOne. This is the redraw that
    ''' Autostart triggers after every phase 2 or 3 change.
    ''' </summary>
    Public Sub DrawPhase(ByVal T1S As String, ByVal T2S As String)

        'Ritar ett Stapeldiagram enligt TaB-metoden

        DrawScale()
        DrawOne(1)
        DrawOne(2)
        DrawOne(3)
        DrawOne(4)

    End Sub

    ''' <summary>
    ''' Each handler ignores events raised while Ready is False, stores SelectedIndex + 1 (so the
    ''' first item is 1), and then refreshes the form through NrOfYearChanged.
    ''' </summary>
    Private Sub Fas_1_Start_Month_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_1_Start_Month_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(1)
                .Start = Fas_1_Start_Month_ComboBox.SelectedIndex + 1
            End With
            NrOfYearChanged()
        End If

    End Sub

    Private Sub Fas_1_Start_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_1_Start_Year_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(1)
                .Start = Fas_1_Start_Year_ComboBox.SelectedIndex + 1
            End With
            NrOfYearChanged()
        End If
    End Sub

    Private Sub Fas_1_Stop_Month_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_1_Stop_Month_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(1)
                .Stopp = Fas_1_Stop_Month_ComboBox.SelectedIndex + 1
            End With
            NrOfYearChanged()
        End If
    End Sub

    Private Sub Fas_1_Stop_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_1_Stop_Year_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(1)
                .Stopp = Fas_1_Stop_Year_ComboBox.SelectedIndex + 1
            End With
            NrOfYearChanged()
        End If
    End Sub


    ''' <summary>
    ''' Phase 2 and 3 handlers go through Autostart instead, so a changed stop immediately moves the
    ''' next phase's start when chaining is on, and the chart is redrawn.
    ''' </summary>
    Private Sub Fas_2_Start_Month_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_2_Start_Month_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(2)
                .Start = Fas_2_Start_Month_ComboBox.SelectedIndex + 1
            End With
            Autostart()
        End If
    End Sub

    Private Sub Fas_2_Start_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_2_Start_Year_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(2)
                .Start = Fas_2_Start_Year_ComboBox.SelectedIndex + 1
            End With
            Autostart()
        End If
    End Sub

    Private Sub Fas_2_Stop_Month_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_2_Stop_Month_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(2)
                .Stopp = Fas_2_Stop_Month_ComboBox.SelectedIndex + 1
            End With
            Autostart()
        End If
    End Sub

    Private Sub Fas_2_Stop_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_2_Stop_Year_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(2)
                .Stopp = Fas_2_Stop_Year_ComboBox.SelectedIndex + 1
            End With
            Autostart()
        End If
    End Sub

    Private Sub Fas_3_Start_Month_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_3_Start_Month_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(3)
                .Start = Fas_3_Start_Month_ComboBox.SelectedIndex + 1
            End With
            Autostart()
        End If
    End Sub

    Private Sub Fas_3_Start_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_3_Start_Year_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(3)
                .Start = Fas_3_Start_Year_ComboBox.SelectedIndex + 1
            End With
            Autostart()
        End If
    End Sub

    Private Sub Fas_3_Stop_Month_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_3_Stop_Month_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(3)
                .Stopp = Fas_3_Stop_Month_ComboBox.SelectedIndex + 1
            End With
            Autostart()
        End If
    End Sub

    Private Sub Fas_3_Stop_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Fas_3_Stop_Year_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Face(3)
                .Stopp = Fas_3_Stop_Year_ComboBox.SelectedIndex + 1
            End With
            Autostart()
        End If
    End Sub


    ''' <summary>
    ''' While the check box is on, phase 2 starts in the month after phase 1 stops, with December
    ''' (12) wrapping to January (1). For example, a phase 1 stop of 5 gives a phase 2 start of 6.
    ''' Phase 3 likewise starts in the month after phase 2 stops, with 12 again wrapping to 1.
    ''' </summary>
    Sub Autostart()

        ' When the box is off, the stored starts are left as the user set them, and only the
        ' visibility and the redraw below apply.
        If Autostart_CheckBox.Checked Then


            If MySchedule.Face(1).Stopp = 12 Then
                MySchedule.Face(2).Start = 1
            Else
                MySchedule.Face(2).Start = MySchedule.Face(1).Stopp + 1
            End If

            If MySchedule.Face(2).Stopp = 12 Then
                MySchedule.Face(3).Start = 1
            Else
                MySchedule.Face(3).Start = MySchedule.Face(2).Stopp + 1
                MySchedule.Face(3).Start = MySchedule.Face(2).Stopp + 1
            End If


            ' With more than one year, the labels carry an "År:" prefix, while a single year shows
            ' only the month name.
            If MySchedule.NrOfYear > 1 Then
                AutoDatum_2_Label.Text = "År:" & MySchedule.Face(2).Start & " " &
                    MonthNameLong(MySchedule.Face(2).Start)
                AutoDatum_3_Label.Text = "År:" & MySchedule.Face(3).Start & " " &
                   MonthNameLong(MySchedule.Face(3).Start)
            Else
                AutoDatum_2_Label.Text = MonthNameLong(MySchedule.Face(2).Start)
                AutoDatum_3_Label.Text = MonthNameLong(MySchedule.Face(3).Start)
            End If
        End If

        ' Runs whether or not the box is checked: the manual start pickers for phases 2 and 3 and
        ' the automatic labels are always shown as opposites of each other.
        Fas_2_Start_Month_ComboBox.Visible = Not Autostart_CheckBox.Checked
        Fas_2_Start_Year_ComboBox.Visible = Not Autostart_CheckBox.Checked
        Fas_3_Start_Month_ComboBox.Visible = Not Autostart_CheckBox.Checked
        Fas_3_Start_Year_ComboBox.Visible = Not Autostart_CheckBox.Checked
        AutoDatum_2_Label.Visible = Autostart_CheckBox.Checked
        AutoDatum_3_Label.Visible = Autostart_CheckBox.Checked

        DrawPhase("X1", "X")

    End Sub
    ''' <summary>
    ''' Has no Ready guard, so toggling the box always recomputes the chained starts and redraws.
    ''' </summary>
    Private Sub Autostart_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Autostart_CheckBox.CheckedChanged

        Autostart()


    End Sub

    ''' <summary>
    ''' Stores the critical RH value and optionally backs up. It stamps OkDate on the working
    ''' schedule before copying it into ALT(1), so the copy is made after the stamp. Only then does
    ''' CalcAll run, so the calculation sees the new schedule. Cancel closes without this copy.
    ''' </summary>
    Private Sub Ok_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click
        ALT(1).FUKT.KritiskRH = DVal(TextBox_KritiskRH.Text)
        If MultiBackup Then BackUpThis("Schema")


        MySchedule.OkDate = Now

        ALT(1).SCHEDULE.CopyOf(MySchedule)

        ALT(1).CalcAll()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Saves the working MySchedule through SaveMyBlock, without committing it to ALT(1).
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        SaveMyBlock(MySchedule)
    End Sub
    ''' <summary>
    ''' After loading into MySchedule, Schedule_Form_LoadIt refills the controls from it. DoEvents
    ''' lets the form repaint before returning.
    ''' </summary>
    Private Sub Button_Load_Click(sender As Object, e As EventArgs) Handles Button_Load.Click
        LoadMyBlock(MySchedule)
        Schedule_Form_LoadIt()
        My.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Maps month 1 to 12 to phase 1's month text box. Index 0 and any other value return Nothing,
    ''' so callers must stay in 1 to 12. Get_TB2 and Get_TB3 do the same for phases 2 and 3.
    ''' </summary>
    Function Get_TB1(ByVal Index As Integer) As TextBox

        Select Case Index

            Case 0
                Get_TB1 = Nothing
            Case 1
                Get_TB1 = Fas1_TextBox_1
            Case 2
                Get_TB1 = Fas1_TextBox_2
            Case 3
                Get_TB1 = Fas1_TextBox_3
            Case 4
                Get_TB1 = Fas1_TextBox_4
            Case 5
                Get_TB1 = Fas1_TextBox_5
            Case 6
                Get_TB1 = Fas1_TextBox_6
            Case 7
                Get_TB1 = Fas1_TextBox_7
            Case 8
                Get_TB1 = Fas1_TextBox_8
            Case 9
                Get_TB1 = Fas1_TextBox_9
            Case 10
                Get_TB1 = Fas1_TextBox_10
            Case 11
                Get_TB1 = Fas1_TextBox_11
            Case 12
                Get_TB1 = Fas1_TextBox_12
            Case Else
                Get_TB1 = Nothing
        End Select
    End Function

    Function Get_TB2(ByVal Index As Integer) As TextBox

        Select Case Index

            Case 0
                Get_TB2 = Nothing
            Case 1
                Get_TB2 = Fas2_TextBox_1
            Case 2
                Get_TB2 = Fas2_TextBox_2
            Case 3
                Get_TB2 = Fas2_TextBox_3
            Case 4
                Get_TB2 = Fas2_TextBox_4
            Case 5
                Get_TB2 = Fas2_TextBox_5
            Case 6
                Get_TB2 = Fas2_TextBox_6
            Case 7
                Get_TB2 = Fas2_TextBox_7
            Case 8
                Get_TB2 = Fas2_TextBox_8
            Case 9
                Get_TB2 = Fas2_TextBox_9
            Case 10
                Get_TB2 = Fas2_TextBox_10
            Case 11
                Get_TB2 = Fas2_TextBox_11
            Case 12
                Get_TB2 = Fas2_TextBox_12
            Case Else
                Get_TB2 = Nothing
        End Select
    End Function
    Function Get_TB3(ByVal Index As Integer) As TextBox

        Select Case Index

            Case 0
                Get_TB3 = Nothing
            Case 1
                Get_TB3 = Fas3_TextBox_1
            Case 2
                Get_TB3 = Fas3_TextBox_2
            Case 3
                Get_TB3 = Fas3_TextBox_3
            Case 4
                Get_TB3 = Fas3_TextBox_4
            Case 5
                Get_TB3 = Fas3_TextBox_5
            Case 6
                Get_TB3 = Fas3_TextBox_6
            Case 7
                Get_TB3 = Fas3_TextBox_7
            Case 8
                Get_TB3 = Fas3_TextBox_8
            Case 9
                Get_TB3 = Fas3_TextBox_9
            Case 10
                Get_TB3 = Fas3_TextBox_10
            Case 11
                Get_TB3 = Fas3_TextBox_11
            Case 12
                Get_TB3 = Fas3_TextBox_12
            Case Else
                Get_TB3 = Nothing
        End Select
    End Function

    ''' <summary>
    ''' Checked: copies month 1's text into months 2 to 12 and locks those boxes (no border, beige,
    ''' disabled). Unchecked: re-enables them but keeps the copied values.
    ''' </summary>
    Private Sub Sammatemp_CheckBox_1_CheckedChanged(sender As Object, e As EventArgs) Handles Sammatemp_CheckBox_1.CheckedChanged
        For i = 2 To 12
            If Sammatemp_CheckBox_1.Checked Then
                Get_TB1(i).Text = Get_TB1(1).Text
                Get_TB1(i).BorderStyle = BorderStyle.None
                Get_TB1(i).BackColor = Color.Beige
                Get_TB1(i).Enabled = False
            Else
                Get_TB1(i).BorderStyle = BorderStyle.Fixed3D
                Get_TB1(i).BackColor = Color.White
                Get_TB1(i).Enabled = True
            End If
        Next
    End Sub
    Private Sub Sammatemp_CheckBox_2_CheckedChanged(sender As Object, e As EventArgs) Handles Sammatemp_CheckBox_2.CheckedChanged
        For i = 2 To 12
            If Sammatemp_CheckBox_2.Checked Then
                Get_TB2(i).Text = Get_TB2(1).Text
                Get_TB2(i).BorderStyle = BorderStyle.None
                Get_TB2(i).BackColor = Color.Beige
                Get_TB2(i).Enabled = False
            Else
                Get_TB2(i).BorderStyle = BorderStyle.Fixed3D
                Get_TB2(i).BackColor = Color.White
                Get_TB2(i).Enabled = True
            End If
        Next
    End Sub
    Private Sub Sammatemp_CheckBox_3_CheckedChanged(sender As Object, e As EventArgs) Handles Sammatemp_CheckBox_3.CheckedChanged
        For i = 2 To 12
            If Sammatemp_CheckBox_3.Checked Then
                Get_TB3(i).Text = Get_TB3(1).Text
                Get_TB3(i).BorderStyle = BorderStyle.None
                Get_TB3(i).BackColor = Color.Beige
                Get_TB3(i).Enabled = False
            Else
                Get_TB3(i).BorderStyle = BorderStyle.Fixed3D
                Get_TB3(i).BackColor = Color.White
                Get_TB3(i).Enabled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' While the matching check box is on, every edit of month 1 is pushed into months 2 to 12, so
    ''' the locked boxes stay equal to it.
    ''' </summary>
    Private Sub Fas1_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Fas1_TextBox_1.TextChanged
        If Sammatemp_CheckBox_1.Checked Then
            For i = 2 To 12
                Get_TB1(i).Text = Get_TB1(1).Text
            Next
        End If
    End Sub
    Private Sub Fas2_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Fas2_TextBox_1.TextChanged
        If Sammatemp_CheckBox_2.Checked Then
            For i = 2 To 12
                Get_TB2(i).Text = Get_TB2(1).Text
            Next
        End If
    End Sub
    Private Sub Fas3_TextBox_1_TextChanged(sender As Object, e As EventArgs) Handles Fas3_TextBox_1.TextChanged
        If Sammatemp_CheckBox_3.Checked Then
            For i = 2 To 12
                Get_TB3(i).Text = Get_TB3(1).Text
            Next
        End If
    End Sub

    ''' <summary>
    ''' Setting the check boxes' Checked property raises their CheckedChanged handlers, so loading
    ''' the flags also copies and locks the month boxes as a side effect.
    ''' </summary>
    Private Sub HVAC_Form_Load()
        Dim i, k As Integer
        Dim A As HVAC_Class


        Dim OKDate As Date

        For j = 1 To 3
            For i = 1 To 12

            Next

            With ALT(1).HVAC
                If ALT(1).HVAC IsNot Nothing Then
                    Sammatemp_CheckBox_1.Checked = .SameIndoorTemp(1)
                    Sammatemp_CheckBox_2.Checked = .SameIndoorTemp(2)
                    Sammatemp_CheckBox_3.Checked = .SameIndoorTemp(3)
                End If
            End With

        Next


        ' Fan values are written to the text boxes through implicit conversion to String.
        TextBox_Fan_1.Text = ALT(1).HVAC.Fan(1)
        TextBox_Fan_2.Text = ALT(1).HVAC.Fan(2)
        TextBox_Fan_3.Text = ALT(1).HVAC.Fan(3)

    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes the check box flags and the fan values, parsed with DVal, back into ALT(1).HVAC,
    ''' stamps OkDate and closes.
    ''' </summary>
    Private Sub OK_Button_tempsave()
        Dim i, j As Integer
        If MultiBackup Then BackUpThis("HVAC")

        For j = 1 To 3
            For i = 1 To 12

            Next

        Next


        ALT(1).HVAC.SameIndoorTemp(1) = Sammatemp_CheckBox_1.Checked
        ALT(1).HVAC.SameIndoorTemp(2) = Sammatemp_CheckBox_2.Checked
        ALT(1).HVAC.SameIndoorTemp(3) = Sammatemp_CheckBox_3.Checked


        ALT(1).HVAC.Fan(1) = DVal(TextBox_Fan_1.Text)
        ALT(1).HVAC.Fan(2) = DVal(TextBox_Fan_2.Text)
        ALT(1).HVAC.Fan(3) = DVal(TextBox_Fan_3.Text)


        ALT(1).HVAC.OkDate = Now

        Me.Close()

    End Sub

    ''' <summary>
    ''' Builds a fresh HVAC_Class from the current control values and saves that instance, so
    ''' ALT(1).HVAC is not changed by saving.
    ''' </summary>
    Private Sub Button_Save_Temp()
        Dim A As HVAC_Class

        A = New HVAC_Class(Me)

        For j = 1 To 3
            For i = 1 To 12

            Next

        Next


        A.SameIndoorTemp(1) = Sammatemp_CheckBox_1.Checked
        A.SameIndoorTemp(2) = Sammatemp_CheckBox_2.Checked
        A.SameIndoorTemp(3) = Sammatemp_CheckBox_3.Checked


        A.Fan(1) = DVal(TextBox_Fan_1.Text)
        A.Fan(2) = DVal(TextBox_Fan_2.Text)
        A.Fan(3) = DVal(TextBox_Fan_3.Text)


        A.OkDate = Now
        SaveMyBlock(A)

        A = Nothing
    End Sub
    ''' <summary>
    ''' Loads into a new instance and pushes its flags and fans into the controls. As on form load,
    ''' setting the check boxes fires their copy-and-lock handlers.
    ''' </summary>
    Private Sub Button_Load_Temp()
        Dim A As HVAC_Class
        Dim i, j As Integer


        A = New HVAC_Class(Me)
        LoadMyBlock(A)
        For j = 1 To 3
            For i = 1 To 12

            Next

            If A IsNot Nothing Then
                Sammatemp_CheckBox_1.Checked = A.SameIndoorTemp(1)
                Sammatemp_CheckBox_2.Checked = A.SameIndoorTemp(2)
                Sammatemp_CheckBox_3.Checked = A.SameIndoorTemp(3)
            End If

        Next


        TextBox_Fan_1.Text = A.Fan(1)
        TextBox_Fan_2.Text = A.Fan(2)
        TextBox_Fan_3.Text = A.Fan(3)

        A = Nothing
        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Which branch runs depends on My_Fas3_ToTheEnd, not on the check box itself. In the
    ''' to-the-end branch, the last year and month items are selected and the label names the end:
    ''' index 0 (one year) gives "Till årets slut!", and index 2 gives "Till slutet av år 3".
    ''' </summary>
    Private Sub Fas3_totheend_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Fas3_totheend_CheckBox.CheckedChanged


        Dim NoOfYears As Integer

        NoOfYears = NrOfYear_ComboBox.SelectedIndex + 1

        If My_Fas3_ToTheEnd Then
            Fas_3_Stop_Year_ComboBox.Visible = False
            Fas_3_Stop_Month_ComboBox.Visible = False
            Fas3_totheend_Label.Visible = True
            Fas_3_Stop_Year_ComboBox.SelectedIndex = Fas_3_Stop_Year_ComboBox.Items.Count - 1
            Fas_3_Stop_Month_ComboBox.SelectedIndex = Fas_3_Stop_Month_ComboBox.Items.Count - 1
            Select Case NoOfYears
                Case 1
                    Fas3_totheend_Label.Text = "Till årets slut!"
                Case Else
                    Fas3_totheend_Label.Text = "Till slutet av år " & NoOfYears
            End Select
        Else
            ' Otherwise the stop month picker returns, and the stop year picker is shown only when
            ' the schedule spans more than one year.
            Fas_3_Stop_Year_ComboBox.Visible = NoOfYears > 1
            Fas_3_Stop_Month_ComboBox.Visible = True
            Fas3_totheend_Label.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Stores the raw text, which DrawPhaseo later reads with Val: "2020" gives 2020, and text that
    ''' does not start with digits gives 0.
    ''' </summary>
    Private Sub StartÅr_TextBox_TextChanged(sender As Object, e As EventArgs) Handles StartÅr_TextBox.TextChanged
        If Ready Then
            MySchedule.StartÅrNamn = StartÅr_TextBox.Text

            NrOfYearChanged()
        End If
    End Sub

    ''' <summary>
    ''' Each diagram range handler stores SelectedIndex + 1 into MySchedule.Diagram and refreshes
    ''' through NrOfYearChanged, and does so only while Ready is True.
    ''' </summary>
    Private Sub Diagram_Start_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Diagram_Start_Year_ComboBox.SelectedIndexChanged
        If Ready Then
            With MySchedule.Diagram
                .Start = Diagram_Start_Year_ComboBox.SelectedIndex + 1
            End With
            NrOfYearChanged()
        End If

    End Sub

    Private Sub Diagram_Start_Month_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Diagram_Start_Month_ComboBox.SelectedIndexChanged
        If Ready Then

            With MySchedule.Diagram
                .Start = Diagram_Start_Month_ComboBox.SelectedIndex + 1
            End With
            NrOfYearChanged()

        End If
    End Sub

    Private Sub Diagram_Stop_Year_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Diagram_Stop_Year_ComboBox.SelectedIndexChanged
        If Ready Then

            With MySchedule.Diagram
                .Stopp = Diagram_Stop_Year_ComboBox.SelectedIndex + 1
            End With
            NrOfYearChanged()

        End If
    End Sub

    Private Sub Diagram_Stop_Month_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Diagram_Stop_Month_ComboBox.SelectedIndexChanged
        If Ready Then

            With MySchedule.Diagram
                .Stopp = Diagram_Stop_Month_ComboBox.SelectedIndex + 1
            End With
            NrOfYearChanged()

        End If
    End Sub
End Class
