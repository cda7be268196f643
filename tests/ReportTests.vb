Public Class ReportTests
    ''' <summary>Resultat › Skapa rapport as a .doc file: the report Word_Click saves holds the
    ''' project's values in the rows Excel_Click writes, and the RH chart (F3) as a picture.</summary>
    <Fact>
    Sub WordReport_HoldsTheProjectsValues()
        TestSupport.Start()
        MyDocumentArea = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' What Info_Form2's Fastighet box writes.
        ALT(1).Fastighet = "Kv. Testet 1"
        Dim Form As New Rapport_Form
        Form.Show()
        Form.DOC_RadioButton.Checked = True

        ' Word_Click is this and then its message.
        Dim Fil As String = Form.SkapaWordRapport()
        ALT(1).Fastighet = ""
        Form.Close()

        Assert.EndsWith("_EKUB_Rapport.docx", Fil)
        Dim Rader As String() = File.ReadAllLines(Fil)
        Assert.Contains("Fastighet" & vbTab & "Kv. Testet 1", Rader)
        Assert.Contains(String.Join(vbTab, "Ort:", CLIMATE.Site, "Klimatfil", CLIMATE.Klimatfil), Rader)
        With ALT(1)
            Assert.Contains("Längd" & vbTab & .GEOMETRI.Längd & vbTab & "m", Rader)
            Assert.Contains("Innervägg" & vbTab & .GEOMETRI.Innervägg & vbTab & "m", Rader)
            Assert.Contains("Antal våningar" & vbTab & .GEOMETRI.AntalVåningar & vbTab & "st", Rader)
            Assert.Contains(String.Join(vbTab, "Uvärden för tak", "Vid fas 1", .UVAL.Face(1).Roof.GetValueString, "Vid fas 2", .UVAL.Face(2).Roof.GetValueString, "Vid fas 3", .UVAL.Face(3).Roof.GetValueString, "W/m²K"), Rader)
            Assert.Contains(String.Join(vbTab, "Fasader", .FUKT.FuktGenerering_Yttervägg(1), .FUKT.FuktGenerering_Yttervägg(2), .FUKT.FuktGenerering_Yttervägg(3), "g/m²,h"), Rader)
        End With
        Assert.Contains(My_E_KUB_TempArea & "\F3.PNG", Rader)
    End Sub

    ''' <summary>Resultat › Delresultat, "Skapa excel ark av detta val": the sheet holds the table the
    ''' form shows for the chosen parameter.</summary>
    <Fact>
    Sub Delresultat_ExcelOfThisChoice_HoldsTheShownTable()
        TestSupport.Start()
        Dim Form As New FuktCheck
        Form.Show()
        Dim Fil As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".xlsx")

        ' What the button does with the chosen table before it saves.
        Dim Blad = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add().Sheets("sheet1")
        Rapport_2.ExcelFeed(CStr(Form.Parameter_ComboBox.SelectedItem), 1, Blad)
        Blad.SaveAs(Fil)

        ' The sum row's name holds a line break, so the rows are split on the line ends SaveAs writes.
        Dim Rader As String() = File.ReadAllText(Fil).Split({Environment.NewLine}, StringSplitOptions.None)
        Assert.Equal(Form.Parameter_Label.Text, Rader(0).Split(vbTab)(0))
        Assert.True(Rapport_2.AntalIndex > 0)
        For Rad As Integer = 1 To Rapport_2.AntalIndex
            Dim Celler As String() = Rader(Rad + 1).Split(vbTab)
            Assert.Equal(Form.GetLabel(Rad).Text, Celler(1))
            Assert.Equal(CDbl(Form.GetTextBox(Rad, 1).Text), CDbl(Celler(2)), 0.5)
        Next
        Form.Close()
    End Sub
End Class
