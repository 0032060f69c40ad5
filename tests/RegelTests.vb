''' <summary>
''' The rules in C1 and the forms that the jobs rest on.
''' </summary>
Public Class RegelTests

    <Fact>
    Public Sub P10_P11_ein_Bild_im_Katalog_wird_gefunden()
        Umgebung.Anlegen()
        Startfenster()
        Bild("Rollmaterial\BahnNormalspur1435\Lokomotiven\Elektrisch", "Elektrolok E 10.png", Color.Blue)
        Dim Rc As Boolean
        P10_BildIndexTabelleAufbauen("X"c)
        Assert.Equal({"ELEKTROLOKE10"}, BldTab)
        P11_BildIndexTabelleSuchen("Elektrolok E 10", Rc)
        Assert.True(Rc)
    End Sub

End Class
