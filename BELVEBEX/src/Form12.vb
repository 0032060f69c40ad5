' Runs a three-step image take-over: on load it reads settings from a parameter text file, then
' lets the user pick a source folder of .3dm models and a target catalogue folder, and finally
' processes the images. For each selected model, P02 shows it in the preview control, waits for a
' user-adjustable time, copies the form's visible pixels with BitBlt and saves them as a PNG in
' the source folder. P03 then crops and scales every PNG in that folder, saves it into the target
' folder in the configured format, and deletes the source PNG. The buttons turn lime and become
' enabled in a fixed order: Button3, then Button4 or Button7, then Button1, which runs P01, P02
' and P03 in turn. Data passes through the C1 members (BildName, BildIniBi, BildModKat, Bild_Ind
' and the folder paths). Buttons 2, 5 and 6 control P02's wait loop by setting flags that the loop
' polls through Application.DoEvents.
Option Explicit On

Imports System.IO
Imports System.Drawing.Imaging
Imports System.String
Imports Microsoft.VisualBasic

Public Class Form12 ' UserModelle

#Region "... lokale Konstanten"

    ''' <summary>
    ''' Copies a rectangle of pixels from one device context to another. P02 uses it to copy what
    ''' the form currently shows on screen, including the preview control, into an off-screen
    ''' bitmap.
    ''' </summary>
    Friend Declare Function BitBlt Lib "gdi32" (ByVal hDescDC As IntPtr, ByVal x As Integer, _
                                                 ByVal y As Integer, ByVal nWidth As Integer, _
                                                 ByVal nHeight As Integer, ByVal hSrcDC As IntPtr, _
                                                 ByVal xSrc As Integer, ByVal ySrc As Integer, _
                                                 ByVal dwRop As Integer) As Integer

    ''' <summary>
    ''' With this raster-operation code, BitBlt copies the source pixels unchanged into the
    ''' destination.
    ''' </summary>
    Friend Const SRCCOPY As Integer = &HCC0020

#End Region

#Region "... lokale Variable"

    ''' <summary>
    ''' Set by any failed or cancelled step: a cancelled folder dialog, a wrong target folder, an
    ''' empty folder, no images to take over, or Button2. Button1 and Button4 check it before they
    ''' continue.
    ''' </summary>
    Dim KzFehler As Boolean = False
    ''' <summary>
    ''' Set by P99 once closing has begun, so that a later Button2 click returns without calling P99
    ''' again.
    ''' </summary>
    Dim KzEnde As Boolean = False
    ''' <summary>
    ''' True while RadioButton1 is checked. P01 then copies every model into the image table without
    ''' looking it up in the existing catalogue index.
    ''' </summary>
    Dim KzDublette As Boolean = False

    ''' <summary>
    ''' These four values are computed at the start of P03 from C1.Bildausschnitt and describe the
    ''' square cut from each captured screenshot.
    ''' </summary>
    Dim BildMass As Short
    Dim BildStartX As Short
    Dim BildStartY As Short
    Dim SkalFaktor As Single

    Dim Parmsatz As String = Nothing
    Dim Parameter As String = Nothing
    Dim ParmInhalt As String = Nothing

    ''' <summary>
    ''' Set by Button6, Button5 and Button2 while P02's wait loop runs. The loop sees the clicks
    ''' only because it calls Application.DoEvents on each pass.
    ''' </summary>
    Dim SSKip As Boolean = False
    Dim SStop As Boolean = False
    Dim SAbbruch As Boolean = False

    ''' <summary>
    ''' DSName first holds the path of the parameter file. In P03 it is reused for each target image
    ''' path, and DSPfad holds that image's target folder.
    ''' </summary>
    Public Shared DSPfad As String = Nothing
    Public Shared DSName As String = Nothing

#End Region

#Region "... Ereignisse"

    Private Sub Form12_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                                  Handles MyBase.Load

        Dim Graf As Graphics
        Dim Bitmap As Bitmap
        Dim inStream As StreamReader
        Dim Rec As Rectangle

#Region "... Modell-Parametersatz auslesen"

        ' An empty C1.Pfad_ResuEx is replaced by a fixed default folder, and the default is
        ' written back so that later paths built from it, such as Button4's start folder, use it
        ' too. Any value set elsewhere must end with a backslash, because text is appended to it
        ' directly.
        If C1.Pfad_ResuEx = Nothing Or C1.Pfad_ResuEx = "" Then
            DSName = "C:\Program Files (x86)\ResuEx\Einstellungen\Parameter.txt"
            C1.Pfad_ResuEx = "C:\Program Files (x86)\ResuEx\"
        Else
            DSName = C1.Pfad_ResuEx & "Einstellungen\Parameter.txt"
        End If

        ' OpenText is outside the Try, so a missing parameter file raises its exception out of
        ' Load before any control is set up.
        inStream = File.OpenText(DSName)

        Try
            ' Reads lines until Peek reports end of file. Keys not listed below are ignored, and a
            ' key that appears twice keeps its last value.
            Do While inStream.Peek > -1

                Parmsatz = inStream.ReadLine()
                C1.P93_ParmSeparieren(Parmsatz, Parameter, ParmInhalt)

                Select Case Parameter

                    Case "Bildformat"
                        ' The dot is added here so the value can serve directly as the file
                        ' extension and match the cases in P03. For example, "png" becomes ".png".
                        C1.BildFormat = "." & ParmInhalt
                    Case "StandardLW"
                        C1.Standard_LW = ParmInhalt

                    Case "KzAusschl1"
                        C1.KzAusschl1 = ParmInhalt
                    Case "KzAusschl2"
                        C1.KzAusschl2 = ParmInhalt

                    Case "KzSleep1"
                        C1.KzSleep1 = ParmInhalt
                    Case "KzSleep2"
                        C1.KzSleep2 = ParmInhalt

                    Case "Bildausschnitt"
                        C1.Bildausschnitt = ParmInhalt

                    Case "HiGruFarbe"
                        C1.HiGruFarbe = ParmInhalt

                    Case "Directory"
                        C1.EEP_Directory = ParmInhalt

                End Select

            Loop

        Finally
            ' The Finally closes the reader even if assigning a value to a C1 member throws, for
            ' example when it converts ParmInhalt to a number.
            inStream.Close()
        End Try

#End Region

        ' Start state: only Button3, the source-folder choice, is lime and enabled. Each later
        ' button is enabled only after the step before it succeeds.
        Button1.BackColor = Color.LemonChiffon
        Button1.Enabled = False

        Button3.BackColor = Color.Lime
        Button3.Enabled = True
        Button4.BackColor = Color.LemonChiffon
        Button4.Enabled = False

        Button5.BackColor = Color.LemonChiffon
        Button5.Enabled = False
        Button6.BackColor = Color.LemonChiffon
        Button6.Enabled = False
        Button7.BackColor = Color.LemonChiffon
        Button7.Enabled = False

        Button2.Text = "Abbrechen"

        TrackBar1.Enabled = True
        TrackBar2.Enabled = True
        TrackBar3.Enabled = True

        TrackBar1.Value = 0
        TrackBar2.Value = 0
        TrackBar3.Value = 0

        RadioButton1.Enabled = True
        RadioButton2.Enabled = True

        Label1.Visible = False
        Label2.Visible = False

        ' Cleared here; FormClosed sets it back to True.
        C1.KzAbbruch = False

        AxVorschau81.BackColor = Color.LightGray
        AxVorschau81.Height = 300
        AxVorschau81.Width = 300

        ' The same file is loaded again at the end of P02, so the preview returns to this state
        ' after every run.
        AxVorschau81.FileName = C1.Pfad_EEP_Unp & "Gleisstile\Gleise\UNSICHTBAR.3dm"

        AxVorschau81.BringToFront()
        AxVorschau81.Show()

        ' A full khaki disc (start 270°, sweep 360°) is the idle state of the wait indicator that
        ' P02 redraws. P02 also restores it at its end.
        Bitmap = New Bitmap(100, 100)
        Rec = New Rectangle(0, 0, 100, 100)
        Graf = Graphics.FromImage(Bitmap)

        Graf.FillPie(New SolidBrush(Color.Khaki), Rec, 270, 360)

        PictureBox1.Image = Bitmap

        PictureBox1.Refresh()

        ' Any sleep values read from the parameter file are replaced by 0, matching TrackBar1 and
        ' TrackBar2, which are also set to 0. The wait in P02 therefore uses only its base time
        ' until the user moves a track bar.
        C1.KzSleep1 = 0
        C1.KzSleep2 = 0

        ProgressBar1.Value = 0

        KzEnde = False
        KzFehler = False

        ' Only a version value of 8 selects the first caption; any other value selects the second.
        If C1.EEP_Version = 8 Then
            Button3.Text = "EEP8-Ressourcen"
        Else
            Button3.Text = "EEP9-Ressourcen"
        End If

    End Sub

    Private Sub Form12_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                                                  Handles MyBase.FormClosed

        ' Setting C1.KzAbbruch tells other code that reads it that the form is going away. P99
        ' also sets KzEnde.
        C1.KzAbbruch = True

        P99_ProgrammEnde()

        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                   Handles Button1.Click

        ' A take-over run starts afresh: a cancelled or wrong choice before it, Form14's answer
        ' "für alle" and P17's notice of an earlier run no longer count.
        KzFehler = False
        C1.KzForm14Global = False
        C1.KzZuordFehl = False

        ' P02 is called even when P01 failed. P01 has already reset C1.Bild_Ind to 0 by then, so
        ' P02 stops with its "no images" notice.
        P01_ModellTabelleAnlegen()

        ' The track bars and radio buttons are locked before the run, so the wait time, crop size
        ' and duplicate mode cannot change while images are being processed.
        TrackBar1.Enabled = False
        TrackBar2.Enabled = False
        TrackBar3.Enabled = False

        RadioButton1.Enabled = False
        RadioButton2.Enabled = False

        P02_BilderAuslesen()

        If Not KzFehler Then P03_BilderÜbernehmen()

        ' After a run, Button2 ends the form. Its handler goes through P99 unless KzEnde is
        ' already set.
        Button2.Text = "Beenden"

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                  Handles Button2.Click

        ' The flags are set before closing so that a P02 wait loop still running under DoEvents
        ' sees SAbbruch on its next pass and leaves.
        KzFehler = True
        SAbbruch = True

        If KzEnde Then Exit Sub

        P99_ProgrammEnde()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                  Handles Button3.Click

        Dim Pfad As String = Nothing
        Dim Ind1 As Short

        ' Button2 stays disabled while the folder dialog is open and is re-enabled at label 99 on
        ' both the OK and the cancel path.
        Button2.BackColor = Color.LemonChiffon
        Button2.Enabled = False

        ' Copies C1.Pfad_EEP up to the first "\Resourcen" to use as the dialog's start folder. For
        ' example, "D:\Prog\Resourcen\Modelle" gives "D:\Prog". Without that part, the whole path
        ' is copied.
        For Ind1 = 1 To Len(C1.Pfad_EEP)
            If Mid(C1.Pfad_EEP, Ind1, 10) = "\Resourcen" Then Exit For
            Pfad = Pfad & Mid(C1.Pfad_EEP, Ind1, 1)
        Next

        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.SelectedPath = Pfad
        FolderBrowserDialog1.InitializeLifetimeService()

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Forward slashes are turned into backslashes, because later code appends "\" and
            ' searches for "Katalog\".
            C1.EEP_ModellOrdner = FolderBrowserDialog1.SelectedPath.Replace("/", "\")
        Else
            KzFehler = True
            GoTo 99
        End If

        ' The result of P16 is read only through C1.ZiOrd_Ind. A nonzero value enables Button7 as
        ' well as Button4.
        C1.P16_ZielOrdnerAutomatik()

        Button3.BackColor = Color.LemonChiffon
        Button3.Enabled = False

        Button4.BackColor = Color.Lime
        Button4.Enabled = True

        If C1.ZiOrd_Ind <> 0 Then
            Button7.BackColor = Color.Lime
            Button7.Enabled = True
        End If

99:     Button2.BackColor = Color.Lime
        Button2.Enabled = True

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                  Handles Button4.Click

        Button2.BackColor = Color.LemonChiffon
        Button2.Enabled = False

        FolderBrowserDialog1.ShowNewFolderButton = False
        ' The dialog starts in the Katalog folder because P05 accepts only paths that contain
        ' "Katalog\".
        FolderBrowserDialog1.SelectedPath = C1.Pfad_ResuEx & "Katalog"
        FolderBrowserDialog1.InitializeLifetimeService()

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            C1.ResuEx_ModellOrdner = FolderBrowserDialog1.SelectedPath.Replace("/", "\")
        Else
            KzFehler = True
            GoTo 99
        End If

        ' P05 clears KzFehler only for an allowed leaf folder. Only then is Button1 enabled and
        ' C1.ZiOrd_Ind set to 0, so P03 skips P17 and uses this one folder for every image.
        P05_ZielOrdnerPruefung()

        If KzFehler Then
            MessageBox.Show("Die Auswahl des Ziel-Ordners muss auf der letzten Stufe des Menü-Baums erfolgen", _
                    "Falsche Auswahl", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        Else
            Button4.BackColor = Color.LemonChiffon
            Button4.Enabled = False
            Button7.BackColor = Color.LemonChiffon
            Button7.Enabled = False
            Button1.BackColor = Color.Lime
            Button1.Enabled = True

            C1.ZiOrd_Ind = 0

        End If

99:     Button2.BackColor = Color.Lime
        Button2.Enabled = True

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                  Handles Button5.Click

        ' P02 reacts by setting the wait time to 6,000,000 seconds (about 69 days), which holds
        ' the current model until Button6 or Button2 is clicked.
        SStop = True

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                  Handles Button6.Click

        ' Ends P02's wait loop on its next pass, and the current model is captured at once.
        SSKip = True

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                  Handles Button7.Click

        Button4.BackColor = Color.LemonChiffon
        Button4.Enabled = False
        Button7.BackColor = Color.LemonChiffon
        Button7.Enabled = False

        ' Form9 is modal, and its outcome is read from C1.KzAuswAkzept. Accepted enables Button1;
        ' otherwise the user returns to Button4. C1.ZiOrd_Ind is left as it is, so P03 then calls
        ' P17 for each image.
        Dim Form9 As New Form9

        Form9.ShowDialog()

        If C1.KzAuswAkzept Then
            Button1.BackColor = Color.Lime
            Button1.Enabled = True
        Else
            Button4.BackColor = Color.Lime
            Button4.Enabled = True
        End If

    End Sub

    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click

        ' P02 copies the form's screen pixels, so the preview background colour chosen by Label3
        ' to Label6 becomes the background of every saved image.
        AxVorschau81.BackColor = Color.LightGray

        Me.Refresh()

    End Sub

    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click

        AxVorschau81.BackColor = Color.LightBlue

        Me.Refresh()

    End Sub

    Private Sub Label5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.Click

        AxVorschau81.BackColor = Color.LightGreen

        Me.Refresh()

    End Sub

    Private Sub Label6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.Click

        AxVorschau81.BackColor = Color.LightPink

        Me.Refresh()

    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                          Handles RadioButton1.CheckedChanged

        ' The two radio handlers agree when exactly one button is checked: KzDublette is True only
        ' with RadioButton1. Until either fires, it keeps its initial False.
        If RadioButton1.Checked Then
            KzDublette = True
        Else
            KzDublette = False
        End If

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                          Handles RadioButton2.CheckedChanged

        If RadioButton2.Checked Then
            KzDublette = False
        Else
            KzDublette = True
        End If

    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                  Handles TrackBar1.Scroll

        ' P02 adds KzSleep1 as whole seconds and KzSleep2 as tenths of a second. P03 reads
        ' Bildausschnitt in steps of 10 pixels.
        C1.KzSleep1 = TrackBar1.Value

    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                  Handles TrackBar2.Scroll

        C1.KzSleep2 = TrackBar2.Value

    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                  Handles TrackBar3.Scroll

        C1.Bildausschnitt = TrackBar3.Value

    End Sub

#End Region

#Region "... P01 - Modell-Arrays mit Bild- u. Ini-Namen bilden, Kategorien feststellen u. Bild-Array aufbauen"

    ''' <summary>
    ''' Lists the source folder and records each .3dm model's base name, ini name (from P13) and
    ''' category (from P15) in local arrays. It then copies them into C1.BildName, BildIniBi and
    ''' BildModKat. Models whose ini name P11 finds in the existing index are left out, unless
    ''' KzDublette is set.
    ''' </summary>
    Private Sub P01_ModellTabelleAnlegen()

        Dim ModBiArr(0) As String
        Dim ModIniArr(0) As String
        Dim ModKatArr(0) As Byte

        Dim Ind1 As Short
        Dim Ind2 As Short
        Dim ArrDim As Short

        Dim TestOrd As DirectoryInfo
        Dim Dateiliste() As FileInfo = Nothing
        Dim ModelName As String = Nothing
        Dim Dateiname As String
        Dim IniTmp As String = Nothing
        Dim KzVorhBet As Boolean
        Dim Zaehler As Byte

#Region "... Ini- u. Bild-Namen eines Modells bzw. Objekts in Array eintragen"

        Ind2 = 0
        ArrDim = 0

        ' The shared image table and its counters are reset so each run starts with an empty list.
        ' P02 and P03 then work only on what this call adds.
        ReDim C1.BildName(0)
        ReDim C1.BildIniBi(0)
        C1.Bild_Ind = 0
        C1.Bild_Dim = 0

        Me.Cursor = Cursors.WaitCursor

        TestOrd = New DirectoryInfo(C1.EEP_ModellOrdner)

        Try
            ' A missing folder makes GetFiles throw, and an empty one returns no entries. Both
            ' cases go to Fehler.
            Dateiliste = TestOrd.GetFiles()

        Catch ex As Exception
            GoTo Fehler
        End Try

        If Dateiliste.Length = 0 Then
            GoTo Fehler

        Else

            Ind1 = 0

            Label1.Visible = True
            Label2.Visible = True

            Label2.Text = "Bild(er) prüfen"
            Label2.Refresh()

            Do

                ' Shows the number of files still to check. For example, with 12 files and Ind1 =
                ' 3 it shows "9".
                Label1.Text = (Dateiliste.Length - Ind1).ToString
                Label1.Refresh()

                Try
                    Dateiname = Dateiliste(Ind1).Name

                Catch ex As Exception
                    GoTo Stepp
                End Try

                ' The comparison is case-sensitive under the default binary compare, so files
                ' ending in ".3DM" are skipped.
                If Not Dateiliste(Ind1).Extension = ".3dm" Then GoTo Stepp

                ModelName = Nothing

                ' Builds the name up to the first ".3dm". For example, "Lok_rot.3dm" gives
                ' "Lok_rot".
                For Zaehler = 1 To Len(Dateiname)

                    If Mid(Dateiname, Zaehler, 4) = ".3dm" Then Exit For

                    ModelName = ModelName & Mid(Dateiname, Zaehler, 1)

                Next

                ' P15 and P13 work on the current model held in C1. Their results are read right
                ' afterwards from C1.EEP_ModellKat and C1.EEP_IniName.
                C1.EEP_Auswahlpfad = C1.EEP_ModellOrdner & "\" & Dateiname

                C1.P15_ModellKategorieFeststellen()

                C1.P13_IniNamenErmitteln("E"c, ModelName)

                Label7.Text = C1.EEP_IniName
                Label7.Refresh()

                If Ind2 > ArrDim Then      ' Arrays bei Bedarf erweitern
                    ' The arrays start with one slot, index 0. When the second model arrives (Ind2
                    ' = 1 > 0), ArrDim becomes 10, giving slots 0 to 10. The next growth happens
                    ' when Ind2 reaches 11.
                    ArrDim = ArrDim + 10
                    ReDim Preserve ModBiArr(ArrDim)
                    ReDim Preserve ModIniArr(ArrDim)
                    ReDim Preserve ModKatArr(ArrDim)
                End If

                ModBiArr(Ind2) = ModelName     ' Modell u. Ini-Namen in Tabellen eintragen
                ModIniArr(Ind2) = C1.EEP_IniName
                ModKatArr(Ind2) = C1.EEP_ModellKat
                Ind2 = Ind2 + 1

Stepp:          Ind1 = Ind1 + 1

            Loop Until Ind1 >= Dateiliste.Length

            GoTo Sprung3

        End If

' Reached only when the folder cannot be listed or is empty. KzFehler is set and the
' table-building stage is skipped.
Fehler: MessageBox.Show("Dieses Verzeichnis ist nicht vorhanden oder leer", _
                          "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                           MessageBoxDefaultButton.Button1)
        KzFehler = True
        GoTo 99

#End Region

#Region "... Übernahme-Bild-Tabelle aufbauen u. Array-Größe anpassen "

Sprung3:
        ' Without duplicates, P10 first builds the index of existing catalogue images that P11
        ' searches for each ini name. Duplicate mode skips both steps.
        If Not KzDublette Then
            Label1.Text = Nothing
            Label2.Text = "Übernahme vorbereiten"
            C1.P10_BildIndexTabelleAufbauen("E"c)
        End If

        Ind1 = 0

        Label2.Text = "Bild(er) übernehmen"

        ' The loop body runs at least once, even when no .3dm file was found (Ind2 = 0). In that
        ' case ModBiArr(0) is still Nothing and is skipped.
        Do

            Label1.Text = Ind1.ToString

            If ModBiArr(Ind1) = Nothing Then GoTo Sprung1

            If KzDublette Then GoTo Sprung2

            C1.P11_BildIndexTabelleSuchen(ModIniArr(Ind1), KzVorhBet)

            ' A model whose ini name is already in the index is not added, so P02 never captures
            ' it.
            If KzVorhBet Then GoTo Sprung1

Sprung2:    If C1.Bild_Ind > C1.Bild_Dim Then    ' Arrays bei Bedarf erweitern

                ' Grows the same way as the local arrays, in blocks of 10 slots, whenever
                ' C1.Bild_Ind passes C1.Bild_Dim.
                C1.Bild_Dim = C1.Bild_Dim + 10
                ReDim Preserve C1.BildName(C1.Bild_Dim)
                ReDim Preserve C1.BildIniBi(C1.Bild_Dim)
                ReDim Preserve C1.BildModKat(C1.Bild_Dim)

            End If

            C1.BildName(C1.Bild_Ind) = ModBiArr(Ind1)      ' Array-Elemente übertragen
            C1.BildIniBi(C1.Bild_Ind) = ModIniArr(Ind1)
            C1.BildModKat(C1.Bild_Ind) = ModKatArr(Ind1)
            C1.Bild_Ind = C1.Bild_Ind + 1

Sprung1:    Ind1 = Ind1 + 1

        Loop Until Ind1 >= Ind2

#End Region

99:
        Me.Cursor = Cursors.Default

        Label1.Text = Nothing
        Label2.Text = Nothing

    End Sub

#End Region

#Region "... P02 - generierten Bilder auslesen, in Pictureboxen setzen u. Commandbelegung steuern"

    ''' <summary>
    ''' For each entry in the C1 image table, loads the model into the preview, waits, and saves a
    ''' screenshot of the form as a PNG in the source folder. P03 later reads these PNGs.
    ''' </summary>
    Private Sub P02_BilderAuslesen()

        Dim Bi As Byte
        Dim AscWert As Byte
        Dim KzIniBi As Char
        Dim Startzeit As Date
        Dim Endzeit As Date

        Dim PicBi As New Bitmap(100, 100)
        Dim Sleep As Single
        Dim Rec As New Rectangle(0, 0, 100, 100)
        Dim Graf As Graphics = Graphics.FromImage(PicBi)

        Dim Timediff As TimeSpan
        Dim Pointer As Short
        Dim Prozent As Single
        Dim ProzAnteil As Single
        Dim Prozgrad As Integer
        Dim WinkelEx1 As Integer
        Dim WinkelEx2 As Integer
        Dim BildGrü As Graphics
        Dim BildMem As Graphics

        Dim Buffer As Image
        Dim D1 As IntPtr
        Dim D2 As IntPtr

#Region "... kein Bild vorhanden - Abbruch"

        ' Bild_Ind is 0 when P01 found no usable model, or when every model was already in the
        ' catalogue and duplicates were off.
        If C1.Bild_Ind = 0 Then
            MessageBox.Show("Keine Bilder zur Übernahme vorhanden! Entweder ist das Quell-Verzeichnis leer, " & _
                     "oder die Option 'Dubletten anlegen - nein' ist aktiv und die betreffenden Modell-Bilder befinden " & _
                     "sich bereits im Katalog. ", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                               MessageBoxDefaultButton.Button1)
            KzFehler = True
            GoTo ende

        End If

#End Region

#Region "... Bild-Bearbeitung"

        SAbbruch = False
        Pointer = 0

        ' Pointer is zero-based, so the maximum is one less than the count. With 5 images the bar
        ' runs from 0 to 4.
        ProgressBar1.Maximum = C1.Bild_Ind - 1
        ProgressBar1.Value = 0

        Button6.Enabled = True
        Button6.BackColor = Color.Lime

        Label2.Text = "Bild(er) lesen"

Anfang:
        Button5.Enabled = True
        Button5.BackColor = Color.Lime

        ' Shows the images left, including the current one. With Bild_Ind = 5 and Pointer = 0 it
        ' shows "5".
        Label1.Text = (C1.Bild_Ind - 1 - Pointer + 1).ToString
        Label1.Refresh()
        Label7.Text = C1.BildName(Pointer)
        Label7.Refresh()

        AxVorschau81.FileName = C1.EEP_ModellOrdner & "\" & C1.BildName(Pointer) & ".3dm"

        AxVorschau81.BringToFront()
        AxVorschau81.Show()

        SSKip = False

        SStop = False

        ' The wait is in seconds. Division binds before addition, so only KzSleep2 is divided by
        ' 10. For example, a later model with KzSleep1 = 2 and KzSleep2 = 5 waits 1.2 + 2 + 0.5 =
        ' 3.7 s; the first model waits 0.6 s longer.
        If Pointer = 0 Then
            Sleep = 1.8 + C1.KzSleep1 + C1.KzSleep2 / 10
        Else
            Sleep = 1.2 + C1.KzSleep1 + C1.KzSleep2 / 10
        End If

        Startzeit = Now

        Do

            Endzeit = Now
            Timediff = New TimeSpan(Endzeit.Ticks - Startzeit.Ticks)
            ' A tick is 100 ns, so dividing by 10,000,000 gives the elapsed time in seconds.
            Prozent = Timediff.Ticks / 10000000

            ' Lets the preview control render and lets Button5, Button6 and Button2 clicks set
            ' their flags while this loop spins.
            Application.DoEvents()

            If Not SStop Then       ' Sleep-Indikator-Anzeige
                ' Draws the red share of elapsed time clockwise from the top (270°) and lime for
                ' the rest. For example, 1.85 s of a 3.7 s wait gives 50%, so Prozgrad is 180. The
                ' lime sector then starts at 180 + 270 = 450, wrapped to 90°, and sweeps 180°.
                ProzAnteil = Prozent / Sleep * 100
                Prozgrad = CInt(ProzAnteil * 360 / 100)
                WinkelEx2 = 360 - Prozgrad
                WinkelEx1 = Prozgrad + 270
                If WinkelEx1 >= 360 Then WinkelEx1 = WinkelEx1 - 360
                Graf.FillPie(Brushes.Red, Rec, 270, Prozgrad)
                Graf.FillPie(Brushes.Lime, Rec, WinkelEx1, WinkelEx2)
                PictureBox1.Image = PicBi
                PictureBox1.Refresh()

            End If

            If SSKip Then Exit Do

            ' Once stopped, the indicator is no longer redrawn and stays as it was.
            If SStop Then
                Sleep = 6000000
                Button5.Enabled = False
                Button5.BackColor = Color.LemonChiffon
            End If

            ' Leaves without capturing. PNGs already saved for earlier models stay in the source
            ' folder. Button2 has also set KzFehler, so Button1 does not start P03.
            If SAbbruch Then
                C1.KzFehler = True
                GoTo ende
            End If

        Loop Until Prozent >= Sleep

#Region "... Bild-Erstellung"

        ' Creates a bitmap the size of the client area and copies the current screen pixels of the
        ' form into it through the two device contexts. Both HDCs are released before the Graphics
        ' objects are used or disposed again, as GDI+ requires.
        BildGrü = Me.CreateGraphics

        Buffer = New Bitmap(Me.ClientRectangle.Width, Me.ClientRectangle.Height, BildGrü)

        BildMem = Graphics.FromImage(Buffer)

        D1 = BildGrü.GetHdc
        D2 = BildMem.GetHdc

        BitBlt(D2, 0, 0, Me.ClientRectangle.Width, Me.ClientRectangle.Height, D1, 0, 0, SRCCOPY)

        BildGrü.ReleaseHdc(D1)
        BildMem.ReleaseHdc(D2)

        ' Checks each character code of the ini name. Any code from 33 to 47, 58 to 64 or 91 to 94
        ' (punctuation, including characters Windows does not allow in file names) selects "D",
        ' and the PNG is then named after the model instead of the ini name.
        For Bi = 1 To Len(C1.BildIniBi(Pointer))

            AscWert = Asc(Mid(C1.BildIniBi(Pointer), Bi, 1))

            If AscWert > 32 And AscWert < 48 _
            Or AscWert > 57 And AscWert < 65 _
            Or AscWert > 90 And AscWert < 95 Then
                KzIniBi = "D"c
                Exit For
            Else
                KzIniBi = "I"c
            End If

        Next

#End Region

        If KzIniBi = "D" Then
            Buffer.Save(C1.EEP_ModellOrdner & "\" & C1.BildName(Pointer) & ".png", Imaging.ImageFormat.Png)
        Else
            Buffer.Save(C1.EEP_ModellOrdner & "\" & C1.BildIniBi(Pointer) & ".png", Imaging.ImageFormat.Png)
        End If
        BildGrü.Dispose() : BildMem.Dispose() : Buffer.Dispose()

        ' The progress bar is updated after each capture, and the GoTo repeats the block until all
        ' C1.Bild_Ind entries are done.
        ProgressBar1.Value = Pointer

        Pointer = Pointer + 1
        If Pointer < C1.Bild_Ind Then GoTo Anfang

        AxVorschau81.FileName = C1.Pfad_EEP_Unp & "Gleisstile\Gleise\UNSICHTBAR.3dm"
        AxVorschau81.BringToFront()
        AxVorschau81.Show()

#End Region

ende:
        ' Reached after the last image, an abort, or the "no images" case. Button1 stays disabled,
        ' so each form instance runs the take-over once, and the indicator returns to the khaki
        ' disc.
        Button1.Enabled = False
        Button1.BackColor = Color.LemonChiffon

        Button5.Enabled = False
        Button5.BackColor = Color.LemonChiffon
        Button6.Enabled = False
        Button6.BackColor = Color.LemonChiffon

        Graf.FillPie(New SolidBrush(Color.Khaki), Rec, 0, 360)

        PictureBox1.Image = PicBi

        PictureBox1.Refresh()

    End Sub

#End Region

#Region "... P03 - Bilder kopieren, skalieren u. speichern"

    ''' <summary>
    ''' Processes every PNG in the source folder, not only the ones P02 just saved. Each one is
    ''' cropped to a square, scaled by P12 into the 100×100 Ausschnitt, and saved into the target
    ''' folder (asking through Form14 when the file exists). The source PNG is then deleted, and
    ''' Label1 shows the count.
    ''' </summary>
    Private Sub P03_BilderÜbernehmen()

        Dim Anzahl As Short = 0
        Dim MasDiff As Short = C1.Bildausschnitt * 10

#Region "... Skalierungs-Variable initial vorbelegen"

        ' The square shrinks around the same centre as the crop value grows. For example,
        ' Bildausschnitt = 5 gives MasDiff 50, BildMass 250, start (48, 90) and factor 0.4, and
        ' 250 × 0.4 = 100 pixels. A value of 0 gives a 300-pixel square at (23, 65) with factor
        ' 1/3.
        BildMass = 300 - MasDiff
        BildStartX = 23 + (300 - BildMass) / 2
        BildStartY = 65 + (300 - BildMass) / 2
        SkalFaktor = 100 / BildMass

#End Region

#Region "... Variable"

        Dim Pointer As Short
        ' BildNeu is created once and redrawn for each file. Its size is fixed at BildMass for the
        ' whole call.
        Dim BildNeu As Bitmap = New Bitmap(BildMass, BildMass)
        Dim Ausschnitt As Bitmap = New Bitmap(100, 100)
        Dim dirinfo As DirectoryInfo
        Dim FileList() As FileInfo = Nothing
        Dim Shortname As String = Nothing
        Dim FileSNa As String
        Dim FS As FileStream
        Dim Graf As Graphics
        Dim Bi As Short
        Dim Image As Image
        Dim BildBetr As String
        Dim Fo14 As Form14

#End Region

#Region "... Bilder auslesen, skalieren u. speichern"

        dirinfo = New DirectoryInfo(C1.EEP_ModellOrdner)

        Try
            FileList = dirinfo.GetFiles()

        Catch ex As Exception
            GoTo Fehler
        End Try

        If FileList.Length = 0 Then
            GoTo Fehler

        Else
            Pointer = 0

            Label1.Visible = False
            Label2.Visible = False

Anfang:

            Try
                FileSNa = FileList(Pointer).Name
            Catch ex As Exception
                GoTo Steppp
            End Try

            ' Files of any other extension (compared case-sensitively) are skipped and not
            ' counted.
            If Not FileList(Pointer).Extension = ".png" Or FileSNa = "Thumbs.db" Then GoTo Steppp

            Shortname = Nothing

            For Bi = 1 To Len(FileSNa)

                If Mid(FileSNa, Bi, 4) = ".png" Then Exit For

                Shortname = Shortname & Mid(FileSNa, Bi, 1)

            Next

            ' A Bitmap made from a stream needs that stream open for as long as it is used. The
            ' image is therefore disposed before FS is closed, and the file can be deleted further
            ' on.
            FS = New FileStream(C1.EEP_ModellOrdner & "\" & FileSNa, FileMode.Open)
            Image = New Bitmap(FS)

            Graf = Graphics.FromImage(BildNeu)
            Graf.DrawImage(Image, 0, 0, _
                  New Rectangle(BildStartX, BildStartY, BildMass, BildMass), GraphicsUnit.Pixel)
            Graf.Dispose() : Image.Dispose()

            FS.Close()

            ' Ausschnitt, which is saved below, is the 100×100 bitmap passed to P12 together with
            ' SkalFaktor.
            C1.P12_BildSkalieren(BildNeu, SkalFaktor, Ausschnitt)

            ' On the Form9 path, P17 is called with each image's short name. The folder read right
            ' afterwards from C1.ResuEx_ModellOrdner can therefore differ from one image to the
            ' next.
            If Not C1.ZiOrd_Ind = 0 Then C1.P17_ZielOrdnerBestimmen(Shortname)

            DSName = C1.ResuEx_ModellOrdner & "\" & Shortname & C1.BildFormat
            DSPfad = C1.ResuEx_ModellOrdner

            If Not Directory.Exists(DSPfad) Then   ' Neuanlage ResuEx-Ordner
                My.Computer.FileSystem.CreateDirectory(DSPfad)
            End If

            ' Once the "für alle" answer has set C1.KzForm14Global, every later existing file is
            ' overwritten without showing Form14.
            If C1.KzForm14Global Then GoTo Sprung4

            If File.Exists(DSName) Then
                Fo14 = New Form14()
                Fo14.CheckBox1.Enabled = True
                Fo14.CheckBox1.Visible = True
                C1.KzForm14Fu = "Form12"
                Fo14.ShowDialog()
            Else
                GoTo Sprung4
            End If

            ' After Form14, the file is written only with the global answer or with C1.KzForm14Ja.
            ' Otherwise saving is skipped, but the source PNG is still deleted.
            If Not C1.KzForm14Global And Not C1.KzForm14Ja Then GoTo Sprung5

' A BildFormat other than ".bmp", ".png" or ".jpg" saves nothing, yet the source PNG is still
' deleted and counted.
Sprung4:    Select Case C1.BildFormat
                Case ".bmp"
                    Ausschnitt.Save(DSName, System.Drawing.Imaging.ImageFormat.Bmp)
                Case ".png"
                    Ausschnitt.Save(DSName, System.Drawing.Imaging.ImageFormat.Png)
                Case ".jpg"
                    Ausschnitt.Save(DSName, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Select

Sprung5:

            ' A failed delete is ignored, and that PNG is picked up again by the next run of P03.
            Try
                My.Computer.FileSystem.DeleteFile(C1.EEP_ModellOrdner & "\" & FileSNa)

            Catch ex As Exception
            End Try

            ' Counts every PNG handled, including those not saved because Form14 declined the
            ' overwrite.
            Anzahl = Anzahl + 1

Steppp:     Pointer = Pointer + 1
            If Pointer < FileList.Length Then GoTo Anfang

            Label1.Visible = True
            Label2.Visible = True

            Label1.Text = Anzahl.ToString
            Label2.Text = "Bilder übernommen"

            Exit Sub

        End If


' Reached only when the source folder cannot be listed or is empty.
Fehler: BildBetr = "Dieses Verzeichnis ist nicht vorhanden, leer, oder es befinden " & _
                    "sich keine Modelle darin, die nicht schon im ResuEx-Katalog vorhanden sind! "

        MessageBox.Show(BildBetr, "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                                                   MessageBoxDefaultButton.Button1)
        KzFehler = True

#End Region

    End Sub

#End Region

#Region "... P05 - ModellKat., Pfad_Katalog u. ResuEx_ModellOrdner prüfen"

    ''' <summary>
    ''' Takes the part of the chosen target path after the last "Katalog\" and compares it with each
    ''' C1.Pfad_Katalog entry. For example, "C:\R\Katalog\Gebäude\Häuser" gives "Gebäude\Häuser".
    ''' </summary>
    Private Sub P05_ZielOrdnerPruefung()

        Dim KatVergl As String = Space(Len(C1.ResuEx_ModellOrdner))
        Dim Zaehler1 As Short

        ' Preset to True, so a path that matches no entry is reported by Button4 as a wrong
        ' choice.
        KzFehler = True

        For Zaehler1 = 1 To Len(C1.ResuEx_ModellOrdner)

            ' The loop does not stop at the first hit, so a path containing "Katalog\" twice keeps
            ' only the part after the last one.
            If Mid(C1.ResuEx_ModellOrdner, Zaehler1, 8) = "Katalog\" Then
                Dim Ind2 As Short = Zaehler1 + 8
                KatVergl = Mid(C1.ResuEx_ModellOrdner, Ind2, Len(C1.ResuEx_ModellOrdner) - Ind2 + 1)
            End If

        Next

        ' Only an exact match, after trimming and case-sensitive, with one of the 165 catalogue
        ' leaf paths clears KzFehler.
        For Zaehler1 = 0 To UBound(C1.Pfad_Katalog)

            If Strings.Trim(KatVergl) = Strings.Trim(C1.Pfad_Katalog(Zaehler1)) Then
                KzFehler = False
            End If

        Next

    End Sub

#End Region

#Region "... P99 - Programm-Ende"

    ''' <summary>
    ''' KzEnde is set before Close, so Button2 returns without doing anything further once closing
    ''' has begun.
    ''' </summary>
    Private Sub P99_ProgrammEnde()

        KzEnde = True
        Me.Close()

    End Sub

#End Region

End Class
