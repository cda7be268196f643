' Turns numeric codes into the display text shown on this form. GetSort maps a quantity category
' and a scale step to a unit label. GetVåningText and GetFasadText map floor and facade indices to
' Swedish row captions. GetVåningText reads the floor count from ALT(1).GEOMETRI.AntalVåningar on
' every call, so that value must be set before floor labels are built. Unknown codes never throw;
' they come back as an error message or as the bare number.
Partial Public Class Check_Form
    Inherits System.Windows.Forms.Form


#Region "Help Function"

    ''' <summary>
    ''' Index picks the quantity and Size picks a scale step, where 0 is the base unit and, in most
    ''' categories, each step up is a factor of 1000. For example, Index 3 with Size 1 gives "kWh".
    ''' Index 0 with Size 5 falls to Case Else and returns an error string, so callers show that
    ''' text instead of getting an exception.
    ''' </summary>
    Public Function GetSort(ByVal Index As Integer, ByVal Size As Integer) As String

        ' Valid categories are 0 through 13. Any other Index reaches the outer Case Else, whose
        ' message names only the Index, not the Size.
        Select Case Index
            Case 0
                Select Case Size
                    Case -2
                        Return "yW"
                    Case -1
                        Return "mW"
                    Case 0
                        Return "W"
                    Case 1
                        Return "kW"
                    Case 2
                        Return "MW"
                    Case 3
                        Return "GW"
                    Case Else
                        ' Each error text names the method, the form and the offending arguments,
                        ' so a wrong label on screen points back to the bad call.
                        Return "Fel i anrop av GetSort in Check_Form Index=0 Size=" & Size
                End Select
            Case 1
                Select Case Size
                    Case -2
                        Return "yW/m²"
                    Case -1
                        Return "mW/m²"
                    Case 0
                        Return "W/m²"
                    Case 1
                        Return "kW/m²"
                    Case 2
                        Return "MW/m²"
                    Case 3
                        Return "GW/m²"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=1 Size=" & Size
                End Select
            Case 2
                Select Case Size
                    Case -2
                        Return "yW/m³"
                    Case -1
                        Return "mW/m³"
                    Case 0
                        Return "W/m³"
                    Case 1
                        Return "kW/m³"
                    Case 2
                        Return "MW/m³"
                    Case 3
                        Return "GW/m³"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=2 Size=" & Size
                End Select
            Case 3
                Select Case Size
                    Case -2
                        Return "yWh"
                    Case -1
                        Return "mWh"
                    Case 0
                        Return "Wh"
                    Case 1
                        Return "kWh"
                    Case 2
                        Return "MWh"
                    Case 3
                        Return "GWh"
                    ' Energy goes up to Size 4 (TWh), while the power categories at Index 0 to 2
                    ' stop at Size 3.
                    Case 4
                        Return "TWh"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=3 Size=" & Size
                End Select
            Case 4
                Select Case Size
                    Case -2
                        Return "ml/h"
                    Case -1
                        Return "l/h"
                    Case 0
                        Return "m³/h"
                    Case 1
                        ' Above the base unit, volume flow uses a multiplier instead of a prefix.
                        ' Size 2 therefore means the values are in millions of m³/h.
                        Return "*1000 m³/h"
                    Case 2
                        Return "*1 000 000 m³/h"
                    Case 3
                        Return "*1 000 000 000 m³/h"
                    Case 4
                        Return "*1 000 000 000 000 m³/h"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=4 Size=" & Size
                End Select
            ' Index 5, 7, 9 and 10 accept only Size 0, so any scaled size for temperature,
            ' pressure, percent or speed yields the error text.
            Case 5
                Select Case Size
                    Case 0
                        Return "°C"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=5 Size=" & Size
                End Select
            Case 6
                Select Case Size
                    Case -2
                        Return "ym"
                    Case -1
                        Return "mm"
                    Case 0
                        Return "m"
                    Case 1
                        Return "km"
                    Case 2
                        Return "*1000 km"
                    Case 3
                        Return "*1 000 000 km"
                    Case 4
                        Return "*1 000 000 000 km"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=6 Size=" & Size
                End Select
            Case 7
                Select Case Size
                    Case 0
                        Return "Pa"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=7 Size=" & Size
                End Select
            ' Energy per area starts at Size 0; negative sizes are not mapped here.
            Case 8
                Select Case Size
                    Case 0
                        Return "Wh/m²"
                    Case 1
                        Return "kWh/m²"
                    Case 2
                        Return "MWh/m²"
                    Case 3
                        Return "GWh/m²"
                    Case 4
                        Return "TWh/m²"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=8 Size=" & Size
                End Select
            Case 9
                Select Case Size
                    Case 0
                        Return "%"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=9 Size=" & Size
                End Select
            Case 10
                Select Case Size
                    Case 0
                        Return "m/s"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=10 Size=" & Size
                End Select
            ' Here Size 1 gives the smaller unit, mg/m³. A higher Size does not mean a larger unit
            ' in this category, unlike most others.
            Case 11
                Select Case Size
                    Case 0
                        Return "g/m³"
                    Case 1
                        Return "mg/m³"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=11 Size=" & Size
                End Select
            ' Select Case matches by value, so listing Case 1 before Case 0 changes nothing. Size
            ' 0 is l/s and Size 1 is m³/s, a factor of 1000 apart.
            Case 12
                Select Case Size
                    Case 1
                        Return "m³/s"
                    Case 0
                        Return "l/s"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=12 Size=" & Size
                End Select
            Case 13
                Select Case Size
                    Case 1
                        Return "m³/s.m²"
                    Case 0
                        Return "l/s.m²"
                    Case Else
                        Return "Fel i anrop av GetSort in Check_Form Index=13 Size=" & Size
                End Select
            Case Else
                Return "Fel i anrop av GetSort in Check_Form Index=" & Index
        End Select
    End Function

#End Region

#Region "Utdatafunktion"

    ''' <summary>
    ''' Returns the caption for a floor row. For example, with AntalVåningar = 5, index 1 gives
    ''' "Bottenvåning (1)", 3 gives "Våning 3", 5 gives "Toppvåning (5)" and 6 gives "Summa
    ''' fasader". Cases are tested in order, so in a one-floor building index 1 gets the
    ''' ground-floor label, not the top-floor one.
    ''' </summary>
    Public Function GetVåningText(ByVal Index As Integer) As String
        Select Case Index
            Case 1
                Return "Bottenvåning (" & Index & ")"
            ' These Case expressions are evaluated on each call, so the labels follow the current
            ' floor count rather than a value fixed earlier.
            Case ALT(1).GEOMETRI.AntalVåningar
                Return "Toppvåning (" & Index & ")"
            Case ALT(1).GEOMETRI.AntalVåningar + 1
                Return "Summa fasader"
            Case Else
                Return "Våning " & Index
        End Select
    End Function

    ''' <summary>
    ''' Fixed mapping: 1 is the roof, 2 and 3 are the windward and leeward facades, 4 and 5 are the
    ''' two facades between them, and 6 is the total row. Any other value, including 0 or a negative
    ''' number, comes back as its own digits.
    ''' </summary>
    Public Function GetFasadText(ByVal Index As Integer) As String
        Select Case Index
            Case 1
                Return "Tak"
            Case 2
                Return "Lovart fasad"
            Case 3
                Return "Lä fasad"
            Case 4
                Return "Sida 1 (fasad mellan lovart och lä)"
            Case 5
                Return "Sida 2 (fasad mellan lovart och lä)"
            Case 6
                ' Same caption as the row after the top floor in GetVåningText, so sum rows read
                ' alike in both tables.
                Return "Summa fasader"
            Case Else
                Return CStr(Index)
        End Select
    End Function

#End Region

End Class
