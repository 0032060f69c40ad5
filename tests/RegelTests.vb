Imports System.Linq

''' <summary>
''' The rules in C1 and the forms that the jobs rest on.
''' </summary>
Public Class RegelTests

    ''' <summary>
    ''' Fills the lookup table directly, without P10, so P11 can be tested on a chosen set of names.
    ''' The names are sorted ordinally because the lookup halves its step over an ordered table.
    ''' BldTab_Ind is set to the count, so a call with no names leaves a table of zero entries.
    ''' </summary>
    Private Shared Function Tabelle(ParamArray Namen() As String) As String()
        BldTab = Namen.OrderBy(Function(n) n, StringComparer.Ordinal).ToArray()
        BldTab_Ind = Namen.Length
        Return BldTab
    End Function

    ''' <summary>
    ''' P11 reports its result only through the ByRef flag, so this wrapper turns it into a return
    ''' value for the asserts.
    ''' </summary>
    Private Shared Function Gefunden(ByVal Name As String) As Boolean
        Dim Rc As Boolean
        P11_BildIndexTabelleSuchen(Name, Rc)
        Return Rc
    End Function

    <Fact>
    Public Sub P93_trennt_Schluessel_und_Wert_und_eine_Zeile_ohne_Gleichheitszeichen()
        Dim Parameter As String = Nothing, Inhalt As String = Nothing
        P93_ParmSeparieren("KzSleep1=3", Parameter, Inhalt)
        Assert.Equal({"KzSleep1", "3"}, {Parameter, Inhalt})
        ' Text after the value is dropped: "StandardLW=C:\  Kommentar" yields the value "C:\" with
        ' the trailing remark cut off.
        P93_ParmSeparieren("StandardLW=C:\  Kommentar", Parameter, Inhalt)
        Assert.Equal({"StandardLW", "C:\"}, {Parameter, Inhalt})
        ' A line with no equals sign still fills both outputs, each with the line less its last
        ' character, so "Bildformat" comes back as "Bildforma" twice.
        P93_ParmSeparieren("Bildformat", Parameter, Inhalt)
        Assert.Equal({"Bildforma", "Bildforma"}, {Parameter, Inhalt})
    End Sub

    <Fact>
    Public Sub P94_gespeicherte_Einstellungen_liest_Form10_wieder_ein()
        Umgebung.Anlegen()
        Bild("Signale\Ampeln", "A.png", Color.Red)
        ' Every setting gets a value away from its default, so the later read-back can be told
        ' apart from untouched globals.
        BildFormat = ".jpg" : KzAusschl1 = False : KzAusschl2 = True : KzSleep1 = 3 : KzSleep2 = 7 : Bildausschnitt = 4 : HiGruFarbe = 2
        ' With no EEP directory set, the save writes no Directory= line at all, which the next
        ' assert checks in the settings file.
        EEP_Directory = Nothing
        P94_ParameterSpeichern()
        Assert.DoesNotContain("Directory=", File.ReadAllText(Path.Combine(Ordner, "Einstellungen", "Parameter.txt")))
        EEP_Directory = "/eep/EEP9"
        ' The second save replaces the first and now carries the directory.
        P94_ParameterSpeichern()
        ' All settings are scrambled here, so the values asserted below can only have come from
        ' reading Parameter.txt again.
        BildFormat = ".png" : KzAusschl1 = True : KzAusschl2 = False : KzSleep1 = 0 : KzSleep2 = 0 : Bildausschnitt = 0 : HiGruFarbe = 1 : EEP_Directory = Nothing
        Using d As New Dialoge
            ' Opening Form10 with an action that does nothing is enough for it to read the saved
            ' settings back into the globals.
            Bearbeiten(d, "Signale\Ampeln", 0, Sub(Bearbeitung) Return)
        End Using
        Assert.Equal({".jpg", "False", "True", "3", "7", "4", "2", "/eep/EEP9"},
                     {BildFormat, CStr(KzAusschl1), CStr(KzAusschl2), CStr(KzSleep1), CStr(KzSleep2), CStr(Bildausschnitt), CStr(HiGruFarbe), EEP_Directory})
    End Sub

    <Fact>
    Public Sub P96_und_die_Namensangleichung_von_P10_und_P11()
        Dim z As String = Nothing
        ' The sharp s becomes SS and the blanks vanish, so "FUß BALL " turns into "FUSSBALL".
        P96_BlanksEntfernen("FUß BALL ", z)
        Assert.Equal("FUSSBALL", z)
        ' A name made only of blanks is returned unchanged rather than as an empty string.
        P96_BlanksEntfernen("   ", z)
        Assert.Equal("   ", z)
        Umgebung.Anlegen()
        Startfenster()
        Bild("Signale\Ampeln", "Bahnhof-Süd_Nr!1 Groß.png", Color.Red)
        Bild("Signale\Ampeln", "Ohne Endung", Color.Red)
        ' Each table entry is the file name without its extension, upper-cased, with umlauts
        ' reduced, sharp s doubled, and blanks and punctuation removed. For example,
        ' "Bahnhof-Süd_Nr!1 Groß.png" gives "BAHNHOFSUDNR1GROSS", and a name without an extension
        ' keeps all its letters.
        P10_BildIndexTabelleAufbauen("X"c)
        Assert.Equal({"BAHNHOFSUDNR1GROSS", "OHNEENDUNG"}, BldTab)
        ' The search term goes through the same reduction, so a different case, spacing or
        ' punctuation still matches.
        Assert.True(Gefunden("bahnhof süd-nr 1_groß"))
        ' Reduced, this becomes BAHNHOFSUDNR2, which differs from the entry only in its digit and
        ' so is not found.
        Assert.False(Gefunden("Bahnhof Sud Nr 2"))
    End Sub

    <Fact>
    Public Sub P11_Gruppensuche_gegen_Einzelsuche_und_leerer_Name()
        Tabelle("LOKBR", "SIGNAL", "WAGEN", "ZAUN", "ZUG")
        KzModGrp = True
        ' In group mode, a table entry that is a prefix of the reduced name counts as a hit:
        ' LOKBR01 starts with LOKBR.
        Assert.True(Gefunden("Lok BR 01"))
        ' An empty name finds nothing, even in group mode.
        Assert.False(Gefunden(""))
        KzModGrp = False
        ' Without group mode only an exact match counts, so LOKBR01 misses while LOKBR hits.
        Assert.False(Gefunden("Lok BR 01"))
        Assert.True(Gefunden("Lok BR"))
        ' Tables of up to four entries are compared directly, and in group mode as prefixes too.
        Tabelle("LOKBR", "ZAUN")
        KzModGrp = True
        Assert.True(Gefunden("Lok BR 01"))
    End Sub

    <Fact>
    Public Sub P11_findet_jeden_Eintrag_in_Tabellen_jeder_Groesse()
        Dim Namen() As String = {"ALPHA", "BETA", "DELTA", "EPSILON", "GAMMA", "KAPPA", "LAMBDA", "OMEGA", "SIGMA", "THETA", "ZETA"}
        For Each Gruppe As Boolean In {True, False}
            KzModGrp = Gruppe
            ' With an empty table no name is found, in either mode.
            Tabelle()
            Assert.False(Gefunden("ALPHA"))
            ' Table sizes from 1 to 11 cover both the direct comparison used for up to four
            ' entries and the halving search above that.
            For Anzahl As Integer = 1 To Namen.Length
                For Each Name As String In Tabelle(Namen.Take(Anzahl).ToArray())
                    Assert.True(Gefunden(Name), Anzahl & " " & Name)
                Next
                ' The misses are probed before the first entry (AAA), between BETA and DELTA (CHI)
                ' and after the last entry (ZZZ), so both ends and the middle of the search are
                ' tried.
                Assert.False(Gefunden("AAA"), Anzahl & " AAA")
                Assert.False(Gefunden("CHI"), Anzahl & " CHI")
                Assert.False(Gefunden("ZZZ"), Anzahl & " ZZZ")
            Next
            ' Sizes where the halving of the step fell short of the first or last entry, or went
            ' past the table's end behind its last entry.
            For Each Anzahl As Integer In {22, 43, 172}
                ' Three-digit numbers such as M007 keep ordinal order equal to numeric order, so
                ' the sorted table runs from M001 up to the size in sequence.
                For Each Name As String In Tabelle(Enumerable.Range(1, Anzahl).Select(Function(i) "M" & i.ToString("000")).ToArray())
                    Assert.True(Gefunden(Name), Anzahl & " " & Name)
                Next
                Assert.False(Gefunden("ZZZ"), Anzahl & " ZZZ")
            Next
        Next
    End Sub

    <Fact>
    Public Sub P10_P11_ein_Bild_im_Katalog_wird_gefunden()
        Umgebung.Anlegen()
        Startfenster()
        ' The two images lie at different depths of the catalog, and P10 takes both into one
        ' table.
        Bild("Rollmaterial\BahnNormalspur1435\Lokomotiven\Elektrisch", "Elektrolok E 10.png", Color.Blue)
        Bild("Rollmaterial\Sonstige", "Kran.png", Color.Blue)
        P10_BildIndexTabelleAufbauen("X"c)
        ' The table comes out sorted, and "Elektrolok E 10" reduces to ELEKTROLOKE10.
        Assert.Equal({"ELEKTROLOKE10", "KRAN"}, BldTab)
        Assert.True(Gefunden("Elektrolok E 10"))
        Assert.True(Gefunden("Kran"))
    End Sub

    <Fact>
    Public Sub P07_liest_Spalten_und_Ueberschriften_nur_vor_der_ersten_Datenzeile()
        Umgebung.Anlegen()
        ' The columns are fixed as laid out here: the path in the first 50 characters, the filter
        ' in the next 10, the category in two characters from offset 60, and the text from offset
        ' 63. Lines starting with a minus are headings.
        File.WriteAllLines(Path.Combine(Ordner, "ModZuord.txt"), {
            "-Kopf 1", "-Kopf 2",
            "Gleise\Strasse".PadRight(50) & "DB".PadRight(10) & "07 " & "Strassen".PadRight(37) & "Verkehrswege\Straßen",
            "-Gruppe",
            "Signale".PadRight(60) & " 4 Signale"})
        ' Both counters are cleared so the counts asserted below come from this one read.
        MoZu_Ind = 0 : UebSchr_Ind = 0
        P07_KatalogZuordnungenEinlesen()
        ' Only the minus lines before the first data row are headings; "-Gruppe" after it is
        ' neither a heading nor a data row.
        Assert.Equal(2, UebSchr_Ind)
        Assert.Equal({"-Kopf 1", "-Kopf 2"}, {UebSchr(0), UebSchr(1)})
        Assert.Equal(2, MoZu_Ind)
        ' Filter and path are trimmed, but the text keeps its padding to 35 characters. The
        ' category keeps its two characters untrimmed, as " 4" in the next row shows.
        Assert.Equal({"Gleise\Strasse", "DB", "07", "Strassen".PadRight(35), "Verkehrswege\Straßen"}, {MoZuEEP(0), MoZuFil(0), MoZuKat(0), MoZuTxt(0), MoZuRes(0)})
        ' The short second row has only blanks in the filter columns and ends inside the text
        ' column, so filter and result come back empty and the text holds what remains.
        Assert.Equal({"Signale", "", " 4", "Signale", ""}, {MoZuEEP(1), MoZuFil(1), MoZuKat(1), MoZuTxt(1), MoZuRes(1)})
    End Sub

    <Fact>
    Public Sub P16_und_Form16_P07_sammeln_die_Regeln_des_Modellordners_und_P17_waehlt_nach_Kategorie_und_Ergaenzung()
        Umgebung.Anlegen()
        Startfenster()
        EEP_ModellOrdner = Pfad_EEP & "Immobilien\Bahnhof"
        ' P16 collects the rules for Immobilien\Bahnhof; here two rules apply, in this order.
        P16_ZielOrdnerAutomatik()
        Assert.Equal({"Immobilien\Sommer\Verkehr\StreckenAusstattung", "Immobilien\Sommer\Verkehr\Bahnhofsanlagen"}, ZiOrdPfad.Take(ZiOrd_Ind))
        ' Form16's P07 takes the model folder as an argument and fills the same tables,
        ' overwriting the Bahnhof rules. For Rollmaterial\Loks the categories are 02 and 03.
        Form16.P07_ZielOrdnerAutomatik(Pfad_EEP & "Rollmaterial\Loks")
        Assert.Equal({"02", "03"}, ZiOrdKat.Take(ZiOrd_Ind))
        ' A folder under the unpacked resources with no rule leaves the count at zero.
        Form16.P07_ZielOrdnerAutomatik(Pfad_EEP_Unp & "Gleisstile\Gleise")
        Assert.Equal(0, ZiOrd_Ind)

        ' P16 is run again because Form16 replaced the tables with its own results.
        P16_ZielOrdnerAutomatik()
        BildName = {"Stellwerk_Ost", "Bahnhof_Nord", "Kiosk"}
        BildIniBi = {"Stellwerk Ost", "Bahnhof Nord", "Kiosk"}
        BildModKat = {8, 8, 5}
        Bild_Ind = 3
        ' P17 leaves its choice in ResuEx_ModellOrdner; the helper cuts off the export catalog
        ' root so the asserts compare relative paths.
        Dim Ordner As Func(Of String, String) = Function(Name)
                                                    P17_ZielOrdnerBestimmen(Name)
                                                    Return ResuEx_ModellOrdner.Substring(Len(Pfad_ResuEx & "Katalog\"))
                                                End Function
        ' This image is found by its ini name, and the next one by its file name. Both images have
        ' category 8, yet they land in different folders, so the choice also rests on the
        ' supplement found in the name.
        Assert.Equal("Immobilien\Sommer\Verkehr\StreckenAusstattung", Ordner("Stellwerk Ost"))
        Assert.Equal("Immobilien\Sommer\Verkehr\Bahnhofsanlagen", Ordner("Bahnhof_Nord"))
        ' As a take-over run of Form12 starts.
        KzZuordFehl = False
        Using d As New Dialoge
            ' Kiosk has category 5, which no collected rule covers, so it falls back to the first
            ' rule's folder.
            Assert.Equal("Immobilien\Sommer\Verkehr\StreckenAusstattung", Ordner("Kiosk"))
            Assert.Equal("Immobilien\Sommer\Verkehr\StreckenAusstattung", Ordner("Kiosk"))
            ' With KzZuordFehl cleared beforehand, the first miss raises a message and the second
            ' repeats the fallback silently.
            Assert.Single(d.Meldungen)
        End Using
        ' Cutting the count to one hides the second rule, so Bahnhof_Nord also falls back to the
        ' first folder.
        ZiOrd_Ind = 1
        Assert.Equal("Immobilien\Sommer\Verkehr\StreckenAusstattung", Ordner("Bahnhof_Nord"))
    End Sub

    <Fact>
    Public Sub P18_und_P09_finden_die_Ergaenzung_im_Namen()
        Dim Rc As Boolean
        ' The supplement is found as a part of the name: DB in LOK_DB_218.
        P18_ErgänzungPruefen("LOK_DB_218", "DB", Rc)
        Assert.True(Rc)
        ' "2189" is not contained in "LOK_DB_218", so there is no match even though 218 is.
        P18_ErgänzungPruefen("LOK_DB_218", "2189", Rc)
        Assert.False(Rc)
        Form16.P09_ErgänzungPruefen("Signal_DB", "DB", Rc)
        Assert.True(Rc)
        ' The comparison is case-sensitive, so "db" does not match "DB".
        Form16.P09_ErgänzungPruefen("Signal_DB", "db", Rc)
        Assert.False(Rc)
    End Sub

    <Fact>
    Public Sub P13_P14_Ini_Name_und_P15_Kategoriebyte()
        Umgebung.Anlegen()
        EEP_Auswahlpfad = Path.Combine(Ordner, "Test.3dm")
        ' The model file holds bytes 1 to 40, with byte n at offset n-1, so the category read back
        ' as 29 is the byte at offset 28.
        File.WriteAllBytes(EEP_Auswahlpfad, Enumerable.Range(1, 40).Select(Function(i) CByte(i)).ToArray())
        P15_ModellKategorieFeststellen()
        Assert.Equal(29, EEP_ModellKat)
        Dim Ini As String = Path.Combine(Ordner, "Test.ini")
        ' Each case is two ini lines plus the expected name. The German name wins over an English
        ' line before it, a missing closing quote still yields the name, and a value without
        ' quotes falls back to the model name.
        For Each Fall As String() In {({"Name_ENG=""Tower""", "Name_GER=""Stellwerk Ost""", "Stellwerk Ost"}),
                                      ({"Name_GER=""Stellwerk Ost", "", "Stellwerk Ost"}),
                                      ({"Name_GER=Stellwerk", "", "Test"})}
            File.WriteAllLines(Ini, {Fall(0), Fall(1)}, Text.Encoding.Default)
            P13_IniNamenErmitteln("G"c, "Test")
            Assert.Equal(Fall(2), EEP_IniName)
        Next
        File.Delete(Ini)
        Using d As New Dialoge
            ' Without an ini file, a message names the model, and EEP_IniName falls back to the
            ' model name.
            P13_IniNamenErmitteln("E"c, "Test")
            Assert.Contains("Ini-Datei des  Modells 'Test' ist nicht vorhanden!", d.Meldungen.Single())
        End Using
        Assert.Equal("Test", EEP_IniName)
    End Sub

    <Fact>
    Public Sub P20_P21_sammeln_Ordner_Stufe_fuer_Stufe_und_melden_fehlende()
        Umgebung.Anlegen()
        For Each Unter As String In {"A/B/C", "D/E", "F"}
            Directory.CreateDirectory(Path.Combine(Ordner, "Baum", Unter))
        Next
        Pfad_EEP_Unp = Path.Combine(Ordner, "Baum") & "\"
        ' Eleven slots with a limit of 10 leave room for the six folders collected below.
        EEP_ReUpOrdner = New String(10) {} : EEP_ReUpInd = 0 : EEP_ReUpDim = 10
        ' Folders are stored level by level: the three first-level folders, then the two
        ' second-level ones, then the single third-level one.
        P20_RessUnpStrukuren()
        Dim Stufen As String() = EEP_ReUpOrdner.Take(EEP_ReUpInd).ToArray()
        ' Each level is sorted before comparing, so the asserts check only which folders sit on
        ' which level.
        Assert.Equal({"A", "D", "F"}, Stufen.Take(3).OrderBy(Function(s) s))
        Assert.Equal({"A\B", "D\E"}, Stufen.Skip(3).Take(2).OrderBy(Function(s) s))
        Assert.Equal({"A\B\C"}, Stufen.Skip(5))
        ' An existing but empty resources folder has to be reported as an error.
        Pfad_EEP = Path.Combine(Ordner, "Leer") & "\"
        Directory.CreateDirectory(Pfad_EEP)
        EEP_RessOrdner = New String(10) {} : EEP_RessInd = 0 : EEP_RessDim = 10
        Using d As New Dialoge
            P21_RessStrukuren()
            Assert.Contains("Resourcen ist nicht vorhanden oder leer", d.Meldungen.Single())
        End Using
        ' The failure is flagged in KzFehler, and nothing is collected.
        Assert.True(KzFehler)
        Assert.Equal(0, EEP_RessInd)
    End Sub

    <Fact>
    Public Sub P12_skaliert_mit_Faktor_und_teilt_bei_negativem_Faktor()
        Dim Neu As Image = Nothing
        Using Alt As New Bitmap(101, 40)
            ' A positive factor multiplies, so 101 x 40 becomes 202 x 80.
            P12_BildSkalieren(Alt, 2, Neu)
            Assert.Equal(New Size(202, 80), Neu.Size)
            ' A negative factor divides by its amount, and the odd width is cut down: 101 / 2
            ' gives 50, and 40 / 2 gives 20.
            P12_BildSkalieren(Alt, -2, Neu)
            Assert.Equal(New Size(50, 20), Neu.Size)
        End Using
    End Sub

    <Fact>
    Public Sub P04_P05_P06_Grau_Helligkeit_und_Kontrast_begrenzt()
        Dim Pixel = Function(Bild As Bitmap) Enumerable.Range(0, 2).Select(Function(x) Bild.GetPixel(x, 0)).Select(Function(c) String.Join(",", c.R, c.G, c.B)).ToArray()
        Using Bild As New Bitmap(2, 1)
            Bild.SetPixel(0, 0, Color.FromArgb(200, 100, 50)) : Bild.SetPixel(1, 0, Color.FromArgb(250, 10, 128))
            ' The grays agree with weights of 0.3, 0.59 and 0.11. The first pixel gives 60 + 59 +
            ' 5.5 = 124.5, which becomes 125, and the second gives 75 + 5.9 + 14.08, which becomes
            ' 95.
            P04_BildSchwarzWeissSetzen(Bild)
            Assert.Equal({"125,125,125", "95,95,95"}, Pixel(Bild))
            Bild.SetPixel(0, 0, Color.FromArgb(200, 100, 50)) : Bild.SetPixel(1, 0, Color.FromArgb(250, 10, 128))
            ' Each channel moves by the amount and is clamped to 0..255, so 250 + 20 = 270 stays
            ' at 255.
            P05_BildHelligkeitVerändern(Bild, 20)
            Assert.Equal({"220,120,70", "255,30,148"}, Pixel(Bild))
            ' Clamping loses information: the red that was cut to 255 now drops to 215, not 210,
            ' and 30 - 40 stops at 0.
            P05_BildHelligkeitVerändern(Bild, -40)
            Assert.Equal({"180,80,30", "215,0,108"}, Pixel(Bild))
            ' Contrast 50 stretches each channel about 128 by a factor of 1.5. So 180 gives 128 +
            ' 78 = 206, 30 gives 128 - 147 clamped to 0, and 215 gives 258.5 clamped to 255.
            P06_BildKontrastVerändern(Bild, 50)
            Assert.Equal({"206,56,0", "255,0,98"}, Pixel(Bild))
            ' At -100 the factor is zero, so every channel collapses to 128.
            P06_BildKontrastVerändern(Bild, -100)
            Assert.Equal({"128,128,128", "128,128,128"}, Pixel(Bild))
        End Using
    End Sub

    <Fact>
    Public Sub Form1_blaettert_in_Seiten_zu_55_Bildern()
        Umgebung.Anlegen()
        For i As Integer = 1 To 57
            Bild("Güter", "Bild" & i.ToString("00") & ".png", Color.Red)
        Next
        Dim Fenster As Form1 = Startfenster()
        Fenster.TreeView1.SelectedNode = Knoten(Fenster.TreeView1.Nodes, "Güter")
        ' The 57 images fill the first page with 55, and the back button is off on the first page.
        Assert.Equal(55, Fenster.ListView1.Items.Count)
        Assert.False(Fenster.Button1.Enabled)
        ' The second page holds the remaining two, and the forward button is off on this last
        ' page.
        Klick(Fenster.Button2)
        Assert.Equal({"Bild56", "Bild57"}, Fenster.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        Assert.False(Fenster.Button2.Enabled)
        Using d As New Dialoge
            d.Antworte("Form10", Sub(f)
                                     Assert.Equal("Bild57", CType(f, Form10).Label1.Text)
                                     CType(f, Form10).Button5.PerformClick()
                                 End Sub)
            ' Item 1 of page two is Bild57; the answer registered above checks that and closes
            ' Form10 with Button5.
            Fenster.ListView1.Items(1).Selected = True
        End Using
        ' Edit_Bild is the position on the page and Edit_Seite the page counted from zero, so
        ' Bild57 is item 1 on page 1.
        Assert.Equal({1, 1}, {CInt(Edit_Bild), CInt(Edit_Seite)})
    End Sub

    <Fact>
    Public Sub Form20_P02_kopiert_eine_Zeile_vor_der_Zielstelle_nach_hinten()
        Umgebung.Anlegen()
        Dim Vorher As String() = ZuordnungTests.Gelesen()
        Using d As New Dialoge
            ZuordnungTests.Bearbeiten(d, Sub(Zuordnung)
                                             d.Antworte("Form21", Sub(f)
                                                                      Dim Aendern As Form21 = CType(f, Form21)
                                                                      Aendern.CheckBox1.Checked = True : Aendern.TextBox1.Text = "3"
                                                                      Aendern.Button1.PerformClick()
                                                                  End Sub)
                                             ' Row 002 is copied behind the row numbered 3,
                                             ' counting from 1 as the form does, while the
                                             ' original row stays where it is.
                                             ZuordnungTests.Waehlen(Zuordnung, 1)
                                             Zuordnung.Button3.PerformClick()
                                         End Sub)
        End Using
        ' Tracing it: rows V0 V1 V2 V3 V4 with V1 copied behind the third row give V0 V1 V2 V1 V3
        ' V4.
        Assert.Equal({Vorher(0), Vorher(1), Vorher(2), Vorher(1), Vorher(3), Vorher(4)}, ZuordnungTests.Gelesen())
    End Sub

    <Fact>
    Public Sub Form10_P08_kopiert_nicht_auf_dasselbe_Bild_mit_anderer_Endung()
        Umgebung.Anlegen()
        Bild("Signale\Lichtsignale", "Hp0.png", Color.Red)
        Bild("Signale\Ampeln", "Hp0.png", Color.Blue)
        File.Move(Path.Combine(Katalog("Signale\Ampeln"), "Hp0.png"), Path.Combine(Katalog("Signale\Ampeln"), "Hp0.jpg"))
        Using d As New Dialoge
            Bearbeiten(d, "Signale\Lichtsignale", 0, Sub(Bearbeitung)
                                                          ' Choosing a folder in the tree and pressing Button2
                                                          ' starts the copy to it.
                                                          Bearbeitung.TreeView1.SelectedNode = Bearbeitung.TreeView1.Nodes(0).Nodes(0)
                                                          Bearbeitung.Button2.PerformClick()
                                                      End Sub)
            ' The target already holds Hp0 as a .jpg, so the copy is refused with a message naming
            ' that extension, instead of adding Hp0.png beside it.
            Assert.Contains("Datei-Endung '.jpg'", d.Meldungen.Single())
        End Using
        ' Only the file that was already there remains in the target folder.
        Assert.Equal({"Hp0.jpg"}, Directory.GetFiles(Katalog("Signale\Ampeln")).Select(Function(p) Path.GetFileName(p)))
    End Sub

    <Fact>
    Public Sub Form10_exportiert_ein_Katalogbild_und_importiert_es_wieder()
        Umgebung.Anlegen()
        Bild("Signale\Ampeln", "A.png", Color.Red)
        Dim Texte As New List(Of String)
        Using d As New Dialoge
            Bearbeiten(d, "Signale\Ampeln", 0, Sub(Bearbeitung)
                                                    Bearbeitung.Button3.PerformClick()
                                                    ' Label2 is read after each step; the asserts below
                                                    ' expect the export text after Button7 and the
                                                    ' import text after Button8.
                                                    Bearbeitung.Button7.PerformClick()
                                                    Texte.Add(Bearbeitung.Label2.Text)
                                                    ' Button3 is switched on by hand so the import
                                                    ' sequence can start the same way as the export.
                                                    Bearbeitung.Button3.Enabled = True
                                                    Bearbeitung.Button3.PerformClick()
                                                    Bearbeitung.Button8.PerformClick()
                                                    Texte.Add(Bearbeitung.Label2.Text)
                                                End Sub)
            ' Neither step raises a message box.
            Assert.Empty(d.Meldungen)
        End Using
        Assert.Equal({"... ist exportiert", "... ist importiert"}, Texte)
        ' The export folder holds the file under its catalog name.
        Assert.Equal({"A.png"}, Directory.GetFiles(Path.Combine(Ordner, "Export")).Select(Function(p) Path.GetFileName(p)))
    End Sub

End Class
