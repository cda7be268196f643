''' <summary>
''' Holds one layer row of a unit calculation, tied to its owning CalcUnitUval_Class and, through
''' that owner's Mother, to the CalcUval_Class above it, so MotherIn must not be Nothing. Resistance
''' starts as the given value and is only replaced by Thickness / Lambda when CalcResistance is
''' called.
''' </summary>
Public Class CalcUnitRow_Class
    Public GrandMother As CalcUval_Class
    Public Mother As CalcUnitUval_Class
    Public Index As Integer
    Public Name As String
    Public IsResistance As Boolean
    Public Resistance As Double
    Public Lambda As Double
    Public Thickness As Double
    Public Sub CalcResistance()
        Resistance = Thickness / Lambda
    End Sub
    Public Sub New(MotherIn As CalcUnitUval_Class, IndexIn As Integer, NameIn As String, IsResistanceIn As Boolean, ResistanceIn As Double, LambdaIn As Double, ThicknessIn As Double)
        Mother = MotherIn
        GrandMother = Mother.Mother
        Index = IndexIn
        Name = NameIn
        IsResistance = IsResistanceIn
        Resistance = ResistanceIn
        Lambda = LambdaIn
        Thickness = ThicknessIn
    End Sub
End Class
