''' <summary>
''' Builds nine predefined layer setups, each a Sheid_Class holding numbered Layer_Class entries
''' filled through Setvalues. A layer marked as a resistance keeps its given value. Any other layer
''' has its resistance recomputed as thickness divided by lambda, which discards the value passed
''' in. Set and layer numbering starts at 1, so index 0 holds an unused entry.
''' </summary>
Public Class StdSetUp_Class
    Public NrOfSets As Integer

    Public Sets() As Sheid_Class
    ''' <summary>
    ''' NrOfSetsIn must be at least 9 because Sets(9) is assigned below; a smaller value throws
    ''' IndexOutOfRangeException. Any sets above 9 stay Nothing.
    ''' </summary>
    Public Sub New(NrOfSetsIn As Integer)
        NrOfSets = NrOfSetsIn
        ReDim Sets(NrOfSets)

        Sets(1) = New Sheid_Class("Wall 1", 4)
        Sets(1).Layer(1).Setvalues("Rsi", True, 0.04)
        Sets(1).Layer(2).Setvalues("Rse", True, 0.04)
        ' Not a resistance layer, so the stored value becomes 0.005 / 1 = 0.005.
        Sets(1).Layer(3).Setvalues("papp", False, 0.005, 1, 0.005)
        ' 0.022 / 0.14 ≈ 0.157143, which matches the value passed in.
        Sets(1).Layer(4).Setvalues("Råspont", False, 0.157143, 0.14, 0.022)
        Sets(2) = New Sheid_Class("Wall 2", 5)
        Sets(2).Layer(1).Setvalues("Rsi", True, 0.04)
        Sets(2).Layer(2).Setvalues("Rse", True, 0.04)
        Sets(2).Layer(3).Setvalues("papp", False, 0.005, 1, 0.005)
        Sets(2).Layer(4).Setvalues("Råspont", False, 0.157143, 0.14, 0.022)
        ' The resistance is given directly, so Lambda and Thickness keep the -99 defaults.
        Sets(2).Layer(5).Setvalues("plastfolie", True, 0.14)


        Sets(3) = New Sheid_Class("Wall 1", 6)
        Sets(3).Layer(1).Setvalues("Rsi", True, 0.04)
        Sets(3).Layer(2).Setvalues("Rse", True, 0.04)
        Sets(3).Layer(3).Setvalues("papp", False, 0.005, 1, 0.005)
        Sets(3).Layer(4).Setvalues("Råspont", False, 0.157143, 0.14, 0.022)
        Sets(3).Layer(5).Setvalues("plastfolie", True, 0.14)
        ' Recomputed as 0.06 / 0.35 ≈ 0.1714, which replaces the 0.14 passed in.
        Sets(3).Layer(6).Setvalues("lösull", False, 0.14, 0.35, 0.06)

        Sets(4) = New Sheid_Class("Wall 1", 4)

        Sets(4).Layer(1).Setvalues("Rsi", True, 0.13)
        Sets(4).Layer(2).Setvalues("Rse", True, 0.04)
        Sets(4).Layer(3).Setvalues("Murskiva", False, 0.0, 0.00, 0.04)
        Sets(4).Layer(4).Setvalues("Betong", False, 0.142857, 1.4, 0.2)

        Sets(5) = New Sheid_Class("Wall 1", 4)
        Sets(5).Layer(1).Setvalues("Rsi", True, 0.13)
        Sets(5).Layer(2).Setvalues("Rse", True, 0.04)
        ' The 4.5 passed in is replaced by 0.04 / 0.18 ≈ 0.2222.
        Sets(5).Layer(3).Setvalues("Murskiva", False, 4.5, 0.18, 0.04)
        Sets(5).Layer(4).Setvalues("Betong", False, 0.142857, 1.4, 0.2)

        Sets(6) = New Sheid_Class("Wall 1", 4)
        Sets(6).Layer(1).Setvalues("Rsi", True, 0.13)
        Sets(6).Layer(2).Setvalues("Rse", True, 0.04)
        Sets(6).Layer(3).Setvalues("Murskiva", False, 4.5, 0.18, 0.04)
        Sets(6).Layer(4).Setvalues("Betong", False, 0.142857, 1.4, 0.2)

        Sets(7) = New Sheid_Class("Wall 1", 4)
        Sets(7).Layer(1).Setvalues("Rsi", True, 0.17)
        Sets(7).Layer(2).Setvalues("Rse", True, 0.04)
        Sets(7).Layer(3).Setvalues("Betong", False, 0.0, 1.7, 0.1)
        ' The 0.0 passed in is replaced by 0.3 / 0.039 ≈ 7.69.
        Sets(7).Layer(4).Setvalues("Cellplast", False, 0.0, 0.039, 0.3)

        Sets(8) = New Sheid_Class("Wall 1", 4)
        Sets(8).Layer(1).Setvalues("Rsi", True, 0.17)
        Sets(8).Layer(2).Setvalues("Rse", True, 0.04)
        Sets(8).Layer(3).Setvalues("Betong", False, 0.0, 1.7, 0.1)
        Sets(8).Layer(4).Setvalues("Cellplast", False, 0.0, 0.039, 0.3)

        Sets(9) = New Sheid_Class("Wall 1", 4)
        Sets(9).Layer(1).Setvalues("Rsi", True, 0.17)
        Sets(9).Layer(2).Setvalues("Rse", True, 0.04)
        Sets(9).Layer(3).Setvalues("Betong", False, 0.0, 1.7, 0.1)
        Sets(9).Layer(4).Setvalues("Cellplast", False, 0.0, 0.039, 0.3)

    End Sub
End Class

Public Class Sheid_Class
    Public Name As String
    Public NrOfLayer As Integer
    ''' <summary>
    ''' The fixed bounds are 0..25, so a NrOfLayerIn above 25 throws in the constructor.
    ''' </summary>
    Public Layer(25) As Layer_Class
    Public Sub New(NameIn As String, NrOfLayerIn As Integer)
        Name = NameIn
        NrOfLayer = NrOfLayerIn
        ' The loop starts at 0 and creates NrOfLayer + 1 objects, leaving slot 0 blank; slots
        ' above NrOfLayer stay Nothing.
        For i As Integer = 0 To NrOfLayer
            Layer(i) = New Layer_Class
        Next
    End Sub

End Class
Public Class Layer_Class
    Public Name As String
    Public Lambda As Double
    Public Thickness As Double
    Public Resistance As Double
    Public IsResistance As Boolean
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Every field is stored first. Only a layer that is not a resistance falls through to have its
    ''' resistance overwritten by Thickness / Lambda.
    ''' </summary>
    Public Sub Setvalues(NameIn As String, IsResistanceIn As Boolean, ResistanceIn As Double, Optional LambdaIn As Double = -99, Optional ThicknessIn As Double = -99)
        Name = NameIn
        Lambda = LambdaIn
        Thickness = ThicknessIn
        Resistance = ResistanceIn
        IsResistance = IsResistanceIn
        If IsResistance = True Then
            Exit Sub
        End If
        Resistance = Thickness / Lambda
    End Sub
    Public Sub Calc()
    End Sub
End Class
