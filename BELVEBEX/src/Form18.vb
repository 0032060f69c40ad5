''' <summary>
''' Picks the catalogue folder for the row Form16.AuswZeile. Form16.AuswOrdner is the chosen leaf
''' path, or Nothing when cancelled.
''' </summary>
Public Class Form18

    Private Sub Form18_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Form16.AuswOrdner = Nothing
        Label1.Text = Form16.EEPModNeu(Form16.AuswZeile) & "  (" & Form16.EEPIniNeu(Form16.AuswZeile) & ")"
        Label2.Text = "Bisher: " & Form16.EEPResuOrd(Form16.AuswZeile)
        If ListBox1.Items.Count = 0 Then
            For Each Pfad As String In Pfad_Katalog
                If Pfad <> Nothing Then ListBox1.Items.Add(Pfad)
            Next
        End If
        ' A folder that is not in the list ("???") leaves nothing selected.
        ListBox1.SelectedIndex = ListBox1.Items.IndexOf(Form16.EEPResuOrd(Form16.AuswZeile))
    End Sub

    ' Übernehmen
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing Then
            MessageBox.Show("Bitte wählen Sie einen Katalog-Ordner aus!", "Hinweis", MessageBoxButtons.OK, _
                            MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Form16.AuswOrdner = ListBox1.SelectedItem
        Me.Close()
    End Sub

    ' Abbrechen
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form16.AuswOrdner = Nothing
        Me.Close()
    End Sub

End Class
