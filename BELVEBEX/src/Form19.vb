Imports System.IO

''' <summary>
''' Takes the pictures of the models that Form16 found without one: each row not marked "XXX" is
''' shown in the preview, captured, cut and scaled as Form12 does, and saved under its ini name
''' into its catalogue folder EEPResuOrd. Form16 shows the same instance each time, so the run
''' starts whenever the window becomes visible; it closes at the end or when cancelled.
''' </summary>
Public Class Form19
    Dim SAbbruch As Boolean = False

    Private Sub Form19_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        SAbbruch = False
        Label2.Text = "0"
        ' Size and designer position (23, 65) are the numbers P02 crops with, as in Form12.
        AxVorschau81.BackColor = Color.LightGray
        AxVorschau81.Height = 300
        AxVorschau81.Width = 300
        Me.BeginInvoke(New MethodInvoker(AddressOf P01_ModelleUebernehmen))
    End Sub

    ' Abbrechen
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SAbbruch = True
    End Sub

    Private Sub P01_ModelleUebernehmen()
        Dim n As Integer
        Dim Anzahl As Integer = 0
        Dim Sleep As Single
        Dim Startzeit As Date
        Dim Pfad As String

        Edit_KzAend = False
        ' Form14's "für alle" holds for this run only.
        KzForm14Global = False
        ProgressBar1.Maximum = Math.Max(0, Form16.EEPModNeu_Ind - 1)
        For n = 0 To Form16.EEPModNeu_Ind - 1
            ProgressBar1.Value = n
            If Form16.EEPArtNeu(n) = "XXX" Then Continue For
            If Form16.EEPArtNeu(n) = "Unp" Then
                Pfad = Pfad_EEP_Unp
            Else
                Pfad = Pfad_EEP
            End If
            Label1.Text = Form16.EEPIniNeu(n)
            AxVorschau81.FileName = Pfad & Form16.EEPOrdNeu(n) & "\" & Form16.EEPModNeu(n) & ".3dm"
            AxVorschau81.BringToFront()
            AxVorschau81.Show()

            ' The wait of Form12's P02: the first model gets 0.6 s more.
            If Anzahl = 0 Then
                Sleep = 1.8 + KzSleep1 + KzSleep2 / 10
            Else
                Sleep = 1.2 + KzSleep1 + KzSleep2 / 10
            End If
            Startzeit = Now
            Do
                Application.DoEvents()
                If SAbbruch Then GoTo Ende
            Loop Until (Now - Startzeit).TotalSeconds >= Sleep

            If P02_BildSpeichern(n) Then
                Anzahl = Anzahl + 1
                Label2.Text = Anzahl.ToString
                Label2.Refresh()
            End If
        Next
Ende:
        AxVorschau81.FileName = Pfad_EEP_Unp & "Gleisstile\Gleise\UNSICHTBAR.3dm"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Captures the window, cuts the centred square that Bildausschnitt leaves of the preview and
    ''' saves it scaled to 100 x 100. An existing picture is asked for through Form14 as in Form12.
    ''' Returns True when the picture was written.
    ''' </summary>
    Private Function P02_BildSpeichern(ByVal n As Integer) As Boolean
        Dim BildMass As Short = 300 - Bildausschnitt * 10
        Dim BildStartX As Short = 23 + (300 - BildMass) / 2
        Dim BildStartY As Short = 65 + (300 - BildMass) / 2
        Dim BildGrü As Graphics = Me.CreateGraphics
        Dim Buffer As New Bitmap(Me.ClientRectangle.Width, Me.ClientRectangle.Height, BildGrü)
        Dim BildMem As Graphics = Graphics.FromImage(Buffer)
        Dim BildNeu As New Bitmap(BildMass, BildMass)
        Dim Ausschnitt As Image = Nothing
        Dim DSPfad As String
        Dim D1 As IntPtr = BildGrü.GetHdc
        Dim D2 As IntPtr = BildMem.GetHdc

        Form12.BitBlt(D2, 0, 0, Me.ClientRectangle.Width, Me.ClientRectangle.Height, D1, 0, 0, Form12.SRCCOPY)
        BildGrü.ReleaseHdc(D1)
        BildMem.ReleaseHdc(D2)
        Graphics.FromImage(BildNeu).DrawImage(Buffer, 0, 0, _
              New Rectangle(BildStartX, BildStartY, BildMass, BildMass), GraphicsUnit.Pixel)
        Call P12_BildSkalieren(BildNeu, 100 / BildMass, Ausschnitt)

        DSPfad = Pfad_ResuEx & "Katalog\" & Form16.EEPResuOrd(n)
        Form12.DSName = DSPfad & "\" & P03_BildName(Form16.EEPIniNeu(n), Form16.EEPModNeu(n)) & BildFormat
        If Not Directory.Exists(DSPfad) Then My.Computer.FileSystem.CreateDirectory(DSPfad)
        If Not KzForm14Global And File.Exists(Form12.DSName) Then
            KzForm14Fu = "Form12"
            Dim Fo14 As New Form14
            Fo14.ShowDialog()
            If Not KzForm14Global And Not KzForm14Ja Then Return False
        End If
        Select Case BildFormat
            Case ".bmp"
                Ausschnitt.Save(Form12.DSName, System.Drawing.Imaging.ImageFormat.Bmp)
            Case ".png"
                Ausschnitt.Save(Form12.DSName, System.Drawing.Imaging.ImageFormat.Png)
            Case ".jpg"
                Ausschnitt.Save(Form12.DSName, System.Drawing.Imaging.ImageFormat.Jpeg)
            Case Else
                Return False
        End Select
        Edit_KzAend = True
        Return True
    End Function

    ''' <summary>
    ''' Form12's rule: the ini name, unless it holds a character with code 33-47, 58-64 or 91-94;
    ''' then the model name.
    ''' </summary>
    Friend Shared Function P03_BildName(ByVal IniName As String, ByVal Modell As String) As String
        Dim Bi As Integer
        Dim AscWert As Integer
        If IniName = Nothing Then Return Modell
        For Bi = 1 To Len(IniName)
            AscWert = Asc(Mid(IniName, Bi, 1))
            If AscWert > 32 And AscWert < 48 _
            Or AscWert > 57 And AscWert < 65 _
            Or AscWert > 90 And AscWert < 95 Then
                Return Modell
            End If
        Next
        Return IniName
    End Function

End Class
