''' <summary>
''' The licence request by post: the hexadecimal machine code from P80 and P83 with Form3's data as
''' the text of a letter.
''' </summary>
Public Class Form5

    Private Sub Form5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CIDA As String = Nothing
        ' P80 builds the key CIDSLG that P83 encodes with.
        Call P80_FSCodeErmitteln(CIDA)
        Call P83_CID(CIDA)
        TextBox1.Text = "Anforderung eines Lizenz-Schlüssels für " & CIDPgm & vbCrLf & vbCrLf _
                      & "Lizenz-Nummer:  " & Form3.Lizenz & vbCrLf _
                      & "Gerät:          " & Form3.Geraet & vbCrLf _
                      & "Lizenz-Kennung: " & Form3.LizKennung & vbCrLf _
                      & "Name:           " & Form3.Vorname & " " & Form3.FamName & vbCrLf _
                      & "Mail-Adresse:   " & Form3.MailAdr & vbCrLf & vbCrLf _
                      & "Rechner-Code:" & vbCrLf & CIDA
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
