''' <summary>
''' Indata › Klimatdata: the loaded climate per month. ClimateFile_Class.SiteMain fills the boxes
''' through the getters below (Fas 1-3 is the cold, normal and warm year, Col the month 1-12).
''' </summary>
Public Class Climate_Form

    ''' <summary>
    ''' Load calls SiteMain, which writes the loaded climate into the boxes through the getters
    ''' below, so the boxes are filled before the form is first shown.
    ''' </summary>
    Private Sub Climate_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CLIMATE.SiteMain()
    End Sub

    ''' <summary>
    ''' Returns the temperature box for phase Fas (1 to 3) and month Col (1 to 12). Any other pair
    ''' gives Nothing, so a caller must check the result before writing to it. The key is unique
    ''' only while Fas stays between 1 and 9: Fas 11 with Col 1 also makes 21 and returns the phase
    ''' 1 box of month 2.
    ''' </summary>
    Public Function GetTextBox_DryBulbTemp(ByVal Fas As Integer, ByVal Col As Integer) As TextBox
        ' The key is month * 10 + phase, so month 11, phase 2 gives 112.
        Select Case Col * 10 + Fas
            ' Keys ending in 1 are phase 1 and run from month 1 (11) to month 12 (121). The TempN
            ' prefix of each box is the phase, and its suffix is the month.
            Case 11 : Return Temp1_TextBox_1
            Case 21 : Return Temp1_TextBox_2
            Case 31 : Return Temp1_TextBox_3
            Case 41 : Return Temp1_TextBox_4
            Case 51 : Return Temp1_TextBox_5
            Case 61 : Return Temp1_TextBox_6
            Case 71 : Return Temp1_TextBox_7
            Case 81 : Return Temp1_TextBox_8
            Case 91 : Return Temp1_TextBox_9
            Case 101 : Return Temp1_TextBox_10
            Case 111 : Return Temp1_TextBox_11
            Case 121 : Return Temp1_TextBox_12
            ' Keys ending in 2 form the phase 2 row, the Temp2 boxes for months 1 to 12.
            Case 12 : Return Temp2_TextBox_1
            Case 22 : Return Temp2_TextBox_2
            Case 32 : Return Temp2_TextBox_3
            Case 42 : Return Temp2_TextBox_4
            Case 52 : Return Temp2_TextBox_5
            Case 62 : Return Temp2_TextBox_6
            Case 72 : Return Temp2_TextBox_7
            Case 82 : Return Temp2_TextBox_8
            Case 92 : Return Temp2_TextBox_9
            Case 102 : Return Temp2_TextBox_10
            Case 112 : Return Temp2_TextBox_11
            Case 122 : Return Temp2_TextBox_12
            ' Keys ending in 3 form the phase 3 row.
            Case 13 : Return Temp3_TextBox_1
            Case 23 : Return Temp3_TextBox_2
            Case 33 : Return Temp3_TextBox_3
            Case 43 : Return Temp3_TextBox_4
            Case 53 : Return Temp3_TextBox_5
            Case 63 : Return Temp3_TextBox_6
            Case 73 : Return Temp3_TextBox_7
            Case 83 : Return Temp3_TextBox_8
            Case 93 : Return Temp3_TextBox_9
            Case 103 : Return Temp3_TextBox_10
            Case 113 : Return Temp3_TextBox_11
            Case 123 : Return Temp3_TextBox_12
            ' Unlisted keys give Nothing, such as Col 13 with Fas 1 (131) or Fas 0 with Col 5
            ' (50).
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Uses the same key and layout as GetTextBox_DryBulbTemp, for the RelHum boxes. The same
    ''' aliasing happens when Fas is 10 or more, and unlisted keys give Nothing.
    ''' </summary>
    Public Function GetTextBox_RelHum(ByVal Fas As Integer, ByVal Col As Integer) As TextBox
        ' The key is month * 10 + phase, so month 11, phase 2 gives 112.
        Select Case Col * 10 + Fas
            Case 11 : Return RelHum1_TextBox_1
            Case 21 : Return RelHum1_TextBox_2
            Case 31 : Return RelHum1_TextBox_3
            Case 41 : Return RelHum1_TextBox_4
            Case 51 : Return RelHum1_TextBox_5
            Case 61 : Return RelHum1_TextBox_6
            Case 71 : Return RelHum1_TextBox_7
            Case 81 : Return RelHum1_TextBox_8
            Case 91 : Return RelHum1_TextBox_9
            Case 101 : Return RelHum1_TextBox_10
            Case 111 : Return RelHum1_TextBox_11
            Case 121 : Return RelHum1_TextBox_12
            Case 12 : Return RelHum2_TextBox_1
            Case 22 : Return RelHum2_TextBox_2
            Case 32 : Return RelHum2_TextBox_3
            Case 42 : Return RelHum2_TextBox_4
            Case 52 : Return RelHum2_TextBox_5
            Case 62 : Return RelHum2_TextBox_6
            Case 72 : Return RelHum2_TextBox_7
            Case 82 : Return RelHum2_TextBox_8
            Case 92 : Return RelHum2_TextBox_9
            Case 102 : Return RelHum2_TextBox_10
            Case 112 : Return RelHum2_TextBox_11
            Case 122 : Return RelHum2_TextBox_12
            Case 13 : Return RelHum3_TextBox_1
            Case 23 : Return RelHum3_TextBox_2
            Case 33 : Return RelHum3_TextBox_3
            Case 43 : Return RelHum3_TextBox_4
            Case 53 : Return RelHum3_TextBox_5
            Case 63 : Return RelHum3_TextBox_6
            Case 73 : Return RelHum3_TextBox_7
            Case 83 : Return RelHum3_TextBox_8
            Case 93 : Return RelHum3_TextBox_9
            Case 103 : Return RelHum3_TextBox_10
            Case 113 : Return RelHum3_TextBox_11
            Case 123 : Return RelHum3_TextBox_12
            ' A pair outside phases 1 to 3 or months 1 to 12 ends here unless its key happens to
            ' equal a listed one.
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' There is one box per month and no phase, so Col 1 to 12 selects the box directly. Any other
    ''' Col, including 0, gives Nothing.
    ''' </summary>
    Public Function GetTextBox_Medelvind(ByVal Col As Integer) As TextBox
        Select Case Col
            Case 1 : Return Medelvind_TextBox_1
            Case 2 : Return Medelvind_TextBox_2
            Case 3 : Return Medelvind_TextBox_3
            Case 4 : Return Medelvind_TextBox_4
            Case 5 : Return Medelvind_TextBox_5
            Case 6 : Return Medelvind_TextBox_6
            Case 7 : Return Medelvind_TextBox_7
            Case 8 : Return Medelvind_TextBox_8
            Case 9 : Return Medelvind_TextBox_9
            Case 10 : Return Medelvind_TextBox_10
            Case 11 : Return Medelvind_TextBox_11
            Case 12 : Return Medelvind_TextBox_12
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Uses the same direct month lookup as GetTextBox_Medelvind, for the Södersol boxes. A Col
    ''' outside 1 to 12 gives Nothing.
    ''' </summary>
    Public Function GetTextBox_Södersol(ByVal Col As Integer) As TextBox
        Select Case Col
            Case 1 : Return Södersol_TextBox_1
            Case 2 : Return Södersol_TextBox_2
            Case 3 : Return Södersol_TextBox_3
            Case 4 : Return Södersol_TextBox_4
            Case 5 : Return Södersol_TextBox_5
            Case 6 : Return Södersol_TextBox_6
            Case 7 : Return Södersol_TextBox_7
            Case 8 : Return Södersol_TextBox_8
            Case 9 : Return Södersol_TextBox_9
            Case 10 : Return Södersol_TextBox_10
            Case 11 : Return Södersol_TextBox_11
            Case 12 : Return Södersol_TextBox_12
            Case Else : Return Nothing
        End Select
    End Function
End Class
