Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class UVal_2_Form2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public MyUVAL As UVAL_Class = New UVAL_Class(Nothing)
    Public MyCalcs As CalcUval_Class = New CalcUval_Class()
    Public MyObj As Object = New UValPartsClass(Nothing, "TOM", 0, -1, "UVal_2_Form2")

    ''' <summary>
    ''' VB upper bound 3 gives four elements, indices 0 to 3, matching Act_Rundgång and Act_Val.
    ''' </summary>
    Public Fault(3) As Boolean 'Används vid beräkning av u-värde, används för att indikera 0:a
    Public Act_Rundgång(3) As Boolean 'Används för att deaktivera beräkningssekvensen vid eget val av rundgång med textebox
    Public Act_Val(3) As String 'Används för att deaktivera beräkningssekvensen vid eget val av rundgång med textebox
    Public Ready As Boolean = False
    ''' <summary>
    ''' Bounds 4 and 3 make a 5 by 4 array, indices 0-4 by 0-3.
    ''' </summary>
    Public ErrorFlagg(4, 3) As Integer 'Används för att markera konstruktioner som ej går att beräkna

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
