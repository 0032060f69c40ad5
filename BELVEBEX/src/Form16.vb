''' <summary>
''' Finds model files (.3dm) in two folder trees that are not yet in the image catalog, lists them
''' with a proposed catalog folder, and lets the user exclude models or pick another folder before
''' handing the result on. Load reads Parameter.txt and the list of permanently excluded model
''' names. Button1 builds the image index, scans both trees into the EEPModell tables (P03, P04),
''' filters them into the Shared EEP*Neu tables (P05) and shows them (P11). Check marks are gathered
''' in the Ausschl arrays, and selecting a row opens Form18 and takes its Shared AuswOrdner. Button4
''' is enabled only after a scan has found something; it runs P12, which marks excluded rows "XXX"
''' and rewrites AusschlModelle.txt, and then opens Form19.
''' </summary>
Public Class Form16
    ''' <summary>
    ''' Set only by P99_ProgrammEnde; once True, Button2 ignores further clicks.
    ''' </summary>
    Private KzEnde As Boolean = False
    Private FormUebernahmeOptionen As Form17 = New Form17
    Private FormOrdnerAuswahl As Form18 = New Form18
    Private FormModellUebernahme As Form19 = New Form19

    Private Parmsatz As String = Nothing
    Private Parameter As String = Nothing
    Private ParmInhalt As String = Nothing
    Private AusschlSatz As String = Nothing

    ''' <summary>
    ''' Parallel arrays for every scanned model, one slot per model at the same index. EEPModell_Ind
    ''' counts the filled slots and EEPModell_Dim is the last valid index; all five arrays are
    ''' always grown together.
    ''' </summary>
    Private EEPOrdArt() As String = New String(0) {}         'Res / Unp / ...
    Private EEPOrdner() As String = New String(0) {}
    Private EEPModell() As String = New String(0) {}
    Private EEPIniBi() As String = New String(0) {}
    Private EEPModKat() As Byte = New Byte(0) {}
    Private EEPModell_Ind As Long = 0
    Private EEPModell_Dim As Long = 0

    Public Shared DSPfad As String = Nothing
    Public Shared DSName As String = Nothing

    ''' <summary>
    ''' Shared parallel tables of models missing from the catalog, filled by P05. EEPResuOrd holds
    ''' the target folder or "???", and P12 sets EEPArtNeu to "XXX" for models that must not be
    ''' taken over.
    ''' </summary>
    Public Shared EEPArtNeu() As String = New String(0) {}   'Res / Unp / ...
    Public Shared EEPOrdNeu() As String = New String(0) {}
    Public Shared EEPModNeu() As String = New String(0) {}
    Public Shared EEPIniNeu() As String = New String(0) {}
    Public Shared EEPKatNeu() As Byte = New Byte(0) {}
    Public Shared EEPResuOrd() As String = New String(0) {}
    Public Shared EEPModNeu_Ind As Long = 0
    Public Shared EEPModNeu_Dim As Long = 0

    ''' <summary>
    ''' One entry per list row whose check box was touched: the row index in Ausschl_Zeile and its
    ''' latest check state in Ausschl_Value.
    ''' </summary>
    Private Ausschl_Zeile() As Integer = New Integer(0) {}
    Private Ausschl_Value() As Boolean = New Boolean(0) {}
    Private Ausschl_Ind As Integer
    Private Ausschl_Dim As Integer

    ''' <summary>
    ''' Index of the row selected in ListView1, set before Form18 is shown.
    ''' </summary>
    Public Shared AuswZeile As Integer

    ''' <summary>
    ''' Read after Form18 closes; when it is Nothing, the selected row keeps its folder.
    ''' </summary>
    Public Shared AuswOrdner As String  '087'

    ''' <summary>
    ''' Shared counters for the GoTo loops in P03 and P05; P04 and ListView1_ItemCheck declare
    ''' locals with the same names instead.
    ''' </summary>
    Private x, y, n, w As Long
    Private RC As Boolean

    Private Sub Form16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Visible = False
        Label3.Visible = False
        Label5.Visible = False

        'Initialisierungen
        '-----------------
        EEP_ReUpOrdner = New String(10) {}
        ' The folder lists start with 11 slots and a count of 0, so P01 and P02 begin on empty
        ' lists.
        EEP_ReUpInd = 0
        EEP_ReUpDim = 10
        EEP_RessOrdner = New String(10) {}
        EEP_RessInd = 0
        EEP_RessDim = 10
        DauAus_Modell = New String(0) {}
        DauAus_Ind = 0
        DauAus_Dim = 0
        EEPModell_Ind = 0
        EEPModNeu_Ind = 0
        Ausschl_Ind = 0
        ListView1.Clear()
        KzEnde = False
        '-----------------
        'Programmparameter lesen
        '-----------------------
        If Pfad_ResuEx = Nothing Or Pfad_ResuEx = "" Then
            DSName = "C:\Program Files (x86)\ResuEx\Einstellungen\" & "Parameter.txt"
            Pfad_ResuEx = "C:\Program Files (x86)\ResuEx\"
        Else
            DSName = Pfad_ResuEx & "Einstellungen\" & "Parameter.txt"
        End If
        ' OpenText throws when Parameter.txt is missing, and that happens before the Try is
        ' entered.
        Dim objReader As IO.StreamReader = IO.File.OpenText(DSName)
        ' Unknown keys are ignored. Values for flags and bytes must convert with CBool or CByte,
        ' or loading throws, and the file is closed all the same.
        Try
            Do While objReader.Peek() > -1
                Parmsatz = objReader.ReadLine
                ' Each line goes through P93_ParmSeparieren, and the Parameter it yields decides
                ' which setting receives ParmInhalt.
                Call P93_ParmSeparieren(Parmsatz, Parameter, ParmInhalt)
                Select Case Parameter
                    ' A leading dot is added, so a value of jpg is stored as .jpg.
                    Case "Bildformat" : BildFormat = "." & ParmInhalt
                    Case "StandardLW" : Standard_LW = ParmInhalt
                    Case "KzAusschl1" : KzAusschl1 = CBool(ParmInhalt)
                    Case "KzAusschl2" : KzAusschl2 = CBool(ParmInhalt)
                    Case "KzSleep1" : KzSleep1 = CByte(ParmInhalt)
                    Case "KzSleep2" : KzSleep2 = CByte(ParmInhalt)
                    Case "Bildausschnitt" : Bildausschnitt = CByte(ParmInhalt)
                    Case "HiGruFarbe" : HiGruFarbe = CByte(ParmInhalt)
                    Case "Directory" : EEP_Directory = ParmInhalt
                End Select
            Loop
        Finally
            objReader.Close()
        End Try

        ' Dauer - Ausschluss - Modelle einlesen
        '--------------------------------------
        If System.IO.File.Exists(Pfad_ResuEx & "AusschlModelle.txt") Then
            Dim sr As System.IO.StreamReader
            sr = System.IO.File.OpenText(Pfad_ResuEx & "AusschlModelle.txt")
            Do While sr.Peek() > -1
                AusschlSatz = sr.ReadLine
                DauAus_Modell(DauAus_Ind) = Trim(AusschlSatz)
                DauAus_Ind = DauAus_Ind + 1
                If DauAus_Ind > DauAus_Dim Then
                    DauAus_Dim = DauAus_Dim + 10
                    ReDim Preserve DauAus_Modell(DauAus_Dim)
                End If
            Loop
            sr.Close()
        End If

        ' Button anpassen
        Button1.BackColor = Color.Lime : Button1.Enabled = True
        Button2.Text = "Abbruch" : Button2.BackColor = Color.Lime : Button2.Enabled = True
        Button3.BackColor = Color.Lime : Button3.Enabled = True
        Button4.BackColor = Color.Khaki : Button4.Enabled = False

    End Sub

    Private Sub Form16_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Sets the shared KzAbbruch flag before P99 marks the form as ending.
        KzAbbruch = True
        Call P99_ProgrammEnde()
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        x = 0 : y = 0 : n = 0
        ' A new search after the options dialog starts afresh, as at Load.
        EEP_ReUpInd = 0 : EEP_RessInd = 0 : EEPModell_Ind = 0 : EEPModNeu_Ind = 0 : Ausschl_Ind = 0
        ListView1.Clear()

        ' Disabled so the scan cannot be started again while it runs; only returning from the
        ' options dialog (Button3) enables it again.
        Button1.BackColor = Color.Khaki : Button1.Enabled = False

        Label1.Visible = True
        Label1.Text = "Katalog einlesen u.sortieren" : Label1.Refresh()
        ' The order is required: the image index has to exist before P05 searches it. P03 and P04
        ' walk the folder lists counted by EEP_ReUpInd and EEP_RessInd, and P01 and P02 run before
        ' them to fill those lists. P05 needs both model tables complete.
        P10_BildIndexTabelleAufbauen("G"c)
        Call P01_RessUnpStrukuren()
        Call P02_RessStrukuren()
        Call P03_ModellTabelleAnlegenReUp()
        Call P04_ModellTabelleAnlegenRess()
        Call P05_FehlendeModelleErmitteln()
        ' When nothing is missing, Button2 becomes "Zurück" and Button4 stays disabled, so no
        ' takeover can start.
        If EEPModNeu_Ind <> 0 Then
            Call P11_DetailsAnzeigen()
        Else
            MessageBox.Show("Unter Berücksichtigung möglicher Ausschluss-Optionen sind alle " _
            & "Modell-Bilder, die sich in EEP-Ordnern befinden, bereits im ResuEx-Katalog enthalten!", "Hinweis", MessageBoxButtons.OK, _
            MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Button2.Text = "Zurück"
            Exit Sub
        End If

        Button3.BackColor = Color.Lime : Button3.Enabled = True
        Button4.BackColor = Color.Lime : Button4.Enabled = True

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Prevents closing twice once P99 has already run.
        If KzEnde = True Then Exit Sub
        Call P99_ProgrammEnde()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim KzButt4 As Boolean
        ' Showing the dialog disables all buttons, so Button4 is restored only if it was enabled
        ' before.
        KzButt4 = Button4.Enabled

        Button1.BackColor = Color.Khaki : Button1.Enabled = False
        Button2.BackColor = Color.Khaki : Button2.Enabled = False
        Button3.BackColor = Color.Khaki : Button3.Enabled = False : Button4.BackColor = Color.Khaki : Button4.Enabled = False
        FormUebernahmeOptionen.ShowDialog()
        Button1.BackColor = Color.Lime : Button1.Enabled = True
        Button2.BackColor = Color.Lime : Button2.Enabled = True
        Button3.BackColor = Color.Lime : Button3.Enabled = True
        ' In a single-line If, both colon-separated statements depend on the condition.
        If KzButt4 = True Then Button4.BackColor = Color.Lime : Button4.Enabled = True

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' P12 must run before Form19 opens, so that the "XXX" marks and the rewritten exclusion
        ' file are already in place. Afterwards only Button2, now "Zurück", is usable.
        Call P12_AusnahmenVerwalten()
        Button1.BackColor = Color.Khaki : Button1.Enabled = False
        Button2.BackColor = Color.Khaki : Button2.Enabled = False
        Button3.BackColor = Color.Khaki : Button3.Enabled = False
        Button4.BackColor = Color.Khaki : Button4.Enabled = False

        Label1.Text = Nothing

        FormModellUebernahme.ShowDialog()

        Button2.Text = "Zurück"
        Button2.BackColor = Color.Lime : Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps one entry per row: a row seen before gets its value updated, and a new row is
    ''' appended. NewValue is used because ItemCheck fires before the state changes. Example:
    ''' checking and then unchecking row 3 leaves one entry (3, False). Row indexes equal EEPModNeu
    ''' indexes because P11 adds rows in that order.
    ''' </summary>
    Private Sub ListView1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListView1.ItemCheck

        Dim KUP_X, w As Short

        KUP_X = e.Index
        If Ausschl_Ind = 0 Then GoTo Test20
        For w = 0 To Ausschl_Ind - 1
            If KUP_X = Ausschl_Zeile(w) Then
                If e.NewValue = CheckState.Checked Then
                    Ausschl_Value(w) = True
                Else
                    Ausschl_Value(w) = False
                End If
                Exit Sub
            End If
        Next

Test20:
        Ausschl_Zeile(Ausschl_Ind) = KUP_X
        If e.NewValue = CheckState.Checked Then
            Ausschl_Value(Ausschl_Ind) = True
        Else
            Ausschl_Value(Ausschl_Ind) = False
        End If
        Ausschl_Ind = Ausschl_Ind + 1
        ' Grows by one, keeping a spare slot at Ausschl_Ind for the next new row; with Dim 0 there
        ' is exactly one slot to start with.
        If Ausschl_Ind > Ausschl_Dim Then
            Ausschl_Dim = Ausschl_Dim + 1
            ReDim Preserve Ausschl_Zeile(Ausschl_Dim) : ReDim Preserve Ausschl_Value(Ausschl_Dim)
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        If ListView1.SelectedItems.Count > 0 Then

            ' The focused item is taken as the selected row for Form18.
            AuswZeile = ListView1.FocusedItem.Index

            ' Button anpassen
            Button2.BackColor = Color.Khaki : Button3.BackColor = Color.Khaki : Button4.BackColor = Color.Khaki
            Button2.Enabled = False : Button3.Enabled = False : Button4.Enabled = False

            FormOrdnerAuswahl.ShowDialog()

            ' Button aktivieren
            Button2.BackColor = Color.Lime : Button3.BackColor = Color.Lime : Button4.BackColor = Color.Lime
            Button2.Enabled = True : Button3.Enabled = True : Button4.Enabled = True
        End If
        ' Also reached when the selection is cleared; in that case AuswOrdner and AuswZeile keep
        ' their last values.
        If AuswOrdner = Nothing Then Exit Sub
        ' Ordnername in ListView transportieren

        ListView1.Items(AuswZeile).SubItems(5).Text = AuswOrdner
        ListView1.Items(AuswZeile).EnsureVisible()

        EEPResuOrd(AuswZeile) = AuswOrdner

    End Sub

    Private Sub P01_RessUnpStrukuren()
        ' ÜP-Bibliotheken durchsuchen
        Label1.Text = "Ressourcen-Ordner ermitteln" : Me.Refresh()
        Call P20_RessUnpStrukuren()

    End Sub

    Private Sub P02_RessStrukuren()
        'Ressourcen-Ordner durchsuchen
        Call P21_RessStrukuren()
    End Sub

    ''' <summary>
    ''' Walks EEP_ReUpOrdner(0 .. EEP_ReUpInd-1) under Pfad_EEP_Unp with GoTo loops: Test0 steps
    ''' through folders and Test5 through files. Each .3dm file whose base name is not permanently
    ''' excluded is recorded as "Unp".
    ''' </summary>
    Private Sub P03_ModellTabelleAnlegenReUp()
        'EEP-Modelle-ReUp erfassen
        Dim Datei As String, Bianam As String
        Dim verzErg As IO.DirectoryInfo
        Dim Dateien As IO.FileInfo()
        Dim WV As Boolean = Nothing, mi As Long
        Dateien = Nothing : Bianam = Nothing

        Me.Cursor = Cursors.WaitCursor

        Label1.Text = "EEP-Modelle ermitteln" : Label1.Refresh()
        ' The bar spans both scans; P04 continues at EEP_ReUpInd-1+y. Example: with 3 "Unp"
        ' folders and 4 "Res" folders, Maximum is 5; P03 sets 0 to 2 and P04 sets 2 to 5.
        ProgressBar1.Maximum = Math.Max(0, EEP_RessInd - 1 + (EEP_ReUpInd - 1)) : ProgressBar1.Value = 0
        mi = 0
Test0:
        ProgressBar1.Value = CInt(mi)
        ' alle Files einlesen
        verzErg = New System.IO.DirectoryInfo(Pfad_EEP_Unp & EEP_ReUpOrdner(mi))
        ' A folder that cannot be listed is skipped and the scan moves to the next one.
        Try
            Dateien = verzErg.GetFiles()
        Catch excep As Exception
            GoTo Test2
        End Try
        If Dateien.Length = 0 Then GoTo Test1
        x = 0
Test5:
        Try
            Datei = Dateien(x).Name
        Catch excp As Exception
            GoTo Test1
        End Try
        ' nur .3dm - Files
        If Dateien(x).Extension <> ".3dm" Then GoTo Test1
        ' Takes the characters before the first ".3dm", so Haus_01.3dm gives Haus_01.
        Bianam = Nothing
        For n = 1 To Len(Datei)
            If Mid(Datei, n, 4) = ".3dm" Then
                GoTo Test10
            Else
                Bianam = Bianam & Mid(Datei, n, 1)
            End If
        Next
Test10:
        'Test: Bibliotheksfile oder Automatikausschluss
        Call P13_DauerAusschlussPruefen(Bianam, WV) : If WV = True Then GoTo Test1
        ' The full file path is stored before P15_ModellKategorieFeststellen and
        ' P13_IniNamenErmitteln run; their results are taken below from EEP_ModellKat and
        ' EEP_IniName.
        EEP_Auswahlpfad = Pfad_EEP_Unp & EEP_ReUpOrdner(mi) & "\" & Datei
        Call P15_ModellKategorieFeststellen()

        Call P13_IniNamenErmitteln("G"c, Bianam)

        ' The arrays are grown before writing whenever no slot is left. Example: starting at Dim
        ' 0, slot 0 is written; at Ind 1 the arrays grow to Dim 10.
        If EEPModell_Ind > EEPModell_Dim Then                       'ReDim durchführen
            EEPModell_Dim = EEPModell_Dim + 10
            ReDim Preserve EEPOrdArt(EEPModell_Dim), EEPOrdner(EEPModell_Dim), EEPModell(EEPModell_Dim), EEPIniBi(EEPModell_Dim), EEPModKat(EEPModell_Dim)
        End If

        EEPOrdArt(EEPModell_Ind) = "Unp"
        EEPOrdner(EEPModell_Ind) = EEP_ReUpOrdner(mi)
        EEPModell(EEPModell_Ind) = Bianam
        EEPIniBi(EEPModell_Ind) = EEP_IniName
        EEPModKat(EEPModell_Ind) = EEP_ModellKat
        EEPModell_Ind = EEPModell_Ind + 1
Test1:
        x = x + 1
        If x < Dateien.Length Then GoTo Test5
Test2:
        mi = mi + 1
        If mi < EEP_ReUpInd Then GoTo Test0

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Same scan as P03, over EEP_RessOrdner under Pfad_EEP, with entries recorded as "Res". It
    ''' continues EEPModell_Ind, so these entries follow the "Unp" entries.
    ''' </summary>
    Private Sub P04_ModellTabelleAnlegenRess()
        'EEP-Modelle-Ressourcen erfassen
        Dim Datei As String, Bianam As String
        Dim verzErg As IO.DirectoryInfo
        Dim Dateien As IO.FileInfo()
        ' These local x, y and n hide the class fields inside this method.
        Dim WV As Boolean = Nothing, n As Byte, y As Short, x As Short
        Dateien = Nothing : Bianam = Nothing : y = 0

Test5:
        ProgressBar1.Value = Math.Max(0, EEP_ReUpInd - 1 + y)

        ' alle Files einlesen
        verzErg = New System.IO.DirectoryInfo(Pfad_EEP & EEP_RessOrdner(y))
        Try
            Dateien = verzErg.GetFiles()
        Catch excep As Exception
            GoTo Test16
        End Try
        ' An empty folder goes straight to the next folder.
        If Dateien.Length = 0 Then GoTo Test16
        x = 0
Test6:
        Try
            Datei = Dateien(x).Name
        Catch excp As Exception
            GoTo Test15
        End Try
        ' nur .3dm - Files
        If Dateien(x).Extension <> ".3dm" Then GoTo Test15
        Bianam = Nothing
        For n = 1 To Len(Datei)
            If Mid(Datei, n, 4) = ".3dm" Then
                GoTo Test30
            Else
                Bianam = Bianam & Mid(Datei, n, 1)
            End If
        Next

Test30:
        'Test: Bibliotheksfile oder Automatikausschluss
        Call P13_DauerAusschlussPruefen(Bianam, WV) : If WV = True Then GoTo Test15

        EEP_Auswahlpfad = Pfad_EEP & EEP_RessOrdner(y) & "\" & Datei
        Call P15_ModellKategorieFeststellen()

        Call P13_IniNamenErmitteln("G"c, Bianam)

        If EEPModell_Ind > EEPModell_Dim Then                       'ReDim durchführen
            EEPModell_Dim = EEPModell_Dim + 10
            ReDim Preserve EEPOrdner(EEPModell_Dim), EEPOrdArt(EEPModell_Dim), EEPModell(EEPModell_Dim), EEPIniBi(EEPModell_Dim), EEPModKat(EEPModell_Dim)
        End If

        EEPOrdArt(EEPModell_Ind) = "Res"
        EEPOrdner(EEPModell_Ind) = EEP_RessOrdner(y)
        EEPModell(EEPModell_Ind) = Bianam
        EEPIniBi(EEPModell_Ind) = EEP_IniName
        EEPModKat(EEPModell_Ind) = EEP_ModellKat
        EEPModell_Ind = EEPModell_Ind + 1
Test15:
        x = x + 1
        If x < Dateien.Length Then GoTo Test6

Test16:
        y = y + 1
        If y < EEP_RessInd Then GoTo Test5

        Me.Cursor = Cursors.Default
        ' Shows the combined count of both scans.
        Label3.Visible = True : Label3.Text = EEPModell_Ind.ToString

    End Sub

    ''' <summary>
    ''' For each scanned model, drops it if its ini name or model name is already in the image
    ''' index, or if it is a "Res" model already listed. It then proposes a target folder and
    ''' appends the model to the Shared EEP*Neu tables.
    ''' </summary>
    Private Sub P05_FehlendeModelleErmitteln()

        Dim p As String = Nothing, BiName As String, ResuOrdner As String = Nothing

        BiName = Nothing

        x = 0
        Label1.Text = "Fehlende Modelle ermitteln"
        ProgressBar1.Maximum = Math.Max(0, EEPModell_Ind - 1)
        ProgressBar1.Value = 0 : ProgressBar1.Refresh()
Test10:
        ' Unused slots hold Nothing and are skipped.
        If EEPModell(x) = Nothing Then GoTo Test30
        'prüfen, ob EEP-Modell zu Modell komprimiert worden ist
        Call P11_BildIndexTabelleSuchen(EEPIniBi(x), RC)
        If RC = True Then GoTo Test30
        Call P11_BildIndexTabelleSuchen(EEPModell(x), RC)
        If RC = True Then GoTo Test30
        RC = False

        ' Only "Res" entries are checked for duplicates. Because "Unp" entries come first, a "Res"
        ' model with the same name as a listed "Unp" model is dropped.
        If EEPOrdArt(x) = "Res" Then Call P06_DoppelteModelleAusschliessen(EEPModell(x), RC)
        If RC = True Then GoTo Test30
        If EEPOrdArt(x) = "Unp" Then
            p = Pfad_EEP_Unp & EEPOrdner(x)
        Else
            p = Pfad_EEP & EEPOrdner(x)
        End If

        'Ziel-Ordner (Ressourcen) für Modell-Übernahme suchen
        '-----------------------------------------------------
        Call P15_ModellKategorieFeststellen()
        Call P07_ZielOrdnerAutomatik(p)
        ' With no candidate folder the row shows "???"; P12 excludes such rows unless the user
        ' picks a folder in Form18.
        If ZiOrd_Ind <> 0 Then
            ' When no candidate fits, P08 leaves "???" in ResuOrdner.
            Call P08_ZielOrdnerBestimmen(EEPModell(x), EEPModKat(x), ResuOrdner, RC)
        Else
            ResuOrdner = "???"
        End If


        ' Same growth rule as the model tables; all six Shared arrays grow together.
        If EEPModNeu_Ind > EEPModNeu_Dim Then       'ReDim durchführen
            EEPModNeu_Dim = EEPModNeu_Dim + 10
            ReDim Preserve EEPArtNeu(EEPModNeu_Dim), EEPOrdNeu(EEPModNeu_Dim), EEPModNeu(EEPModNeu_Dim), _
            EEPIniNeu(EEPModNeu_Dim), EEPKatNeu(EEPModNeu_Dim), EEPResuOrd(EEPModNeu_Dim)
        End If
        EEPArtNeu(EEPModNeu_Ind) = EEPOrdArt(x)
        EEPOrdNeu(EEPModNeu_Ind) = EEPOrdner(x)
        EEPModNeu(EEPModNeu_Ind) = EEPModell(x)
        EEPIniNeu(EEPModNeu_Ind) = EEPIniBi(x)
        EEPKatNeu(EEPModNeu_Ind) = EEPModKat(x)
        EEPResuOrd(EEPModNeu_Ind) = ResuOrdner
        EEPModNeu_Ind = EEPModNeu_Ind + 1

Test30:
        x = x + 1
        If x < EEPModell_Ind Then GoTo Test10

        Me.Cursor = Cursors.Default
        Label5.Visible = True : Label5.Text = EEPModNeu_Ind.ToString : Label5.Refresh()

    End Sub

    ''' <summary>
    ''' Exact, case-sensitive linear search over the rows added so far; the parameter hides the
    ''' EEPModell field array.
    ''' </summary>
    Private Sub P06_DoppelteModelleAusschliessen(ByVal EEPModell As String, ByRef RC As Boolean)
        Dim w As Short = 0

        RC = False
        For w = 0 To EEPModNeu_Ind - 1
            If EEPModell = EEPModNeu(w) Then
                RC = True : Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the candidate target folders ZiOrdKat, ZiOrdErg and ZiOrdPfad from the MoZu tables.
    ''' An entry qualifies when its MoZuEEP is the leading part of the folder path after
    ''' "Resourcen", and each MoZuRes target is taken only once.
    ''' </summary>
    Public Shared Sub P07_ZielOrdnerAutomatik(ByVal EEP_Ordner As String)
        Dim Pos1 As Byte, p As String, y, z As Short, ResuOrdner As String = Nothing

        ' Candidates from the previous model are discarded.
        ReDim ZiOrdKat(0) : ReDim ZiOrdErg(0) : ReDim ZiOrdPfad(0) : ZiOrd_Ind = 0 : ZiOrd_Dim = 0

        ZiOrd_Ind = 0
        p = Trim(EEP_Ordner)
        ' Suchstart ab Ressourcen-Ordner
        For y = 1 To Len(p)
            If Mid(p, y, 9) = "Resourcen" Then Exit For
        Next
        ' Extrahieren des Ressourcen-Ordners
        For z = y To Len(p)
            If Mid(p, z, 1) = "\" Then Exit For
        Next
        For y = z + 1 To Len(p)
            ResuOrdner = ResuOrdner & Mid(p, y, 1)
        Next

        ' Kategorie + Bedeutung abschneiden, wenn n_nn
        y = 0
Test5:
        Pos1 = Len(MoZuEEP(y))
        If Mid(ResuOrdner, 1, Pos1) = MoZuEEP(y) Then
            ' A target path that is already a candidate is skipped.
            For z = 0 To ZiOrd_Ind - 1
                If MoZuRes(y) = ZiOrdPfad(z) Then GoTo Test10
            Next
            If ZiOrd_Ind > ZiOrd_Dim Then
                ZiOrd_Dim = ZiOrd_Dim + 5
                ReDim Preserve ZiOrdKat(ZiOrd_Dim), ZiOrdErg(ZiOrd_Dim), ZiOrdPfad(ZiOrd_Dim)
            End If
            ZiOrdKat(ZiOrd_Ind) = MoZuKat(y)
            ZiOrdErg(ZiOrd_Ind) = MoZuFil(y)
            ZiOrdPfad(ZiOrd_Ind) = MoZuRes(y)
            ZiOrd_Ind = ZiOrd_Ind + 1
        End If
Test10:
        y = y + 1
        If y < MoZu_Ind Then GoTo Test5

    End Sub

    ''' <summary>
    ''' A single candidate is taken without checking its category. Otherwise the first candidate in
    ''' order wins if its category matches, or if the model's category is 0, and its ZiOrdErg text,
    ''' when set, occurs in the model name. RC becomes True with "???" when no candidate fits.
    ''' </summary>
    Private Sub P08_ZielOrdnerBestimmen(ByVal BiNa As String, ByVal ModellKat As Byte, ByRef Resu_Ordner As String, ByRef RC As Boolean)
        Dim wr As Short, Kat As String = Nothing
        RC = False

        If ZiOrd_Ind = 1 Then
            Resu_Ordner = ZiOrdPfad(0)
        Else
            ' The category is written with two digits, so 7 becomes "07".
            Kat = ModellKat.ToString("00")
            Resu_Ordner = "???"
            For wr = 0 To ZiOrd_Ind - 1
                If Kat = ZiOrdKat(wr) Or Kat = "00" Then
                    If ZiOrdErg(wr) = Nothing Then
                        Resu_Ordner = ZiOrdPfad(wr)
                        Exit Sub
                    Else
                        Call P09_ErgänzungPruefen(BiNa, ZiOrdErg(wr), RC)
                        If RC = True Then
                            Resu_Ordner = ZiOrdPfad(wr)
                            Exit Sub
                        End If
                    End If
                End If
            Next
            RC = True
        End If

    End Sub

    ''' <summary>
    ''' Sets Rc True when Erg occurs anywhere in BiNa. Example: in Signal_DB, "DB" is found at
    ''' position 8. The search is case-sensitive; Mid returns a shorter string near the end instead
    ''' of failing.
    ''' </summary>
    Public Shared Sub P09_ErgänzungPruefen(ByVal BiNa As String, ByVal Erg As String, ByRef Rc As Boolean)
        Dim r As Byte, m As Short

        Rc = False
        r = Len(Erg)
        For m = 1 To Len(BiNa)
            If Mid(BiNa, m, r) = Erg Then Rc = True : Exit Sub
        Next

    End Sub

    Private Sub P10_ModellAnzeigeVorbereiten()
        'ListView für Modell-Anzeige vorbereiten
        With ListView1
            ' Clear removes the columns as well as the items, so the six columns are rebuilt each
            ' time. The last column, index 5, is the one edited in ListView1_SelectedIndexChanged.
            .Clear()
            .Columns.Add("Auschl. / Nr.", 80, HorizontalAlignment.Left)
            .Columns.Add("R/U", 33, HorizontalAlignment.Left)
            .Columns.Add("EEP-Ordner", 300, HorizontalAlignment.Left)
            .Columns.Add("Modell", 210, HorizontalAlignment.Left)
            .Columns.Add("Ini-Name", 210, HorizontalAlignment.Left)
            .Columns.Add("ResuEx-Katalog-Ordner", 300, HorizontalAlignment.Left)
        End With

    End Sub

    ''' <summary>
    ''' Row i shows EEPModNeu(i), and its first column is the number i+1 in five digits, so row 0
    ''' shows 00001.
    ''' </summary>
    Private Sub P11_DetailsAnzeigen()
        Call P10_ModellAnzeigeVorbereiten()

        Dim zeile As String, Resu As String, Bena As String, IniNa As String, RU As String
        Dim x As Short
        Dim Item1 As ListViewItem

        With ListView1
            For x = 0 To CShort(EEPModNeu_Ind - 1)
                RU = EEPArtNeu(x) : zeile = EEPOrdNeu(x) : Bena = EEPModNeu(x) : IniNa = EEPIniNeu(x) : Resu = EEPResuOrd(x)
                'ItemInschreiben
                Item1 = New ListViewItem((x + 1).ToString("00000"))
                Item1.SubItems.Add(RU) : Item1.SubItems.Add(zeile)
                Item1.SubItems.Add(Bena) : Item1.SubItems.Add(IniNa) : Item1.SubItems.Add(Resu)
                ListView1.Items.Add(Item1)
                ListView1.Items(ListView1.Items.Count - 1).EnsureVisible()
            Next
        End With
        ' Called only when EEPModNeu_Ind is not 0, so row 0 exists; the list is scrolled back to
        ' the top.
        ListView1.Items(0).EnsureVisible()
    End Sub

    ''' <summary>
    ''' Runs three passes. First, permanently excluded names are marked "XXX". Second, checked rows
    ''' are marked, and appended to the permanent list if KzAusschl1 is set. Third, rows still
    ''' showing "???" are marked, and appended if KzAusschl2 is set and the name is not yet listed.
    ''' Then the list file is rewritten.
    ''' </summary>
    Private Sub P12_AusnahmenVerwalten()
        Dim Ausschluss As String, f As System.IO.FileStream, sw As System.IO.StreamWriter, ns As Integer, n As Integer
        ' Modelle, die zuvor automatisch nicht berücksichtigt wurden, entsprechend der Benutzervorgaben
        ' behandeln
        ' Benutzervorgabe durch Auswahlfeld bzw. Dauer-Ausschluss?
        'Eigentlicher Ausschluss (:= EMX) erfolgt zu einem späteren Zeitpunkt

        For ns = 0 To DauAus_Ind - 1
            For n = 0 To EEPModNeu_Ind - 1
                If EEPModNeu(n) = DauAus_Modell(ns) Then EEPArtNeu(n) = "XXX"
            Next
        Next
        For n = 0 To Ausschl_Ind - 1
            ' Only the last check state counts, so a row that was checked and then unchecked stays
            ' included.
            If Ausschl_Value(n) = True Then
                EEPArtNeu(Ausschl_Zeile(n)) = "XXX"
                ' Soll Modell in den Dauer-Ausschlüssen aufgenommen werden
                If KzAusschl1 = True Then
                    ' Writes into the spare slot before growing, which relies on the one-free-slot
                    ' rule kept since Load.
                    DauAus_Modell(DauAus_Ind) = EEPModNeu(Ausschl_Zeile(n))
                    DauAus_Ind = DauAus_Ind + 1
                    If DauAus_Ind > DauAus_Dim Then
                        DauAus_Dim = DauAus_Dim + 10
                        ReDim Preserve DauAus_Modell(DauAus_Dim)
                    End If
                End If
            End If
        Next

        For ns = 0 To EEPModNeu_Ind - 1
            ' Rows the user gave a folder through Form18 no longer show "???" and are kept.
            If EEPResuOrd(ns) = "???" Then
                EEPArtNeu(ns) = "XXX"
                '(oder bereits EMX nach Programmstart?):
                For n = 0 To DauAus_Ind - 1
                    ' Jumping to Test10 continues with the next row without appending a name that
                    ' is already in the list.
                    If EEPModNeu(ns) = DauAus_Modell(n) Then GoTo Test10
                Next

                ' Soll Modell in den Dauer-Ausschlüssen aufgenommen werden
                If KzAusschl2 = True Then
                    '(dann muss aktueller ResuOrdner aber "???" sein)
                    DauAus_Modell(DauAus_Ind) = EEPModNeu(ns)
                    DauAus_Ind = DauAus_Ind + 1
                    If DauAus_Ind > DauAus_Dim Then
                        DauAus_Dim = DauAus_Dim + 10
                        ReDim Preserve DauAus_Modell(DauAus_Dim)
                    End If
                End If
            End If
Test10:
        Next

        ' Dauer - Ausschluss - Modelle festhalten
        '---------------------------------------
        If System.IO.File.Exists(Pfad_ResuEx & "AusschlModelle.txt") Then My.Computer.FileSystem.DeleteFile(Pfad_ResuEx & "AusschlModelle.txt")
        f = New IO.FileStream(Pfad_ResuEx & "AusschlModelle.txt", IO.FileMode.CreateNew)
        sw = New IO.StreamWriter(f)
        For n = 0 To DauAus_Ind - 1
            Ausschluss = DauAus_Modell(n)
            sw.WriteLine(Ausschluss)
        Next
        ' Closing the writer also closes the FileStream beneath it.
        sw.Close()

    End Sub

    ''' <summary>
    ''' Exact, case-sensitive match against the permanent list; both scans call it with base names,
    ''' so excluded models never reach the model tables.
    ''' </summary>
    Private Sub P13_DauerAusschlussPruefen(ByVal M As String, ByRef RC As Boolean)
        Dim w As Short = 0
        RC = False
        For w = 0 To DauAus_Ind - 1
            If M = DauAus_Modell(w) Then
                RC = True : Exit Sub
            End If
        Next
    End Sub

    Private Sub P99_ProgrammEnde()
        ' KzEnde is set before Close, so Button2 does nothing once closing has begun.
        KzEnde = True : Me.Close()
    End Sub

End Class
