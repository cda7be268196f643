''' <summary>
''' Form that draws the air flow graph into Chart2 when loaded.
''' </summary>
Public Class Diagram_AirFlow_Form
    Private Sub Diagram_AirFlow_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Draw_Graph_AirFlow(Chart2)
    End Sub
End Class
