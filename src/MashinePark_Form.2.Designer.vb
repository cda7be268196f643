Partial Class MashinePark_Form
    Inherits System.Windows.Forms.Form

    Friend WithEvents Data_4_TextBox_10 As System.Windows.Forms.TextBox
    Friend WithEvents Data_4_TextBox_9 As System.Windows.Forms.TextBox
    Friend WithEvents Data_4_TextBox_8 As System.Windows.Forms.TextBox
    Friend WithEvents Data_4_TextBox_7 As System.Windows.Forms.TextBox
    Friend WithEvents Data_4_TextBox_6 As System.Windows.Forms.TextBox
    Friend WithEvents Data_4_TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents Data_8_TextBox_13 As System.Windows.Forms.TextBox
    Friend WithEvents Data_8_TextBox_12 As System.Windows.Forms.TextBox
    Friend WithEvents Data_8_TextBox_11 As System.Windows.Forms.TextBox
    Friend WithEvents Data_8_TextBox_10 As System.Windows.Forms.TextBox
    Friend WithEvents Data_8_TextBox_9 As System.Windows.Forms.TextBox
    Friend WithEvents Data_8_TextBox_8 As System.Windows.Forms.TextBox
    Friend WithEvents Data_8_TextBox_7 As System.Windows.Forms.TextBox
    Friend WithEvents Data_8_TextBox_6 As System.Windows.Forms.TextBox
    Friend WithEvents Data_8_TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents Data_7_TextBox_13 As System.Windows.Forms.TextBox
    Friend WithEvents Data_7_TextBox_12 As System.Windows.Forms.TextBox
    Friend WithEvents Data_7_TextBox_11 As System.Windows.Forms.TextBox
    Friend WithEvents Data_7_TextBox_10 As System.Windows.Forms.TextBox
    Friend WithEvents Data_7_TextBox_9 As System.Windows.Forms.TextBox
    Friend WithEvents Data_7_TextBox_8 As System.Windows.Forms.TextBox
    Friend WithEvents Data_7_TextBox_7 As System.Windows.Forms.TextBox
    Friend WithEvents Data_7_TextBox_6 As System.Windows.Forms.TextBox
    Friend WithEvents Data_7_TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents Data_6_TextBox_13 As System.Windows.Forms.TextBox
    Friend WithEvents Data_6_TextBox_12 As System.Windows.Forms.TextBox
    Friend WithEvents Data_6_TextBox_11 As System.Windows.Forms.TextBox
    Friend WithEvents Data_6_TextBox_10 As System.Windows.Forms.TextBox
    Friend WithEvents Data_6_TextBox_9 As System.Windows.Forms.TextBox
    Friend WithEvents Data_6_TextBox_8 As System.Windows.Forms.TextBox
    Friend WithEvents Data_6_TextBox_7 As System.Windows.Forms.TextBox
    Friend WithEvents Data_6_TextBox_6 As System.Windows.Forms.TextBox
    Friend WithEvents Data_6_TextBox_1 As System.Windows.Forms.TextBox
    Friend WithEvents Data_5_TextBox_13 As System.Windows.Forms.TextBox
    Friend WithEvents Data_5_TextBox_12 As System.Windows.Forms.TextBox
    Friend WithEvents Data_5_TextBox_11 As System.Windows.Forms.TextBox
    Friend WithEvents Data_5_TextBox_10 As System.Windows.Forms.TextBox
    Friend WithEvents Data_5_TextBox_9 As System.Windows.Forms.TextBox
    Friend WithEvents Data_5_TextBox_8 As System.Windows.Forms.TextBox
    Friend WithEvents Data_5_TextBox_7 As System.Windows.Forms.TextBox
    Friend WithEvents Data_5_TextBox_6 As System.Windows.Forms.TextBox
End Class
