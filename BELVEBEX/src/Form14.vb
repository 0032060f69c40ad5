''' <summary>
''' Asks before a picture in the catalogue is overwritten. "Ja" sets KzForm14Ja, "Nein" clears it.
''' For Form12 (KzForm14Fu) CheckBox1 is offered, and ticked with "Ja" sets KzForm14Global.
''' </summary>
Public Class Form14

    Private Sub Form14_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KzForm14Ja = False
        If KzForm14Fu = "Form12" Then
            Label2.Text = Form12.DSName
            CheckBox1.Visible = True
        Else
            Label2.Text = KzForm14Bi
            CheckBox1.Visible = False
        End If
    End Sub

    ' Ja
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        KzForm14Ja = True
        If KzForm14Fu = "Form12" And CheckBox1.Checked Then KzForm14Global = True
        Me.Close()
    End Sub

    ' Nein
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        KzForm14Ja = False
        Me.Close()
    End Sub

End Class
