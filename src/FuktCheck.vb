' Partial Windows Forms class that declares this form's controls and the public and private state
' fields it keeps, builds its controls through InitializeComponent in the constructor, and
' releases its component container when disposed.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FuktCheck
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ComboBox_Fasade As ComboBox
    Friend WithEvents ComboBox_BuildingPart As ComboBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents ActivityLabel As Label
    Friend WithEvents TextBox0_25 As TextBox
    Friend WithEvents SortLabel_25 As Label
    Friend WithEvents Month_Label_25 As Label
    Friend WithEvents TextBox3_25 As TextBox
    Friend WithEvents TextBox2_25 As TextBox
    Friend WithEvents TextBox1_25 As TextBox
    Friend WithEvents LimiterLabel_Label As Label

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
    ''' VB array bounds are inclusive, so this holds 31 flags, indices 0 through 30, all False at
    ''' start.
    ''' </summary>
    Dim NotUsed(30) As Boolean
    Dim XC_climate_sensitivity As Integer
    Dim Ready_climate_sensitivity As Boolean
    ''' <summary>
    ''' Holds 31 strings, indices 0 to 30, each Nothing until assigned.
    ''' </summary>
    Public Parameteritems(30) As String
    Public show_climate_sensitivity_status As Integer = 0
    Public show_climate_totalmonth_status As Integer = 0
    Public show_Fasade_status As Integer = 0
    Public show_BuildingPart_status As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so the managed component
            ' container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing the components throws, so the base form always releases its
            ' own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
