Public Class Förluster_Form

    Private Sub Förluster_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load, RadioButton1.CheckedChanged
        ' RadioButton1 draws the cold, normal and warm year in Chart1; RadioButton2 the split in Chart2.
        Call DrawFörlusterUppdelat(Chart1, Chart2, RadioButton1.Checked)
    End Sub

End Class
