''' <summary>
''' When the form loads, it passes the form's Chart2 control to Draw_Graph_AirFlowSum to be drawn.
''' </summary>
Public Class Diagram_AirFlowSum_Form

    Private Sub Diagram_AirFlowSum_Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        Call Draw_Graph_AirFlowSum(Chart2)


    End Sub
End Class
