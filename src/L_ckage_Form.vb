' Declares the public state of a designer-generated partial form: plain numeric and flag fields,
' two-dimensional fan arrays and three-dimensional gap-leakage arrays, each array paired with a
' parallel set ending in _2, all readable and writable directly by other code.
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Läckage_Form
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public MyFas As Integer

#Region "Läckage Variables---------------------------------------------------------------------------------------------------------------------------------"
    Public Längd As Double
    Public Bredd As Double
    Public Antal As Double
    Public AntalVåningar As Integer
    Public SammaLeakagePerFace As Boolean
    ''' <summary>
    ''' Actual_Fas and Actual_Våning are public and unchecked, so any range limits are left to the
    ''' code that sets them.
    ''' </summary>
    Public Actual_Fas As Integer
    Public Actual_Våning As Integer


#End Region


#Region "Excel variabler"
    'Fan variables
    Public Fan_Flow_2(,) As Double
    Public Fan_SFP_2(,) As Double
    ''' <summary>
    ''' Every array here is declared without bounds, so it stays Nothing until assigned or ReDim'd,
    ''' and indexing it earlier throws NullReferenceException.
    ''' </summary>
    Public Fan_Flow(,) As Double
    Public Fan_SFP(,) As Double
    'Fan variables
    Public Fan_Flow_In_2(,) As Double
    Public Fan_SFP_In_2(,) As Double
    Public Fan_Flow_Out_2(,) As Double
    Public Fan_SFP_Out_2(,) As Double
    Public Fan_Flow_In(,) As Double
    Public Fan_SFP_In(,) As Double
    Public Fan_Flow_Out(,) As Double
    Public Fan_SFP_Out(,) As Double

    'Spaltläckage, state = 1
    Public Aux_Area(,,) As Double
    Public AUX_B(,,) As Double
    Public AUX_H(,,) As Double
    Public AUX_St(,,) As Double

    ''Spaltläckage, state = 2
    Public Aux_Area_2(,,) As Double
    ''' <summary>
    ''' These mirror the state 1 arrays for state = 2 and share their three-dimensional shape.
    ''' </summary>
    Public AUX_B_2(,,) As Double
    Public AUX_H_2(,,) As Double
    Public AUX_St_2(,,) As Double
#End Region

#Region "Array variables"
    'Fasad
    'Fönster
    'Tak
#End Region

End Class
