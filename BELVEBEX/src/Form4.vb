''' <summary>
''' The licence request by mail: the machine code from P80 and Form3's data, encoded by P82, as a
''' text to copy into a mail.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CIDA As String = Nothing
        Dim MailTxt As String = Nothing
        Call P80_FSCodeErmitteln(CIDA)
        Call P82_MailTextErstellen(Form3.Lizenz, Form3.Geraet, Form3.LizKennung, Form3.Vorname, _
                                   Form3.FamName, Form3.MailAdr, CIDA, MailTxt)
        TextBox1.Text = MailTxt
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
