''' <summary>
''' One cost set per alternative. C(0) is never created, so alternatives are C(1) to C(3) and
''' loops over them must start at 1.
''' </summary>
Public Class CostClass

    Public C() As CostAltClass
    ' C(0) not used
    ' C(1) altenativ 1 = all water, Alt0=1 (Position of Alt ( index for C())) , Alt1/Alt2 label in Kalkyl sheet, Alt3 not used.
    ' C(2) altenativ 2 = mixed windy >  55 C (15p0h+5p140h) and p = 2500 W/ h2, , Alt1=17 , Alt2=18, (Position of Alt) , Alt3 not used.
    ' C(3) altenativ 3 = Cheaper, windy below  <0 C for 500 h,   dTh = 1050 - 500  = 550 h , , Alt1=19 , Alt2=20, (Position of Alt) , Alt3 not used.

    Public Sub New()
        ' Bounds 0 to 3 let the alternative number be used directly as the index; C(0) stays
        ' Nothing.
        ReDim C(0 To 3)
        C(1) = New CostAltClass()
        C(2) = New CostAltClass()
        C(3) = New CostAltClass()

    End Sub

End Class
''' <summary>
''' Cost inputs for one alternative. Each value with a matching _Sort string keeps its unit
''' label there for display.
''' </summary>
Public Class CostAltClass

    Public Servicekostnad As Single ' [kr]
    Public Hyreskostnad As Single '[kr]
    ''' <summary>
    ''' Not allocated here; it is Nothing until a caller ReDims it.
    ''' </summary>
    Public Energibehov() As Single ' Den behövliga energin för varje ämne.ÄR INDEXERAT
    Public NumberOfDays As Long
    Public Riskkostnader As Single

    Public Budget As Single = 25000000
    Public Budget_Sort As String = "[kr]"

    ''' <summary>
    ''' Percent stored as 0 to 100, so 60 means 60 % and must be divided by 100 before use as a
    ''' fraction.
    ''' </summary>
    Public UpparbetadeKostnader As Single = 60 '' 100 =%
    Public UpparbetadeKostnader_Sort As String = "[%]"

    ''' <summary>
    ''' Same percent scale: 5 means 5 %, or 0.05 as a rate.
    ''' </summary>
    Public Kalkylränta As Single = 5 '100 =%
    Public Kalkylränta_Sort As String = "[%]"

    Public ExtrakostnaderFörEtablering As Single = 20000 '/ vecka
    Public ExtrakostnaderFörEtablering_Sort As String = "[kr/vecka]"

    Public ByteAvSkadatMaterial As Single = 0 ' kr
    Public ByteAvSkadatMaterial_Sort As String = "[kr]"

    Public Ev_hyresbortfall As Single = 0 ' kr / vecka
    Public Ev_hyresbortfall_Sort As String = "[kr/vecka]"

    Public Ev_viteskostnad As Single = 250000 ' kr / vecka
    Public Ev_viteskostnad_Sort As String = "[kr/vecka]"

    Public Etableringskostnad As Single = 40000 ' kr 
    Public Etableringskostnad_Sort As String = "[kr]"

    ''' <summary>
    ''' Charged per day, while the establishment, lost rent and penalty costs are per week, so
    ''' one of them must be converted before they are added.
    ''' </summary>
    Public HyraPerDag As Single = 500 ' kr / dygn
    Public HyraPerDag_Sort As String = "[kr/dygn]"

    Public AvEtableringskostnad As Single = 20000 ' kr 
    Public AvEtableringskostnad_Sort As String = "[kr]"

    Public energikostnad_el As Single = 1.1 ' kr/kWh
    Public energikostnad_el_Sort As String = "[kr/kWh]"

    Public energikostnad_fjärrvärme As Single = 0.6 ' kr/kWh
    Public energikostnad_fjärrvärme_Sort As String = "[kr/kWh]"

    Public energikostnad_gas As Single = 0 ' kr/kWh
    Public energikostnad_gas_Sort As String = "[kr/kWh]"

    Public energikostnad_olja As Single = 0 ' kr/kWh
    Public energikostnad_olja_Sort As String = "[kr/kWh]"

    Public energikostnad_annat As Single = 0 ' kr/kWh
    Public energikostnad_annat_Sort As String = "[kr/kWh]"

    Public ProvisoriskaTätningar As Single = 50000
    Public ProvisoriskaTätningar_Sort As String = "[kr]"

    Public FörbättringAvMaterial As Single = 0
    Public FörbättringAvMaterial_Sort As String = "[kr]"

    Public WPS As Single = 0

    Public MätningAvTorkmiljöMaterialfukt As Single = 100
    Public MätningAvTorkmiljöMaterialfukt_Sort As String = "[kr/dag]"

    Public Fuktronder As Single = 100
    Public Fuktronder_Sort As String = "[kr/dag]"

End Class
