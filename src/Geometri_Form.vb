''' <summary>
''' Input form for the building geometry of ALT(1). Nothing reaches ALT(1).GEOMETRI before OK.
''' </summary>
Public Class Geometri_Form
    ''' <summary>
    ''' Guards the handlers while code fills the controls.
    ''' </summary>
    Private Ready As Boolean = False
    ''' <summary>
    ''' The floor heights being edited, floors 1 to the floor count; element 0 is unused.
    ''' </summary>
    Private MyHöjd() As Double

    Private Sub Geometri_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim G As Geometri_Class = ALT(1).GEOMETRI
        Ready = False
        ReDim MyHöjd(G.AntalVåningar)
        For i = 1 To G.AntalVåningar
            MyHöjd(i) = G.Våning(i).Höjd
        Next
        Längd_TextBox.Text = CStr(G.Längd)
        Bredd_TextBox.Text = CStr(G.Bredd)
        AntalVåningar_TextBox.Text = CStr(G.AntalVåningar)
        Taklutning_TextBox.Text = CStr(G.Taklutning)
        FönsterArea_TextBox.Text = CStr(G.FönsterArea)
        Innervägg_TextBox.Text = CStr(G.Innervägg)
        Sammahöjd_CheckBox.Checked = G.Sammahöjd
        FyllVåningar()
        CheckIt()
    End Sub

    ''' <summary>
    ''' Lists the floors and shows the height of floor 1. With Sammahöjd the one height is for all.
    ''' </summary>
    Sub FyllVåningar()
        Ready = False
        Våning_ComboBox.Items.Clear()
        For i = 1 To UBound(MyHöjd)
            Våning_ComboBox.Items.Add("Våning " & i)
        Next
        Våning_ComboBox.SelectedIndex = 0
        Höjd_TextBox.Text = CStr(MyHöjd(1))
        Våning_ComboBox.Enabled = Not Sammahöjd_CheckBox.Checked
        Ready = True
    End Sub

    ''' <summary>
    ''' A text that is not a number, or below Min, turns the unit label into a DarkRed "Felvärde".
    ''' </summary>
    Function Kontroll(TB As TextBox, SortLabel As Label, Enhet As String, Optional Min As Double = Double.MinValue) As Boolean
        Dim OK As Boolean = CIsNumeric(TB.Text) AndAlso DVal(TB.Text) >= Min
        SortLabel.Text = If(OK, Enhet, "Felvärde")
        SortLabel.ForeColor = If(OK, Color.Black, Color.DarkRed)
        Return OK
    End Function

    ''' <summary>
    ''' OK stays disabled while any value is refused.
    ''' </summary>
    Sub CheckIt()
        Dim nrOK As Boolean = Kontroll(Längd_TextBox, Längd_Enhet_Label, "m")
        nrOK = Kontroll(Bredd_TextBox, Bredd_Enhet_Label, "m") And nrOK
        nrOK = Kontroll(AntalVåningar_TextBox, AntalVåningar_Enhet_Label, "st", 1) And nrOK
        nrOK = Kontroll(Taklutning_TextBox, Taklutning_Enhet_Label, "grader") And nrOK
        nrOK = Kontroll(FönsterArea_TextBox, FönsterArea_Enhet_Label, "%") And nrOK
        nrOK = Kontroll(Innervägg_TextBox, Innervägg_Enhet_Label, "m") And nrOK
        nrOK = Kontroll(Höjd_TextBox, Höjd_Enhet_Label, "m") And nrOK
        OK_Button.Enabled = nrOK
        Feliindata_Label.Visible = Not nrOK
    End Sub

    Private Sub Value_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Längd_TextBox.TextChanged, Bredd_TextBox.TextChanged, Taklutning_TextBox.TextChanged, FönsterArea_TextBox.TextChanged, Innervägg_TextBox.TextChanged
        If Ready Then CheckIt()
    End Sub

    ''' <summary>
    ''' A valid new floor count resizes the heights; new floors get the height of the old top floor.
    ''' </summary>
    Private Sub AntalVåningar_TextBox_TextChanged(sender As Object, e As EventArgs) Handles AntalVåningar_TextBox.TextChanged
        If Ready Then
            CheckIt()
            Dim Gammal As Integer = UBound(MyHöjd)
            Dim Antal As Integer = CInt(DVal(AntalVåningar_TextBox.Text))
            If AntalVåningar_Enhet_Label.ForeColor = Color.Black And Antal <> Gammal Then
                ReDim Preserve MyHöjd(Antal)
                For i = Gammal + 1 To Antal
                    MyHöjd(i) = MyHöjd(Gammal)
                Next
                FyllVåningar()
                CheckIt()
            End If
        End If
    End Sub

    Private Sub Höjd_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Höjd_TextBox.TextChanged
        If Ready Then
            CheckIt()
            If Höjd_Enhet_Label.ForeColor = Color.Black Then MyHöjd(Våning_ComboBox.SelectedIndex + 1) = DVal(Höjd_TextBox.Text)
        End If
    End Sub

    Private Sub Våning_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Våning_ComboBox.SelectedIndexChanged
        If Ready Then
            Ready = False
            Höjd_TextBox.Text = CStr(MyHöjd(Våning_ComboBox.SelectedIndex + 1))
            Ready = True
            CheckIt()
        End If
    End Sub

    Private Sub Sammahöjd_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Sammahöjd_CheckBox.CheckedChanged
        Våning_ComboBox.Enabled = Not Sammahöjd_CheckBox.Checked
    End Sub

    ''' <summary>
    ''' Writes the values into ALT(1).GEOMETRI and recalculates. The floors are cut or extended to
    ''' the new count as a loaded file does; HöjdTillTak, which the report and the moisture surfaces
    ''' read, gets the same height as Höjd.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If MultiBackup Then BackUpThis("Geometri")
        Dim G As Geometri_Class = ALT(1).GEOMETRI
        G.Längd = DVal(Längd_TextBox.Text)
        G.Bredd = DVal(Bredd_TextBox.Text)
        G.Taklutning = DVal(Taklutning_TextBox.Text)
        G.FönsterArea = DVal(FönsterArea_TextBox.Text)
        G.Innervägg = DVal(Innervägg_TextBox.Text)
        G.Sammahöjd = Sammahöjd_CheckBox.Checked
        G.AntalVåningar = UBound(MyHöjd)
        ReDim Preserve G.Våning(G.AntalVåningar)
        For i = 1 To G.AntalVåningar
            If G.Sammahöjd Then MyHöjd(i) = DVal(Höjd_TextBox.Text)
            If G.Våning(i) Is Nothing Then G.Våning(i) = New Geometri_Våningsplan_Class(G, i, MyHöjd(i))
            G.Våning(i).Höjd = MyHöjd(i)
            G.Våning(i).HöjdTillTak = MyHöjd(i)
        Next
        G.OkDate = Now
        ALT(1).CalcAll()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
