Partial Class UVal_2_Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents Roof_Name_TextBox_7 As TextBox
    Friend WithEvents Roof_IsR_CheckBox_6 As CheckBox
    Friend WithEvents Roof_Rvalue_TextBox_6 As TextBox
    Friend WithEvents Roof_Lambda_TextBox_6 As TextBox
    Friend WithEvents Roof_Thickness_TextBox_6 As TextBox
    Friend WithEvents Roof_Name_TextBox_6 As TextBox
    Friend WithEvents Roof_IsR_CheckBox_5 As CheckBox
    Friend WithEvents Roof_Rvalue_TextBox_5 As TextBox
    Friend WithEvents Roof_Lambda_TextBox_5 As TextBox
    Friend WithEvents Roof_Thickness_TextBox_5 As TextBox
    Friend WithEvents Roof_Name_TextBox_5 As TextBox
    Friend WithEvents Roof_IsR_CheckBox_4 As CheckBox
    Friend WithEvents Roof_Rvalue_TextBox_4 As TextBox
    Friend WithEvents Roof_Lambda_TextBox_4 As TextBox
    Friend WithEvents Roof_Thickness_TextBox_4 As TextBox
    Friend WithEvents Roof_Name_TextBox_4 As TextBox
    Friend WithEvents Roof_IsR_CheckBox_3 As CheckBox
    Friend WithEvents Roof_Rvalue_TextBox_3 As TextBox
    Friend WithEvents Roof_Lambda_TextBox_3 As TextBox
    Friend WithEvents Roof_Thickness_TextBox_3 As TextBox
    Friend WithEvents Roof_Name_TextBox_3 As TextBox
    Friend WithEvents Roof_IsR_CheckBox_2 As CheckBox
    Friend WithEvents Roof_Rvalue_TextBox_2 As TextBox
    Friend WithEvents Roof_Lambda_TextBox_2 As TextBox
    Friend WithEvents Roof_Thickness_TextBox_2 As TextBox
    Friend WithEvents Roof_Name_TextBox_2 As TextBox
    Friend WithEvents Roof_IsR_CheckBox_1 As CheckBox
    Friend WithEvents Roof_Rvalue_TextBox_1 As TextBox
    Friend WithEvents Roof_Lambda_TextBox_1 As TextBox
    Friend WithEvents Roof_Thickness_TextBox_1 As TextBox
    Friend WithEvents Roof_Name_TextBox_1 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents GetMatirial_10_Button As Button
    Friend WithEvents GetMatirial_9_Button As Button
    Friend WithEvents GetMatirial_8_Button As Button
    Friend WithEvents GetMatirial_7_Button As Button
    Friend WithEvents GetMatirial_6_Button As Button
    Friend WithEvents GetMatirial_5_Button As Button
    Friend WithEvents GetMatirial_4_Button As Button
    Friend WithEvents GetMatirial_3_Button As Button
End Class
