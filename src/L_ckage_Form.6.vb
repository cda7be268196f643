' Computes leakage figures for each floor of a building and shows them in a grid of labels.
' GetLabel maps a column from 0 to 5 and a row from 1 to 10 onto one of sixty labels.
' UpDate_Button_Click reads the building size from ALT(1).GEOMETRI and the leakage elements from
' MyGEOMETRI, and fills arrays for each floor. It then writes each floor through GetLabel, with
' the highest floor in row 1. Last, it sets which rows are visible and whether the roof column
' shows.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing


Partial Public Class Läckage_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns are 0 for the floor name, 1 for façade, 2 for window, 3 for roof, 4 for the sum and
    ''' 5 for the unit text, and rows run from 1 to 10. Any other pair, row 0 included, falls out of
    ''' both Select blocks and returns Nothing. Every caller in this file uses the result at once,
    ''' so it must pass a pair inside that range.
    ''' </summary>
    Public Function GetLabel(ByVal Column As Integer, ByVal Row As Integer) As Label
        Select Case Column
            Case 0
                Select Case Row
                    Case 1
                        Return Våning_Label_1
                    Case 2
                        Return Våning_Label_2
                    Case 3
                        Return Våning_Label_3
                    Case 4
                        Return Våning_Label_4
                    Case 5
                        Return Våning_Label_5
                    Case 6
                        Return Våning_Label_6
                    Case 7
                        Return Våning_Label_7
                    Case 8
                        Return Våning_Label_8
                    Case 9
                        Return Våning_Label_9
                    Case 10
                        Return Våning_Label_10
                End Select
            Case 1
                Select Case Row
                    Case 1
                        Return Fasad_value_Label_1
                    Case 2
                        Return Fasad_value_Label_2
                    Case 3
                        Return Fasad_value_Label_3
                    Case 4
                        Return Fasad_value_Label_4
                    Case 5
                        Return Fasad_value_Label_5
                    Case 6
                        Return Fasad_value_Label_6
                    Case 7
                        Return Fasad_value_Label_7
                    Case 8
                        Return Fasad_value_Label_8
                    Case 9
                        Return Fasad_value_Label_9
                    Case 10
                        Return Fasad_value_Label_10
                End Select
            Case 2
                Select Case Row
                    Case 1
                        Return Window_value_Label_1
                    Case 2
                        Return Window_value_Label_2
                    Case 3
                        Return Window_value_Label_3
                    Case 4
                        Return Window_value_Label_4
                    Case 5
                        Return Window_value_Label_5
                    Case 6
                        Return Window_value_Label_6
                    Case 7
                        Return Window_value_Label_7
                    Case 8
                        Return Window_value_Label_8
                    Case 9
                        Return Window_value_Label_9
                    Case 10
                        Return Window_value_Label_10
                End Select
            Case 3
                Select Case Row
                    Case 1
                        Return Roof_value_Label_1
                    Case 2
                        Return Roof_value_Label_2
                    Case 3
                        Return Roof_value_Label_3
                    Case 4
                        Return Roof_value_Label_4
                    Case 5
                        Return Roof_value_Label_5
                    Case 6
                        Return Roof_value_Label_6
                    Case 7
                        Return Roof_value_Label_7
                    Case 8
                        Return Roof_value_Label_8
                    Case 9
                        Return Roof_value_Label_9
                    Case 10
                        Return Roof_value_Label_10
                End Select
            Case 4
                Select Case Row
                    Case 1
                        Return Sum_value_Label_1
                    Case 2
                        Return Sum_value_Label_2
                    Case 3
                        Return Sum_value_Label_3
                    Case 4
                        Return Sum_value_Label_4
                    Case 5
                        Return Sum_value_Label_5
                    Case 6
                        Return Sum_value_Label_6
                    Case 7
                        Return Sum_value_Label_7
                    Case 8
                        Return Sum_value_Label_8
                    Case 9
                        Return Sum_value_Label_9
                    Case 10
                        Return Sum_value_Label_10
                End Select
            Case 5
                Select Case Row
                    Case 1
                        Return Sort_value_Label_1
                    Case 2
                        Return Sort_value_Label_2
                    Case 3
                        Return Sort_value_Label_3
                    Case 4
                        Return Sort_value_Label_4
                    Case 5
                        Return Sort_value_Label_5
                    Case 6
                        Return Sort_value_Label_6
                    Case 7
                        Return Sort_value_Label_7
                    Case 8
                        Return Sort_value_Label_8
                    Case 9
                        Return Sort_value_Label_9
                    Case 10
                        Return Sort_value_Label_10
                End Select

        End Select
        Return Nothing
    End Function


    Private Sub UpDate_Button_Click(sender As Object, e As EventArgs) Handles UpDate_Button.Click
        Dim Rownr As Integer

        ' Index 0 is never used, because floors sit at 1 to AntalVåningar. So these arrays, like
        ' the ten label rows, hold at most ten floors, and a larger count throws when the arrays
        ' are indexed.
        Dim Q_F(10) As Double
        Dim Q_W(10) As Double
        Dim Q_T(10) As Double
        Dim Q_sum(10) As Double

        Dim Area As Double
        Dim Alfa As Double
        Dim Q_GP As Double

        Dim i As Integer
        Dim j As Integer

        ' With AntalVåningar 0, no figures are computed and the last loop hides every row.
        For i = 1 To AntalVåningar
            ' Q_GP is the outer wall area of floor i: the perimeter 2 × (Längd + Bredd) times the
            ' floor height. With Längd 10, Bredd 5 and Höjd 6, that is 30 × 6 = 180.
            Q_GP = (ALT(1).GEOMETRI.Längd + ALT(1).GEOMETRI.Bredd) * 2 * ALT(1).GEOMETRI.Våning(i).Höjd
            'Q_F
            Alfa = (MyGEOMETRI.Leakage_Wall(1).AB + MyGEOMETRI.Leakage_Wall(1).AL) * 2 * Sbredd_Fasad(1) / (MyGEOMETRI.Leakage_Wall(1).AB * MyGEOMETRI.Leakage_Wall(1).AL) * 10000
            ' Alfa is the perimeter of one AB × AL element times Sbredd_Fasad(1), over the element
            ' area, times 10000. With AB 1, AL 2 and Sbredd 0.001: 6 * 0.001 / 2 * 10000 = 30.
            ' Only entry 1 of Leakage_Wall and Sbredd_Fasad is read, so every floor gets the same
            ' Alfa. A zero AB or AL gives Infinity or NaN, not an exception, and that text reaches
            ' the label. With Alfa 30, Q_GP 180 and FönsterArea 20, Q_F = 30 * 180 * (100 - 20) /
            ' 100 / 10000 = 0.432.
            Q_F(i) = Alfa * Q_GP * (100 - ALT(1).GEOMETRI.FönsterArea) / 100 / 10000
            'Q_W
            Alfa = (MyGEOMETRI.Leakage_Window(1).AB + MyGEOMETRI.Leakage_Window(1).AL) * 2 * Sbredd_Fönster(1) / (MyGEOMETRI.Leakage_Window(1).AB * MyGEOMETRI.Leakage_Window(1).AL) * 10000
            ' Same product as Q_F, with the window share FönsterArea / 100. With the figures above,
            ' 30 * 180 * 20 / 100 / 10000 = 0.108.
            Q_W(i) = Alfa * Q_GP * ALT(1).GEOMETRI.FönsterArea / 100 / 10000
            'Q_T
            If i = AntalVåningar Then 'Roof loss
                ' Only the top floor carries the roof, and its area is the plan area Längd ×
                ' Bredd, which is 10 × 5 = 50 in the example.
                Area = ALT(1).GEOMETRI.Längd * ALT(1).GEOMETRI.Bredd
                ' Uses the same Alfa formula as the walls, taken from entry 1 of Leakage_Roof and
                ' Sbredd_Tak.
                Alfa = (MyGEOMETRI.Leakage_Roof(1).AB + MyGEOMETRI.Leakage_Roof(1).AL) * 2 * Sbredd_Tak(1) / (MyGEOMETRI.Leakage_Roof(1).AB * MyGEOMETRI.Leakage_Roof(1).AL) * 10000
                ' No window share applies here, so with Alfa 30 and Area 50, Q_T = 30 × 50 / 10000
                ' = 0.15.
                Q_T(i) = Alfa * Area / 10000
            Else
                ' Lower floors show 0.00 in the roof column.
                Q_T(i) = 0
            End If

            ' For a lower floor in the example, the sum is 0.432 + 0.108 + 0 = 0.54.
            Q_sum(i) = Q_F(i) + Q_W(i) + Q_T(i)

        Next

        ' Counting down puts the highest floor in row 1. With four floors, Rownr = 4 - i + 1 maps
        ' floor 4 to row 1 and floor 1 to row 4.
        For i = AntalVåningar To 1 Step -1
            Rownr = (AntalVåningar - i) + 1

            ' All six labels of a row share Top = 40 + Rownr × 20, so row 1 sits at 60 and row 10
            ' at 240 pixels.
            GetLabel(0, Rownr).Top = 40 + Rownr * 20
            ' The label shows the floor number i, not the row number, so with four floors row 1
            ' reads "Våning 4".
            GetLabel(0, Rownr).Text = "Våning " & i
            GetLabel(1, Rownr).Top = 40 + Rownr * 20
            ' Format with "0.00" rounds to two decimals, so 0.432 shows as 0.43, and the decimal
            ' sign follows the current culture.
            GetLabel(1, Rownr).Text = Format(Q_F(i), "0.00")
            GetLabel(2, Rownr).Top = 40 + Rownr * 20
            GetLabel(2, Rownr).Text = Format(Q_W(i), "0.00")
            GetLabel(3, Rownr).Top = 40 + Rownr * 20
            GetLabel(3, Rownr).Text = Format(Q_T(i), "0.00")
            GetLabel(4, Rownr).Top = 40 + Rownr * 20
            GetLabel(4, Rownr).Text = Format(Q_sum(i), "0.00")
            GetLabel(5, Rownr).Top = 40 + Rownr * 20
            ' The unit column shows the same fixed text on every row.
            GetLabel(5, Rownr).Text = "[m²]"

        Next

        ' Rows 1 to AntalVåningar are shown here. Rows above that are hidden. Column 3 follows
        ' CalcRoof, so roof values are still computed and written when the
        ' column is hidden.
        For i = 1 To 10
            For j = 0 To 5
                If j = 3 Then
                    GetLabel(j, i).Visible = CalcRoof AndAlso i <= AntalVåningar
                Else
                    GetLabel(j, i).Visible = i <= AntalVåningar
                End If
            Next
        Next

    End Sub
End Class
