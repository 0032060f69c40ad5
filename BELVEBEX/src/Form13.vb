''' <summary>
''' Lets the user pick a model folder, which defaults to the Katalog folder under Pfad_ResuEx, and
''' deletes every file in it except .Rsx files. It then records up to six folder levels below
''' "Katalog\" in Form1.KatGr1 to KatGr6. The buttons enforce the order: Button1 picks the folder
''' and enables Button2, and Button2 deletes once and then parses the path only if KzFehler stayed
''' False. KzEnde makes sure closing runs P99_ProgrammEnde once, whether the user closes through
''' Button3 or through the window.
''' </summary>
Public Class Form13
    Private KzEnde As Boolean
    Private KzFehler As Boolean
    Private Zaehler As Integer = 0

    Private Sub Form13_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Visible = False
        Label2.Visible = False
        ' Edit_KzAend starts False and becomes True only after a run that deleted at least one
        ' file.
        Edit_KzAend = False
    End Sub

    ' Programmende
    Private Sub Form13_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Close() in P99_ProgrammEnde raises this event with KzEnde already True, so this return
        ' stops P99_ProgrammEnde from being called a second time.
        If KzEnde Then Return

        P99_ProgrammEnde()
    End Sub

    ' Ordner wählen/prüfen
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.SelectedPath = Pfad_ResuEx & "Katalog"
        FolderBrowserDialog1.InitializeLifetimeService()
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Forward slashes become backslashes because P01 joins names with "\" and P02 searches
            ' for "Katalog\".
            ResuEx_ModellOrdner = FolderBrowserDialog1.SelectedPath.Replace("/", "\")
        Else : Return
        End If

        ' A cancelled dialog returns before this point, so the buttons keep their state. After a
        ' choice the folder is locked and only Button2 can go on.
        Button1.Enabled = False
        Button1.BackColor = Color.LemonChiffon
        Button2.Enabled = True
        Button2.BackColor = Color.Lime
    End Sub

    ' Programmstart
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Disabling Button2 here means the deletion runs only once per form.
        Button2.Enabled = False
        Button2.BackColor = Color.LemonChiffon

        P01_ModellBilderlöschen()

        Beep()
        Button3.Text = "Schließen"

        ' KzFehler is set by P01 when nothing was deleted, so the path is parsed only after at
        ' least one deletion.
        If KzFehler = False Then
            Edit_KzAend = True
            P02_OrdnerStufenErmitteln()
        End If
    End Sub

    ' Programmende
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        If KzEnde Then Return

        P99_ProgrammEnde()
    End Sub

    ' Modell-Bilder wieder herstellen
    Private Sub P01_ModellBilderlöschen()
        Me.Cursor = Cursors.WaitCursor

        Dim Ordner As System.IO.DirectoryInfo
        Dim Dateien() As System.IO.FileInfo = Nothing
        Dim Dateiname As String
        Dim Ok As Boolean = True

        ' Verzeichnis öffnen und alle Dateien ermitteln
        Ordner = New System.IO.DirectoryInfo(ResuEx_ModellOrdner)
        Try
            ' GetFiles throws if the folder does not exist or cannot be read. The catch turns that
            ' into the same message as an empty folder.
            Dateien = Ordner.GetFiles()
        Catch ex As Exception
            Ok = False
        End Try

        ' Alle Dateien außer *.Rsx löschen
        If Ok Then
            If Dateien.Length = 0 Then
                Ok = False
            Else
                Dim i As Int16 = 0
                Label1.Visible = True
                Label2.Visible = True
                ' The index is Int16, so a folder with more than 32767 files makes this CType
                ' conversion throw.
                For i = 0 To CType(Dateien.Length - 1, Int16)
                    Try
                        Dateiname = Dateien(i).Name
                    Catch Exception1 As Exception
                        Continue For
                    End Try
                    ' Only files whose extension is ".Rsx", in any letter case, are kept.
                    If String.Equals(Dateien(i).Extension, ".Rsx", StringComparison.OrdinalIgnoreCase) Then Continue For

                    Try
                        My.Computer.FileSystem.DeleteFile(ResuEx_ModellOrdner & "\" & Dateiname)
                    Catch Exception1 As Exception
                        ' A file that could not be deleted is not counted.
                        Continue For
                    End Try
                    ' Zaehler is shown with five digits, so 7 deletions appear as "00007".
                    Zaehler += 1
                    Label1.Text = Zaehler.ToString("00000")
                Next

                ' A folder that holds only .Rsx files, or whose deletions all failed, leaves
                ' Zaehler at 0 and counts as failure.
                If Zaehler <= 0 Then
                    Label2.Text = Nothing
                    Ok = False
                End If
            End If
        End If

        If Not Ok Then
            MessageBox.Show("Dieses Verzeichnis ist nicht vorhanden, leer oder es befinden sich keine " & _
            "Modell-Bilder im Ordner, die nicht zum Standard-Modell-Bestand gehören!", "Hinweis", _
            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            KzFehler = True
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ' Pfad aufbereiten
    Private Sub P02_OrdnerStufenErmitteln()
        ' All levels are cleared first, so levels missing from the path stay Nothing.
        Form1.KatGr1 = Nothing
        Form1.KatGr2 = Nothing
        Form1.KatGr3 = Nothing
        Form1.KatGr4 = Nothing
        Form1.KatGr5 = Nothing
        Form1.KatGr6 = Nothing
        Dim Pfad As String = ResuEx_ModellOrdner
        Dim PfadLaenge As Int16 = Len(Pfad)
        Dim Z1 As Int16 = 1
        Dim Z2 As Int16

        ' This finds the first "Katalog\". For example, "C:\R\Katalog\Autos\Pkw" gives KatGr1 =
        ' "Autos" and KatGr2 = "Pkw". Without a match, Z1 ends past the end and every KatGr stays
        ' Nothing.
        Do While Z1 <= PfadLaenge
            If Mid$(Pfad, Z1, 8) = "Katalog\" Then
                Z1 = Z1 + 8
                Exit Do
            End If
            Z1 = Z1 + 1
        Loop

        ' Each loop copies characters up to the next "\" into one level, then moves Z1 past it. In
        ' the example, "Autos" fills positions 14 to 18, and the "\" at 19 sets Z1 to 20.
        For Z2 = Z1 To Len(Pfad)
            If Mid$(Pfad, Z2, 1) = "\" Then
                Z1 = Z2 + 1
                Exit For
            Else
                Form1.KatGr1 = Form1.KatGr1 & Mid$(Pfad, Z2, 1)
            End If
        Next
        ' Z2 ends at Len+1 only when no "\" followed the segment, so it was the last one. For
        ' "Pkw", Z2 reaches 23 on a length of 22.
        If Z2 > Len(Pfad) Then Exit Sub

        For Z2 = Z1 To Len(Pfad)
            If Mid$(Pfad, Z2, 1) = "\" Then
                Z1 = Z2 + 1
                Exit For
            Else
                Form1.KatGr2 = Form1.KatGr2 & Mid$(Pfad, Z2, 1)
            End If
        Next
        If Z2 > Len(Pfad) Then Exit Sub

        For Z2 = Z1 To Len(Pfad)
            If Mid$(Pfad, Z2, 1) = "\" Then
                Z1 = Z2 + 1
                Exit For
            Else
                Form1.KatGr3 = Form1.KatGr3 & Mid$(Pfad, Z2, 1)
            End If
        Next
        If Z2 > Len(Pfad) Then Exit Sub

        For Z2 = Z1 To Len(Pfad)
            If Mid$(Pfad, Z2, 1) = "\" Then
                Z1 = Z2 + 1
                Exit For
            Else
                Form1.KatGr4 = Form1.KatGr4 & Mid$(Pfad, Z2, 1)
            End If
        Next
        If Z2 > Len(Pfad) Then Exit Sub

        For Z2 = Z1 To Len(Pfad)
            If Mid$(Pfad, Z2, 1) = "\" Then
                Z1 = Z2 + 1
                Exit For
            Else
                Form1.KatGr5 = Form1.KatGr5 & Mid$(Pfad, Z2, 1)
            End If
        Next
        If Z2 > Len(Pfad) Then Exit Sub

        ' This sixth level is the last one read; any deeper folders are ignored.
        For Z2 = Z1 To Len(Pfad)
            If Mid$(Pfad, Z2, 1) = "\" Then
                Exit For
            Else
                Form1.KatGr6 = Form1.KatGr6 & Mid$(Pfad, Z2, 1)
            End If
        Next

    End Sub

    ' Programmende
    Private Sub P99_ProgrammEnde()
        ' KzEnde is set before Close so the FormClosed handler returns instead of calling this
        ' method again.
        KzEnde = True
        Close()
    End Sub
End Class
