' Fills a parameter picker and mirrors a report table built by Rapport_2 into this form's grid of
' text boxes and labels. On load, Rapport_2 fills the picker and its first entry is selected.
' DrawX then asks Rapport_2 to build the table for the chosen parameter and copies text,
' visibility, colours and widths entry by entry, hiding the entries it does not use.
' ListaParameter is a separate helper that adds items to the picker in the order set by
' TextCompair.
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class FuktCheck
    Inherits System.Windows.Forms.Form

    Private Sub FuktCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Rapport_2.ListaParameter(Parameter_ComboBox)
        Ready = True
        Parameter_ComboBox.SelectedIndex = 0
        ComboBox_climate_sensitivity.Visible = False
        ComboBox_climate_totalmonth.Visible = False
        ComboBox_Fasade.Visible = False
        ComboBox_BuildingPart.Visible = False
    End Sub


    ''' <summary>
    ''' Adds Parameteritems(0) through Parameteritems(Antal) to the picker. Each pass takes an
    ''' unused item, swaps in any unused item TextCompair prefers over it, then marks the choice
    ''' used. NotUsed is overwritten and must hold at least 29 entries, because the remaining count
    ''' scans indices 0 to 28.
    ''' </summary>
    Public Sub ListaParameter(Antal As Integer, NotUsed() As Boolean, Parameteritems() As String)

        Dim Temppara As String
        Dim TempIndex As Integer
        Dim AntNot, AntNot2 As Integer

        Temppara = "öööö"
        TempIndex = -1
        AntNot = 28

        For T1 = 0 To Antal 'Alla parameter NotUsed = True
            NotUsed(T1) = True
        Next

        ' Each pass adds one item. The count is taken before the chosen item is marked used, so it
        ' still includes that item and one extra pass runs after the last item is added.
        Do While AntNot > 0
            ' Starts from the last unused index, since later matches overwrite earlier ones.
            For T2 = 0 To Antal
                If NotUsed(T2) = True Then  'Den första ej använda
                    Temppara = Parameteritems(T2)
                    TempIndex = T2
                End If
            Next T2
            If AntNot > 1 Then
                For T2 = 0 To Antal
                    If TextCompair(Temppara, Parameteritems(T2)) And NotUsed(T2) = True Then    'Denna ska före den som finns i temppara, ej använda
                        Temppara = Parameteritems(T2)
                        TempIndex = T2
                    End If
                Next T2
                AntNot = 0
                For T2 = 0 To 28
                    If NotUsed(T2) = True Then AntNot = AntNot + 1 'Kolla hur många som finns kvar
                Next T2
            Else
                AntNot = 0
            End If
            ' On the extra pass no unused item is found and TempIndex still points at the item
            ' already added, so this check stops a duplicate. That pass has AntNot of 1, so the
            ' Else branch sets it to 0 and ends the loop.
            If NotUsed(TempIndex) Then Parameter_ComboBox.Items.Add(Parameteritems(TempIndex))
            NotUsed(TempIndex) = False
        Loop

    End Sub

    Sub Draw()
        If True Then
            DrawX()
        Else
            ComboBox_climate_sensitivity.Visible = False
            ComboBox_climate_totalmonth.Visible = False
            ComboBox_Fasade.Visible = False
            ComboBox_BuildingPart.Visible = False

            show_climate_sensitivity_status = 0
            show_climate_totalmonth_status = 0
            show_Fasade_status = 0
            show_BuildingPart_status = 0

            DrawOld(False)
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the grid for the selected parameter by copying each entry's year box, row label,
    ''' three value boxes and sort label from Rapport_2's matching controls.
    ''' </summary>
    Sub DrawX()

        Dim AntalCol As Integer
        Dim Year As Boolean = True

        LimiterLabel_Label.Visible = False
        LimiterLabel_Label.Text = "Endast 2 första åren visas!"

        ' Rapport_2 must build its table before AntalIndex and its controls are read below.
        Rapport_2.Draw_ThisWork(Parameter_ComboBox.SelectedItem, False)
        AntalCol = Rapport_2.AntalIndex
        ' Example: an AntalIndex of 30 shows 24 entries and reveals the limiter label.
        If AntalCol > 24 Then
            AntalCol = 24
            LimiterLabel_Label.Visible = True
        End If
        ' These two parameters are shown as twelve months named by MonthNameLong, with the year
        ' boxes at index 0 hidden.
        If Parameter_ComboBox.SelectedItem = "Uteklimat" Or Parameter_ComboBox.SelectedItem = "Luftdensitet" Then
            Year = False
            AntalCol = 12
            LimiterLabel_Label.Visible = False
        Else
            If AntalCol > 24 Then
                AntalCol = 24
                LimiterLabel_Label.Visible = True
            End If
        End If

        ViewNrMonth(AntalCol, 510)
        Parameter_Label.Text = Rapport_2.Parameter_Label.Text

        Label1.Text = Rapport_2.Header_OfCol(1).Text
        Label2.Text = Rapport_2.Header_OfCol(2).Text
        Label3.Text = Rapport_2.Header_OfCol(3).Text

        For i As Integer = 1 To AntalCol
            GetTextBox(i, 0).Visible = Rapport_2.Tabell_FasIndex(i).Visible And Year
            GetTextBox(i, 0).Text = Rapport_2.Tabell_FasIndex(i).Text
            GetTextBox(i, 0).Width = Rapport_2.Tabell_FasIndex(i).Width
            GetTextBox(i, 0).BackColor = Rapport_2.Tabell_FasIndex(i).BackColor
            GetTextBox(i, 0).ForeColor = Rapport_2.Tabell_FasIndex(i).ForeColor

            GetLabel(i).Visible = True
            If Year Then
                GetLabel(i).Text = Rapport_2.Tabell_Rowname(i).Text
            Else
                GetLabel(i).Text = MonthNameLong(i)
            End If

            ' Only the entry equal to AntalIndex gets the taller label, so after capping at 24 no
            ' shown entry gets it.
            If i = Rapport_2.AntalIndex Then
                GetLabel(i).Width = 100
                GetLabel(i).Height = 45
            Else
                GetLabel(i).Width = 100
                GetLabel(i).Height = 13
            End If

            GetTextBox(i, 1).Visible = Rapport_2.Tabell_Values(i, 1).Visible
            GetTextBox(i, 1).Text = Rapport_2.Tabell_Values(i, 1).Text
            GetTextBox(i, 1).ForeColor = Rapport_2.Tabell_Values(i, 1).ForeColor
            GetTextBox(i, 2).Visible = Rapport_2.Tabell_Values(i, 2).Visible
            GetTextBox(i, 2).Text = Rapport_2.Tabell_Values(i, 2).Text
            GetTextBox(i, 2).ForeColor = Rapport_2.Tabell_Values(i, 2).ForeColor
            GetTextBox(i, 3).Visible = Rapport_2.Tabell_Values(i, 3).Visible
            GetTextBox(i, 3).Text = Rapport_2.Tabell_Values(i, 3).Text
            GetTextBox(i, 3).ForeColor = Rapport_2.Tabell_Values(i, 3).ForeColor

            GetSortLabel(i).Visible = Rapport_2.Tabell_Sort(i).Visible
            GetSortLabel(i).Text = Rapport_2.Tabell_Sort(i).Text
        Next

        ' Hides the leftover entries up to 25, for example 13 to 25 in the monthly view.
        For i As Integer = AntalCol + 1 To 25
            GetTextBox(i, 0).Visible = False
            GetLabel(i).Visible = False
            GetTextBox(i, 1).Visible = False
            GetTextBox(i, 2).Visible = False
            GetTextBox(i, 3).Visible = False
            GetSortLabel(i).Visible = False
        Next

    End Sub

End Class
