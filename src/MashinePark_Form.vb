' Holds the control fields and public state of a Windows Forms form, as one part of a partial
' class. Each control is a Friend WithEvents field, so handlers in the same class can attach with
' Handles clauses, and other code in the assembly can reach the controls directly. The controls
' are a grid of numbered text boxes beside row labels, a combo box, and a KlimatPåverkan panel
' with five inputs and OK and cancel buttons. The public fields at the end carry a Schedule_Class
' object and integer values that callers assign.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MashinePark_Form
    Inherits System.Windows.Forms.Form

    'Obligatorisk av Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As Button
    Friend WithEvents Label4 As Label
    ''' <summary>
    ''' Text boxes are named Data_&lt;column&gt;_TextBox_&lt;row&gt;, and not every column has every
    ''' row. Here column 1 has rows 1–4 and 6–13, so code that builds these names in a loop finds no
    ''' control for the gaps.
    ''' </summary>
    Friend WithEvents Data_1_TextBox_1 As TextBox
    Friend WithEvents RowLabel_1 As Label
    Friend WithEvents Data_1_TextBox_2 As TextBox
    Friend WithEvents RowLabel_2 As Label
    Friend WithEvents Data_1_TextBox_3 As TextBox
    Friend WithEvents RowLabel_3 As Label
    Friend WithEvents Data_1_TextBox_4 As TextBox
    Friend WithEvents RowLabel_4 As Label
    Friend WithEvents Data_1_TextBox_6 As TextBox
    Friend WithEvents RowLabel_5 As Label
    Friend WithEvents Data_1_TextBox_11 As TextBox
    Friend WithEvents RowLabel_10 As Label
    Friend WithEvents Data_1_TextBox_10 As TextBox
    Friend WithEvents RowLabel_9 As Label
    Friend WithEvents Data_1_TextBox_9 As TextBox
    Friend WithEvents RowLabel_8 As Label
    Friend WithEvents Data_1_TextBox_8 As TextBox
    Friend WithEvents RowLabel_7 As Label
    Friend WithEvents Data_1_TextBox_7 As TextBox
    Friend WithEvents RowLabel_6 As Label
    Friend WithEvents RowLabel_13 As Label
    Friend WithEvents Data_1_TextBox_13 As TextBox
    Friend WithEvents RowLabel_12 As Label
    Friend WithEvents Data_1_TextBox_12 As TextBox
    Friend WithEvents RowLabel_11 As Label
    ''' <summary>
    ''' Column 2 has rows 1–4 and 6–13. Its rows 2–4 are declared further down, after column 4.
    ''' </summary>
    Friend WithEvents Data_2_TextBox_13 As TextBox
    Friend WithEvents Data_2_TextBox_12 As TextBox
    Friend WithEvents Data_2_TextBox_11 As TextBox
    Friend WithEvents Data_2_TextBox_10 As TextBox
    Friend WithEvents Data_2_TextBox_9 As TextBox
    Friend WithEvents Data_2_TextBox_8 As TextBox
    Friend WithEvents Data_2_TextBox_7 As TextBox
    Friend WithEvents Data_2_TextBox_6 As TextBox
    Friend WithEvents Data_2_TextBox_1 As TextBox
    ''' <summary>
    ''' Column 3 has only rows 1, 2 and 6–13, and column 4 below has only rows 11–13.
    ''' </summary>
    Friend WithEvents Data_3_TextBox_13 As TextBox
    Friend WithEvents Data_3_TextBox_12 As TextBox
    Friend WithEvents Data_3_TextBox_11 As TextBox
    Friend WithEvents Data_3_TextBox_10 As TextBox
    Friend WithEvents Data_3_TextBox_9 As TextBox
    Friend WithEvents Data_3_TextBox_8 As TextBox
    Friend WithEvents Data_3_TextBox_7 As TextBox
    Friend WithEvents Data_3_TextBox_6 As TextBox
    Friend WithEvents Data_3_TextBox_1 As TextBox
    Friend WithEvents Data_4_TextBox_13 As TextBox
    Friend WithEvents Data_4_TextBox_12 As TextBox
    Friend WithEvents Data_4_TextBox_11 As TextBox
    Friend WithEvents Data_3_TextBox_2 As TextBox
    Friend WithEvents Data_2_TextBox_4 As TextBox
    Friend WithEvents Data_2_TextBox_3 As TextBox
    Friend WithEvents Data_2_TextBox_2 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ViaÅr_ComboBox As ComboBox
    Friend WithEvents KlimatPåverkan_Button As Button
    ''' <summary>
    ''' The panel groups five text boxes, one for each suffix (El, Fjärrvärme, Olja, Gas, Annat),
    ''' with its own OK and cancel buttons.
    ''' </summary>
    Friend WithEvents KlimatPåverkan_Panel As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents KlimatPåverkan__Annat_TextBox As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents KlimatPåverkan__Gas_TextBox As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents KlimatPåverkan__Olja_TextBox As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents KlimatPåverkan__Fjärrvärme_TextBox As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents KlimatPåverkan__El_TextBox As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents KlimatPåverkan_Caqncel_Button As Button
    Friend WithEvents KlimatPåverkan_OK_Button As Button
    Friend WithEvents ReadMore_Button As Button

    ''' <summary>
    ''' These public fields have no initializer, so MySchedule is Nothing and the numbers are zero
    ''' until a caller sets them.
    ''' </summary>
    Public MySchedule As Schedule_Class
    Public NrOfMashine As Integer
    Public SelectAlternative As Integer
    Public MyWidth As Long
    Public Maskin As Integer
    ''' <summary>
    ''' Faser is declared without bounds, so it stays Nothing until an array is assigned, and
    ''' indexing it before then throws NullReferenceException.
    ''' </summary>
    Public Faser() As Integer

End Class
