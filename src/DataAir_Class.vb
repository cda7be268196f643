''' <summary>
''' Holds a table of air viscosity values by temperature and a few air-pressure helpers. The
''' parallel arrays are filled one row at a time by SetData_1, which SetAll calls with built-in rows
''' in ascending temperature. Index 0 of each array is left unused, so rows run from 1 to Counter.
''' DynamicViscosity_yPas reads the table by linear interpolation, and CopyOf, Savedata and
''' LoadFormFileString copy, write and read the same arrays, the last two through the shared GS
''' store. The saturation and dry-air pressure functions do not use the table and work in mbar.
''' </summary>
Public Class DataAir_Class

    ' Air temp[C],
    ' Dynamic viscosity * 10^5 , Kinematic viscosity * 10^−6 

    Public Version As String = "1.1" 'Ändra om strukturen ändras
    ''' <summary>
    ''' Number of filled rows; every Data_ array holds its rows at indices 1 to Counter.
    ''' </summary>
    Public Counter As Integer
    ''' <summary>
    ''' Temperatures in °C, kept in ascending order because DynamicViscosity_yPas relies on that
    ''' order to find the bracketing rows.
    ''' </summary>
    Public Data_AirTemp() As Double
    ''' <summary>
    ''' Each viscosity array is parallel to Data_AirTemp, so element i belongs to temperature
    ''' Data_AirTemp(i).
    ''' </summary>
    Public Data_DynamicViscosity_yPas() As Double ' Data_DynamicViscosity_yPas() * 10^5
    Public Data_DynamicViscosity_cP() As Double ' Data_DynamicViscosity_cP() * 10^5
    Public Data_DynamicViscosity_lbf() As Double ' Data_DynamicViscosity_lbf() * 10^5
    Public Data_DynamicViscosity_lbm() As Double ' Data_DynamicViscosity_lbm() * 10^5
    Public Data_KinematicViscosity_cSt() As Double ' Data_KinematicViscosity_cSt() Data * 10^−6 
    Public Data_KinematicViscosity_ft2() As Double ' Data_KinematicViscosity_ft2() Data * 10^−6 

    Public Sub New()

        ' Filling the built-in table here lets a new instance answer lookups without a load step.
        SetAll()

    End Sub
    ''' <summary>
    ''' Resets Counter and clears only element 0 of each array; array lengths and rows 1 onward are
    ''' left as they were. The arrays must already exist, which the constructor's SetAll ensures.
    ''' </summary>
    Public Sub Zero()
        Counter = 0
        For i = 0 To 0
            Data_AirTemp(i) = 0
            Data_DynamicViscosity_yPas(i) = 0
            Data_DynamicViscosity_cP(i) = 0
            Data_DynamicViscosity_lbf(i) = 0
            Data_DynamicViscosity_lbm(i) = 0
            Data_KinematicViscosity_cSt(i) = 0
            Data_KinematicViscosity_ft2(i) = 0

        Next
    End Sub
    ''' <summary>
    ''' Walks GS.Part from Index, matching each entry's Name, and each Load_ helper returns the
    ''' index after what it consumed. Returns the index of the "End Block DataAir" entry, or 0 if
    ''' GS.Part is Nothing or the list ends without that marker.
    ''' </summary>
    Public Function LoadFormFileString(Index As Integer) As Integer
        If GS.Part IsNot Nothing Then
            Zero()
            Dim EndIndex As Integer = GS.Maxindex
            While (Index < GS.Nr And Index <= EndIndex)
                Select Case GS.Part(Index).Name

                    Case "Counter" : Index = Load_Var_D(Index, Counter)

                    Case "Data_AirTemp" : Index = Load_Array_1_D(Index, Data_AirTemp)
                    Case "Data_DynamicViscosity_yPas" : Index = Load_Array_1_D(Index, Data_DynamicViscosity_yPas)

                    Case "Data_DynamicViscosity_cP" : Index = Load_Array_1_D(Index, Data_DynamicViscosity_cP)
                    Case "Data_DynamicViscosity_lbf" : Index = Load_Array_1_D(Index, Data_DynamicViscosity_lbf)
                    Case "Data_DynamicViscosity_lbm" : Index = Load_Array_1_D(Index, Data_DynamicViscosity_lbm)
                    Case "Data_KinematicViscosity_cSt" : Index = Load_Array_1_D(Index, Data_KinematicViscosity_cSt)
                    Case "Data_KinematicViscosity_ft2" : Index = Load_Array_1_D(Index, Data_KinematicViscosity_ft2)
                    Case "End Block DataAir" : Return Index
                    ' Unknown names are reported and skipped by one entry so the loop keeps
                    ' advancing.
                    Case Else
                        MsgBox("Cant find Name = " & GS.Part(Index).Name)
                        Index += 1

                End Select
            End While

        End If
        Return (0)
    End Function

    ''' <summary>
    ''' Appends this table to GS.All between START and END lines carrying the same tag built from
    ''' GS.BlockId. An exception is shown in a message box rather than raised, so GS.All can be left
    ''' holding a partial block.
    ''' </summary>
    Public Sub Savedata(Name As String)
        Try

            Dim Str As String
            Str = "FuktProduktion:" & GS.BlockId
            GS.All &= "<Block:" & Str & ">START</>" & vbNewLine

            GS.All &= Save_Var_S("Version", Version, -1, -1)
            GS.All &= Save_Var_D("Counter", Counter, -1, -1)
            GS.All &= Save_Array_1_D("Data_AirTemp", Data_AirTemp)

            GS.All &= Save_Array_1_D("Data_DynamicViscosity_yPas", Data_DynamicViscosity_yPas)
            GS.All &= Save_Array_1_D("Data_DynamicViscosity_cP", Data_DynamicViscosity_cP)
            GS.All &= Save_Array_1_D("Data_DynamicViscosity_lbf", Data_DynamicViscosity_lbf)
            GS.All &= Save_Array_1_D("Data_DynamicViscosity_lbm", Data_DynamicViscosity_lbm)
            GS.All &= Save_Array_1_D("Data_KinematicViscosity_cSt", Data_KinematicViscosity_cSt)
            GS.All &= Save_Array_1_D("Data_KinematicViscosity_ft2", Data_KinematicViscosity_ft2)
            GS.All &= "<Block:" & Str & ">END</>" & vbNewLine
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' ReDim without Preserve gives fresh zeroed arrays sized to Source.Counter, then rows 1 to
    ''' Counter are copied, so element 0 ends as 0. Each Source array needs at least Counter + 1
    ''' elements.
    ''' </summary>
    Public Sub CopyOf(Source As DataAir_Class)
        Counter = Source.Counter
        ReDim Data_AirTemp(0 To Counter)
        ReDim Data_DynamicViscosity_yPas(0 To Counter)
        ReDim Data_DynamicViscosity_cP(0 To Counter)
        ReDim Data_DynamicViscosity_lbf(0 To Counter)
        ReDim Data_DynamicViscosity_lbm(0 To Counter)
        ReDim Data_KinematicViscosity_cSt(0 To Counter)
        ReDim Data_KinematicViscosity_ft2(0 To Counter)

        For i = 1 To Counter
            Data_AirTemp(i) = Source.Data_AirTemp(i)
            Data_DynamicViscosity_yPas(i) = Source.Data_DynamicViscosity_yPas(i)
            Data_DynamicViscosity_cP(i) = Source.Data_DynamicViscosity_cP(i)
            Data_DynamicViscosity_lbf(i) = Source.Data_DynamicViscosity_lbf(i)
            Data_DynamicViscosity_lbm(i) = Source.Data_DynamicViscosity_lbm(i)
            Data_KinematicViscosity_cSt(i) = Source.Data_KinematicViscosity_cSt(i)
            Data_KinematicViscosity_ft2(i) = Source.Data_KinematicViscosity_ft2(i)

        Next
    End Sub

    Public Function LoadData(StartIndex As Integer) As Integer
        If GS.Part IsNot Nothing Then
            Dim EndIndex As Integer
            Dim Index As Integer
            Index = StartIndex
            EndIndex = GS.Part.Count
            Dim Name As String
            While (Index < GS.Nr And Index <= EndIndex)
                Name = GS.Part(Index).Name
                Index += 1
            End While

        End If
        Return 0 'Error
    End Function

    ''' <summary>
    ''' Appends one row: Counter grows by one and ReDim Preserve extends each array while keeping
    ''' earlier rows, so all seven stay the same length. After Counter = 0 the first call writes
    ''' index 1.
    ''' </summary>
    Public Sub SetData_1(TempIn As Double,
                 yPas As Double,
                 cP As Double,
                 lbf As Double,
                 lbm As Double,
     cSt As Double,
     ft2 As Double)
        Counter += 1
        ReDim Preserve Data_AirTemp(0 To Counter)
        Data_AirTemp(Counter) = TempIn
        ReDim Preserve Data_DynamicViscosity_yPas(0 To Counter)
        Data_DynamicViscosity_yPas(Counter) = yPas
        ReDim Preserve Data_DynamicViscosity_cP(0 To Counter)
        Data_DynamicViscosity_cP(Counter) = cP
        ReDim Preserve Data_DynamicViscosity_lbf(0 To Counter)
        Data_DynamicViscosity_lbf(Counter) = lbf
        ReDim Preserve Data_DynamicViscosity_lbm(0 To Counter)
        Data_DynamicViscosity_lbm(Counter) = lbm
        ReDim Preserve Data_KinematicViscosity_cSt(0 To Counter)
        Data_KinematicViscosity_cSt(Counter) = cSt
        ReDim Preserve Data_KinematicViscosity_ft2(0 To Counter)
        Data_KinematicViscosity_ft2(Counter) = ft2
    End Sub
    ''' <summary>
    ''' Resetting Counter first makes SetData_1 write from index 1 again, giving 32 rows from -75 to
    ''' 1100 °C in ascending order.
    ''' </summary>
    Public Sub SetAll()

        Counter = 0
        'Air temp[C],
        '            Data * 10^5 [Pa * s], 
        '                   [cP],        
        '                   [lbf * s / ft²], 
        '                   [lb / ft * s], 
        '   Data * 10^−6 [m² / s], 
        '            [Ft²  / s], 
        SetData_1(-75, 13.18, 0.01318, 0.2753, 0.03188, 7.4, 0.796)

        SetData_1(-50, 14.56, 0.01456, 0.3041, 0.03523, 9.22, 0.992)
        SetData_1(-25, 15.88, 0.01588, 0.3317, 0.03842, 11.18, 1.203)
        SetData_1(-15, 16.4, 0.0164, 0.3425, 0.03966, 12.01, 1.292)
        SetData_1(-10, 16.65, 0.01665, 0.3477, 0.04028, 12.43, 1.338)
        SetData_1(-5, 16.9, 0.0169, 0.353, 0.04089, 12.85, 1.383)
        SetData_1(0, 17.15, 0.01715, 0.3582, 0.04149, 13.28, 1.43)
        SetData_1(5, 17.4, 0.0174, 0.3633, 0.04209, 13.72, 1.477)
        SetData_1(10, 17.64, 0.01764, 0.3685, 0.04268, 14.16, 1.524)
        SetData_1(15, 17.89, 0.01789, 0.3735, 0.04327, 14.61, 1.573)
        SetData_1(20, 18.13, 0.01813, 0.3786, 0.04385, 15.06, 1.621)
        SetData_1(25, 18.37, 0.01837, 0.3836, 0.04443, 15.52, 1.671)
        SetData_1(30, 18.6, 0.0186, 0.3885, 0.045, 15.98, 1.72)
        SetData_1(40, 19.07, 0.01907, 0.3983, 0.04614, 16.92, 1.822)
        SetData_1(50, 19.53, 0.01953, 0.408, 0.04725, 17.88, 1.925)
        SetData_1(60, 19.99, 0.01999, 0.4175, 0.04835, 18.86, 2.03)
        SetData_1(80, 20.88, 0.02088, 0.4361, 0.05051, 20.88, 2.248)
        SetData_1(100, 21.74, 0.02174, 0.4541, 0.0526, 22.97, 2.473)
        SetData_1(125, 22.79, 0.02279, 0.476, 0.05513, 25.69, 2.765)
        SetData_1(150, 23.8, 0.0238, 0.4971, 0.05758, 28.51, 3.069)
        SetData_1(175, 24.78, 0.02478, 0.5176, 0.05995, 31.44, 3.384)
        SetData_1(200, 25.73, 0.02573, 0.5374, 0.06225, 34.47, 3.71)
        SetData_1(225, 26.66, 0.02666, 0.5567, 0.06448, 37.6, 4.047)
        SetData_1(300, 29.28, 0.02928, 0.6115, 0.07083, 47.54, 5.117)
        SetData_1(400, 32.87, 0.03287, 0.6865, 0.07952, 63.82, 6.869)
        SetData_1(500, 35.47, 0.03547, 0.7409, 0.08581, 77.72, 8.366)
        SetData_1(600, 38.25, 0.03825, 0.7988, 0.09252, 94.62, 10.19)
        SetData_1(700, 40.85, 0.04085, 0.8532, 0.09883, 112.6, 12.12)
        SetData_1(800, 43.32, 0.04332, 0.9047, 0.1048, 131.7, 14.17)
        SetData_1(900, 45.66, 0.04566, 0.9535, 0.1104, 151.7, 16.33)
        SetData_1(1000, 47.88, 0.04788, 1, 0.1158, 172.7, 18.59)
        SetData_1(1100, 50.01, 0.05001, 1.045, 0.121, 194.6, 20.95)

    End Sub

    ''' <summary>
    ''' Finds the first row hotter than Temperature and interpolates linearly between it and the row
    ''' before, in the table's scaled units. Example: 22 °C stops at 25 °C (i = 12), t = (22 - 20) /
    ''' 5 = 0.4, A = 18.37 - 18.13 = 0.24, result 18.13 + 0.096 = 18.226.
    ''' </summary>
    Public Function DynamicViscosity_yPas(Temperature As Double) As Double
        For i = 1 To Counter
            If Data_AirTemp(i) > Temperature Then
                ' Exactly -75 °C passes this check, because the search stops at -50 °C and t comes
                ' out 0.
                If i = 1 Then Return -9999

                ' Data_AirTemp(i - 1)  ;0
                ' Temperature ;X

                Dim t = ((Temperature - Data_AirTemp(i - 1)) / (Data_AirTemp(i) - Data_AirTemp(i - 1)))
                Dim A = Data_DynamicViscosity_yPas(i) - Data_DynamicViscosity_yPas(i - 1)
                Dim B = Data_DynamicViscosity_yPas(i - 1) + A * t

                Return B

            End If
        Next
        ' Returned when Temperature is below the first row (-75 °C) or at or above the last
        ' row (1100 °C), so callers must check for it.
        Return -9999
    End Function

    ''' <summary>
    ''' Used by PressureOfDryAir after conversion to mbar.
    ''' </summary>
    Function P0() As Double
        ' Pressure (absolute) [Pa]
        Return 1000 * 100.0
    End Function
    Function T0() As Double
        Return 0.0
    End Function
    Function STP() As Double

        ' 1.2754 kg/m3 at a temperature of 273.15 K = 0 °C
        Return 1.2754
    End Function
    Function NIST() As Double
        Return 1.2923
    End Function
    Function SATP() As Double
        Return 1.1684
    End Function
    Function Dens_This() As Double
        Return 1.35
    End Function
    ''' <summary>
    ''' Computes 6.1078 * 10^(7.5 T / (T + 237.3)) in mbar for T in °C. Example: T = 20 gives
    ''' exponent 150 / 257.3 = 0.583, 10^0.583 = 3.83, result about 23.4 mbar, and T = 0 gives
    ''' exactly 6.1078. T = -237.3 divides by zero.
    ''' </summary>
    Public Function SaturationPressure(Temp As Double) As Double
        Dim Constant1 As Double = 6.1078 '  mbar 
        Dim Exponent1 As Double = 7.5 * Temp
        Dim ExponentAdd As Double = (Temp + 237.3)
        Dim Exponent2 As Double = Exponent1 / ExponentAdd ' %0 < Temp < 100 %
        Dim Factor As Double = Constant1 * (10.0 ^ Exponent2)
        Return (Factor)
    End Function
    ''' <summary>
    ''' Scales the saturation pressure linearly by RH: RH = 0.5 at 20 °C gives about 11.7 mbar, and
    ''' RH = 1 returns the saturation value itself.
    ''' </summary>
    Public Function SaturationVaporPressure(Temp As Double, RH As Double) As Double
        Dim F As Double = SaturationPressure(Temp) * RH
        Return (F)
    End Function
    ''' <summary>
    ''' The barometric term is constant, so only the vapor pressure varies with Temp and RH.
    ''' Example: 20 °C and RH = 0.5 give 1000 - 11.7 = 988.3 mbar.
    ''' </summary>
    Public Function PressureOfDryAir(Temp As Double, RH As Double) As Double
        Dim Fall As Double = 0.0
        Dim Pa As Double = 0.0
        ' The relation of water vapor content (g) and water vapor pressure (P) in the air are estimated in the following equation: 
        ' g = {0.622 Pv]/ [Pa-Pv]
        ' Where, g, kg/kg, Pv is pressure of vapor in the air, Pa is the barometer. 
        Dim Pv As Double = SaturationVaporPressure(Temp, RH)

        ' Dividing by 100 turns Pa into hPa, which equals mbar, the unit SaturationPressure
        ' returns, so both terms share a unit.
        Pa = P0() / 100.0
        Return Pa - Pv
    End Function
    Public Function Density_Exc(Temp As Double, RH As Double) As Double

        Dim Result As Double
        Dim Ekv_Temperature As Double = Temp
        Result = 0.0

        Return Result
    End Function

End Class
