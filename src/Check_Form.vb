' Designer-generated part of a form that declares its controls and state fields and releases the
' designer's component container on disposal. The constructor builds the controls through
' InitializeComponent, and the fields hold defaults for the rest of the class to use. Dispose
' frees the container only on explicit disposal, then always defers to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Check_Form
    Inherits System.Windows.Forms.Form

    'Formuläret överskrider Dispose för att rensa upp komponentlistan.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees the base form's own cleanup runs even if disposing the
        ' container throws.
        Try
            ' The container is skipped during finalization (disposing False) and when no designer
            ' component ever created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Krävs av Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls.
    ''' </summary>
    Friend WithEvents TextBox0_21 As TextBox
    Friend WithEvents TextBox0_20 As TextBox
    Friend WithEvents TextBox0_19 As TextBox
    Friend WithEvents FasadVal_Label As Label
    Friend WithEvents VånVal_Label As Label
    Friend WithEvents Våning_Panel As Panel
    Friend WithEvents Fasd_Panel As Panel
    Friend WithEvents Vån_Lock_Label As Label
    Friend WithEvents Fas_Lock_Label As Label
    Friend WithEvents Hole_Lock_Label As Label
    Friend WithEvents Fas_ComboBox As ComboBox
    Friend WithEvents Specific_Panel As Panel
    Friend WithEvents Specific_RadioButton As RadioButton
    Friend WithEvents Totalt_RadioButton As RadioButton
    Friend WithEvents WallSpecific_RadioButton As RadioButton
    Friend WithEvents Exstra_CheckBox As CheckBox
    Friend WithEvents Pres_1_Label As Label
    Friend WithEvents SortLabel_år_1 As Label
    Friend WithEvents TextBox_år_3 As TextBox
    Friend WithEvents TextBox_år_2 As TextBox
    Friend WithEvents TextBox_år_1 As TextBox
    Friend WithEvents Pres_2_Label As Label
    Friend WithEvents Pres_3_Label As Label
    Friend WithEvents SortLabel_år_2 As Label
    Friend WithEvents SortLabel_år_3 As Label
    Friend WithEvents Parameter_år_Label As Label
    Friend WithEvents ShowAllYear_CheckBox As CheckBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Type_ComboBox As ComboBox
    ''' <summary>
    ''' Declared as a ListBox despite its name.
    ''' </summary>
    Friend WithEvents Parameter_ComboBox As ListBox

    Public År As Integer = 1
    Public Ready As Boolean = False
    Public SelIndex As Integer = 0
    Dim ValRad As Integer
    Dim ColorOfText As Color = Color.Black
    Dim NumberOfDigits As Integer
    Dim ÅrsDataTyp As String
    Dim TabellTyp As String
    Dim SelectedParameter As String
    Dim ParameterText As String
    Dim ComboBox1_Mode As String = ""
    Dim SensitivityShow As Boolean = True
    ''' <summary>
    ''' A VB array bound is the upper index, so this holds 31 slots, 0 through 30.
    ''' </summary>
    Public Parameteritems(30) As String

    ''' <summary>
    ''' Field initializers have run before this body, so InitializeComponent sees those defaults.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
