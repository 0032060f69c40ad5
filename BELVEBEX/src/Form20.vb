''' <summary>
''' Shows the mapping table that C1 holds in five parallel arrays (EEP folder, filter, category,
''' category text, ResuEx folder) in a ListView, and lets the user change it row by row. Button1
''' loads the list. Selecting a new row copies that row into the shared fields and opens Form21
''' modally. When the dialog returns, the KzFunkt flags choose which changes P01 applies. The list
''' is then rebuilt and Button3 is enabled. Button3 writes the whole table as fixed-width lines to
''' ModZuord.txt and disables itself until the next change.
''' </summary>
Public Class Form20
    ''' <summary>
    ''' One Form21 instance lives as long as this form and is reused by ShowDialog for every row
    ''' edit.
    ''' </summary>
    Private FormZeileAendern As New Form21  '     Form21 aufrufen
    ''' <summary>
    ''' Set by P99, so Button2 does not start the ending a second time.
    ''' </summary>
    Private KzEnde As Boolean = False
    Private KzKlick As Boolean = False

    ''' <summary>
    ''' Index of the selected row. Because P11 adds rows in array order, this is both the ListView
    ''' index and the C1 array index.
    ''' </summary>
    Public Shared AuswZeile As Short
    ''' <summary>
    ''' Read by P01 after the dialog returns; each flag that is True triggers one change, always in
    ''' the order 1 to 5.
    ''' </summary>
    Public Shared KzFunkt1 As Boolean   '           'Zeile kopieren
    Public Shared KzFunkt2 As Boolean   '           'Filter ändern
    Public Shared KzFunkt3 As Boolean   '           'Kategorie ändern
    Public Shared KzFunkt4 As Boolean   '           'ResuEx-Ziel-Ordner ändern
    Public Shared KzFunkt5 As Boolean   '           'Eep-Roll-Ordner ändern

    ''' <summary>
    ''' Reset to False before every dialog; if it is True afterwards, no change is applied.
    ''' </summary>
    Public Shared KzAbbruch As Boolean   '          'Abbruch von Form21

    ''' <summary>
    ''' These fields carry values between this form and Form21. Filter, Kategorie, ResuOrd and
    ''' EEPOrd are filled from the selected row before the dialog; KateText and Zeile are not. P02
    ''' to P06 read them afterwards.
    ''' </summary>
    Public Shared Zeile As Short
    Public Shared Filter As String
    Public Shared Kategorie As String
    Public Shared KateText As String
    Public Shared ResuOrd As String
    Public Shared EEPOrd As String


    ''' <summary>
    ''' Only Button1 is usable at first; the save button stays off until a row has been changed.
    ''' </summary>
    Private Sub Form20_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KzEnde = False
        KzKlick = True
        ' No row is chosen yet, so the first click on any row opens Form21.
        AuswZeile = -1

        Button1.Enabled = True
        Button1.BackColor = Color.Lime
        Button3.Enabled = False
        Button3.BackColor = Color.Khaki

        ListView1.Clear()

    End Sub

    Private Sub Form20_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Sets C1's cancel flag before the program ending runs.
        C1.KzAbbruch = True
        P99_ProgrammEnde()
        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' P11 calls P10 again itself, so the columns are rebuilt there too. Button1 is then
        ' disabled, so the list is loaded only once.
        P10_OrdnerAnzeigeVorbereiten()
        P11_DetailsAnzeigen()

        Button1.BackColor = Color.Khaki
        Button1.Enabled = False

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If KzEnde = True Then               'Programmende hat schon getriggert
        Else
            P99_ProgrammEnde()
        End If
    End Sub

    ''' <summary>
    ''' Writes every header line in C1.UebSchr first. Before each row whose first 8 characters
    ''' differ from those of the previous written line, it writes UebSchr(1) again as a group
    ''' separator. After a row is written, x holds that row's line, so the test compares adjacent
    ''' EEP folder prefixes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'Neue Tabelle ModZuord.txt als Ersatz für ModZuFE.txt öffnen und rausschreiben

        Dim fs As System.IO.FileStream = New System.IO.FileStream(C1.Pfad_ResuEx & "ModZuord.txt", System.IO.FileMode.Create)
        Dim sw As New System.IO.StreamWriter(fs)

        Dim x As String
        Dim k, n As Short

        ' The file is closed even if writing fails.
        Try
            'Überschrift schreiben
            x = Nothing
            For k = 0 To C1.UebSchr_Ind - 1
                x = C1.UebSchr(k)
                sw.WriteLine(x)
            Next

            For n = 0 To C1.MoZu_Ind - 1

                If Mid$(C1.MoZuEEP(n), 1, 8) <> Mid$(x, 1, 8) Then           'erste 8 Stellen
                    x = Space(176)                                          'neueKategorie
                    x = C1.UebSchr(1)
                    sw.WriteLine(x)
                End If

                ' Fixed layout: columns 1-50 EEP folder, 51-60 filter, 61-62 category, 64-98 text,
                ' 101-175 ResuEx folder. Mid assignment cuts longer values and leaves the rest as
                ' spaces; for example, filter "ABC" fills 51-53 and leaves 54-60 blank.
                x = Space(176)
                Mid(x, 1, 50) = C1.MoZuEEP(n)
                Mid(x, 51, 10) = C1.MoZuFil(n)
                Mid(x, 61, 2) = C1.MoZuKat(n)
                Mid(x, 64, 35) = C1.MoZuTxt(n)
                Mid(x, 101, 75) = C1.MoZuRes(n)

                sw.WriteLine(x)
            Next
        Finally
            sw.Close()
        End Try
        MessageBox.Show("Die Zuordnungs-Tabelle der EEP-Ordner zu den ResuEx-Ordnern wurde gespeichert! ", _
                        "Hinweis", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information, _
                        MessageBoxDefaultButton.Button1)

        ' After saving, Button3 stays off until the next row change enables it again.
        Button2.Text = "Beenden"
        Button3.Enabled = False
        Button3.BackColor = Color.Khaki

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        ' Clicking the already selected row does nothing. Because AuswZeile starts at -1, the
        ' first click always goes on.
        If AuswZeile = ListView1.FocusedItem.Index Then     'Nur wenn Zeilen-Änderung 
        Else
            If ListView1.SelectedItems.Count > 0 Then
                AuswZeile = CShort(ListView1.FocusedItem.Index)

                Button3.BackColor = Color.Khaki
                Button3.Enabled = False

                Zeile = 0
                Filter = C1.MoZuFil(AuswZeile)
                Kategorie = C1.MoZuKat(AuswZeile)
                ResuOrd = C1.MoZuRes(AuswZeile)
                EEPOrd = C1.MoZuEEP(AuswZeile)

                KzAbbruch = False

                ' Blocks until Form21 closes; the shared fields hold its results after that.
                FormZeileAendern.ShowDialog()     ' modal Form21 aufrufen

                If KzAbbruch = True Then
                    Exit Sub
                End If

                P01_ZeileAendernBearbeiten()

                Button3.BackColor = Color.Lime
                Button3.Enabled = True

            End If
            ' Scrolls the selected row into view, also after a cancelled dialog.
            ListView1.Items(AuswZeile).EnsureVisible()
        End If

    End Sub

    ''' <summary>
    ''' The copy runs before the value changes, so those changes apply to AuswZeile as P02 may have
    ''' moved it.
    ''' </summary>
    Private Sub P01_ZeileAendernBearbeiten()

        If KzFunkt1 = True Then P02_ZeileKopierenHinter()
        If KzFunkt2 = True Then P03_AendernFilter()
        If KzFunkt3 = True Then P04_AendernKategorie()
        If KzFunkt4 = True Then P05_AendernZielOrdner()
        If KzFunkt5 = True Then P06_AendernEEPOrdner()

        P11_DetailsAnzeigen()

    End Sub

    ''' <summary>
    ''' Inserts a copy of the selected row at index Zeile and increases the count by one.
    ''' </summary>
    Private Sub P02_ZeileKopierenHinter()
        Dim n As Short

        ' Zeile is the row number from Form21 (1 to MoZu_Ind), so the copy goes to index Zeile.
        ' Behind the last row it is appended in the spare slot at MoZu_Ind and no shift is needed.
        If Zeile = C1.MoZu_Ind Then         '          'Derzeit letzte, neue letzte
            C1.MoZuEEP(C1.MoZu_Ind) = C1.MoZuEEP(AuswZeile)
            C1.MoZuKat(C1.MoZu_Ind) = C1.MoZuKat(AuswZeile)
            C1.MoZuTxt(C1.MoZu_Ind) = C1.MoZuTxt(AuswZeile)
            C1.MoZuFil(C1.MoZu_Ind) = C1.MoZuFil(AuswZeile)
            C1.MoZuRes(C1.MoZu_Ind) = C1.MoZuRes(AuswZeile)

        Else                                '   ab PKW1ProV5_7
            ' Moves rows Zeile to MoZu_Ind-1 one place down, working from the end. Example:
            ' MoZu_Ind=5, AuswZeile=3, Zeile=1 gives moves 4→5, 3→4, 2→3 and 1→2. The selected row
            ' now stands at 4 and is copied to 1, and AuswZeile becomes 4.
            For n = C1.MoZu_Ind To Zeile + 1 Step -1
                C1.MoZuEEP(n) = C1.MoZuEEP(n - 1)
                C1.MoZuKat(n) = C1.MoZuKat(n - 1)
                C1.MoZuTxt(n) = C1.MoZuTxt(n - 1)
                C1.MoZuFil(n) = C1.MoZuFil(n - 1)
                C1.MoZuRes(n) = C1.MoZuRes(n - 1)
            Next

            ' The shift has moved the selected row to AuswZeile + 1, so it must be read from
            ' there, and AuswZeile follows it, so P03 to P06 change the selected row. In case B the
            ' selected row's values still stand at AuswZeile.
            If AuswZeile > Zeile Then                                   '  A)
                C1.MoZuEEP(Zeile) = C1.MoZuEEP(AuswZeile + 1)
                C1.MoZuKat(Zeile) = C1.MoZuKat(AuswZeile + 1)
                C1.MoZuTxt(Zeile) = C1.MoZuTxt(AuswZeile + 1)
                C1.MoZuFil(Zeile) = C1.MoZuFil(AuswZeile + 1)
                C1.MoZuRes(Zeile) = C1.MoZuRes(AuswZeile + 1)
                AuswZeile = AuswZeile + 1
            Else                                '                               'B)
                C1.MoZuEEP(Zeile) = C1.MoZuEEP(AuswZeile)
                C1.MoZuKat(Zeile) = C1.MoZuKat(AuswZeile)
                C1.MoZuTxt(Zeile) = C1.MoZuTxt(AuswZeile)
                C1.MoZuFil(Zeile) = C1.MoZuFil(AuswZeile)
                C1.MoZuRes(Zeile) = C1.MoZuRes(AuswZeile)
            End If
        End If

        ' ReDim Preserve arr(MoZu_Dim) gives indices 0 to MoZu_Dim. Growing by 10 once the count
        ' passes MoZu_Dim keeps slot MoZu_Ind free for the next append or shift.
        C1.MoZu_Ind = C1.MoZu_Ind + 1
        If C1.MoZu_Ind > C1.MoZu_Dim Then
            C1.MoZu_Dim = C1.MoZu_Dim + 10
            ReDim Preserve C1.MoZuEEP(C1.MoZu_Dim)
            ReDim Preserve C1.MoZuKat(C1.MoZu_Dim)
            ReDim Preserve C1.MoZuTxt(C1.MoZu_Dim)

            ReDim Preserve C1.MoZuFil(C1.MoZu_Dim)
            ReDim Preserve C1.MoZuRes(C1.MoZu_Dim)
        End If

        ' P03 to P06 write the list's row AuswZeile too, so the list must show the rows after the copy.
        P11_DetailsAnzeigen()

    End Sub

    ''' <summary>
    ''' P03 to P06 each update the array and the matching subitem (1 to 5, as set up in P10), so the
    ''' list matches the data without a rebuild.
    ''' </summary>
    Private Sub P03_AendernFilter()
        C1.MoZuFil(AuswZeile) = Filter
        ListView1.Items(AuswZeile).SubItems(2).Text = Filter        'vorher: weder noch Text im Array und in der
        ListView1.Items(AuswZeile).EnsureVisible()
    End Sub

    Private Sub P04_AendernKategorie()
        C1.MoZuKat(AuswZeile) = Kategorie
        C1.MoZuTxt(AuswZeile) = KateText
        ListView1.Items(AuswZeile).SubItems(3).Text = Kategorie         'Spalten-Anzeige gesetzt
        ListView1.Items(AuswZeile).SubItems(4).Text = KateText
        ListView1.Items(AuswZeile).EnsureVisible()
    End Sub

    Private Sub P05_AendernZielOrdner()
        C1.MoZuRes(AuswZeile) = ResuOrd
        ListView1.Items(AuswZeile).SubItems(5).Text = ResuOrd
        ListView1.Items(AuswZeile).EnsureVisible()
    End Sub

    Private Sub P06_AendernEEPOrdner()
        C1.MoZuEEP(AuswZeile) = EEPOrd
        ListView1.Items(AuswZeile).SubItems(1).Text = EEPOrd
        ListView1.Items(AuswZeile).EnsureVisible()
    End Sub

    Private Sub P10_OrdnerAnzeigeVorbereiten()

        With ListView1
            ' Clear removes both items and columns, so the six columns must be added again each
            ' time; widths are in pixels.
            .Clear()                                            '                   clear geht noch nicht sauber
            .Columns.Add("Nr.", 30, HorizontalAlignment.Left)
            .Columns.Add("EEP-Ordner", 300, HorizontalAlignment.Left)
            .Columns.Add("Filter", 100, HorizontalAlignment.Left)
            .Columns.Add("Kat.", 40, HorizontalAlignment.Center)
            .Columns.Add("Kategorie-Text", 220, HorizontalAlignment.Left)
            .Columns.Add("ResuEx-Katalog-Ordner", 442, HorizontalAlignment.Left)

        End With

    End Sub

    ''' <summary>
    ''' Rebuilds all rows from the arrays. The first column is the 1-based number with three digits,
    ''' for example index 0 shows as "001".
    ''' </summary>
    Private Sub P11_DetailsAnzeigen()

        P10_OrdnerAnzeigeVorbereiten()

        Dim n As Short
        Dim EEP, Fil, KT, KText, Resu As String

        With ListView1
            For n = 0 To C1.MoZu_Ind - 1

                EEP = C1.MoZuEEP(n)
                Fil = C1.MoZuFil(n)
                KT = C1.MoZuKat(n)
                KText = C1.MoZuTxt(n)
                Resu = C1.MoZuRes(n)

                Dim itm As New ListViewItem((n + 1).ToString("000"))
                itm.SubItems.Add(EEP)               'Spalte 1
                itm.SubItems.Add(Fil)               'Spalte 2
                itm.SubItems.Add(KT)                'Spalte 3
                itm.SubItems.Add(KText)             'Spalte 4
                itm.SubItems.Add(Resu)
                ListView1.Items.Add(itm)
                ' Each new row is scrolled into view while filling; the line after the loop
                ' scrolls back to the top.
                ListView1.Items(ListView1.Items.Count - 1).EnsureVisible()
            Next
        End With

        ListView1.Items(0).EnsureVisible()          'Cursor muss weg!

    End Sub

    Private Sub P99_ProgrammEnde()
        ' Set before Close so that Button2 does not end the program a second time.
        KzEnde = True
        Me.Close()
    End Sub

End Class
