''' <summary>
''' Lists the target folders that C1.P16 collected for Form12's model folder. "Übernehmen" sets
''' KzAuswAkzept, "Abbrechen" clears it.
''' </summary>
Public Class Form9

    Private Sub Form9_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        KzAuswAkzept = False
        ListView1.Columns.Add("Katalog-Ordner", 380, HorizontalAlignment.Left)
        ListView1.Columns.Add("Kat.", 40, HorizontalAlignment.Center)
        ListView1.Columns.Add("Ergänzung", 100, HorizontalAlignment.Left)
        For i = 0 To ZiOrd_Ind - 1
            ListView1.Items.Add(New ListViewItem(New String() {ZiOrdPfad(i), ZiOrdKat(i), ZiOrdErg(i)}))
        Next
    End Sub

    ' Übernehmen
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        KzAuswAkzept = True
        Me.Close()
    End Sub

    ' Abbrechen
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        KzAuswAkzept = False
        Me.Close()
    End Sub

End Class
