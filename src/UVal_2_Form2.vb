' Declares a Windows Forms window's controls: labels, eight panels, a list box, three radio
' buttons, a text box, load and save buttons, a picture box and ten numbered up and down button
' pairs, plus public fields that track the current selection and reference a material list and a
' parts object.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class UVal_2_Form2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to each control through Handles clauses, and Friend exposes
    ''' every control to the whole assembly.
    ''' </summary>
    Friend WithEvents Fönster_1_Label As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Sel_stdmatriallist_ListBox As ListBox
    Friend WithEvents RadioButton_3 As RadioButton
    Friend WithEvents RadioButton_2 As RadioButton
    Friend WithEvents RadioButton_1 As RadioButton
    Friend WithEvents Label43 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Val_TextBox As TextBox
    Friend WithEvents Feliindata_Label As Label
    Friend WithEvents LoadConstr_Button As Button
    Friend WithEvents SaveConstr_Button As Button
    Friend WithEvents PictureBox_Auction As PictureBox
    ''' <summary>
    ''' Up and Down buttons come in pairs that share a number from 1 to 10.
    ''' </summary>
    Friend WithEvents Down_Button_10 As Button
    Friend WithEvents Up_Button_10 As Button
    Friend WithEvents Down_Button_9 As Button
    Friend WithEvents Up_Button_9 As Button
    Friend WithEvents Down_Button_8 As Button
    Friend WithEvents Up_Button_8 As Button
    Friend WithEvents Down_Button_7 As Button
    Friend WithEvents Up_Button_7 As Button
    Friend WithEvents Down_Button_6 As Button
    Friend WithEvents Up_Button_6 As Button
    Friend WithEvents Down_Button_5 As Button
    Friend WithEvents Up_Button_5 As Button
    Friend WithEvents Down_Button_4 As Button
    Friend WithEvents Up_Button_4 As Button
    Friend WithEvents Down_Button_3 As Button
    Friend WithEvents Up_Button_3 As Button
    Friend WithEvents Down_Button_2 As Button
    Friend WithEvents Up_Button_2 As Button
    Friend WithEvents Down_Button_1 As Button
    Friend WithEvents Up_Button_1 As Button

    ''' <summary>
    ''' One As clause covers both names, so ActObject and ActName are both String and start as
    ''' Nothing.
    ''' </summary>
    Public ActObject, ActName As String
    ''' <summary>
    ''' All four are Integer and read 0 until assigned.
    ''' </summary>
    Public ActIndex, ActFas, ActCalcIndex, ActRow As Integer

    ''' <summary>
    ''' These reference fields hold Nothing until assigned, so using their members first raises a
    ''' NullReferenceException.
    ''' </summary>
    Public StdList As STDMaterial_Class
    Public Obj As UValPartsClass
    Public ActTextBox As System.Windows.Forms.TextBox

End Class
