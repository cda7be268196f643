' Builds the schedule editor from ALT(1).SCHEDULE. It fills the phase and diagram month and year
' combo boxes and switches them between a one-year layout that shows months only and a multi-year
' layout that shows year plus month. Control runs from Load to Schedule_Form_LoadIt, then to
' NrOfYearChanged, which lays out each phase's start and stop pair and ends in DrawPhase.
' MySchedule, the Ready flag and the position and width fields captured at load are shared by all
' these routines. The layout routines reuse those captured positions, so LoadIt must record them
' before the first layout switch.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Windows.Forms

Partial Public Class Schedule_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without a type, so under Option Strict Off this auto-property holds an Object.
    ''' </summary>
    Private Property SpecYear_CheckBox


#Region " Set Schedule from member array "
    Private Sub Schedule_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form works on a new Schedule_Class filled through CopyOf, rather than editing
        ' ALT(1).SCHEDULE in place.
        MySchedule = New Schedule_Class
        MySchedule.CopyOf(ALT(1).SCHEDULE)
        Schedule_Form_LoadIt()
    End Sub
    Private Sub Schedule_Form_LoadIt()
        My_Fas3_ToTheEnd = MySchedule.Fas3_ToTheEnd         ' Gäller tidpunkter för placering av kritisk rh
        TextBox_KritiskRH.Text = ALT(1).FUKT.KritiskRH
        YearStart_Value(1) = MySchedule.Face(1).Start
        YearStart_Value(2) = MySchedule.Face(2).Start
        YearStart_Value(3) = MySchedule.Face(3).Start
        ' The one-year month width is taken from a label's width, and the year width is zero
        ' because the year box is hidden in that layout.
        SY_MonthWidth = AutoDatum_2_Label.Width
        SY_YearWidth = 0
        MY_MonthWidth = Fas_1_Start_Month_ComboBox.Width
        MY_YearWidth = Fas_1_Start_Year_ComboBox.Width
        ' Designer positions of the phase 1 boxes are recorded here. RLeft and NLeft are indexed
        ' by start (1) or stop (2), and the layout routines apply them to every phase.
        RLeft(1) = Fas_1_Start_Year_ComboBox.Left
        RLeft(2) = Fas_1_Stop_Year_ComboBox.Left
        NLeft(1) = Fas_1_Start_Month_ComboBox.Left
        NLeft(2) = Fas_1_Stop_Month_ComboBox.Left
        Fas3_totheend_CheckBox.Checked = MySchedule.Fas3_ToTheEnd
        '.................................................... Fyll combo med år.....................
        NrOfYear_ComboBox.Items.Clear()

        Dim Cnt As Integer
        For Cnt = 1 To 10
            NrOfYear_ComboBox.Items.Add(Cnt)
        Next
        ColMeasure(1) = Fas_1_Start_Year_ComboBox.Left
        ColMeasure(2) = Fas_1_Start_Month_ComboBox.Left
        ColMeasure(3) = Fas_1_Stop_Year_ComboBox.Left
        ColMeasure(4) = Fas_1_Stop_Month_ComboBox.Left
        ColMeasure(5) = Fas_1_Start_Month_ComboBox.Width
        ColMeasure(6) = 160
        '................................................... Ställ ut fas 1......................
        Dim Str As String
        Dim A As Integer
        Str = ""
        A = MySchedule.Face(1).Start

        ' The year-count box holds 1 to 10 in order, so index = count - 1. When the index changes,
        ' SelectedIndexChanged runs NrOfYearChanged right here, before the lists below are
        ' refilled.
        NrOfYear_ComboBox.SelectedIndex = MySchedule.NrOfYear - 1
        Fas_1_Start_Year_ComboBox.Items.Clear()
        Fas_1_Stop_Year_ComboBox.Items.Clear()
        Fas_2_Start_Year_ComboBox.Items.Clear()
        Fas_2_Stop_Year_ComboBox.Items.Clear()
        Fas_3_Start_Year_ComboBox.Items.Clear()
        Fas_3_Stop_Year_ComboBox.Items.Clear()
        Diagram_Start_Year_ComboBox.Items.Clear()
        Diagram_Stop_Year_ComboBox.Items.Clear()

        ' These initial year items read "År:1", "År:2" and so on. FormMånAndYear_SeveralYear later
        ' replaces the phase items with its own text.
        For YearRun = 1 To MySchedule.NrOfYear
            Fas_1_Start_Year_ComboBox.Items.Add(YearText(YearRun, MySchedule))
            Fas_1_Stop_Year_ComboBox.Items.Add(YearText(YearRun, MySchedule))
            Fas_2_Start_Year_ComboBox.Items.Add(YearText(YearRun, MySchedule))
            Fas_2_Stop_Year_ComboBox.Items.Add(YearText(YearRun, MySchedule))
            Fas_3_Start_Year_ComboBox.Items.Add(YearText(YearRun, MySchedule))
            Fas_3_Stop_Year_ComboBox.Items.Add(YearText(YearRun, MySchedule))
            Diagram_Start_Year_ComboBox.Items.Add(YearText(YearRun, MySchedule))
            Diagram_Stop_Year_ComboBox.Items.Add(YearText(YearRun, MySchedule))
        Next
        Fas_1_Start_Month_ComboBox.Items.Clear()
        Fas_1_Stop_Month_ComboBox.Items.Clear()
        Fas_2_Start_Month_ComboBox.Items.Clear()
        Fas_2_Stop_Month_ComboBox.Items.Clear()
        Fas_3_Start_Month_ComboBox.Items.Clear()
        Fas_3_Stop_Month_ComboBox.Items.Clear()
        Diagram_Start_Month_ComboBox.Items.Clear()
        Diagram_Stop_Month_ComboBox.Items.Clear()

        For MonthRun = 1 To 12
            Fas_1_Start_Month_ComboBox.Items.Add(MonthNameLong(MonthRun))
            Fas_1_Stop_Month_ComboBox.Items.Add(MonthNameLong(MonthRun))
            Fas_2_Start_Month_ComboBox.Items.Add(MonthNameLong(MonthRun))
            Fas_2_Stop_Month_ComboBox.Items.Add(MonthNameLong(MonthRun))
            Fas_3_Start_Month_ComboBox.Items.Add(MonthNameLong(MonthRun))
            Fas_3_Stop_Month_ComboBox.Items.Add(MonthNameLong(MonthRun))
            Diagram_Start_Month_ComboBox.Items.Add(MonthNameLong(MonthRun))
            Diagram_Stop_Month_ComboBox.Items.Add(MonthNameLong(MonthRun))
        Next
        ' Schedule months are 1-based and list indexes are 0-based. For example, Start = 3 selects
        ' the third month name, index 2.
        Fas_1_Start_Month_ComboBox.SelectedIndex = MySchedule.Face(1).Start - 1
        Fas_1_Stop_Month_ComboBox.SelectedIndex = MySchedule.Face(1).Stopp - 1

        Fas_2_Start_Month_ComboBox.SelectedIndex = MySchedule.Face(2).Start - 1
        Fas_2_Stop_Month_ComboBox.SelectedIndex = MySchedule.Face(2).Stopp - 1

        Fas_3_Start_Month_ComboBox.SelectedIndex = MySchedule.Face(3).Start - 1
        Fas_3_Stop_Month_ComboBox.SelectedIndex = MySchedule.Face(3).Stopp - 1

        Diagram_Start_Month_ComboBox.SelectedIndex = MySchedule.Diagram.Start - 1
        Diagram_Stop_Month_ComboBox.SelectedIndex = MySchedule.Diagram.Stopp - 1

        ' Ready is turned on only after the lists and selections are in place, so handlers that
        ' test it ignore changes made during the fill.
        Ready = True
        '.............................. Ställ in modulsystem .............................
        Dim MNr As Integer
        For MNr = 1 To 3
            For K = 1 To 12
            Next
            ' The same-temperature checkboxes are taken from HVAC only when it exists; otherwise
            ' they keep their current state.
            If ALT(1).HVAC IsNot Nothing Then
                Sammatemp_CheckBox_1.Checked = ALT(1).HVAC.SameIndoorTemp(1)
                Sammatemp_CheckBox_2.Checked = ALT(1).HVAC.SameIndoorTemp(2)
                Sammatemp_CheckBox_3.Checked = ALT(1).HVAC.SameIndoorTemp(3)
            End If
        Next
        StartÅr_TextBox.Text = MySchedule.StartÅrNamn
        StartÅr_TextBox.Visible = False
        StartÅr_Label.Visible = False
        UseSpecificYear_CheckBox.Visible = True
        ' Setting Checked can raise CheckedChanged. With Ready already True, that handler writes
        ' the flag back to MySchedule, rebuilds the layout and sets the text box visibility.
        UseSpecificYear_CheckBox.Checked = MySchedule.Use_StartÅrNamn
        NrOfYearChanged()
        DrawPhase("X1", "X")
    End Sub
    Sub SetSeveralYears()
        For AA = 1 To 3
            GetStartYear(AA).Visible = True
            GetStartYear(AA).Items.Clear()
        Next
    End Sub
    ''' <summary>
    ''' Maps phase 1 to 3 to its start-year box. Any other index shows a message box and returns
    ''' Nothing, so callers must pass 1 to 3.
    ''' </summary>
    Function GetStartYear(Index As Integer) As ComboBox
        Select Case Index
            Case 1
                GetStartYear = Fas_1_Start_Year_ComboBox
            Case 2
                GetStartYear = Fas_2_Start_Year_ComboBox
            Case 3
                GetStartYear = Fas_3_Start_Year_ComboBox
            Case Else
                MsgBox("Error in Schedule_Form in function GetStartYear index = " & Index)
                GetStartYear = Nothing
        End Select
    End Function
    ''' <summary>
    ''' Maps phase 1 to 3 to its start-month box, with the same message-and-Nothing result for other
    ''' indexes.
    ''' </summary>
    Function GetStartMonth(Index As Integer) As ComboBox
        Select Case Index
            Case 1
                GetStartMonth = Fas_1_Start_Month_ComboBox
            Case 2
                GetStartMonth = Fas_2_Start_Month_ComboBox
            Case 3
                GetStartMonth = Fas_3_Start_Month_ComboBox
            Case Else
                MsgBox("Error in Schedule_Form in function GetStartMonth index = " & Index)
                GetStartMonth = Nothing
        End Select
    End Function
    Function YearText(Year As Integer, Sin As Schedule_Class) As String
        YearText = "År:" & Year
    End Function
    Private Sub UseSpecificYear_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles UseSpecificYear_CheckBox.CheckedChanged
        ' The schedule is updated and the layout rebuilt only while Ready is True. The visibility
        ' below changes on every call, including those made during loading.
        If Ready Then
            MySchedule.Use_StartÅrNamn = UseSpecificYear_CheckBox.Checked
            NrOfYearChanged()
        End If
        If UseSpecificYear_CheckBox.Checked Then
            StartÅr_TextBox.Visible = True
            StartÅr_Label.Visible = True
        Else
            StartÅr_TextBox.Visible = False
            StartÅr_Label.Visible = False
        End If
    End Sub
    Private Sub NrOfYear_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NrOfYear_ComboBox.SelectedIndexChanged
        NrOfYearChanged()
    End Sub
    ''' <summary>
    ''' Rebuilds every phase's year and month boxes for the selected number of years, then redraws
    ''' the phases.
    ''' </summary>
    Private Sub NrOfYearChanged()
        Dim Y As Integer
        Dim Fas, K, Index As Integer
        Dim Str As String
        ' With no selection, SelectedIndex is -1, so Index is 0. That value goes to
        ' MySchedule.NrOfYear and takes the one-year branch.
        Index = NrOfYear_ComboBox.SelectedIndex + 1
        Str = ""
        ' Ready is cleared so that handlers raised by the combo changes below do not react.
        ' FormMånAndYear_SeveralYear sets it back to True when it returns.
        Ready = False
        Dim NLeft1 As String
        NLeft1 = "Unset"
        MySchedule.NrOfYear = Index

        '............... If more than one year...........................
        If Index > 1 Then
            '.............................. Fas loop ...................................
            For Fas = 1 To 4
                For K = 1 To 2
                    FormMånAndYear_SeveralYear(Fas, K)
                Next
            Next
            For Fas = 1 To 4
                SetValue(Fas)
            Next
        Else
            '................................ Start year set .....................................
            For Fas = 1 To 4
                For K = 1 To 2
                    FormMånAndYear_OneYear(Fas, K)

                Next
            Next
            For Fas = 1 To 4
                SetValue(Fas)
            Next
        End If
        ' Only phase 3's month indexes are compared, and years are ignored. For example, a start
        ' in March (2) and a stop in January (0) show the wrong-order label and hide PictureBox3.
        If Fas_3_Start_Month_ComboBox.SelectedIndex > Fas_3_Stop_Month_ComboBox.SelectedIndex Then
            FelOrdning_3_Label.Visible = True
            PictureBox3.Visible = False
        Else
            FelOrdning_3_Label.Visible = False
            PictureBox3.Visible = True
        End If

        ' After every rebuild, the diagram range is reset to span the first year and month through
        ' the last year and month in the lists.
        If Diagram_Start_Year_ComboBox.Items.Count > 0 Then
            Diagram_Start_Year_ComboBox.SelectedIndex = 0
        End If
        If Diagram_Start_Month_ComboBox.Items.Count > 0 Then
            Diagram_Start_Month_ComboBox.SelectedIndex = 0
        End If
        If Diagram_Stop_Year_ComboBox.Items.Count > 0 Then
            Diagram_Stop_Year_ComboBox.SelectedIndex = Diagram_Stop_Year_ComboBox.Items.Count - 1
        End If
        If Diagram_Stop_Month_ComboBox.Items.Count > 0 Then
            Diagram_Stop_Month_ComboBox.SelectedIndex = Diagram_Stop_Month_ComboBox.Items.Count - 1
        End If

        DrawPhase("X1", "X")
        Ready = True
    End Sub
    ''' <summary>
    ''' In the one-year layout, the year box is hidden and the month box moves into the year box's
    ''' column with the one-year month width.
    ''' </summary>
    Sub FormMånAndYear_OneYear(Fas As Integer, StartOrStop As Integer)
        Dim CB As ComboBox
        CB = Get_ComboBox_Year(StartOrStop, Fas)
        CB.Visible = False
        CB = Get_ComboBox_Month(StartOrStop, Fas)
        CB.Left = RLeft(StartOrStop)
        CB.Width = SY_MonthWidth
    End Sub
    ''' <summary>
    ''' Shows the year box at its column and refills it for MySchedule.NrOfYear years, keeping the
    ''' earlier selection where it still fits.
    ''' </summary>
    Sub FormMånAndYear_SeveralYear(Fas As Integer, StartOrStop As Integer)
        Dim CB As ComboBox
        Dim StartYear, IndexSelected As Integer
        CB = Get_ComboBox_Year(StartOrStop, Fas)
        Ready = False
        CB.Left = RLeft(StartOrStop)
        CB.Width = MY_YearWidth
        IndexSelected = CB.SelectedIndex
        If MySchedule.Use_StartÅrNamn Then
            ' With a named start year, items count up from Val of that text. For example, "100"
            ' with three years gives "100", "101" and "102". Text that is not numeric makes Val
            ' return 0, so the list starts at "0".
            StartYear = Val(MySchedule.StartÅrNamn)
            CB.Items.Clear()
            For YearRun = 0 To MySchedule.NrOfYear - 1
                CB.Items.Add(CStr(StartYear + YearRun))
            Next
            ' The selection is clamped to the new list. For example, index 4 with three items
            ' becomes 2. An earlier -1 stays -1, leaving no selection.
            CB.SelectedIndex = Math.Min(IndexSelected, CB.Items.Count - 1)
        Else
            CB.Items.Clear()
            For YearRun = 0 To MySchedule.NrOfYear - 1
                CB.Items.Add("År " & YearRun + 1)
            Next
            ' Without a named start year, the items read "År 1" to "År n".
            CB.SelectedIndex = Math.Min(IndexSelected, CB.Items.Count - 1)
        End If
        Ready = True
        CB.Visible = True
        CB = Get_ComboBox_Month(StartOrStop, Fas)
        ' The month box returns to its own column beside the year box and takes the multi-year
        ' month width.
        CB.Left = NLeft(StartOrStop)
        CB.Width = MY_MonthWidth
    End Sub
    Sub SetValue(Fas As Integer)

        ' Phase 4 leaves at once. No other phase reaches any statement after this check either.
        If Fas = 4 Then Exit Sub

    End Sub

#End Region

End Class
