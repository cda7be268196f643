''' <summary>
''' Builds a fixed list of named materials, each with a min and max value and their midpoint. The
''' constructor calls SetStdList, which resets the count and appends each entry through Setdata.
''' Setdata grows the array one slot at a time, so entries live at indices 1 to NrOfMaterial and
''' slot 0 is left empty.
''' </summary>
Public Class STDMaterial_Class
    Public NrOfMaterial As Integer
    Public Material() As One_STDMaterial_Class

    Public Sub New()
        SetStdList()
    End Sub
    ''' <summary>
    ''' ReDim Preserve keeps the upper bound equal to the count. On the first call the count goes
    ''' from 0 to 1, the bounds become 0..1, and the entry goes into slot 1. Every call reallocates
    ''' and copies the array.
    ''' </summary>
    Public Sub Setdata(Namn As String, Min As Double, Max As Double)
        NrOfMaterial = NrOfMaterial + 1
        ReDim Preserve Material(NrOfMaterial)
        Material(NrOfMaterial) = New One_STDMaterial_Class(Namn, Min, Max)
    End Sub
    Public Sub SetStdList()
        ' Assigning Nothing to an Integer sets it to 0. The array itself is not cleared, so
        ' calling this again rewrites slots 1 to 40 in place and keeps the same size.
        NrOfMaterial = Nothing

        ' Namn min  Max
        Setdata("Aluminium", 200, 240)
        Setdata("Asfalt", 0.7, 0.8)
        Setdata("Betong (vanlig)", 1.6, 2.1)
        Setdata("Betonghålblock", 0.5, 1)
        Setdata("Cellglas", 0.04, 0.05)
        Setdata("Cellplast (EPS,expanderad polystyren)", 0.035, 0.04)
        Setdata("Cellplast (PIR,polyisocyanurat)", 0.022, 0.025)
        Setdata("Cellplast (PUR,polyuretan)", 0.022, 0.03)
        Setdata("Cellplast (XPS,extruderad polystyren)", 0.029, 0.035)
        Setdata("Cellulosaisolering", 0.04, 0.05)
        Setdata("Fiberboard (träfiberplatta)", 0.045, 0.05)
        Setdata("Fårullsisolering", 0.035, 0.04)
        Setdata("Fönsterglas (lågemissionsglas)", 0.3, 0.6)
        Setdata("Fönsterglas (vanligt)", 0.8, 1)
        Setdata("Gips (massivt)", 0.35, 0.5)
        Setdata("Gipsskiva", 0.18, 0.25)
        Setdata("Gummi", 0.15, 0.2)
        Setdata("Halmbal", 0.04, 0.065)
        Setdata("Hampaisolering", 0.04, 0.05)
        Setdata("Kalksandsten", 1.1, 1.3)
        Setdata("Koppar", 380, 400)
        Setdata("Kork", 0.04, 0.05)
        Setdata("Lecablock (lerblock)", 0.08, 0.12)
        Setdata("Lättbetong (Autoklaverad)", 0.09, 0.17)
        Setdata("Lättbetong", 0.09, 0.17)
        Setdata("Mineralull (stenull)", 0.035, 0.045)
        Setdata("Mineralull(glasull)", 0.03, 0.04)
        Setdata("Natursten (granit. marmor)", 2.5, 3.5)
        Setdata("PVC (polyvinylklorid)", 0.19, 0.22)
        Setdata("Perlit", 0.04, 0.06)
        Setdata("Plexiglas", 0.19, 0.21)
        Setdata("Plywood", 0.13, 0.18)
        Setdata("Silikon", 0.2, 0.25)
        Setdata("Sjögräsisolering", 0.04, 0.045)
        Setdata("Skumglas", 0.04, 0.06)
        Setdata("Stål", 45, 58)
        Setdata("Tegel", 0.6, 0.8)
        Setdata("Trä", 0.12, 0.16)
        Setdata("Träfiberskiva (hård)", 0.08, 0.12)
        Setdata("Vermikulit", 0.06, 0.08)


    End Sub
End Class
''' <summary>
''' One material entry. Average is worked out once in the constructor, for example (200 + 240) / 2 =
''' 220 for Aluminium, so a later change to Min or Max does not update it.
''' </summary>
Public Class One_STDMaterial_Class
    Public Name As String
    Public Max As Double
    Public Min As Double
    Public Average As Double

    Public Sub New(NameIn As String, MinIn As Double, MaxIn As Double)
        Name = NameIn
        Max = MaxIn
        Min = MinIn
        Average = (Max + Min) / 2
    End Sub
End Class
