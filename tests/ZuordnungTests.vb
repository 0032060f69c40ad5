Imports System.Linq

''' <summary>
''' Form20 shows ModZuord.txt; a row clicked opens Form21, and Save writes the table in P07's columns.
''' </summary>
Public Class ZuordnungTests

    ''' <summary>
    ''' Joins the trimmed texts of a row's columns with "|", skipping the first subitem, which in a
    ''' ListView is the item's own text. This gives rows the same shape as the strings from Gelesen.
    ''' </summary>
    Friend Shared Function Spalten(ByVal Zuordnung As Form20, ByVal i As Integer) As String
        Return String.Join("|", Zuordnung.ListView1.Items(i).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Select(Function(s) Trim(s.Text)))
    End Function

    ''' <summary>Opens Form20 from the start window, lists the table and runs Bedienen on it.</summary>
    Friend Shared Sub Bearbeiten(ByVal d As Dialoge, ByVal Bedienen As Action(Of Form20))
        ' The answer for Form20 is registered before Button7 is clicked, since the click opens it.
        ' Inside, Button1 lists the table before Bedienen runs, and Button2 ends it afterwards.
        Dim Fenster As Form1 = Startfenster()
        d.Antworte("Form20", Sub(f)
                                 Dim Zuordnung As Form20 = CType(f, Form20)
                                 Zuordnung.Button1.PerformClick()
                                 Bedienen(Zuordnung)
                                 Zuordnung.Button2.PerformClick()
                             End Sub)
        Klick(Fenster.Button7)
    End Sub

    Friend Shared Sub Waehlen(ByVal Zuordnung As Form20, ByVal i As Integer)
        ' Selecting a row opens Form21, so any Form21 answer has to be registered before this
        ' call.
        Zuordnung.ListView1.Items(i).Focused = True
        Zuordnung.ListView1.Items(i).Selected = True
    End Sub

    ''' <summary>The table as P07 reads ModZuord.txt afresh.</summary>
    Friend Shared Function Gelesen() As String()
        ' Both counters are cleared so the rows returned come from this read only.
        MoZu_Ind = 0
        UebSchr_Ind = 0
        P07_KatalogZuordnungenEinlesen()
        ' The text column is trimmed because P07 keeps it padded to 35 characters.
        Return Enumerable.Range(0, MoZu_Ind).Select(Function(i) String.Join("|", MoZuEEP(i), MoZuFil(i), MoZuKat(i), Trim(MoZuTxt(i)), MoZuRes(i))).ToArray()
    End Function

    <Fact>
    Public Sub Geaenderte_Zeile_wird_gespeichert_und_von_P07_wieder_gelesen_Abbrechen_aendert_nichts()
        Umgebung.Anlegen()
        Dim Vorher As String() = Nothing
        Using d As New Dialoge
            Bearbeiten(d, Sub(Zuordnung)
                              ' A snapshot of the five rows as listed, taken before any change.
                              Vorher = Enumerable.Range(0, 5).Select(Function(i) Spalten(Zuordnung, i)).ToArray()
                              d.Antworte("Form21", Sub(f)
                                                       Dim Aendern As Form21 = CType(f, Form21)
                                                       Assert.Equal("Zeile 003:  Rollmaterial\Loks", Aendern.Label1.Text)
                                                       Assert.Equal("02", Aendern.TextBox3.Text)
                                                       Assert.Equal("Rollmaterial\BahnNormalspur1435\Lokomotiven\Diesel", Aendern.ComboBox1.Text)
                                                       ' Each field is set together with its checkbox. The
                                                       ' row asserted below shows where each lands:
                                                       ' TextBox5 the path, TextBox2 the filter, TextBox3
                                                       ' the category, TextBox4 the text and ComboBox1 the
                                                       ' result.
                                                       Aendern.CheckBox2.Checked = True : Aendern.TextBox2.Text = "V"
                                                       Aendern.CheckBox3.Checked = True : Aendern.TextBox3.Text = "7" : Aendern.TextBox4.Text = "Sonderfahrzeuge"
                                                       Aendern.CheckBox4.Checked = True : Aendern.ComboBox1.Text = "Rollmaterial\BahnNormalspur1435\Lokomotiven\Sonstige"
                                                       Aendern.CheckBox5.Checked = True : Aendern.TextBox5.Text = "Rollmaterial\Sonder"
                                                       Aendern.Button1.PerformClick()
                                                   End Sub)
                              ' The second dialog changes the filter but is cancelled with
                              ' Button2, so row 005 keeps its old values.
                              d.Antworte("Form21", Sub(f)
                                                       Dim Aendern As Form21 = CType(f, Form21)
                                                       Assert.Equal("Zeile 005:  Signale", Aendern.Label1.Text)
                                                       Aendern.CheckBox2.Checked = True : Aendern.TextBox2.Text = "X"
                                                       Aendern.Button2.PerformClick()
                                                   End Sub)
                              Waehlen(Zuordnung, 2)
                              Assert.Equal("Rollmaterial\Sonder|V|07|Sonderfahrzeuge|Rollmaterial\BahnNormalspur1435\Lokomotiven\Sonstige", Spalten(Zuordnung, 2))
                              ' Button3 saves the table; the single message expected below says it
                              ' was saved.
                              Zuordnung.Button3.PerformClick()
                              Waehlen(Zuordnung, 4)
                              Assert.Equal(Vorher(4), Spalten(Zuordnung, 4))
                              ' After the save and a cancelled edit, Button3 stays off.
                              Assert.False(Zuordnung.Button3.Enabled)
                          End Sub)
            Assert.Contains("gespeichert", d.Meldungen.Single())
        End Using
        Vorher(2) = "Rollmaterial\Sonder|V|07|Sonderfahrzeuge|Rollmaterial\BahnNormalspur1435\Lokomotiven\Sonstige"
        ' Reading the saved file again gives the old rows with only row 003 replaced.
        Assert.Equal(Vorher, Gelesen())
    End Sub

    <Fact>
    Public Sub Zeile_001_oeffnet_als_erste_Form21_auch_beim_naechsten_Oeffnen_von_Form20()
        Umgebung.Anlegen()
        Using d As New Dialoge
            ' Form20 is opened twice, and each time selecting row 0 has to open Form21 on Zeile
            ' 001.
            For Mal As Integer = 1 To 2
                Bearbeiten(d, Sub(Zuordnung)
                                  d.Antworte("Form21", Sub(f)
                                                           Assert.StartsWith("Zeile 001:", CType(f, Form21).Label1.Text)
                                                           CType(f, Form21).Button2.PerformClick()
                                                       End Sub)
                                  Waehlen(Zuordnung, 0)
                              End Sub)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Kopierte_Zeile_steht_hinter_der_angegebenen_Zeile_Aenderungen_gehen_an_die_gewaehlte_Zeile()
        Umgebung.Anlegen()
        Dim Vorher As String() = Gelesen()
        Using d As New Dialoge
            Bearbeiten(d, Sub(Zuordnung)
                              ' Row 005 copied behind row 1 with a new filter: the copy lands above it.
                              d.Antworte("Form21", Sub(f)
                                                       Dim Aendern As Form21 = CType(f, Form21)
                                                       Aendern.CheckBox1.Checked = True : Aendern.TextBox1.Text = "1"
                                                       Aendern.CheckBox2.Checked = True : Aendern.TextBox2.Text = "Halle"
                                                       Aendern.Button1.PerformClick()
                                                   End Sub)
                              Waehlen(Zuordnung, 4)
                              ' Row 003 copied behind the second-to-last row.
                              d.Antworte("Form21", Sub(f)
                                                       Dim Aendern As Form21 = CType(f, Form21)
                                                       Aendern.CheckBox1.Checked = True : Aendern.TextBox1.Text = "5"
                                                       Aendern.Button1.PerformClick()
                                                   End Sub)
                              Waehlen(Zuordnung, 2)
                              ' After both copies the list has seven rows.
                              Assert.Equal(7, Zuordnung.ListView1.Items.Count)
                              Zuordnung.Button3.PerformClick()
                          End Sub)
        End Using
        ' Tracing it from V0..V4: copying row 005 behind row 1 gives V0 V4 V1 V2 V3 V4, and the
        ' filter change goes to the selected original, now last. Row 003 then holds V1, and
        ' copying it behind row 5, which holds V3, places it before that changed original.
        Assert.Equal({Vorher(0), Vorher(4), Vorher(1), Vorher(2), Vorher(3), Vorher(1), "Signale|Halle|04|Lichtsignale|Signale\Lichtsignale"}, Gelesen())
    End Sub

End Class
