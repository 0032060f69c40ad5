Imports System.Linq

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A catalogue folder with the data shipped beside BELVEBEX.exe and a copy of the stand-in EEP
''' installation, set into C1's fields as P01 and Form1 set them.
''' </summary>
Friend Module Umgebung
    Friend Ordner As String

    Friend Sub Anlegen()
        Dim Basis As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & "/"
        Ordner = Path.Combine(Path.GetTempPath(), "belvebex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Ordner, "Einstellungen"))
        Directory.CreateDirectory(Path.Combine(Ordner, "Katalog"))
        For Each Datei As String In {"Einstellungen/Parameter.txt", "ModZuord.txt", "FS_Setup_BELVEBEX.txt"}
            File.Copy(Path.Combine(Basis, Datei), Path.Combine(Ordner, Datei))
        Next
        For Each Datei As String In Directory.GetFiles(Path.Combine(Basis, "EEP"), "*", SearchOption.AllDirectories)
            Dim Ziel As String = Path.Combine(Ordner, Datei.Substring(Basis.Length))
            Directory.CreateDirectory(Path.GetDirectoryName(Ziel))
            File.Copy(Datei, Ziel)
        Next
        ' As P01 sets them: the start folder and the registry's ResBase with a backslash.
        Pfad_ResuEx = Ordner & "\"
        Pfad_EEP = Path.Combine(Ordner, "EEP", "Resourcen") & "\"
        Pfad_EEP_Unp = Path.Combine(Ordner, "EEP", "Resourcen") & ".Unp\"
        ' As P01 reads them from the shipped Parameter.txt.
        BildFormat = ".png" : KzAusschl1 = True : KzAusschl2 = True : KzModGrp = True
        KzSleep1 = 0 : KzSleep2 = 0 : Bildausschnitt = 0
        ' Counters that the forms keep across calls in one process.
        ZiOrd_Ind = 0 : Bild_Ind = 0 : BildPfad = Nothing
        KzFehler = False : KzAbbruch = False : Edit_KzAend = False
        Pfad_PDF = "Reader"
        ' A fresh default instance, as a new process has: a closed modal window is only hidden and
        ' keeps its controls' state.
        Global.BELVEBEX.My.MyProject.Forms.Form12 = Nothing
    End Sub

    ''' <summary>
    ''' Form1 after its start-up routine, with the handles of its controls but not shown: showing
    ''' it runs Load, that is the licence check.
    ''' </summary>
    Friend Function Startfenster() As Form1
        Dim Fenster As New Form1
        MoZu_Ind = 0 : UebSchr_Ind = 0
        Fenster.P01_StartAbschliessen()
        Dim Griffe = {Fenster.Handle, Fenster.TreeView1.Handle, Fenster.ListView1.Handle}
        Return Fenster
    End Function

    ''' <summary>Opens picture Nr of a catalogue leaf in Form10 from the start window's browser.</summary>
    Friend Sub Bearbeiten(ByVal d As Dialoge, ByVal Blatt As String, ByVal Nr As Integer, ByVal Aktion As Action(Of Form10))
        Dim Fenster As Form1 = Startfenster()
        Fenster.TreeView1.SelectedNode = Knoten(Fenster.TreeView1.Nodes, Blatt)
        d.Antworte("Form10", Sub(f)
                                 Aktion(CType(f, Form10))
                                 CType(f, Form10).Button5.PerformClick()
                             End Sub)
        Fenster.ListView1.Items(Nr).Selected = True
    End Sub

    Friend Function Katalog(ByVal Blatt As String) As String
        Return Path.Combine(Ordner, "Katalog", Blatt.Replace("\", "/"))
    End Function

    ''' <summary>A catalogue picture of one colour, 100 x 100 as the program saves them.</summary>
    Friend Sub Bild(ByVal Blatt As String, ByVal Name As String, ByVal Farbe As Color)
        Directory.CreateDirectory(Katalog(Blatt))
        Using b As New Bitmap(100, 100)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(Farbe)
            End Using
            b.Save(Path.Combine(Katalog(Blatt), Name), Imaging.ImageFormat.Png)
        End Using
    End Sub

    Friend Function Farbe(ByVal Datei As String) As Color
        Using b As New Bitmap(Datei)
            Return b.GetPixel(b.Width \ 2, b.Height \ 2)
        End Using
    End Function
End Module

''' <summary>
''' Answers the modal windows that the code under test opens, in the order queued, from a timer on
''' the test's thread. Message boxes are noted and closed. A window left unanswered for 20 s is
''' closed, so a wrong path fails instead of hanging.
''' </summary>
Friend Class Dialoge
    Implements IDisposable

    Private WithEvents Uhr As New Timer With {.Interval = 100}
    Private ReadOnly Antworten As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private Seit As Date = Date.MaxValue
    Friend ReadOnly Meldungen As New List(Of String)
    Friend ReadOnly Offen As New List(Of String)
    Private ReadOnly Fehler As New List(Of String)

    Friend Sub New()
        Uhr.Start()
    End Sub

    ''' <summary>Queues an answer for the next modal window whose type name is Typ.</summary>
    Friend Sub Antworte(ByVal Typ As String, ByVal Aktion As Action(Of Form))
        Antworten.Add(New KeyValuePair(Of String, Action(Of Form))(Typ, Aktion))
    End Sub

    Private Sub Uhr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Uhr.Tick
        ' The window opened last is the one that waits for an answer.
        Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(w) w.Visible And w.Modal)
        If f Is Nothing Then Return
        If f.GetType().Name = "MessageBoxForm" Then
            Meldungen.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
            f.DialogResult = DialogResult.OK
            Return
        End If
        Dim i As Integer = Antworten.FindIndex(Function(a) a.Key = f.GetType().Name)
        If i >= 0 Then
            Dim Aktion As Action(Of Form) = Antworten(i).Value
            Antworten.RemoveAt(i)
            Seit = Date.MaxValue
            ' Run from the window's queue, not in the tick, so the timer keeps ticking while the
            ' answer opens further windows.
            f.BeginInvoke(Sub()
                              Try
                                  Aktion(f)
                              Catch ex As Exception
                                  Fehler.Add(ex.ToString())
                              End Try
                          End Sub)
            Return
        End If
        If Seit = Date.MaxValue Then Seit = Now
        If (Now - Seit).TotalSeconds > 20 Then
            Offen.Add(f.GetType().Name & " " & f.Text)
            Seit = Date.MaxValue
            f.Close()
        End If
    End Sub

    Friend Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
        Assert.True(Fehler.Count = 0, String.Join(vbLf, Fehler))
        Assert.Empty(Offen)
        Assert.Empty(Antworten.Select(Function(a) a.Key))
    End Sub
End Class

Friend Module Bedienung
    ''' <summary>The button of a window (also of Mono's own dialogs) with that text.</summary>
    Friend Function Knopf(ByVal c As Control, ByVal Text As String) As Button
        For Each k As Control In c.Controls
            If TypeOf k Is Button AndAlso k.Text = Text Then Return CType(k, Button)
            Dim Treffer As Button = Knopf(k, Text)
            If Treffer IsNot Nothing Then Return Treffer
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' A click on a button of the start window, which the tests do not show (showing it runs the
    ''' licence check), so PerformClick would ignore it.
    ''' </summary>
    Friend Sub Klick(ByVal b As Button)
        Assert.True(b.Enabled)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>A move of the slider by the user, which raises Scroll.</summary>
    Friend Sub Schieben(ByVal t As TrackBar, ByVal Wert As Integer)
        t.Value = Wert
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {EventArgs.Empty})
    End Sub

    Friend Function Knoten(ByVal Baum As TreeNodeCollection, ByVal Pfad As String) As TreeNode
        For Each k As TreeNode In Baum
            If CStr(k.Tag) = Pfad Then Return k
            Dim Treffer As TreeNode = Knoten(k.Nodes, Pfad)
            If Treffer IsNot Nothing Then Return Treffer
        Next
        Return Nothing
    End Function

    ''' <summary>Answers Mono's folder dialog with a folder, as a user picks it.</summary>
    Friend Function Ordnerwahl(ByVal Dialog As FolderBrowserDialog, ByVal Pfad As String) As Action(Of Form)
        Return Sub(f)
                   Dialog.SelectedPath = Pfad
                   Knopf(f, "OK").PerformClick()
               End Sub
    End Function

    ''' <summary>Answers Mono's file dialog with a file name typed into its name box.</summary>
    Friend Function Dateiwahl(ByVal Pfad As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = Pfad
                   Knopf(f, "Open").PerformClick()
               End Sub
    End Function
End Module
