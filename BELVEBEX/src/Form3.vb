''' <summary>
''' The licence request that C1.P01 opens when no key file exists. It takes the data that P82
''' encodes and answers in CIDArt: "A" cancel, "M" request by mail (Form4), "P" by post (Form5).
''' CIDSL1 and CIDSL2, from which P80 builds the key, come from the licence number and identifier.
''' </summary>
Public Class Form3
    Public Shared Lizenz As String
    Public Shared Geraet As Char
    Public Shared LizKennung As String
    Public Shared Vorname As String
    Public Shared FamName As String
    Public Shared MailAdr As String

    Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Programm: " & CIDPgm
        Label2.Text = CIDTxt
        ' Closing the window counts as cancel.
        CIDArt = "A"c
    End Sub

    ' Abbrechen
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CIDArt = "A"c
        Me.Close()
    End Sub

    ' Anforderung per Mail
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call P01_DatenUebernehmen("M"c)
    End Sub

    ' Anforderung per Post
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call P01_DatenUebernehmen("P"c)
    End Sub

    ''' <summary>
    ''' An empty field, or a licence number or identifier shorter than 11 characters, is refused and
    ''' the form stays open.
    ''' </summary>
    Private Sub P01_DatenUebernehmen(ByVal Art As Char)
        For Each Feld As TextBox In New TextBox() {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6}
            If Trim(Feld.Text) = "" Then
                MessageBox.Show("Bitte füllen Sie alle Felder aus!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                                MessageBoxDefaultButton.Button1)
                Feld.Focus()
                Exit Sub
            End If
        Next
        If Len(Trim(TextBox1.Text)) < 11 Or Len(Trim(TextBox3.Text)) < 11 Then
            MessageBox.Show("Lizenz-Nummer und Lizenz-Kennung müssen mindestens 11 Zeichen lang sein!", "Hinweis", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Lizenz = Trim(TextBox1.Text)
        Geraet = TextBox2.Text.Chars(0)
        LizKennung = Trim(TextBox3.Text)
        Vorname = Trim(TextBox4.Text)
        FamName = Trim(TextBox5.Text)
        MailAdr = Trim(TextBox6.Text)
        CIDSL1 = Lizenz
        CIDSL2 = LizKennung
        CIDArt = Art
        Me.Close()
    End Sub

End Class
