Public Class Fuktgenerering_class
    '------------------------------
    'Parametervärden att tänka på:
    'Tjocklek
    'Materialkonstanter
    '------------------------------


    'Materialegenskaper:
    Dim Dv As Double = Dva
    Dim deltaC As Double = 0.01
    Dim deltaX As Double = fuktighetLuft
    Dim area As Double = 10
    Public Temp_Sida_1 As Double = 20    '[C]
    Public Fukt_Sida_1 As Double = 40    '[RH %] Fuktigheten på Sida 1 (Ute) 
    Public Temp_Sida_2 As Double = 20    '[C]
    Public Fukt_Sida_2 As Double = 40    '[RH %] Fuktigheten på Sida 2 (Inne) 

    Public Temp_DX As Double = 20
    Public StartValFukt_1 As Double = 100
    Public StartValFukt_2 As Double = 100
    Public AntalElement As Integer = nSkikt 'Primär
    ''' <summary>
    ''' Holds points 0 to nSkikt with both wall faces included, so AntalElement must not exceed
    ''' nSkikt.
    ''' </summary>
    Public Element(nSkikt) As Skikt_Class
    Public Tjocklek_Skikt As Double
    Public Tjocklek_Tot As Double
    Public Rv As Double = 461.5		      'Ånggaskonstanten för vatten					[J/kgK] Ursprungligen kallad för R enligt BOK
    Public råv As Double = 0.65
    Public vct As Double = 0.5
    Public Mw As Double = 0.01801528	      'Vattnets molvikt								[kg/mol]
    Public R As Double = 8.3145		      'Allmänna gaskonstanten						[J/(molK)]


    Public Sub SättStartvärden(Tjocklek_Tot_IN As Double, Temp_Sida_1_IN As Double, Fukt_Sida_1_IN As Double, Temp_Sida_2_IN As Double, Fukt_Sida_2_IN As Double, rå As Double)
        Tjocklek_Tot = Tjocklek_Tot_IN
        ' Distance between points, e.g. 230 / 10 = 23, which Luft_Mat treats as millimetres.
        Tjocklek_Skikt = Tjocklek_Tot_IN / AntalElement
        Temp_Sida_1 = Temp_Sida_1_IN
        Temp_Sida_2 = Temp_Sida_2_IN

        Temp_DX = Temp_Sida_2 - Temp_Sida_1
        Dim Temp_PerElement As Double = Temp_DX / AntalElement
        Dim Fukt_PerElement As Double
        Dim Mängdvatten_Sida_1 As Double = Fukt_Sida_1_IN * rå
        Dim Mängdvatten_Sida_2 As Double = Fukt_Sida_2_IN * rå
        ' Water amount is RH times rå, e.g. 40 * 75 = 3000, spread linearly from side 1 to side 2.
        Dim Mängdvatten_PerElement As Double = (Mängdvatten_Sida_2 - Mängdvatten_Sida_1) / AntalElement
        Fukt_PerElement = (Fukt_Sida_2_IN - Fukt_Sida_1_IN) / AntalElement
        ' Runs AntalElement + 1 times so the last point gets the side 2 values.
        For i = 0 To AntalElement
            ' Existing points are reused on repeated calls.
            If Element(i) Is Nothing Then Element(i) = New Skikt_Class
            Element(i).Temp = Temp_Sida_1 + i * Temp_PerElement
            Element(i).Fukt = Fukt_Sida_1_IN + i * Fukt_PerElement
            Element(i).MängdvattenPerM2 = Mängdvatten_Sida_1 + i * Mängdvatten_PerElement
        Next

    End Sub

    Sub Simulering()
        ' Förste körningen görs med antalet element satt till 10
        '       Tjocklek på alla lager är 230mm
        '       Ursprungliga temperaturen var 20 grader inne och ute.
        'sätt startvärden
        SättStartvärden(230, 20, 40, 20, 40, 75)
        For i = 0 To 100
            CalcOneTimeStep()
        Next
    End Sub

    '------------------------------
    'Simuleringsvärden:
    Public Sub CalcOneTimeStep()

    End Sub


    Public Function Luft_Mat(pv0 As Double, pv1 As Double, T0 As Double) As Double
        '------------------------------
        'Konstanter: Rv * (T0 + 273) = T0Kelvin. Rv är vattenångans gaskonstant och pv = lufttryck
        'Vattenångans gaskonstant (Rv)       461,5 Joule per kilo vatten per Kelvin
        Dim rhov0 = pv0 / (Rv * (T0 + 273))
        Dim rhov1 = pv1 / (Rv * (T0 + 273))
        Dim deltapv = rhov1 - rhov0 'Differensen mellan yttöre och inre mängden vatten i lufttrycklägend
        Dim Dv As Double = Dva
        '────────────────────────────────────────────
        'I = -Dv * delta(pv)/delta(x)
        'delta(pv)/delta(x) = Differensen mellan inre och yttre trycket i pascal, delat med avståndet mellan (i meter)
        'I = pascal/meter
        Dim Flöde As Double
        ' Tjocklek_Skikt stays 0 until SättStartvärden has run, so call that first.
        Dim Tjocklek_Skikt_Meter As Double = Tjocklek_Skikt / 1000 'Tjocklek_Skikt/1000 = skikt i meter
        Flöde = -Dv * deltapv / Tjocklek_Skikt_Meter
        Luft_Mat = Flöde
    End Function

    Public Sub Test()
        'Ett målmedvetet försök till ånggenomdiffusion
        Dim Temperatur As Double = 20
        Dim ProccentMättning As Double
        Dim PsatT As Double
        PsatT = ProccentMättning * Psat(Temperatur) 'Mängden vatten där luften är 100% mättad
        '--------
        'Beräkna ångdiffusionsflödet.
        '--------

    End Sub

    Public Function Psat(Temp As Double) As Double
        ' MÄNGDEN VATTEN DÄR LUFTEN ÄR 100 % MÄTTAD

    End Function

    Public Function ångdiffusionsflödet(Yi As Double, Dxi As Double, rå As Double) As Double
        Dim gi As Double
        ' With Double division, a zero Yi or rå gives infinity or NaN, not an exception.
        gi = Dxi / Yi / rå
        Return gi
    End Function
    Const Dva = 0.0000000001
    Const deltaXa = 0.02
    Const deltaT = 3600 '1 timme
    Const totalTid = 2592000 '30 dagar
    Const nSkikt = 10
    Const fuktighetLuft = 0.2
    Const fuktighetStart = 0.9


    Public Sub Main()
        Dim Skikt(nSkikt) As Double
        ' Only layers 0 to 9 are simulated, and layer 0 faces the air.
        For i As Integer = 0 To 9
            Skikt(i) = fuktighetStart
        Next

        Dim potential As Double

        ' Runs 721 hourly steps, from 0 to 2592000 seconds inclusive.
        For tids_Index = 0 To totalTid Step deltaT
            For x_Index = 0 To 9
                If x_Index = 0 Then
                    potential = Skikt(x_Index) - fuktighetLuft
                Else
                    ' Layers are updated in place, so each layer compares against its neighbour as
                    ' already updated in this step.
                    potential = Skikt(x_Index) - Skikt(x_Index - 1)
                End If

                ' With deltaX at 0.2 the factor is 1e-10 / 0.2 * 3600 = 1.8e-6, so the first step
                ' takes 0.7 * 1.8e-6 from layer 0.
                Skikt(x_Index) -= Dv * (potential / deltaX) * deltaT

                ' Keeps moisture from going negative.
                If Skikt(x_Index) < 0 Then
                    Skikt(x_Index) = 0
                End If
            Next

            ' Reports every 86400 s for days 0 to 30, and day 0 already includes one step.
            If tids_Index Mod (deltaT * 24) = 0 Then
                Console.WriteLine("Dag " & (tids_Index / (deltaT * 24)) & ":")
                For ds_index = 0 To 9
                    ' Shown as percent, e.g. 0.9 becomes 90%.
                    Console.WriteLine(" Skikt " & (ds_index + 1) & ": " & Math.Round(Skikt(ds_index) * 100, 2) & "%")
                Next
                Console.WriteLine()
            End If
        Next

        Console.WriteLine("Simulering avslutad.")
    End Sub


End Class
