' Fills the form's selector combo boxes from lists kept on Rapport_2 and from the month entries of
' ALT(1).SCHEDULE, then routes their selection changes either to DrawOld(True) or, through
' Parameter_ComboBox_SelectedIndexChanged, to DrawX. Each show_ method clears and refills its box,
' and its *_status field makes only the first call pick a 1-based starting item, leaving later
' choices to the user. The form has 25 fixed rows, each with a month label, four text boxes and a
' unit label; GetLabel, GetTextBox and GetSortLabel turn a row number into those controls so
' ViewNrMonth can show a row count and size the window. GetSortUpp and GetSort turn a unit kind
' and a size step into unit text. The button handlers export to a new, uniquely named Excel file,
' hand the form to Rapport_2.CreateExcelAll, or close the form.
Partial Public Class FuktCheck
    Inherits System.Windows.Forms.Form

    ' Programmet Fukt_Check
    Public Sub show_climate_sensitivity(SelectedParameter As Integer)
        ' The loop runs from 0 through Climate_Sensitivity_Parts_NrOf inclusive, so NrOf is the
        ' highest index read and the box gets NrOf + 1 entries in array order; an NrOf of 3 adds
        ' parts 0 to 3.
        Dim a As Integer
        ComboBox_climate_sensitivity.Items.Clear()

        For i11 = 0 To Rapport_2.Climate_Sensitivity_Parts_NrOf Step 1
            a = i11
            Me.ComboBox_climate_sensitivity.Items.Add(Rapport_2.Climate_Sensitivity_Parts(a))

        Next
        ComboBox_climate_sensitivity.Visible = True
        ' Only the first call selects an item, because the status becomes 1 right after.
        ' SelectedParameter counts from 1, so 1 picks entry 0 and 0 gives -1, meaning no
        ' selection; any other value outside the list makes the ComboBox throw. Setting
        ' SelectedIndex raises SelectedIndexChanged, which forwards the change if
        ' Ready_climate_sensitivity is True at that moment.
        If show_climate_sensitivity_status = 0 Then

            Me.ComboBox_climate_sensitivity.SelectedIndex = SelectedParameter - 1
        End If
        ' Later calls still clear and refill the list, which drops the selection, and they leave
        ' it unset.
        show_climate_sensitivity_status = 1
    End Sub
    Private Sub ComboBox_climate_sensitivity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_climate_sensitivity.SelectedIndexChanged

        ' Ready_climate_sensitivity gates this handler. When Ready is True, the forwarded call
        ' sets this flag to False, so after one accepted change, further changes of this box are
        ' ignored here until other code sets the flag True again.
        If Ready_climate_sensitivity = True Then


            ' The 0-based position matches the index into Climate_Sensitivity_Parts used when the
            ' list was filled; -1 means nothing is selected.
            XC_climate_sensitivity = ComboBox_climate_sensitivity.SelectedIndex

            ' The shared parameter handler does the redraw through DrawX; sender and e are passed
            ' on, but that handler does not read them.
            Parameter_ComboBox_SelectedIndexChanged(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Builds one entry per month of ALT(1).SCHEDULE, giving NrOfYear times 12 entries. Each is
    ''' labelled with the month's Display_Name and the name that Rapport_2.FasIndexName gives for
    ''' its FasIndex. With NrOfYear 0 or less the list stays empty.
    ''' </summary>
    Public Sub show_climate_totalmonth(SelectedParameter As Integer)
        Dim c As Integer
        ComboBox_climate_totalmonth.Items.Clear()
        Dim till1 As Integer
        till1 = ALT(1).SCHEDULE.NrOfYear

        For i11 = 1 To till1 Step 1
            For i1 = 1 To 12 Step 1
                ' c is the 1-based running month. Year 2, month 3 gives (2 - 1) * 12 + 3 = 15,
                ' which lands at combo index 14, one below c, matching the SelectedParameter - 1
                ' used below.
                c = (i11 - 1) * 12 + i1
                Me.ComboBox_climate_totalmonth.Items.Add(ALT(1).SCHEDULE.MV(c).Display_Name & " " & Rapport_2.FasIndexName(ALT(1).SCHEDULE.MV(c).FasIndex))
            Next
        Next
        ComboBox_climate_totalmonth.Visible = True
        ' Same first-call rule as the other show_ methods; with an empty list, only
        ' SelectedParameter 0 avoids an out-of-range exception.
        If show_climate_totalmonth_status = 0 Then
            Me.ComboBox_climate_totalmonth.SelectedIndex = SelectedParameter - 1
        End If
        show_climate_totalmonth_status = 1
    End Sub
    Private Sub ComboBox_climate_totalmonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_climate_totalmonth.SelectedIndexChanged


        ' There is no gate here: every change, including the one set by the first
        ' show_climate_totalmonth call, goes to the parameter handler, which does nothing unless
        ' Ready is True.
        Parameter_ComboBox_SelectedIndexChanged(sender, e)

    End Sub
    ''' <summary>
    ''' Same fill pattern as show_climate_sensitivity, using Fasader_Parts indices 0 through
    ''' Fasader_Parts_NrOf.
    ''' </summary>
    Public Sub show_Fasade(SelectedParameter As Integer)
        Dim a As Integer
        ComboBox_Fasade.Items.Clear()

        For i11 = 0 To Rapport_2.Fasader_Parts_NrOf Step 1
            a = i11
            Me.ComboBox_Fasade.Items.Add(Rapport_2.Fasader_Parts(a))

        Next
        ComboBox_Fasade.Visible = True
        If show_Fasade_status = 0 Then

            Me.ComboBox_Fasade.SelectedIndex = SelectedParameter - 1
        End If
        ' The status turns 1 only after the starting selection is set. The SelectedIndexChanged
        ' raised by that first assignment therefore finds status 0 and skips DrawOld, while later
        ' picks by the user redraw.
        show_Fasade_status = 1
    End Sub
    Private Sub ComboBox_Fasade_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Fasade.SelectedIndexChanged


        ' This handler does not go through Parameter_ComboBox_SelectedIndexChanged, so Ready,
        ' Ready_climate_sensitivity and DrawX play no part in a facade change.
        If show_Fasade_status = 1 Then DrawOld(True)


    End Sub
    ''' <summary>
    ''' Same fill and first-call rule as show_Fasade, using BuildingParts_Parts indices 0 through
    ''' BuildingParts_Parts_NrOf.
    ''' </summary>
    Public Sub show_BuildingPart(SelectedParameter As Integer)
        Dim a As Integer
        ComboBox_BuildingPart.Items.Clear()

        For i11 = 0 To Rapport_2.BuildingParts_Parts_NrOf Step 1
            a = i11
            Me.ComboBox_BuildingPart.Items.Add(Rapport_2.BuildingParts_Parts(a))

        Next
        ComboBox_BuildingPart.Visible = True
        If show_BuildingPart_status = 0 Then

            Me.ComboBox_BuildingPart.SelectedIndex = SelectedParameter - 1
        End If
        show_BuildingPart_status = 1
    End Sub
    Private Sub ComboBox_BuildingPart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_BuildingPart.SelectedIndexChanged


        ' Like the facade box, this redraws with DrawOld(True) only after the first
        ' show_BuildingPart call has set the status to 1.
        If show_BuildingPart_status = 1 Then DrawOld(True)


    End Sub

    ''' <summary>
    ''' Shows rows 1 to Antal, hides rows Antal + 1 to 25, then fits the window height to the last
    ''' visible row. Antal must not exceed 25: row 26 makes GetLabel show its error box and return
    ''' Nothing, and setting Visible on Nothing throws. An Antal of 0 or less leaves every row and
    ''' the height unchanged.
    ''' </summary>
    Public Sub ViewNrMonth(Antal As Integer, MinValue As Long)

        If Antal > 0 Then
            For i As Integer = 1 To Antal Step +1
                GetLabel(i).Visible = True
                GetTextBox(i, 0).Visible = True
                GetTextBox(i, 1).Visible = True
                GetTextBox(i, 2).Visible = True
                GetTextBox(i, 3).Visible = True
                GetSortLabel(i).Visible = True
            Next
            For i As Integer = Antal + 1 To 25 Step +1
                GetLabel(i).Visible = False
                GetTextBox(i, 0).Visible = False
                GetTextBox(i, 1).Visible = False
                GetTextBox(i, 2).Visible = False
                GetTextBox(i, 3).Visible = False
                GetSortLabel(i).Visible = False
            Next

            ' The height is the last shown month label's Top plus 100, raised to MinValue if
            ' lower. A Top of 420 gives 520, and with MinValue 600 the form becomes 600 high.
            Me.Height = GetLabel(Antal).Top + 100
            If Me.Height < MinValue Then Me.Height = MinValue
        Else

        End If
    End Sub
    ''' <summary>
    ''' Returns a Size code for a unit kind. For every Index from -1 to 19, GetSort called with the
    ''' same Index and this Size returns no error text. For kinds 0, 1, 2, 3 and 8 the code is the
    ''' largest Size that GetSort has for that kind. Kinds 19 and above reach Case Else and get 0.
    ''' </summary>
    Public Function GetSortUpp(Index As Integer) As Integer

        Select Case Index
            Case -1

                Return (0)

            Case 0
                Return (3) 'W
            Case 1
                Return (3) 'W/m2
            Case 2
                Return (3) 'W/m³ 'samma som ovan fast i stället för m² ha m³.
            Case 3
                Return (4) 'Energi i Wh och multiplar
            Case 4
                Return (0) ' volymströmm kg/h 'samma som 3 men för g/h ?
            Case 5
                Return (0) 'Grader C
            Case 6
                Return (1) 'Meter som basenhet
            Case 7
                Return (0) 'Pascal
            Case 8
                Return (4) 'Energi i Wh/m² och Kwh/m² MWh/m² osv
            Case 9
                Return (0) ' Procent
            Case 10
                Return (0) 'hastighet m/s ..
            Case 11
                Return (0) ' massa g/m³ för fukt i luft
            Case 12
                Return (0) 'Volymström ..
            Case 13
                Return (1) 'Volymström m3/s
            Case 14
                Return (0) 'm²
            Case 15
                Return (0) 'g/m²h
            Case 16
                Return (0) 'g/h
            Case 17
                Return (0) 'g/s
            Case 18
                Return (0) 'kg/m³
            Case Else
                Return (0) 'Ska inte förekomma???

        End Select

    End Function
    ''' <summary>
    ''' Maps a unit kind (Index) and a size step (Size) to the text shown as the unit. For kinds 0
    ''' to 4, 6, 8, 12 and 13, each step up in Size gives a unit 1000 times larger: GetSort(0, 1) is
    ''' "kW", GetSort(3, 2) is "MWh" and GetSort(4, -1) is "l/h". Unknown pairs are not thrown but
    ''' returned as a Swedish error text, so a wrong call shows up as label text.
    ''' </summary>
    Public Function GetSort(Index As Integer, Size As Integer) As String
        Select Case Index
            Case -1
                ' Kind -1 returns empty text whatever Size is, and GetSortUpp pairs it with Size
                ' 0.
                Return ("")

            Case 0
                Select Case Size
                    Case -2
                        Return ("yW")
                    Case -1
                        Return ("mW")
                    Case 0
                        Return ("W")
                    Case 1
                        Return ("kW")
                    Case 2
                        Return ("MW")
                    Case 3
                        Return ("GW")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=0 Size=" & Size)
                End Select

            Case 1
                Select Case Size
                    Case -2
                        Return ("yW/m²")
                    Case -1
                        Return ("mW/m²")
                    Case 0
                        Return ("W/m²")
                    Case 1
                        Return ("kW/m²")
                    Case 2
                        Return ("MW/m²")
                    Case 3
                        Return ("GW/m²")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=1 Size=" & Size)
                End Select

            Case 2
                Select Case Size
                    Case -2
                        Return ("yW/m³")
                    Case -1
                        Return ("mW/m³")
                    Case 0
                        Return ("W/m³")
                    Case 1
                        Return ("kW/m³")
                    Case 2
                        Return ("MW/m³")
                    Case 3
                        Return ("GW/m³")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=2 Size=" & Size)
                End Select

            Case 3
                Select Case Size
                    Case -2
                        Return ("yWh")
                    Case -1
                        Return ("mWh")
                    Case 0
                        Return ("Wh")
                    Case 1
                        Return ("kWh")
                    Case 2
                        Return ("MWh")
                    Case 3
                        Return ("GWh")
                    Case 4
                        Return ("TWh")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=3 Size=" & Size)
                End Select


            Case 4
                Select Case Size
                    Case -2
                        Return ("ml/h")
                    Case -1
                        Return ("l/h")
                    Case 0
                        Return ("m³/h")
                    ' Beyond m³/h there is no prefix, so larger steps are written as a multiplier
                    ' in front of the base unit; kind 6 does the same beyond km.
                    Case 1
                        Return ("*1000 m³/h")
                    Case 2
                        Return ("*1 000 000 m³/h")
                    Case 3
                        Return ("*1 000 000 000 m³/h")
                    Case 4
                        Return ("*1 000 000 000 000 m³/h")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=4 Size=" & Size)
                End Select

            Case 5
                Select Case Size
                    Case 0
                        Return ("°C")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=5 Size=" & Size)
                End Select

            Case 6
                Select Case Size
                    Case -2
                        Return ("ym")
                    Case -1
                        Return ("mm")
                    Case 0
                        Return ("m")
                    Case 1
                        Return ("km")
                    Case 2
                        Return ("*1000 km")
                    Case 3
                        Return ("*1 000 000 km")
                    Case 4
                        Return ("*1 000 000 000 km")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=6 Size=" & Size)
                End Select

            Case 7

                Select Case Size
                    Case 0
                        Return ("Pa")

                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=7 Size=" & Size)
                End Select

            Case 8

                Select Case Size
                    Case 0
                        Return ("Wh/m²")
                    Case 1
                        Return ("kWh/m²")
                    Case 2
                        Return ("MWh/m²")
                    Case 3
                        Return ("GWh/m²")
                    Case 4
                        Return ("TWh/m²")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=8 Size=" & Size)
                End Select

            Case 9

                Select Case Size
                    Case 0
                        Return ("%")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=9 Size=" & Size)
                End Select

            Case 10

                Select Case Size
                    Case 0
                        Return ("m/s")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=10 Size=" & Size)
                End Select
            Case 11

                Select Case Size
                    Case 0
                        Return ("g/m³")
                    ' Here Size 1 is the smaller unit, mg/m³, so the step goes the opposite way
                    ' from kinds 0 to 4.
                    Case 1
                        Return ("mg/m³")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=11 Size=" & Size)
                End Select
            Case 12

                ' For kinds 12 and 13 the Size 1 case is listed first. It gives the cubic-metre
                ' unit, and Size 0 gives the litre unit, 1000 times smaller.
                Select Case Size
                    Case 1
                        Return ("m³/s")
                    Case 0
                        Return ("l/s")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=12 Size=" & Size)
                End Select
            Case 13

                Select Case Size
                    Case 1
                        Return ("m³/s.m²")
                    Case 0
                        Return ("l/s.m²")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size)
                End Select
            Case 14

                Select Case Size
                    Case 0
                        Return ("m²")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size)
                End Select
            Case 15

                Select Case Size
                    Case 0
                        Return ("g/h.m²")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size)
                End Select
            Case 16

                Select Case Size
                    Case 0
                        Return ("g/h")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size)
                End Select
            Case 17

                Select Case Size
                    Case 0
                        Return ("g/s")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size)
                End Select
            Case 18

                Select Case Size
                    Case 0
                        Return ("kg/m³")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=12 Size=" & Size)
                End Select
            Case 19

                Select Case Size
                    Case 0
                        Return ("m³")
                    Case Else
                        Return ("Fel i anrop av GetSort in Check_Form Index=12 Size=" & Size)
                End Select

            ' Kinds outside -1 to 19 report only the Index; Size is not looked at.
            Case Else
                Return ("Fel i anrop av GetSort in Check_Form Index=" & Index)


        End Select

    End Function
    ''' <summary>
    ''' Returns the text box in column index (0 to 3) of row Month (1 to 25), named
    ''' TextBox{index}_{Month}; for example, GetTextBox(7, 2) is TextBox2_7. Out-of-range values
    ''' show a message box and return Nothing, so a caller that then sets a property on the result
    ''' throws.
    ''' </summary>
    Public Function GetTextBox(Month As Integer, index As Integer) As System.Windows.Forms.TextBox
        ' Month 0 is checked before index, so it returns TextBox0_1 for any index, even one
        ' outside 0 to 3.
        If Month = 0 Then Return TextBox0_1


        Select Case index
            Case 0
                Select Case Month
                    Case 1
                        Return (TextBox0_1)
                    Case 2
                        Return (TextBox0_2)
                    Case 3
                        Return (TextBox0_3)
                    Case 4
                        Return (TextBox0_4)
                    Case 5
                        Return (TextBox0_5)
                    Case 6
                        Return (TextBox0_6)
                    Case 7
                        Return (TextBox0_7)
                    Case 8
                        Return (TextBox0_8)
                    Case 9
                        Return (TextBox0_9)
                    Case 10
                        Return (TextBox0_10)
                    Case 11
                        Return (TextBox0_11)
                    Case 12
                        Return (TextBox0_12)
                    Case 13
                        Return (TextBox0_13)
                    Case 14
                        Return (TextBox0_14)
                    Case 15
                        Return (TextBox0_15)
                    Case 16
                        Return (TextBox0_16)
                    Case 17
                        Return (TextBox0_17)
                    Case 18
                        Return (TextBox0_18)
                    Case 19
                        Return (TextBox0_19)
                    Case 20
                        Return (TextBox0_20)
                    Case 21
                        Return (TextBox0_21)
                    Case 22
                        Return (TextBox0_22)
                    Case 23
                        Return (TextBox0_23)
                    Case 24
                        Return (TextBox0_24)
                    Case 25
                        Return (TextBox0_25)
                    Case Else
                        MsgBox("Error10 in geting Textbox! 1 Month=" & Month & " Index=" & index) : Return (Nothing)
                End Select

            Case 1
                Select Case Month
                    Case 1
                        Return (TextBox1_1)
                    Case 2
                        Return (TextBox1_2)
                    Case 3
                        Return (TextBox1_3)
                    Case 4
                        Return (TextBox1_4)
                    Case 5
                        Return (TextBox1_5)
                    Case 6
                        Return (TextBox1_6)
                    Case 7
                        Return (TextBox1_7)
                    Case 8
                        Return (TextBox1_8)
                    Case 9
                        Return (TextBox1_9)
                    Case 10
                        Return (TextBox1_10)
                    Case 11
                        Return (TextBox1_11)
                    Case 12
                        Return (TextBox1_12)
                    Case 13
                        Return (TextBox1_13)
                    Case 14
                        Return (TextBox1_14)
                    Case 15
                        Return (TextBox1_15)
                    Case 16
                        Return (TextBox1_16)
                    Case 17
                        Return (TextBox1_17)
                    Case 18
                        Return (TextBox1_18)
                    Case 19
                        Return (TextBox1_19)
                    Case 20
                        Return (TextBox1_20)
                    Case 21
                        Return (TextBox1_21)
                    Case 22
                        Return (TextBox1_22)
                    Case 23
                        Return (TextBox1_23)
                    Case 24
                        Return (TextBox1_24)
                    Case 25
                        Return (TextBox1_25)
                    Case Else
                        MsgBox("Error10 in geting Textbox! 1 Month=" & Month & " Index=" & index) : Return (Nothing)
                End Select
            Case 2
                Select Case Month
                    Case 1
                        Return (TextBox2_1)
                    Case 2
                        Return (TextBox2_2)
                    Case 3
                        Return (TextBox2_3)
                    Case 4
                        Return (TextBox2_4)
                    Case 5
                        Return (TextBox2_5)
                    Case 6
                        Return (TextBox2_6)
                    Case 7
                        Return (TextBox2_7)
                    Case 8
                        Return (TextBox2_8)
                    Case 9
                        Return (TextBox2_9)
                    Case 10
                        Return (TextBox2_10)
                    Case 11
                        Return (TextBox2_11)
                    Case 12
                        Return (TextBox2_12)
                    Case 13
                        Return (TextBox2_13)
                    Case 14
                        Return (TextBox2_14)
                    Case 15
                        Return (TextBox2_15)
                    Case 16
                        Return (TextBox2_16)
                    Case 17
                        Return (TextBox2_17)
                    Case 18
                        Return (TextBox2_18)
                    Case 19
                        Return (TextBox2_19)
                    Case 20
                        Return (TextBox2_20)
                    Case 21
                        Return (TextBox2_21)
                    Case 22
                        Return (TextBox2_22)
                    Case 23
                        Return (TextBox2_23)
                    Case 24
                        Return (TextBox2_24)
                    Case 25
                        Return (TextBox2_25)
                    Case Else
                        MsgBox("Error in geting Textbox! 2 Month=" & Month & " Index=" & index) : Return (Nothing)
                End Select

            Case 3
                Select Case Month
                    Case 1
                        Return (TextBox3_1)
                    Case 2
                        Return (TextBox3_2)
                    Case 3
                        Return (TextBox3_3)
                    Case 4
                        Return (TextBox3_4)
                    Case 5
                        Return (TextBox3_5)
                    Case 6
                        Return (TextBox3_6)
                    Case 7
                        Return (TextBox3_7)
                    Case 8
                        Return (TextBox3_8)
                    Case 9
                        Return (TextBox3_9)
                    Case 10
                        Return (TextBox3_10)
                    Case 11
                        Return (TextBox3_11)
                    Case 12
                        Return (TextBox3_12)
                    Case 13
                        Return (TextBox3_13)
                    Case 14
                        Return (TextBox3_14)
                    Case 15
                        Return (TextBox3_15)
                    Case 16
                        Return (TextBox3_16)
                    Case 17
                        Return (TextBox3_17)
                    Case 18
                        Return (TextBox3_18)
                    Case 19
                        Return (TextBox3_19)
                    Case 20
                        Return (TextBox3_20)
                    Case 21
                        Return (TextBox3_21)
                    Case 22
                        Return (TextBox3_22)
                    Case 23
                        Return (TextBox3_23)
                    Case 24
                        Return (TextBox3_24)
                    Case 25
                        Return (TextBox3_25)
                    Case Else
                        MsgBox("Error in geting Textbox! 3 Month=" & Month & " Index=" & index) : Return (Nothing)

                End Select
            ' An index outside 0 to 3 ends here for any Month other than 0.
            Case Else
                MsgBox("Error in geting Textbox! 4 Month=" & Month & " Index=" & index)
                Return (Nothing)

        End Select

    End Function
    ''' <summary>
    ''' Row numbers 1 to 25 map to Month_Label_01 to Month_Label_25, whose names use two digits;
    ''' ViewNrMonth also reads Top from the label returned here. Any other number shows a message
    ''' box and returns Nothing.
    ''' </summary>
    Public Function GetLabel(Months As Integer) As System.Windows.Forms.Label
        Select Case Months
            Case 1
                Return (Month_Label_01)
            Case 2
                Return (Month_Label_02)
            Case 3
                Return (Month_Label_03)
            Case 4
                Return (Month_Label_04)
            Case 5
                Return (Month_Label_05)
            Case 6
                Return (Month_Label_06)
            Case 7
                Return (Month_Label_07)
            Case 8
                Return (Month_Label_08)
            Case 9
                Return (Month_Label_09)
            Case 10
                Return (Month_Label_10)
            Case 11
                Return (Month_Label_11)
            Case 12
                Return (Month_Label_12)
            Case 13
                Return (Month_Label_13)
            Case 14
                Return (Month_Label_14)
            Case 15
                Return (Month_Label_15)
            Case 16
                Return (Month_Label_16)
            Case 17
                Return (Month_Label_17)
            Case 18
                Return (Month_Label_18)
            Case 19
                Return (Month_Label_19)
            Case 20
                Return (Month_Label_20)
            Case 21
                Return (Month_Label_21)
            Case 22
                Return (Month_Label_22)
            Case 23
                Return (Month_Label_23)
            Case 24
                Return (Month_Label_24)
            Case 25
                Return (Month_Label_25)
            Case Else
                MsgBox("Error in geting label! Mån=" & Months)
                Return (Nothing)
        End Select

    End Function
    ''' <summary>
    ''' Same row mapping for the unit labels, whose names SortLabel_1 to SortLabel_25 have no
    ''' leading zero; out-of-range rows give a message box and Nothing.
    ''' </summary>
    Public Function GetSortLabel(Months As Integer) As System.Windows.Forms.Label
        Select Case Months
            Case 1
                Return (SortLabel_1)
            Case 2
                Return (SortLabel_2)
            Case 3
                Return (SortLabel_3)
            Case 4
                Return (SortLabel_4)
            Case 5
                Return (SortLabel_5)
            Case 6
                Return (SortLabel_6)
            Case 7
                Return (SortLabel_7)
            Case 8
                Return (SortLabel_8)
            Case 9
                Return (SortLabel_9)
            Case 10
                Return (SortLabel_10)
            Case 11
                Return (SortLabel_11)
            Case 12
                Return (SortLabel_12)
            Case 13
                Return (SortLabel_13)
            Case 14
                Return (SortLabel_14)
            Case 15
                Return (SortLabel_15)
            Case 16
                Return (SortLabel_16)
            Case 17
                Return (SortLabel_17)
            Case 18
                Return (SortLabel_18)
            Case 19
                Return (SortLabel_19)
            Case 20
                Return (SortLabel_20)
            Case 21
                Return (SortLabel_21)
            Case 22
                Return (SortLabel_22)
            Case 23
                Return (SortLabel_23)
            Case 24
                Return (SortLabel_24)
            Case 25
                Return (SortLabel_25)
            Case Else
                MsgBox("Error in geting label! Mån=" & Months)
                Return (Nothing)
        End Select

    End Function



    ''' <summary>
    ''' Writes one unit text into the unit labels of rows 1 to 12 only, so SortLabel_13 to
    ''' SortLabel_25 keep their current text. The text is written as given, so an empty string
    ''' blanks those twelve labels.
    ''' </summary>
    Public Sub WriteSort(Sort As String)
        SortLabel_1.Text = Sort
        SortLabel_2.Text = Sort
        SortLabel_3.Text = Sort
        SortLabel_4.Text = Sort
        SortLabel_5.Text = Sort
        SortLabel_6.Text = Sort
        SortLabel_7.Text = Sort
        SortLabel_8.Text = Sort
        SortLabel_9.Text = Sort
        SortLabel_10.Text = Sort
        SortLabel_11.Text = Sort
        SortLabel_12.Text = Sort
    End Sub


    ''' <summary>
    ''' Runs for the parameter box itself and is also called by the climate sensitivity and total
    ''' month handlers. Nothing happens unless Ready is True. Then every selection ends in DrawX,
    ''' and only "Delflöden fasad" first changes Rapport_2 state.
    ''' </summary>
    Private Sub Parameter_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Parameter_ComboBox.SelectedIndexChanged
        If Ready = True Then
            ' Clearing this flag turns off ComboBox_climate_sensitivity_SelectedIndexChanged until
            ' other code sets it True again, including when this call came from that handler.
            Ready_climate_sensitivity = False
            ' SelectedItem is compared with the string by value. Items with any other text go
            ' straight to DrawX and leave Local_Prop, Local_MonthTotal and Local_Fasad as they
            ' were.
            Select Case Parameter_ComboBox.SelectedItem
                Case "Delflöden fasad"
                    Rapport_2.Local_Prop = 2
                    ' Finds the first schedule month, counting from 1, whose FasIndex is 1, 2 or
                    ' 3, and stores its number in Local_MonthTotal. If nothing in 1 to 500
                    ' matches, the loop ends without storing and Local_MonthTotal keeps its old
                    ' value. MV must accept every index the loop reaches.
                    For i As Integer = 1 To 500 Step +1
                        If ALT(1).SCHEDULE.MV(i).FasIndex > 0 And ALT(1).SCHEDULE.MV(i).FasIndex < 4 Then
                            Rapport_2.Local_MonthTotal = i
                            Exit For
                        End If
                    Next
                    Rapport_2.Local_Fasad = 2

            End Select

            ' DrawX runs for every selection once Ready is True, whichever item was chosen.
            DrawX()
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The busy panel is shown, and DoEvents lets it paint before the slow Excel start below.
        Buizy_Panel.Visible = True
        ProgressBar1.Value = 0
        Application.DoEvents()


        Dim folderPath As String
        Dim xlWorkSheet1 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlApp As Microsoft.Office.Interop.Excel.Application


        ' Excel is started outside the Try, so if it cannot start, the Finally block is skipped
        ' and the exception leaves this handler at once.
        xlApp = New Microsoft.Office.Interop.Excel.Application
        Dim docName As String = ""
        Try
        ' The new workbook's sheet is looked up by the name "sheet1". If no sheet has that name
        ' the lookup throws, and the Finally block still closes Excel.
        xlWorkBook = xlApp.Workbooks.Add
        xlWorkSheet1 = xlWorkBook.Sheets("sheet1")

        ' Only the table chosen in the combo box is written, starting at row 1.
        Rapport_2.ExcelFeed(CStr(Parameter_ComboBox.SelectedItem), 1, xlWorkSheet1)

        ' The file goes into MyDocumentArea under the fixed base name EKUB_Resultat_Tabell.
        ' Button2_Click uses the same base, so both exports share one numbering sequence.
        folderPath = MyDocumentArea & "\EKUB_Resultat_Tabell"
        Dim i As Integer
        docName = folderPath & ".xlsx"

        ' The first candidate is EKUB_Resultat_Tabell.xlsx. While a name exists,
        ' EKUB_Resultat_Tabell_1.xlsx, _2.xlsx and so on are tried in turn.
        i = 0
        While IO.File.Exists(docName)
            i += 1
            docName = folderPath & "_" & i & ".xlsx"
        End While

        ' SaveAs on the sheet writes the workbook to the free name found above.
        xlWorkSheet1.SaveAs(docName)


        Finally
            ' Close and Quit end the Excel instance started above, also when the export fails.
            ' Without Quit it keeps running hidden after this handler returns.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            xlApp.Quit()
        End Try


        ' The cleanup and the confirmation run only after a successful save. If anything in the
        ' Try throws, the exception leaves after the Finally block and the busy panel stays shown.
        xlApp = Nothing
        xlWorkBook = Nothing
        xlWorkSheet1 = Nothing
        Buizy_Panel.Visible = False
        ProgressBar1.Value = 0
        Application.DoEvents()
        ' docName holds the name actually used; for example, it is EKUB_Resultat_Tabell_2.xlsx
        ' when the plain name and _1 already existed.
        MsgBox("Filen " & docName & " är sparad!")
    End Sub

    ''' <summary>
    ''' Uses the same Excel start, file naming and cleanup as Button1_Click, stepping the progress
    ''' bar from 1 to 10 while reading Rapport_2.Parameteritems(1) to (10).
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)

        Buizy_Panel.Visible = True
        ProgressBar1.Value = 0
        Application.DoEvents()


        Dim folderPath As String
        Dim ContentStr As String
        Dim xlWorkSheet1 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        xlApp = New Microsoft.Office.Interop.Excel.Application
        Dim docName As String = ""
        Try
        xlWorkBook = xlApp.Workbooks.Add
        xlWorkSheet1 = xlWorkBook.Sheets("sheet1")
        Dim Pos1 As Integer = 1
        ' ProgressBar1.Value goes up to 10, so the bar's Maximum must be at least 10 or setting
        ' Value throws; DoEvents after each step lets the bar repaint.
        For t = 1 To 10
            ProgressBar1.Value = t
            ContentStr = Rapport_2.Parameteritems(t)
            Application.DoEvents()


        Next

        folderPath = MyDocumentArea & "\EKUB_Resultat_Tabell"
        Dim i As Integer
        docName = folderPath & ".xlsx"

        i = 0
        ' Same free-name search as in Button1_Click: the plain name first, then _1, _2 and so on.
        While IO.File.Exists(docName)
            i += 1
            docName = folderPath & "_" & i & ".xlsx"
        End While

        xlWorkSheet1.SaveAs(docName)


        Finally
            ' Closes the workbook without saving again and ends Excel, also when an export step
            ' throws.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            xlApp.Quit()
        End Try


        xlApp = Nothing
        xlWorkBook = Nothing
        xlWorkSheet1 = Nothing
        Buizy_Panel.Visible = False
        ProgressBar1.Value = 0
        Application.DoEvents()
        MsgBox("Filen " & docName & " är sparad!")

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub


    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

        ' The Button2 click is handled here: the whole form instance is handed to
        ' Rapport_2.CreateExcelAll, and this handler shows no busy panel or message of its own.
        Rapport_2.CreateExcelAll(Me)


    End Sub
End Class
