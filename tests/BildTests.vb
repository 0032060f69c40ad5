Imports System.Linq

''' <summary>
''' Pictures taken into the catalogue: Form10's copy, Form12's automatic and manual targets and
''' Form11's new picture, each started from the start window as a user does.
''' </summary>
Public Class BildTests

    ''' <summary>
    ''' These leaf paths are compared with Form9's listed folders and used as catalogue targets.
    ''' </summary>
    Private Const Diesel As String = "Rollmaterial\BahnNormalspur1435\Lokomotiven\Diesel"
    Private Const Elektrisch As String = "Rollmaterial\BahnNormalspur1435\Lokomotiven\Elektrisch"
    Private Const Kirchen As String = "Immobilien\Sommer\Land\Kirchen"

    ''' <summary>
    ''' Path.Combine keeps the "/" separators of arguments such as "Resourcen/Rollmaterial/Loks" as
    ''' they are.
    ''' </summary>
    Private Shared Function EEP(ByVal Ordner As String) As String
        Return Path.Combine(Umgebung.Ordner, "EEP", Ordner)
    End Function

    <Fact>
    Public Sub Form10_kopiert_auf_ein_vorhandenes_Bild_erst_nach_Ja_in_Form14()
        Umgebung.Anlegen()
        Bild("Signale\Lichtsignale", "Hp0.png", Color.Red)
        Bild("Signale\Ampeln", "Hp0.png", Color.Blue)
        Dim Ziel As String = Path.Combine(Katalog("Signale\Ampeln"), "Hp0.png")
        Dim Farben As New List(Of Integer)
        Using d As New Dialoge
            Bearbeiten(d, "Signale\Lichtsignale", 0, Sub(Bearbeitung)
                                                          Dim Signale As TreeNode = Bearbeitung.TreeView1.Nodes(0)
                                                          ' The two Form14 answers are used in order: the
                                                          ' first click gets "Nein", the second "Ja".
                                                          d.Antworte("Form14", Sub(g)
                                                                                   ' Outside Form12, Form14 shows KzForm14Bi and hides
                                                                                   ' CheckBox1, so the question names only the file.
                                                                                   Assert.Equal("Hp0.png", CType(g, Form14).Label2.Text)
                                                                                   Assert.False(CType(g, Form14).CheckBox1.Visible)
                                                                                   CType(g, Form14).Button2.PerformClick()
                                                                               End Sub)
                                                          d.Antworte("Form14", Sub(g) CType(g, Form14).Button1.PerformClick())
                                                          Bearbeitung.TreeView1.SelectedNode = Signale.Nodes(0)
                                                          Bearbeitung.Button2.PerformClick()
                                                          Farben.Add(Farbe(Ziel).ToArgb())
                                                          ' Setting SelectedNode to the node already selected
                                                          ' raises no selection events, so the test goes
                                                          ' through node 1 to select node 0 anew.
                                                          Bearbeitung.TreeView1.SelectedNode = Signale.Nodes(1)
                                                          Bearbeitung.TreeView1.SelectedNode = Signale.Nodes(0)
                                                          Bearbeitung.Button2.PerformClick()
                                                          Farben.Add(Farbe(Ziel).ToArgb())
                                                      End Sub)
        End Using
        ' After "Nein" the target stays blue; after "Ja" it has the source's red.
        Assert.Equal({Color.Blue.ToArgb(), Color.Red.ToArgb()}, Farben)
        ' The source picture still exists, so the transfer copies rather than moves.
        Assert.True(File.Exists(Path.Combine(Katalog("Signale\Lichtsignale"), "Hp0.png")))
    End Sub

    <Fact>
    Public Sub Form12_Automatik_legt_die_Bilder_nach_Kategorie_ab_und_laesst_vorhandene_aus()
        Umgebung.Anlegen()
        Bild(Elektrisch, "Elektrolok E 10.png", Color.Blue)
        Dim Fenster As Form1 = Startfenster()
        Dim Ziele As New List(Of String)
        Using d As New Dialoge
            d.Antworte("Form12", Sub(f)
                                     Dim Modelle As Form12 = CType(f, Form12)
                                     ' Each answer is registered before the click that opens its
                                     ' dialog: Button3 opens the folder dialog and Button7 leads
                                     ' to Form9.
                                     d.Antworte("DialogForm", Ordnerwahl(Modelle.FolderBrowserDialog1, EEP("Resourcen/Rollmaterial/Loks")))
                                     d.Antworte("Form9", Sub(g)
                                                             Dim Auswahl As Form9 = CType(g, Form9)
                                                             ' Each entry is the Kat. column followed by the
                                                             ' folder, e.g. "02 Rollmaterial\...\Diesel",
                                                             ' matching the expected list at the end.
                                                             Ziele.AddRange(Auswahl.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & " " & i.Text))
                                                             Auswahl.Button1.PerformClick()
                                                         End Sub)
                                     Modelle.Button3.PerformClick()
                                     Modelle.Button7.PerformClick()
                                     Modelle.Button1.PerformClick()
                                     ' Only the Diesel model gets a new picture, because the
                                     ' Elektrisch one already has one, so the count is "1".
                                     Assert.Equal("1", Modelle.Label1.Text)
                                     Modelle.Button2.PerformClick()
                                 End Sub)
            Klick(Fenster.Button4)
        End Using
        Assert.Equal({"02 " & Diesel, "03 " & Elektrisch}, Ziele)
        ' The corner pixel is the light gray of the empty preview, so the new picture is a
        ' capture.
        Assert.Equal(Color.LightGray.ToArgb(), Ecke(Path.Combine(Katalog(Diesel), "Diesellok V 200.png")))
        ' The existing blue picture is left as it was.
        Assert.Equal(Color.Blue.ToArgb(), Farbe(Path.Combine(Katalog(Elektrisch), "Elektrolok E 10.png")).ToArgb())
        ' No picture is written into the EEP resource folder itself.
        Assert.Empty(Directory.GetFiles(EEP("Resourcen/Rollmaterial/Loks"), "*.png"))
    End Sub

    <Fact>
    Public Sub Form12_Abbruch_der_Ordnerwahl_stoert_die_folgende_Uebernahme_nicht()
        Umgebung.Anlegen()
        Dim Fenster As Form1 = Startfenster()
        Using d As New Dialoge
            d.Antworte("Form12", Sub(f)
                                     Dim Modelle As Form12 = CType(f, Form12)
                                     ' The three folder dialogs come in order: cancel, choose
                                     ' Loks, cancel; the second Button3 click and Button4 meet the
                                     ' last two.
                                     d.Antworte("DialogForm", Sub(g) Knopf(g, "Cancel").PerformClick())
                                     d.Antworte("DialogForm", Ordnerwahl(Modelle.FolderBrowserDialog1, EEP("Resourcen/Rollmaterial/Loks")))
                                     d.Antworte("DialogForm", Sub(g) Knopf(g, "Cancel").PerformClick())
                                     d.Antworte("Form9", Sub(g) CType(g, Form9).Button1.PerformClick())
                                     Modelle.Button3.PerformClick()
                                     Modelle.Button3.PerformClick()
                                     Modelle.Button4.PerformClick()
                                     Modelle.Button7.PerformClick()
                                     Modelle.Button1.PerformClick()
                                     ' The cancelled dialogs leave no trace: the take-over still
                                     ' completes and both models get captured pictures.
                                     Assert.Equal("Bilder übernommen", Modelle.Label2.Text)
                                     Modelle.Button2.PerformClick()
                                 End Sub)
            Klick(Fenster.Button4)
        End Using
        Assert.Equal(Color.LightGray.ToArgb(), Ecke(Path.Combine(Katalog(Diesel), "Diesellok V 200.png")))
        Assert.Equal(Color.LightGray.ToArgb(), Ecke(Path.Combine(Katalog(Elektrisch), "Elektrolok E 10.png")))
    End Sub

    <Fact>
    Public Sub Form12_manuelles_Ziel_fragt_einmal_ersetzt_alle_Bilder_und_die_naechste_Uebernahme_fragt_wieder()
        Umgebung.Anlegen()
        Bild(Kirchen, "Bahnhof Nord.png", Color.Blue)
        Bild(Kirchen, "Stellwerk Ost.png", Color.Blue)
        Dim Fenster As Form1 = Startfenster()
        Dim Gefragt As New List(Of String)
        Using d As New Dialoge
            ' Two rounds with the same window: "Ja" for all in the first, single "Nein" answers in
            ' the second, to show the "for all" choice does not carry over.
            For Each Fuer_alle As Boolean In {True, False}
                d.Antworte("Form12", Sub(f)
                                         Dim Modelle As Form12 = CType(f, Form12)
                                         d.Antworte("DialogForm", Ordnerwahl(Modelle.FolderBrowserDialog1, EEP("Resourcen/Immobilien")))
                                         d.Antworte("DialogForm", Ordnerwahl(Modelle.FolderBrowserDialog1, Katalog(Kirchen)))
                                         ' "Ja" for all the first time; the second time each picture is asked, "Nein".
                                         For Mal As Integer = 1 To If(Fuer_alle, 1, 2)
                                             d.Antworte("Form14", Sub(g)
                                                                      Dim Frage As Form14 = CType(g, Form14)
                                                                      ' For Form12, Form14 shows the full path in Label2;
                                                                      ' turning "\" into "/" lets GetFileName split it on
                                                                      ' any platform.
                                                                      Gefragt.Add(Path.GetFileName(Frage.Label2.Text.Replace("\", "/")))
                                                                      Frage.CheckBox1.Checked = Fuer_alle
                                                                      If Fuer_alle Then Frage.Button1.PerformClick() Else Frage.Button2.PerformClick()
                                                                  End Sub)
                                         Next
                                         Modelle.RadioButton1.Checked = True
                                         Modelle.Button3.PerformClick()
                                         Modelle.Button4.PerformClick()
                                         Modelle.Button1.PerformClick()
                                         Assert.Equal("2", Modelle.Label1.Text)
                                         Modelle.Button2.PerformClick()
                                     End Sub)
                Klick(Fenster.Button4)
                If Fuer_alle Then
                    ' With CheckBox1 ticked, one question covers both pictures.
                    Assert.Single(Gefragt)
                    For Each Name As String In {"Bahnhof Nord.png", "Stellwerk Ost.png"}
                        Assert.Equal(Color.LightGray.ToArgb(), Ecke(Path.Combine(Katalog(Kirchen), Name)))
                        ' Each picture is made blue again, so the second round has existing
                        ' pictures to ask about.
                        Bild(Kirchen, Name, Color.Blue)
                    Next
                End If
            Next
        End Using
        ' One question in the first round and one per picture in the second gives 1 + 2 = 3.
        Assert.Equal(3, Gefragt.Count)
        For Each Name As String In {"Bahnhof Nord.png", "Stellwerk Ost.png"}
            ' After "Nein" in the second round both pictures keep the blue of the first round's
            ' end.
            Assert.Equal(Color.Blue.ToArgb(), Ecke(Path.Combine(Katalog(Kirchen), Name)))
        Next
    End Sub

    <Fact>
    Public Sub Form11_Modellwahl_fuehrt_mit_dem_Modellnamen_zu_Form10_und_fuegt_unter_dem_Ini_Namen_ein()
        Umgebung.Anlegen()
        Dim Fenster As Form1 = Startfenster()
        ' Ls_Hp01's ini name "Lichtsignal Hp0/1" holds a "/", so its picture is named after the model.
        For Each Fall In {New With {.Unp = False, .Modell = "Resourcen/Immobilien/Bahnhof_Nord.3dm", .IniName = "Bahnhof Nord", .Blatt = "Immobilien\Sommer\Verkehr\Bahnhofsanlagen", .Bild = "Bahnhof Nord.png"},
                          New With {.Unp = True, .Modell = "Resourcen.Unp/Signale/Ls_Hp01.3dm", .IniName = "Lichtsignal Hp0/1", .Blatt = "Signale\Lichtsignale", .Bild = "Ls_Hp01.png"}}
            Using d As New Dialoge
                d.Antworte("Form11", Sub(f)
                                         Dim Auswahl As Form11 = CType(f, Form11)
                                         ' The file dialog picks the model; Button4 takes it from
                                         ' the Unp resources and Button3 from the normal ones.
                                         d.Antworte("DialogForm", Dateiwahl(EEP(Fall.Modell)))
                                         If Fall.Unp Then Auswahl.Button4.PerformClick() Else Auswahl.Button3.PerformClick()
                                         ' Label5 shows the model name without ".3dm", e.g.
                                         ' "Ls_Hp01".
                                         Assert.Equal(Path.GetFileNameWithoutExtension(Fall.Modell), Auswahl.Label5.Text)
                                         Auswahl.Button1.PerformClick()
                                         ' The time before a user's click: Form11 repaints where the file dialog stood.
                                         Dim Bis As Date = Now.AddMilliseconds(500)
                                         Do While Now < Bis
                                             Application.DoEvents()
                                             Threading.Thread.Sleep(10)
                                         Loop
                                         Auswahl.Button5.PerformClick()
                                         Auswahl.Button2.PerformClick()
                                     End Sub)
                d.Antworte("Form10", Sub(f)
                                         Dim Bearbeitung As Form10 = CType(f, Form10)
                                         ' Form10 is given the ini name, "Lichtsignal Hp0/1" in
                                         ' the second case, even though the file is named after
                                         ' the model.
                                         Assert.Equal(Fall.IniName, Bearbeitung.Label1.Text)
                                         Dim Ziel As TreeNode = Nothing
                                         For Each Teil As String In Fall.Blatt.Split("\"c)
                                             ' The tree is walked one level per path segment;
                                             ' First throws InvalidOperationException when a level
                                             ' is missing, and that fails the test.
                                             Ziel = If(Ziel Is Nothing, Bearbeitung.TreeView1.Nodes, Ziel.Nodes).Cast(Of TreeNode)().First(Function(k) k.Text = Teil)
                                         Next
                                         Bearbeitung.TreeView1.SelectedNode = Ziel
                                         Bearbeitung.Button4.PerformClick()
                                         Assert.Equal("... ist eingefügt", Bearbeitung.Label2.Text)
                                         Bearbeitung.Button5.PerformClick()
                                     End Sub)
                Klick(Fenster.Button3)
            End Using
            ' After the run EEP_ModellName holds the chosen model's name without extension.
            Assert.Equal(Path.GetFileNameWithoutExtension(Fall.Modell), EEP_ModellName)
            ' A second point inside the preview, so that another window's pixels in the capture fail.
            For Each Abstand As Integer In {5, 90}
                Assert.Equal(Color.LightGray.ToArgb(), Ecke(Path.Combine(Katalog(Fall.Blatt), Fall.Bild), Abstand))
            Next
        Next
    End Sub

    ''' <summary>
    ''' The bitmap is disposed at once because GDI+ keeps the file locked while it is open, and the
    ''' test rewrites the same files later with Bild. The point (Abstand, Abstand) must lie inside
    ''' the picture, or GetPixel throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Shared Function Ecke(ByVal Datei As String, Optional ByVal Abstand As Integer = 5) As Integer
        Using b As New Bitmap(Datei)
            Return b.GetPixel(Abstand, Abstand).ToArgb()
        End Using
    End Function

End Class
