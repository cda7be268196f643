Imports EKUB.EKUB_Support
Imports EKUB.GlobalVariables


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Check_Form_2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field below is Nothing until InitializeComponent has run, so no control may be
    ''' touched before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even when disposing the components throws, so the
        ' form's own handle is still released.
        Try
            ' On the finalizer path disposing is False and managed components are left alone. The
            ' container is Nothing when no designer component needed one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBox3_25 As TextBox
    Friend WithEvents TextBox2_25 As TextBox
    Friend WithEvents TextBox1_25 As TextBox
    Friend WithEvents SelectYear_ComboBox As ComboBox
    Friend WithEvents Button3 As Button
    Friend WithEvents SelectYear_Label As Label

    Public År As Integer = 1
    Public Ready As Boolean = False
    Public SelIndex As Integer = 0                     ' Vald index i Year_Select
    Private ValRad As Integer
    Private ColorOfText As Color = Color.Black         ' Textfärgen
    Private NumberOfDigits As Integer                  ' Antal decimaler
    Private ÅrsDataTyp As String                       ' Data huruvida det är kvartalsdata, årsdata, veckodata
    Private TabellTyp As String                        ' Namnet på vilken tabell som ska kikas på
    Private SelectedParameter As String                ' Den parameter som valts i parameter ComboBox
    Private ParameterText As String
    Private ComboBox1_Mode As String = ""
    Private SensitivityShow As Boolean = True
    ''' <summary>
    ''' A VB array declared with (30) has 31 slots, indices 0 through 30, so this holds one more
    ''' flag than the 30 in the declaration suggests.
    ''' </summary>
    Private NotUsed(30) As Boolean
    ''' <summary>
    ''' Field initializers run before the body of New, so each form instance owns exactly one report
    ''' object from the start.
    ''' </summary>
    Private Rapport As Rapport_Class = New Rapport_Class()
    Private YearToShow As Integer = -1
    ''' <summary>
    ''' Same sizing as NotUsed: indices 0 to 30, 31 strings in all.
    ''' </summary>
    Public Parameteritems(30) As String
End Class
