''' <summary>
''' Holds thirteen numeric values (five _Ute fields, five _Inne fields, Luftflöde and the two
''' moisture inputs), each paired with a Color field that has the same name plus _Color. Nothing in
''' the class links or recalculates the values, so any consistency between them is left to the code
''' that sets them.
''' </summary>
Public Class FuktMemmoryData_Class

    ''' <summary>
    ''' The _Ute and _Inne sets start with identical defaults: 20, 50, 15, 15 and 1.2.
    ''' </summary>
    Public Temp_Ute As Double = 20
    Public RH_Ute As Double = 50
    Public Ånghalt_Ute As Double = 15
    Public X_Ute As Double = 15
    Public Densitet_Ute As Double = 1.2
    Public Luftflöde As Double = 1
    Public Vattentillförsel_utifrån As Double = 0
    Public Fuktgenerering_Inne As Double = 0
    Public Temp_Inne As Double = 20
    Public RH_Inne As Double = 50
    Public Ånghalt_Inne As Double = 15
    Public X_Inne As Double = 15
    Public Densitet_Inne As Double = 1.2

    Public Temp_Ute_Color As Color = Color.White
    Public RH_Ute_Color As Color = Color.White
    Public Ånghalt_Ute_Color As Color = Color.White
    Public X_Ute_Color As Color = Color.White
    Public Densitet_Ute_Color As Color = Color.White
    Public Luftflöde_Color As Color = Color.White
    Public Vattentillförsel_utifrån_Color As Color = Color.White
    Public Fuktgenerering_Inne_Color As Color = Color.White
    Public Temp_Inne_Color As Color = Color.White
    Public RH_Inne_Color As Color = Color.White
    Public Ånghalt_Inne_Color As Color = Color.White
    Public X_Inne_Color As Color = Color.White
    Public Densitet_Inne_Color As Color = Color.White

End Class
