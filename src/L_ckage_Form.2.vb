' Holds a Windows form's shared state: a geometry object, current indices that start at 1, a ready
' flag and parallel arrays, and releases its designer components when the form is disposed.
Partial Public Class Läckage_Form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public MyGEOMETRI As New Geometri_Class(Nothing)
    Public Actual_Fasa As Integer = 1
    Public Actual_Våninga As Integer = 1
    Public Ready As Boolean = False

    ''' <summary>
    ''' Upper bound 3 gives four elements, indices 0 through 3, in this and the following arrays.
    ''' </summary>
    Private TypiskLäckage(3) As Integer
    Public Sbredd_Fasad(3) As Double
    Public Sbredd_Fönster(3) As Double
    Public Sbredd_Tak(3) As Double
    Public Sdjup(3) As Double
    Public Ab(3) As Double
    Public Al(3) As Double
    Public SummaLeakage(3) As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form dispose even if disposing the component list throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
