' Holds the program's shared state and its startup and helper routines in one static class. P01
' reads Parameter.txt, the setup and key files and the registry to set Pfad_ResuEx, Pfad_EEP and
' Pfad_EEP_Unp, and sets KzFehler and returns when a check fails. Errors follow one pattern: P98
' resets the Fehl_ fields, the caller fills kind, code and inserts, and P99 opens Form2 modally.
' P10 normalises the picture names of the catalogue folders into the sorted table BldTab and P11
' searches it, both through P96. The ModZuord.txt rows loaded by P07 drive the target-folder
' choice in P16, P17 and P18, and P80 to P83 derive a machine-bound code by XOR with CIDSLG.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Public Class C1

    Public Shared Pgm_Version As String = "BELVEBEX-V2.9.007/30.03.2013"

    ' ########   Nur zu Testzwecken bei Deklarierung auf True !!!!   ------------------------------
    Public Shared sTest As Boolean

    ' ########   Globale Kennzeichen
    '
    Public Shared KzPruef As Boolean = True            '   =true, wenn normale Bearbeitung vorrangig
    Public Shared KzAbbruch As Boolean = False         '   =true, wenn das Programm unter Kontrolle beendet wird
    ''' <summary>
    ''' P20 and P21 set this shared flag; inside P01 a ByRef parameter of the same name hides it, so
    ''' P01's assignments go to the caller's variable instead.
    ''' </summary>
    Public Shared KzFehler As Boolean                  '   =true, wenn das Programm wegen nicht behebbarer Fehler beendet wird
    '
    '   Kennzeichen zur Ausschlussselektion                                                     ' 09.02.2013
    Public Shared KzAusschl1 As Boolean = True
    ''' <summary>
    ''' Both Ausschl flags, like KzModGrp, KzSleep1, KzSleep2, Bildausschnitt and HiGruFarbe, are
    ''' loaded from Parameter.txt by P01 and saved back by P94.
    ''' </summary>
    Public Shared KzAusschl2 As Boolean = True
    '
    '   Kennzeichen KzModGrp (True = Gruppensuche nach Namensanfang, False = Einzelsuche)
    Public Shared KzModGrp As Boolean = True
    '
    Public Shared BildPfad As String = Nothing
    Public Shared Edit_Funkt As Byte = 0

    ''' <summary>
    ''' P01 reads the registry only for 8 or 9; with any other value no key number is set and P01
    ''' ends with error A-K00-P0106.
    ''' </summary>
    Public Shared EEP_Version As Byte = 8              ' aktuell=Version 8;
    '                                                  ' Merker für die Versionsauswahl
    Public Shared EEP_BitVers As Byte = 32             ' aktuell=32-Bit-Version;
    '                                                  ' Merker für die Versionsauswahl
    Public Shared Edit_Bild As Byte                    '  Nr. des selektierten Edit-Bildes
    Public Shared Edit_Seite As Byte                   '  Nr. der selektierten Edit-Seite
    ''' <summary>
    ''' Drive prefix for the default version 9 folder that P01 builds when EEP_Directory is not set;
    ''' it must end with a backslash, as "C:\" does, because P01 appends "Program Files\" directly.
    ''' </summary>
    Public Shared Standard_LW As String = "C:\"

    Public Shared Edit_KzAend As Boolean               ' =true wenn Foto bearbeitet

    ''' <summary>
    ''' Full path of the selected .3dm file: P13 derives the .ini path from it and P15 reads its
    ''' category byte.
    ''' </summary>
    Public Shared EEP_Auswahlpfad As String
    Public Shared EEP_ModellName As String
    ''' <summary>
    ''' P16 takes the part after the first "\" that follows "Resourcen" in this path and matches it
    ''' against the ModZuord keys.
    ''' </summary>
    Public Shared EEP_ModellOrdner As String
    ''' <summary>
    ''' Set by P13 and P14 to the quoted Name_GER text of the model's ini file, or to the passed
    ''' picture name as fallback.
    ''' </summary>
    Public Shared EEP_IniName As String
    ''' <summary>
    ''' Nothing means Parameter.txt had no Directory line; P94 writes that line only when this is
    ''' set.
    ''' </summary>
    Public Shared EEP_Directory As String = Nothing
    Public Shared EEP8 As Boolean = True
    Public Shared EEP9 As Boolean = False
    ''' <summary>
    ''' Byte at offset 28 of the .3dm file, set by P15.
    ''' </summary>
    Public Shared EEP_ModellKat As Byte
    ''' <summary>
    ''' Target catalogue folder chosen by P17.
    ''' </summary>
    Public Shared ResuEx_ModellOrdner As String
    ''' <summary>
    ''' First line of BELVEBEX.fsc or, when that file is absent, of PKX280.fsc, read by P01.
    ''' </summary>
    Public Shared CIDP As String
    Public Shared CIDOK As Boolean
    ''' <summary>
    ''' P80 takes the characters at positions 1, 3, 5, 7, 9 and 11 of CIDSL1 and CIDSL2 to build
    ''' CIDSLG.
    ''' </summary>
    Public Shared CIDSL1 As String
    Public Shared CIDSL2 As String
    ''' <summary>
    ''' 21-character XOR key built by P80 and cycled through by P81 and P83.
    ''' </summary>
    Public Shared CIDSLG As String
    Public Shared CIDTX As String = Chr(2) & _
                                   ".+D}Hp1+E" & _
                                   Chr(24) & _
                                   "V%.*" & _
                                   Chr(17) & _
                                   "\Y58=_" & _
                                   Chr(24) & _
                                   "s?&(DLU*k6X[X$k>C]Y7.+RPQ<?=E"
    ''' <summary>
    ''' Read by P01 after Form3 closes: "A" stops at once, "M" opens Form4, "P" opens Form5.
    ''' </summary>
    Public Shared CIDArt As Char
    ''' <summary>
    ''' Set by P01, together with CIDTxt, just before Form3 is shown when no key file exists.
    ''' </summary>
    Public Shared CIDPgm As String
    Public Shared CIDTxt As String
    Public Shared KzAuswAkzept As Boolean = False

    Public Shared KzSleep1 As Byte = 0
    Public Shared KzSleep2 As Byte = 0
    Public Shared Bildausschnitt As Byte
    Public Shared HiGruFarbe As Byte = 1

    ''' <summary>
    ''' Number of filled entries in the parallel Bild arrays that P17 searches.
    ''' </summary>
    Public Shared Bild_Ind As Short = 0
    Public Shared Bild_Dim As Short = 0                '  Indexfeld derzeitiger Max-Zeilen-Anzahl Bilderliste

    ''' <summary>
    ''' Next free row in the MoZu arrays, which is the row count after P07; MoZu_Dim is their upper
    ''' bound, 10 at start.
    ''' </summary>
    Public Shared MoZu_Ind As Integer = 0               '  Indexfeld derzeitiger Max-Zeilen-Anzahl
    Public Shared MoZu_Dim As Integer = 10              '  Indexfeld derzeitiger Dimension
    ''' <summary>
    ''' Number of candidate target folders found by P16; ZiOrd_Dim is the upper bound of the ZiOrd
    ''' arrays.
    ''' </summary>
    Public Shared ZiOrd_Ind As Integer = 0
    Public Shared ZiOrd_Dim As Integer = 0
    ''' <summary>
    ''' BldTab_Ind counts the names P10 stored; BldTab_Dim is the array's upper bound while P10
    ''' fills it.
    ''' </summary>
    Public Shared BldTab_Ind As Integer = 0
    Public Shared BldTab_Dim As Integer = 4000

    ''' <summary>
    ''' Set by P17 after its first misplacement hint, so that further misses stay silent.
    ''' </summary>
    Public Shared KzZuordFehl As Boolean = False

    Public Shared DauAus_Ind As Short = 0              '  Zähler für Dauer-Ausschlussliste
    Public Shared DauAus_Dim As Short = 0              '  Dimensionierung für Dauer-Ausschlussliste
    ''' <summary>
    ''' P07 stores ModZuord.txt headings at UebSchr(UebSchr_Ind) and grows the array by one each
    ''' time the count passes UebSchr_Dim.
    ''' </summary>
    Public Shared UebSchr_Ind As Short = 0             '  Zähler für Überschrift-Liste
    Public Shared UebSchr_Dim As Short = 0             '  Dimensionierung für Überschrift-Liste
    ''' <summary>
    ''' Row count and upper bound of EEP_ReUpOrdner; P20 expects the count to be 0 when it starts.
    ''' </summary>
    Public Shared EEP_ReUpInd As Short = 0             '  Zähler für EEP-Reso-Unpacked-Struktur-Tabelle
    Public Shared EEP_ReUpDim As Short = 10            '  Dimensionierung für EEP-Reso-Unpacked-Struktur-Tabelle
    ''' <summary>
    ''' Same pair for EEP_RessOrdner, which P21 fills.
    ''' </summary>
    Public Shared EEP_RessInd As Short = 0             '  Zähler für EEP-Reso-Original-Struktur-Tabelle
    Public Shared EEP_RessDim As Short = 10            '  Dimensionierung für EEP-Reso-Original-Struktur-Tabelle
    Public Shared KzForm14Fu As String = Nothing       ' Führungskennzeichen, wenn Form14 verzweigt worden ist
    Public Shared KzForm14Bi As String = Nothing       ' Bildname, mit dem der Form14-Aufruf verzweigt wurde
    Public Shared KzForm14Ja As Boolean = False        ' True, wenn Form14 aufgerufen wurde; false initial
    Public Shared KzForm14Global As Boolean = False    ' True, wenn Form14 global aufgerufen wurde; false initial

    ''' <summary>
    ''' Normalised picture names from all catalogue folders, rebuilt and sorted by P10 and searched
    ''' by P11.
    ''' </summary>
    Public Shared BldTab(4000) As String               '  Ersatz für SQL-Tabelle - Bildnamen sortiert.......
    ''' <summary>
    ''' Parallel arrays of the ModZuord.txt data rows, one index per row, filled by P07 from fixed
    ''' columns.
    ''' </summary>
    Public Shared MoZuEEP(10) As String                '  = Modell-Zuordnung - EEP (verkürzt)
    Public Shared MoZuKat(10) As String                '  = Modell-Zuordnung - Katalog
    Public Shared MoZuTxt(10) As String                '  = Modell-Zuordnung - Text
    Public Shared MoZuFil(10) As String                '  = Modell-Zuordnung - Fileergänzung
    Public Shared MoZuRes(10) As String                '  = Modell-Zuordnung - Katalogpfad
    ''' <summary>
    ''' Parallel candidate lists from P16: category code, file-name addition and catalogue path for
    ''' each candidate.
    ''' </summary>
    Public Shared ZiOrdKat(0) As String                '  = Ziel-Katalogordner
    Public Shared ZiOrdErg(0) As String                '  = Filenamen-Ergänzung
    Public Shared ZiOrdPfad(0) As String               '  = Katalog-Pfad
    '
    Public Shared BildName(0) As String                '  = Bildname mit Namenserweiterung (aus 3dm-Dateiname)
    Public Shared BildIniBi(0) As String               '  = Bildname nach Ini-File (kann von Dateiname abweichen)
    Public Shared BildModKat(0) As Byte                '  = Bild-Spezifikation
    Public Shared BildImage(0) As Image                '  = Bild als Fotovorschau im Bildseitenformat 4:3
    Public Shared BildNamLng(0) As Byte                '  = Bildname Länge
    Public Shared BildExt(0) As String                 '  = Bild-Namenserweiterung

    ''' <summary>
    ''' Folder listing for the current step of P20 or P21; both overwrite it.
    ''' </summary>
    Public Shared MyOrdner() As DirectoryInfo = Nothing '  Verzeichnisblock
    Public Shared OrdnerName As String
    ''' <summary>
    ''' x, y, n and w are the shared cursors of the folder walks in P20 and P21: x is the entry
    ''' being expanded, y the child index, n the end of the current level and w the first entry
    ''' added during it.
    ''' </summary>
    Public Shared x As Long                            '  Arbeitsvariable des Verzeichnisindexes
    Public Shared y As Long
    Public Shared n As Long
    Public Shared w As Long
    Public Shared RC As Boolean
    ''' <summary>
    ''' Count and upper bound for KlaerMod; P14 and P96 append notes about names they could not
    ''' process and grow the table by 10.
    ''' </summary>
    Public Shared KlaerInd As Short                    '  Zähler für Klärfälle-Tabelle
    Public Shared KlaerDim As Short                    '  Dimensionierung für Klärfälle-Tabelle
    Public Shared KlaerMod(0) As String                '  Modell-Name der Klärfälle-Tabelle
    '
    '   Globale Felder zur Fehlerbehandlung .................................................
    Public Shared BildFormat As String                 '   "Bmp"/"JPG"/"PNG" siehe Parameter.txt
    '   Variable zur Fehlerbehandlung
    Public Shared Fehl_Code As String                  '   Kurzbezeichnung zur Fehlermeldung
    ''' <summary>
    ''' Message kind set by callers after P98; the calls in this class use "A" and "E".
    ''' </summary>
    Public Shared Fehl_Art As Char                     '   Fehlerart "A"/"B"/"I"/"W"/ usw.
    ''' <summary>
    ''' P98 clears only index 0 before each message.
    ''' </summary>
    Public Shared Fehl_Inserts(10) As String           '   bis zu 10 formatierbare Inserts zur Fehlermeldung
    Public Shared Fehl_Detail As Boolean               '   true=Fehlermeldung mit Detail
    Public Shared Fehl_KzOpt1 As Boolean               '   Kennz.für Auswahlbutton 1 ist vorhanden
    Public Shared Fehl_TextOpt1 As String              '   Beschrift.des Butt.1 und Rückkehr-Kz in Form2
    Public Shared Fehl_KzOpt2 As Boolean               '   Kennz.für Auswahlbutton 2 ist vorhanden
    Public Shared Fehl_TextOpt2 As String              '   Beschrift.des Butt.2 und Rückkehr-Kz in Form2
    Public Shared Fehl_KzOpt3 As Boolean               '   Kennz.für Auswahlbutton 3 ist vorhanden
    Public Shared Fehl_TextOpt3 As String              '   Beschrift.des Butt.3 und Rückkehr-Kz in Form2
    ''' <summary>
    ''' P98 does not reset these answer flags.
    ''' </summary>
    Public Shared Fehl_RetOpt1 As Boolean              '   Antwort-Kennzeichen Option1
    Public Shared Fehl_RetOpt2 As Boolean              '   Antwort-Kennzeichen Option2
    Public Shared Fehl_RetOpt3 As Boolean              '   Antwort-Kennzeichen Option3
    '
    Public Shared Pfad_Katalog(164) As String          '   Tabelle Katalog-Struktur-Namen (Indexfeld 0-164)
    ''' <summary>
    ''' Base folder set by P01 with a trailing backslash; most paths in this class are built by
    ''' appending to it.
    ''' </summary>
    Public Shared Pfad_ResuEx As String                '   z.B. "C:\ResuEx\"
    ''' <summary>
    ''' Both set by P01 from the registry ResBase value or, for version 9 with a bit version other
    ''' than 32, from EEP_Directory or Standard_LW.
    ''' </summary>
    Public Shared Pfad_EEP As String                   '   z.B. "C:\Program Files\Trend\EEP7\Resourcen"
    Public Shared Pfad_EEP_Unp As String               '   z.B. "C:\Program Files\Trend\EEP7\Resourcen.Unp"
    ''' <summary>
    ''' Reader path for the handbook; P02 fills it when it is blank or "PathReader".
    ''' </summary>
    Public Shared Pfad_PDF As String                   '   z.B. "C:\Programme\Adobe\Reader 6.0"
    Public Shared Pfad_DarkTr As String                '   z.B. "C:\Programme\ResuEx\DarkTrainer"
    Public Shared Pfad_Shop As String                  '   z.B. "C:\ResuEx\EEP_Models\_Translated"
    Public Shared Pfad_FM As String                    '   Ordner "FM_Abgleich" als Unterordner von ResuEx

    ''' <summary>
    ''' Relative folder paths found by P20 below Pfad_EEP_Unp and by P21 below Pfad_EEP, parents
    ''' always stored before their children.
    ''' </summary>
    Public Shared EEP_ReUpOrdner(10) As String         '   Tabelle Resourcen.Unp-Struktur (Dynamisch)
    Public Shared EEP_RessOrdner(10) As String         '   Tabelle Resourcen-Struktur (Dynamisch)
    Public Shared DauAus_Modell(0) As String           '   Tabelle Modellnamen Dauer-Ausschluss
    Public Shared UebSchr(0) As String                 '   Tabelle Modell-Überschriften
    ' 
    ' ############   Registry-Eintrag zur Laufzeit
    '
    Public Shared Sub P01_RegistryEintraege(ByRef KzFehler As Boolean, ByRef MyForm As Form1)
        ' Checks the installation in a fixed order: parameter file, setup file, key file,
        ' registry, key number, catalogue folder. Later steps rely on values set by earlier ones,
        ' e.g. the registry step needs EEP_Directory and Standard_LW from the parameter file. A
        ' failing check shows a message through P98 and P99, or opens Form3 when no key file
        ' exists, and then returns at once.
        Dim M1 As String = "" : Dim M2 As String = "" : Dim Pfad As String : Dim EEPVersion As Double
        Dim MySubKey As RegistryKey : Dim EEP_SchluesNr As String
        Dim outFile As System.IO.StreamReader : Dim CIDF As String
        Dim CIDPDataBELVEBEX As StreamReader
        Dim CIDPDataPKX280 As StreamReader : Dim ParmAnalyse As String : Dim Parameter As String
        Dim ParmInhalt As String
        '
        Pfad = System.Windows.Forms.Application.StartupPath
        CIDF = Nothing : ParmAnalyse = Nothing : Parameter = Nothing : ParmInhalt = Nothing
        ' A start folder whose first 16 characters are "C:\Dokumente und" switches on sTest and
        ' uses a fixed base folder; any other start folder becomes the base with a backslash
        ' appended.
        If Mid(Pfad, 1, 16) = "C:\Dokumente und" Then
            sTest = True
            Pfad_ResuEx = "C:\Programme\ResuEx\"
        Else
            Pfad_ResuEx = Pfad & "\"
        End If

        ' Parameter-Datei einlesen

        CIDF = Pfad_ResuEx & "Einstellungen\" & "Parameter.txt"
        ' File.OpenText is outside any Try, so a missing Parameter.txt raises an exception out of
        ' P01. Each line is split by P93; keys that match no Case are ignored, and when a key
        ' repeats, its last line wins.
        outFile = File.OpenText(CIDF)
        Do While outFile.Peek() > -1
            ParmAnalyse = outFile.ReadLine()
            Call P93_ParmSeparieren(ParmAnalyse, Parameter, ParmInhalt)

            ' The Boolean and Byte fields take the text through implicit conversion, so values
            ' must convert, e.g. "True" or "False" for the flags and a whole number 0 to 255 for
            ' the Byte fields; other text raises an exception that is not caught here. Bildformat
            ' is stored with a leading dot, "JPG" becoming ".JPG", which P10 compares against and
            ' P94 strips again.
            Select Case (Parameter)
                Case ("Bildformat")
                    BildFormat = "." & ParmInhalt
                Case ("StandardLW")
                    Standard_LW = ParmInhalt
                Case ("KzAusschl1")
                    KzAusschl1 = ParmInhalt
                Case ("KzAusschl2")
                    KzAusschl2 = ParmInhalt
                Case ("KzModGrp")
                    KzModGrp = ParmInhalt
                Case ("KzSleep1")
                    KzSleep1 = ParmInhalt
                Case ("KzSleep2")
                    KzSleep2 = ParmInhalt
                Case ("Bildausschnitt")
                    Bildausschnitt = ParmInhalt
                Case ("HiGruFarbe")
                    HiGruFarbe = ParmInhalt
                Case ("Directory")
                    EEP_Directory = ParmInhalt
            End Select

        Loop
        outFile.Close()

        ' From here on, each path that leaves early sets KzFehler to True first, so the caller
        ' sees False only when every check passed.
        KzFehler = False
        ' Setup-Datei einlesen
        '
        Try
            Dim ReaderText As StreamReader
            ' Only the first line of FS_Setup_BELVEBEX.txt is read; M2 keeps it trimmed for the
            ' CIDTxt length below. A missing or unreadable file ends P01 with error A-K00-P0101.
            ReaderText = File.OpenText(Pfad_ResuEx & "FS_Setup_BELVEBEX.txt")
            Do While ReaderText.Peek() > -1
                M1 = ReaderText.ReadLine
                ReaderText.Close()
                Exit Do
            Loop
            M2 = Trim(M1)
        Catch ex As Exception
            Call P98_FehlerBehandlungGrundstellen()
            Fehl_Art = "A"                                      ' Fehlerart (Anw,Admin, Install, Re-Install etc.)
            Fehl_Code = "A-K00-P0101"                           ' Programm- und Schritt-Nr. des aktuellen Programms
            Call P99_FehlerBehandlung()
            KzFehler = True
            Exit Sub
        End Try

        ' Datei "BELVEBEX.fsc auslesen.................................................................
        '
        If System.IO.File.Exists(Pfad_ResuEx & "BELVEBEX.fsc") = True Then
            ' BELVEBEX.fsc takes precedence, and only its first line becomes CIDP.
            CIDPDataBELVEBEX = File.OpenText(Pfad_ResuEx & "BELVEBEX.fsc")
            Do While CIDPDataBELVEBEX.Peek() > -1
                M1 = CIDPDataBELVEBEX.ReadLine
                Exit Do
            Loop
            CIDPDataBELVEBEX.Close()
            CIDP = M1 : M1 = ""
        Else

            ' Datei "PKX280.fsc" auslesen.................................................................
            '
            If System.IO.File.Exists(Pfad_ResuEx & "PKX280.fsc") = True Then
                ' PKX280.fsc is consulted only when BELVEBEX.fsc is absent, and again only its
                ' first line becomes CIDP.
                CIDPDataPKX280 = File.OpenText(Pfad_ResuEx & "PKX280.fsc")
                Do While CIDPDataPKX280.Peek() > -1
                    M1 = CIDPDataPKX280.ReadLine
                    Exit Do
                Loop
                CIDPDataPKX280.Close()
                CIDP = M1 : M1 = ""
            Else

                ' Alle Schlüsseldateien fehlen. Also 'Form3 aufrufen'......................
                '
                CIDPgm = "PKX180"
                ' CIDTxt takes as many leading characters of the raw setup line as its trimmed
                ' form has, so leading blanks are kept and the end is cut: "  AB12  " has trimmed
                ' length 4 and gives "  AB". Form3 is then shown modally and CIDArt is read after
                ' it closes.
                CIDTxt = Mid(M1, 1, Len(Trim(M2)))
                Dim myForm3 As New Form3
                myForm3.ShowDialog()
                ' Whatever CIDArt holds, this branch ends P01 with KzFehler True: "A" returns at
                ' once, "M" and "P" first show Form4 or Form5 modally, and any other value goes
                ' straight to the exit below.
                Select Case CIDArt
                    Case "A"c
                        KzFehler = True
                        Exit Sub
                    Case "M"c
                        Dim myForm4 As New Form4
                        myForm4.ShowDialog()
                    Case "P"c
                        Dim myForm5 As New Form5
                        myForm5.ShowDialog()
                End Select

                KzFehler = True
                Exit Sub
            End If
        End If
        Select Case EEP_Version
            Case 8
                Try
                    ' OpenSubKey returns Nothing when the key is missing, so GetValue throws and
                    ' the Catch retries under Wow6432Node, the registry view for 32-bit programs
                    ' on 64-bit Windows. ResBase yields both paths: "D:\Res" gives "D:\Res\" and
                    ' "D:\Res.Unp\".
                    MySubKey = Registry.LocalMachine.OpenSubKey("Software\Trend\EEP 8.00\EEXP", False)
                    Pfad_EEP = MySubKey.GetValue("ResBase") & "\"   'Pfad aller EEP-Resourcen
                    Pfad_EEP_Unp = MySubKey.GetValue("ResBase") & ".Unp\"

                    MySubKey = Registry.LocalMachine.OpenSubKey("Software\Trend\EEP 8.00\EEXP", False)
                    ' VERSION is converted to Double and formatted with at least six digits, 1234
                    ' becoming "001234", so that the text comparison further down orders six-digit
                    ' values like numbers.
                    EEPVersion = MySubKey.GetValue("VERSION")
                    EEP_SchluesNr = EEPVersion.ToString("000000")
                Catch
                    Try
                        MySubKey = Registry.LocalMachine.OpenSubKey("Software\Wow6432Node\Trend\EEP 8.00\EEXP", False)
                        Pfad_EEP = MySubKey.GetValue("ResBase") & "\"   'Pfad aller EEP-Resourcen
                        Pfad_EEP_Unp = MySubKey.GetValue("ResBase") & ".Unp\"

                        MySubKey = Registry.LocalMachine.OpenSubKey("Software\Wow6432Node\Trend\EEP 8.00\EEXP", False)
                        EEPVersion = MySubKey.GetValue("VERSION")
                        EEP_SchluesNr = EEPVersion.ToString("000000")
                    Catch ex As Exception
                        ' Both registry views failed; the insert carries the version number for
                        ' the message, e.g. "8".
                        Call P98_FehlerBehandlungGrundstellen()
                        Fehl_Art = "A"                                      ' Fehlerart (Anw,Admin, Install, Re-Install etc.)
                        Fehl_Code = "A-K00-P0104"                           ' Programm- und Schritt-Nr. des aktuellen Programms
                        Fehl_Inserts(0) = EEP_Version.ToString
                        Fehl_Detail = False
                        Call P99_FehlerBehandlung()
                        KzFehler = True
                        Exit Sub
                    End Try
                End Try
            Case 9
                Dim EEP9Bit As Byte
                '                
                EEP9Bit = EEP_BitVers ' Damit das Select-Case klappt

                ' A bit version of 32 reads the 9.00 key with the same Wow6432Node fallback as
                ' version 8; any other value skips the registry.
                Select Case EEP9Bit
                    Case Is = 32
                        Try
                            MySubKey = Registry.LocalMachine.OpenSubKey("Software\Trend\EEP 9.00\EEXP", False)
                            Pfad_EEP = MySubKey.GetValue("ResBase") & "\"        'Pfad aller EEP-Resourcen
                            Pfad_EEP_Unp = MySubKey.GetValue("ResBase") & ".Unp\"

                            MySubKey = Registry.LocalMachine.OpenSubKey("Software\Trend\EEP 9.00\EEXP", False)
                            EEPVersion = MySubKey.GetValue("VERSION")
                            EEP_SchluesNr = EEPVersion.ToString("000000")
                        Catch
                            Try
                                MySubKey = Registry.LocalMachine.OpenSubKey("Software\Wow6432Node\Trend\EEP 9.00\EEXP", False)
                                Pfad_EEP = MySubKey.GetValue("ResBase") & "\"        'Pfad aller EEP-Resourcen
                                Pfad_EEP_Unp = MySubKey.GetValue("ResBase") & ".Unp\"


                                MySubKey = Registry.LocalMachine.OpenSubKey("Software\Wow6432Node\Trend\EEP 9.00\EEXP", False)
                                EEPVersion = MySubKey.GetValue("VERSION")
                                EEP_SchluesNr = EEPVersion.ToString("000000")
                            Catch ex As Exception
                                Call P98_FehlerBehandlungGrundstellen()
                                Fehl_Art = "A"                                      ' Fehlerart (Anw,Admin, Install, Re-Install etc.)
                                Fehl_Code = "A-K00-P0104"                           ' Programm- und Schritt-Nr. des aktuellen Programms
                                Fehl_Inserts(0) = EEP_Version.ToString & "-Professional"
                                Fehl_Detail = False
                                Call P99_FehlerBehandlung()
                                KzFehler = True
                                Exit Sub
                            End Try
                        End Try

                    Case Else
                        ' Without a Directory parameter the default folder is built under
                        ' Standard_LW & "Program Files\". EEP_SchluesNr is set to exactly the
                        ' threshold, so the key check below passes on this path.
                        If EEP_Directory = Nothing Then
                            Pfad_EEP = Standard_LW & "Program Files\Trend\EEP9\" & "Resourcen\"
                            Pfad_EEP_Unp = Standard_LW & "Program Files\Trend\EEP9\" & "Resourcen.Unp\"
                        Else
                            Pfad_EEP = EEP_Directory & "\" & "Resourcen\"
                            Pfad_EEP_Unp = EEP_Directory & "\" & "Resourcen.Unp\"
                        End If
                        EEP_SchluesNr = "524288"

                End Select
        End Select

        ' Schlüssel-Prüfung und ggf. Abbruch......................................................

        If EEP_SchluesNr >= "524288" Then
        Else                                         ' Abbruch
            ' Reached when EEP_SchluesNr is below "524288" as text or was never set.
            Call P98_FehlerBehandlungGrundstellen()
            Fehl_Art = "A"                              ' Fehlerart (Anw,Admin, Install, Re-Install etc.)
            Fehl_Code = "A-K00-P0106"                   ' Programm- und Schritt-Nr. des aktuellen Programms
            Call P99_FehlerBehandlung()
            KzFehler = True
            Exit Sub
        End If
        ' Katalogordner testen ...................................................................
        ' Zu ermitteln: ist das 'Katalog-Grundverzeichnis vorhanden?
        If System.IO.Directory.Exists(Pfad_ResuEx & "Katalog") Then
        Else
            ' The catalogue base folder Pfad_ResuEx & "Katalog" must exist, since P10 reads all
            ' picture folders beneath it.
            Call P98_FehlerBehandlungGrundstellen()
            Fehl_Art = "A"                              ' Fehlerart (Anw,Admin, Install, Re-Install etc.)
            Fehl_Code = "A-K00-P0107"                   ' Programm- und Schritt-Nr. des aktuellen Programms
            Fehl_Detail = True
            Call P99_FehlerBehandlung()
            KzFehler = True
            Exit Sub
        End If
    End Sub
    '
    '
    ' ########   # 02 ==============================     Sub zur Ermittlung des Handbuch-Reader-Pfades
    '

    Public Shared Sub P02_HandbuchReader(ByRef KzFehler As Boolean, ByRef MyForm As Form1)
        ' Keeps a Pfad_PDF that is non-blank and not the placeholder "PathReader"; otherwise reads
        ' the default value of the reader's key under HKEY_CLASSES_ROOT.
        Dim Parmstring As String
        Dim StartPath As Short
        If (Len(RTrim(Pfad_PDF)) <> 0) And (Pfad_PDF <> "PathReader") Then
        Else
            Try
                Dim PDF_Pfad As RegistryKey
                PDF_Pfad = Registry.ClassesRoot.OpenSubKey("Software\Adobe\Acrobat\Exe", False)
                ' A Pfad_PDF made only of blanks passes the outer test but fails this one, so it
                ' is left as it is.
                If (Pfad_PDF = Nothing) Or (Pfad_PDF = "") Or (Pfad_PDF = "PathReader") Then
                    Pfad_PDF = ""
                    Parmstring = PDF_Pfad.GetValue("")
                    ' Every double quote (character code 34) is dropped wherever it stands, so a
                    ' value "C:\R\x.exe" in quotes becomes C:\R\x.exe.
                    For StartPath = 1 To Len(RTrim(Parmstring))
                        If Asc(Mid(Parmstring, StartPath, 1)) <> 34 Then
                            Pfad_PDF = Pfad_PDF & Mid(Parmstring, StartPath, 1)
                        End If
                    Next
                End If
            Catch
                ' A missing key makes GetValue on Nothing throw; the path is then cleared and P03
                ' shows message E-K00-P9200.
                Pfad_PDF = ""
                Call P03_TextHandbuchReaderFehlt()
            End Try
        End If
    End Sub
    ' ########
    '

    Public Shared Sub P03_TextHandbuchReaderFehlt()
        ' Same message as P92: resets the Fehl_ fields, sets kind "E" and code E-K00-P9200, and
        ' opens Form2 through P99.
        Call P98_FehlerBehandlungGrundstellen()
        Fehl_Art = "E"
        Fehl_Code = "E-K00-P9200"
        Call P99_FehlerBehandlung()
    End Sub
    '
    '
    ' #####  Unterprogramme zur Behandlung von Bildern
    '

    Public Shared Sub P04_BildSchwarzWeissSetzen(ByVal Bild As Bitmap)

        ' Turns the bitmap grey in place. LockBits with Format32bppRgb gives four bytes per pixel
        ' stored as blue, green, red and an unused byte; at four bytes per pixel a row needs no
        ' padding, so pbits just advances by 4 over the whole image. The locked copy goes back
        ' into the bitmap only when UnlockBits runs after the loop.
        Dim bitsRGB As System.Drawing.Imaging.BitmapData
        Dim rct As New Rectangle(0, 0, Bild.Width, Bild.Height)
        bitsRGB = Bild.LockBits(rct, ImageLockMode.ReadWrite, PixelFormat.Format32bppRgb)
        Dim startadresse As IntPtr = bitsRGB.Scan0
        Dim pbits As Integer = 0
        Dim b As Byte : Dim g As Byte
        Dim r As Byte : Dim sw As Byte
        Dim y, x As Integer
        'schleife über alle zeilen
        For y = 0 To Bild.Height - 1
            'schleife über alle spalten/pixel
            For x = 0 To Bild.Width - 1
                b = Marshal.ReadByte(startadresse, pbits)
                g = Marshal.ReadByte(startadresse, pbits + 1)
                r = Marshal.ReadByte(startadresse, pbits + 2)
                '
                ' ### Achtung so kommt das neue Format (32bbp)in den Speicher ###
                '
                'Berechnung des Mittelwertes durch
                'Multiplikation mit Korrekturgrößen 77/151/28 => ergibt 256
                'ansonsten ist das Bild zu dunkel oder zu Hell
                'durch die Wichtung bekommst Du 256 und kannst somit
                'durch 256 teilen.
                sw = CByte((77 * r + 151 * g + 28 * b) / 256)
                ' The weights sum to 256, so pure white stays 255 and the result never exceeds a
                ' Byte; pure red (255, 0, 0) gives 77*255/256 = 76.7, which CByte rounds to 77.
                ' The fourth byte of each pixel is not written.
                Marshal.WriteByte(startadresse, pbits, sw)
                Marshal.WriteByte(startadresse, pbits + 1, sw)
                Marshal.WriteByte(startadresse, pbits + 2, sw)
                pbits += 4
            Next
        Next

        Bild.UnlockBits(bitsRGB)

    End Sub
    '
    Public Shared Sub P05_BildHelligkeitVerändern(ByVal Bild As Bitmap, ByVal Wert As Short)

        ' Funktion:   Bildhelligkeit  verändern
        '
        ' Die Variable Wert nimmt Ganzzahl-Werte an zwischen -100 und +100, z.B: Wert = 1 oder = -15
        '
        Dim Aufhellungspuffer(255) As Byte
        ' Builds a 256-entry lookup table once and then maps every colour byte through it. Each
        ' entry is i + Wert clamped to 0..255: with Wert = 20, entry 10 becomes 30 and entry 250
        ' becomes 255; with Wert = -15, entry 10 becomes 0.
        Dim i As Integer
        Dim pix As Integer
        '
        For i = 0 To 255
            pix = (i + Wert)
            If pix > 255 Then
                Aufhellungspuffer(i) = 255
            ElseIf pix < 0 Then
                Aufhellungspuffer(i) = 0
            Else
                Aufhellungspuffer(i) = i + Wert
            End If
        Next i

        Dim x, y As Integer
        Dim bmd As System.Drawing.Imaging.BitmapData
        Dim rct As System.Drawing.Rectangle
        Dim offset As Integer
        Dim pscan As System.IntPtr
        Dim pbits As Integer
        Dim b As Byte, g As Byte, r As Byte

        rct = New System.Drawing.Rectangle(0, 0, Bild.Width, Bild.Height)
        ' Format24bppRgb packs three bytes per pixel, but each row is padded to Stride; offset is
        ' that padding and is skipped after every row. Example: width 5 gives 15 data bytes, a
        ' stride of 16 and an offset of 1.
        bmd = Bild.LockBits(rct, System.Drawing.Imaging.ImageLockMode.ReadWrite, _
                                           System.Drawing.Imaging.PixelFormat.Format24bppRgb)
        offset = bmd.Stride - Bild.Width * 3 : pscan = bmd.Scan0 : pbits = 0
        'schleife über alle zeilen
        For y = 0 To Bild.Height - 1
            'schleife über alle spalten/pixel
            For x = 0 To Bild.Width - 1
                b = Marshal.ReadByte(pscan, pbits)
                g = Marshal.ReadByte(pscan, pbits + 1)
                r = Marshal.ReadByte(pscan, pbits + 2)
                ' Blue, green and red all pass through the same table, so every channel shifts by
                ' the same amount until it hits 0 or 255.
                Marshal.WriteByte(pscan, pbits, Aufhellungspuffer(b))
                Marshal.WriteByte(pscan, pbits + 1, Aufhellungspuffer(g))
                Marshal.WriteByte(pscan, pbits + 2, Aufhellungspuffer(r))
                pbits += 3
            Next
            pbits = pbits + offset
        Next

        Bild.UnlockBits(bmd)
    End Sub
    '
    Public Shared Sub P06_BildKontrastVerändern(ByVal Bild As Bitmap, ByVal Wert As Short)

        ' Funktion:   Kontrast  verändern
        '
        ' Die Variable Wert nimmt Ganzzahl-Werte an zwischen -100 und +100, z.B: Wert = 1 oder = -15
        ' !!! Ist die Variable Wert gleich 0 , nimmt der Grauwert genau der gleiche wie bei der
        '     Orginalaufnahme !!!!!!!!
        '
        Dim Kontrastpuffer(255) As Byte
        ' Stretches or squeezes each channel around the middle value 128: entry i becomes (i -
        ' 128) * (1 + Wert/100) + 128, rounded and clamped. With Wert = 50, 200 becomes 236, 50
        ' becomes 11 and 20 falls below 0 and becomes 0; with Wert = -100 every entry becomes 128,
        ' a flat grey.
        Dim i As Integer
        Dim pix As Integer
        Dim KontWert As Single
        '
        KontWert = 1 + (Wert / 100)
        For i = 0 To 255
            pix = CInt(Math.Round((i - 128) * KontWert) + 128)
            If pix > 255 Then
                Kontrastpuffer(i) = 255
            ElseIf pix < 0 Then
                Kontrastpuffer(i) = 0
            Else
                Kontrastpuffer(i) = pix
            End If
        Next

        Dim x As Integer
        Dim y As Integer
        Dim bmd As System.Drawing.Imaging.BitmapData
        Dim rct As System.Drawing.Rectangle
        Dim offset As Integer
        Dim pscan As System.IntPtr
        Dim pbits As Integer
        Dim b As Byte
        Dim g As Byte
        Dim r As Byte

        rct = New System.Drawing.Rectangle(0, 0, Bild.Width, Bild.Height)
        bmd = Bild.LockBits(rct, System.Drawing.Imaging.ImageLockMode.ReadWrite, _
                                           System.Drawing.Imaging.PixelFormat.Format24bppRgb)
        ' As in P05, offset skips the row padding of the 24-bit layout.
        offset = bmd.Stride - Bild.Width * 3
        pscan = bmd.Scan0
        pbits = 0
        'schleife über alle zeilen
        For y = 0 To Bild.Height - 1
            'schleife über alle spalten/pixel
            For x = 0 To Bild.Width - 1
                b = Marshal.ReadByte(pscan, pbits)
                g = Marshal.ReadByte(pscan, pbits + 1)
                r = Marshal.ReadByte(pscan, pbits + 2)
                Marshal.WriteByte(pscan, pbits, Kontrastpuffer(b))
                Marshal.WriteByte(pscan, pbits + 1, Kontrastpuffer(g))
                Marshal.WriteByte(pscan, pbits + 2, Kontrastpuffer(r))
                pbits += 3
            Next
            pbits = pbits + offset
        Next

        Bild.UnlockBits(bmd)

    End Sub

    Public Shared Sub P07_KatalogZuordnungenEinlesen()
        ' Verwendung.....................................
        Dim ZuordDatei As String
        '
        ' Die Datei ModZuord.txt wird eröffnet und eingelesen ............................
        ZuordDatei = Pfad_ResuEx & "ModZuord.txt"
        ' Reads ModZuord.txt from Pfad_ResuEx line by line; the StreamReader throws when the file
        ' is missing and nothing here catches it. MoZu_Ind and UebSchr_Ind are not reset, so a
        ' second call appends after the rows already loaded.
        Dim ReaderText As New System.IO.StreamReader(ZuordDatei)
        Dim Titelzeile As Boolean = True
        Do While ReaderText.Peek() > -1
            Dim Zeile = ReaderText.ReadLine()
            ' Überschriften (Zeilen mit "-") behandeln
            If Mid(Zeile, 1, 1) = "-" Then
                If Titelzeile = True Then
                    UebSchr(UebSchr_Ind) = Zeile
                    UebSchr_Ind = UebSchr_Ind + 1
                    ' UebSchr grows by one slot whenever the count passes the bound, so one free
                    ' slot is always ready for the next heading; from the initial bound 0 the
                    ' first heading raises it to 1.
                    If UebSchr_Ind > UebSchr_Dim Then
                        UebSchr_Dim = UebSchr_Dim + 1
                        ReDim Preserve UebSchr(UebSchr_Dim)
                    End If
                End If
            Else
                ' The five MoZu arrays are parallel and grow together by 10 before a write would
                ' pass their bound, so index MoZu_Ind names the same row in each.
                If MoZu_Ind > MoZu_Dim Then
                    MoZu_Dim = MoZu_Dim + 10
                    ReDim Preserve MoZuEEP(MoZu_Dim)
                    ReDim Preserve MoZuKat(MoZu_Dim)
                    ReDim Preserve MoZuTxt(MoZu_Dim)
                    ReDim Preserve MoZuFil(MoZu_Dim)
                    ReDim Preserve MoZuRes(MoZu_Dim)
                End If
                '
                MoZuEEP(MoZu_Ind) = Trim(Mid(Zeile, 1, 50))
                ' Data lines have fixed columns: 1-50 key, 51-60 file-name addition, 61-62
                ' category code, 64-98 text, 101-175 catalogue path. Columns 63, 99 and 100 are
                ' not read; the category and text keep their blanks while the others are trimmed,
                ' and a short line leaves the later fields empty.
                MoZuFil(MoZu_Ind) = Trim(Mid(Zeile, 51, 10))
                MoZuKat(MoZu_Ind) = Mid(Zeile, 61, 2)
                MoZuTxt(MoZu_Ind) = Mid(Zeile, 64, 35)
                MoZuRes(MoZu_Ind) = Trim(Mid(Zeile, 101, 75))
                MoZu_Ind = MoZu_Ind + 1
                Titelzeile = False
            End If
        Loop
        ReaderText.Close()                      ' Auslese-Ende
    End Sub
    '
    ' ########   # 10 =============================  Bildindex-Tab aufbauen
    '
    ' ###############  Substrings zur Bildselektion

    Public Shared Sub P10_BildIndexTabelleAufbauen(ByVal FU As Char)
        '
        'Verwendung ................................................................................
        Dim Tmp0 As String : Dim Tmp1 As String : Dim Dirname As String
        ' Rebuilds BldTab from the picture files in the catalogue folders Pfad_Katalog(0) to
        ' (164). Each name is cut at its picture extension and upper-cased. Then "-", "_" and
        ' "!" become blanks and Ä, Ö, Ü become A, O, U, and P96 removes the blanks and turns ß
        ' into SS. Example: "Lok_BR-01.jpg" becomes "LOKBR01". P11 normalises the search name
        ' the same way, so both must change together. FU "G" drives the progress bar on
        ' Form16, and FU "E" shows the folder number on Form12.
        Dim Tmp2 As String
        Dim BildInfo As FileInfo() = Nothing        ' Verzeichnisdatensätze im Bilderodner
        Dim MyList As DirectoryInfo                 '   Funktionsvariable
        Dim x As Byte : Dim y As Byte
        Dim File_x As Short
        Dim myException1 As Exception
        Dim File_Reader As StreamReader
        Dim myException2 As Exception
        Tmp0 = Nothing : Tmp1 = Nothing : Dirname = Nothing
        '
        ' BildIndexTabelle ermitteln und sortieren
        ReDim BldTab(4000)                            '   Initialisierung
        BldTab_Ind = 0
        BldTab_Dim = 4000
        '
        If FU = "G" Then
            ' The bar runs from 0 to UBound(Pfad_Katalog), 164 as declared, one step per folder
            ' index.
            Form16.ProgressBar1.Maximum = UBound(Pfad_Katalog)
        End If
        For x = 0 To UBound(Pfad_Katalog)
            If FU = "G" Then
                Form16.ProgressBar1.Value = x
                Form16.GroupBox1.BringToFront()         ' visible is not enough
                Form16.GroupBox1.Show()
            End If
            If FU = "E" Then
                Form12.Label1.Text = x.ToString
            End If


            ' Die Verzeichnis-Pfade aufbauen und das Bilderverzeichnis einlesen..........
            '
            Dirname = Pfad_Katalog(x) & "\"
            MyList = New DirectoryInfo(Pfad_ResuEx & "Katalog\" & Dirname & "\")
            Try
                ' A folder that cannot be listed, e.g. because it does not exist, is skipped as a
                ' whole through REDU1, as is an empty one.
                BildInfo = MyList.GetFiles()
            Catch myException1
                GoTo REDU1
            End Try

            ' ....
            '
            If BildInfo.Length = 0 Then                     ' Es ist noch kein Bild vorhanden
                GoTo REDU1                                  ' Weiter mit dem nächsten Ordner
            End If
            For File_x = 0 To BildInfo.Length - 1
                Try
                    ' Each file is opened as text and closed again at once; a file that cannot be
                    ' opened is left out of the table through REDU2.
                    File_Reader = File.OpenText(Pfad_ResuEx & "Katalog\" & Dirname & "\" & BildInfo(File_x).Name)
                    Tmp2 = BildInfo(File_x).Name
                    File_Reader.Close()
                Catch myException2
                    GoTo REDU2
                End Try
                Tmp0 = Nothing
                ' The name is copied character by character until a four-character window equals
                ' BildFormat or one of the listed extensions, so "Haus.png.jpg" stops at ".png"
                ' and gives "Haus"; a name with none of them is kept whole, its extension
                ' included.
                For y = 1 To Len(Tmp2)
                    If Mid(Tmp2, y, 4) = BildFormat _
                        Or Mid(Tmp2, y, 4) = ".Rsx" _
                        Or Mid(Tmp2, y, 4) = ".jpg" _
                        Or Mid(Tmp2, y, 4) = ".png" _
                        Or Mid(Tmp2, y, 4) = ".bmp" Then
                        Exit For
                    End If
                    Tmp0 = Tmp0 & Mid(Tmp2, y, 1)
                Next

                ' The table grows by 100 slots before a write would pass its bound.
                If BldTab_Ind > BldTab_Dim Then
                    '
                    BldTab_Dim = BldTab_Dim + 100
                    ReDim Preserve BldTab(BldTab_Dim)        '   Dimensionierung erhöhen (+100)
                    '
                End If
                '
                Tmp0 = UCase(Tmp0)                                  '   Bilder-Namen in Großbuchstaben umwandeln
                For y = 1 To Len(Tmp0)
                    If Mid(Tmp0, y, 1) = "-" Or Mid(Tmp0, y, 1) = "_" Or Mid(Tmp0, y, 1) = "!" Then
                        Mid(Tmp0, y, 1) = " "
                    End If
                    If Mid(Tmp0, y, 1) = "Ä" Then
                        Mid(Tmp0, y, 1) = "A"
                    End If
                    If Mid(Tmp0, y, 1) = "Ö" Then
                        Mid(Tmp0, y, 1) = "O"
                    End If
                    If Mid(Tmp0, y, 1) = "Ü" Then
                        Mid(Tmp0, y, 1) = "U"
                    End If
                Next
                ' The stored name is P96's result; a name that ends up empty still takes a slot.
                Call P96_BlanksEntfernen(Tmp0, Tmp1)
                Tmp0 = Tmp1
                BldTab(BldTab_Ind) = Tmp0
                BldTab_Ind = BldTab_Ind + 1
REDU2:
            Next
REDU1:
        Next
        ' The table is cut to exactly BldTab_Ind entries before sorting, so P11 finds indexes 0 to
        ' BldTab_Ind - 1 filled and sorted; with no pictures at all the array becomes empty.
        ReDim Preserve BldTab(BldTab_Ind - 1)
        Array.Sort(BldTab)
    End Sub
    '
    ' ############################### Substring zur Bildselektion P11

    Public Shared Sub P11_BildIndexTabelleSuchen(ByVal SuchName As Object, ByRef Rc As Boolean)
        '   gesuchtes Modell = SuchName   (Modellname ohne Erweiterung)
        Dim i As Integer               '   Index für die Bildsuchtabelle
        ' Sets Rc True when BldTab holds the search name after the normalisation P10 applies,
        ' without its extension cut. With KzModGrp True an entry also matches when it is a prefix
        ' of the search name, so entry "LOKBR" matches "Lok BR-01"; with False only equal names
        ' count. BldTab must have been built and sorted by P10 first.
        Dim ObGrenze As Integer        '   Obere Grenze
        Dim SuchIndex As Integer       '   aktueller Index
        Dim Schritt As Integer         '   aktuelle Schrittweite
        Dim TeilLaenge As Byte
        Dim myentry As String
        ' Bildnamen umwandeln in einheitliches Format - dasselbe wie bei Modellaufb.-Sub
        Dim Tmp0 As String = Nothing

        ' SuchName is taken as text; an empty name returns Rc False before any table access.
        SuchName = UCase(SuchName)
        If Len(SuchName) = 0 Then
            Rc = False
            Exit Sub
        End If
        For i = 1 To Len(SuchName)
            If Mid(SuchName, i, 1) = "-" Or Mid(SuchName, i, 1) = "_" Or Mid(SuchName, i, 1) = "!" Then
                myentry = SuchName
                Mid(myentry, i, 1) = " "
                SuchName = myentry
            End If
            If Mid(SuchName, i, 1) = "Ä" Then
                myentry = SuchName
                Mid(myentry, i, 1) = "A"
                SuchName = myentry
            End If
            If Mid(SuchName, i, 1) = "Ö" Then
                myentry = SuchName
                Mid(myentry, i, 1) = "O"
                SuchName = myentry
            End If
            If Mid(SuchName, i, 1) = "Ü" Then
                myentry = SuchName
                Mid(myentry, i, 1) = "U"
                SuchName = myentry
            End If
        Next
        Call P96_BlanksEntfernen(SuchName, Tmp0)
        SuchName = Tmp0
        ' Tables with ObGrenze 0 to 3 are settled by direct comparison with entries 0 to
        ' ObGrenze instead of bisection, in group mode as prefixes.
        ObGrenze = BldTab_Ind - 1

        ' Bisection starts in the middle, with the step equal to that index, and halves the
        ' step each round, rounding up, so the steps still reach both ends of the table; a step
        ' of 1 halves to 0 and ends the halving. The index stays inside 0 to ObGrenze.
        ' Example: BldTab_Ind = 9 starts at 4 with step 4, then moves by 2 and 1, and stops at
        ' step 0.
        SuchIndex = CInt(((BldTab_Ind - 1) / 2))
        ' The start index uses CInt, which rounds halves to even: BldTab_Ind = 6 gives 2.5 and
        ' starts at 2, BldTab_Ind = 8 gives 3.5 and starts at 4.
        Schritt = SuchIndex
        Do
            ' An empty table gives ObGrenze -1: in group mode the loop below runs no round and Rc
            ' is False, and in single mode SuchIndex starts at 0 with step 0, so the final sweep
            ' finds no neighbour and Rc is False as well.
            If ObGrenze <= 3 And KzModGrp = True Then
                Rc = False
                For i = 0 To ObGrenze
                    TeilLaenge = Len(Trim(BldTab(i)))
                    ' Rc is not set back to False after a hit, so any entry that is a prefix makes
                    ' the result True.
                    If Mid(SuchName, 1, TeilLaenge) = Trim(BldTab(i)) Then Rc = True
                Next
                Exit Do

            ElseIf ObGrenze = 0 Then
                Rc = (SuchName = BldTab(0))
                Exit Do

            ElseIf ObGrenze = 1 Then
                If SuchName = BldTab(0) Or SuchName = BldTab(1) Then
                    Rc = True
                    Exit Do
                Else
                    Rc = False
                    Exit Do
                End If

            ElseIf ObGrenze = 2 Then
                If SuchName = BldTab(0) Or SuchName = BldTab(1) Or SuchName = BldTab(2) Then
                    Rc = True
                    Exit Do
                Else
                    Rc = False
                    Exit Do
                End If

            ElseIf ObGrenze = 3 Then
                If SuchName = BldTab(0) Or SuchName = BldTab(1) Or SuchName = BldTab(2) Or SuchName = BldTab(3) Then
                    Rc = True
                    Exit Do
                Else
                    Rc = False
                    Exit Do
                End If

            ElseIf Schritt <= 0 Or SuchIndex > ObGrenze Then
                ' Once the step reaches 0, the halving may have stopped next to the target. The
                ' rest therefore checks SuchIndex+1, +2, -1 and -2 as a final sweep.
                If KzModGrp = True Then
                    GoTo ModuGruppenRest
                Else
                    GoTo ModuEinzelRest
                End If
            ElseIf KzModGrp = True Then
                GoTo ModuGruppenSuche
            Else
                GoTo ModuEinzelSuche
            End If

ModuGruppenRest:
            ' The bounds keep each neighbour inside 0 to ObGrenze: SuchIndex + 1 is read only when
            ' SuchIndex <= BldTab_Ind - 2, and SuchIndex - 2 only when SuchIndex > 1.
            If SuchIndex <= BldTab_Ind - 2 Then
                TeilLaenge = Len(Trim(BldTab(SuchIndex + 1)))
                If Mid(SuchName, 1, TeilLaenge) = Trim(BldTab(SuchIndex + 1)) Then
                    Rc = True
                    Exit Do
                End If
            End If

            If SuchIndex <= BldTab_Ind - 3 Then
                TeilLaenge = Len(Trim(BldTab(SuchIndex + 2)))
                If Mid(SuchName, 1, TeilLaenge) = Trim(BldTab(SuchIndex + 2)) Then
                    Rc = True
                    Exit Do
                End If
            End If

            If SuchIndex > 0 Then
                TeilLaenge = Len(Trim(BldTab(SuchIndex - 1)))
                If Mid(SuchName, 1, TeilLaenge) = Trim(BldTab(SuchIndex - 1)) Then
                    Rc = True
                    Exit Do
                End If
            End If

            If SuchIndex > 1 Then
                TeilLaenge = Len(Trim(BldTab(SuchIndex - 2)))
                If Mid(SuchName, 1, TeilLaenge) = Trim(BldTab(SuchIndex - 2)) Then
                    Rc = True
                    Exit Do
                End If
            End If
            Rc = False
            Exit Do

ModuGruppenSuche:
            ' An entry matches when the search name's first TeilLaenge characters equal it.
            ' Otherwise that same prefix is compared with the entry to choose the direction, so
            ' the search steers by each entry's length rather than by the full name.
            TeilLaenge = Len(Trim(BldTab(SuchIndex)))
            If Mid(SuchName, 1, TeilLaenge) = Trim(BldTab(SuchIndex)) Then
                Rc = True
                Exit Do
            End If

            If Schritt > 1 Then Schritt = CInt(Math.Ceiling(Schritt / 2)) Else Schritt = 0
            If Mid(SuchName, 1, TeilLaenge) < Trim(BldTab(SuchIndex)) Then
                SuchIndex = SuchIndex - Schritt
                ' The index is clamped at 0 and at ObGrenze.
                If SuchIndex < 0 Then
                    SuchIndex = 0
                End If
                Continue Do
            ElseIf Mid(SuchName, 1, TeilLaenge) > Trim(BldTab(SuchIndex)) Then
                SuchIndex = SuchIndex + Schritt
                If SuchIndex > ObGrenze Then SuchIndex = ObGrenze
                Continue Do
            End If

ModuEinzelRest:
            If SuchIndex <= BldTab_Ind - 2 Then
                If Trim(SuchName) = Trim(BldTab(SuchIndex + 1)) Then
                    Rc = True
                    Exit Do
                End If
            End If

            If SuchIndex <= BldTab_Ind - 3 Then
                If Trim(SuchName) = Trim(BldTab(SuchIndex + 2)) Then
                    Rc = True
                    Exit Do
                End If
            End If
            If SuchIndex > 0 Then
                If Trim(SuchName) = Trim(BldTab(SuchIndex - 1)) Then
                    Rc = True
                    Exit Do
                End If
            End If
            If SuchIndex > 1 Then
                If Trim(SuchName) = Trim(BldTab(SuchIndex - 2)) Then
                    Rc = True
                    Exit Do
                End If
            End If
            Rc = False
            Exit Do

ModuEinzelSuche:
            ' Single mode compares the trimmed names as whole strings and otherwise moves exactly
            ' like the group search; it has no Continue Do, so the loop end sends it back to the
            ' dispatch at the top.
            If Trim(SuchName) = Trim(BldTab(SuchIndex)) Then
                Rc = True
                Exit Do
            End If
            If Schritt > 1 Then Schritt = CInt(Math.Ceiling(Schritt / 2)) Else Schritt = 0
            If Trim(SuchName) < Trim(BldTab(SuchIndex)) Then
                SuchIndex = SuchIndex - Schritt
                If SuchIndex < 0 Then
                    SuchIndex = 0
                End If
            ElseIf Trim(SuchName) > Trim(BldTab(SuchIndex)) Then
                SuchIndex = SuchIndex + Schritt
                If SuchIndex > ObGrenze Then SuchIndex = ObGrenze
            Else
                Exit Do
            End If
        Loop
    End Sub


    ''' <summary>
    ''' Returns in BNeu a resized copy of BAlt: a positive Faktor multiplies both sides and a
    ''' negative one divides by its absolute value, so 800 x 600 with 0.5 or with -2 both give 400 x
    ''' 300. The sides are converted to whole pixels by rounding.
    ''' </summary>
    Public Shared Sub P12_BildSkalieren(ByVal BAlt As Image, ByVal Faktor As Single, ByRef BNeu As Image)
        Dim Maß As System.Drawing.Size
        If Faktor < 0 Then
            Faktor = Faktor * -1
            Maß.Width = BAlt.Width / Faktor
            Maß.Height = BAlt.Height / Faktor
        Else
            Maß.Width = BAlt.Width * Faktor
            Maß.Height = BAlt.Height * Faktor
        End If
        BNeu = New Bitmap(BAlt, Maß)
    End Sub
    '
    Public Shared Sub P13_IniNamenErmitteln(ByVal FU As Char, ByVal BiNa As String)

        ' 'FU' ist das Führungskennzeichen; das von der Prozess-Steuerung
        ' kommt
        ' 
        Dim path As String
        ' Finds the Name_GER text for the .3dm file in EEP_Auswahlpfad and leaves it in
        ' EEP_IniName. The ini path replaces the first ".3dm" in the path, so "D:\M\Haus.3dm"
        ' becomes "D:\M\Haus.ini". The first line starting with "Name_GER" goes to P14; if the
        ' file or that line is missing, BiNa is used instead and, when FU is "E", a message says
        ' so.
        Dim IniReader As System.IO.StreamReader
        Dim index As Short : Dim PruefIni As String = Nothing
        '
        ' ... zur Ermittlung der Ini-Datei .......................................................

        path = EEP_Auswahlpfad
        For index = 1 To Len(path)
            If Mid(path, index, 4) = ".3dm" Then
                Mid(path, index, 4) = ".ini"
                Exit For
            End If
        Next
        Try
            ' Prüfung, ob die Ini-Datei vorhanden ist
            If System.IO.File.Exists(path) = True Then
                GoTo INILESEN
            End If
        Catch ex As Exception
        End Try
        GoTo FEHLE

INILESEN:
        ' Ini-Datei öffnen und nach "Name_GER" durchsuchen
        IniReader = New System.IO.StreamReader(path, System.Text.Encoding.Default)
        Do While IniReader.Peek() > -1
            PruefIni = IniReader.ReadLine()
            If Mid(PruefIni, 1, 8) = "Name_GER" Then
                Call P14_IniNamenSeparieren(FU, PruefIni, BiNa)
                GoTo INIENDE
            End If
        Loop
        IniReader.Close()
        GoTo FEHLE

INIENDE:
        IniReader.Close()
        Exit Sub                                                   ' Subroutine und Prozess verlassen, alles OK

FEHLE:
        If FU = "E" Then
            System.Windows.Forms.MessageBox.Show("Ini-Datei des  Modells '" & BiNa & "' ist nicht vorhanden!" & " Der Modell-Name wird ersatzweise entsprechend der 3dm-Datei eingesetzt", _
                                                "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                                                MessageBoxDefaultButton.Button1)
        End If
        EEP_IniName = BiNa
    End Sub
    '
    Public Shared Sub P14_IniNamenSeparieren(ByVal FU As Char, ByVal IniSatz As String, ByVal BiNa As String)

        ' 'FU' ist das Führungskennzeichen; das von der Prozess-Steuerung
        ' kommt
        Dim i As Short = 1 : Dim NameText As String = Nothing
        ' Extracts the text between the first pair of double quotes (character code 34) in IniSatz
        ' into EEP_IniName: Name_GER="Haus Rot" gives Haus Rot. Without a closing quote the text
        ' runs to the end of the line. A line with no quote at all falls back to BiNa, with a
        ' message when FU is "E".
        Dim Zeichen As Byte
        Do
            Zeichen = Asc(Mid(IniSatz, i, 1))
            If Zeichen <> 34 Then
            Else
                i = i + 1
                Do
                    Try
                        NameText = NameText & Mid(IniSatz, i, 1)
                    Catch ex As Exception
                        ' An exception while reading a character records the whole line in
                        ' KlaerMod and falls back to BiNa without a message; KlaerMod grows by 10
                        ' when KlaerInd passes KlaerDim.
                        KlaerMod(KlaerInd) = "Fehlerhafter Ini-Satz /" & IniSatz
                        KlaerInd = KlaerInd + 1
                        If KlaerInd > KlaerDim Then
                            KlaerDim = KlaerDim + 10
                            ReDim Preserve KlaerMod(KlaerDim)
                        End If
                        GoTo REDU
                    End Try
                    i = i + 1
                    If i > Len(IniSatz) Then
                        GoTo NAMGEF
                    End If
                    Try
                        Zeichen = Asc(Mid(IniSatz, i, 1))
                    Catch ex As Exception
                        KlaerMod(KlaerInd) = "Fehlerhafter Ini-Satz /" & IniSatz
                        KlaerInd = KlaerInd + 1
                        If KlaerInd > KlaerDim Then
                            KlaerDim = KlaerDim + 10
                            ReDim Preserve KlaerMod(KlaerDim)
                        End If
                        GoTo REDU
                    End Try
                    If Zeichen = 34 Then
                        GoTo NAMGEF
                    End If
                Loop
            End If
            i = i + 1
        Loop While i <= Len(IniSatz)
        ' Hier FU abfragen..und Meldung ausgeben
        If FU = "E" Then
            System.Windows.Forms.MessageBox.Show("Ini-Datei des betreffenden Modells ist beschädigt!" & " Der Modell-Name wird ersatzweise entsprechend der 3dm-Datei eingesetzt", _
                                               "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                            MessageBoxDefaultButton.Button1)
        End If
REDU:
        EEP_IniName = BiNa : Exit Sub
NAMGEF:
        ' Namen gefunden - bislang OK ...
        EEP_IniName = NameText
    End Sub
    '
    Public Shared Sub P15_ModellKategorieFeststellen()
        ' Reads the bytes at offsets 0 to 28 and keeps the last one, leaving the loop right after
        ' the read at X_Nr 28. A file shorter than 29 bytes makes ReadByte throw
        ' EndOfStreamException, which is not caught here. Closing the BinaryReader also closes the
        ' FileStream.
        Dim EEP_ModellKat_Fs As System.IO.FileStream
        '   Es werden die ersten 29 Zeichen des .3dm-Modells eingelesen.
        '   Das 29. Zeichen enthält den Kat-Wert.
        EEP_ModellKat_Fs = New System.IO.FileStream(EEP_Auswahlpfad, IO.FileMode.Open, IO.FileAccess.Read)
        Dim EEP_ModellKat_Br = New System.IO.BinaryReader(EEP_ModellKat_Fs)
        Dim X_Byte As Byte : Dim X_Nr As Short = 0
        Do
            X_Byte = EEP_ModellKat_Br.ReadByte()
            If X_Nr = 28 Then Exit Do
            X_Nr = X_Nr + 1
        Loop Until X_Nr > 28
        EEP_ModellKat = X_Byte           ' 29. Zeichen enthält die Modellkategorienummer
        EEP_ModellKat_Br.Close()

    End Sub
    '
    Public Shared Sub P16_ZielOrdnerAutomatik()
        ' Collects in the ZiOrd arrays every ModZuord row whose key is a prefix of the model's
        ' folder below the resource root, one candidate per distinct catalogue path. The folder
        ' part follows the first "\" after the first "Resourcen" in EEP_ModellOrdner:
        ' "D:\X\Resourcen.Unp\Gleise\Strasse" gives "Gleise\Strasse", which a key "Gleise"
        ' matches. P07 must have loaded the MoZu arrays first.
        Dim EEP_Modell2 As String = Nothing : Dim i, x, y, z, p As Short : Dim Länge_Mod As Byte
        Dim ModOrdner As String
        ' ZiOrd_Ind is reset, but the arrays keep their size and old contents, so only indexes
        ' below the new count are valid.
        ZiOrd_Ind = 0
        ModOrdner = Trim(EEP_ModellOrdner)
        '
        ' Ermittlung des EEP-Ziel-Resourcenordners für die Modell-Ablage (Modell-Kennung)...........
        ' Die Varianten sind:
        '   1. "...... \EEP8\Resourcen.Unp\xxxxxxxxxx.3dm
        '   2. "...... \EEP8\Resourcen.Unp\XXXX\xxxxxxxxxx.3dm
        '   3. "...... \EEP8\Resourcen.Unp\XXXX\YYYY\xxxxxxxxxx.3dm  usw
        '
        ' Durchsuche, ob Resourcen oder Resourcen.Unp als Zeichenkette
        For x = 1 To Len(ModOrdner)
            If Mid(ModOrdner, x, 9) = "Resourcen" Then Exit For
        Next
        ' Ab hier Rest von Zeichenkette ermitteln
        For y = x To Len(ModOrdner)
            If Mid(ModOrdner, y, 1) = "\" Then Exit For
        Next
        ' Den verbliebenen Rest übernehmen.......
        For z = (y + 1) To Len(ModOrdner)
            EEP_Modell2 = EEP_Modell2 & Mid(ModOrdner, z, 1)
        Next
        '
        ' Die Modell-Kennung (EEP_Modell2) in Abgleich mit Modell-Zuordnungs-Tabelle................
        i = 0
        Do
            Länge_Mod = Len(MoZuEEP(i))
            If Mid(EEP_Modell2, 1, Länge_Mod) = MoZuEEP(i) Then
                '
                ' Überprüfung, ob MoZuRes(i) in der Katalogtabelle ZiOrdPfad bereits eingetragen ist.
                For p = 0 To ZiOrd_Ind - 1
                    ' A row whose catalogue path is already listed is skipped, so two keys
                    ' pointing at one folder yield one candidate, and the row met first keeps its
                    ' category and addition.
                    If MoZuRes(i) = ZiOrdPfad(p) Then
                        GoTo DubKat
                    End If
                Next p
                ' Es wurde kein Dublikat in ZiOrdPfad gefunden......
                If ZiOrd_Ind > ZiOrd_Dim Then
                    ZiOrd_Dim = ZiOrd_Dim + 5
                    ReDim Preserve ZiOrdKat(ZiOrd_Dim)
                    ReDim Preserve ZiOrdErg(ZiOrd_Dim)
                    ReDim Preserve ZiOrdPfad(ZiOrd_Dim)
                End If
                '   Selektierte Regelsätze für Katalogzuordnung übernehmen (ggf. mehrere)
                ZiOrdKat(ZiOrd_Ind) = MoZuKat(i)
                ZiOrdErg(ZiOrd_Ind) = MoZuFil(i)
                ZiOrdPfad(ZiOrd_Ind) = MoZuRes(i)
                ZiOrd_Ind = ZiOrd_Ind + 1
            End If
DubKat:
            i = i + 1
        Loop While i < MoZu_Ind
    End Sub


    Public Shared Sub P17_ZielOrdnerBestimmen(ByVal BiNa As String)

        ' Einstiegs-Prüfung( OK) und Ermitteln des Modell-Ablage-Kenners .......................
        Dim ErgFile As String = Nothing : Dim k As Short : Dim Rc As Boolean = False : Dim p As Short
        ' Sets ResuEx_ModellOrdner for picture BiNa from P16's candidates. With exactly one
        ' candidate it is taken directly. Otherwise the picture's category is looked up by file
        ' name in BildName, then by ini name in BildIniBi, and the first candidate with that
        ' category wins if it has no addition or P18 finds its addition in BiNa; if none wins, the
        ' first candidate stays and a hint is shown while KzZuordFehl is False.
        If ZiOrd_Ind = 1 Then
            ResuEx_ModellOrdner = Pfad_ResuEx & "Katalog\" & ZiOrdPfad(0)
        Else
            ' Ermitteln der Modell-Kategorie der abzulegenden Bilddatei
            For k = 0 To Bild_Ind - 1
                If BiNa = BildName(k) Then
                    ' The category is formatted with two digits, 5 giving "05", to match the
                    ' two-character ZiOrdKat codes from columns 61-62. If BiNa is in neither list,
                    ' ErgFile stays Nothing.
                    ErgFile = BildModKat(k).ToString("00")
                    GoTo Treffer1
                End If
            Next

            For k = 0 To Bild_Ind - 1
                If BiNa = BildIniBi(k) Then
                    ErgFile = BildModKat(k).ToString("00")
                    GoTo Treffer1
                End If
            Next
Treffer1:

            ' The first candidate is set as the default, so each way out below leaves a folder in
            ' ResuEx_ModellOrdner.
            ResuEx_ModellOrdner = Pfad_ResuEx & "Katalog\" & ZiOrdPfad(0)

            For p = 0 To ZiOrd_Ind - 1    ' p ist einer von mehreren möglichen gefundenen Katalog-Ordnern.
                If ErgFile = ZiOrdKat(p) Then                               ' Gefiltert nur bei passender Modell-Katalog-Zuordnung.
                    ' A row with no addition accepts any picture of its category; rows with one
                    ' need P18 to find it in BiNa.
                    If ZiOrdErg(p) = Nothing Then                           ' Bei leerer Ergänzung
                        ResuEx_ModellOrdner = Pfad_ResuEx & "Katalog\" & ZiOrdPfad(p)
                        Exit Sub
                    End If
                    Call P18_ErgänzungPruefen(BiNa, ZiOrdErg(p), Rc)
                    If Rc = True Then
                        ResuEx_ModellOrdner = Pfad_ResuEx & "Katalog\" & ZiOrdPfad(p)
                        Exit Sub
                    End If
                End If
            Next p
            '
            ' Kein passender Ordner gefunden: Ablage im ersten Ordner, einmaliger Hinweis
            If KzZuordFehl = True Then Exit Sub
            ' Reached only when no candidate fits both category and addition; after the hint
            ' KzZuordFehl is True, so later misses stay silent.
            MessageBox.Show("ResuEx hat bei der Zuordnung" _
                    & " mindestens eines Modell-Bildes möglicherweise nicht den richtigen Ziel-Ordner ermittelt und das Bild für das Modell " _
                    & BiNa _
                    & " in den Ordner " _
                    & ZiOrdPfad(0) _
                    & " eingefügt. Bitte prüfen Sie nach Beendigung des Übernahme-Prozesses den Inhalt dieses Ordners. Gegebenfalls können" _
                    & " Sie fälschlich eingefügte Modelle mittels der Funktion " _
                    & " 'Bildbearbeitung - Katalog-Ordner zurücksetzen' entfernen. Nach erneuter Modell-Übernahme wird aller Wahrscheinlichkeit " _
                    & "nach der Fehler nicht mehr auftreten. " _
                    , "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                    MessageBoxDefaultButton.Button1)
            KzZuordFehl = True
        End If

    End Sub
    '
    '   Prüfungs-Routine, ob die Ergänzung Erg im Modellnamen enthalten ist.
    '
    Public Shared Sub P18_ErgänzungPruefen(ByVal BiNa As String, ByVal Erg As String, ByRef Rc As Boolean)
        ' Sets Rc True when Erg occurs anywhere in BiNa, by sliding a window of Len(Erg)
        ' characters from each position: BiNa "Haus_Rot" with Erg "_Rot" matches at position 5. An
        ' empty BiNa gives False.
        Dim erglen As Byte : Dim i As Short
        Rc = False
        erglen = Len(Erg)
        ' Erg = Ergänzungszeichenkette
        For i = 1 To Len(BiNa)
            If (Mid(BiNa, i, erglen) = Erg) Then
                Rc = True
                Exit For
            End If
        Next
    End Sub
    '   END Ermittle Modell-Ablagen-Ordner
    '
    Public Shared Sub P20_RessUnpStrukuren()
        ' Lists every folder below Pfad_EEP_Unp, at any depth, into EEP_ReUpOrdner as paths
        ' relative to it, level by level. The first phase stores the top-level names; the second
        ' expands each stored entry from x to n - 1 and appends "parent\child". w holds the index
        ' of the first entry added in the current pass and becomes the start of the next; a pass
        ' that adds nothing leaves w at 0 and ends the walk.
        Dim UnpVerz As DirectoryInfo
        ' Das Verzeichnis EEP_ReUpOrdner muss alle relevanten Unterverzeichnisse enthalten
        UnpVerz = New DirectoryInfo(Pfad_EEP_Unp)
        Try
            MyOrdner = UnpVerz.GetDirectories()
        Catch ex As Exception
            GoTo Verzreduzier
        End Try

        ' A missing, unreadable or empty Resourcen.Unp ends at Verzreduzier, which shows a hint
        ' and sets the shared KzFehler.
        If MyOrdner.Length = 0 Then
        Else
            x = 0
            Do
                Try
                    OrdnerName = MyOrdner(x).Name
                Catch ex As Exception
                    GoTo Cont1
                End Try

                ' Verzeichnis muss in EEP_ReUpOrdner erfasst werden
                EEP_ReUpOrdner(EEP_ReUpInd) = OrdnerName
                EEP_ReUpInd = EEP_ReUpInd + 1
                If EEP_ReUpInd > EEP_ReUpDim Then
                    EEP_ReUpDim = EEP_ReUpDim + 10
                    ReDim Preserve EEP_ReUpOrdner(EEP_ReUpDim)
                End If
Cont1:
                x = x + 1
            Loop Until x >= MyOrdner.Length
            GoTo conttt2
        End If
Verzreduzier:
        MessageBox.Show("Das Verzeichnis Resourcen.unp ist nicht vorhanden oder leer" _
               , "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                                              MessageBoxDefaultButton.Button1)
        KzFehler = True
        Exit Sub
        ' ... die entsprechenden Unterverzeichnisse einlesen und erfassen
conttt2:
        ' n takes the number of top-level entries and the expansion starts at index 0, so the walk
        ' needs EEP_ReUpInd to be 0 at entry, as the table is not cleared here. Example: top
        ' folders A and B, A holding A1 and A2, A1 holding X, give A, B, A\A1, A\A2, A\A1\X.
        n = x : x = 0 : y = 0
Redo1:
        Dim z As DirectoryInfo
        z = New DirectoryInfo(Pfad_EEP_Unp & "\" & EEP_ReUpOrdner(x))

        Try
            MyOrdner = z.GetDirectories()
        Catch ex As Exception
            GoTo REDU2
        End Try

        If MyOrdner.Length = 0 Then
            GoTo REDU2                                              ' Kein Verzeichnisindex in diesem Verzeichnis
        End If
redo2:
        Try
            OrdnerName = MyOrdner(y).Name
        Catch ex As Exception
            GoTo REDU2
        End Try

        '       Verzeichnis muss in EEP_ReUpOrdner erfasst werden
        If w = 0 Then
            ' w = 0 means nothing has been added in this pass yet; 0 works as the marker because
            ' index 0 always holds a top-level folder.
            w = EEP_ReUpInd
        End If
        EEP_ReUpOrdner(EEP_ReUpInd) = EEP_ReUpOrdner(x) & "\" & OrdnerName
        EEP_ReUpInd = EEP_ReUpInd + 1
        If EEP_ReUpInd > EEP_ReUpDim Then
            EEP_ReUpDim = EEP_ReUpDim + 10
            ReDim Preserve EEP_ReUpOrdner(EEP_ReUpDim)
        End If

        y = y + 1
        If y < MyOrdner.Length Then GoTo redo2
        '       Wurden Subdir. für die Vorgänger-Sätze ermittelt? Wenn ja, nächste Ebene abarbeiten

REDU2:
        x = x + 1
        y = 0
        If x < n Then
            GoTo Redo1
        End If

        ' x, y, n and w are shared fields that P21 also uses, so the two walks must not run
        ' interleaved; w is back at 0 when a walk ends normally.
        If Not w = 0 Then
            x = w : w = 0 : n = EEP_ReUpInd : y = 0
            GoTo Redo1
        End If

    End Sub
    '   End P20_Resso....
    '
    Public Shared Sub P21_RessStrukuren()
        ' Same level-by-level walk as P20, over Pfad_EEP into EEP_RessOrdner, with the same shared
        ' cursors and the same need for EEP_RessInd to be 0 at entry.
        Dim RessVerz As DirectoryInfo

        RessVerz = New DirectoryInfo(Pfad_EEP)
        Try
            MyOrdner = RessVerz.GetDirectories()
        Catch ex As Exception
            GoTo Verzreduzier
        End Try

        If MyOrdner.Length = 0 Then
        Else
            x = 0
            Do
                Try
                    OrdnerName = MyOrdner(x).Name
                Catch ex As Exception
                    GoTo Cont1
                End Try

                ' Verzeichnis muss in EEP_RessOrdner erfasst werden
                EEP_RessOrdner(EEP_RessInd) = OrdnerName
                EEP_RessInd = EEP_RessInd + 1
                If EEP_RessInd > EEP_RessDim Then
                    EEP_RessDim = EEP_RessDim + 10
                    ReDim Preserve EEP_RessOrdner(EEP_RessDim)
                End If
Cont1:
                x = x + 1
            Loop Until x >= MyOrdner.Length
            GoTo conttt2
        End If
Verzreduzier:
        ' Shows the hint and sets the shared KzFehler when Resourcen is missing, unreadable or has
        ' no subfolders.
        MessageBox.Show("Das Verzeichnis Resourcen ist nicht vorhanden oder leer" _
                , "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                MessageBoxDefaultButton.Button1)
        KzFehler = True
        Exit Sub
        ' ... die entsprechenden Unterverzeichnisse einlesen und erfassen
conttt2:
        n = x : x = 0 : y = 0
Redo1:
        Dim z As DirectoryInfo
        z = New DirectoryInfo(Pfad_EEP & "\" & EEP_RessOrdner(x))

        Try
            MyOrdner = z.GetDirectories()
        Catch ex As Exception
            GoTo REDU2
        End Try

        If MyOrdner.Length = 0 Then
            GoTo REDU2                                              ' Kein Verzeichnisindex in diesem Verzeichnis
        End If
redo2:
        Try
            OrdnerName = MyOrdner(y).Name
        Catch ex As Exception
            GoTo REDU2
        End Try

        '       Verzeichnis muss in EEP_RessOrdner erfasst werden
        If w = 0 Then
            w = EEP_RessInd
        End If
        EEP_RessOrdner(EEP_RessInd) = EEP_RessOrdner(x) & "\" & OrdnerName
        EEP_RessInd = EEP_RessInd + 1
        If EEP_RessInd > EEP_RessDim Then
            EEP_RessDim = EEP_RessDim + 10
            ReDim Preserve EEP_RessOrdner(EEP_RessDim)
        End If

        y = y + 1
        If y < MyOrdner.Length Then GoTo redo2
        ' Wurden Subdir. für die Vorgänger-Sätze ermittelt? Wenn ja, nächste Ebene abarbeiten

REDU2:
        x = x + 1
        y = 0
        If x < n Then
            GoTo Redo1
        End If

        If Not w = 0 Then
            ' The next level starts at the first entry added in this pass and ends at the current
            ' count.
            x = w : w = 0 : n = EEP_RessInd : y = 0
            GoTo Redo1
        End If
    End Sub
    '   Ende P21_--- EEP-Res...Struk...

    Public Shared Sub P80_FSCodeErmitteln(ByRef CIDA As String)
        ' Builds CIDSLG and returns in CIDA the system text CIDS1 XORed through P81. CIDS1 joins
        ' the hexadecimal hash codes of OS, drive, user and processor properties and ends with the
        ' hash of everything before it. String hash codes are not guaranteed to stay the same
        ' across .NET versions or between 32- and 64-bit processes, so the result can change with
        ' the runtime on the same machine.
        Dim CIDS1 As String : Dim CIDS2 As String
        CIDS1 = "" : CIDS2 = ""

        ' Aufbau des Strings 1
        ' ... Systemeigenschaften mit Abschlußkennung ...............CIDS1.....
        CIDS1 = CIDS1 + Hex(My.Computer.Info.OSFullName.GetHashCode())          'OS-Name
        ' Hex writes negative hash codes as eight two's-complement digits and positive ones
        ' without leading zeros, -1 giving "FFFFFFFF" and 255 giving "FF", so the parts have no
        ' fixed width.
        CIDS1 = CIDS1 + Hex(My.Computer.Info.OSPlatform.GetHashCode())          'OS-Plattform
        CIDS1 = CIDS1 + Hex(My.Computer.Info.InstalledUICulture.GetHashCode())  'OS-Sprache
        CIDS1 = CIDS1 + Hex(My.Computer.Info.OSVersion.GetHashCode())         'OS-Version
        CIDS1 = CIDS1 + Hex(My.Computer.FileSystem.GetDriveInfo(Environ("SYSTEMDRIVE")).TotalSize.GetHashCode()) 'Systemplattengröße
        CIDS1 = CIDS1 + Hex(My.User.Name.GetHashCode())               'User-Name
        CIDS1 = CIDS1 + Hex(My.User.CurrentPrincipal.Identity.Name.GetHashCode())  'User-Identity
        ' A Boolean hash code is 1 for True and 0 for False, so this adds "1" or "0".
        CIDS1 = CIDS1 + Hex(My.User.IsAuthenticated.GetHashCode())               'Anmeldestatus
        CIDS1 = CIDS1 + Hex(Environ("SYSTEMROOT").GetHashCode) ' Dir. auf Systemplatte
        CIDS1 = CIDS1 + Hex(Environ("NUMBER_OF_PROCESSORS").GetHashCode)  ' Prozessoranzahl


        CIDS1 = CIDS1 + Hex(Environ("PROCESSOR_ARCHITECTURE").GetHashCode) ' Prozessorarchitektur
        CIDS1 = CIDS1 + Hex(CIDS1.GetHashCode)           ' Abschluss -CIDS1


        ' Aufbau des Schlüssel-Strings....
        CIDSLG = Mid(CIDSL1, 1, 1) & Mid(CIDSL1, 3, 1) _
                           & Mid(CIDSL1, 5, 1) _
                        & Mid(CIDSL1, 7, 1) _
                       & Mid(CIDSL1, 9, 1) _
                       & Mid(CIDSL1, 11, 1) _
                       & "PKX180180" _
                       & Mid(CIDSL2, 1, 1) _
                       & Mid(CIDSL2, 3, 1) _
                       & Mid(CIDSL2, 5, 1) _
                       & Mid(CIDSL2, 7, 1) _
                       & Mid(CIDSL2, 9, 1) _
                       & Mid(CIDSL2, 11, 1)
        ' CIDSLG is six characters from the odd positions 1 to 11 of CIDSL1, a fixed
        ' nine-character literal and six from CIDSL2, 21 in all, which matches the cycle length of
        ' P81 and P83. If CIDSL1 or CIDSL2 has fewer than 11 characters, CIDSLG is shorter, and
        ' Asc of an empty Mid in P81 can throw ArgumentException.
        Call P81_Verschluesseln(CIDS1, CIDS2)
        CIDA = CIDS2
    End Sub
    '
    Public Shared Sub P81_Verschluesseln(ByVal q As String, ByRef z As String)
        ' XORs each character code of q with the matching character of CIDSLG, restarting the key
        ' after 21 characters, and returns the result in z. Example: "A" (65) with key "1" (49)
        ' gives 112, "p". XOR undoes itself, so running the result through again with the same
        ' CIDSLG restores q.
        Dim i, c2, c3 As Byte
        Dim c1 As Short
        i = 1 : z = ""
        For c1 = 1 To Len(q)
            c2 = Asc(Mid(q, c1, 1)) : c3 = Asc(Mid(CIDSLG, i, 1))
            c2 = c2 Xor c3
            z = z & Chr(c2)
            i = i + 1
            If i > 21 Then i = 1
        Next
    End Sub
    '
    Public Shared Sub P82_MailTextErstellen(ByVal Lizenz As String, ByVal Geraet As Char, _
                                 ByVal LizKennung As String, ByVal Vorname As String, ByVal FamName As String, ByVal MailAdr As String, ByVal CIDA As String, ByRef MailTxt As String)
        ' Builds a text of seven fields, each ended by "#": the odd characters 1 to 11 of Lizenz,
        ' the code of Geraet, then LizKennung, Vorname, FamName and MailAdr, and finally CIDA. All
        ' but Geraet and CIDA are XORed through P81 first; all fields go out as hexadecimal.
        Dim c1 As Byte
        Dim Hex1 As String : Dim Wic As String = ""
        Dim CIDA_exp As String = ""  ' Satz verschlüsselt zur Kontrolle
        Dim i As Short
        MailTxt = ""
        Wic = Mid(Lizenz, 1, 1) _
            & Mid(Lizenz, 3, 1) _
            & Mid(Lizenz, 5, 1) _
            & Mid(Lizenz, 7, 1) _
            & Mid(Lizenz, 9, 1) _
            & Mid(Lizenz, 11, 1)
        ' Ermittlung des Kontroll-Strings CIDA_Exp
        Call P81_Verschluesseln(Wic, CIDA_exp)
        '                                                                     TEIL A
        For i = 1 To Len(CIDA_exp)
            c1 = Asc(Mid(CIDA_exp, i, 1))
            Hex1 = Hex(c1)
            ' Each byte is padded to two hex digits, 10 becoming "0A", so a field of n characters
            ' gives 2n digits.
            If Len(Hex1) < 2 Then Hex1 = "0" & Hex1
            MailTxt = MailTxt & Hex1
        Next
        MailTxt = MailTxt & "#"
        ' Bestandteile der Geräte/Lizenz-Bindung aufbauen .............................TEIL B
        c1 = Asc(Geraet)
        ' The Geraet code is not padded: a code below 16 gives a single digit.
        Hex1 = Hex(c1)
        MailTxt = MailTxt & Hex1
        MailTxt = MailTxt & "#"
        ' Lizenzkennung verschlüsselt anfügen ... ..............TEIL C
        Call P81_Verschluesseln(LizKennung, CIDA_exp)
        For i = 1 To Len(CIDA_exp)
            c1 = Asc(Mid(CIDA_exp, i, 1))
            Hex1 = Hex(c1)
            If Len(Hex1) < 2 Then Hex1 = "0" & Hex1
            MailTxt = MailTxt & Hex1
        Next
        MailTxt = MailTxt & "#"
        '
        ' Mailtext aufbauen Spezifikationen des Members ------- ............TEIL D
        ' ... VorName.................................
        Call P81_Verschluesseln(Vorname, CIDA_exp)
        For i = 1 To Len(CIDA_exp)
            c1 = Asc(Mid(CIDA_exp, i, 1))
            Hex1 = Hex(c1)
            If Len(Hex1) < 2 Then Hex1 = "0" & Hex1
            MailTxt = MailTxt & Hex1
        Next
        MailTxt = MailTxt & "#"
        '
        ' ... Nachname............................
        Call P81_Verschluesseln(FamName, CIDA_exp)
        For i = 1 To Len(CIDA_exp)
            c1 = Asc(Mid(CIDA_exp, i, 1))
            Hex1 = Hex(c1)
            If Len(Hex1) < 2 Then Hex1 = "0" & Hex1
            MailTxt = MailTxt & Hex1
        Next
        MailTxt = MailTxt & "#"
        '
        ' ... Mailadresse...
        Call P81_Verschluesseln(MailAdr, CIDA_exp)
        For i = 1 To Len(CIDA_exp)
            c1 = Asc(Mid(CIDA_exp, i, 1))
            Hex1 = Hex(c1)
            If Len(Hex1) < 2 Then Hex1 = "0" & Hex1
            MailTxt = MailTxt & Hex1
        Next
        MailTxt = MailTxt & "#"
        ' ....F.S.Code................................................
        For i = 1 To Len(CIDA)
            c1 = Asc(Mid(CIDA, i, 1))
            Hex1 = Hex(c1)
            If Len(Hex1) < 2 Then Hex1 = "0" & Hex1
            MailTxt = MailTxt & Hex1
        Next
        MailTxt = MailTxt & "#"
    End Sub
    '
    Public Shared Sub P83_CID(ByRef CIDA As String)

        ' Builds the same CIDS1 as P80 and XORs it with CIDSLG on the same 21-character cycle, but
        ' returns two-digit hex instead of raw characters; for the same CIDSLG its CIDA is P80's
        ' result written as hex. CIDSLG must already be built, e.g. by P80.
        Dim CIDS1 As String : Dim CIDS2 As String : Dim c1, c2 As Byte : Dim i As Short : Dim l As Byte
        '
        CIDS1 = "" : CIDS2 = "" : l = 1
        ' Aufbau des Strings 1
        ' ... Systemeigenschaften mit Abschlußkennung ...............CIDS1.....
        '
        ' Tab der Systemeigenschaften ......................................................................
        CIDS1 = CIDS1 + Hex(My.Computer.Info.OSFullName.GetHashCode())          'OS-Name
        CIDS1 = CIDS1 + Hex(My.Computer.Info.OSPlatform.GetHashCode())          'OS-Plattform
        CIDS1 = CIDS1 + Hex(My.Computer.Info.InstalledUICulture.GetHashCode())  'OS-Sprache
        CIDS1 = CIDS1 + Hex(My.Computer.Info.OSVersion.GetHashCode())         'OS-Version
        CIDS1 = CIDS1 + Hex(My.Computer.FileSystem.GetDriveInfo(Environ("SYSTEMDRIVE")).TotalSize.GetHashCode()) 'Systemplattengröße
        CIDS1 = CIDS1 + Hex(My.User.Name.GetHashCode())               'User-Name
        CIDS1 = CIDS1 + Hex(My.User.CurrentPrincipal.Identity.Name.GetHashCode())  'User-Identity
        CIDS1 = CIDS1 + Hex(My.User.IsAuthenticated.GetHashCode())               'Anmeldestatus
        CIDS1 = CIDS1 + Hex(Environ("SYSTEMROOT").GetHashCode) ' Dir. auf Systemplatte
        CIDS1 = CIDS1 + Hex(Environ("NUMBER_OF_PROCESSORS").GetHashCode)  ' Prozessoranzahl


        CIDS1 = CIDS1 + Hex(Environ("PROCESSOR_ARCHITECTURE").GetHashCode) ' Prozessorarchitektur
        CIDS1 = CIDS1 + Hex(CIDS1.GetHashCode)           ' Abschluss -CIDS1

        ' Verschlüsselung von CIDS1 ........................................................ 

        For i = 1 To Len(CIDS1)
            c1 = Asc(Mid(CIDS1, i, 1))
            c2 = Asc(Mid(CIDSLG, l, 1))
            c1 = c1 Xor c2
            CIDS2 = CIDS2 + Chr(c1)
            l = l + 1
            If l > 21 Then
                l = 1
            End If
        Next
        ' Hexdump in CIDA einsetzen
        l = 1
        CIDA = ""
        For i = 1 To Len(CIDS2)
            c1 = Asc(Mid(CIDS2, i, 1))
            ' CIDS1 is reused here as scratch space for each hex pair.
            CIDS1 = Hex(c1)
            If Len(CIDS1) < 2 Then CIDS1 = "0" & CIDS1
            CIDA = CIDA & CIDS1
        Next
    End Sub


    Public Shared Sub P92_TextHandbuchReaderFehlt()
        ' Same message as P03: kind "E", code E-K00-P9200.
        Call P98_FehlerBehandlungGrundstellen()
        Fehl_Art = "E"
        Fehl_Code = "E-K00-P9200"
        Call P99_FehlerBehandlung()
    End Sub
    '
    ' ##################### Diverses "Kleinkram"
    '
    '   Parameter...
    Public Shared Sub P93_ParmSeparieren(ByRef Parmsatz As String, ByRef Parameter As String, ByRef ParmInhalt As String)

        ' Übergabeparameter: Parmsatz (kann lang und kurz sein)
        ' Rückgabeparameter: Parameter bzw. Keyword und Wert ParmInhalt (Text)

        Dim Wert As String = "                    "
        ' Splits a line "key=value" into Parameter and ParmInhalt: "Bildformat=JPG" gives
        ' "Bildformat" and "JPG". The key ends at the first "=" or at two blanks in a row and is
        ' collected in a 20-character blank buffer; the value starts after the "=", ends at two
        ' blanks or the line end, goes into a 250-character buffer, and both are right-trimmed.
        Dim i, p, q As Short
        i = 1

        ' The scan stops one short of the last character, and i ends at the position where it
        ' stopped, which the second loop resumes from. An empty line gives empty results.
        For p = 1 To Len(Parmsatz) - 1
            If Mid(Parmsatz, p, 1) = "=" Or Mid(Parmsatz, p, 2) = "  " Then
                Exit For
            End If
            Mid(Wert, i, 1) = Mid(Parmsatz, p, 1)
            i = i + 1
        Next
        Parameter = RTrim(Wert)

        ' A line without "=" never resets Wert, so ParmInhalt returns the same text as Parameter.
        For p = i To Len(Parmsatz) - 1
            If Mid(Parmsatz, p, 1) = "=" Then
                Wert = " "
                Wert = Wert.PadRight(250)
                i = 1
                For q = p + 1 To Len(Parmsatz)
                    If Mid(Parmsatz, q, 2) = "  " Then
                        Exit For
                    End If
                    Mid(Wert, i, 1) = Mid(Parmsatz, q, 1)
                    i = i + 1
                Next
                GoTo closlp
            End If
        Next
closlp:
        ' Die Rückgabeparameter
        ParmInhalt = RTrim(Wert)
    End Sub

    Public Shared Sub P94_ParameterSpeichern()
        ' Rewrites Parameter.txt from the current fields in the key=value form that P01 and P93
        ' read back; FileMode.Create replaces any earlier content. Booleans are written as True or
        ' False and the Byte fields as plain numbers.
        Dim fs As New FileStream(Pfad_ResuEx & "Einstellungen\Parameter.txt", FileMode.Create)
        '
        Dim sw As New StreamWriter(fs)
        ' Mid(BildFormat, 2, 3) drops the leading dot that P01 added, ".JPG" becoming "JPG"; only
        ' three letters are kept.
        sw.WriteLine("Bildformat=" & Mid(BildFormat, 2, 3))
        sw.WriteLine("StandardLW=" & Standard_LW)
        sw.WriteLine("KzAusschl1=" & KzAusschl1)
        sw.WriteLine("KzAusschl2=" & KzAusschl2)
        sw.WriteLine("KzModGrp=" & KzModGrp)
        sw.WriteLine("KzSleep1=" & KzSleep1.ToString("0"))
        sw.WriteLine("KzSleep2=" & KzSleep2.ToString("0"))
        sw.WriteLine("Bildausschnitt=" & Bildausschnitt.ToString("0"))
        sw.WriteLine("HiGruFarbe=" & HiGruFarbe.ToString("0"))
        ' The Directory line is written only when EEP_Directory is set, so without it P01 goes on
        ' using Standard_LW.
        If EEP_Directory <> Nothing Then
            sw.WriteLine("Directory=" & EEP_Directory)
        End If
        sw.Close()
    End Sub

    Public Shared Sub P95_TempDateiAufräumen()
        ' Temp-Ordner aufräumen und von allfällig vorhandenen Dateien säubern
        Dim ZielDat As String = Nothing : Dim MyOrdner As DirectoryInfo
        ' Makes sure Pfad_ResuEx\Temp exists and deletes each file directly in it; subfolders are
        ' left alone and a file that cannot be deleted is skipped silently. The local MyOrdner
        ' hides the shared field, so the walk state of P20 and P21 is not touched.
        Dim BildInfo As FileInfo() : Dim x As Short
        If System.IO.Directory.Exists(Pfad_ResuEx & "Temp") Then
        Else
            My.Computer.FileSystem.CreateDirectory(Pfad_ResuEx & "Temp")
        End If
        MyOrdner = New DirectoryInfo(Pfad_ResuEx & "Temp" & "\")
        BildInfo = Nothing

        BildInfo = MyOrdner.GetFiles()
        If BildInfo.Length = 0 Then Exit Sub

        For x = 0 To BildInfo.Length - 1
            ZielDat = Pfad_ResuEx & "Temp" & "\" & BildInfo(x).Name
            Try
                If System.IO.File.Exists(ZielDat) = True Then
                    My.Computer.FileSystem.DeleteFile(ZielDat)
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub
    '   End Subroutine Temp-Datei aufräumen

    Public Shared Sub P96_BlanksEntfernen(ByVal q As String, ByRef z As String)
        ' ... um die Prozedur aufzurufen: P96_BlanksEntfernen(Quelle, Ziel)
        Dim p1, p2, q1 As Byte
        ' Copies q without blanks into the 65-character buffer y, then into z with each ß written
        ' as SS, and trims z: "LOK BRß" gives "LOKBRSS". A blank or empty q is returned unchanged
        ' and untrimmed. An exception in either copy loop records q in KlaerMod and leaves z with
        ' what was copied so far.
        Dim y = "                                                                 "
        q1 = 1
        z = "                                                                 "

        ' Leerstr. aus Bildnamen löschen und die Satzlänge der Tabellenfelder nicht überschreiten
        If Len(Trim(q)) = 0 Then
            z = q
            Exit Sub
        End If
        ' Blanks entfernen durch Kopie in neues Array
        Try            ' nachträglich Try eingesetzt, um Umlaute zu erwischen.
            For p1 = 1 To Len(q)
                If Mid(q, p1, 1) <> " " Then
                    Mid(y, q1, 1) = Mid(q, p1, 1)
                    q1 = q1 + 1
                End If
            Next
            ' Ende Blanks entfernen

            ' Umwandlung von "ß" mit nur einem Zeichen in "SS" mit 2 Zeichen (für Vergleichszwecke erforderlich)
            q1 = 1
            ' The loop runs to the trimmed length of q, which covers every character kept in y;
            ' the extra positions it reads are blanks that the final Trim removes.
            For p2 = 1 To Len(Trim(q))
                If Mid(y, p2, 1) = "ß" Then
                    Mid(z, q1, 2) = "SS"
                    q1 = q1 + 2
                Else
                    Mid(z, q1, 1) = Mid(y, p2, 1)
                    q1 = q1 + 1
                End If
            Next
        Catch
            ' KlärMod-Tabelle (KlaerMod(KlaerInd)) ergänzen,
            ' und deren Namensergänzung dem Anwender anzeigen.
            KlaerMod(KlaerInd) = "Unbekannt /" & q & ".ini"
            KlaerInd = KlaerInd + 1
            If KlaerInd > KlaerDim Then
                KlaerDim = KlaerDim + 10
                ReDim Preserve KlaerMod(KlaerDim)
            End If
        End Try
        z = Trim(z)
    End Sub

    Public Shared Sub P98_FehlerBehandlungGrundstellen()
        ' Zur Initialisierung der parameter-Felder
        Fehl_Detail = False                                 '   Kein Detail (Haupt-Text) --
        ' Resets only the detail flag, the first insert and the three button flags and texts;
        ' Fehl_Art, Fehl_Code, the other inserts and the Fehl_Ret answers keep their values, so
        ' each caller sets kind and code after this call.
        Fehl_Inserts(0) = Nothing
        Fehl_KzOpt1 = False                                 '   Button 1 unterdrückt     --
        Fehl_TextOpt1 = Nothing
        Fehl_KzOpt2 = False                                 '   Button 2 unterdrückt     --
        Fehl_TextOpt2 = Nothing
        Fehl_KzOpt3 = False                                 '   Button 3 unterdrückt     --
        Fehl_TextOpt3 = Nothing
    End Sub
    '
    Public Shared Sub P99_FehlerBehandlung()
        ' Opens Form2 modally and returns only after it closes; the callers here fill the Fehl_
        ' fields between P98 and this call.
        Dim myForm2 As New Form2
        myForm2.ShowDialog()
    End Sub

End Class
