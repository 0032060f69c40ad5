' Lets the user pick an EEP .3dm model from the Resourcen or Resourcen.unp folder, show it in the
' AxVorschau81 preview, and save a screenshot of the form's client area as TempBild.png in the
' ResuEx folder. On load, settings are read from Parameter.txt into shared variables. The buttons
' then take a fixed order: Button3 or Button4 selects a model, Button1 shows it, Button5 captures
' the image, and Button2 closes the form. The form enables only the next step's button and colours
' it Lime, and colours disabled buttons LemonChiffon. KzFehler tells the selection buttons whether
' the file dialog was cancelled.
Imports System.IO

Public Class Form11
    '##################################################################################################################
    '   Sub-Programm    :   Form11
    '                   :   Programm zur Erstellung eines EEP-Modell-Bildes unter Verwendung eines EEP-Modell-Bildes
    '##################################################################################################################
    '##################################################################################################################
    Friend Declare Function BitBlt Lib "gdi32" (ByVal hdcDest As IntPtr, _
    ByVal nXDest As Integer, ByVal nYDest As Integer, _
    ByVal nWidth As Integer, ByVal nHeight As Integer, _
    ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, _
    ByVal nYSrc As Integer, ByVal dwRop As Integer) As Integer
    ''' <summary>
    ''' GDI raster-operation code that makes BitBlt copy source pixels to the destination unchanged.
    ''' </summary>
    Friend Const SRCCOPY As Integer = &HCC0020
    ''' <summary>
    ''' Set by P01/P02 when the file dialog is cancelled, so Button3/Button4 leave the button states
    ''' as they were.
    ''' </summary>
    Dim KzFehler As Boolean = False
    ''' <summary>
    ''' Set to True by P99_ProgrammEnde and reset on load; Button2 closes the form only while this
    ''' is False.
    ''' </summary>
    Dim KzEnde As Boolean = False
    Dim DSName As String = Nothing
    Dim Parmsatz As String = Nothing
    Dim Parameter As String = Nothing
    Dim ParmInhalt As String = Nothing

    ''' <summary>
    ''' Sets up the dialogs before MyBase.OnLoad raises the Load event, so Form11_Load and later
    ''' clicks see them ready.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        With Me.OpenFileDialog1
            .DefaultExt = "3dm"
            .Filter = "EEP 3dm-Dateien (*.3dm)|*.3dm"
            .CheckFileExists = True
            .InitialDirectory = Pfad_EEP
            .Title = "EEP-Modell-Auswahl"
        End With
        With Me.OpenFileDialog2
            .DefaultExt = "3dm"
            .Filter = "EEP 3dm-Dateien (*.3dm)|*.3dm"
            .CheckFileExists = True
            ' Drops the last character of Pfad_EEP and appends ".unp\", e.g. "X\" becomes
            ' "X.unp\".
            .InitialDirectory = (Mid$(Pfad_EEP, 1, Len(Pfad_EEP) - 1)) + ".unp\"
            .Title = "EEP-Modell-Auswahl"
        End With
        MyBase.OnLoad(e)
    End Sub
    ''' <summary>
    ''' Reads Parameter.txt from Pfad_ResuEx, or from a fixed default folder if Pfad_ResuEx is
    ''' empty. It then leaves only the two model-selection buttons enabled and shows a placeholder
    ''' model in the preview.
    ''' </summary>
    Private Sub Form11_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If (Pfad_ResuEx = Nothing) Or (Pfad_ResuEx = "") Then
            DSName = "C:\Program Files (x86)\ResuEx\Einstellungen\Parameter.txt"
            Pfad_ResuEx = "C:\Program Files (x86)\ResuEx\"
        Else
            DSName = Pfad_ResuEx & "Einstellungen\Parameter.txt"
        End If

        Dim ParmDatei As StreamReader
        ' Opened before the Try, so a missing file throws here and the Finally has no reader to
        ' close.
        ParmDatei = File.OpenText(DSName)

        Try
            ' Peek returns -1 at end of stream, so every line up to the last is read.
            While ParmDatei.Peek() > -1

                Parmsatz = ParmDatei.ReadLine()
                P93_ParmSeparieren(Parmsatz, Parameter, ParmInhalt)
                ' Lines whose parameter name matches no case are ignored, and the matching
                ' variable keeps its earlier value.
                Select Case Parameter
                    Case "Bildformat"
                        BildFormat = "." & ParmInhalt
                    Case "StandardLW"
                        Standard_LW = ParmInhalt
                    Case "KzAusschl1"
                        ' CType throws on text that is not a valid Boolean; the Byte cases also
                        ' throw for values outside 0–255.
                        KzAusschl1 = CType(ParmInhalt, Boolean)
                    Case "KzAusschl2"
                        KzAusschl2 = CType(ParmInhalt, Boolean)
                    Case "KzSleep1"
                        KzSleep1 = CType(ParmInhalt, Byte)
                    Case "KzSleep2"
                        KzSleep2 = CType(ParmInhalt, Byte)
                    Case "Bildausschnitt"
                        Bildausschnitt = CType(ParmInhalt, Byte)
                    Case "HiGruFarbe"
                        HiGruFarbe = CType(ParmInhalt, Byte)
                    Case "Directory"
                        EEP_Directory = ParmInhalt
                End Select
                '               Im Strom 'ParmDatei' vorhandene Parameter-Sätze
            End While
            '               CASE-Behandlung und Standard-Parameter-Zuweisung
        Finally
            ParmDatei.Close()
        End Try

        ' Initial step: only model selection is possible. Showing the model (Button1) and
        ' capturing it (Button5) stay disabled.
        Me.Button3.BackColor = System.Drawing.Color.Lime
        Me.Button4.BackColor = System.Drawing.Color.Lime
        Me.Button3.Enabled = True
        Me.Button4.Enabled = True
        Me.Button1.BackColor = System.Drawing.Color.LemonChiffon
        Me.Button5.BackColor = System.Drawing.Color.LemonChiffon
        Me.Button1.Enabled = False
        Me.Button5.Enabled = False
        Me.Button2.Text = "Abbrechen"
        KzAbbruch = True
        Me.AxVorschau81.BackColor = System.Drawing.Color.LightGray
        Me.AxVorschau81.Height = 300
        Me.AxVorschau81.Width = 300
        ' Loads a placeholder model from the unpacked EEP folder so the preview starts with a
        ' defined content.
        Me.AxVorschau81.FileName = Pfad_EEP_Unp & "Gleisstile\Gleise\UNSICHTBAR.3dm"
        Me.AxVorschau81.BringToFront()
        Me.AxVorschau81.Show()
        Me.Refresh()
        KzEnde = False


    End Sub

    Private Sub Form11_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call P99_ProgrammEnde()
    End Sub

    ''' <summary>
    ''' Loads the model chosen by P01/P02 into the preview and passes control on to the screenshot
    ''' button.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '                   Modell-Bild: Anzeige und Zuweisung für Bildübernahme
        Me.AxVorschau81.FileName = EEP_Auswahlpfad
        Me.AxVorschau81.BringToFront()
        Me.AxVorschau81.Show()

        Me.Button1.BackColor = System.Drawing.Color.LemonChiffon
        Me.Button1.Enabled = False

        Me.Button5.BackColor = System.Drawing.Color.Lime
        Me.Button5.Enabled = True

    End Sub

    ''' <summary>
    ''' Closes via P99_ProgrammEnde unless KzEnde shows that closing has already started.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If KzEnde Then
        Else
            Call P99_ProgrammEnde()
        End If
    End Sub


    ''' <summary>
    ''' On a successful choice, locks both selection buttons and enables Button1. On cancel, P01 has
    ''' already disabled Button1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '                   Aufruf die Modell-Auswahl-Prozedur
        '                   für EEP-Modell in EEP-Ressourcen
        Call P01_EEPModellWaehlenResourcen()
        If KzFehler Then
        Else
            Me.Button3.BackColor = System.Drawing.Color.LemonChiffon
            Me.Button4.BackColor = System.Drawing.Color.LemonChiffon
            Me.Button3.Enabled = False
            Me.Button4.Enabled = False

            Me.Button1.BackColor = System.Drawing.Color.Lime
            Me.Button1.Enabled = True
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '                   Aufruf die Modell-Auswahl-Prozedur
        '                   für EEP-Modell in EEP-Ressourcen.unp
        Call P02_EEPModellWaehlenResourcenUnp()
        If KzFehler Then
        Else
            Me.Button3.BackColor = System.Drawing.Color.LemonChiffon
            Me.Button4.BackColor = System.Drawing.Color.LemonChiffon
            Me.Button3.Enabled = False
            Me.Button4.Enabled = False

            Me.Button1.BackColor = System.Drawing.Color.Lime
            Me.Button1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Copies the form's client area pixel by pixel into a bitmap of the same size, so the
    ''' screenshot holds whatever is currently drawn on the form.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '                   Screenshot; Bildübertragung in den festen Generierungsort
        Dim h1 As IntPtr
        Dim h2 As IntPtr
        ' Get a graphics object from this form.
        Dim g_this As Graphics = Me.CreateGraphics()
        ' Make an environment to draw on it.
        Dim bm_fore As New Bitmap(Me.ClientRectangle.Width, Me.ClientRectangle.Height, g_this)
        Dim g_fore As Graphics = Graphics.FromImage(bm_fore)
        ' Get the device context.
        h1 = g_this.GetHdc()
        h2 = g_fore.GetHdc()

        ' Copy from the form to the bitmap.
        BitBlt(h2, 0, 0, Me.ClientRectangle.Width, Me.ClientRectangle.Height, h1, 0, 0, SRCCOPY)
        ' The HDCs must be released before the Graphics objects are disposed and before the bitmap
        ' is saved.
        g_this.ReleaseHdc(h1)
        g_fore.ReleaseHdc(h2)

        ' Uses a fixed file name, so each capture overwrites the previous TempBild.png.
        bm_fore.Save(Pfad_ResuEx & "TempBild.png", System.Drawing.Imaging.ImageFormat.Png)
        g_this.Dispose() : g_fore.Dispose() : bm_fore.Dispose()

        Me.Button5.Enabled = False
        Me.Button5.BackColor = System.Drawing.Color.LemonChiffon
        Me.Button2.Text = "Zur Bearbeitung"
        ' After a successful capture, KzAbbruch is cleared and Button2's text changes from
        ' "Abbrechen" to "Zur Bearbeitung".
        KzAbbruch = False

    End Sub
    ''' <summary>
    ''' Label1–Label4 each set a different preview background colour, then repaint so the next
    ''' capture shows it.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Me.AxVorschau81.BackColor = System.Drawing.Color.LightGray
        Me.Refresh()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Me.AxVorschau81.BackColor = System.Drawing.Color.LightBlue
        Me.Refresh()
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Me.AxVorschau81.BackColor = System.Drawing.Color.LightGreen
        Me.Refresh()
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        Me.AxVorschau81.BackColor = System.Drawing.Color.LightPink
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' Shows OpenFileDialog1 in Pfad_EEP &amp; "Resourcen\". On OK it stores the path with forward
    ''' slashes turned into backslashes and shows the extracted model name in Label5.
    ''' </summary>
    Private Sub P01_EEPModellWaehlenResourcen()
        '************************************************************************************************************
        '                   EEP-Modell-Auswahl in EEP-Ressourcen
        Dim PtPos As Short
        KzFehler = False

        Me.OpenFileDialog1.InitialDirectory = Pfad_EEP & "Resourcen\"

        Dim ZLese As Short
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            EEP_Auswahlpfad = Me.OpenFileDialog1.FileName.Replace("/", "\")
            ' PtPos tracks the latest backslash, and at each ".3dm" the text between them becomes
            ' the name. For "D:\A\B.3dm", PtPos is 5 when ".3dm" is found at 7, so Mid(6, 7-5-1)
            ' gives "B".
            For ZLese = 1 To CShort(Len(EEP_Auswahlpfad))
                If Mid$(EEP_Auswahlpfad, ZLese, 1) = "\" Then
                    PtPos = ZLese
                End If
                If Mid$(EEP_Auswahlpfad, ZLese, 4) = ".3dm" Then
                    EEP_ModellName = Mid$(EEP_Auswahlpfad, PtPos + 1, ZLese - PtPos - 1)
                End If
            Next
        Else
            ' On cancel, Button1 is locked and EEP_Auswahlpfad and Label5 keep their previous
            ' values.
            KzFehler = True
            Me.Button1.Enabled = False
            Me.Button1.BackColor = System.Drawing.Color.LemonChiffon
            Exit Sub
        End If

        Me.Label5.Text = EEP_ModellName
    End Sub
    Private Sub P02_EEPModellWaehlenResourcenUnp()
        '************************************************************************************************************
        '                   EEP-Modell-Auswahl in EEP-Ressourcen.unp
        Dim PtPos As Short
        KzFehler = False

        ' Same as P01, but starts in Resourcen.unp. It also uses OpenFileDialog1, not
        ' OpenFileDialog2.
        Me.OpenFileDialog1.InitialDirectory = Pfad_EEP & "Resourcen.unp\"

        Dim ZLese As Short
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            EEP_Auswahlpfad = Me.OpenFileDialog1.FileName.Replace("/", "\")
            For ZLese = 1 To CShort(Len(EEP_Auswahlpfad))
                If Mid$(EEP_Auswahlpfad, ZLese, 1) = "\" Then
                    PtPos = ZLese
                End If
                If Mid$(EEP_Auswahlpfad, ZLese, 4) = ".3dm" Then
                    EEP_ModellName = Mid$(EEP_Auswahlpfad, PtPos + 1, ZLese - PtPos - 1)
                End If
            Next
        Else
            KzFehler = True
            Me.Button1.Enabled = False
            Me.Button1.BackColor = System.Drawing.Color.LemonChiffon
            Exit Sub

        End If
        Me.Label5.Text = EEP_ModellName

    End Sub


    ''' <summary>
    ''' Sets KzEnde before Close so Button2 does not start a second close.
    ''' </summary>
    Private Sub P99_ProgrammEnde()
        '##########################################################################################################
        '               Programm-Ende
        KzEnde = True
        Me.Close()
        Exit Sub
    End Sub


End Class
