''' <summary>
''' Calc works through the steps of a concrete moisture estimate, holding every result in local
''' variables. Its last part picks a factor from Vct, multiplies that factor by the square of A to
''' get K, then adjusts K for a low or high H and a large C.
''' </summary>
Public Class MoisterFromConcrete_Class
    Sub Calc()
        '%The Structural Designers Handbook 
        '%Concrete page 9.6


        Dim Hr_fuktmängd As Double
        Dim kg_H20_Per_M2 As Double

        Dim Betongtjocklek_cm As Double
        Dim Betongtäthet_kg_Per_M3 As Double
        Dim Betongtjocklek_Reel_cm As Double
        Dim Betongtjocklek_Perfekt_cm As Double

        Dim kg_H2O_Per_kg_Betong As Double
        Dim Vattenmängd1_kg_M2 As Double
        Dim Krympning_mm_Per_M As Double
        Dim Vattengent_Betong_mm_Per_M As Double
        Dim Vattenmängd2_kg_M2 As Double
        Dim Vattenmängd3_kg_M2 As Double
        Dim Vattenmängd_Total_kg As Double
        Dim Vatten_kg As Double
        Dim Cement_kg As Double
        Dim Ballast_kg As Double
        Dim Vatten_Ballast As Double
        Dim Vct As Double
        Dim A, H, B, C, K As Double

        '## Förhållande av mängd vatten i betong
        Hr_fuktmängd = (kg_H2O_Per_kg_Betong - Vattenmängd1_kg_M2) / Vattenmängd1_kg_M2 * 100
        Betongtjocklek_Reel_cm = (kg_H2O_Per_kg_Betong - Vattenmängd2_kg_M2) / kg_H2O_Per_kg_Betong * 100
        Betongtjocklek_Perfekt_cm = Betongtjocklek_cm
        Vattengent_Betong_mm_Per_M = (Vattenmängd_Total_kg - kg_H2O_Per_kg_Betong) / kg_H2O_Per_kg_Betong * 100
        kg_H20_Per_M2 = Vattenmängd3_kg_M2
        Krympning_mm_Per_M = Vatten_kg / Cement_kg
        Vatten_Ballast = Vatten_kg / Ballast_kg
        A = 50
        H = 20
        B = 50
        ' Exact Double equality, so only Vct values exactly equal to 0.4, 0.5 or 0.6 set the
        ' factor; any other value leaves the factor, and so K, at 0.
        If Vct = 0.4 Then Betongtäthet_kg_Per_M3 = 2
        If Vct = 0.5 Then Betongtäthet_kg_Per_M3 = 3.5
        If Vct = 0.6 Then Betongtäthet_kg_Per_M3 = 5
        ' With A at 50 and Vct 0.5, K = 3.5 × 2500 = 8750; H at 20 triggers neither multiplier,
        ' and C stays 0, so no division applies.
        K = Betongtäthet_kg_Per_M3 * A ^ 2
        If H < 10 Then K = K * 1.5
        If H > 70 Then K = K * 1.2
        If C > 100 Then K = K / 1.2

    End Sub
End Class
