Imports System.Linq

''' <summary>
''' The licence request that P01 opens without a key file: the tests set CIDPgm and CIDTxt and open
''' Form3 and, by CIDArt, Form4 or Form5 as P01 does.
''' </summary>
Public Class LizenzTests

    ''' <summary>
    ''' Each of these environment variables is filled only when empty; values that already exist are
    ''' kept.
    ''' </summary>
    Public Sub New()
        For Each Variable As String In {"SYSTEMDRIVE", "SYSTEMROOT"}
            If Environ(Variable) = "" Then Environment.SetEnvironmentVariable(Variable, "/")
        Next
        If Environ("NUMBER_OF_PROCESSORS") = "" Then Environment.SetEnvironmentVariable("NUMBER_OF_PROCESSORS", Environment.ProcessorCount.ToString())
        If Environ("PROCESSOR_ARCHITECTURE") = "" Then Environment.SetEnvironmentVariable("PROCESSOR_ARCHITECTURE", "AMD64")
        ' Set in the constructor, so each test starts with the same program identity, as P01 sets
        ' it.
        CIDPgm = "PKX180"
        CIDTxt = "BELVEBEX 2.9 Einzelplatz-Installation"
    End Sub

    ''' <summary>
    ''' Fills all six fields and then clicks the button whose text is Art. Knopf searches nested
    ''' controls, so the text alone chooses between the mail path and the post path.
    ''' </summary>
    Private Function Ausfuellen(ByVal Vorname As String, ByVal Art As String) As Action(Of Form)
        Return Sub(f)
                   Dim Anfrage As Form3 = CType(f, Form3)
                   Anfrage.TextBox1.Text = "LIZ-0123456789"
                   Anfrage.TextBox2.Text = "A"
                   Anfrage.TextBox3.Text = "KENN-9876543210"
                   Anfrage.TextBox4.Text = Vorname
                   Anfrage.TextBox5.Text = "Muster"
                   Anfrage.TextBox6.Text = "erika@example.org"
                   Knopf(Anfrage, Art).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Follows P01's order: Form3 first, which is expected to set CIDArt to "M", then Form4. The
    ''' text is read from Form4 before Button1 closes it.
    ''' </summary>
    Private Function Anfordern(ByVal Vorname As String) As String
        Dim Text As String = Nothing
        Using d As New Dialoge
            d.Antworte("Form3", Ausfuellen(Vorname, "Anforderung per Mail"))
            d.Antworte("Form4", Sub(f)
                                    Text = CType(f, Form4).TextBox1.Text
                                    CType(f, Form4).Button1.PerformClick()
                                End Sub)
            Call New Form3().ShowDialog()
            Assert.Equal("M"c, CIDArt)
            Call New Form4().ShowDialog()
        End Using
        Return Text
    End Function

    <Fact>
    Public Sub Anforderung_per_Mail_zeigt_verschluesselte_Felder_und_endet()
        Dim Erika As String = Anfordern("Erika")
        ' The request text is expected to have 8 "#"-separated fields, with an empty last field
        ' from a trailing "#". Field 0 has 12 characters, field 1 is "41", and field 3 is twice
        ' the first name's length: "Erika", with 5 letters, gives 10 characters.
        Dim Felder() As String = Erika.Split("#"c)
        Assert.Equal(8, Felder.Length)
        Assert.Equal("", Felder(7))
        Assert.Equal(12, Felder(0).Length)
        Assert.Equal("41", Felder(1))
        Assert.Equal(2 * Len("Erika"), Felder(3).Length)
        ' Form3 also keeps the licence number and the identification in CIDSL1 and CIDSL2.
        Assert.Equal("LIZ-0123456789", CIDSL1)
        Assert.Equal("KENN-9876543210", CIDSL2)
        ' A second request with another first name changes the text, but field 4 stays equal, so
        ' that field does not depend on the name.
        Dim Otto As String = Anfordern("Otto")
        Assert.NotEqual(Erika, Otto)
        Assert.Equal(Felder(4), Otto.Split("#"c)(4))
    End Sub

    <Fact>
    Public Sub Anforderung_per_Post_zeigt_den_Rechner_Code_hexadezimal()
        Dim Text As String = Nothing
        Using d As New Dialoge
            d.Antworte("Form3", Ausfuellen("Erika", "Anforderung per Post"))
            d.Antworte("Form5", Sub(f)
                                    Text = CType(f, Form5).TextBox1.Text
                                    CType(f, Form5).Button1.PerformClick()
                                End Sub)
            Call New Form3().ShowDialog()
            Assert.Equal("P"c, CIDArt)
            Call New Form5().ShowDialog()
        End Using
        Assert.Contains("Lizenz-Nummer:  LIZ-0123456789", Text)
        ' Skips the 13 characters of "Rechner-Code:" and trims the rest.
        Dim Code As String = Text.Substring(Text.IndexOf("Rechner-Code:") + 13).Trim()
        ' The same fingerprint that P80 encodes, as hex.
        Dim Roh As String = Nothing
        P80_FSCodeErmitteln(Roh)
        ' P80_FSCodeErmitteln fills Roh by reference. Each character becomes two hex digits, so a
        ' character with code 10 gives "0A".
        Assert.Equal(String.Concat(Roh.Select(Function(c) Hex(Asc(c)).PadLeft(2, "0"c))), Code)
    End Sub

    <Fact>
    Public Sub Leeres_Feld_oder_kurze_Lizenznummer_wird_abgewiesen()
        ' Offen records whether Form3 is still visible after each rejected click.
        Dim Offen As New List(Of Boolean)
        Using d As New Dialoge
            d.Antworte("Form3", Sub(f)
                                    Dim Anfrage As Form3 = CType(f, Form3)
                                    ' With an empty first name, the mail button is expected to
                                    ' show the "fill all fields" message and keep the window open.
                                    Ausfuellen("", "Anforderung per Mail")(f)
                                    Offen.Add(Anfrage.Visible)
                                    Anfrage.TextBox4.Text = "Erika"
                                    ' "LIZ-0123" has 8 characters, below the 11 the second message
                                    ' asks for.
                                    Anfrage.TextBox1.Text = "LIZ-0123"
                                    Anfrage.Button3.PerformClick()
                                    Offen.Add(Anfrage.Visible)
                                    Anfrage.Button1.PerformClick()
                                End Sub)
            ' CIDArt is preset to "M", so the final "A" shows that Form3 set it when closed
            ' through Button1.
            CIDArt = "M"c
            Call New Form3().ShowDialog()
            Assert.Equal(2, d.Meldungen.Count)
            Assert.Contains("Bitte füllen Sie alle Felder aus!", d.Meldungen(0))
            Assert.Contains("mindestens 11 Zeichen", d.Meldungen(1))
        End Using
        Assert.Equal({True, True}, Offen)
        Assert.Equal("A"c, CIDArt)
    End Sub

End Class
