Public Class SparaTests
    ''' <summary>Arkiv › Spara projekt, twice: a drying machine's service and rental cost and its water
    ''' removed stay in the project after the first save, so the second save writes them again.</summary>
    <Fact>
    Sub MachineCosts_StayAfterSaving()
        TestSupport.Start()
        Dim Sparad As New Mashine_Park_Class(ALT(1))
        Sparad.CopyOf(ALT(1).MASHINEPARK)
        Try
            With ALT(1).MASHINEPARK
                .NrofMashines = 1
                .Mashines(1).Servicecost = 3
                .Mashines(1).Rentalcost = 7
                .Mashines(1).Avfuktmängd = 5
            End With
            ALT(1).FileName = Path.Combine(Path.GetTempPath(), "SparaTests.kub")
            SaveProject(False)
            SaveProject(False)
            ALT(1).MASHINEPARK.Mashines(1).Rentalcost = 0
            readdata()
            Assert.Equal(3.0F, ALT(1).MASHINEPARK.Mashines(1).Servicecost)
            Assert.Equal(7.0F, ALT(1).MASHINEPARK.Mashines(1).Rentalcost)
            Assert.Equal(5.0F, ALT(1).MASHINEPARK.Mashines(1).Avfuktmängd)
        Finally
            ALT(1).MASHINEPARK.CopyOf(Sparad)
            ALT(1).CalcAll()
        End Try
    End Sub

    ''' <summary>When the old project file can't be replaced, the save goes to the next version name that is
    ''' free, and an earlier version already on disk is left as it was.</summary>
    <Fact>
    Sub FileThatCantBeReplaced_GivesTheNextFreeVersion()
        Dim Mapp As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Mapp)
        ' The program's own form of path, as MONO_IOMAP or Windows reads it.
        File.WriteAllText(Mapp & "\Hus.kub", "nu")
        File.WriteAllText(Mapp & "\Hus_1.kub", "förra")
        Assert.Equal(Mapp & "\Hus_2.kub", CreateNewVersionOfFile(Mapp & "\Hus.kub"))
        Assert.True(File.Exists(Mapp & "\Hus_2.kub"))
        Assert.Equal("förra", File.ReadAllText(Mapp & "\Hus_1.kub"))
    End Sub
End Class
