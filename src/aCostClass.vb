''' <summary>
''' Builds a tree of cost objects in which each PartCostClass holds three AltCostClass scenarios
''' named Tur, Normal and Otur, each scenario holds numbered FasAltCostClass phases, and every child
''' keeps a Mother reference to its parent. Arrays are declared with upper bound equal to the count,
''' so slot 0 stays empty and loops run 1 to the count. Calc on a PartCostClass runs calc on Tur,
''' Normal and Otur in that order.
''' </summary>
Public Class aCostClass
    Public Mother As EnergyClass
    Public AntalAlt As Integer = 3
    Public StartDate_Intervall As Date
    Public StopDate_Intervall As Date
    Public Alt() As PartCostClass
    Public Sub New(M As EnergyClass)
        AntalAlt = 3
        Alt = New PartCostClass(AntalAlt) {}
        For index = 1 To AntalAlt
        Next
    End Sub

End Class
Public Class PartCostClass
    Public Mother As CostClass
    Public MyAlt As Integer
    ''' <summary>
    ''' Field initializers run before the constructor body, so these scenarios are built while
    ''' Mother and MyAlt are still unset.
    ''' </summary>
    Public Tur As New AltCostClass(Me, "Tur")
    Public Normal As New AltCostClass(Me, "Normal")
    Public Otur As New AltCostClass(Me, "Otur")
    Public Sub New(M As CostClass, I As Integer)
        Mother = M
        MyAlt = I
    End Sub
    Public Sub Calc()
        Tur.calc()
        Normal.calc()
        Otur.calc()
    End Sub
End Class
Public Class AltCostClass
    Public Mother As PartCostClass
    Public Name As String
    Public AntalFas As Integer
    Public Fas() As FasAltCostClass
    Public Total As FasAltCostClass
    Public Sub New(M As PartCostClass, NameIn As String)
        Mother = M
        Name = NameIn
        AntalFas = 3
        Fas = New FasAltCostClass(AntalFas) {}
        For Index = 1 To AntalFas
            Fas(Index) = New FasAltCostClass(Me, Index)
        Next

    End Sub
    Public Sub calc()
        With Mother
            For Index = 1 To 1
                If Name = "Tur" Then Dim A = 1
                If Name = "Normal" Then Dim A = 1
                If Name = "Otur" Then Dim A = 1

            Next

            Dim TotalEnergy As Single = 0
            ' Sums each phase's Energibehov element count rather than its values, so arrays of 5,
            ' 5 and 4 give 14.
            For index = 1 To AntalFas
                TotalEnergy = TotalEnergy + Fas(index).Energibehov.Length
            Next
        End With
    End Sub

End Class
Public Class FasAltCostClass
    Public Mother As AltCostClass
    Public FasNr As Integer
    Public Servicekostnad As Single
    Public Hyreskostnad As Single
    Public Energibehov() As Single
    Public NumberOfDays As Long
    Public Sub New(M As AltCostClass, IndexIn As Integer)
        Mother = M
        FasNr = IndexIn
        Dim D As EnergyClass = Nothing
        With Mother.Mother.Mother
            Dim StartDate As Date = Now
            Dim StopDate As Date = Now
            NumberOfDays = 0
            Dim T As Date = StartDate
            ' Both dates come from Now, so a single one-day step ends the loop.
            Do Until T > StopDate
                T = T.AddDays(1)
            Loop
        End With
    End Sub

End Class
