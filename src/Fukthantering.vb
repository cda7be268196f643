''' <summary>
''' Holds six FuktData_Class records, each created in the constructor so no Data element starts as
''' Nothing.
''' </summary>
Public Class FuktShow_Class
	''' <summary>
	''' Bound 5 gives six elements, indexes 0 to 5, matching the loop.
	''' </summary>
	Public Data(5) As FuktData_Class
	Public Sub New()
		For i As Integer = 0 To 5
			Data(i) = New FuktData_Class()
		Next
	End Sub
End Class
Public Class FuktData_Class
	Public T As Double = 20
	Public RH As Double = 50
	Public Ånghalt As Double = 15
	Public X As Double = 15
	Public Densitet As Double = 1.2
	''' <summary>
	''' Each numeric field above has a matching Color field, all starting White.
	''' </summary>
	Public TC As Color = Color.White
	Public RHC As Color = Color.White
	Public ÅnghaltC As Color = Color.White
	Public XC As Color = Color.White
	Public DensitetC As Color = Color.White
End Class
