Public Class Effekt_Klimat_Form

    Private Sub Effekt_Klimat_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The designer's six series are filled by Drawxk when the form loads.
        Call EKUB_Start_Form.Drawxk(Chart1)
    End Sub

End Class
