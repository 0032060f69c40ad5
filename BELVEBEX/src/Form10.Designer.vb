<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form10
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ampeln")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Anlagen-Startsignale")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bahnübergänge")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Formsignale")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Haltestellen")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Halte-Tafeln")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Lichtsignale")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Strab-Signale")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Signale", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9})
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("EEP7 Standard")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("EEP7 Gleisschotter")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("EEP7 Zubehör")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Acker")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Andere")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Beton und Platten")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Blumen")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Erde")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Feld- und Gehwege ")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Felsen")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gras")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Laubfall")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Moor")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pflastersteine")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sand")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schnell und Eis")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schüttgut")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Steine")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Straßen")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Wald")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Wasser")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Oberflächen ", New System.Windows.Forms.TreeNode() {TreeNode11, TreeNode12, TreeNode13, TreeNode14, TreeNode15, TreeNode16, TreeNode17, TreeNode18, TreeNode19, TreeNode20, TreeNode21, TreeNode22, TreeNode23, TreeNode24, TreeNode25, TreeNode26, TreeNode27, TreeNode28, TreeNode29, TreeNode30, TreeNode31, TreeNode32})
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Menschen")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tiere")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fauna", New System.Windows.Forms.TreeNode() {TreeNode34, TreeNode35})
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gräser")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Büsche")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bäume")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Kakteen und Algaven")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Blumen und Gartenpflanzen")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Flora Sommer ", New System.Windows.Forms.TreeNode() {TreeNode37, TreeNode38, TreeNode39, TreeNode40, TreeNode41})
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Büsche")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bäume")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Flora Winter", New System.Windows.Forms.TreeNode() {TreeNode43, TreeNode44})
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Berge")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gewässer")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Terra", New System.Windows.Forms.TreeNode() {TreeNode46, TreeNode47})
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Andere")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Landschaft   ", New System.Windows.Forms.TreeNode() {TreeNode36, TreeNode42, TreeNode45, TreeNode48, TreeNode49, TreeNode50})
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Beleuchtung")
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Begrenzungen")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Camping")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gärten")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Werbung")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Zubehör und Allerlei")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schilder")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ausstattung", New System.Windows.Forms.TreeNode() {TreeNode52, TreeNode53, TreeNode54, TreeNode55, TreeNode56, TreeNode57, TreeNode58, TreeNode59})
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bahnhofsanlagen")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("BrückenUndTunnel")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("StreckenAusstattung ")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fahrzeuge")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Luftfahrt")
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schifffahrt")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ladegut")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Verkehrszeichen")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Signaltafeln")
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Verkehr", New System.Windows.Forms.TreeNode() {TreeNode61, TreeNode62, TreeNode63, TreeNode64, TreeNode65, TreeNode66, TreeNode67, TreeNode68, TreeNode69, TreeNode70})
        Dim TreeNode72 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sehenswürdigkeiten ")
        Dim TreeNode73 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Militär")
        Dim TreeNode74 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("WohnUndLandhäuser")
        Dim TreeNode75 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bauernhäuser")
        Dim TreeNode76 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Villen")
        Dim TreeNode77 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SchuppenHüttenStälle ")
        Dim TreeNode78 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Kirchen")
        Dim TreeNode79 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("USBungalows")
        Dim TreeNode80 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode81 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Land", New System.Windows.Forms.TreeNode() {TreeNode74, TreeNode75, TreeNode76, TreeNode77, TreeNode78, TreeNode79, TreeNode80})
        Dim TreeNode82 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("WohnUndReihenhäuser ")
        Dim TreeNode83 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("BüroUndHochhäuser")
        Dim TreeNode84 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Kaufhäuser")
        Dim TreeNode85 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Kleingewerbe")
        Dim TreeNode86 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode87 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Stadt", New System.Windows.Forms.TreeNode() {TreeNode82, TreeNode83, TreeNode84, TreeNode85, TreeNode86})
        Dim TreeNode88 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fabriken")
        Dim TreeNode89 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Lagerstätten")
        Dim TreeNode90 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode91 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Industrie", New System.Windows.Forms.TreeNode() {TreeNode88, TreeNode89, TreeNode90})
        Dim TreeNode92 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gebäude")
        Dim TreeNode93 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Kräne")
        Dim TreeNode94 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode95 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Hafen", New System.Windows.Forms.TreeNode() {TreeNode92, TreeNode93, TreeNode94})
        Dim TreeNode96 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode97 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sommer", New System.Windows.Forms.TreeNode() {TreeNode60, TreeNode71, TreeNode72, TreeNode73, TreeNode81, TreeNode87, TreeNode91, TreeNode95, TreeNode96})
        Dim TreeNode98 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Wohnhäuser ")
        Dim TreeNode99 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schuppen")
        Dim TreeNode100 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode101 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Winter", New System.Windows.Forms.TreeNode() {TreeNode98, TreeNode99, TreeNode100})
        Dim TreeNode102 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode103 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Immobilien", New System.Windows.Forms.TreeNode() {TreeNode97, TreeNode101, TreeNode102})
        Dim TreeNode104 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Güter")
        Dim TreeNode105 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schienen")
        Dim TreeNode106 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Straßen")
        Dim TreeNode107 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Straßenbahn")
        Dim TreeNode108 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Wasserwege ")
        Dim TreeNode109 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("DrehscheibenUndSchiebebühnen ")
        Dim TreeNode110 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Betriebswerke")
        Dim TreeNode111 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("GleismauernArkadenBahndämme")
        Dim TreeNode112 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Brücken")
        Dim TreeNode113 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("BahnhöfeUndBahnsteige")
        Dim TreeNode114 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tunnel")
        Dim TreeNode115 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Industrieanschlüsse")
        Dim TreeNode116 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Andere")
        Dim TreeNode117 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode118 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gleisobjekte", New System.Windows.Forms.TreeNode() {TreeNode109, TreeNode110, TreeNode111, TreeNode112, TreeNode113, TreeNode114, TreeNode115, TreeNode116, TreeNode117})
        Dim TreeNode119 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode120 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Verkehrswege       ", New System.Windows.Forms.TreeNode() {TreeNode105, TreeNode106, TreeNode107, TreeNode108, TreeNode118, TreeNode119})
        Dim TreeNode121 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dampflokomotiven")
        Dim TreeNode122 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tender")
        Dim TreeNode123 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Diesellokomotiven")
        Dim TreeNode124 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Elektrolokomotiven ")
        Dim TreeNode125 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Triebwagen")
        Dim TreeNode126 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Personenwagen")
        Dim TreeNode127 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Güterwagen")
        Dim TreeNode128 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Maschinen")
        Dim TreeNode129 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode130 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schmalspur600", New System.Windows.Forms.TreeNode() {TreeNode121, TreeNode122, TreeNode123, TreeNode124, TreeNode125, TreeNode126, TreeNode127, TreeNode128, TreeNode129})
        Dim TreeNode131 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dampflokomotiven")
        Dim TreeNode132 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tender")
        Dim TreeNode133 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Diesellokomotiven")
        Dim TreeNode134 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Elektrolokomotiven ")
        Dim TreeNode135 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Triebwagen")
        Dim TreeNode136 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Personenwagen")
        Dim TreeNode137 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Güterwagen")
        Dim TreeNode138 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Maschinen")
        Dim TreeNode139 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode140 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schmalspur750", New System.Windows.Forms.TreeNode() {TreeNode131, TreeNode132, TreeNode133, TreeNode134, TreeNode135, TreeNode136, TreeNode137, TreeNode138, TreeNode139})
        Dim TreeNode141 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dampflokomotiven")
        Dim TreeNode142 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tender")
        Dim TreeNode143 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Diesellokomotiven")
        Dim TreeNode144 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Elektrolokomotiven ")
        Dim TreeNode145 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Triebwagen")
        Dim TreeNode146 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Personenwagen")
        Dim TreeNode147 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Güterwagen")
        Dim TreeNode148 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Maschinen")
        Dim TreeNode149 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode150 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schmalspur1000", New System.Windows.Forms.TreeNode() {TreeNode141, TreeNode142, TreeNode143, TreeNode144, TreeNode145, TreeNode146, TreeNode147, TreeNode148, TreeNode149})
        Dim TreeNode151 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("BahnSchmalspuren", New System.Windows.Forms.TreeNode() {TreeNode130, TreeNode140, TreeNode150})
        Dim TreeNode152 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schlepptenderloks ")
        Dim TreeNode153 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tender")
        Dim TreeNode154 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tenderloks")
        Dim TreeNode155 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Diesel")
        Dim TreeNode156 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Elektrisch")
        Dim TreeNode157 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode158 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Lokomotiven", New System.Windows.Forms.TreeNode() {TreeNode152, TreeNode153, TreeNode154, TreeNode155, TreeNode156, TreeNode157})
        Dim TreeNode159 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Personenwagen")
        Dim TreeNode160 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Güterwagen")
        Dim TreeNode161 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dienstbauwagen ")
        Dim TreeNode162 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Zug-Zubehör")
        Dim TreeNode163 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstiges")
        Dim TreeNode164 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Wagen", New System.Windows.Forms.TreeNode() {TreeNode159, TreeNode160, TreeNode161, TreeNode162, TreeNode163})
        Dim TreeNode165 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Triebwagen")
        Dim TreeNode166 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("UundSBahnen")
        Dim TreeNode167 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode168 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("BahnNormalspur1435 ", New System.Windows.Forms.TreeNode() {TreeNode158, TreeNode164, TreeNode165, TreeNode166, TreeNode167})
        Dim TreeNode169 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Straßenbahnverkehr")
        Dim TreeNode170 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Abstandhalter")
        Dim TreeNode171 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Anhänger")
        Dim TreeNode172 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Busse")
        Dim TreeNode173 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("KleintransporterUndBusse ")
        Dim TreeNode174 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Transporter")
        Dim TreeNode175 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Baufahrzeuge")
        Dim TreeNode176 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("FuhrwerkeUndKutschen")
        Dim TreeNode177 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Landwirtschaftsfahrzeuge")
        Dim TreeNode178 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Militärfahrzeuge")
        Dim TreeNode179 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Notdienstfahrzeuge")
        Dim TreeNode180 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dienstfahrzeuge")
        Dim TreeNode181 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("PKW ")
        Dim TreeNode182 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LKW ")
        Dim TreeNode183 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode184 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Straßenverkehr", New System.Windows.Forms.TreeNode() {TreeNode170, TreeNode171, TreeNode172, TreeNode173, TreeNode174, TreeNode175, TreeNode176, TreeNode177, TreeNode178, TreeNode179, TreeNode180, TreeNode181, TreeNode182, TreeNode183})
        Dim TreeNode185 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Flugzeuge")
        Dim TreeNode186 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode187 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Luftverkehr", New System.Windows.Forms.TreeNode() {TreeNode185, TreeNode186})
        Dim TreeNode188 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Wasserfahrzeuge")
        Dim TreeNode189 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode190 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Schifffahrt", New System.Windows.Forms.TreeNode() {TreeNode188, TreeNode189})
        Dim TreeNode191 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Maschinen")
        Dim TreeNode192 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Andere")
        Dim TreeNode193 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sonstige")
        Dim TreeNode194 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Rollmaterial ", New System.Windows.Forms.TreeNode() {TreeNode151, TreeNode168, TreeNode169, TreeNode184, TreeNode187, TreeNode190, TreeNode191, TreeNode192, TreeNode193})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form10))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(379, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Bild-Name"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Khaki
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(257, 147)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(122, 26)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Löschen"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Khaki
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(257, 115)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(122, 26)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Kopieren"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Khaki
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(257, 19)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(122, 26)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Bearbeiten"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Khaki
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(257, 51)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(122, 26)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Einfügen"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Lime
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(257, 361)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(122, 26)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "Schließen"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.White
        Me.TreeView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeView1.LineColor = System.Drawing.Color.Red
        Me.TreeView1.Location = New System.Drawing.Point(19, 14)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode1.Name = "Knoten0"
        TreeNode1.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode1.Text = "Ampeln"
        TreeNode2.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode2.Name = "Knoten1"
        TreeNode2.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode2.Text = "Anlagen-Startsignale"
        TreeNode3.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode3.Name = "Knoten2"
        TreeNode3.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode3.Text = "Bahnübergänge"
        TreeNode4.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode4.Name = "Knoten3"
        TreeNode4.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode4.Text = "Formsignale"
        TreeNode5.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode5.Name = "Knoten4"
        TreeNode5.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode5.Text = "Haltestellen"
        TreeNode6.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode6.Name = "Knoten5"
        TreeNode6.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode6.Text = "Halte-Tafeln"
        TreeNode7.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode7.Name = "Knoten6"
        TreeNode7.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode7.Text = "Lichtsignale"
        TreeNode8.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode8.Name = "Knoten7"
        TreeNode8.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode8.Text = "Strab-Signale"
        TreeNode9.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode9.Name = "Knoten8"
        TreeNode9.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode9.Text = "Sonstige"
        TreeNode10.Name = "Knoten0"
        TreeNode10.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode10.Text = "Signale"
        TreeNode11.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode11.Name = "Knoten9"
        TreeNode11.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode11.Text = "EEP7 Standard"
        TreeNode12.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode12.Name = "Knoten10"
        TreeNode12.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode12.Text = "EEP7 Gleisschotter"
        TreeNode13.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode13.Name = "Knoten11"
        TreeNode13.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode13.Text = "EEP7 Zubehör"
        TreeNode14.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode14.Name = "Knoten12"
        TreeNode14.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode14.Text = "Acker"
        TreeNode15.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode15.Name = "Knoten13"
        TreeNode15.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode15.Text = "Andere"
        TreeNode16.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode16.Name = "Knoten14"
        TreeNode16.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode16.Text = "Beton und Platten"
        TreeNode17.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode17.Name = "Knoten15"
        TreeNode17.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode17.Text = "Blumen"
        TreeNode18.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode18.Name = "Knoten16"
        TreeNode18.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode18.Text = "Erde"
        TreeNode19.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode19.Name = "Knoten17"
        TreeNode19.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode19.Text = "Feld- und Gehwege "
        TreeNode20.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode20.Name = "Knoten18"
        TreeNode20.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode20.Text = "Felsen"
        TreeNode21.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode21.Name = "Knoten19"
        TreeNode21.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode21.Text = "Gras"
        TreeNode22.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode22.Name = "Knoten20"
        TreeNode22.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode22.Text = "Laubfall"
        TreeNode23.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode23.Name = "Knoten21"
        TreeNode23.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode23.Text = "Moor"
        TreeNode24.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode24.Name = "Knoten22"
        TreeNode24.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode24.Text = "Pflastersteine"
        TreeNode25.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode25.Name = "Knoten23"
        TreeNode25.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode25.Text = "Sand"
        TreeNode26.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode26.Name = "Knoten24"
        TreeNode26.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode26.Text = "Schnell und Eis"
        TreeNode27.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode27.Name = "Knoten25"
        TreeNode27.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode27.Text = "Schüttgut"
        TreeNode28.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode28.Name = "Knoten26"
        TreeNode28.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode28.Text = "Steine"
        TreeNode29.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode29.Name = "Knoten27"
        TreeNode29.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode29.Text = "Straßen"
        TreeNode30.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode30.Name = "Knoten28"
        TreeNode30.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode30.Text = "Wald"
        TreeNode31.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode31.Name = "Knoten29"
        TreeNode31.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode31.Text = "Wasser"
        TreeNode32.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode32.Name = "Knoten30"
        TreeNode32.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode32.Text = "Sonstige"
        TreeNode33.Name = "Knoten1"
        TreeNode33.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode33.Text = "Oberflächen "
        TreeNode34.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode34.Name = "Knoten35"
        TreeNode34.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode34.Text = "Menschen"
        TreeNode35.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode35.Name = "Knoten36"
        TreeNode35.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode35.Text = "Tiere"
        TreeNode36.Name = "Knoten30"
        TreeNode36.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode36.Text = "Fauna"
        TreeNode37.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode37.Name = "Knoten37"
        TreeNode37.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode37.Text = "Gräser"
        TreeNode38.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode38.Name = "Knoten38"
        TreeNode38.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode38.Text = "Büsche"
        TreeNode39.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode39.Name = "Knoten39"
        TreeNode39.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode39.Text = "Bäume"
        TreeNode40.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode40.Name = "Knoten40"
        TreeNode40.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode40.Text = "Kakteen und Algaven"
        TreeNode41.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode41.Name = "Knoten41"
        TreeNode41.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode41.Text = "Blumen und Gartenpflanzen"
        TreeNode42.Name = "Knoten31"
        TreeNode42.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode42.Text = "Flora Sommer "
        TreeNode43.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode43.Name = "Knoten42"
        TreeNode43.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode43.Text = "Büsche"
        TreeNode44.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode44.Name = "Knoten43"
        TreeNode44.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode44.Text = "Bäume"
        TreeNode45.Name = "Knoten32"
        TreeNode45.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode45.Text = "Flora Winter"
        TreeNode46.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode46.Name = "Knoten44"
        TreeNode46.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode46.Text = "Berge"
        TreeNode47.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode47.Name = "Knoten45"
        TreeNode47.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode47.Text = "Gewässer"
        TreeNode48.Name = "Knoten33"
        TreeNode48.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode48.Text = "Terra"
        TreeNode49.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode49.Name = "Knoten34"
        TreeNode49.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode49.Text = "Andere"
        TreeNode50.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode50.Name = "Knoten35"
        TreeNode50.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode50.Text = "Sonstige"
        TreeNode51.Name = "Knoten2"
        TreeNode51.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode51.Text = "Landschaft   "
        TreeNode52.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode52.Name = "Knoten57"
        TreeNode52.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode52.Text = "Beleuchtung"
        TreeNode53.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode53.Name = "Knoten58"
        TreeNode53.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode53.Text = "Begrenzungen"
        TreeNode54.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode54.Name = "Knoten59"
        TreeNode54.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode54.Text = "Camping"
        TreeNode55.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode55.Name = "Knoten60"
        TreeNode55.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode55.Text = "Gärten"
        TreeNode56.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode56.Name = "Knoten61"
        TreeNode56.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode56.Text = "Werbung"
        TreeNode57.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode57.Name = "Knoten62"
        TreeNode57.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode57.Text = "Zubehör und Allerlei"
        TreeNode58.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode58.Name = "Knoten63"
        TreeNode58.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode58.Text = "Schilder"
        TreeNode59.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode59.Name = "Knoten64"
        TreeNode59.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode59.Text = "Sonstige"
        TreeNode60.Name = "Knoten48"
        TreeNode60.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode60.Text = "Ausstattung"
        TreeNode61.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode61.Name = "Knoten65"
        TreeNode61.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode61.Text = "Bahnhofsanlagen"
        TreeNode62.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode62.Name = "Knoten66"
        TreeNode62.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode62.Text = "BrückenUndTunnel"
        TreeNode63.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode63.Name = "Knoten67"
        TreeNode63.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode63.Text = "StreckenAusstattung "
        TreeNode64.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode64.Name = "Knoten68"
        TreeNode64.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode64.Text = "Fahrzeuge"
        TreeNode65.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode65.Name = "Knoten69"
        TreeNode65.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode65.Text = "Luftfahrt"
        TreeNode66.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode66.Name = "Knoten70"
        TreeNode66.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode66.Text = "Schifffahrt"
        TreeNode67.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode67.Name = "Knoten71"
        TreeNode67.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode67.Text = "Ladegut"
        TreeNode68.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode68.Name = "Knoten72"
        TreeNode68.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode68.Text = "Verkehrszeichen"
        TreeNode69.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode69.Name = "Knoten73"
        TreeNode69.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode69.Text = "Signaltafeln"
        TreeNode70.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode70.Name = "Knoten74"
        TreeNode70.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode70.Text = "Sonstige"
        TreeNode71.Name = "Knoten49"
        TreeNode71.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode71.Text = "Verkehr"
        TreeNode72.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode72.Name = "Knoten50"
        TreeNode72.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode72.Text = "Sehenswürdigkeiten "
        TreeNode73.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode73.Name = "Knoten51"
        TreeNode73.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode73.Text = "Militär"
        TreeNode74.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode74.Name = "Knoten75"
        TreeNode74.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode74.Text = "WohnUndLandhäuser"
        TreeNode75.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode75.Name = "Knoten76"
        TreeNode75.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode75.Text = "Bauernhäuser"
        TreeNode76.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode76.Name = "Knoten77"
        TreeNode76.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode76.Text = "Villen"
        TreeNode77.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode77.Name = "Knoten78"
        TreeNode77.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode77.Text = "SchuppenHüttenStälle "
        TreeNode78.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode78.Name = "Knoten79"
        TreeNode78.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode78.Text = "Kirchen"
        TreeNode79.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode79.Name = "Knoten80"
        TreeNode79.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode79.Text = "USBungalows"
        TreeNode80.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode80.Name = "Knoten81"
        TreeNode80.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode80.Text = "Sonstige"
        TreeNode81.Name = "Knoten52"
        TreeNode81.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode81.Text = "Land"
        TreeNode82.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode82.Name = "Knoten82"
        TreeNode82.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode82.Text = "WohnUndReihenhäuser "
        TreeNode83.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode83.Name = "Knoten83"
        TreeNode83.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode83.Text = "BüroUndHochhäuser"
        TreeNode84.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode84.Name = "Knoten84"
        TreeNode84.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode84.Text = "Kaufhäuser"
        TreeNode85.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode85.Name = "Knoten85"
        TreeNode85.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode85.Text = "Kleingewerbe"
        TreeNode86.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode86.Name = "Knoten86"
        TreeNode86.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode86.Text = "Sonstige"
        TreeNode87.Name = "Knoten53"
        TreeNode87.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode87.Text = "Stadt"
        TreeNode88.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode88.Name = "Knoten87"
        TreeNode88.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode88.Text = "Fabriken"
        TreeNode89.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode89.Name = "Knoten88"
        TreeNode89.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode89.Text = "Lagerstätten"
        TreeNode90.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode90.Name = "Knoten89"
        TreeNode90.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode90.Text = "Sonstige"
        TreeNode91.Name = "Knoten54"
        TreeNode91.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode91.Text = "Industrie"
        TreeNode92.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode92.Name = "Knoten90"
        TreeNode92.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode92.Text = "Gebäude"
        TreeNode93.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode93.Name = "Knoten91"
        TreeNode93.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode93.Text = "Kräne"
        TreeNode94.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode94.Name = "Knoten92"
        TreeNode94.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode94.Text = "Sonstige"
        TreeNode95.Name = "Knoten55"
        TreeNode95.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode95.Text = "Hafen"
        TreeNode96.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode96.Name = "Knoten56"
        TreeNode96.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode96.Text = "Sonstige"
        TreeNode97.Name = "Knoten46"
        TreeNode97.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode97.Text = "Sommer"
        TreeNode98.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode98.Name = "Knoten93"
        TreeNode98.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode98.Text = "Wohnhäuser "
        TreeNode99.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode99.Name = "Knoten94"
        TreeNode99.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode99.Text = "Schuppen"
        TreeNode100.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode100.Name = "Knoten95"
        TreeNode100.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode100.Text = "Sonstige"
        TreeNode101.Name = "Knoten47"
        TreeNode101.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode101.Text = "Winter"
        TreeNode102.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode102.Name = "Knoten2"
        TreeNode102.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode102.Text = "Sonstige"
        TreeNode103.Name = "Knoten3"
        TreeNode103.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode103.Text = "Immobilien"
        TreeNode104.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode104.Name = "Knoten4"
        TreeNode104.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode104.Text = "Güter"
        TreeNode105.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode105.Name = "Knoten96"
        TreeNode105.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode105.Text = "Schienen"
        TreeNode106.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode106.Name = "Knoten97"
        TreeNode106.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode106.Text = "Straßen"
        TreeNode107.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode107.Name = "Knoten98"
        TreeNode107.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode107.Text = "Straßenbahn"
        TreeNode108.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode108.Name = "Knoten99"
        TreeNode108.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode108.Text = "Wasserwege "
        TreeNode109.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode109.Name = "Knoten101"
        TreeNode109.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode109.Text = "DrehscheibenUndSchiebebühnen "
        TreeNode110.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode110.Name = "Knoten102"
        TreeNode110.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode110.Text = "Betriebswerke"
        TreeNode111.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode111.Name = "Knoten103"
        TreeNode111.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode111.Text = "GleismauernArkadenBahndämme"
        TreeNode112.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode112.Name = "Knoten104"
        TreeNode112.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode112.Text = "Brücken"
        TreeNode113.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode113.Name = "Knoten105"
        TreeNode113.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode113.Text = "BahnhöfeUndBahnsteige"
        TreeNode114.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode114.Name = "Knoten106"
        TreeNode114.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode114.Text = "Tunnel"
        TreeNode115.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode115.Name = "Knoten107"
        TreeNode115.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode115.Text = "Industrieanschlüsse"
        TreeNode116.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode116.Name = "Knoten108"
        TreeNode116.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode116.Text = "Andere"
        TreeNode117.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode117.Name = "Knoten109"
        TreeNode117.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode117.Text = "Sonstige"
        TreeNode118.Name = "Knoten100"
        TreeNode118.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode118.Text = "Gleisobjekte"
        TreeNode119.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode119.Name = "Knoten0"
        TreeNode119.NodeFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode119.Text = "Sonstige"
        TreeNode120.Name = "Knoten5"
        TreeNode120.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode120.Text = "Verkehrswege       "
        TreeNode121.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode121.Name = "Knoten6"
        TreeNode121.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode121.Text = "Dampflokomotiven"
        TreeNode122.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode122.Name = "Knoten7"
        TreeNode122.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode122.Text = "Tender"
        TreeNode123.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode123.Name = "Knoten8"
        TreeNode123.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode123.Text = "Diesellokomotiven"
        TreeNode124.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode124.Name = "Knoten9"
        TreeNode124.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode124.Text = "Elektrolokomotiven "
        TreeNode125.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode125.Name = "Knoten10"
        TreeNode125.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode125.Text = "Triebwagen"
        TreeNode126.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode126.Name = "Knoten11"
        TreeNode126.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode126.Text = "Personenwagen"
        TreeNode127.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode127.Name = "Knoten12"
        TreeNode127.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode127.Text = "Güterwagen"
        TreeNode128.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode128.Name = "Knoten13"
        TreeNode128.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode128.Text = "Maschinen"
        TreeNode129.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode129.Name = "Knoten14"
        TreeNode129.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode129.Text = "Sonstige"
        TreeNode130.Name = "Knoten3"
        TreeNode130.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode130.Text = "Schmalspur600"
        TreeNode131.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode131.Name = "Knoten15"
        TreeNode131.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode131.Text = "Dampflokomotiven"
        TreeNode132.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode132.Name = "Knoten16"
        TreeNode132.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode132.Text = "Tender"
        TreeNode133.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode133.Name = "Knoten17"
        TreeNode133.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode133.Text = "Diesellokomotiven"
        TreeNode134.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode134.Name = "Knoten18"
        TreeNode134.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode134.Text = "Elektrolokomotiven "
        TreeNode135.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode135.Name = "Knoten19"
        TreeNode135.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode135.Text = "Triebwagen"
        TreeNode136.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode136.Name = "Knoten20"
        TreeNode136.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode136.Text = "Personenwagen"
        TreeNode137.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode137.Name = "Knoten21"
        TreeNode137.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode137.Text = "Güterwagen"
        TreeNode138.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode138.Name = "Knoten22"
        TreeNode138.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode138.Text = "Maschinen"
        TreeNode139.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode139.Name = "Knoten23"
        TreeNode139.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode139.Text = "Sonstige"
        TreeNode140.Name = "Knoten4"
        TreeNode140.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode140.Text = "Schmalspur750"
        TreeNode141.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode141.Name = "Knoten24"
        TreeNode141.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode141.Text = "Dampflokomotiven"
        TreeNode142.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode142.Name = "Knoten25"
        TreeNode142.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode142.Text = "Tender"
        TreeNode143.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode143.Name = "Knoten26"
        TreeNode143.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode143.Text = "Diesellokomotiven"
        TreeNode144.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode144.Name = "Knoten27"
        TreeNode144.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode144.Text = "Elektrolokomotiven "
        TreeNode145.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode145.Name = "Knoten28"
        TreeNode145.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode145.Text = "Triebwagen"
        TreeNode146.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode146.Name = "Knoten29"
        TreeNode146.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode146.Text = "Personenwagen"
        TreeNode147.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode147.Name = "Knoten30"
        TreeNode147.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode147.Text = "Güterwagen"
        TreeNode148.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode148.Name = "Knoten31"
        TreeNode148.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode148.Text = "Maschinen"
        TreeNode149.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode149.Name = "Knoten32"
        TreeNode149.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode149.Text = "Sonstige"
        TreeNode150.Name = "Knoten5"
        TreeNode150.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode150.Text = "Schmalspur1000"
        TreeNode151.Name = "Knoten110"
        TreeNode151.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode151.Text = "BahnSchmalspuren"
        TreeNode152.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode152.Name = "Knoten38"
        TreeNode152.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode152.Text = "Schlepptenderloks "
        TreeNode153.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode153.Name = "Knoten39"
        TreeNode153.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode153.Text = "Tender"
        TreeNode154.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode154.Name = "Knoten40"
        TreeNode154.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode154.Text = "Tenderloks"
        TreeNode155.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode155.Name = "Knoten41"
        TreeNode155.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode155.Text = "Diesel"
        TreeNode156.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode156.Name = "Knoten42"
        TreeNode156.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode156.Text = "Elektrisch"
        TreeNode157.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode157.Name = "Knoten43"
        TreeNode157.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode157.Text = "Sonstige"
        TreeNode158.Name = "Knoten33"
        TreeNode158.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode158.Text = "Lokomotiven"
        TreeNode159.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode159.Name = "Knoten44"
        TreeNode159.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode159.Text = "Personenwagen"
        TreeNode160.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode160.Name = "Knoten45"
        TreeNode160.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode160.Text = "Güterwagen"
        TreeNode161.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode161.Name = "Knoten46"
        TreeNode161.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode161.Text = "Dienstbauwagen "
        TreeNode162.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode162.Name = "Knoten47"
        TreeNode162.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode162.Text = "Zug-Zubehör"
        TreeNode163.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode163.Name = "Knoten48"
        TreeNode163.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode163.Text = "Sonstiges"
        TreeNode164.Name = "Knoten34"
        TreeNode164.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode164.Text = "Wagen"
        TreeNode165.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode165.Name = "Knoten35"
        TreeNode165.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode165.Text = "Triebwagen"
        TreeNode166.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode166.Name = "Knoten36"
        TreeNode166.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode166.Text = "UundSBahnen"
        TreeNode167.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode167.Name = "Knoten37"
        TreeNode167.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode167.Text = "Sonstige"
        TreeNode168.Name = "Knoten111"
        TreeNode168.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode168.Text = "BahnNormalspur1435 "
        TreeNode169.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode169.Name = "Knoten112"
        TreeNode169.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode169.Text = "Straßenbahnverkehr"
        TreeNode170.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode170.Name = "Knoten49"
        TreeNode170.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode170.Text = "Abstandhalter"
        TreeNode171.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode171.Name = "Knoten50"
        TreeNode171.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode171.Text = "Anhänger"
        TreeNode172.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode172.Name = "Knoten51"
        TreeNode172.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode172.Text = "Busse"
        TreeNode173.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode173.Name = "Knoten52"
        TreeNode173.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode173.Text = "KleintransporterUndBusse "
        TreeNode174.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode174.Name = "Knoten53"
        TreeNode174.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode174.Text = "Transporter"
        TreeNode175.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode175.Name = "Knoten54"
        TreeNode175.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode175.Text = "Baufahrzeuge"
        TreeNode176.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode176.Name = "Knoten55"
        TreeNode176.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode176.Text = "FuhrwerkeUndKutschen"
        TreeNode177.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode177.Name = "Knoten56"
        TreeNode177.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode177.Text = "Landwirtschaftsfahrzeuge"
        TreeNode178.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode178.Name = "Knoten57"
        TreeNode178.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode178.Text = "Militärfahrzeuge"
        TreeNode179.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode179.Name = "Knoten58"
        TreeNode179.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode179.Text = "Notdienstfahrzeuge"
        TreeNode180.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode180.Name = "Knoten59"
        TreeNode180.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode180.Text = "Dienstfahrzeuge"
        TreeNode181.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode181.Name = "Knoten60"
        TreeNode181.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode181.Text = "PKW "
        TreeNode182.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode182.Name = "Knoten61"
        TreeNode182.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode182.Text = "LKW "
        TreeNode183.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode183.Name = "Knoten62"
        TreeNode183.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode183.Text = "Sonstige"
        TreeNode184.Name = "Knoten113"
        TreeNode184.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode184.Text = "Straßenverkehr"
        TreeNode185.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode185.Name = "Knoten64"
        TreeNode185.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode185.Text = "Flugzeuge"
        TreeNode186.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode186.Name = "Knoten65"
        TreeNode186.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode186.Text = "Sonstige"
        TreeNode187.Name = "Knoten114"
        TreeNode187.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode187.Text = "Luftverkehr"
        TreeNode188.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode188.Name = "Knoten66"
        TreeNode188.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode188.Text = "Wasserfahrzeuge"
        TreeNode189.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode189.Name = "Knoten67"
        TreeNode189.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode189.Text = "Sonstige"
        TreeNode190.Name = "Knoten115"
        TreeNode190.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode190.Text = "Schifffahrt"
        TreeNode191.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode191.Name = "Knoten116"
        TreeNode191.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode191.Text = "Maschinen"
        TreeNode192.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode192.Name = "Knoten117"
        TreeNode192.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode192.Text = "Andere"
        TreeNode193.ForeColor = System.Drawing.Color.MediumSeaGreen
        TreeNode193.Name = "Knoten118"
        TreeNode193.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode193.Text = "Sonstige"
        TreeNode194.Name = "Knoten6"
        TreeNode194.NodeFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TreeNode194.Text = "Rollmaterial "
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode10, TreeNode33, TreeNode51, TreeNode103, TreeNode104, TreeNode120, TreeNode194})
        Me.TreeView1.Size = New System.Drawing.Size(260, 342)
        Me.TreeView1.TabIndex = 7
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Khaki
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(257, 83)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(122, 26)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "Verschieben"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox1.Controls.Add(Me.TrackBar2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(705, 404)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'TrackBar2
        '
        Me.TrackBar2.BackColor = System.Drawing.Color.Khaki
        Me.TrackBar2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBar2.Location = New System.Drawing.Point(17, 345)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(166, 42)
        Me.TrackBar2.TabIndex = 23
        Me.TrackBar2.Value = 5
        '
        'Label8
        '
        Me.Label8.Image = Global.BELVEBEX.My.Resources.Resources.Sym_Katalog_Plus
        Me.Label8.Location = New System.Drawing.Point(171, 328)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(12, 12)
        Me.Label8.TabIndex = 22
        '
        'Label7
        '
        Me.Label7.Image = Global.BELVEBEX.My.Resources.Resources.Sym_Katalog_Plus
        Me.Label7.Location = New System.Drawing.Point(171, 257)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 12)
        Me.Label7.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.Image = Global.BELVEBEX.My.Resources.Resources.Sym_Katalog_Minus
        Me.Label6.Location = New System.Drawing.Point(20, 328)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 12)
        Me.Label6.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.Image = Global.BELVEBEX.My.Resources.Resources.Sym_Katalog_Minus
        Me.Label5.Location = New System.Drawing.Point(20, 257)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 12)
        Me.Label5.TabIndex = 19
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Khaki
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(225, 225)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Khaki
        Me.GroupBox2.Controls.Add(Me.TreeView1)
        Me.GroupBox2.Location = New System.Drawing.Point(400, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(285, 368)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(72, 326)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Kontrast"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(68, 255)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Helligkeit"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Khaki
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(200, 345)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(42, 42)
        Me.Button10.TabIndex = 13
        Me.Button10.Text = "OK"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Khaki
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.Image = Global.BELVEBEX.My.Resources.Resources.sym_Katalog_Bildausschnitt
        Me.Button9.Location = New System.Drawing.Point(200, 275)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(42, 42)
        Me.Button9.TabIndex = 12
        Me.Button9.UseVisualStyleBackColor = False
        '
        'TrackBar1
        '
        Me.TrackBar1.BackColor = System.Drawing.Color.Khaki
        Me.TrackBar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBar1.Location = New System.Drawing.Point(17, 275)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(166, 42)
        Me.TrackBar1.TabIndex = 11
        Me.TrackBar1.Value = 5
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Khaki
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(257, 291)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(122, 26)
        Me.Button8.TabIndex = 10
        Me.Button8.Text = "Importieren"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Khaki
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(257, 259)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(122, 26)
        Me.Button7.TabIndex = 9
        Me.Button7.Text = "Exportieren"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(408, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(309, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "... ist"
        '
        'Form10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Khaki
        Me.ClientSize = New System.Drawing.Size(734, 453)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.No
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form10"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bild-Bearbeitung (Frm-10)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
End Class
