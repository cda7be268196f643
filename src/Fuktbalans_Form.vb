''' <summary>
''' A Windows Forms calculator for moisture in air. Outdoor temperature, relative humidity, vapour
''' content (Ånghalt), X and density are derived from one another through CLIMATE routines, and an
''' indoor balance derives indoor X, density, vapour content and RH from airflow and indoor moisture
''' generation. Every value lives in a text box and is parsed with DVal on each click, so a result
''' shown rounded to one decimal becomes the input of the next calculation. Box colours mark roles:
''' yellow for inputs, light green for results, and pink when Get_RelHum raises its Over flag. Slot
''' 0 of FuktMemmory.Data carries the form's state between openings, while slots 1 to 5 are filled
''' and shown by the Spara and Visa buttons.
''' </summary>
Public Class Fuktbalans_Form

    Dim cpl As Double = 1.006
    Dim cv As Double = 4.18
    Dim cpå As Double = 1.86
    Dim r0 As Double = 2500
    Dim pa As Double = 1013

    ''' <summary>
    ''' Derives density from temperature, then vapour content from temperature and RH, and X as
    ''' vapour content over density. For example, vapour content 9.6 at density 1.2 gives X = 8.0.
    ''' The values read from the Ånghalt, X and Densitet boxes are overwritten, so only temperature
    ''' and RH affect the result.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim Temp, RH, Ånghalt, X, Densitet As Double

        Temp = DVal(TextBox_Temp_Ute.Text)
        RH = DVal(TextBox_RH_Ute.Text)
        Ånghalt = DVal(TextBox_Ånghalt_Ute.Text)
        X = DVal(TextBox_X_Ute.Text)
        Densitet = DVal(TextBox_Densitet_Ute.Text)

        ' All five outdoor boxes are reset to white first, so only the roles set below remain
        ' visible and no colour from an earlier calculation carries over.
        TextBox_Temp_Ute.BackColor = Color.White
        TextBox_RH_Ute.BackColor = Color.White
        TextBox_Ånghalt_Ute.BackColor = Color.White
        TextBox_X_Ute.BackColor = Color.White
        TextBox_Densitet_Ute.BackColor = Color.White

        Densitet = CLIMATE.Get_AirDensity(Temp)
        Ånghalt = CLIMATE.Get_Ånghalt(Temp, RH)
        ' A density of zero makes this Infinity or NaN as a Double rather than raising an error.
        X = Ånghalt / Densitet

        ' Results are rounded to one decimal for display. Later clicks reparse these boxes, so the
        ' rounded figures, not the full-precision ones, feed the next step: a density of 1.204 is
        ' shown and later read back as 1.2.
        TextBox_Ånghalt_Ute.Text = Format$(Ånghalt, "0.0")
        TextBox_Densitet_Ute.Text = Format$(Densitet, "0.0")
        TextBox_X_Ute.Text = Format$(X, "0.0")

        TextBox_Ånghalt_Ute.BackColor = Color.LightGreen
        TextBox_Densitet_Ute.BackColor = Color.LightGreen
        TextBox_X_Ute.BackColor = Color.LightGreen

        ' Temperature and RH are marked yellow as the inputs the green results rest on.
        TextBox_Temp_Ute.BackColor = Color.Yellow
        TextBox_RH_Ute.BackColor = Color.Yellow


    End Sub

    ''' <summary>
    ''' Only vapour content is recomputed, as X times the density already in its box. Density is not
    ''' derived from temperature here, so that box must hold a current value, for example from the
    ''' Button4 handler. With X 8.0 and density 1.2 the box shows 9.6.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim Temp, RH, Ånghalt, X, Densitet As Double

        Temp = DVal(TextBox_Temp_Ute.Text)
        RH = DVal(TextBox_RH_Ute.Text)
        Ånghalt = DVal(TextBox_Ånghalt_Ute.Text)
        X = DVal(TextBox_X_Ute.Text)
        Densitet = DVal(TextBox_Densitet_Ute.Text)

        TextBox_Temp_Ute.BackColor = Color.White
        TextBox_RH_Ute.BackColor = Color.White
        TextBox_Ånghalt_Ute.BackColor = Color.White
        TextBox_X_Ute.BackColor = Color.White
        TextBox_Densitet_Ute.BackColor = Color.White

        Ånghalt = X * Densitet

        TextBox_Ånghalt_Ute.Text = Format$(Ånghalt, "0.0")

        TextBox_Ånghalt_Ute.BackColor = Color.LightGreen
        ' X and density are marked as the inputs. Temperature and RH stay white because they play
        ' no part in this result.
        TextBox_X_Ute.BackColor = Color.Yellow
        TextBox_Densitet_Ute.BackColor = Color.Yellow

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)

        Dim Temp, RH, Ånghalt, X, Densitet As Double

        Temp = DVal(TextBox_Temp_Ute.Text)
        RH = DVal(TextBox_RH_Ute.Text)
        Ånghalt = DVal(TextBox_Ånghalt_Ute.Text)
        X = DVal(TextBox_X_Ute.Text)
        Densitet = DVal(TextBox_Densitet_Ute.Text)

        TextBox_Temp_Ute.BackColor = Color.White
        TextBox_RH_Ute.BackColor = Color.White
        TextBox_Ånghalt_Ute.BackColor = Color.White
        TextBox_X_Ute.BackColor = Color.White
        TextBox_Densitet_Ute.BackColor = Color.White

        Densitet = CLIMATE.Get_AirDensity(Temp)
        X = CLIMATE.Get_X_LarsFukt(Temp, RH)
        Ånghalt = X * Densitet

        TextBox_Ånghalt_Ute.Text = Format$(Ånghalt, "0.0")
        TextBox_Densitet_Ute.Text = Format$(Densitet, "0.0")
        TextBox_X_Ute.Text = Format$(X, "0.0")

        TextBox_Ånghalt_Ute.BackColor = Color.LightGreen
        TextBox_Densitet_Ute.BackColor = Color.LightGreen
        TextBox_X_Ute.BackColor = Color.LightGreen

        TextBox_Temp_Ute.BackColor = Color.Yellow
        TextBox_RH_Ute.BackColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' Works backwards from X. Density comes from temperature, vapour content is X times density,
    ''' and Get_RelHum turns temperature and vapour content into RH. With density 1.2 and X 8.0,
    ''' vapour content is 9.6 before the RH lookup.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Dim Temp, RH, Ånghalt, X, Densitet As Double
        Dim Over As Boolean

        Temp = DVal(TextBox_Temp_Ute.Text)
        RH = DVal(TextBox_RH_Ute.Text)
        Ånghalt = DVal(TextBox_Ånghalt_Ute.Text)
        X = DVal(TextBox_X_Ute.Text)
        Densitet = DVal(TextBox_Densitet_Ute.Text)

        TextBox_Temp_Ute.BackColor = Color.White
        TextBox_RH_Ute.BackColor = Color.White
        TextBox_Ånghalt_Ute.BackColor = Color.White
        TextBox_X_Ute.BackColor = Color.White
        TextBox_Densitet_Ute.BackColor = Color.White

        Over = False

        Densitet = CLIMATE.Get_AirDensity(Temp)
        Ånghalt = X * Densitet
        ' Over is passed to the call and read after it to choose the RH box colour. The RH value
        ' itself is shown either way.
        RH = CLIMATE.Get_RelHum(Temp, Ånghalt, Over)

        ' The RH colour is set here and no later line touches it, so pink stays visible while the
        ' other results turn green.
        If Over Then
            TextBox_RH_Ute.BackColor = Color.Pink
        Else
            TextBox_RH_Ute.BackColor = Color.LightGreen
        End If

        TextBox_Ånghalt_Ute.Text = Format$(Ånghalt, "0.0")
        TextBox_Densitet_Ute.Text = Format$(Densitet, "0.0")
        TextBox_RH_Ute.Text = Format$(RH, "0.0")

        TextBox_Ånghalt_Ute.BackColor = Color.LightGreen
        TextBox_Densitet_Ute.BackColor = Color.LightGreen

        TextBox_Temp_Ute.BackColor = Color.Yellow
        TextBox_X_Ute.BackColor = Color.Yellow

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles Button4. It recomputes only density from temperature and leaves every other box's
    ''' text as it was, though it still resets all five outdoor colours to white first.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click


        Dim Temp, RH, Ånghalt, X, Densitet As Double

        Temp = DVal(TextBox_Temp_Ute.Text)
        RH = DVal(TextBox_RH_Ute.Text)
        Ånghalt = DVal(TextBox_Ånghalt_Ute.Text)
        X = DVal(TextBox_X_Ute.Text)
        Densitet = DVal(TextBox_Densitet_Ute.Text)

        TextBox_Temp_Ute.BackColor = Color.White
        TextBox_RH_Ute.BackColor = Color.White
        TextBox_Ånghalt_Ute.BackColor = Color.White
        TextBox_X_Ute.BackColor = Color.White
        TextBox_Densitet_Ute.BackColor = Color.White

        Densitet = CLIMATE.Get_AirDensity(Temp)
        TextBox_Densitet_Ute.Text = Format$(Densitet, "0.0")

        TextBox_Temp_Ute.BackColor = Color.Yellow
        TextBox_Densitet_Ute.BackColor = Color.LightGreen

    End Sub

    ''' <summary>
    ''' Copies each box's parsed value and colour into slot 0 of FuktMemmory.Data, which the Load
    ''' handler reads back, so the form reopens as it was closed. Values go through DVal, so the
    ''' stored figure is whatever the text parses to, not an earlier full-precision result.
    ''' </summary>
    Private Sub FuktBeräkningar_Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        FuktMemmory.Data(0).Temp_Ute = DVal(TextBox_Temp_Ute.Text)
        FuktMemmory.Data(0).RH_Ute = DVal(TextBox_RH_Ute.Text)
        FuktMemmory.Data(0).Ånghalt_Ute = DVal(TextBox_Ånghalt_Ute.Text)
        FuktMemmory.Data(0).X_Ute = DVal(TextBox_X_Ute.Text)
        FuktMemmory.Data(0).Densitet_Ute = DVal(TextBox_Densitet_Ute.Text)

        FuktMemmory.Data(0).Luftflöde = DVal(TextBox_Luftflöde.Text)
        FuktMemmory.Data(0).Vattentillförsel_utifrån = DVal(TextBox_Vattentillförsel_utifrån.Text)
        FuktMemmory.Data(0).Fuktgenerering_Inne = DVal(TextBox_Fuktgenerering_Inne.Text)
        FuktMemmory.Data(0).Temp_Inne = DVal(TextBox_Temp_Inne.Text)
        FuktMemmory.Data(0).RH_Inne = DVal(TextBox_RH_Inne.Text)
        FuktMemmory.Data(0).Ånghalt_Inne = DVal(TextBox_Ånghalt_Inne.Text)
        FuktMemmory.Data(0).X_Inne = DVal(TextBox_X_Inne.Text)
        FuktMemmory.Data(0).Densitet_Inne = DVal(TextBox_Densitet_Inne.Text)

        FuktMemmory.Data(0).Temp_Ute_Color = TextBox_Temp_Ute.BackColor
        FuktMemmory.Data(0).RH_Ute_Color = TextBox_RH_Ute.BackColor
        FuktMemmory.Data(0).Ånghalt_Ute_Color = TextBox_Ånghalt_Ute.BackColor
        FuktMemmory.Data(0).X_Ute_Color = TextBox_X_Ute.BackColor
        FuktMemmory.Data(0).Densitet_Ute_Color = TextBox_Densitet_Ute.BackColor
        FuktMemmory.Data(0).Luftflöde_Color = TextBox_Luftflöde.BackColor
        FuktMemmory.Data(0).Vattentillförsel_utifrån_Color = TextBox_Vattentillförsel_utifrån.BackColor
        FuktMemmory.Data(0).Fuktgenerering_Inne_Color = TextBox_Fuktgenerering_Inne.BackColor
        FuktMemmory.Data(0).Temp_Inne_Color = TextBox_Temp_Inne.BackColor
        FuktMemmory.Data(0).RH_Inne_Color = TextBox_RH_Inne.BackColor
        FuktMemmory.Data(0).Ånghalt_Inne_Color = TextBox_Ånghalt_Inne.BackColor
        FuktMemmory.Data(0).X_Inne_Color = TextBox_X_Inne.BackColor
        FuktMemmory.Data(0).Densitet_Inne_Color = TextBox_Densitet_Inne.BackColor

    End Sub

    Private Sub FuktBeräkningar_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Text is restored from slot 0 before the colours. Each value is reformatted to one
        ' decimal, so a typed 21.27 saved on closing reappears as 21.3.
        TextBox_Temp_Ute.Text = Format$(FuktMemmory.Data(0).Temp_Ute, "0.0")
        TextBox_RH_Ute.Text = Format$(FuktMemmory.Data(0).RH_Ute, "0.0")
        TextBox_Ånghalt_Ute.Text = Format$(FuktMemmory.Data(0).Ånghalt_Ute, "0.0")
        TextBox_X_Ute.Text = Format$(FuktMemmory.Data(0).X_Ute, "0.0")
        TextBox_Densitet_Ute.Text = Format$(FuktMemmory.Data(0).Densitet_Ute, "0.0")
        TextBox_Luftflöde.Text = Format$(FuktMemmory.Data(0).Luftflöde, "0.0")
        TextBox_Vattentillförsel_utifrån.Text = Format$(FuktMemmory.Data(0).Vattentillförsel_utifrån, "0.0")
        TextBox_Fuktgenerering_Inne.Text = Format$(FuktMemmory.Data(0).Fuktgenerering_Inne, "0.0")
        TextBox_Temp_Inne.Text = Format$(FuktMemmory.Data(0).Temp_Inne, "0.0")
        TextBox_RH_Inne.Text = Format$(FuktMemmory.Data(0).RH_Inne, "0.0")
        TextBox_Densitet_Inne.Text = Format$(FuktMemmory.Data(0).Densitet_Inne, "0.0")
        TextBox_Ånghalt_Inne.Text = Format$(FuktMemmory.Data(0).Ånghalt_Inne, "0.0")
        TextBox_X_Inne.Text = Format$(FuktMemmory.Data(0).X_Inne, "0.0")

        TextBox_Temp_Ute.BackColor = FuktMemmory.Data(0).Temp_Ute_Color
        TextBox_RH_Ute.BackColor = FuktMemmory.Data(0).RH_Ute_Color
        TextBox_Ånghalt_Ute.BackColor = FuktMemmory.Data(0).Ånghalt_Ute_Color
        TextBox_X_Ute.BackColor = FuktMemmory.Data(0).X_Ute_Color
        TextBox_Densitet_Ute.BackColor = FuktMemmory.Data(0).Densitet_Ute_Color
        TextBox_Luftflöde.BackColor = FuktMemmory.Data(0).Luftflöde_Color
        TextBox_Vattentillförsel_utifrån.BackColor = FuktMemmory.Data(0).Vattentillförsel_utifrån_Color
        TextBox_Fuktgenerering_Inne.BackColor = FuktMemmory.Data(0).Fuktgenerering_Inne_Color
        TextBox_Temp_Inne.BackColor = FuktMemmory.Data(0).Temp_Inne_Color
        TextBox_RH_Inne.BackColor = FuktMemmory.Data(0).RH_Inne_Color
        TextBox_Ånghalt_Inne.BackColor = FuktMemmory.Data(0).Ånghalt_Inne_Color
        TextBox_X_Inne.BackColor = FuktMemmory.Data(0).X_Inne_Color
        TextBox_Densitet_Inne.BackColor = FuktMemmory.Data(0).Densitet_Inne_Color

    End Sub

    ''' <summary>
    ''' Writes the current boxes into slot Index, then shows that slot at once, which highlights its
    ''' panel and reformats the boxes to one decimal. The slot keeps the value as parsed, so a typed
    ''' 21.27 is stored in full while the box then reads 21.3.
    ''' </summary>
    Sub SparaMemmory(ByVal Index As Integer)

        FuktMemmory.Data(Index).Temp_Ute = DVal(TextBox_Temp_Ute.Text)
        FuktMemmory.Data(Index).RH_Ute = DVal(TextBox_RH_Ute.Text)
        FuktMemmory.Data(Index).Ånghalt_Ute = DVal(TextBox_Ånghalt_Ute.Text)
        FuktMemmory.Data(Index).X_Ute = DVal(TextBox_X_Ute.Text)
        FuktMemmory.Data(Index).Densitet_Ute = DVal(TextBox_Densitet_Ute.Text)

        FuktMemmory.Data(Index).Luftflöde = DVal(TextBox_Luftflöde.Text)
        FuktMemmory.Data(Index).Vattentillförsel_utifrån = DVal(TextBox_Vattentillförsel_utifrån.Text)
        FuktMemmory.Data(Index).Fuktgenerering_Inne = DVal(TextBox_Fuktgenerering_Inne.Text)
        FuktMemmory.Data(Index).Temp_Inne = DVal(TextBox_Temp_Inne.Text)
        FuktMemmory.Data(Index).RH_Inne = DVal(TextBox_RH_Inne.Text)
        FuktMemmory.Data(Index).Ånghalt_Inne = DVal(TextBox_Ånghalt_Inne.Text)
        FuktMemmory.Data(Index).X_Inne = DVal(TextBox_X_Inne.Text)
        FuktMemmory.Data(Index).Densitet_Inne = DVal(TextBox_Densitet_Inne.Text)

        FuktMemmory.Data(Index).Temp_Ute_Color = TextBox_Temp_Ute.BackColor
        FuktMemmory.Data(Index).RH_Ute_Color = TextBox_RH_Ute.BackColor
        FuktMemmory.Data(Index).Ånghalt_Ute_Color = TextBox_Ånghalt_Ute.BackColor
        FuktMemmory.Data(Index).X_Ute_Color = TextBox_X_Ute.BackColor
        FuktMemmory.Data(Index).Densitet_Ute_Color = TextBox_Densitet_Ute.BackColor
        FuktMemmory.Data(Index).Luftflöde_Color = TextBox_Luftflöde.BackColor
        FuktMemmory.Data(Index).Vattentillförsel_utifrån_Color = TextBox_Vattentillförsel_utifrån.BackColor
        FuktMemmory.Data(Index).Fuktgenerering_Inne_Color = TextBox_Fuktgenerering_Inne.BackColor
        FuktMemmory.Data(Index).Temp_Inne_Color = TextBox_Temp_Inne.BackColor
        FuktMemmory.Data(Index).RH_Inne_Color = TextBox_RH_Inne.BackColor
        FuktMemmory.Data(Index).Ånghalt_Inne_Color = TextBox_Ånghalt_Inne.BackColor
        FuktMemmory.Data(Index).X_Inne_Color = TextBox_X_Inne.BackColor
        FuktMemmory.Data(Index).Densitet_Inne_Color = TextBox_Densitet_Inne.BackColor

        ' Showing the slot right after saving is what marks which slot was just filled; without
        ' it, the panels would still point at whichever slot was shown before.
        VisaMemmory(Index)

    End Sub

    ''' <summary>
    ''' Each Spara button fixes one slot number from 1 to 5, leaving slot 0 to the closing and load
    ''' handlers.
    ''' </summary>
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
    ''' Greys all five panels, greens the one matching Index, then loads that slot's values and
    ''' colours into every box. An Index outside 1 to 5 matches no Case, so every panel stays grey.
    ''' </summary>
    Sub VisaMemmory(ByVal Index As Integer)

        ' Greying every panel first leaves at most one highlighted, since the Select Case below
        ' sets at most one.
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

        TextBox_Temp_Ute.Text = Format$(FuktMemmory.Data(Index).Temp_Ute, "0.0")
        TextBox_RH_Ute.Text = Format$(FuktMemmory.Data(Index).RH_Ute, "0.0")
        TextBox_Ånghalt_Ute.Text = Format$(FuktMemmory.Data(Index).Ånghalt_Ute, "0.0")
        TextBox_X_Ute.Text = Format$(FuktMemmory.Data(Index).X_Ute, "0.0")
        TextBox_Densitet_Ute.Text = Format$(FuktMemmory.Data(Index).Densitet_Ute, "0.0")

        TextBox_Luftflöde.Text = Format$(FuktMemmory.Data(Index).Luftflöde, "0.0")
        TextBox_Vattentillförsel_utifrån.Text = Format$(FuktMemmory.Data(Index).Vattentillförsel_utifrån, "0.0")
        TextBox_Fuktgenerering_Inne.Text = Format$(FuktMemmory.Data(Index).Fuktgenerering_Inne, "0.0")
        TextBox_Temp_Inne.Text = Format$(FuktMemmory.Data(Index).Temp_Inne, "0.0")
        TextBox_RH_Inne.Text = Format$(FuktMemmory.Data(Index).RH_Inne, "0.0")
        TextBox_Densitet_Inne.Text = Format$(FuktMemmory.Data(Index).Densitet_Inne, "0.0")
        TextBox_Ånghalt_Inne.Text = Format$(FuktMemmory.Data(Index).Ånghalt_Inne, "0.0")
        TextBox_X_Inne.Text = Format$(FuktMemmory.Data(Index).X_Inne, "0.0")

        TextBox_Temp_Ute.BackColor = FuktMemmory.Data(Index).Temp_Ute_Color
        TextBox_RH_Ute.BackColor = FuktMemmory.Data(Index).RH_Ute_Color
        TextBox_Ånghalt_Ute.BackColor = FuktMemmory.Data(Index).Ånghalt_Ute_Color
        TextBox_X_Ute.BackColor = FuktMemmory.Data(Index).X_Ute_Color
        TextBox_Densitet_Ute.BackColor = FuktMemmory.Data(Index).Densitet_Ute_Color
        TextBox_Luftflöde.BackColor = FuktMemmory.Data(Index).Luftflöde_Color
        TextBox_Vattentillförsel_utifrån.BackColor = FuktMemmory.Data(Index).Vattentillförsel_utifrån_Color
        TextBox_Fuktgenerering_Inne.BackColor = FuktMemmory.Data(Index).Fuktgenerering_Inne_Color
        TextBox_Temp_Inne.BackColor = FuktMemmory.Data(Index).Temp_Inne_Color
        TextBox_RH_Inne.BackColor = FuktMemmory.Data(Index).RH_Inne_Color
        TextBox_Ånghalt_Inne.BackColor = FuktMemmory.Data(Index).Ånghalt_Inne_Color
        TextBox_X_Inne.BackColor = FuktMemmory.Data(Index).X_Inne_Color
        TextBox_Densitet_Inne.BackColor = FuktMemmory.Data(Index).Densitet_Inne_Color


    End Sub

    ''' <summary>
    ''' The Visa buttons only display a slot; they do not save the current boxes first, so unsaved
    ''' edits are replaced.
    ''' </summary>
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


    ''' <summary>
    ''' Indoor moisture balance. Outdoor X and density are taken from their boxes as they stand, not
    ''' recomputed, so those boxes must hold current values. Indoor temperature, airflow and indoor
    ''' generation are the inputs and turn yellow. The outdoor moisture supply, indoor X, density,
    ''' vapour content and RH are the results.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Dim Temp_Ute, RH_Ute, Ånghalt_Ute, X_Ute, Densitet_Ute As Double
        Dim Temp_Ute_Color, RH_Ute_Color, Ånghalt_Ute_Color, X_Ute_Color, Densitet_Ute_Color As Color

        Dim Temp_Inne, RH_Inne, Ånghalt_Inne, X_Inne, Densitet_Inne As Double
        Dim Temp_Inne_Color, Ånghalt_Inne_Color, X_Inne_Color, Densitet_Inne_Color As Color

        Dim Luftflöde, Vattentillförsel_utifrån, Fuktgenerering_Inne As Double
        Dim Over As Boolean

        Temp_Ute = DVal(TextBox_Temp_Ute.Text)
        RH_Ute = DVal(TextBox_RH_Ute.Text)
        Ånghalt_Ute = DVal(TextBox_Ånghalt_Ute.Text)
        X_Ute = DVal(TextBox_X_Ute.Text)
        Densitet_Ute = DVal(TextBox_Densitet_Ute.Text)

        Temp_Inne = DVal(TextBox_Temp_Inne.Text)
        ' Unlike the outdoor handlers, there is no white reset first. The outdoor boxes keep their
        ' colours because this routine does not change them.
        TextBox_Temp_Inne.BackColor = Color.Yellow
        Luftflöde = DVal(TextBox_Luftflöde.Text)
        TextBox_Luftflöde.BackColor = Color.Yellow
        Fuktgenerering_Inne = DVal(TextBox_Fuktgenerering_Inne.Text)
        TextBox_Fuktgenerering_Inne.BackColor = Color.Yellow

        Dim Vattentillförsel_Från_Ute, X_Ute_Med_Vatten, Inne_Med_Vatten As Double

        ' If airflow, outdoor density or outdoor X is zero, this is zero. The division below then
        ' gives Infinity or NaN as a Double rather than raising an error. l/s times kg/m³ is g/s of
        ' air, and times g/kg divided by 1000 it is g/s of water.
        Vattentillförsel_Från_Ute = Luftflöde * Densitet_Ute * X_Ute / 1000
        TextBox_Vattentillförsel_utifrån.Text = Format$(Vattentillförsel_Från_Ute, "0.0")
        TextBox_Vattentillförsel_utifrån.BackColor = Color.LightGreen

        ' Indoor generation is added directly to the outdoor supply, so its box must use the same
        ' unit as that supply.
        Inne_Med_Vatten = Vattentillförsel_Från_Ute + Fuktgenerering_Inne
        ' Outdoor X is scaled by total moisture input over the outdoor supply. With airflow 20,
        ' outdoor density 1.2 and outdoor X 8.0, the supply is 0.192. Adding 0.2 of indoor
        ' generation gives 0.392, so an outdoor X of 8.0 becomes 8.0 * 0.392 / 0.192 ≈ 16.3 g/kg.
        X_Ute_Med_Vatten = X_Ute * Inne_Med_Vatten / Vattentillförsel_Från_Ute

        ' The ratio form simplifies to outdoor X plus generation times 1000 over airflow times
        ' density. With the figures in the comment above, that is 8.0 + 0.2 × 1000 / (20 × 1.2) ≈
        ' 8.0 + 8.3 = 16.3. The box shows this value rounded, but the full-precision value carries
        ' on to the vapour content below.
        TextBox_X_Inne.Text = Format$(X_Ute_Med_Vatten, "0.0")
        TextBox_X_Inne.BackColor = Color.LightGreen

        Dim Densitet As Double

        ' Indoor density depends only on indoor temperature. Indoor X does not depend on it, so
        ' the temperature difference changes the vapour content per volume but not X.
        Densitet = CLIMATE.Get_AirDensity(Temp_Inne)
        TextBox_Densitet_Inne.Text = Format$(Densitet, "0.0")
        TextBox_Densitet_Inne.BackColor = Color.LightGreen

        Dim Ånghalt As Double

        Ånghalt = X_Ute_Med_Vatten * Densitet
        ' Vapour content is indoor X times indoor density; for X 16.33 and density 1.19 it is
        ' about 19.4.
        TextBox_Ånghalt_Inne.Text = Format$(Ånghalt, "0.0")
        TextBox_Ånghalt_Inne.BackColor = Color.LightGreen

        Dim RH As Double
        Over = False

        RH = CLIMATE.Get_RelHum(Temp_Inne, Ånghalt, Over)
        TextBox_RH_Inne.Text = Format$(RH, "0.0")
        TextBox_RH_Inne.BackColor = Color.LightGreen

        ' Pink replaces the green set just above only when Get_RelHum sets Over; otherwise the RH
        ' box stays green.
        If Over Then
            TextBox_RH_Inne.BackColor = Color.Pink
        End If

    End Sub


End Class
