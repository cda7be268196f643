' Exports the project's input data from ALT(1) and CLIMATE as a report, either as an Excel sheet
' filled cell by cell or, through Word, as a PDF or .docx with the same sections followed by the
' result charts. Both routes hide the export controls, show ActivityPanel and paint
' RectangleShape000 through RectangleShape23 red step by step as a progress display. Both then
' save under MyDocumentArea with a name built from ALT(1).Projektbeskrivning, adding a numeric
' suffix while a file of that name exists. Excel_Click tracks its position with a running RowNo,
' while SkapaWordRapport types paragraphs at the Word selection through WordRad, so the order of
' its calls is the order of the document. Each route closes its Office application in a Finally
' block, and on success shows the saved path and closes the form.
Partial Public Class Rapport_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the input-data table in a new Excel workbook, one label per row in column A with
    ''' values and units to its right, and saves it as .xlsx. RowNo starts at 0 and is raised before
    ''' every row, so each section lands directly below the previous one and any section that writes
    ''' a variable number of rows pushes everything after it down. If anything throws inside the
    ''' Try, the Finally still closes the workbook and quits Excel, but the exception then leaves
    ''' this method, so no message is shown and the form stays open.
    ''' </summary>
    Private Sub Excel_Click()

        RectangleShape000.FillColor = Color.Red()
        ' Hiding Button1 and the format radio buttons while ActivityPanel is shown keeps the
        ' controls out of view for the whole export; since the form is closed at the end, nothing
        ' here shows them again.
        ActivityPanel.Visible = True
        Button1.Visible = False
        PDF_RadioButton.Visible = False
        DOC_RadioButton.Visible = False
        Excel_RadioButton.Visible = False


        Dim Stegsavanlig_delTitel As String
        Dim RA As String

        RectangleShape00.FillColor = Color.Red()

        ' Early-bound interop, unlike SkapaWordRapport: the Excel object is created before the
        ' Try, so a failure here skips the Finally entirely.
        Dim app As New Microsoft.Office.Interop.Excel.Application
        Dim book As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim stegsavanlig_filnamn_fullfj As String = ""
        Try

        RectangleShape0.FillColor = Color.Red()

        book = app.Workbooks.Add()

        RectangleShape1.FillColor = Color.Red()

        ' The sheet is looked up by name, so the new workbook must contain a sheet called sheet1;
        ' if it does not, this call throws and the Finally closes the unsaved book.
        sheet = book.Sheets("sheet1")


        Dim j As Integer

        RectangleShape1.FillColor = Color.Red()
        Dim row As Integer = 1

        RectangleShape2.FillColor = Color.Red()
        ActivityPanel.Visible = True
        Button1.Visible = False
        PDF_RadioButton.Visible = False
        DOC_RadioButton.Visible = False

        Dim scratchText As String = "dfökjgbdfök"
        Dim F1 As String = My_E_KUB_TempArea + "\F1.PNG"
        Dim F0 As String = My_E_KUB_TempArea + "\F0.PNG"
        Dim F3 As String = My_E_KUB_TempArea + "\F3.PNG"

        RectangleShape3.FillColor = Color.Red()


        Dim missing As Object = Nothing
        Dim excel As Object = Nothing
        Dim workBook As Object = Nothing
        Dim workSheet As Object = Nothing
        Dim range As Object = Nothing


        sheet.Activate()
        Dim RowNo As Integer = 0
        Dim newColor As Color
        Dim RowText As String
        Dim splitStrings() As String

        RectangleShape4.FillColor = Color.Red()
        RowNo = RowNo + 1
        ' The first three rows are fixed title lines; after them RowNo is 3, so Fastighet lands on
        ' row 4, Fastighetsägare on 5 and Konsulter on 6.
        sheet.Cells(RowNo, 1) = "Optimering av byggtorkning"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Indata till programmet"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "E-KUB framtaget av SOLNETEC."


        'Huvuddata
        RectangleShape5.FillColor = Color.Red()
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Fastighet"
        sheet.Cells(RowNo, 2) = ALT(1).Fastighet
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Fastighetsägare"
        sheet.Cells(RowNo, 2) = ALT(1).Fastighetsägare
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Konsulter"
        sheet.Cells(RowNo, 2) = ALT(1).Konsulter

        'Projektbeskrivning
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "1: Projektbeskrivning"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Ort:"
        ' Ort and Klimatfil share one row: site name in B, the label in C and the climate file in
        ' D.
        sheet.Cells(RowNo, 2) = CLIMATE.Site
        sheet.Cells(RowNo, 3) = "Klimatfil"
        sheet.Cells(RowNo, 4) = CLIMATE.Klimatfil
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Planerade verksamhet"
        sheet.Cells(RowNo, 2) = ALT(1).PlaneradeVerksamhet

        'Bilder
        RowNo = RowNo + 1
        RectangleShape6.FillColor = Color.Red()
        sheet.Cells(RowNo, 1) = "Bild 1"
        ' AntalBilder decides which picture rows show a path: with AntalBilder = 1, Bild 1 gets
        ' ALT(1).Bild_1 and Bild 2 gets "Ingen bild"; with 0 both rows read "Ingen bild".
        If ALT(1).AntalBilder > 0 Then
            RA = ALT(1).Bild_1
        Else
            RA = "Ingen bild"
        End If
        ' With the rows above, Bild 1 sits on row 10, so this merges B10:X10 to give the possibly
        ' long path room across the sheet; the left alignment is set on B10, the top-left cell
        ' that the merged area takes its format from.
        Stegsavanlig_delTitel = "B" + RowNo.ToString + ":" + "X" + RowNo.ToString
        sheet.Range(Stegsavanlig_delTitel).MergeCells = True
        Stegsavanlig_delTitel = "B" + RowNo.ToString
        sheet.Range(Stegsavanlig_delTitel).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
        sheet.Cells(RowNo, 2) = RA

        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Bild 2"
        If ALT(1).AntalBilder > 1 Then
            RA = ALT(1).Bild_2
        Else
            RA = "Ingen bild"
        End If
        Stegsavanlig_delTitel = "B" + RowNo.ToString + ":" + "X" + RowNo.ToString
        sheet.Range(Stegsavanlig_delTitel).MergeCells = True
        Stegsavanlig_delTitel = "B" + RowNo.ToString
        sheet.Range(Stegsavanlig_delTitel).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
        sheet.Cells(RowNo, 2) = RA

        'Allmän beskrivning
        RectangleShape7.FillColor = Color.Red()
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Längd"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Längd
        sheet.Cells(RowNo, 3) = "m"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Bredd"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Bredd
        sheet.Cells(RowNo, 3) = "m"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Höjd"
        ' The building height is taken from the top storey, indexed by AntalVåningar, e.g.
        ' Våning(3).TotalHöjdTillTak for a three-storey building.
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Våning(ALT(1).GEOMETRI.AntalVåningar).TotalHöjdTillTak
        sheet.Cells(RowNo, 3) = "m"

        RectangleShape8.FillColor = Color.Red()
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Antal våningar"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.AntalVåningar
        sheet.Cells(RowNo, 3) = "st"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Taklutning"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Taklutning
        sheet.Cells(RowNo, 3) = "grader"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Fönsterarea"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.FönsterArea
        sheet.Cells(RowNo, 3) = "%"
        RectangleShape9.FillColor = Color.Red()
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Innervägg"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Innervägg
        sheet.Cells(RowNo, 3) = "m"
        ' One row per storey in order, e.g. three storeys give rows "Våning 1 höjd" to "Våning 3
        ' höjd"; with AntalVåningar = 0 the loop writes no rows.
        For n As Integer = 1 To ALT(1).GEOMETRI.AntalVåningar
            RowNo = RowNo + 1
            sheet.Cells(RowNo, 1) = "Våning " + n.ToString + " höjd"
            sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Våning(n).HöjdTillTak
            sheet.Cells(RowNo, 3) = "m"
        Next

        RectangleShape10.FillColor = Color.Red()
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Fas 1 är tiden : Från och med "
        ' The schedule has exactly three phases, Face(1) to Face(3), each written as start and
        ' stop text with connecting words in columns A and C.
        sheet.Cells(RowNo, 2) = ALT(1).SCHEDULE.Face(1).GetText_Start
        sheet.Cells(RowNo, 3) = " - till och med "
        sheet.Cells(RowNo, 4) = ALT(1).SCHEDULE.Face(1).GetText_Stopp
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Fas 2 är tiden : Från och med "
        sheet.Cells(RowNo, 2) = ALT(1).SCHEDULE.Face(2).GetText_Start
        sheet.Cells(RowNo, 3) = " - till och med "
        sheet.Cells(RowNo, 4) = ALT(1).SCHEDULE.Face(2).GetText_Stopp
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Fas 3 är tiden : Från och med "
        sheet.Cells(RowNo, 2) = ALT(1).SCHEDULE.Face(3).GetText_Start
        sheet.Cells(RowNo, 3) = " - till och med "
        sheet.Cells(RowNo, 4) = ALT(1).SCHEDULE.Face(3).GetText_Stopp

        'Uvärde beskrivning
        RectangleShape11.FillColor = Color.Red()
        RowNo = RowNo + 1
        ' Each U-value row alternates a phase label and its value over columns B to G, with the
        ' unit in H, so all three phases read along one row.
        sheet.Cells(RowNo, 1) = "Uvärden för tak"
        sheet.Cells(RowNo, 2) = "Vid fas 1"
        sheet.Cells(RowNo, 3) = ALT(1).UVAL.Face(1).Roof.GetValueString
        sheet.Cells(RowNo, 4) = "Vid fas 2"
        sheet.Cells(RowNo, 5) = ALT(1).UVAL.Face(2).Roof.GetValueString
        sheet.Cells(RowNo, 6) = "Vid fas 3"
        sheet.Cells(RowNo, 7) = ALT(1).UVAL.Face(3).Roof.GetValueString
        sheet.Cells(RowNo, 8) = "W/m²K"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Uvärden för fasader"
        sheet.Cells(RowNo, 2) = "Vid fas 1"
        sheet.Cells(RowNo, 3) = ALT(1).UVAL.Face(1).Wall.GetValueString
        sheet.Cells(RowNo, 4) = "Vid fas 2"
        sheet.Cells(RowNo, 5) = ALT(1).UVAL.Face(2).Wall.GetValueString
        sheet.Cells(RowNo, 6) = "Vid fas 3"
        sheet.Cells(RowNo, 7) = ALT(1).UVAL.Face(3).Wall.GetValueString
        sheet.Cells(RowNo, 8) = "W/m²K"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Uvärden för golv"
        sheet.Cells(RowNo, 2) = "Vid fas 1"
        sheet.Cells(RowNo, 3) = ALT(1).UVAL.Face(1).Floor.GetValueString
        sheet.Cells(RowNo, 4) = "Vid fas 2"
        sheet.Cells(RowNo, 5) = ALT(1).UVAL.Face(2).Floor.GetValueString
        sheet.Cells(RowNo, 6) = "Vid fas 3"
        sheet.Cells(RowNo, 7) = ALT(1).UVAL.Face(3).Floor.GetValueString
        sheet.Cells(RowNo, 8) = "W/m²K"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Uvärden för fönster"
        sheet.Cells(RowNo, 2) = "Vid fas 1"
        sheet.Cells(RowNo, 3) = ALT(1).UVAL.Face(1).Window.GetValueString
        sheet.Cells(RowNo, 4) = "Vid fas 2"
        sheet.Cells(RowNo, 5) = ALT(1).UVAL.Face(2).Window.GetValueString
        sheet.Cells(RowNo, 6) = "Vid fas 3"
        sheet.Cells(RowNo, 7) = ALT(1).UVAL.Face(3).Window.GetValueString
        sheet.Cells(RowNo, 8) = "W/m²K"

        'Rader
        For j = 1 To 12
        Next

        'Byggnadens läckage
        RectangleShape12.FillColor = Color.Red()
        newColor = Color.Black()
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Byggnadens läckage"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Fasader"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Sektionsstorlek"
        sheet.Cells(RowNo, 2) = "Bredd"
        ' The section size comes only from phase 1 (Leakage_Wall(1)), while gap width and depth
        ' below are given per phase in columns B to D under the Fas 1–3 header row.
        sheet.Cells(RowNo, 3) = ALT(1).GEOMETRI.Leakage_Wall(1).AB
        sheet.Cells(RowNo, 4) = "Höjd"
        sheet.Cells(RowNo, 5) = ALT(1).GEOMETRI.Leakage_Wall(1).AL
        sheet.Cells(RowNo, 6) = "m"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = ""
        sheet.Cells(RowNo, 2) = "Fas 1"
        sheet.Cells(RowNo, 3) = "Fas 2"
        sheet.Cells(RowNo, 4) = "Fas 3"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Spaltbredd"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Leakage_Wall(1).SBredd
        sheet.Cells(RowNo, 3) = ALT(1).GEOMETRI.Leakage_Wall(2).SBredd
        sheet.Cells(RowNo, 4) = ALT(1).GEOMETRI.Leakage_Wall(3).SBredd
        sheet.Cells(RowNo, 5) = "m"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Spaltdjup"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Leakage_Wall(1).SDjup
        sheet.Cells(RowNo, 3) = ALT(1).GEOMETRI.Leakage_Wall(2).SDjup
        sheet.Cells(RowNo, 4) = ALT(1).GEOMETRI.Leakage_Wall(3).SDjup
        sheet.Cells(RowNo, 5) = "m"
        RectangleShape13.FillColor = Color.Red()
        ' The wall leakage text is computed from the phase-1 section size and gap width, with
        ' black as the colour and the two leak picture boxes; the returned text may span several
        ' lines, and each line becomes its own row below.
        RowText = ALT(1).VENTILATION.HandleWallData(ALT(1).GEOMETRI.Leakage_Wall(1).AB, ALT(1).GEOMETRI.Leakage_Wall(1).AL, ALT(1).GEOMETRI.Leakage_Wall(1).SBredd, newColor, PictureBox_Leak_1, PictureBox_Leak_2, False)
        splitStrings = RowText.Split(vbCrLf)
        ' One row per line of text: a three-line result fills three rows, each merged over A:X and
        ' left-aligned so the sentence is not cut by column widths; an empty result still gives
        ' one element and so one empty row.
        For k As Integer = 0 To splitStrings.Length - 1
            RowNo = RowNo + 1
            Stegsavanlig_delTitel = "A" + RowNo.ToString + ":" + "X" + RowNo.ToString
            sheet.Range(Stegsavanlig_delTitel).MergeCells = True
            Stegsavanlig_delTitel = "A" + RowNo.ToString
            sheet.Range(Stegsavanlig_delTitel).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
            sheet.Cells(RowNo, 1) = splitStrings(k)
        Next

        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Fönster" + vbVerticalTab
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Sektionsstorlek"
        sheet.Cells(RowNo, 2) = "Bredd"
        ' The window block repeats the wall block's layout: section size from phase 1, gap width
        ' and depth per phase.
        sheet.Cells(RowNo, 3) = ALT(1).GEOMETRI.Leakage_Window(1).AB
        sheet.Cells(RowNo, 4) = "Höjd"
        sheet.Cells(RowNo, 5) = ALT(1).GEOMETRI.Leakage_Window(1).AL
        sheet.Cells(RowNo, 6) = "m" + vbVerticalTab
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = ""
        sheet.Cells(RowNo, 2) = "Fas 1"
        sheet.Cells(RowNo, 3) = "Fas 2"
        sheet.Cells(RowNo, 4) = "Fas 3"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Spaltbredd"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Leakage_Window(1).SBredd
        sheet.Cells(RowNo, 3) = ALT(1).GEOMETRI.Leakage_Window(2).SBredd
        sheet.Cells(RowNo, 4) = ALT(1).GEOMETRI.Leakage_Window(3).SBredd
        sheet.Cells(RowNo, 5) = "m"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Spaltdjup"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Leakage_Window(1).SDjup
        sheet.Cells(RowNo, 3) = ALT(1).GEOMETRI.Leakage_Window(2).SDjup
        sheet.Cells(RowNo, 4) = ALT(1).GEOMETRI.Leakage_Window(3).SDjup
        sheet.Cells(RowNo, 5) = "m"
        RectangleShape14.FillColor = Color.Red()

        ' Unlike HandleWallData, this call takes no picture box; its text is split into rows the
        ' same way as the wall text.
        RowText = ALT(1).VENTILATION.HandleWindowData(ALT(1).GEOMETRI.Leakage_Window(1).AB, ALT(1).GEOMETRI.Leakage_Window(1).AL, ALT(1).GEOMETRI.Leakage_Window(1).SBredd, newColor, False)
        splitStrings = RowText.Split(vbCrLf)
        For k As Integer = 0 To splitStrings.Length - 1
            RowNo = RowNo + 1
            Stegsavanlig_delTitel = "A" + RowNo.ToString + ":" + "X" + RowNo.ToString
            sheet.Range(Stegsavanlig_delTitel).MergeCells = True
            Stegsavanlig_delTitel = "A" + RowNo.ToString
            sheet.Range(Stegsavanlig_delTitel).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
            sheet.Cells(RowNo, 1) = splitStrings(k)
        Next

        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Tak" + vbVerticalTab
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Sektionsstorlek"
        sheet.Cells(RowNo, 2) = "Bredd"
        ' The roof block follows the same layout, and HandleRoofData below takes only
        ' PictureBox_Leak_1.
        sheet.Cells(RowNo, 3) = ALT(1).GEOMETRI.Leakage_Roof(1).AB
        sheet.Cells(RowNo, 4) = "Höjd"
        sheet.Cells(RowNo, 5) = ALT(1).GEOMETRI.Leakage_Roof(1).AL
        sheet.Cells(RowNo, 6) = "m" + vbVerticalTab
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = ""
        sheet.Cells(RowNo, 2) = "Fas 1"
        sheet.Cells(RowNo, 3) = "Fas 2"
        sheet.Cells(RowNo, 4) = "Fas 3"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Spaltbredd"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Leakage_Roof(1).SBredd
        sheet.Cells(RowNo, 3) = ALT(1).GEOMETRI.Leakage_Roof(2).SBredd
        sheet.Cells(RowNo, 4) = ALT(1).GEOMETRI.Leakage_Roof(3).SBredd
        sheet.Cells(RowNo, 5) = "m"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Spaltdjup"
        sheet.Cells(RowNo, 2) = ALT(1).GEOMETRI.Leakage_Roof(1).SDjup
        sheet.Cells(RowNo, 3) = ALT(1).GEOMETRI.Leakage_Roof(2).SDjup
        sheet.Cells(RowNo, 4) = ALT(1).GEOMETRI.Leakage_Roof(3).SDjup
        sheet.Cells(RowNo, 5) = "m"
        RectangleShape15.FillColor = Color.Red()

        RowText = ALT(1).VENTILATION.HandleRoofData(ALT(1).GEOMETRI.Leakage_Roof(1).AB, ALT(1).GEOMETRI.Leakage_Roof(1).AL, ALT(1).GEOMETRI.Leakage_Roof(1).SBredd, newColor, PictureBox_Leak_1, False)
        splitStrings = RowText.Split(vbCrLf)
        For k As Integer = 0 To splitStrings.Length - 1
            RowNo = RowNo + 1
            Stegsavanlig_delTitel = "A" + RowNo.ToString + ":" + "X" + RowNo.ToString
            sheet.Range(Stegsavanlig_delTitel).MergeCells = True
            Stegsavanlig_delTitel = "A" + RowNo.ToString
            sheet.Range(Stegsavanlig_delTitel).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
            sheet.Cells(RowNo, 1) = splitStrings(k)
        Next

        'Fuktgenerering
        RectangleShape16.FillColor = Color.Red()
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Fuktgenerering"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = ""
        sheet.Cells(RowNo, 2) = "Fas 1"
        sheet.Cells(RowNo, 3) = "Fas 2"
        sheet.Cells(RowNo, 4) = "Fas 3"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Fasader"
        ' Moisture generation is given per surface and phase: one row per surface, phases in
        ' columns B to D and the unit in E; only Avfuktare uses a per-day unit.
        sheet.Cells(RowNo, 2) = ALT(1).FUKT.FuktGenerering_Yttervägg(1)
        sheet.Cells(RowNo, 3) = ALT(1).FUKT.FuktGenerering_Yttervägg(2)
        sheet.Cells(RowNo, 4) = ALT(1).FUKT.FuktGenerering_Yttervägg(3)
        sheet.Cells(RowNo, 5) = "g/m²,h"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Tak"
        sheet.Cells(RowNo, 2) = ALT(1).FUKT.FuktGenerering_Tak(1)
        sheet.Cells(RowNo, 3) = ALT(1).FUKT.FuktGenerering_Tak(2)
        sheet.Cells(RowNo, 4) = ALT(1).FUKT.FuktGenerering_Tak(3)
        sheet.Cells(RowNo, 5) = "g/m²,h"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Bjkl undersida"
        sheet.Cells(RowNo, 2) = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(1)
        sheet.Cells(RowNo, 3) = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(2)
        sheet.Cells(RowNo, 4) = ALT(1).FUKT.FuktGenerering_Bjkl_undersida(3)
        sheet.Cells(RowNo, 5) = "g/m²,h"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Bjkl ovansida"
        sheet.Cells(RowNo, 2) = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(1)
        sheet.Cells(RowNo, 3) = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(2)
        sheet.Cells(RowNo, 4) = ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(3)
        sheet.Cells(RowNo, 5) = "g/m²,h"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Grund"
        sheet.Cells(RowNo, 2) = ALT(1).FUKT.FuktGenerering_Grund(1)
        sheet.Cells(RowNo, 3) = ALT(1).FUKT.FuktGenerering_Grund(2)
        sheet.Cells(RowNo, 4) = ALT(1).FUKT.FuktGenerering_Grund(3)
        sheet.Cells(RowNo, 5) = "g/m²,h"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Innervägg"
        sheet.Cells(RowNo, 2) = ALT(1).FUKT.FuktGenerering_Innervägg(1)
        sheet.Cells(RowNo, 3) = ALT(1).FUKT.FuktGenerering_Innervägg(2)
        sheet.Cells(RowNo, 4) = ALT(1).FUKT.FuktGenerering_Innervägg(3)
        sheet.Cells(RowNo, 5) = "g/m²,h"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Chockbelastning"
        sheet.Cells(RowNo, 2) = ALT(1).FUKT.Chock(1)
        sheet.Cells(RowNo, 3) = ALT(1).FUKT.Chock(2)
        sheet.Cells(RowNo, 4) = ALT(1).FUKT.Chock(3)
        sheet.Cells(RowNo, 5) = "g/m²,h"
        RowNo = RowNo + 1
        sheet.Cells(RowNo, 1) = "Avfuktare"
        sheet.Cells(RowNo, 2) = ALT(1).FUKT.Avfuktare(1)
        sheet.Cells(RowNo, 3) = ALT(1).FUKT.Avfuktare(2)
        sheet.Cells(RowNo, 4) = ALT(1).FUKT.Avfuktare(3)
        sheet.Cells(RowNo, 5) = "g/dygn"
        ' Exactly one closing row is written either way: the monthly reduction percentage when
        ' MoisterReducing_on is set, otherwise the constant-moisture sentence.
        If ALT(1).FUKT.MoisterReducing_on = True Then
            RowNo = RowNo + 1
            sheet.Cells(RowNo, 1) = "Det antas att fuktnivån minskar med"
            sheet.Cells(RowNo, 2) = ALT(1).FUKT.MoisterReducing_value
            sheet.Cells(RowNo, 3) = "% per månad."
        Else
            RowNo = RowNo + 1
            sheet.Cells(RowNo, 1) = "Det antas att fuktnivån är konstant under fasen."
        End If

        'Rätta brädden
        RectangleShape17.FillColor = Color.Red()
        ' Fits columns A to X to their contents; merged rows such as the picture paths and the
        ' leakage text are skipped by Excel's AutoFit, so they do not widen column A.
        sheet.Range("A1:X1").EntireColumn.AutoFit()

        'Spara filen i EKUB mapen men ge namn som matchar projektbeskrivning
        Dim stegsavanlig_filnamn = MyDocumentArea + "\" + ALT(1).Projektbeskrivning + "_EKUB_Indatatabell"
        stegsavanlig_filnamn_fullfj = stegsavanlig_filnamn + ".xlsx"

        Dim O As Integer = 0
        ' The suffix grows until the name is free: if "P_EKUB_Indatatabell.xlsx" and
        ' "P_EKUB_Indatatabell_1.xlsx" both exist, O ends at 2 and the sheet is saved as
        ' "P_EKUB_Indatatabell_2.xlsx".
        Do Until System.IO.File.Exists(stegsavanlig_filnamn_fullfj) = False
            O = O + 1
            stegsavanlig_filnamn_fullfj = stegsavanlig_filnamn + "_" + O.ToString() + ".xlsx"
        Loop

        ' Saving through the sheet writes the whole workbook, whose format follows from the .xlsx
        ' extension.
        sheet.SaveAs(stegsavanlig_filnamn_fullfj)
        Finally
            ' Closing without saving is right here because SaveAs has already written the file;
            ' book is still Nothing if Workbooks.Add failed, hence the check.
            If book IsNot Nothing Then book.Close(False)
            app.Quit()
        End Try

        ' Only the references are dropped; Excel itself was already told to quit in the Finally.
        app = Nothing
        book = Nothing
        sheet = Nothing


        ' The remaining progress shapes are painted only after the save, so a fully red bar means
        ' the file was written.
        RectangleShape18.FillColor = Color.Red()
        RectangleShape19.FillColor = Color.Red()
        RectangleShape20.FillColor = Color.Red()
        RectangleShape21.FillColor = Color.Red()
        RectangleShape22.FillColor = Color.Red()
        RectangleShape23.FillColor = Color.Red()
        ' The message gives the full path, including any numeric suffix chosen above.
        MsgBox("Filen " + stegsavanlig_filnamn_fullfj + " är sparad!")

        Me.Close()
    End Sub


    ''' <summary>
    ''' PDF and Word both come here. SkapaWordRapport builds and saves the report; then, as
    ''' Excel_Click ends, the user is told where the file went and the form closes.
    ''' </summary>
    Private Sub Word_Click()

        ' If SkapaWordRapport throws, Word is already closed by its Finally, the exception passes
        ' through here and neither the message nor Close runs.
        Dim Filnamn As String = SkapaWordRapport()
        MsgBox("Filen " + Filnamn + " är sparad!")

        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the report through Word: the same sections and values as Excel_Click, one paragraph
    ''' per Excel row with the cells separated by tabs, the pictures of the project where Excel_Click
    ''' names them, and last the result charts. Saved as PDF when PDF_RadioButton is checked,
    ''' otherwise as a Word document, under a free name in MyDocumentArea. Returns the file's path.
    ''' </summary>
    Friend Function SkapaWordRapport() As String

        ' Same progress display as Excel_Click: the format radio buttons are hidden, but their
        ' Checked state is still read when saving.
        RectangleShape000.FillColor = Color.Red()
        ActivityPanel.Visible = True
        Button1.Visible = False
        PDF_RadioButton.Visible = False
        DOC_RadioButton.Visible = False
        Excel_RadioButton.Visible = False

        ' Fixed names in the temp area for the two main-window charts and the RH chart; they are
        ' written just before being inserted, so each report uses the current charts.
        Dim F1 As String = My_E_KUB_TempArea + "\F1.PNG"
        Dim F0 As String = My_E_KUB_TempArea + "\F0.PNG"
        Dim F3 As String = My_E_KUB_TempArea + "\F3.PNG"

        RectangleShape00.FillColor = Color.Red()
        ' Late binding as in PrintWordDocument: no Word interop reference is needed.
        Dim objWordApp As Object = CreateObject("Word.Application")
        Dim objWordDocument As Object = Nothing
        Dim stegsavanlig_filnamn_fullfj As String = ""
        Try

        RectangleShape0.FillColor = Color.Red()
        ' A new blank document; everything below is typed into it through Sel.
        objWordDocument = objWordApp.Documents.Add()

        RectangleShape1.FillColor = Color.Red()
        ' Everything is typed at the insertion point, so the report reads in the order written.
        Dim Sel As Object = objWordApp.Selection

        RectangleShape2.FillColor = Color.Red()
        Dim RowText As String
        Dim newColor As Color

        RectangleShape3.FillColor = Color.Red()
        RectangleShape4.FillColor = Color.Red()
        ' A call with only a label types that text alone, with no tab, as its own paragraph.
        WordRad(Sel, "Optimering av byggtorkning")
        WordRad(Sel, "Indata till programmet")
        WordRad(Sel, "E-KUB framtaget av SOLNETEC.")

        'Huvuddata
        RectangleShape5.FillColor = Color.Red()
        WordRad(Sel, "Fastighet", ALT(1).Fastighet)
        WordRad(Sel, "Fastighetsägare", ALT(1).Fastighetsägare)
        WordRad(Sel, "Konsulter", ALT(1).Konsulter)

        'Projektbeskrivning
        WordRad(Sel, "1: Projektbeskrivning")
        ' The four cells of Excel_Click's Ort row become one paragraph with three tabs.
        WordRad(Sel, "Ort:", CLIMATE.Site, "Klimatfil", CLIMATE.Klimatfil)
        WordRad(Sel, "Planerade verksamhet", ALT(1).PlaneradeVerksamhet)

        'Bilder
        RectangleShape6.FillColor = Color.Red()
        ' The picture itself takes the place of the path Excel_Click writes: Bild 1 when there is
        ' at least one picture, Bild 2 when there are at least two, otherwise "Ingen bild".
        Sel.TypeText("Bild 1" + vbTab)
        ' AddPicture loads the file named by Bild_1, so that path must point to a readable image
        ' when AntalBilder is at least 1, or Word raises an error and the Finally closes the
        ' document unsaved.
        If ALT(1).AntalBilder > 0 Then Sel.InlineShapes.AddPicture(ALT(1).Bild_1) Else Sel.TypeText("Ingen bild")
        Sel.TypeParagraph()
        Sel.TypeText("Bild 2" + vbTab)
        If ALT(1).AntalBilder > 1 Then Sel.InlineShapes.AddPicture(ALT(1).Bild_2) Else Sel.TypeText("Ingen bild")
        Sel.TypeParagraph()

        'Allmän beskrivning
        RectangleShape7.FillColor = Color.Red()
        WordRad(Sel, "Längd", ALT(1).GEOMETRI.Längd, "m")
        WordRad(Sel, "Bredd", ALT(1).GEOMETRI.Bredd, "m")
        ' As in Excel_Click, the height is the top storey's TotalHöjdTillTak.
        WordRad(Sel, "Höjd", ALT(1).GEOMETRI.Våning(ALT(1).GEOMETRI.AntalVåningar).TotalHöjdTillTak, "m")

        RectangleShape8.FillColor = Color.Red()
        WordRad(Sel, "Antal våningar", ALT(1).GEOMETRI.AntalVåningar, "st")
        WordRad(Sel, "Taklutning", ALT(1).GEOMETRI.Taklutning, "grader")
        WordRad(Sel, "Fönsterarea", ALT(1).GEOMETRI.FönsterArea, "%")
        RectangleShape9.FillColor = Color.Red()
        WordRad(Sel, "Innervägg", ALT(1).GEOMETRI.Innervägg, "m")
        ' One paragraph per storey; none when AntalVåningar is 0.
        For n As Integer = 1 To ALT(1).GEOMETRI.AntalVåningar
            WordRad(Sel, "Våning " + n.ToString + " höjd", ALT(1).GEOMETRI.Våning(n).HöjdTillTak, "m")
        Next

        RectangleShape10.FillColor = Color.Red()
        ' The loop gives the same three phase rows that Excel_Click writes out one by one.
        For n As Integer = 1 To 3
            WordRad(Sel, "Fas " + n.ToString + " är tiden : Från och med ", ALT(1).SCHEDULE.Face(n).GetText_Start, " - till och med ", ALT(1).SCHEDULE.Face(n).GetText_Stopp)
        Next

        'Uvärde beskrivning
        RectangleShape11.FillColor = Color.Red()
        WordRad(Sel, "Uvärden för tak", "Vid fas 1", ALT(1).UVAL.Face(1).Roof.GetValueString, "Vid fas 2", ALT(1).UVAL.Face(2).Roof.GetValueString, "Vid fas 3", ALT(1).UVAL.Face(3).Roof.GetValueString, "W/m²K")
        WordRad(Sel, "Uvärden för fasader", "Vid fas 1", ALT(1).UVAL.Face(1).Wall.GetValueString, "Vid fas 2", ALT(1).UVAL.Face(2).Wall.GetValueString, "Vid fas 3", ALT(1).UVAL.Face(3).Wall.GetValueString, "W/m²K")
        WordRad(Sel, "Uvärden för golv", "Vid fas 1", ALT(1).UVAL.Face(1).Floor.GetValueString, "Vid fas 2", ALT(1).UVAL.Face(2).Floor.GetValueString, "Vid fas 3", ALT(1).UVAL.Face(3).Floor.GetValueString, "W/m²K")
        WordRad(Sel, "Uvärden för fönster", "Vid fas 1", ALT(1).UVAL.Face(1).Window.GetValueString, "Vid fas 2", ALT(1).UVAL.Face(2).Window.GetValueString, "Vid fas 3", ALT(1).UVAL.Face(3).Window.GetValueString, "W/m²K")

        'Byggnadens läckage
        RectangleShape12.FillColor = Color.Red()
        ' Black is passed on to the Handle*Data calls below, as in Excel_Click.
        newColor = Color.Black()
        WordRad(Sel, "Byggnadens läckage")
        WordRad(Sel, "Fasader")
        WordRad(Sel, "Sektionsstorlek", "Bredd", ALT(1).GEOMETRI.Leakage_Wall(1).AB, "Höjd", ALT(1).GEOMETRI.Leakage_Wall(1).AL, "m")
        ' The empty first cell makes this header paragraph start with a tab, so Fas 1–3 line up
        ' with the values in the rows after it.
        WordRad(Sel, "", "Fas 1", "Fas 2", "Fas 3")
        WordRad(Sel, "Spaltbredd", ALT(1).GEOMETRI.Leakage_Wall(1).SBredd, ALT(1).GEOMETRI.Leakage_Wall(2).SBredd, ALT(1).GEOMETRI.Leakage_Wall(3).SBredd, "m")
        WordRad(Sel, "Spaltdjup", ALT(1).GEOMETRI.Leakage_Wall(1).SDjup, ALT(1).GEOMETRI.Leakage_Wall(2).SDjup, ALT(1).GEOMETRI.Leakage_Wall(3).SDjup, "m")
        RectangleShape13.FillColor = Color.Red()
        ' One paragraph per line of the returned text, as Excel_Click gives each line a row.
        RowText = ALT(1).VENTILATION.HandleWallData(ALT(1).GEOMETRI.Leakage_Wall(1).AB, ALT(1).GEOMETRI.Leakage_Wall(1).AL, ALT(1).GEOMETRI.Leakage_Wall(1).SBredd, newColor, PictureBox_Leak_1, PictureBox_Leak_2, False)
        ' Strings.Split on the full CR LF pair gives one paragraph per line; an empty text still
        ' yields one empty string and so one empty paragraph, and a trailing CR LF adds an empty
        ' last paragraph.
        For Each Rad As String In Split(RowText, vbCrLf)
            WordRad(Sel, Rad)
        Next

        WordRad(Sel, "Fönster")
        WordRad(Sel, "Sektionsstorlek", "Bredd", ALT(1).GEOMETRI.Leakage_Window(1).AB, "Höjd", ALT(1).GEOMETRI.Leakage_Window(1).AL, "m")
        WordRad(Sel, "", "Fas 1", "Fas 2", "Fas 3")
        WordRad(Sel, "Spaltbredd", ALT(1).GEOMETRI.Leakage_Window(1).SBredd, ALT(1).GEOMETRI.Leakage_Window(2).SBredd, ALT(1).GEOMETRI.Leakage_Window(3).SBredd, "m")
        WordRad(Sel, "Spaltdjup", ALT(1).GEOMETRI.Leakage_Window(1).SDjup, ALT(1).GEOMETRI.Leakage_Window(2).SDjup, ALT(1).GEOMETRI.Leakage_Window(3).SDjup, "m")
        RectangleShape14.FillColor = Color.Red()
        RowText = ALT(1).VENTILATION.HandleWindowData(ALT(1).GEOMETRI.Leakage_Window(1).AB, ALT(1).GEOMETRI.Leakage_Window(1).AL, ALT(1).GEOMETRI.Leakage_Window(1).SBredd, newColor, False)
        For Each Rad As String In Split(RowText, vbCrLf)
            WordRad(Sel, Rad)
        Next

        WordRad(Sel, "Tak")
        WordRad(Sel, "Sektionsstorlek", "Bredd", ALT(1).GEOMETRI.Leakage_Roof(1).AB, "Höjd", ALT(1).GEOMETRI.Leakage_Roof(1).AL, "m")
        WordRad(Sel, "", "Fas 1", "Fas 2", "Fas 3")
        WordRad(Sel, "Spaltbredd", ALT(1).GEOMETRI.Leakage_Roof(1).SBredd, ALT(1).GEOMETRI.Leakage_Roof(2).SBredd, ALT(1).GEOMETRI.Leakage_Roof(3).SBredd, "m")
        WordRad(Sel, "Spaltdjup", ALT(1).GEOMETRI.Leakage_Roof(1).SDjup, ALT(1).GEOMETRI.Leakage_Roof(2).SDjup, ALT(1).GEOMETRI.Leakage_Roof(3).SDjup, "m")
        RectangleShape15.FillColor = Color.Red()
        RowText = ALT(1).VENTILATION.HandleRoofData(ALT(1).GEOMETRI.Leakage_Roof(1).AB, ALT(1).GEOMETRI.Leakage_Roof(1).AL, ALT(1).GEOMETRI.Leakage_Roof(1).SBredd, newColor, PictureBox_Leak_1, False)
        For Each Rad As String In Split(RowText, vbCrLf)
            WordRad(Sel, Rad)
        Next

        'Fuktgenerering
        RectangleShape16.FillColor = Color.Red()
        WordRad(Sel, "Fuktgenerering")
        WordRad(Sel, "", "Fas 1", "Fas 2", "Fas 3")
        WordRad(Sel, "Fasader", ALT(1).FUKT.FuktGenerering_Yttervägg(1), ALT(1).FUKT.FuktGenerering_Yttervägg(2), ALT(1).FUKT.FuktGenerering_Yttervägg(3), "g/m²,h")
        WordRad(Sel, "Tak", ALT(1).FUKT.FuktGenerering_Tak(1), ALT(1).FUKT.FuktGenerering_Tak(2), ALT(1).FUKT.FuktGenerering_Tak(3), "g/m²,h")
        WordRad(Sel, "Bjkl undersida", ALT(1).FUKT.FuktGenerering_Bjkl_undersida(1), ALT(1).FUKT.FuktGenerering_Bjkl_undersida(2), ALT(1).FUKT.FuktGenerering_Bjkl_undersida(3), "g/m²,h")
        WordRad(Sel, "Bjkl ovansida", ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(1), ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(2), ALT(1).FUKT.FuktGenerering_Bjkl_ovansida(3), "g/m²,h")
        WordRad(Sel, "Grund", ALT(1).FUKT.FuktGenerering_Grund(1), ALT(1).FUKT.FuktGenerering_Grund(2), ALT(1).FUKT.FuktGenerering_Grund(3), "g/m²,h")
        WordRad(Sel, "Innervägg", ALT(1).FUKT.FuktGenerering_Innervägg(1), ALT(1).FUKT.FuktGenerering_Innervägg(2), ALT(1).FUKT.FuktGenerering_Innervägg(3), "g/m²,h")
        WordRad(Sel, "Chockbelastning", ALT(1).FUKT.Chock(1), ALT(1).FUKT.Chock(2), ALT(1).FUKT.Chock(3), "g/m²,h")
        WordRad(Sel, "Avfuktare", ALT(1).FUKT.Avfuktare(1), ALT(1).FUKT.Avfuktare(2), ALT(1).FUKT.Avfuktare(3), "g/dygn")
        ' As in Excel_Click, exactly one paragraph states whether the moisture level falls by a
        ' monthly percentage or stays constant.
        If ALT(1).FUKT.MoisterReducing_on = True Then
            WordRad(Sel, "Det antas att fuktnivån minskar med", ALT(1).FUKT.MoisterReducing_value, "% per månad.")
        Else
            WordRad(Sel, "Det antas att fuktnivån är konstant under fasen.")
        End If

        'Resultat: the two charts of the main window and the RH chart, drawn in RF_PictureBox, are
        'saved as pictures in the temp area and put in the report.
        RectangleShape17.FillColor = Color.Red()
        ' The charts are read from EKUB_Start_Form, so its charts must already hold results, or
        ' the pictures show whatever they currently draw.
        EKUB_Start_Form.Chart1.SaveImage(F1, DataVisualization.Charting.ChartImageFormat.Png)
        EKUB_Start_Form.Chart2.SaveImage(F0, DataVisualization.Charting.ChartImageFormat.Png)
        ' DrawHum is expected to leave a drawn image in RF_PictureBox.Image; if Image is Nothing,
        ' the Save below throws.
        DrawHum(RF_PictureBox, Nothing)
        RF_PictureBox.Image.Save(F3, Imaging.ImageFormat.Png)
        RectangleShape18.FillColor = Color.Red()
        WordRad(Sel, "Resultat")
        ' The pictures are added in the order F1, F0, F3, each followed by a paragraph mark so
        ' that each chart stands on its own line.
        For Each Bild As String In {F1, F0, F3}
            Sel.InlineShapes.AddPicture(Bild)
            Sel.TypeParagraph()
        Next

        'Spara filen i EKUB mapen men ge namn som matchar projektbeskrivning
        RectangleShape19.FillColor = Color.Red()
        ' Hiding the radio button earlier does not change Checked, so the choice made before the
        ' export still decides the format; anything but PDF gives .docx.
        Dim SomPDF As Boolean = PDF_RadioButton.Checked
        Dim Ändelse As String = If(SomPDF, ".pdf", ".docx")
        ' The suffix _EKUB_Rapport differs from Excel_Click's _EKUB_Indatatabell, so the two
        ' exports never compete for the same name.
        Dim stegsavanlig_filnamn = MyDocumentArea + "\" + ALT(1).Projektbeskrivning + "_EKUB_Rapport"
        stegsavanlig_filnamn_fullfj = stegsavanlig_filnamn + Ändelse

        Dim O As Integer = 0
        ' As in Excel_Click, _1, _2 and so on are added until the name is free.
        Do Until System.IO.File.Exists(stegsavanlig_filnamn_fullfj) = False
            O = O + 1
            ' Only the chosen extension is checked: if "P_EKUB_Rapport.pdf" exists but no .docx
            ' does, a Word export is saved as "P_EKUB_Rapport.docx" without a suffix.
            stegsavanlig_filnamn_fullfj = stegsavanlig_filnamn + "_" + O.ToString() + Ändelse
        Loop

        ' Word's file formats: 17 is wdFormatPDF, 16 wdFormatDocumentDefault (.docx).
        objWordDocument.SaveAs(stegsavanlig_filnamn_fullfj, If(SomPDF, 17, 16))
        Finally
            ' Not saving on close: the file is already written, and Word would otherwise ask.
            If objWordDocument IsNot Nothing Then objWordDocument.Close(False)
            ' Quit runs even after a failure, so no Word instance is left waiting; the exception,
            ' if any, continues to the caller.
            objWordApp.Quit()
        End Try

        ' Only the references are dropped here; Word has already been told to quit.
        objWordDocument = Nothing
        objWordApp = Nothing

        RectangleShape20.FillColor = Color.Red()
        RectangleShape21.FillColor = Color.Red()
        RectangleShape22.FillColor = Color.Red()
        RectangleShape23.FillColor = Color.Red()
        ' Returns the full saved path, including any suffix, for Word_Click to show.
        Return stegsavanlig_filnamn_fullfj
    End Function

    ''' <summary>
    ''' Types one paragraph: the cells of an Excel_Click row, separated by tabs.
    ''' </summary>
    Private Sub WordRad(ByVal Sel As Object, ByVal ParamArray Celler() As Object)
        ' The cells are joined with ToString under the current culture, so WordRad(Sel, "Längd",
        ' 12.5, "m") types "Längd", tab, "12,5" under a Swedish culture, tab, "m", followed by a
        ' paragraph mark; a single cell gives no tab at all.
        Sel.TypeText(String.Join(vbTab, Celler))
        Sel.TypeParagraph()
    End Sub


End Class
