''' <summary>
''' Changes the row of ModZuord.txt that Form20 hands over in its shared fields. "OK" sets KzFunkt1
''' to KzFunkt5 with their values and clears Form20.KzAbbruch; "Abbrechen" sets it. Form20 shows the
''' same instance each time, so the values are read whenever it becomes visible.
''' </summary>
Public Class Form21

    Private Sub Form21_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        ' Closing the window counts as cancel.
        Form20.KzAbbruch = True
        Label1.Text = "Zeile " & (Form20.AuswZeile + 1).ToString("000") & ":  " & Form20.EEPOrd
        For Each Auswahl As CheckBox In New CheckBox() {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5}
            Auswahl.Checked = False
        Next
        TextBox1.Text = (Form20.AuswZeile + 1).ToString
        TextBox2.Text = Form20.Filter
        TextBox3.Text = Form20.Kategorie
        TextBox4.Text = Trim(MoZuTxt(Form20.AuswZeile))
        If ComboBox1.Items.Count = 0 Then
            For Each Pfad As String In Pfad_Katalog
                If Pfad <> Nothing Then ComboBox1.Items.Add(Pfad)
            Next
        End If
        ComboBox1.Text = Form20.ResuOrd
        TextBox5.Text = Form20.EEPOrd
    End Sub

    ' OK
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The row number is the one the list shows, from 1 to the last row.
        If CheckBox1.Checked And (Val(TextBox1.Text) < 1 Or Val(TextBox1.Text) > MoZu_Ind) Then
            MessageBox.Show("Bitte geben Sie eine Zeilen-Nummer von 1 bis " & MoZu_Ind & " an!", "Hinweis", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Form20.KzFunkt1 = CheckBox1.Checked
        Form20.KzFunkt2 = CheckBox2.Checked
        Form20.KzFunkt3 = CheckBox3.Checked
        Form20.KzFunkt4 = CheckBox4.Checked
        Form20.KzFunkt5 = CheckBox5.Checked
        Form20.Zeile = Val(TextBox1.Text)
        Form20.Filter = Trim(TextBox2.Text)
        Form20.Kategorie = Val(TextBox3.Text).ToString("00")
        Form20.KateText = Trim(TextBox4.Text)
        Form20.ResuOrd = Trim(ComboBox1.Text)
        Form20.EEPOrd = Trim(TextBox5.Text)
        Form20.KzAbbruch = False
        Me.Close()
    End Sub

    ' Abbrechen
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form20.KzAbbruch = True
        Me.Close()
    End Sub

End Class
