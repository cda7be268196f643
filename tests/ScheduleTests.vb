Public Class ScheduleTests
    ''' <summary>Tidplanering: with Auto off, each diagram limit is stored from its own box. The designer leaves
    ''' the four boxes empty, so the test fills them with months and years first.</summary>
    <Fact>
    Sub DiagramLimits_AreTheFourChosen()
        TestSupport.Start()
        Dim Form As New Schedule_Basic
        Form.Show()
        Try
            Form.Diagram_Auto_CheckBox.Checked = False
            For Each Box In {Form.Diagram_Från_Month_ComboBox, Form.Diagram_Från_Year_ComboBox, Form.Diagram_Till_Month_ComboBox, Form.Diagram_Till_Year_ComboBox}
                For i As Integer = 1 To 12
                    Box.Items.Add(CStr(i))
                Next
            Next
            Form.Diagram_Från_Month_ComboBox.SelectedIndex = 2
            Form.Diagram_Från_Year_ComboBox.SelectedIndex = 0
            Form.Diagram_Till_Month_ComboBox.SelectedIndex = 10
            Form.Diagram_Till_Year_ComboBox.SelectedIndex = 1
            Assert.Equal({2, 0, 10, 1}, {Form.MySchedule.Diagram_From_Month, Form.MySchedule.Diagram_From_Year, Form.MySchedule.Diagram_To_Month, Form.MySchedule.Diagram_To_Year})
        Finally
            Form.Close()
        End Try
    End Sub
End Class
