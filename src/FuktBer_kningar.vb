' A humidity calculator form that links five values: temperature, relative humidity, vapour
' content (Ånghalt), X and air density. Each calculate button reads all five text boxes through
' DVal, resets their colours to white, derives some values through CLIMATE and writes them back
' with one decimal. Derived boxes turn light green and the boxes used as input turn yellow.
' FuktShow.Data(0) keeps the boxes and colours between openings of the form: Load restores them
' and FormClosing saves them. Slots 1 to 5 act as memories that the Spara and Visa buttons write
' and read back.
Imports EKUB.ModuleMain

Public Class FuktBeräkningar_Form
    Dim cpl As Double = 1.006 ' specifika värme kaopaciteten (kJ/kg*K)
    Dim cv As Double = 4.18 'specifika värme kaopaciteten vatten
    Dim cpå As Double = 1.86 ' specifika värme kaopaciteten (kJ/kg*K)
    Dim r0 As Double = 2500 'förångnings värmet vid 0grader C(kJ/kg)
    Dim pa As Double = 1013

    ''' <summary>
    ''' Derives density and vapour content from temperature and RH, then X as their quotient. The
    ''' Ånghalt, X and density values read from the boxes are overwritten before use. A zero density
    ''' gives a Double Infinity or NaN rather than an exception. Example: Ånghalt 10 and density 1.2
    ''' give X = 8.333, shown as 8.3.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'Beräkna X
        Dim Temp As Double = DVal(TextBox_Temp.Text)
        Dim RH As Double = DVal(TextBox_RH.Text)
        Dim Ånghalt As Double = DVal(TextBox_Ånghalt.Text)
        Dim X As Double = DVal(TextBox_X.Text)
        Dim Density As Double = DVal(TextBox_Densitet.Text)

        ' Every box is set to white first, so only the boxes marked below keep a colour and
        ' leftovers from an earlier calculation disappear.
        TextBox_Temp.BackColor = Color.White
        TextBox_RH.BackColor = Color.White
        TextBox_Ånghalt.BackColor = Color.White
        TextBox_X.BackColor = Color.White
        TextBox_Densitet.BackColor = Color.White


        Density = CLIMATE.Get_AirDensity(Temp)
        Ånghalt = CLIMATE.Get_Ånghalt(Temp, RH)
        X = Ånghalt / Density

        TextBox_Ånghalt.Text = Format(Ånghalt, "0.0")
        TextBox_Densitet.Text = Format(Density, "0.0")
        TextBox_X.Text = Format(X, "0.0")

        TextBox_Ånghalt.BackColor = Color.LightGreen
        TextBox_Densitet.BackColor = Color.LightGreen
        TextBox_X.BackColor = Color.LightGreen

        ' Yellow marks the inputs this result came from, and that colour is saved with the values
        ' in the memory slots.
        TextBox_Temp.BackColor = Color.Yellow
        TextBox_RH.BackColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' Multiplies the X and density already in the boxes and makes no CLIMATE call, so density must
    ''' be filled in first, for example by the density button. Temperature and RH are read but not
    ''' used. Example: X 8.0 and density 1.2 give 9.6. The inputs are the one-decimal texts, so
    ''' rounding from earlier steps carries into the result.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'Beräkna Ånghalt
        Dim Temp As Double = DVal(TextBox_Temp.Text)
        Dim RH As Double = DVal(TextBox_RH.Text)
        Dim Ånghalt As Double = DVal(TextBox_Ånghalt.Text)
        Dim X As Double = DVal(TextBox_X.Text)
        Dim Density As Double = DVal(TextBox_Densitet.Text)

        TextBox_Temp.BackColor = Color.White
        TextBox_RH.BackColor = Color.White
        TextBox_Ånghalt.BackColor = Color.White
        TextBox_X.BackColor = Color.White
        TextBox_Densitet.BackColor = Color.White

        Ånghalt = X * Density


        TextBox_Ånghalt.Text = Format(Ånghalt, "0.0")


        TextBox_Ånghalt.BackColor = Color.LightGreen

        TextBox_X.BackColor = Color.Yellow
        TextBox_Densitet.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Takes X from CLIMATE.Get_X_LarsFukt instead of dividing vapour content by density, then
    ''' derives Ånghalt as X times the computed density. The colours it sets match the X
    ''' calculation: three derived boxes are green and temperature and RH are yellow.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        'Beräkna Ånghalt , relativa fuktigheten är känd
        Dim Temp As Double = DVal(TextBox_Temp.Text)
        Dim RH As Double = DVal(TextBox_RH.Text)
        Dim Ånghalt As Double = DVal(TextBox_Ånghalt.Text)
        Dim X As Double = DVal(TextBox_X.Text)
        Dim Density As Double = DVal(TextBox_Densitet.Text)

        TextBox_Temp.BackColor = Color.White
        TextBox_RH.BackColor = Color.White
        TextBox_Ånghalt.BackColor = Color.White
        TextBox_X.BackColor = Color.White
        TextBox_Densitet.BackColor = Color.White


        Density = CLIMATE.Get_AirDensity(Temp)
        X = CLIMATE.Get_X_LarsFukt(Temp, RH)
        Ånghalt = X * Density


        TextBox_Ånghalt.Text = Format(Ånghalt, "0.0")

        TextBox_Densitet.Text = Format(Density, "0.0")
        TextBox_X.Text = Format(X, "0.0")

        TextBox_Ånghalt.BackColor = Color.LightGreen
        TextBox_Densitet.BackColor = Color.LightGreen
        TextBox_X.BackColor = Color.LightGreen

        TextBox_Temp.BackColor = Color.Yellow
        TextBox_RH.BackColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' Treats temperature and X as known. It computes density, then Ånghalt = X × density, then RH
    ''' from temperature and Ånghalt.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' X är känd
        ' Beräkna RH
        Dim Temp As Double = DVal(TextBox_Temp.Text)
        Dim RH As Double = DVal(TextBox_RH.Text)
        Dim Ånghalt As Double = DVal(TextBox_Ånghalt.Text)
        Dim X As Double = DVal(TextBox_X.Text)
        Dim Density As Double = DVal(TextBox_Densitet.Text)

        TextBox_Temp.BackColor = Color.White
        TextBox_RH.BackColor = Color.White
        TextBox_Ånghalt.BackColor = Color.White
        TextBox_X.BackColor = Color.White
        TextBox_Densitet.BackColor = Color.White

        ' Starts False on each click. The value it has after Get_RelHum decides the colour of the
        ' RH box.
        Dim CAlpha_Condens As Boolean = False ' Kolla Om Duggtemp behövs

        Density = CLIMATE.Get_AirDensity(Temp)
        Ånghalt = X * Density
        RH = CLIMATE.Get_RelHum(Temp, Ånghalt, CAlpha_Condens)


        ' The RH colour is set before the block of colours below, and that block leaves RH
        ' untouched. Pink therefore survives when the flag is True, and otherwise RH is light
        ' green.
        If CAlpha_Condens = True Then
            TextBox_RH.BackColor = Color.Pink
        Else
            TextBox_RH.BackColor = Color.LightGreen
        End If

        TextBox_Ånghalt.Text = Format(Ånghalt, "0.0")

        TextBox_Densitet.Text = Format(Density, "0.0")
        TextBox_RH.Text = Format(RH, "0.0")

        TextBox_Ånghalt.BackColor = Color.LightGreen
        TextBox_Densitet.BackColor = Color.LightGreen


        TextBox_Temp.BackColor = Color.Yellow
        TextBox_X.BackColor = Color.Yellow
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Needs only temperature: it writes the density and colours just the temperature and density
    ''' boxes. The other boxes keep their text but have already been reset to white.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        'Beräkna densiteten
        Dim Temp As Double = DVal(TextBox_Temp.Text)
        Dim RH As Double = DVal(TextBox_RH.Text)
        Dim Ånghalt As Double = DVal(TextBox_Ånghalt.Text)
        Dim X As Double = DVal(TextBox_X.Text)
        Dim Density As Double = DVal(TextBox_Densitet.Text)

        TextBox_Temp.BackColor = Color.White
        TextBox_RH.BackColor = Color.White
        TextBox_Ånghalt.BackColor = Color.White
        TextBox_X.BackColor = Color.White
        TextBox_Densitet.BackColor = Color.White

        Density = CLIMATE.Get_AirDensity(Temp)

        TextBox_Densitet.Text = Format(Density, "0.0")


        TextBox_Temp.BackColor = Color.Yellow

        TextBox_Densitet.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' Writes the current texts, parsed back through DVal, and their colours into slot 0, which
    ''' Load reads the next time the form opens. Values are stored as shown, rounded to one decimal.
    ''' </summary>
    Private Sub FuktBeräkningar_Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        FuktShow.Data(0).T = DVal(TextBox_Temp.Text)
        FuktShow.Data(0).RH = DVal(TextBox_RH.Text)
        FuktShow.Data(0).Ånghalt = DVal(TextBox_Ånghalt.Text)
        FuktShow.Data(0).X = DVal(TextBox_X.Text)
        FuktShow.Data(0).Densitet = DVal(TextBox_Densitet.Text)

        FuktShow.Data(0).TC = TextBox_Temp.BackColor
        FuktShow.Data(0).RHC = TextBox_RH.BackColor
        FuktShow.Data(0).ÅnghaltC = TextBox_Ånghalt.BackColor
        FuktShow.Data(0).XC = TextBox_X.BackColor
        FuktShow.Data(0).DensitetC = TextBox_Densitet.BackColor
    End Sub

    ''' <summary>
    ''' Restores slot 0 into the boxes, including the colours that record which values were inputs
    ''' and which were derived.
    ''' </summary>
    Private Sub FuktBeräkningar_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox_Temp.Text = Format(FuktShow.Data(0).T, "0.0")
        TextBox_RH.Text = Format(FuktShow.Data(0).RH, "0.0")
        TextBox_Ånghalt.Text = Format(FuktShow.Data(0).Ånghalt, "0.0")
        TextBox_X.Text = Format(FuktShow.Data(0).X, "0.0")
        TextBox_Densitet.Text = Format(FuktShow.Data(0).Densitet, "0.0")

        TextBox_Temp.BackColor = FuktShow.Data(0).TC
        TextBox_RH.BackColor = FuktShow.Data(0).RHC
        TextBox_Ånghalt.BackColor = FuktShow.Data(0).ÅnghaltC
        TextBox_X.BackColor = FuktShow.Data(0).XC
        TextBox_Densitet.BackColor = FuktShow.Data(0).DensitetC
    End Sub

    ''' <summary>
    ''' Copies the boxes and colours into the given slot, then calls VisaMemmory so the panel for
    ''' that slot lights up and the boxes show the stored copy. Because DVal parses the formatted
    ''' text, a value shown as 8.3 is stored as 8.3 even if it was calculated as 8.333.
    ''' </summary>
    Sub SparaMemmory(Index As Integer)
        FuktShow.Data(Index).T = DVal(TextBox_Temp.Text)
        FuktShow.Data(Index).RH = DVal(TextBox_RH.Text)
        FuktShow.Data(Index).Ånghalt = DVal(TextBox_Ånghalt.Text)
        FuktShow.Data(Index).X = DVal(TextBox_X.Text)
        FuktShow.Data(Index).Densitet = DVal(TextBox_Densitet.Text)

        FuktShow.Data(Index).TC = TextBox_Temp.BackColor
        FuktShow.Data(Index).RHC = TextBox_RH.BackColor
        FuktShow.Data(Index).ÅnghaltC = TextBox_Ånghalt.BackColor
        FuktShow.Data(Index).XC = TextBox_X.BackColor
        FuktShow.Data(Index).DensitetC = TextBox_Densitet.BackColor

        VisaMemmory(Index)
    End Sub

    Private Sub Button_Spara_1_Click(sender As Object, e As EventArgs) Handles Button_Spara_1.Click
        SparaMemmory(1)
    End Sub
    Private Sub Button_Spara_2_Click(sender As Object, e As EventArgs) Handles Button_Spara_2.Click
        SparaMemmory(2)
    End Sub
    Private Sub Button_Spara_3_Click(sender As Object, e As EventArgs) Handles Button_Spara_3.Click
        SparaMemmory(3)
    End Sub

    Private Sub Button_Spara_4_Click(sender As Object, e As EventArgs) Handles Button_Spara_4.Click
        SparaMemmory(4)
    End Sub

    Private Sub Button_Spara_5_Click(sender As Object, e As EventArgs) Handles Button_Spara_5.Click
        SparaMemmory(5)
    End Sub

    ''' <summary>
    ''' Sets all five panels to gray first, so at most one panel is highlighted. The Select has no
    ''' Else, so an index outside 1 to 5 leaves every panel gray. It then loads that slot's values
    ''' and colours into the boxes and replaces what was on screen.
    ''' </summary>
    Sub VisaMemmory(Index As Integer)

        Panel1.BackColor = Color.LightGray
        Panel2.BackColor = Color.LightGray
        Panel3.BackColor = Color.LightGray
        Panel4.BackColor = Color.LightGray
        Panel5.BackColor = Color.LightGray


        Select Case Index
            Case 1
                Panel1.BackColor = Color.LightGreen
            Case 2
                Panel2.BackColor = Color.LightGreen
            Case 3
                Panel3.BackColor = Color.LightGreen
            Case 4
                Panel4.BackColor = Color.LightGreen
            Case 5
                Panel5.BackColor = Color.LightGreen
        End Select
        ' Loading the slot overwrites the current boxes without saving them, so unsaved input is
        ' lost unless it was stored with a Spara button first.
        TextBox_Temp.Text = Format(FuktShow.Data(Index).T, "0.0")
        TextBox_RH.Text = Format(FuktShow.Data(Index).RH, "0.0")
        TextBox_Ånghalt.Text = Format(FuktShow.Data(Index).Ånghalt, "0.0")
        TextBox_X.Text = Format(FuktShow.Data(Index).X, "0.0")
        TextBox_Densitet.Text = Format(FuktShow.Data(Index).Densitet, "0.0")

        TextBox_Temp.BackColor = FuktShow.Data(Index).TC
        TextBox_RH.BackColor = FuktShow.Data(Index).RHC
        TextBox_Ånghalt.BackColor = FuktShow.Data(Index).ÅnghaltC
        TextBox_X.BackColor = FuktShow.Data(Index).XC
        TextBox_Densitet.BackColor = FuktShow.Data(Index).DensitetC
    End Sub
    Private Sub Button_Visa_1_Click(sender As Object, e As EventArgs) Handles Button_Visa_1.Click
        VisaMemmory(1)
    End Sub

    Private Sub Button_Visa_2_Click(sender As Object, e As EventArgs) Handles Button_Visa_2.Click
        VisaMemmory(2)
    End Sub

    Private Sub Button_Visa_3_Click(sender As Object, e As EventArgs) Handles Button_Visa_3.Click
        VisaMemmory(3)
    End Sub

    Private Sub Button_Visa_4_Click(sender As Object, e As EventArgs) Handles Button_Visa_4.Click
        VisaMemmory(4)
    End Sub

    Private Sub Button_Visa_5_Click(sender As Object, e As EventArgs) Handles Button_Visa_5.Click
        VisaMemmory(5)
    End Sub
End Class
