''' <summary>
''' The options of Form16's take-over. "OK" stores them with C1.P94, "Abbrechen" changes nothing.
''' Form16 shows the same instance each time, so the values are read whenever it becomes visible.
''' </summary>
Public Class Form17

    Private Sub Form17_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        CheckBox1.Checked = KzAusschl1
        CheckBox2.Checked = KzAusschl2
        TrackBar1.Value = Math.Min(KzSleep1, TrackBar1.Maximum)
        TrackBar2.Value = Math.Min(KzSleep2, TrackBar2.Maximum)
        TrackBar3.Value = Math.Min(Bildausschnitt, TrackBar3.Maximum)
        RadioButton1.Checked = (BildFormat = ".bmp")
        RadioButton2.Checked = (BildFormat = ".png")
        RadioButton3.Checked = (BildFormat = ".jpg")
    End Sub

    ' OK
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        KzAusschl1 = CheckBox1.Checked
        KzAusschl2 = CheckBox2.Checked
        KzSleep1 = TrackBar1.Value
        KzSleep2 = TrackBar2.Value
        Bildausschnitt = TrackBar3.Value
        If RadioButton1.Checked Then BildFormat = ".bmp"
        If RadioButton2.Checked Then BildFormat = ".png"
        If RadioButton3.Checked Then BildFormat = ".jpg"
        Call P94_ParameterSpeichern()
        Me.Close()
    End Sub

    ' Abbrechen
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
