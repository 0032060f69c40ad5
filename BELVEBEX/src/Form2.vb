''' <summary>
''' The error dialog that C1.P99 opens modally. It shows the Fehl_ fields that the caller set after
''' P98, and returns the chosen option in Fehl_RetOpt1 to Fehl_RetOpt3.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Every Case in P01_TextErmitteln sets Meldung, so Label2 always gets a text; Label1 shows the
    ''' kind and code the caller put in Fehl_Art and Fehl_Code.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Meldung As String = Nothing
        Dim Detail As String = Nothing
        Call P01_TextErmitteln(Fehl_Code, Meldung, Detail)
        Label1.Text = "Fehlerart " & Fehl_Art & "  /  Fehler-Code " & Fehl_Code
        ' Only {0} is filled, with the first insert. A message without {0} ignores the insert, so
        ' for "A-K00-P0101" Label2 shows the fixed text whatever Fehl_Inserts(0) holds.
        Label2.Text = String.Format(Meldung, Fehl_Inserts(0))
        Label3.Text = Detail
        ' The detail line is shown only when the caller sets Fehl_Detail; for an unknown code
        ' Detail is Nothing, so the label stays empty.
        Label3.Visible = Fehl_Detail
        ' The flags are cleared on every load, so leaving by Button4 or the close box hands all
        ' three back as False.
        Fehl_RetOpt1 = False
        Fehl_RetOpt2 = False
        Fehl_RetOpt3 = False
        ' A button whose Fehl_KzOpt flag is off is hidden and cannot be clicked, so its RetOpt
        ' flag stays False.
        Button1.Visible = Fehl_KzOpt1
        Button1.Text = Fehl_TextOpt1
        Button2.Visible = Fehl_KzOpt2
        Button2.Text = Fehl_TextOpt2
        Button3.Visible = Fehl_KzOpt3
        Button3.Text = Fehl_TextOpt3
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each option button sets only its own flag and then closes, so at most one of the three
        ' flags is True.
        Fehl_RetOpt1 = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Fehl_RetOpt2 = True
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Fehl_RetOpt3 = True
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The short message for each code that the program raises; {0} takes Fehl_Inserts(0).
    ''' </summary>
    Private Sub P01_TextErmitteln(ByVal Code As String, ByRef Meldung As String, ByRef Detail As String)
        ' A code with no Case falls to Case Else, whose text puts the first insert after
        ' "Unbekannter Fehler".
        Select Case Code
            Case "A-K00-P0101"
                Meldung = "Die Setup-Datei FS_Setup_BELVEBEX.txt fehlt im Programm-Ordner oder ist nicht lesbar."
                Detail = "Bitte installieren Sie das Programm erneut."
            Case "A-K00-P0104"
                Meldung = "EEP {0} ist auf diesem Rechner nicht installiert (kein Registry-Eintrag gefunden)."
                Detail = "Bitte prüfen Sie die EEP-Installation oder die gewählte EEP-Version."
            Case "A-K00-P0106"
                Meldung = "Die installierte EEP-Version ist zu alt oder wird nicht unterstützt."
                Detail = "Bitte aktualisieren Sie EEP auf den aktuellen Stand."
            Case "A-K00-P0107"
                Meldung = "Der Ordner 'Katalog' fehlt im Programm-Ordner."
                Detail = "Ohne den Katalog-Ordner können keine Bilder verwaltet werden. Bitte legen Sie ihn an oder installieren Sie das Programm erneut."
            Case "E-K00-P9200"
                Meldung = "Es wurde kein PDF-Reader zum Lesen des Handbuchs gefunden."
                Detail = "Das Handbuch kann erst nach der Installation eines PDF-Readers angezeigt werden."
            Case Else
                Meldung = "Unbekannter Fehler {0}"
                Detail = Nothing
        End Select
    End Sub

End Class
