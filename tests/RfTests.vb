Public Class RfTests
    ''' <summary>Resultat › Fukt: more moisture generation in phase 1 (Indata › Fuktgenerering, OK) raises the
    ''' indoor RH of the phase 1 months, and the RH chart the form draws shows their red line higher up.</summary>
    <Fact>
    Sub MoreMoisture_RaisesPhase1LineInTheRhChart()
        TestSupport.Start()
        Dim Månader = Enumerable.Range(1, ALT(1).SCHEDULE.NrOfYear * 12).Where(Function(Nr) ALT(1).SCHEDULE.MV(Nr).FasIndex = 1).ToArray()
        Dim RF_Före As Double() = Månader.Select(Function(Nr) ALT(1).FUKT.RH_medfukt_2(2, Nr)).ToArray()
        ' The pure red pixels (phase 1's line and value labels), as X * 100000 + row, in the picture the form
        ' draws on opening. The program redraws its open form after OK; the test opens the form again instead.
        Dim RödaRader = Function() As Integer()
                            Dim Form As New RF_NIVÅ_Form
                            Form.Show()
                            Dim Bild As New Drawing.Bitmap(Form.RF_PictureBox.Image)
                            Form.Close()
                            Return (From X In Enumerable.Range(0, Bild.Width) From Y In Enumerable.Range(0, Bild.Height)
                                    Where Bild.GetPixel(X, Y).ToArgb() = Drawing.Color.Red.ToArgb() Select X * 100000 + Y).ToArray()
                        End Function
        Dim Före As Integer() = RödaRader()
        Try
            Dim Fukt As New FuktNivåer2_Form
            Fukt.Show()
            Fukt.TextBox_YV_Fas_1.Text = CStr(ALT(1).FUKT.FuktGenerering_Yttervägg(1) * 10)
            Fukt.Ok_Button.PerformClick()
            For i As Integer = 0 To Månader.Length - 1
                Assert.True(ALT(1).FUKT.RH_medfukt_2(2, Månader(i)) > RF_Före(i))
            Next
            Dim Efter As Integer() = RödaRader()
            ' Red that moved: what is new lies higher up (smaller row) than what went away.
            Dim Nya = Efter.Except(Före).Select(Function(P) P Mod 100000).ToArray()
            Dim Borta = Före.Except(Efter).Select(Function(P) P Mod 100000).ToArray()
            Assert.NotEmpty(Nya)
            Assert.True(Nya.Average() < Borta.Average())
        Finally
            ALT(1).FUKT.ClearData()
            ALT(1).CalcAll()
        End Try
    End Sub
End Class
