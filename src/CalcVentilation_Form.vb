''' <summary>
''' Calls Draw_CalcVentilation when the form loads and again whenever OneDec_CheckBox toggles,
''' passing RF_PictureBox, the checkbox state and Label_Res_Flow.
''' </summary>
Public Class CalcVentilation_Form

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '**************************************** Draws graph *****************************************
        Draw_CalcVentilation(RF_PictureBox, OneDec_CheckBox.Checked, Label_Res_Flow)
    End Sub

    Private Sub OneDec_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles OneDec_CheckBox.CheckedChanged
        ' Repeats the load-time call, so the checkbox's new state reaches the drawing.
        Draw_CalcVentilation(RF_PictureBox, OneDec_CheckBox.Checked, Label_Res_Flow)
    End Sub
End Class
