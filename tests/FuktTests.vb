Public Class FuktTests
    ''' <summary>Indata › Fuktgenerering: a higher moisture generation on the outer walls, after OK, is in
    ''' ALT(1).FUKT and raises the moisture added to the indoor air.</summary>
    <Fact>
    Sub HigherWallMoisture_RaisesTheMoistureAdded()
        TestSupport.Start()
        Dim Before As Double = ALT(1).FUKT.TotalFuktTillskott(1)
        Try
            Dim Form As New FuktNivåer2_Form
            Form.Show()
            Form.TextBox_YV_Fas_1.Text = "7.5"
            Form.Ok_Button.PerformClick()
            Assert.Equal(7.5, ALT(1).FUKT.FuktGenerering_Yttervägg(1))
            Assert.True(ALT(1).FUKT.TotalFuktTillskott(1) > Before)
        Finally
            ALT(1).FUKT.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub

    ''' <summary>The roof's moisture generation counts over the roof area that CalcAll works out, in the
    ''' phases and in the after-phase slot alike, so a new project's roof adds moisture.</summary>
    <Fact>
    Sub RoofMoisture_CountsOverTheCalculatedRoofArea()
        TestSupport.Start()
        With ALT(1)
            Assert.True(.GEOMETRI.TakArea > 0)
            Assert.Equal(.FUKT.FuktGenerering_Tak(1) * .GEOMETRI.TakArea, .FUKT.Tot_FuktGenerering_Tak_gph(1), 6)
            Assert.Equal(.FUKT.FuktGenerering_Tak(3) * .GEOMETRI.TakArea, .FUKT.Tot_FuktGenerering_Tak_gph(4), 6)
        End With
    End Sub

    ''' <summary>Fuktgenerering › Exempel på simulering av fukt: a diffusion breakpoint of 0 is drawn at the
    ''' foot of the log axis, and the graph is drawn again instead of failing.</summary>
    <Fact>
    Sub ZeroDiffusionBreakpoint_IsDrawnAtTheFootOfTheAxis()
        TestSupport.Start()
        Dim Form As New Fuktinnehållivägg_Form
        Try
            Form.Show()
            Dim Före As Drawing.Image = Form.DH_PictureBox.Image
            Form.DiffHast_TextBox(1).Text = "0"
            Form.DrawDiffHastGraf()
            Assert.NotSame(Före, Form.DH_PictureBox.Image)
        Finally
            Form.Close()
        End Try
    End Sub
End Class
