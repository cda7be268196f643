' Form for a three-phase schedule: its controls include phase text boxes, diagram start and stop
' year/month pickers, and option check boxes, and its public fields hold state other code reads
' and writes. The constructor runs InitializeComponent, and Dispose frees the component container
' before the base form.
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Drawing2D
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Schedule_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent assigns them, so it
    ''' must run before any control is touched.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Formuläret överskrider Dispose för att rensa upp komponentlistan.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose, not when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Krävs av Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Fas1_TextBox_4 As TextBox
    Friend WithEvents Fas3_TextBox_3 As TextBox
    Friend WithEvents Fas2_TextBox_3 As TextBox
    Friend WithEvents M_Label_3 As Label
    Friend WithEvents Fas1_TextBox_3 As TextBox
    Friend WithEvents Fas3_TextBox_2 As TextBox
    Friend WithEvents Fas2_TextBox_2 As TextBox
    Friend WithEvents M_Label_2 As Label
    Friend WithEvents Fas1_TextBox_2 As TextBox
    Friend WithEvents Fas3_TextBox_1 As TextBox
    Friend WithEvents Fas2_TextBox_1 As TextBox
    Friend WithEvents M_Label_1 As Label
    Friend WithEvents Fas1_TextBox_1 As TextBox
    Friend WithEvents Label_Descr_T1 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox_KritiskRH As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Fas3_totheend_CheckBox As CheckBox
    Friend WithEvents Fas3_totheend_Label As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Diagram_Stop_Month_ComboBox As ComboBox
    Friend WithEvents Diagram_Stop_Year_ComboBox As ComboBox
    Friend WithEvents Diagram_Start_Month_ComboBox As ComboBox
    Friend WithEvents Diagram_Start_Year_ComboBox As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents FelOrdning_4_Label As Label
    Friend WithEvents UseSpecificYear_CheckBox As CheckBox
    Friend WithEvents PictureBox4 As PictureBox

    ''' <summary>
    ''' Each form instance gets its own schedule object.
    ''' </summary>
    Public MySchedule As New Schedule_Class


    Public Ready As Boolean = False
    ''' <summary>
    ''' VB array bounds are inclusive, so ColMeasure has 7 elements, indexed 0 to 6.
    ''' </summary>
    Public ColMeasure(6) As Integer
    Public Fas As Integer
    Public Start As Integer

    ' Definiera maxdatum och mindatum
    Public DateVal(3, 2) As Date
    ''' <summary>
    ''' Max is seeded with the earlier date and Min with the later one, so any date between them
    ''' compared in a running max/min replaces both.
    ''' </summary>
    Public DataVal_Max As Date = CDate("1999-01-01")
    Public DataVal_Min As Date = CDate("2199-01-01")

    Public DoNotShow_SignifikantYear As Boolean = False
    Public DoNotShow_InsignifikantYear As Boolean = False

    ''' <summary>
    ''' ShowYear has the same 4 by 3 shape as DateVal.
    ''' </summary>
    Public ShowYear(3, 2) As Boolean
    Public SY_MonthWidth As Integer
    Public SY_YearWidth As Integer
    Public MY_MonthWidth As Integer
    Public MY_YearWidth As Integer

    Public RLeft(2) As Integer
    Public NLeft(2) As Integer

    Public My_Fas3_ToTheEnd As Boolean = False
    ''' <summary>
    ''' Four elements, indexed 0 to 3.
    ''' </summary>
    Public YearStart_Value(3) As Integer
End Class
