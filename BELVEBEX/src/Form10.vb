''' <summary>
''' Handles one picture: it can delete it, copy or move it to another folder, edit it and save it
''' back, or place a new picture built from TempBild.png into a chosen folder. Edit_Funkt picks the
''' mode when the form loads. Load reads settings from Parameter.txt, gets or builds the picture,
''' shows a scaled copy in PictureBox1 and saves that copy as TempBild.bmp, which the lasso and crop
''' steps reload to get an unframed image. A green tree node sets ZielPfad for copy, move or insert,
''' and Button3 opens the edit tools. Button9, the mouse handlers and Button10 mark and crop a
''' square, the two sliders change brightness and contrast, and Button4 saves the result. Each
''' finished step greys its own button out again.
''' </summary>
Public Class Form10
    Private KzEnde As Boolean             '   Kennzeichen: Ende des Programms
    ''' <summary>
    ''' BildQ is the source image and scratch input; BildZ is the picture shown in PictureBox1,
    ''' written to TempBild.bmp and saved by P02_EinzelBildEinfügen.
    ''' </summary>
    Private BildQ, BildZ As Image         '   Bild
    Private BiNa, BiEx As String          '   Bildname und Bildendung
    ''' <summary>
    ''' Nothing until a green tree node is chosen; Button2, Button6 and Button4 in mode 2 refuse to
    ''' work without it.
    ''' </summary>
    Private ZielPfad As String            '   Ziel-Pfad (nur Ordner-Name) bei Bilddienstleistungen
    Private ZpFarbe As Color              '   Farbe des Ziel-Zeigers
    Private KzTrackBar As Boolean = False '   Kennzeichen: TrackBar ist in Verwendung
    Private KzLasso As Boolean = False    '   Kennzeichen: für Bild ist eine Lasso-Markierung gesetzt
    ''' <summary>
    ''' Set by MouseUp and cleared by any slider move; Button10 reloads and crops only while it is
    ''' True.
    ''' </summary>
    Private KzSkal As Boolean             '   Kennzeichen: Bild ist für Helligk./Kontrastveränderung markiert
    Private HWertAlt As Byte = 5          '   Kopie-Feld für Trackbar-Werte
    Private KWertAlt As Byte = 5          '   Kopie-Feld für Trackbar2 (Kontrast)
    ''' <summary>
    ''' StartPosX -1 means there has been no MouseDown since Button9, and MouseMove then does
    ''' nothing.
    ''' </summary>
    Private StartPosX, StartPosY As Short '   Startposition der Lasso-Markierung
    Private AktX, AktY As Short           '   akt. Position der Lasso-Markierung
    Private EndX, EndY As Short           '   Endposition der Lasso-Markierung
    Private DiffX, DiffY As Short         '   Unterschied d. Lasso-Markierung in X- bzw. Y-Richtung
    Private Lng As Short                  '   Länge der Lasso-Markierung
    ''' <summary>
    ''' SaveX -1 means the current MouseMove did not swap start and current point.
    ''' </summary>
    Private SaveX, SaveY As Short         '   Kopier-Feld für X/Y
    ''' <summary>
    ''' Written by MouseMove for each drawn square and read by P04_BildSkalieren, so the crop
    ''' matches the square last shown.
    ''' </summary>
    Private LetzStartX, LetzStartY As Short '   Start-X,Y für Ausschnitt zur Vergrößerung
    Private LetzLng As Short              '   Länge des letzten Ausschnittes
    ''' <summary>
    ''' The framed copy shown while marking; MouseMove disposes it and replaces it on each move.
    ''' </summary>
    Private SaveBild As Image             '   Kopier-Feld für Bild
    Private DSName As String = Nothing    '   Name der Einstellungs-DS
    Private Parmsatz As String = Nothing  '   Parametersatz aus Parm-DS
    Private Parameter As String = Nothing '   Name des einzelnen Parameters
    Private ParmInhalt As String = Nothing '  Inhalt des einzelnen Parameters

    Private Sub Form10_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '   zunächst die Einstellungen aus Parameter.txt holen
        If Pfad_ResuEx = Nothing Or Pfad_ResuEx = "" Then
            DSName = "C:\Program Files (x86)\ResuEx\Einstellungen\Parameter.txt"
            Pfad_ResuEx = "C:\Program Files (x86)\ResuEx\"
        Else
            DSName = Pfad_ResuEx & "Einstellungen\Parameter.txt"
        End If
        Dim SRParm As IO.StreamReader = IO.File.OpenText(DSName)
        Try
            ' Peek returns -1 at end of file, so every line is read; a parameter name that matches
            ' no case is skipped without error.
            While SRParm.Peek > (-1)
                '   dann den Satz in Einzelparameter aufspalten
                Parmsatz = SRParm.ReadLine
                P93_ParmSeparieren(Parmsatz, Parameter, ParmInhalt)
                Select Case Parameter
                    Case "Bildformat"
                        ' The dot is added here, so BildFormat holds for example ".png" and can be
                        ' appended straight to a name and compared in P02 against ".bmp", ".png"
                        ' and ".jpg".
                        BildFormat = "." & ParmInhalt
                    Case "StandardLW"
                        Standard_LW = ParmInhalt
                    Case "KzAusschl1"
                        KzAusschl1 = ParmInhalt
                    Case "KzAusschl2"
                        KzAusschl2 = ParmInhalt
                    Case "KzSleep1"
                        KzSleep1 = ParmInhalt
                    Case "KzSleep2"
                        KzSleep2 = ParmInhalt
                    Case "Bildausschnitt"
                        Bildausschnitt = ParmInhalt
                    Case "HiGruFarbe"
                        HiGruFarbe = ParmInhalt
                    Case "Directory"
                        EEP_Directory = ParmInhalt
                End Select
            End While
        Finally
            ' Finally closes the reader even when handling a line throws.
            SRParm.Close()
        End Try
        ' Edit_Funkt 1 works on an existing picture from the arrays; 2 builds a new one.
        Select Case Edit_Funkt
            Case 1
                '   Bild einzeln bearbeiten
                BildQ = BildImage(Edit_Bild + (Edit_Seite * 55))
                BiNa = BildName(Edit_Bild + (Edit_Seite * 55))
                BiEx = BildExt(Edit_Bild + (Edit_Seite * 55))
                '   Bild anzeigen
                P12_BildSkalieren(BildQ, 2, BildZ)
                '   Bildnamen anzeigen
                Label1.Text = BiNa
            Case 2
                '   Bild neu einfügen
                Dim Bildspeicher As New Bitmap(603, 414)
                ' P05_BildAnpassen draws into the blank 603 x 414 bitmap. If that fails it sets
                ' KzFehler, and the form closes before anything is shown.
                Call P05_BildAnpassen(Bildspeicher)
                If KzFehler Then
                    P99_ProgrammEnde()
                    Exit Sub
                End If
                BildQ = Bildspeicher
                BiNa = EEP_ModellName
                ' BiEx stays Nothing in this mode, so Delete stays off below and no extension is
                ' appended for this picture.
                BiEx = Nothing
                P13_IniNamenErmitteln("E"c, BiNa)
                P12_BildSkalieren(BildQ, 0.6667, BildZ)
                '   Bildnamen anzeigen
                Label1.Text = EEP_IniName
        End Select
        Label2.Text = Nothing
        PictureBox1.Image = BildZ
        PictureBox1.Refresh()
        ' The picture box stays disabled with a No cursor until Button9 starts a lasso, so clicks
        ' on the picture do nothing before then.
        PictureBox1.Enabled = False
        PictureBox1.Cursor = Cursors.No
        ' TempBild.bmp keeps the shown picture without any lasso frame. Button9, MouseMove and
        ' Button10 reload it, so it has to exist before any editing starts.
        BildZ.Save(Pfad_ResuEx & "TempBild.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
        '   Keine Funktion
        ZielPfad = Nothing
        ' No target folder is chosen yet, so Copy, Insert and Move start disabled;
        ' TreeView1_AfterSelect turns on the ones the mode allows.
        Button2.Enabled = False
        Button4.Enabled = False
        Button6.Enabled = False
        Button2.BackColor = Color.Khaki
        Button4.BackColor = Color.Khaki
        Button6.BackColor = Color.Khaki
        ' Delete is offered only in mode 1 and only for a picture whose extension is not .Rsx.
        If Not BiEx = ".Rsx" And Edit_Funkt = 1 Then
            Button1.Enabled = True
            Button1.BackColor = Color.Lime
        End If
        Button3.Enabled = True
        Button3.BackColor = Color.Lime
        TreeView1.Enabled = True
        TreeView1.BackColor = Color.White
        '   Bild-Ausstattung ausschalten
        P03_BildBearbeitenButtonsAusschalten()
        Edit_KzAend = False         '   Änderungs-Dienstleistung nicht erfolgt
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim DSName As String = Nothing
        '   Bearbeitung: Löschen
        DSName = BildPfad & BiNa & BiEx
        '   jetzt das Bild löschen
        Dim Kz As Boolean
        ' DSName is the full path built from BildPfad, name and extension; P01 returns Kz True on
        ' any delete failure.
        Call P01_EinzelBildLöschen(DSName, Kz)
        ' Delete is greyed out in both cases. On success Edit (Button3) is blocked as well, and
        ' Edit_KzAend is set to report the change.
        If Kz Then
            System.Windows.Forms.MessageBox.Show("Das Löschen des Bildes ist fehlgeschlagen. Wahrscheinliche Ursache ist eine Inkompatibilität in der Namensergänzung des Bildnamens. Löschen Sie dieses Bild erstzweise mittels des Windows-Explorer!", "Fehler", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            Button1.Enabled = False
            Button1.BackColor = Color.Khaki
        Else
            Label2.Text = "... ist gelöscht"
            Edit_KzAend = True
            '   Löschen unzulässig
            Button1.Enabled = False
            Button1.BackColor = Color.Khaki
            '   Bearbeitung unzulässig
            Button3.Enabled = False
            Button3.BackColor = Color.Khaki
        End If
    End Sub

    ''' <summary>
    ''' Copy runs only after a green tree node has set ZielPfad.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ZielPfad = Nothing Then Exit Sub
        Dim RC As Byte
        Dim Uebertragen As Boolean
        Dim ExtVorhanden As String = Nothing
        Dim DSNameQ, DSNameZ As String
        DSNameQ = Nothing
        DSNameZ = Nothing
        '   Bearbeitung: Kopieren
        '   Quellname ermitteln
        DSNameQ = BildPfad & BiNa & BiEx
        '   Zielname ermitteln
        DSNameZ = Pfad_ResuEx & "Katalog\" & ZielPfad & "\" & BiNa & BiEx
        '   zunächst prüfen, ob Ziel = Quelle
        Dim ZielPfadKontrolle As String = Pfad_ResuEx & "Katalog\" & ZielPfad & "\"
        ' This is a plain string comparison, so it detects the same folder only when BildPfad is
        ' spelled exactly this way, including the trailing backslash.
        If ZielPfadKontrolle = BildPfad Then
            System.Windows.Forms.MessageBox.Show("Ein Bild kann nicht auf sich selbst kopiert werden!", "Fehler", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            GoTo Datenübertragung_abgeschlossen
        End If
        '   dann prüfen, ob Bilddatei im Ziel bereits in anderer Kodierung vorhanden ist
        Call P08_AufVorhandenseinKontrollieren(ZielPfadKontrolle, BiNa, BiEx, RC)
        ' RC 0 means the target holds no file of this name in another format; a file with the same
        ' extension is handled later by the overwrite question in P07. Codes 1 to 4 name the other
        ' extension found, which the message then shows.
        Select Case RC
            Case 0
                GoTo Datenübertragung
            Case 1
                ExtVorhanden = ".Rsx"
            Case 2
                ExtVorhanden = ".bmp"
            Case 3
                ExtVorhanden = ".png"
            Case 4
                ExtVorhanden = ".jpg"
        End Select
        System.Windows.Forms.MessageBox.Show("Das zu kopierende Bild ist bereits mit der Datei-Endung '" & ExtVorhanden & "' im Ziel-Ordner des Katalog vorhanden und aus diesem Grund nicht kopierbar!", "Fehler", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
        GoTo Datenübertragung_abgeschlossen
Datenübertragung:
        ' KzForm14Bi is set just before P07, which may open Form14 when the target file already
        ' exists.
        KzForm14Bi = BiNa & BiEx
        Call P07_BildVerschiebenOderKopieren(DSNameQ, DSNameZ, "C"c, Uebertragen)
        ' If the overwrite is declined, no message is shown and the buttons are still greyed out.
        If Not Uebertragen Then GoTo Datenübertragung_abgeschlossen
        ' Unlike a move, a copy leaves Edit_KzAend unchanged.
        Label2.Text = "... ist kopiert"
' Every path ends here with both Copy and Move disabled, so another transfer needs a fresh tree
' selection.
Datenübertragung_abgeschlossen:
        '   Bearbeitung unzulässig
        Button6.Enabled = False
        Button6.BackColor = Color.Khaki
        '   Kopieren unzulässig
        Button2.Enabled = False
        Button2.BackColor = Color.Khaki
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '   Bearbeitung
        '   Bild-Ausstattung einschalten
        Button7.Visible = True
        Button8.Visible = True
        Button9.Visible = True
        Button10.Visible = True
        TrackBar1.Visible = True
        TrackBar2.Visible = True
        Label3.Visible = True
        Label4.Visible = True
        Label5.Visible = True
        Label6.Visible = True
        Label7.Visible = True
        Label8.Visible = True
        ' Only Export, Import and Lasso start enabled. Button10 is shown but stays disabled until
        ' a lasso ends or a slider moves.
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True
        Button7.BackColor = Color.Lime
        Button8.BackColor = Color.Lime
        Button10.BackColor = Color.Khaki
        '   anderen Funktionen ausschalten
        '   Löschen
        Button1.Enabled = False
        Button1.BackColor = Color.Khaki
        Button3.Enabled = False
        Button3.BackColor = Color.Khaki
        '   Trackbar-Verarbeitung einschalten
        TrackBar1.Enabled = True
        TrackBar2.Enabled = True
        ' Sliders, HWertAlt and KWertAlt restart at 5, the middle of the default 0..10 range the
        ' Scroll handlers compare against.
        TrackBar1.Value = 5
        TrackBar2.Value = 5
        ' The tree is locked while editing so the target cannot change; Button8 or Button10
        ' unlocks it again.
        TreeView1.Enabled = False
        TreeView1.BackColor = Color.LightGray
        HWertAlt = 5
        KWertAlt = 5
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim DSNameQ, DSPfadZ As String '   Quell- und Zielordner
        DSNameQ = Nothing
        DSPfadZ = Nothing
        ' Mode 1 writes the edited picture back to its own folder under its own name. Mode 2 needs
        ' ZielPfad and takes the file name from Form19.P03_BildName. DSNameQ has no extension here
        ' because P02 appends one.
        Select Case Edit_Funkt
            Case 1
                '   Bearbeitung: Einfügen
                DSNameQ = BildPfad & BiNa
                DSPfadZ = BildPfad
            Case 2
                '   Bearbeitung: Bild neu einfügen
                If ZielPfad = Nothing Then
                    System.Windows.Forms.MessageBox.Show("Vor dem Einfügen eines Bildes muss der Ziel-Ordner gewählt sein!", "Hinweis", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                DSNameQ = Pfad_ResuEx & "Katalog\" & ZielPfad & "\" & Form19.P03_BildName(EEP_IniName, BiNa)
                DSPfadZ = Pfad_ResuEx & "Katalog\" & ZielPfad
        End Select
        ' P02 first removes an older .Rsx, BildFormat or .jpg version of that name, then saves
        ' BildZ in BildFormat.
        Call P02_EinzelBildEinfügen(DSNameQ, DSPfadZ)
        Label2.Text = "... ist eingefügt"
        Edit_KzAend = True
        '   Bearbeitung unzulässig
        Button4.Enabled = False
        Button4.BackColor = Color.Khaki
        ' After saving, the target folder can no longer be changed for this picture.
        TreeView1.Enabled = False
        TreeView1.BackColor = Color.LightGray
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' KzEnde is set by P99_ProgrammEnde, so pressing the button again once closing has begun
        ' does nothing.
        If KzEnde Then
            Exit Sub
        End If
        P99_ProgrammEnde()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Runs the same checks as Copy in Button2, but P07 deletes the source after a successful
        ' copy, and Edit_KzAend is set only then.
        If ZielPfad = Nothing Then Exit Sub
        Dim RC As Byte
        Dim Uebertragen As Boolean
        Dim ExtVorhanden As String = Nothing
        Dim DSNameQ, DSNameZ As String
        DSNameQ = Nothing
        DSNameZ = Nothing

        '   Bearbeitung: Verschieben
        '   Quellname ermitteln
        DSNameQ = BildPfad & BiNa & BiEx
        '   Zielname ermitteln
        DSNameZ = Pfad_ResuEx & "Katalog\" & ZielPfad & "\" & BiNa & BiEx
        '   zunächst prüfen, ob Ziel = Quelle
        Dim ZielPfadKontrolle As String = Pfad_ResuEx & "Katalog\" & ZielPfad & "\"
        If ZielPfadKontrolle = BildPfad Then
            System.Windows.Forms.MessageBox.Show("Ein Bild kann nicht auf sich selbst verschoben werden!", "Fehler", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            GoTo Datenübertragung_abgeschlossen
        End If
        '   dann prüfen, ob Bilddatei im Ziel bereits in anderer Kodierung vorhanden ist
        Call P08_AufVorhandenseinKontrollieren(ZielPfadKontrolle, BiNa, BiEx, RC)
        Select Case RC
            Case 0
                GoTo Datenübertragung
            Case 1
                ExtVorhanden = ".Rsx"
            Case 2
                ExtVorhanden = ".bmp"
            Case 3
                ExtVorhanden = ".png"
            Case 4
                ExtVorhanden = ".jpg"
        End Select
        System.Windows.Forms.MessageBox.Show("Das zu verschiebende Bild ist bereits mit der Datei-Endung '" & ExtVorhanden & "' im Ziel-Ordner des Katalog vorhanden und aus diesem Grund nicht verschiebbar!", "Fehler", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
        GoTo Datenübertragung_abgeschlossen
Datenübertragung:
        KzForm14Bi = BiNa & BiEx
        ' 'V' makes P07 delete the source after copying.
        Call P07_BildVerschiebenOderKopieren(DSNameQ, DSNameZ, "V"c, Uebertragen)
        If Not Uebertragen Then GoTo Datenübertragung_abgeschlossen
        Label2.Text = "... ist verschoben"
        Edit_KzAend = True
Datenübertragung_abgeschlossen:
        '   Bearbeitung unzulässig
        Button6.Enabled = False
        Button6.BackColor = Color.Khaki
        '   Kopieren unzulässig
        Button2.Enabled = False
        Button2.BackColor = Color.Khaki
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        '   das Bild exportieren
        Dim DSNameQ, DSPfadZ As String '   Quell- und Zielordner
        If Edit_Funkt = 1 Then
            DSNameQ = Pfad_ResuEx & "Export\" & BiNa
        Else
            DSNameQ = Pfad_ResuEx & "Export\" & BiNa
        End If
        ' P02 appends the BildFormat extension to the bare name and creates the Export folder if
        ' it is missing.
        DSPfadZ = Pfad_ResuEx & "Export"
        Call P02_EinzelBildEinfügen(DSNameQ, DSPfadZ)
        Label2.Text = "... ist exportiert"
        P03_BildBearbeitenButtonsAusschalten()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim DSNameQ As String
        ' Mode 1 expects the file P02 wrote with BildFormat; other modes look for a .jpg of the
        ' same name.
        If Edit_Funkt = 1 Then
            DSNameQ = Pfad_ResuEx & "Export\" & BiNa & BildFormat
        Else
            DSNameQ = Pfad_ResuEx & "Export\" & BiNa & ".jpg"
        End If
        '   Bild unverändert anzeigen
        Try
            ' If the file cannot be loaded, for example because it is missing, a message is shown
            ' and the current picture is left as it is.
            BildQ = Image.FromFile(DSNameQ)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Dieses Bild steht nicht zum Input zur Verfügung!", "Fehler", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        Label1.Text = EEP_IniName
        Label2.Text = Nothing
        P12_BildSkalieren(BildQ, 2, BildZ)
        PictureBox1.Image = BildZ
        PictureBox1.Refresh()
        PictureBox1.Enabled = False
        PictureBox1.Cursor = Cursors.No
        ' The re-imported picture becomes the new unframed base in TempBild.bmp for later lasso
        ' and crop steps.
        BildZ.Save(Pfad_ResuEx & "TempBild.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
        Label2.Text = "... ist importiert"
        P03_BildBearbeitenButtonsAusschalten()
        Button3.BackColor = Color.Khaki
        Button3.Enabled = False
        ' Edit is closed; only saving with Button4 and choosing in the tree stay open.
        Button4.BackColor = Color.Lime
        Button4.Enabled = True
        TreeView1.Enabled = True
        TreeView1.BackColor = Color.White
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        PictureBox1.Cursor = Cursors.Cross
        PictureBox1.Enabled = True
        KzLasso = True
        ' -1 tells MouseMove to draw nothing until MouseDown sets a real start point.
        StartPosX = -1
        GroupBox3.BackColor = Color.Lime

        '   jetzt eine Kopie vom Bild herstellen
        Dim BildAlt As Bitmap
        Dim BildNeu As Image
        ' FileMode.Open needs TempBild.bmp to exist already; Load or Button8 wrote it.
        Dim InputFile As New System.IO.FileStream(Pfad_ResuEx & "TempBild.bmp", System.IO.FileMode.Open)
        BildAlt = New Bitmap(InputFile)
        InputFile.Close()
        BildNeu = BildAlt
        ' SaveBild now holds the shown copy, which MouseMove disposes and replaces on every move.
        SaveBild = BildNeu
        PictureBox1.Image = SaveBild
        PictureBox1.Refresh()
        '   Funktionen auf dem Bild ausschalten
        Button7.Enabled = False
        Button8.Enabled = False
        Button7.BackColor = Color.Khaki
        Button8.BackColor = Color.Khaki
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        GroupBox3.BackColor = Color.Khaki
        P03_BildBearbeitenButtonsAusschalten()
        ' KzSkal is True only when a lasso ended and no slider has moved since. The unframed
        ' picture is then reloaded from TempBild.bmp, so the red square is not part of the crop,
        ' and P04 cuts out the last drawn square. After a slider change the adjusted picture is
        ' kept instead.
        If KzSkal Then
            '   jetzt eine Kopie vom Bild herstellen
            Dim BildAlt As Bitmap
            Dim BildNeu As Image
            Dim InputFile As New System.IO.FileStream(Pfad_ResuEx & "TempBild.bmp", System.IO.FileMode.Open)
            BildAlt = New Bitmap(InputFile)
            InputFile.Close()
            BildNeu = BildAlt
            PictureBox1.Image = BildNeu
            PictureBox1.Refresh()
            P04_BildSkalieren()
        End If
        ' Mode 1 writes back to its own folder, so the tree stays locked; mode 2 still needs a
        ' target folder.
        If Edit_Funkt = 1 Then
            '   keine Bewegung
            TreeView1.Enabled = False
            TreeView1.BackColor = Color.LightGray
        Else
            '   Bewegung zulässig
            TreeView1.Enabled = True
            TreeView1.BackColor = Color.White
        End If
        Button4.Enabled = True
        Button4.BackColor = Color.Lime
        Label2.Text = "... ist bearbeitet"
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Both coordinates are clamped to 0..200, the same range MouseMove uses, so the square
        ' starts inside that area.
        StartPosX = CType(e.X, Short)
        StartPosY = CType(e.Y, Short)
        Select Case StartPosX
            Case Is < 0    '   sonst würde z.B. bei -70 => 184
                StartPosX = 0
            Case Is > 200  '   sonst würde z.B. bei 220 => -36
                StartPosX = 200
        End Select
        Select Case StartPosY
            Case Is < 0
                StartPosY = 0
            Case Is > 200
                StartPosY = 200
        End Select
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        ' Nothing happens before MouseDown, while StartPosX is still -1 from Button9, or after
        ' MouseUp has cleared KzLasso.
        If StartPosX < 0 Then
            Exit Sub
        End If
        If Not KzLasso Then
            Exit Sub
        End If

        '   jetzt eine Kopie vom Bild herstellen
        Dim BildAlt As Image
        ' Each move reloads the unframed picture, so only the latest square is visible; the
        ' previous SaveBild is disposed first.
        Dim InputFile As New System.IO.FileStream(Pfad_ResuEx & "TempBild.bmp", System.IO.FileMode.Open)
        Dim g As Graphics
        BildAlt = New Bitmap(InputFile)
        InputFile.Close()
        SaveBild.Dispose()
        SaveBild = BildAlt
        PictureBox1.Image = SaveBild
        PictureBox1.Refresh()
        AktX = CType(e.X, Short)
        AktY = CType(e.Y, Short)
        Select Case AktX
            Case Is < 0
                AktX = 0
            Case Is > 200
                AktX = 200
        End Select
        Select Case AktY
            Case Is < 0
                AktY = 0
            Case Is > 200
                AktY = 200
        End Select
        '   Vergleich der Position für Grafik
        '   Rechteck darf nur mit rechtem-unteren Punkt angeklickt werden
        '   zunächst x und y vergleichen
        If AktX >= StartPosX Then
            '   Differenz feststellen
            DiffX = AktX - StartPosX
            DiffY = AktY - StartPosY
            ' The start point stays as it is in this branch.
            SaveX = -1
            '   x und y vertauschen
        Else
            ' A drag to the left swaps start and current point, so StartPosX is always the left
            ' edge. The real anchor is kept in SaveX/SaveY and restored at the end. Example: start
            ' (120,100) with the mouse at (50,60) becomes start (50,60) and current (120,100),
            ' giving DiffX 70 and DiffY 40.
            SaveX = StartPosX
            SaveY = StartPosY
            StartPosX = AktX
            StartPosY = AktY
            AktX = SaveX
            AktY = SaveY
            '   erneut vergleichen
            If AktX >= StartPosX Then
                DiffX = AktX - StartPosX
                DiffY = AktY - StartPosY
            Else
                DiffX = StartPosX - AktX
                DiffY = StartPosY - AktY
            End If
        End If

        '   als Lng den kleinsten Wert nehmen
        If DiffX >= Math.Abs(DiffY) Then
            ' Lng is the smaller of DiffX and |DiffY|, which keeps the mark square. Start (50,60)
            ' with the mouse at (120,100) gives DiffX 70 and DiffY 40, so Lng is 40 and the 40 x
            ' 40 square sits at (50,60).
            Lng = Math.Abs(DiffY)
        Else
            Lng = DiffX
        End If
        ' Dragged right-upwards or left-downwards, DiffY is negative and the square reaches up
        ' from the lower corner; StartPosY is put back below.
        If DiffY < 0 Then StartPosY = StartPosY - Lng
        ' Start (50,100) with the mouse at (120,60) gives DiffY -40 and Lng 40, so the square is
        ' drawn from (50,60) down to (90,100).
        g = Graphics.FromImage(PictureBox1.Image)
        g.DrawRectangle(Pens.Red, StartPosX, StartPosY, Lng, Lng)
        g.Dispose()
        PictureBox1.Refresh()
        ' The square exactly as drawn is stored for P04_BildSkalieren.
        LetzStartX = StartPosX
        LetzStartY = StartPosY
        LetzLng = Lng
        If DiffY < 0 Then StartPosY = StartPosY + Lng

        ' The real anchor is put back because the next move compares against it again; otherwise a
        ' leftward drag would keep moving the anchor to the mouse.
        If SaveX > -1 Then
            StartPosX = SaveX
            StartPosY = SaveY
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        '   Der Bildausschnitt ist markiert
        EndX = CType(e.X, Short)
        EndY = CType(e.Y, Short)
        ' Clearing KzLasso stops further drawing, and setting KzSkal lets Button10 reload and
        ' crop.
        KzLasso = False
        PictureBox1.Cursor = Cursors.No
        Button10.Enabled = True
        Button10.BackColor = Color.Lime
        KzSkal = True
    End Sub
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        '   Helligkeit
        '   Positions-Marke
        Dim TrPos As Byte = 0
        TrPos = CType(TrackBar1.Value, Byte)
        '   Fallunterscheidung bzgl. Aufhellung oder Abdunkelung
        Dim Wert As Short
        ' Only the direction counts. Each Scroll event changes the picture by a fixed +10 or -10,
        ' however far the slider jumped. HWertAlt holds this slider's last value.
        If HWertAlt < TrPos Then
            Wert = 10
        Else
            ' Wert is also -10 when the value did not grow at all.
            Wert = -10
        End If
        HWertAlt = TrPos
        P05_BildHelligkeitVerändern(PictureBox1.Image, Wert)
        PictureBox1.Refresh()
        ' Once brightness has changed, Export, Import and Lasso are blocked. KzSkal False makes
        ' Button10 keep the adjusted picture rather than reload and crop it.
        Button7.Enabled = False
        Button8.Enabled = False
        Button9.Enabled = False
        Button7.BackColor = Color.Khaki
        Button8.BackColor = Color.Khaki
        Button10.Enabled = True
        Button10.BackColor = Color.Lime
        KzSkal = False
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        '   Kontrast
        '   Positions-Marke
        Dim TrPos As Byte = 0
        TrPos = CType(TrackBar2.Value, Byte)
        '   Fallunterscheidung bzgl. Aufhellung oder Abdunkelung
        Dim Wert As Short
        ' Same rule as TrackBar1, with this slider's last value in KWertAlt.
        If KWertAlt < TrPos Then
            Wert = 10
        Else
            Wert = -10
        End If
        KWertAlt = TrPos
        ' P06 gets the shown picture, which is then redrawn. The same buttons are blocked and
        ' KzSkal is cleared as for brightness.
        P06_BildKontrastVerändern(PictureBox1.Image, Wert)
        PictureBox1.Refresh()
        Button7.Enabled = False
        Button8.Enabled = False
        Button9.Enabled = False
        Button7.BackColor = Color.Khaki
        Button8.BackColor = Color.Khaki
        Button10.Enabled = True
        Button10.BackColor = Color.Lime
        KzSkal = False
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' KzTrackBar is True only while P03 switches the edit controls; any selection that arrives
        ' meanwhile is ignored.
        If KzTrackBar Then Exit Sub
        ' FullPath joins the node texts with the tree's separator; P06_ZielAuswahlKorrigieren
        ' removes stray blanks before the path is used in file names.
        ZielPfad = Trim(e.Node.FullPath)
        '   Von FullPath fehlerhafterweise angefügte blanks herausnehmen
        Call P06_ZielAuswahlKorrigieren(ZielPfad)
        '   dann prüfen, ob ZielPfad auch für Kopieren/Verschieben gewählt werden darf
        ZpFarbe = e.Node.ForeColor
        ' Only nodes drawn in MediumSeaGreen are valid targets. Any other choice clears ZielPfad,
        ' so Copy, Move and Insert keep refusing.
        If ZpFarbe <> Color.MediumSeaGreen Then
            ZielPfad = Nothing
            System.Windows.Forms.MessageBox.Show("Es wurde kein gültiger Zielordner (Name in grüner Schrift) gewählt!", "Fehler", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Select Case Edit_Funkt
            Case 1  '   kopieren bzw. verschieben
                Button2.Enabled = True
                Button6.Enabled = True
                Button2.BackColor = Color.Lime
                Button6.BackColor = Color.Lime
                Button4.Enabled = False
                Button4.BackColor = Color.Khaki
            Case 2  '   einfügen
                Button2.Enabled = False
                Button6.Enabled = False
                Button2.BackColor = Color.Khaki
                Button6.BackColor = Color.Khaki
                Button4.Enabled = True
                Button4.BackColor = Color.Lime
            Case 3  '   Bild exportieren
                '   nichts ändern
        End Select
        ' Choosing a valid target ends Delete and Edit for this picture in every mode.
        Button1.Enabled = False
        Button3.Enabled = False
        Button1.BackColor = Color.Khaki
        Button3.BackColor = Color.Khaki
    End Sub
    Private Sub P01_EinzelBildLöschen(ByVal DSName As String, ByRef RC As Boolean)
        ' RC comes back True when DeleteFile throws for any reason, such as a missing or locked
        ' file.
        RC = False
        Try
            My.Computer.FileSystem.DeleteFile(DSName)
        Catch ex As Exception
            RC = True
            Exit Sub
        End Try
    End Sub
    Private Sub P02_EinzelBildEinfügen(ByVal DSName As String, ByVal DSPfad As String)
        Dim Bildspeicher As New Bitmap(100, 100, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        ' The target folder is created when it is missing.
        If IO.Directory.Exists(DSPfad) Then
        Else
            My.Computer.FileSystem.CreateDirectory(DSPfad)
        End If
        '   bereits 'vorhandene Formate löschen
        Try
            ' DeleteFile throws when the file is absent, so the chain tries .Rsx, then BildFormat,
            ' then .jpg and stops after the first file it deletes; at most one older version is
            ' removed per call.
            My.Computer.FileSystem.DeleteFile(DSName & ".Rsx")
        Catch ex As Exception
            GoTo bmp_png_oder_jpg
        End Try
        GoTo TestKopie
bmp_png_oder_jpg:
        Try
            My.Computer.FileSystem.DeleteFile(DSName & BildFormat)
        Catch ex As Exception
            GoTo JpgTest
        End Try
        GoTo TestKopie
JpgTest:
        Try
            My.Computer.FileSystem.DeleteFile(DSName & ".jpg")
        Catch ex As Exception
            GoTo TestKopie
        End Try
TestKopie:
        '   bmp-Kopie anfertigen und verkleinern
        P12_BildSkalieren(BildZ, -2, BildQ)
        ' The saved picture is BildZ scaled with factor -2 into BildQ; DSName then gets the
        ' BildFormat extension.
        Bildspeicher = BildQ
        DSName = DSName & BildFormat
        ' Only .bmp, .png and .jpg are written; with any other BildFormat nothing is saved.
        Select Case BildFormat
            Case ".bmp"
                Bildspeicher.Save(DSName, System.Drawing.Imaging.ImageFormat.Bmp)
            Case ".png"
                Bildspeicher.Save(DSName, System.Drawing.Imaging.ImageFormat.Png)
            Case ".jpg"
                Bildspeicher.Save(DSName, System.Drawing.Imaging.ImageFormat.Jpeg)
        End Select
    End Sub
    Private Sub P03_BildBearbeitenButtonsAusschalten()
        '   Bearbeitung: nichts
        '   bewirkt, dass TreeView1 keine Reaktion zeigt
        KzTrackBar = True
        '   Bild-Ausstattung ausschalten
        Button7.Visible = False
        Button8.Visible = False
        Button9.Visible = False
        Button10.Visible = False
        TrackBar1.Visible = False
        TrackBar2.Visible = False
        TrackBar1.Enabled = False
        TrackBar2.Enabled = False
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False
        Label6.Visible = False
        Label7.Visible = False
        Label8.Visible = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button9.Enabled = False
        Button10.Enabled = False
        ' Resetting the flag lets TreeView1_AfterSelect react again.
        KzTrackBar = False
    End Sub
    Private Sub P04_BildSkalieren()
        ' Lng is the side of the marked square, LetzStartX/Y its corner as drawn. A click without
        ' dragging leaves Lng at 0 or at its last value; with 0 nothing is cropped.
        If Lng <= 0 Then Exit Sub
        Dim Bildraster As New Bitmap(Lng, Lng)
        Dim Bildspeicher As New Bitmap(200, 200)
        Dim g As Graphics
        Dim Faktor As Single
        ' A square of side 50 gives Faktor -50 / 200 = -0.25, which P12 uses to scale the cut
        ' square into the 200 x 200 Bildspeicher.
        Faktor = CType(Lng / 200 * -1, Single)
        BildQ = PictureBox1.Image
        g = Graphics.FromImage(Bildraster)
        ' Copies the Lng x Lng area at LetzStartX/LetzStartY of the shown picture to the top-left
        ' corner of Bildraster.
        g.DrawImage(BildQ, 0, 0, New Rectangle(LetzStartX, LetzStartY, Lng, Lng), GraphicsUnit.Pixel)
        P12_BildSkalieren(Bildraster, Faktor, Bildspeicher)
        PictureBox1.Image = Bildspeicher
        PictureBox1.Refresh()
        ' BildZ becomes the cropped picture, which Button4 and Button7 later pass through P02 for
        ' saving.
        BildZ = Bildspeicher
    End Sub
    Private Sub P05_BildAnpassen(ByRef UserBild As Image)
        Dim Bildspeicher As Image
        Try
            ' TempBild.png must exist in the program folder; on failure KzFehler makes Form10_Load
            ' close the form.
            Bildspeicher = Image.FromFile(Pfad_ResuEx & "TempBild.png")
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Die Bildübernahme ist fehlgeschlagen. Bitte wiederholen Sie den Vorgang.", "Fehler", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            KzFehler = True
            Exit Sub
        End Try
        Dim g As Graphics
        g = Graphics.FromImage(UserBild)
        ' The 300 x 300 area starting at (23,23) of that file is drawn at the top-left of
        ' UserBild; the rest of UserBild stays blank.
        g.DrawImage(Bildspeicher, 0, 0, New Rectangle(23, 23, 300, 300), GraphicsUnit.Pixel)

    End Sub
    Friend Sub P06_ZielAuswahlKorrigieren(ByRef z As String)
        '   nicht gewünschte Blanks entfernen
        Dim x As String = Space(Len(z))
        Dim i, j As Short
        i = 1
        Dim y As Short = CType(Len(z), Short)
        For j = 1 To y
            ' A character is dropped only when it is a blank followed by a backslash or by another
            ' blank, so "Alt  \Neu " becomes "Alt\Neu". At the last position Mid returns an empty
            ' string, so a final blank is kept here and removed by Trim.
            If Not (Mid(z, j, 1) = " ") Or (Mid(z, j + 1, 1) <> "\" And Mid(z, j + 1, 1) <> " ") Then
                Mid(x, i, 1) = Mid(z, j, 1)
                i = CType(i + 1, Short)
            End If
        Next
        z = Trim(x)
    End Sub
    Private Sub P07_BildVerschiebenOderKopieren(ByVal q As String, ByVal z As String, ByVal Fu As Char, ByRef Rc As Boolean)
        '   Bilddienstleistung verschieben/kopieren
        '   : Test auf Vorhandensein in der Zieldatei
        ' Rc is True once the picture is copied or moved, False when Form14 gets "Nein".
        Rc = False
        ' An existing target file opens Form14 as a modal dialog with KzForm14Fu naming this form.
        ' The copy goes on, overwriting the file, only when KzForm14Ja is True.
        If System.IO.File.Exists(z) Then
            KzForm14Fu = "Form10"
            Dim NewForm14 As New Form14
            NewForm14.ShowDialog()
            If Not KzForm14Ja Then
                Exit Sub
            End If
        End If
        My.Computer.FileSystem.CopyFile(q, z, True)
        ' With 'V' the source is deleted once the copy has finished, which turns it into a move;
        ' any other code only copies.
        If Fu = "V" Then
            My.Computer.FileSystem.DeleteFile(q)
        End If
        Rc = True
    End Sub
    Private Sub P08_AufVorhandenseinKontrollieren(ByVal Pfad As String, ByVal BiNa As String, ByVal BiEx As String, ByRef RC As Byte)
        Dim ZParm As String = Nothing
        '   Das Bild im Zielverzeichnis suchen, wenn BiEx anders als das Bild im Quellverzeichnis
        '   Rückgabe-Code: 0 = BiEx gleich, kein Problem des Kopierens oder Verschiebens
        '                  1 = BiEx = .Rsx
        '                  2 = BiEx = .bmp
        '                  3 = BiEx = .png
        '                  4 = BiEx = .jpg
        RC = 0
        ' A file with the same name and extension in the target returns 0 at once. Otherwise the
        ' other formats are checked in the order .Rsx, .bmp, .png, .jpg, and the first one found
        ' sets RC. Example: BiEx ".png" with only "Name.jpg" in the target gives 4. No match, or a
        ' BiEx other than these four, leaves 0.
        Select Case BiEx
            Case ".Rsx"
                ZParm = Pfad & BiNa & ".Rsx"
                '   prüfen, ob Bildformat ex.
                If System.IO.File.Exists(ZParm) Then
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".bmp"
                If System.IO.File.Exists(ZParm) Then
                    RC = 2
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".png"
                If System.IO.File.Exists(ZParm) Then
                    RC = 3
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".jpg"
                If System.IO.File.Exists(ZParm) Then
                    RC = 4
                    Exit Sub
                End If
            Case ".bmp"
                ZParm = Pfad & BiNa & ".bmp"
                If System.IO.File.Exists(ZParm) Then
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".Rsx"
                If System.IO.File.Exists(ZParm) Then
                    RC = 1
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".png"
                If System.IO.File.Exists(ZParm) Then
                    RC = 3
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".jpg"
                If System.IO.File.Exists(ZParm) Then
                    RC = 4
                    Exit Sub
                End If
            Case ".png"
                ZParm = Pfad & BiNa & ".png"
                If System.IO.File.Exists(ZParm) Then
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".Rsx"
                If System.IO.File.Exists(ZParm) Then
                    RC = 1
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".bmp"
                If System.IO.File.Exists(ZParm) Then
                    RC = 2
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".jpg"
                If System.IO.File.Exists(ZParm) Then
                    RC = 4
                    Exit Sub
                End If
            Case ".jpg"
                ZParm = Pfad & BiNa & ".jpg"
                If System.IO.File.Exists(ZParm) Then
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".Rsx"
                If System.IO.File.Exists(ZParm) Then
                    RC = 1
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".bmp"
                If System.IO.File.Exists(ZParm) Then
                    RC = 2
                    Exit Sub
                End If
                ZParm = Pfad & BiNa & ".png"
                If System.IO.File.Exists(ZParm) Then
                    RC = 3
                    Exit Sub
                End If
        End Select
    End Sub
    Private Sub P99_ProgrammEnde()
        ' KzEnde is set before Close so Button5 ignores any further presses.
        KzEnde = True
        '   Form verlassen
        Me.Close()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

End Class
