Public Class StartTests

    <Fact>
    Public Sub Start_liest_Zuordnungen_fuellt_Katalogtabelle_und_meldet_fehlenden_Handbuch_Reader()
        Umgebung.Anlegen()
        Pfad_PDF = Nothing
        Directory.CreateDirectory(Path.Combine(Ordner, "Temp"))
        File.WriteAllText(Path.Combine(Ordner, "Temp", "alt.bmp"), "x")
        Using d As New Dialoge
            d.Antworte("Form2", Sub(f) Knopf(f, "OK").PerformClick())
            Dim Fenster As Form1 = Startfenster()
            Assert.Equal("E-K00-P9200", Fehl_Code)
        End Using
        Assert.Equal(5, MoZu_Ind)
        Assert.Equal("Signale\Ampeln", Pfad_Katalog(0))
        Assert.Equal("Oberflächen\Feld- und Gehwege", Pfad_Katalog(17))
        Assert.Equal("Rollmaterial\Schifffahrt\Sonstige", Pfad_Katalog(161))
        Assert.Equal(162, Pfad_Katalog.Length)
        Assert.Empty(Directory.GetFiles(Path.Combine(Ordner, "Temp")))
    End Sub

End Class
