' Offers five display choices (the three phases, or the moisture release of phase 1, 2, 3 or all
' phases) and redraws through DrawHum with the picture box and label on every change.
Partial Public Class RF_NIVÅ_Form

    Private Sub RF_NIVÅ_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("Visa utveckling enligt de tre faserna")
        ComboBox1.Items.Add("Visa utveckling med fas 1's fuktavgivning")
        ComboBox1.Items.Add("Visa utveckling med fas 2's fuktavgivning")
        ComboBox1.Items.Add("Visa utveckling med fas 3's fuktavgivning")
        ComboBox1.Items.Add("Visa utveckling med alla faser's fuktavgivning")
        ' Setting index 0 raises SelectedIndexChanged, so the first drawing happens at load.
        ComboBox1.SelectedIndex = 0

    End Sub

    Public Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged


        Call DrawHum(RF_PictureBox, Label1)

    End Sub


End Class
