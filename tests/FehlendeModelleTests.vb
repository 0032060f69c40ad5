Imports System.Linq

''' <summary>
''' Form16 finds the models of the stand-in EEP installation without a catalogue picture; Form17,
''' Form18 and Form19 set its options, change a row's folder and take the pictures.
''' </summary>
Public Class FehlendeModelleTests

    ''' <summary>
    ''' Finds the row whose fourth column holds the model name. Single throws if the model is
    ''' missing or listed twice, so a duplicated row fails the test here and not later.
    ''' </summary>
    Private Shared Function Zeile(ByVal Suche As Form16, ByVal Modell As String) As ListViewItem
        Return Suche.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(3).Text = Modell)
    End Function

    ''' <summary>
    ''' Turns each row into "model &gt; folder" from columns 3 and 5 and sorts the texts, so the
    ''' comparison does not depend on the order of the rows. For example, V200 with its diesel
    ''' folder gives "V200 &gt; Rollmaterial\BahnNormalspur1435\Lokomotiven\Diesel".
    ''' </summary>
    Private Shared Function Modelle(ByVal Suche As Form16) As String()
        Return Suche.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text & " > " & i.SubItems(5).Text).OrderBy(Function(t) t).ToArray()
    End Function

    ''' <summary>A search in Form16, opened from the start window; Nach runs before it closes.</summary>
    Private Shared Function Suchen(ByVal Fenster As Form1, ByVal d As Dialoge, ByVal Nach As Action(Of Form16)) As String()
        ' Gefunden is set inside the answer, which Dialoge runs while Form16 is shown modally. It
        ' stays Nothing if Form16 never opens.
        Dim Gefunden As String() = Nothing
        ' The answer is queued before the click, because Button6 opens Form16 modally and Klick
        ' returns only after Button2 has closed it. Inside the answer, Button1 searches, the list
        ' is captured, Nach works on the rows, and then the window closes.
        d.Antworte("Form16", Sub(f)
                                 Dim Suche As Form16 = CType(f, Form16)
                                 Suche.Button1.PerformClick()
                                 Gefunden = Modelle(Suche)
                                 Nach(Suche)
                                 Suche.Button2.PerformClick()
                             End Sub)
        ' Klick is used because the start window is never shown, and PerformClick ignores a hidden
        ' button.
        Klick(Fenster.Button6)
        Return Gefunden
    End Function

    <Fact>
    Public Sub Suche_listet_fehlende_Modelle_und_Form19_uebernimmt_sie_in_ihre_Ordner()
        Umgebung.Anlegen()
        ' A catalogue picture already exists under Bahnhofsanlagen, and the expected list below
        ' has no model for it.
        Bild("Immobilien\Sommer\Verkehr\Bahnhofsanlagen", "Bahnhof Nord.png", Color.Blue)
        Dim Fenster As Form1 = Startfenster()
        Using d As New Dialoge
            Dim Gefunden As String() = Suchen(Fenster, d, Sub(Suche)
                                                              ' Answers are matched by type name in queue order,
                                                              ' so this first Form18 answer goes to the first row
                                                              ' selected. Picking Formsignale and confirming moves
                                                              ' Ls_Hp01 into that folder.
                                                              d.Antworte("Form18", Sub(g)
                                                                                       Dim Wahl As Form18 = CType(g, Form18)
                                                                                       Assert.Equal("Ls_Hp01  (Lichtsignal Hp0/1)", Wahl.Label1.Text)
                                                                                       Wahl.ListBox1.SelectedItem = "Signale\Formsignale"
                                                                                       Wahl.Button1.PerformClick()
                                                                                   End Sub)
                                                              ' A row without a folder: nothing is selected, so "Übernehmen" asks for one.
                                                              d.Antworte("Form18", Sub(g)
                                                                                       Dim Wahl As Form18 = CType(g, Form18)
                                                                                       ' The second Form18 opens with nothing preselected.
                                                                                       ' Button1 then raises the single message asserted
                                                                                       ' below, and Button2 leaves the row unchanged, so
                                                                                       ' UNSICHTBAR keeps "???".
                                                                                       Assert.Null(Wahl.ListBox1.SelectedItem)
                                                                                       Wahl.Button1.PerformClick()
                                                                                       Wahl.Button2.PerformClick()
                                                                                   End Sub)
                                                              ' Selecting each row in this order is expected to
                                                              ' open Form18 once per row. That uses the two queued
                                                              ' answers in turn.
                                                              For Each Modell As String In {"Ls_Hp01", "UNSICHTBAR"}
                                                                  Zeile(Suche, Modell).Focused = True
                                                                  Zeile(Suche, Modell).Selected = True
                                                              Next
                                                              ' Single also proves that exactly one message box
                                                              ' has appeared so far.
                                                              Assert.Contains("Bitte wählen Sie einen Katalog-Ordner aus!", d.Meldungen.Single())
                                                              Assert.Equal("Signale\Formsignale", Zeile(Suche, "Ls_Hp01").SubItems(5).Text)
                                                              Assert.Equal("???", Zeile(Suche, "UNSICHTBAR").SubItems(5).Text)
                                                              Suche.Button4.PerformClick()
                                                          End Sub)
            ' Gefunden was captured straight after the search, before the folder change. That is
            ' why Ls_Hp01 still shows Lichtsignale here, although its picture is saved under
            ' Formsignale.
            Assert.Equal({"E10 > Rollmaterial\BahnNormalspur1435\Lokomotiven\Elektrisch",
                          "Ls_Hp01 > Signale\Lichtsignale",
                          "Stellwerk_Ost > Immobilien\Sommer\Verkehr\StreckenAusstattung",
                          "UNSICHTBAR > ???",
                          "V200 > Rollmaterial\BahnNormalspur1435\Lokomotiven\Diesel"}, Gefunden)
            ' Each of the four models with a folder is expected to get a picture in its row's
            ' current folder, under a descriptive name (V200 becomes "Diesellok V 200.png"). Each
            ' picture is 100 x 100 with LightGray at (5,5). UNSICHTBAR gets no picture.
            For Each Bilddatei As String In {"Rollmaterial\BahnNormalspur1435\Lokomotiven\Elektrisch\Elektrolok E 10.png",
                                             "Signale\Formsignale\Ls_Hp01.png",
                                             "Immobilien\Sommer\Verkehr\StreckenAusstattung\Stellwerk Ost.png",
                                             "Rollmaterial\BahnNormalspur1435\Lokomotiven\Diesel\Diesellok V 200.png"}
                Using b As New Bitmap(Katalog(Bilddatei))
                    Assert.Equal(New Size(100, 100), b.Size)
                    Assert.Equal(Color.LightGray.ToArgb(), b.GetPixel(5, 5).ToArgb())
                End Using
            Next
            ' The row still without a folder is written to AusschlModelle.txt as the file's only
            ' line.
            Assert.Equal({"UNSICHTBAR"}, File.ReadAllLines(Path.Combine(Ordner, "AusschlModelle.txt")))
            ' Opened a second time in this process: no Form18 opens by itself, which Dialoge would report.
            Assert.Empty(Suchen(Fenster, d, Sub(Suche) Return))
            Assert.Contains("bereits im ResuEx-Katalog enthalten", d.Meldungen.Last())
            ' No EEP folders that can be read, so no model at all: the same notice, and no list.
            Directory.Delete(Path.Combine(Ordner, "EEP"), True)
            ' With the EEP copy gone, an empty result gives the same notice, so an empty list
            ' never opens a Form18.
            Assert.Empty(Suchen(Fenster, d, Sub(Suche) Return))
            Assert.Contains("bereits im ResuEx-Katalog enthalten", d.Meldungen.Last())
        End Using
    End Sub

    <Fact>
    Public Sub Ausgewaehltes_Modell_wird_dauerhaft_ausgeschlossen_und_ohne_Ziel_nur_nach_Option()
        Umgebung.Anlegen()
        Dim Fenster As Form1 = Startfenster()
        Using d As New Dialoge
            Suchen(Fenster, d, Sub(Suche)
                                   ' Button3 below opens Form17. Its defaults come from the
                                   ' shipped Parameter.txt as Anlegen sets them. Clearing
                                   ' CheckBox2 and confirming is expected to write
                                   ' KzAusschl2=False to that file.
                                   d.Antworte("Form17", Sub(g)
                                                            Dim Optionen As Form17 = CType(g, Form17)
                                                            Assert.True(Optionen.CheckBox1.Checked)
                                                            Assert.True(Optionen.RadioButton2.Checked)
                                                            Optionen.CheckBox2.Checked = False
                                                            Optionen.Button1.PerformClick()
                                                        End Sub)
                                   ' Vorher is the list before the options change, for comparison
                                   ' after a repeated search.
                                   Dim Vorher As String() = Modelle(Suche)
                                   Suche.Button3.PerformClick()
                                   ' A new search after the options lists each model once.
                                   Suche.Button1.PerformClick()
                                   ' Equality with Vorher shows that the second search replaces
                                   ' the rows instead of adding them again.
                                   Assert.Equal(Vorher, Modelle(Suche))
                                   ' A checked row is excluded rather than photographed. So V200
                                   ' lands in the exclusion file, and no Diesel folder is created.
                                   Zeile(Suche, "V200").Checked = True
                                   Suche.Button4.PerformClick()
                               End Sub)
            Assert.Contains("KzAusschl2=False", File.ReadAllLines(Path.Combine(Ordner, "Einstellungen", "Parameter.txt")))
            Assert.Equal({"V200"}, File.ReadAllLines(Path.Combine(Ordner, "AusschlModelle.txt")))
            Assert.False(Directory.Exists(Katalog("Rollmaterial\BahnNormalspur1435\Lokomotiven\Diesel")))
            ' Only UNSICHTBAR remains: the others have pictures, V200 is excluded, and with
            ' CheckBox2 cleared the row without a folder was not written to the exclusion file.
            Assert.Equal({"UNSICHTBAR > ???"}, Suchen(Fenster, d, Sub(Suche) Return))
        End Using
    End Sub

End Class
