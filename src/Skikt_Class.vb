Public Class Skikt_Class
    '------------------------------
    'Klassen som håller punkterna/skikten/elementen
    '------------------------------
    Public Temp As Double      'Temperaturen [C]
    ''' <summary>
    ''' Relative humidity in percent, interpolated between the two sides.
    ''' </summary>
    Public Fukt As Double
    ''' <summary>
    ''' Fukt times rå, as set by SättStartvärden.
    ''' </summary>
    Public MängdvattenPerM2 As Double
End Class
