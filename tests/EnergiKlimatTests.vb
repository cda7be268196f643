Public Class EnergiKlimatTests
    ''' <summary>Resultat › Energi och klimat, "Skapa excel ark med alla val": for every choice the form
    ''' lists, the sheet holds the table the form shows for it: title, column heads, and each row's phase,
    ''' month, three values and unit.</summary>
    <Fact>
    Sub ExcelOfAllChoices_HoldsTheShownTables()
        TestSupport.Start()
        Dim Form As New Check_Form_2
        Form.Show()
        Dim Fil As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".xlsx")

        ' What the button (Create_All_EXCEL_Do) does before its closing MsgBox: every parameter in the
        ' order Rapport_Class numbers them, one block below the other from row 2; m³/h only with show_m3ph.
        Dim Ordning As New Rapport_Class
        Dim Blad = New Microsoft.Office.Interop.Excel.Application().Workbooks.Add().Sheets(1)
        Dim Rad As Integer = 2
        For Nr As Integer = 1 To Ordning.Parameteritems_NrOf + 1
            Dim Index As Integer = Array.IndexOf(Ordning.OrdningsTal, Nr)
            If show_m3ph Or Index <> 18 Then Rad += Form.ListaToExcel(Ordning.Parameteritems(Index), Rad, Blad)
        Next
        Blad.SaveAs(Fil)

        Dim Rader As String() = File.ReadAllText(Fil).Split({Environment.NewLine}, StringSplitOptions.None)
        For Each Val As String In Form.Parameter_ComboBox.Items.Cast(Of String).Where(Function(V) show_m3ph Or V <> Ordning.Parameteritems(18))
            Form.Parameter_ComboBox.SelectedItem = Val
            Dim Start As Integer = Array.FindIndex(Rader, Function(R) R.Split(vbTab)(0) = Form.Parameter_Label.Text)
            Assert.True(Start > 0, Val)
            Assert.Equal({"Fas", "Månad", Form.Label1.Text, Form.Label2.Text, Form.Label3.Text}, Rader(Start + 1).Split(vbTab).Take(5))
            Dim Antal As Integer = Enumerable.Range(1, 24).Count(Function(M) Form.GetLabel(M).Visible)
            For M As Integer = 1 To Antal
                Dim Celler As String() = Rader(Start + 1 + M).Split(vbTab)
                Assert.Equal({If(M < Antal, Form.GetTextBox(M, 0).Text, "-"), Form.GetLabel(M).Text, Form.GetSortLabel(M).Text}, {Celler(0), Celler(1), Celler(5)})
                For K As Integer = 1 To 3
                    Dim Värde As Double = CDbl(Celler(K + 1))
                    Assert.Equal(Värde, CDbl(Form.GetTextBox(M, K).Text), Math.Max(0.0005, Math.Abs(Värde) * 0.001))
                Next
            Next
        Next
        Form.Close()
    End Sub
End Class
