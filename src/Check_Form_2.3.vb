' Part of a form class that maps unit indexes and magnitude steps to unit texts, maps row numbers
' to the form's fixed text boxes and labels, redraws when selections change, and exports report
' tables to Excel. On export, a button handler starts Excel through Interop and calls ListaToExcel
' once per list item. ListaToExcel has Rapport.Draw fill Rapport's arrays, copies them into a
' block of worksheet rows and returns the block height, so blocks stack down the sheet. The
' workbook is then saved under the first free file name and Excel is closed. Redraw handlers call
' Draw or DrawX only while Ready is True.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports System.Math
Imports Microsoft.Office.Interop
Imports System.Drawing

Partial Public Class Check_Form_2
    Inherits System.Windows.Forms.Form


#Region "Not yet used but working"
    ''' <summary>
    ''' Returns one magnitude step per unit index, and each returned value is a Size that GetSort
    ''' accepts for the same Index. For indexes 0 to 4 and 8 it is the largest such step; for
    ''' example, Index 3 gives 4, and GetSort(3, 4) is "TWh". Unknown indexes give 0.
    ''' </summary>
    Public Function GetSortUpp(ByVal Index As Integer) As Integer


        ' Each Case is a single-line statement, so exactly one Return runs and nothing falls
        ' through.
        Select Case Index
            Case 0 : Return 3 ' W och dess multipler (vanliga siffror)
            Case 1 : Return 3 ' W/m²
            Case 2 : Return 3 ' W/m³
            Case 3 : Return 4 ' Wh och dess multipler
            Case 4 : Return 4 ' m³/h
            Case 5 : Return 0 ' Från °C i Excelark och grad ( alltid °C)
            Case 6 : Return 1 ' från mm och ym i Excelark och mm (alltid mm)
            Case 7 : Return 0 ' Pa och dess multipler ( alltid Pa)
            Case 8 : Return 4 ' kWh/m²
            Case 9 : Return 0 ' % (alltid %)
            Case 10 : Return 0 ' (alltid m/s)
            Case 11 : Return 0 ' (alltid g/m³ ELLER mg/m³)
            Case 12 : Return 0 ' m³/s
            Case 13 : Return 1 ' m³/s.m²
            Case Else : Return 0

        End Select

    End Function
    ''' <summary>
    ''' Builds the unit text from two switches: Index picks the unit family and Size picks the
    ''' prefix step. For example, GetSort(0, 1) gives "kW" and GetSort(4, 1) gives "*1000 m³/h". A
    ''' step the family does not define returns an error text instead of raising an exception, so
    ''' callers get that text where a unit was expected.
    ''' </summary>
    Public Function GetSort(ByVal Index As Integer, ByVal Size As Integer) As String
        ' Index = vilken enhet
        ' Size = önskad magnitud: -2=yW, -1=mW, 0=W, 1=kW osv.
        Select Case Index
            ' Power families (indexes 0 to 2) accept steps -2 to 3; energy (index 3) also accepts
            ' step 4.
            Case 0 'Effekt
                Select Case Size ' W och dess multipler
                    Case -2 : Return "yW"
                    Case -1 : Return "mW"
                    Case 0 : Return "W"
                    Case 1 : Return "kW"
                    Case 2 : Return "MW"
                    Case 3 : Return "GW"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=0 Size=" & Size
                End Select
            Case 1 'effekttäthet W/m²
                Select Case Size
                    Case -2 : Return "yW/m²"
                    Case -1 : Return "mW/m²"
                    Case 0 : Return "W/m²"
                    Case 1 : Return "kW/m²"
                    Case 2 : Return "MW/m²"
                    Case 3 : Return "GW/m²"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=1 Size=" & Size
                End Select
            Case 2  'ByggPerimeterT W/m³ och WLW/m³
                Select Case Size
                    Case -2 : Return "yW/m³"
                    Case -1 : Return "mW/m³"
                    Case 0 : Return "W/m³"
                    Case 1 : Return "kW/m³"
                    Case 2 : Return "MW/m³"
                    Case 3 : Return "GW/m³"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=2 Size=" & Size
                End Select
            Case 3    ' Energi Wh och dess multipler
                Select Case Size
                    Case -2 : Return "yWh"
                    Case -1 : Return "mWh"
                    Case 0 : Return "Wh"
                    Case 1 : Return "kWh"
                    Case 2 : Return "MWh"
                    Case 3 : Return "GWh"
                    Case 4 : Return "TWh"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=3 Size=" & Size
                End Select
            ' Above step 0 the flow keeps m³/h and writes the factor as text in front, instead of
            ' using a prefixed unit.
            Case 4 'kvm³/h LuftFlöde i programmet, och L/s i de andra programmen påverkas i av excel.
                Select Case Size
                    Case -2 : Return "ml/h"
                    Case -1 : Return "l/h"
                    Case 0 : Return "m³/h"
                    Case 1 : Return "*1000 m³/h"
                    Case 2 : Return "*1 000 000 m³/h"
                    Case 3 : Return "*1 000 000 000 m³/h"
                    Case 4 : Return "*1 000 000 000 000 m³/h"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=4 Size=" & Size
                End Select
            ' Temperature, pressure (index 7), percent and speed accept only step 0, so any other
            ' Size returns the error text.
            Case 5  'Temperatur Index = 5
                Select Case Size 'Temperatur °C
                    Case 0 : Return "°C"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=5 Size=" & Size
                End Select
            ' Length uses the same pattern as flow: km is the last prefixed unit, and larger steps
            ' put a factor in front of km.
            Case 6    'L m
                Select Case Size ' L ym mm m km ...
                    Case -2 : Return "ym"
                    Case -1 : Return "mm"
                    Case 0 : Return "m"
                    Case 1 : Return "km"
                    Case 2 : Return "*1000 km"
                    Case 3 : Return "*1 000 000 km"
                    Case 4 : Return "*1 000 000 000 km"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=6 Size=" & Size
                End Select
            Case 7 ' Luft Tryck Index = 7, 'Pa
                Select Case Size
                    Case 0 : Return "Pa" '  Pa
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=7 Size=" & Size
                End Select
            ' Unlike the other energy family, index 8 has no negative steps, so -1 and -2 return
            ' the error text.
            Case 8    ' kWh/m²
                Select Case Size ' Wh och dess multipler
                    Case 0 : Return "Wh/m²"
                    Case 1 : Return "kWh/m²"
                    Case 2 : Return "MWh/m²"
                    Case 3 : Return "GWh/m²"
                    Case 4 : Return "TWh/m²"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=8 Size=" & Size
                End Select
            Case 9    ' % (alltid %) , alltid "%"
                Select Case Size
                    Case 0 : Return "%" '  %
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=9 Size=" & Size
                End Select
            Case 10 'm/s
                Select Case Size ' (alltid m/s) , alltid "m/s"
                    Case 0 : Return "m/s"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=10 Size=" & Size
                End Select
            Case 11 'g/m³ ELLER mg/m³)
                Select Case Size
                    Case 0 : Return "g/m³"
                    Case 1 : Return "mg/m³"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=11 Size=" & Size
                End Select
            ' Here step 0 is l/s and step 1 is m³/s, so the higher step names the larger unit.
            Case 12 ' m³/s Volymflöde
                Select Case Size
                    Case 1 : Return "m³/s"
                    Case 0 : Return "l/s"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=12 Size=" & Size
                End Select
            Case 13 ' m³/s.m²  Portflöde
                Select Case Size
                    Case 1 : Return "m³/s.m²" ' Portflöde (volymflöde)/area
                    Case 0 : Return "l/s.m²"
                    Case Else : Return "Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size
                End Select
            ' An unknown Index is reported without Size, which separates it from a step error
            ' inside a known family.
            Case Else : Return "Fel i anrop av GetSort in Check_Form Index=" & Index
        End Select

    End Function
#End Region

#Region "Lists and labels and textboxes"
    ''' <summary>
    ''' Returns the text box in column index (0 to 3) and row Month (1 to 25) by matching fixed
    ''' control fields. A row outside 1 to 25 or a column outside 0 to 3 shows a message box and
    ''' returns Nothing, so a caller has to check for Nothing before using the box.
    ''' </summary>
    Public Function GetTextBox(ByVal Month As Integer, ByVal index As Integer) As TextBox
        ' Denna fumktion behöves inte i nya programmet pga den nya klassen som hanterar textboxarna! Text_Boxen2D()

        Select Case index
            ' The four column blocks differ only in control names and message texts; columns 0 and
            ' 1 report a row error as "Error10".
            Case 0
                Select Case Month    'Nya programmet om de 25 st resultat radeer => från 24 till 48
                    Case 1 : Return TextBox0_1
                    Case 2 : Return TextBox0_2
                    Case 3 : Return TextBox0_3
                    Case 4 : Return TextBox0_4
                    Case 5 : Return TextBox0_5
                    Case 6 : Return TextBox0_6
                    Case 7 : Return TextBox0_7
                    Case 8 : Return TextBox0_8
                    Case 9 : Return TextBox0_9
                    Case 10 : Return TextBox0_10
                    Case 11 : Return TextBox0_11
                    Case 12 : Return TextBox0_12
                    Case 13 : Return TextBox0_13
                    Case 14 : Return TextBox0_14
                    Case 15 : Return TextBox0_15
                    Case 16 : Return TextBox0_16
                    Case 17 : Return TextBox0_17
                    Case 18 : Return TextBox0_18
                    Case 19 : Return TextBox0_19
                    Case 20 : Return TextBox0_20
                    Case 21 : Return TextBox0_21
                    Case 22 : Return TextBox0_22
                    Case 23 : Return TextBox0_23
                    Case 24 : Return TextBox0_24
                    Case 25 : Return TextBox0_25
                    Case Else : MsgBox("Error10 in geting Textbox! 1 Month=" & Month & " Index=" & index) : Return Nothing

                End Select
            Case 1
                Select Case Month    'Nya programmet om de 25 st resultat radeer => från 24 till 48
                    Case 1 : Return TextBox1_1
                    Case 2 : Return TextBox1_2
                    Case 3 : Return TextBox1_3
                    Case 4 : Return TextBox1_4
                    Case 5 : Return TextBox1_5
                    Case 6 : Return TextBox1_6
                    Case 7 : Return TextBox1_7
                    Case 8 : Return TextBox1_8
                    Case 9 : Return TextBox1_9
                    Case 10 : Return TextBox1_10
                    Case 11 : Return TextBox1_11
                    Case 12 : Return TextBox1_12
                    Case 13 : Return TextBox1_13
                    Case 14 : Return TextBox1_14
                    Case 15 : Return TextBox1_15
                    Case 16 : Return TextBox1_16
                    Case 17 : Return TextBox1_17
                    Case 18 : Return TextBox1_18
                    Case 19 : Return TextBox1_19
                    Case 20 : Return TextBox1_20
                    Case 21 : Return TextBox1_21
                    Case 22 : Return TextBox1_22
                    Case 23 : Return TextBox1_23
                    Case 24 : Return TextBox1_24
                    Case 25 : Return TextBox1_25
                    Case Else : MsgBox("Error10 in geting Textbox! 1 Month=" & Month & " Index=" & index) : Return Nothing

                End Select
            Case 2
                Select Case Month    'Nya programmet om de 25 st resultat radeer => från 24 till 48
                    Case 1 : Return TextBox2_1
                    Case 2 : Return TextBox2_2
                    Case 3 : Return TextBox2_3
                    Case 4 : Return TextBox2_4
                    Case 5 : Return TextBox2_5
                    Case 6 : Return TextBox2_6
                    Case 7 : Return TextBox2_7
                    Case 8 : Return TextBox2_8
                    Case 9 : Return TextBox2_9
                    Case 10 : Return TextBox2_10
                    Case 11 : Return TextBox2_11
                    Case 12 : Return TextBox2_12
                    Case 13 : Return TextBox2_13
                    Case 14 : Return TextBox2_14
                    Case 15 : Return TextBox2_15
                    Case 16 : Return TextBox2_16
                    Case 17 : Return TextBox2_17
                    Case 18 : Return TextBox2_18
                    Case 19 : Return TextBox2_19
                    Case 20 : Return TextBox2_20
                    Case 21 : Return TextBox2_21
                    Case 22 : Return TextBox2_22
                    Case 23 : Return TextBox2_23
                    Case 24 : Return TextBox2_24
                    Case 25 : Return TextBox2_25
                    Case Else : MsgBox("Error in geting Textbox! 2 Month=" & Month & " Index=" & index) : Return Nothing
                End Select
            Case 3
                Select Case Month    'Nya programmet om de 25 st resultat radeer => från 24 till 48
                    Case 1 : Return TextBox3_1
                    Case 2 : Return TextBox3_2
                    Case 3 : Return TextBox3_3
                    Case 4 : Return TextBox3_4
                    Case 5 : Return TextBox3_5
                    Case 6 : Return TextBox3_6
                    Case 7 : Return TextBox3_7
                    Case 8 : Return TextBox3_8
                    Case 9 : Return TextBox3_9
                    Case 10 : Return TextBox3_10
                    Case 11 : Return TextBox3_11
                    Case 12 : Return TextBox3_12
                    Case 13 : Return TextBox3_13
                    Case 14 : Return TextBox3_14
                    Case 15 : Return TextBox3_15
                    Case 16 : Return TextBox3_16
                    Case 17 : Return TextBox3_17
                    Case 18 : Return TextBox3_18
                    Case 19 : Return TextBox3_19
                    Case 20 : Return TextBox3_20
                    Case 21 : Return TextBox3_21
                    Case 22 : Return TextBox3_22
                    Case 23 : Return TextBox3_23
                    Case 24 : Return TextBox3_24
                    Case 25 : Return TextBox3_25
                    Case Else : MsgBox("Error in geting Textbox! 3 Month=" & Month & " Index=" & index) : Return Nothing
                End Select
            Case Else
                MsgBox("Error in geting Textbox! 4 Month=" & Month & " Index=" & index) : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Same lookup as GetTextBox for the 25 row labels: 1 to 25 maps to Month_Label_01 to
    ''' Month_Label_25, and anything else shows a message box and returns Nothing.
    ''' </summary>
    Public Function GetLabel(ByVal Months As Integer) As Label
        Select Case Months
            Case 1 : Return Month_Label_01
            Case 2 : Return Month_Label_02
            Case 3 : Return Month_Label_03
            Case 4 : Return Month_Label_04
            Case 5 : Return Month_Label_05
            Case 6 : Return Month_Label_06
            Case 7 : Return Month_Label_07
            Case 8 : Return Month_Label_08
            Case 9 : Return Month_Label_09
            Case 10 : Return Month_Label_10
            Case 11 : Return Month_Label_11
            Case 12 : Return Month_Label_12
            Case 13 : Return Month_Label_13
            Case 14 : Return Month_Label_14
            Case 15 : Return Month_Label_15
            Case 16 : Return Month_Label_16
            Case 17 : Return Month_Label_17
            Case 18 : Return Month_Label_18
            Case 19 : Return Month_Label_19
            Case 20 : Return Month_Label_20
            Case 21 : Return Month_Label_21
            Case 22 : Return Month_Label_22
            Case 23 : Return Month_Label_23
            Case 24 : Return Month_Label_24
            Case 25 : Return Month_Label_25

            Case Else : MsgBox("Error in geting label! Mån=" & Months) : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Returns the unit label of row 1 to 25, or shows a message box and returns Nothing. These are
    ''' the same labels WriteSort sets.
    ''' </summary>
    Public Function GetSortLabel(ByVal Months As Integer) As Label
        Select Case Months
            Case 1 : Return SortLabel_1
            Case 2 : Return SortLabel_2
            Case 3 : Return SortLabel_3
            Case 4 : Return SortLabel_4
            Case 5 : Return SortLabel_5
            Case 6 : Return SortLabel_6
            Case 7 : Return SortLabel_7
            Case 8 : Return SortLabel_8
            Case 9 : Return SortLabel_9
            Case 10 : Return SortLabel_10
            Case 11 : Return SortLabel_11
            Case 12 : Return SortLabel_12
            Case 13 : Return SortLabel_13
            Case 14 : Return SortLabel_14
            Case 15 : Return SortLabel_15
            Case 16 : Return SortLabel_16
            Case 17 : Return SortLabel_17
            Case 18 : Return SortLabel_18
            Case 19 : Return SortLabel_19
            Case 20 : Return SortLabel_20
            Case 21 : Return SortLabel_21
            Case 22 : Return SortLabel_22
            Case 23 : Return SortLabel_23
            Case 24 : Return SortLabel_24
            Case 25 : Return SortLabel_25
            Case Else : MsgBox("Error in geting label! Mån=" & Months) : Return Nothing
        End Select
    End Function
#End Region

#Region "Tänt och inte aktiv!"
    ''' <summary>
    ''' Writes one unit text into SortLabel_1 to SortLabel_12 only. Labels 13 to 25, which
    ''' GetSortLabel can also return, keep their old text.
    ''' </summary>
    Public Sub WriteSort(ByVal Sort As String)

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
    ''' The Ready check means selection changes raised before Ready is True do not trigger a redraw.
    ''' </summary>
    Private Sub Parameter_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles Parameter_ComboBox.SelectedIndexChanged

        If Ready Then Draw()

    End Sub
    ''' <summary>
    ''' Toggling the report box redraws through the same Ready-guarded Draw call as the parameter
    ''' list.
    ''' </summary>
    Private Sub CheckBox_Rapport_CheckedChanged(sender As Object, e As EventArgs) _
        Handles CheckBox_Rapport.CheckedChanged

        If Ready Then Draw()

    End Sub
    ''' <summary>
    ''' Exports the selected parameter's table as a single block starting at row 1, with no title
    ''' row above it, and saves the result as a new file in MyDocumentArea.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) _
                        Handles Button1.Click ' Knappen "Skapa Excelark"

        ' DoEvents lets the busy panel and the reset progress bar paint before the blocking Excel
        ' work starts.
        Buizy_Panel.Visible = True
        ProgressBar1.Value = 0
        Application.DoEvents()

        ' Create new Excel sheet
        ' Create Excel workbook
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet

        ' Starts a separate Excel instance. Quit in the Finally block below ends that instance
        ' even if a later step throws.
        xlApp = New Microsoft.Office.Interop.Excel.Application
        xlWorkBook = Nothing
        Dim xlSheetFilepath As String = ""
        Try
        xlWorkBook = xlApp.Workbooks.Add

        ' The sheet is looked up by the name "sheet1" rather than by position, unlike
        ' Create_All_EXCEL_Do, which uses Sheets(1).
        xlWorkSheet = CType(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)


        ' SelectedItem is passed through CStr, so the visible list text selects what Rapport.Draw
        ' loads.
        ListaToExcel(CStr(Parameter_ComboBox.SelectedItem), 1, xlWorkSheet)

        ' Save new MyDocumentArea + "\EKUB_Resultat_Tabell.xlsx"
        Dim Filepath As String = MyDocumentArea & "\EKUB_Resultat_Tabell"
        xlSheetFilepath = Filepath & ".xlsx"

        ' Adds a counter suffix until the name is free, so an existing file is never overwritten.
        ' If the base name and "_1" already exist, the file is saved as "_2".
        Dim NameIndex As Integer = 0
        Do While IO.File.Exists(xlSheetFilepath)
            NameIndex += 1
            xlSheetFilepath = Filepath & "_" & NameIndex & ".xlsx"
        Loop

        xlWorkSheet.SaveAs(xlSheetFilepath)

        Finally
            ' The workbook is closed and Excel quit after saving, or after an error. The variables
            ' set to Nothing afterwards only drop this method's references.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            ' The workbook is closed with False because SaveAs has already written the file, so
            ' Excel does not ask about unsaved changes.
            xlApp.Quit()
        End Try

        xlApp = Nothing
        xlWorkBook = Nothing
        xlWorkSheet = Nothing

        ' The busy panel is hidden before the message box, so the form is usable again when the
        ' user sees the saved path.
        Buizy_Panel.Visible = False
        ProgressBar1.Value = 0
        Application.DoEvents()

        MsgBox("Filen " & xlSheetFilepath & " är sparad!")

    End Sub
    ''' <summary>
    ''' Writes one report block starting at row startpos and returns how many rows the next block
    ''' should move down. Row startpos holds the heading, the next row holds the column titles, then
    ''' one row per report row 1 to Monthrow_NrOf, and finally row 0 of Rapport's arrays. Values go
    ''' into columns 1 to 6.
    ''' </summary>
    Public Function ListaToExcel(ByVal ValText As String, startpos As Integer, xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet) As Integer
        ' skriver ett Rapportblad av en variabel i Listan till excelsidan
        Try
            ' Rapport.Draw has to run first, because every value written below is read from
            ' Rapport's fields as this call leaves them for ValText.
            Rapport.Draw(ValText, True)

            xlWorksheet.Cells(startpos, 1) = Rapport.HeadName

            xlWorksheet.Cells(startpos + 1, 1) = "Fas"
            xlWorksheet.Cells(startpos + 1, 2) = "Månad"
            xlWorksheet.Cells(startpos + 1, 3) = Rapport.ColHead(1)
            xlWorksheet.Cells(startpos + 1, 4) = Rapport.ColHead(2)
            xlWorksheet.Cells(startpos + 1, 5) = Rapport.ColHead(3)
            ' VarFas index radeer
            For i As Integer = 1 To Rapport.Monthrow_NrOf
                ' Column 1 gets the phase index, column 2 the row name and columns 3 to 5 the
                ' three value columns.
                xlWorksheet.Cells(startpos + 1 + i, 1) = Rapport.FaseIndex_V(i)
                xlWorksheet.Cells(startpos + 1 + i, 2) = Rapport.RowName(i)
                xlWorksheet.Cells(startpos + 1 + i, 3) = Rapport.ValueDBL(i, 1)    ' kolumn 1 årsvärden
                xlWorksheet.Cells(startpos + 1 + i, 4) = Rapport.ValueDBL(i, 2)
                xlWorksheet.Cells(startpos + 1 + i, 5) = Rapport.ValueDBL(i, 3)
                xlWorksheet.Cells(startpos + 1 + i, 6) = Rapport.RowSort(i)  ' Sortering
            Next
            ' Row 0 of Rapport's arrays goes last, one row below the final numbered row, with "-"
            ' in the phase column.
            xlWorksheet.Cells(startpos + 2 + Rapport.Monthrow_NrOf, 1) = "-"
            xlWorksheet.Cells(startpos + 2 + Rapport.Monthrow_NrOf, 2) = Rapport.RowName(0)
            xlWorksheet.Cells(startpos + 2 + Rapport.Monthrow_NrOf, 3) = Rapport.ValueDBL(0, 1)
            xlWorksheet.Cells(startpos + 2 + Rapport.Monthrow_NrOf, 4) = Rapport.ValueDBL(0, 2)
            xlWorksheet.Cells(startpos + 2 + Rapport.Monthrow_NrOf, 5) = Rapport.ValueDBL(0, 3)
            xlWorksheet.Cells(startpos + 2 + Rapport.Monthrow_NrOf, 6) = Rapport.RowSort(0)

            ' Adds the heading row, the title row and the row-0 line to the data rows, plus one
            ' blank row. With startpos 2 and 12 rows, the block fills rows 2 to 16 and the next
            ' starts at 18, leaving row 17 blank.
            Return Rapport.Monthrow_NrOf + 4
        Catch ex As Exception
            ' On failure the error is shown and 0 is returned, so the caller's next block starts
            ' on the same row as this one.
            MsgBox("Fel i function ListaToExcel" & vbCr & ex.ToString)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Exports every parameter into one sheet, ordered by Rapport.OrdningsTal, under a title row.
    ''' It saves the file with the project description in its name. VarIndex doubles as a progress
    ''' marker: the negative values record the last completed setup or cleanup step, and inside the
    ''' loop it is the current rank, so the error message shows where a failure happened.
    ''' </summary>
    Private Sub Create_All_EXCEL_Do(sender As Object, e As EventArgs) _
                                         Handles Button2.Click
        Dim FaseRow As Integer
        Dim LastVariable As Integer
        Dim VarIndex As Integer = -99
        LastVariable = Rapport.Parameteritems_NrOf
        Dim Write_Vars As Boolean = False
        Dim Filepath As String
        Dim xlSheetFilepath As String
        Dim NameIndex As Integer
        Dim MinRow As Integer
        Dim ListItemName As String
        Dim RowIndex As Integer
        Try
            ' The maximum equals the loop's upper bound, LastVariable + 1, so the bar is full on
            ' the last rank.
            ProgressBar1.Maximum = LastVariable + 1
            VarIndex = -98
            Buizy_Panel.Visible = True
            VarIndex = -97
            ProgressBar1.Value = 0
            VarIndex = -96
            Application.DoEvents()
            VarIndex = -95

            ' Create new Excel sheet
            ' Create Excel workbook
            Dim xlApp As Microsoft.Office.Interop.Excel.Application
            Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
            Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet

            xlApp = New Microsoft.Office.Interop.Excel.Application
            ' The inner Try/Finally always closes Excel. The outer Catch then hides the busy panel
            ' and reports the error with VarIndex.
            Try
            VarIndex = -94
            xlWorkBook = xlApp.Workbooks.Add
            VarIndex = -93
            Write_Vars = False
            ' Takes the first sheet by position, so the sheet's name does not matter here.
            xlWorkSheet = CType(xlWorkBook.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)
            VarIndex = -92
            ' Row 1 holds the sheet title written next, so the first block starts at row 2.
            MinRow = 2
            xlWorkSheet.Cells(1, 1) = "Energi, Effekt och Luftflöde"
            VarIndex = -91
            ' VarIndex is the rank being written. Ranks 1 to LastVariable + 1 are visited in
            ' order, which puts the sheet's blocks in rank order rather than list order.
            For VarIndex = 1 To LastVariable + 1
                ProgressBar1.Value = VarIndex
                ' Scans rows 0 to LastVariable and takes the first row whose OrdningsTal equals
                ' the current rank.
                For RowIndex = 0 To LastVariable Step 1
                    If Rapport.OrdningsTal(RowIndex) = VarIndex Then
                        FaseRow = RowIndex
                        Exit For
                    End If
                Next
                ' This item is written only when show_m3ph is True. Every other row is always
                ' exported.
                If show_m3ph Or Not FaseRow = 18 Then   '18= "Ventilationsflöde i m³/s"
                    ListItemName = Rapport.Parameteritems(FaseRow)
                    Application.DoEvents()
                    ' DoEvents before each block keeps the progress bar repainting. Each return
                    ' value moves MinRow to the start of the next block.
                    MinRow += ListaToExcel(ListItemName, MinRow, xlWorkSheet)
                End If
            Next VarIndex
            VarIndex = -88

            ' E. Write new and old files with filenames and number
            Filepath = MyDocumentArea & "\" & ALT(1).Projektbeskrivning & "_EKUB_ResultatTabell"
            ' Uses the same free-name search as the single export: a counter suffix is added until
            ' no file with that name exists.
            xlSheetFilepath = Filepath & ".xlsx"
            NameIndex = 0
            Do While IO.File.Exists(xlSheetFilepath)
                NameIndex += 1
                xlSheetFilepath = Filepath & "_" & NameIndex & ".xlsx"
            Loop
            VarIndex = -77
            xlWorkSheet.SaveAs(xlSheetFilepath)
            ' Filling the bar after the save shows completion before cleanup resets it to 0.
            ProgressBar1.Value = ProgressBar1.Maximum

            VarIndex = -66
            Finally
                ' VarIndex is not set here, so the error message still shows the step that failed.
                If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
                ' Runs after a successful save and after a failure in the inner Try, so no Excel
                ' instance started here is left running.
                xlApp.Quit()
            End Try
            VarIndex = -44
            xlApp = Nothing
            VarIndex = -33
            xlWorkBook = Nothing
            VarIndex = -22
            xlWorkSheet = Nothing
            ' Reached only on success. On failure the Catch below hides the panel instead, and the
            ' progress bar keeps its last value.
            Buizy_Panel.Visible = False
            ProgressBar1.Value = 0
            Application.DoEvents()
            VarIndex = -11
            MsgBox("Filen " & xlSheetFilepath & " är sparad!")

        Catch ex As Exception
            ' The panel is hidden before the message box, so it does not stay over the form while
            ' the error is shown.
            Buizy_Panel.Visible = False
            MsgBox("Fel i sub Create_All_EXCEL_Do VarIndex=" & VarIndex & vbCr & ex.ToString)


        End Try

    End Sub

#End Region

#Region "Stäng och slå på"
    ''' <summary>
    ''' Closes the form, which raises the form's normal closing events.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) _
                        Handles Button3.Click
        Me.Close()
    End Sub

#End Region

#Region "MultipleYears"
    ''' <summary>
    ''' Changing the year redraws with DrawX instead of Draw, and only while Ready is True, like the
    ''' other selection handlers.
    ''' </summary>
    Private Sub SelectYear_ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) _
                            Handles SelectYear_ComboBox.SelectedIndexChanged
        If Ready Then DrawX()
    End Sub
#End Region

End Class
