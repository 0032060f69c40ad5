Imports System.Linq

Public Class StartTests

    <Fact>
    Public Sub Start_liest_Zuordnungen_fuellt_Katalogtabelle_und_meldet_fehlenden_Handbuch_Reader()
        Umgebung.Anlegen()
        ' Clearing the reader path makes the start report the missing manual reader through Form2,
        ' which is answered with OK and leaves the error code E-K00-P9200.
        Pfad_PDF = Nothing
        Directory.CreateDirectory(Path.Combine(Ordner, "Temp"))
        ' This leftover file in Temp has to be gone once the start is done, as the last assert
        ' checks.
        File.WriteAllText(Path.Combine(Ordner, "Temp", "alt.bmp"), "x")
        Using d As New Dialoge
            d.Antworte("Form2", Sub(f) Knopf(f, "OK").PerformClick())
            Dim Fenster As Form1 = Startfenster()
            Assert.Equal("E-K00-P9200", Fehl_Code)
        End Using
        ' The five rows of the test ModZuord.txt are read during the start.
        Assert.Equal(5, MoZu_Ind)
        ' The catalog table holds 165 paths, from Signale\Ampeln at the start to
        ' Rollmaterial\Sonstige at the end, with positions 17 and 161 sampled in between.
        Assert.Equal("Signale\Ampeln", Pfad_Katalog(0))
        Assert.Equal("Oberflächen\Feld- und Gehwege", Pfad_Katalog(17))
        Assert.Equal("Rollmaterial\Schifffahrt\Sonstige", Pfad_Katalog(161))
        Assert.Equal("Rollmaterial\Sonstige", Pfad_Katalog(164))
        Assert.Equal(165, Pfad_Katalog.Length)
        Assert.Empty(Directory.GetFiles(Path.Combine(Ordner, "Temp")))
    End Sub

    <Fact>
    Public Sub Browser_zeigt_Ordnerbilder_und_Form10_schreibt_das_bearbeitete_Bild_zurueck()
        Umgebung.Anlegen()
        ' Both images share one gray, so a change to either one shows in its sampled color.
        Bild("Signale\Lichtsignale", "Hp0.png", Color.FromArgb(100, 100, 100))
        Bild("Signale\Lichtsignale", "Hp1.png", Color.FromArgb(100, 100, 100))
        Dim Fenster As Form1 = Startfenster()
        Fenster.TreeView1.SelectedNode = Knoten(Fenster.TreeView1.Nodes, "Signale\Lichtsignale")
        ' Selecting a node points BildPfad at that folder under the export catalog, with a
        ' trailing backslash.
        Assert.Equal(Pfad_ResuEx & "Katalog\Signale\Lichtsignale\", BildPfad)
        Assert.Equal({"Hp0", "Hp1"}, Fenster.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        Using d As New Dialoge
            d.Antworte("Form10", Sub(f)
                                     Dim Bearbeitung As Form10 = CType(f, Form10)
                                     Assert.Equal("Hp1", Bearbeitung.Label1.Text)
                                     Bearbeitung.Button3.PerformClick()
                                     Schieben(Bearbeitung.TrackBar1, 6)
                                     ' Contrast raised from 5 to 6 moves 110 away from 128.
                                     Schieben(Bearbeitung.TrackBar2, 6)
                                     Bearbeitung.Button10.PerformClick()
                                     Bearbeitung.Button4.PerformClick()
                                     Bearbeitung.Button5.PerformClick()
                                 End Sub)
            Fenster.ListView1.Items(1).Selected = True
        End Using
        ' The page times 55 plus the position on the page gives the overall index 1, the second
        ' image.
        Assert.Equal(1, Edit_Bild + Edit_Seite * 55)
        ' Only Hp1 is written back, now gray 108, while Hp0 keeps 100 and the list still shows
        ' both.
        Assert.Equal(Color.FromArgb(108, 108, 108).ToArgb(), Farbe(Path.Combine(Katalog("Signale\Lichtsignale"), "Hp1.png")).ToArgb())
        Assert.Equal(Color.FromArgb(100, 100, 100).ToArgb(), Farbe(Path.Combine(Katalog("Signale\Lichtsignale"), "Hp0.png")).ToArgb())
        Assert.Equal(2, Fenster.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub Form10_schneidet_den_markierten_Ausschnitt_in_jeder_Zugrichtung_aus()
        Umgebung.Anlegen()
        ' Press and release points in the 200 x 200 picture box; the top-left quarter is red.
        Dim Zuege As New Dictionary(Of String, Point()) From {
            {"Signale\Ampeln", {New Point(100, 100), New Point(0, 0)}},
            {"Signale\Formsignale", {New Point(0, 100), New Point(100, 0)}},
            {"Signale\Lichtsignale", {New Point(50, 50), New Point(50, 50)}}}
        For Each Zug In Zuege
            Directory.CreateDirectory(Katalog(Zug.Key))
            ' Each picture is 100 x 100, blue with a red top-left 50 x 50 quarter, so the box
            ' point 100,100 lies at its centre.
            Using b As New Bitmap(100, 100)
                Using g As Graphics = Graphics.FromImage(b)
                    g.Clear(Color.Blue) : g.FillRectangle(Brushes.Red, 0, 0, 50, 50)
                End Using
                b.Save(Path.Combine(Katalog(Zug.Key), "Rot.png"), Imaging.ImageFormat.Png)
            End Using
            Using d As New Dialoge
                Bearbeiten(d, Zug.Key, 0, Sub(Bearbeitung)
                                             ' The protected mouse handlers of Control are invoked
                                             ' by reflection, so the picture box gets press, move
                                             ' and release without real input.
                                             Dim Maus = Sub(Art As String, p As Point) GetType(Control).GetMethod(Art, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bearbeitung.PictureBox1, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
                                             Bearbeitung.Button3.PerformClick()
                                             Bearbeitung.Button9.PerformClick()
                                             Maus("OnMouseDown", Zug.Value(0))
                                             ' A move is sent only for a real drag; the third case
                                             ' presses and releases on one spot.
                                             If Zug.Value(1) <> Zug.Value(0) Then Maus("OnMouseMove", Zug.Value(1))
                                             Maus("OnMouseUp", Zug.Value(1))
                                             Bearbeitung.Button10.PerformClick()
                                             Bearbeitung.Button4.PerformClick()
                                         End Sub)
            End Using
        Next
        ' Dragging from the centre up to the left and dragging from the lower left up to the right
        ' both cut out the red quarter, so the direction of the drag does not matter.
        Assert.Equal(Color.Red.ToArgb(), Farbe(Path.Combine(Katalog("Signale\Ampeln"), "Rot.png")).ToArgb())
        Assert.Equal(Color.Red.ToArgb(), Farbe(Path.Combine(Katalog("Signale\Formsignale"), "Rot.png")).ToArgb())
        ' A click without a drag marks nothing, so the picture stays as it was.
        Using b As New Bitmap(Path.Combine(Katalog("Signale\Lichtsignale"), "Rot.png"))
            ' The pixel at 75,75 lies in the blue part of the original, so blue there shows the
            ' picture was not cut.
            Assert.Equal(Color.Blue.ToArgb(), b.GetPixel(75, 75).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub Form13_setzt_den_gewaehlten_Ordner_zurueck_und_der_Browser_zeigt_ihn_wieder()
        Umgebung.Anlegen()
        Bild("Signale\Lichtsignale", "Eigenes.png", Color.Red)
        Bild("Signale\Lichtsignale", "Standard.png", Color.Blue)
        ' The extension differs only in case from the .rsx file added next, and the reset keeps
        ' both files.
        File.Move(Path.Combine(Katalog("Signale\Lichtsignale"), "Standard.png"), Path.Combine(Katalog("Signale\Lichtsignale"), "Standard.Rsx"))
        Bild("Signale\Lichtsignale", "Alt.rsx", Color.Blue)
        Dim Fenster As Form1 = Startfenster()
        Fenster.TreeView1.SelectedNode = Knoten(Fenster.TreeView1.Nodes, "Signale\Ampeln")
        Using d As New Dialoge
            d.Antworte("Form13", Sub(f)
                                     Dim Zuruecksetzen As Form13 = CType(f, Form13)
                                     ' The folder dialog is answered with the Lichtsignale folder,
                                     ' so Button1 chooses it and Button2 resets it.
                                     d.Antworte("DialogForm", Ordnerwahl(Zuruecksetzen.FolderBrowserDialog1, Katalog("Signale\Lichtsignale")))
                                     Zuruecksetzen.Button1.PerformClick()
                                     Zuruecksetzen.Button2.PerformClick()
                                     Assert.Equal("00001", Zuruecksetzen.Label1.Text)
                                     Zuruecksetzen.Button3.PerformClick()
                                 End Sub)
            Klick(Fenster.Button5)
        End Using
        ' Only the two rsx files remain, whatever the case of their extension, and Eigenes.png is
        ' gone.
        Assert.Equal({"Alt.rsx", "Standard.Rsx"}, Directory.GetFiles(Katalog("Signale\Lichtsignale")).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal))
        ' After the reset the browser switches to the reset folder: KatGr1 and KatGr2 name its two
        ' levels, that node is selected, and the list shows Standard only.
        Assert.Equal("Signale", Form1.KatGr1)
        Assert.Equal("Lichtsignale", Form1.KatGr2)
        Assert.Same(Knoten(Fenster.TreeView1.Nodes, "Signale\Lichtsignale"), Fenster.TreeView1.SelectedNode)
        Assert.Equal({"Standard"}, Fenster.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        ' A reset that is cancelled leaves the browser where it is.
        Fenster.TreeView1.SelectedNode = Knoten(Fenster.TreeView1.Nodes, "Signale\Ampeln")
        Using d As New Dialoge
            d.Antworte("Form13", Sub(f)
                                     ' Cancelling the folder dialog chooses no folder, so nothing
                                     ' is reset.
                                     d.Antworte("DialogForm", Sub(g) Knopf(g, "Cancel").PerformClick())
                                     CType(f, Form13).Button1.PerformClick()
                                     CType(f, Form13).Button3.PerformClick()
                                 End Sub)
            Klick(Fenster.Button5)
        End Using
        Assert.Same(Knoten(Fenster.TreeView1.Nodes, "Signale\Ampeln"), Fenster.TreeView1.SelectedNode)
    End Sub

End Class
