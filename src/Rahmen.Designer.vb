Partial Class Rahmen
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rahmen))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Papierkorb = New System.Windows.Forms.PictureBox()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.m_Datei = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_AndereShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_NeueBildShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_AktuelleBildShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_WählenBildShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_BeispielWählen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_KopieAkt = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_KopieErzeugen = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_BildshowLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Linie1 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_Speichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_TestenB = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Testen = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_linie4 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_Beenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Bearbeiten = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_BildimportLst = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_BildimportExp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_BildimportKomplett = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Verschieben = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Löschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Drehen = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_linie3 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_Zusammenstellung = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Parameter = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Gliederung = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Extras = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Sprache_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Sprache_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Linie5 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_Format_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Format_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_linie6 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_DateinamenPrüfen = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_DateinamenNachträglichPrüfen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_Bildsprungliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_FotoAnpassen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_ZusätzeCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Information = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Lizenz = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Hilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Tips = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Register = New System.Windows.Forms.TabControl()
        Me._Register_TabPage0 = New System.Windows.Forms.TabPage()
        Me.Frame1b = New System.Windows.Forms.GroupBox()
        Me.Ausführen = New System.Windows.Forms.Button()
        Me.BildNrZ = New System.Windows.Forms.NumericUpDown()
        Me.VerschiebenZ = New System.Windows.Forms.Button()
        Me.B_BildimportExp = New System.Windows.Forms.Button()
        Me.Tip = New System.Windows.Forms.Panel()
        Me.TB = New System.Windows.Forms.TextBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Drehen = New System.Windows.Forms.Button()
        Me.BildNr = New System.Windows.Forms.NumericUpDown()
        Me.Löschen = New System.Windows.Forms.Button()
        Me.Verschieben = New System.Windows.Forms.Button()
        Me.SysInfoListe = New System.Windows.Forms.ListBox()
        Me.B_BildimportLst = New System.Windows.Forms.Button()
        Me.Image4 = New System.Windows.Forms.PictureBox()
        Me.Dateien = New System.Windows.Forms.ListBox()
        Me.Label04 = New System.Windows.Forms.Label()
        Me.Bild = New LORVORIA.PBBild.MyPBBild()
        Me.Zusätze = New System.Windows.Forms.GroupBox()
        Me.Glühlampe1 = New System.Windows.Forms.PictureBox()
        Me.B_ZwTitel = New System.Windows.Forms.Button()
        Me.P_ZwTitel = New System.Windows.Forms.Label()
        Me.P_Vpos = New System.Windows.Forms.NumericUpDown()
        Me.P_Kommentar = New System.Windows.Forms.Label()
        Me.P_TextSpot = New System.Windows.Forms.Label()
        Me.P_Video = New System.Windows.Forms.Label()
        Me.P_Massentext = New System.Windows.Forms.Label()
        Me.P_Dokument = New System.Windows.Forms.Label()
        Me.P_Panorama = New System.Windows.Forms.Label()
        Me.P_Teilbilder = New System.Windows.Forms.Label()
        Me.P_Animation = New System.Windows.Forms.Label()
        Me.P_Sound = New System.Windows.Forms.Label()
        Me.P_Maske = New System.Windows.Forms.Label()
        Me.B_Kommentar = New System.Windows.Forms.Button()
        Me.B_Textspot = New System.Windows.Forms.Button()
        Me.B_Video = New System.Windows.Forms.Button()
        Me.B_Massentext = New System.Windows.Forms.Button()
        Me.B_Dokument = New System.Windows.Forms.Button()
        Me.B_Panorama = New System.Windows.Forms.Button()
        Me.B_Teilbilder = New System.Windows.Forms.Button()
        Me.B_Animation = New System.Windows.Forms.Button()
        Me.B_Sound = New System.Windows.Forms.Button()
        Me.B_Einblenden = New System.Windows.Forms.Button()
        Me.P_Untertitel = New System.Windows.Forms.TextBox()
        Me.P_Menuline = New System.Windows.Forms.TextBox()
        Me.Label02 = New System.Windows.Forms.Label()
        Me.Label01 = New System.Windows.Forms.Label()
        Me.Label03 = New System.Windows.Forms.Label()
        Me._Register_TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Frame7 = New System.Windows.Forms.Panel()
        Me.endanivar = New System.Windows.Forms.ComboBox()
        Me.CheckEndAni = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.Panel()
        Me.CheckStartbild = New System.Windows.Forms.CheckBox()
        Me.startbildvar = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.Panel()
        Me.PosY2 = New System.Windows.Forms.NumericUpDown()
        Me.PosX2 = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PB2 = New LORVORIA.PBZusätze.MyPBZusätze()
        Me.Schriftfarbe = New System.Windows.Forms.Button()
        Me.CheckMenu = New System.Windows.Forms.CheckBox()
        Me.OptionM1 = New System.Windows.Forms.RadioButton()
        Me.OptionM2 = New System.Windows.Forms.RadioButton()
        Me.menuskinvar = New System.Windows.Forms.ComboBox()
        Me.menufontvar = New System.Windows.Forms.ComboBox()
        Me.menucolorvar = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Frame6 = New System.Windows.Forms.Panel()
        Me.CheckUtitel = New System.Windows.Forms.CheckBox()
        Me.utitelvar = New System.Windows.Forms.ComboBox()
        Me.utitelfontvar = New System.Windows.Forms.ComboBox()
        Me.OptionO = New System.Windows.Forms.RadioButton()
        Me.OptionU = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.PosY1 = New System.Windows.Forms.NumericUpDown()
        Me.PosX1 = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PB1 = New LORVORIA.PBZusätze.MyPBZusätze()
        Me.Titelfarbe = New System.Windows.Forms.Button()
        Me.titelcolorvar = New System.Windows.Forms.TextBox()
        Me.CheckTitel = New System.Windows.Forms.CheckBox()
        Me.titelz2 = New System.Windows.Forms.TextBox()
        Me.titelz1 = New System.Windows.Forms.TextBox()
        Me.titelz3 = New System.Windows.Forms.TextBox()
        Me.titelgrößevar = New System.Windows.Forms.ComboBox()
        Me.titelvar = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Frame8 = New System.Windows.Forms.Panel()
        Me.webshow = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.haltezeit = New System.Windows.Forms.TextBox()
        Me.CheckEndlos = New System.Windows.Forms.CheckBox()
        Me.CheckModus = New System.Windows.Forms.CheckBox()
        Me.maxbildanzahl = New System.Windows.Forms.TextBox()
        Me.letztesbild = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Freischalten = New System.Windows.Forms.Button()
        Me.Picture3 = New System.Windows.Forms.PictureBox()
        Me.Picture4 = New System.Windows.Forms.PictureBox()
        Me.Picture5 = New System.Windows.Forms.PictureBox()
        Me._Register_TabPage2 = New System.Windows.Forms.TabPage()
        Me.MenuA4 = New System.Windows.Forms.Label()
        Me.MenuA3 = New System.Windows.Forms.Label()
        Me.MenuA2 = New System.Windows.Forms.Label()
        Me.MenuA1 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Hinweis3 = New System.Windows.Forms.Label()
        Me.Anordnen = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OptionD1 = New System.Windows.Forms.RadioButton()
        Me.OptionD0 = New System.Windows.Forms.RadioButton()
        Me.Hinweis = New System.Windows.Forms.Label()
        Me.Testen = New System.Windows.Forms.Button()
        Me.TestenB = New System.Windows.Forms.Button()
        Me.Speichern = New System.Windows.Forms.Button()
        Me.HS1 = New System.Windows.Forms.PictureBox()
        CType(Me.Papierkorb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.Register.SuspendLayout()
        Me._Register_TabPage0.SuspendLayout()
        Me.Frame1b.SuspendLayout()
        CType(Me.BildNrZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tip.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.BildNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Zusätze.SuspendLayout()
        CType(Me.Glühlampe1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P_Vpos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Register_TabPage1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame7.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame5.SuspendLayout()
        CType(Me.PosY2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PosX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame6.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.PosY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PosX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame8.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Register_TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.HS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Papierkorb
        '
        Me.Papierkorb.Cursor = System.Windows.Forms.Cursors.Default
        Me.Papierkorb.Image = CType(resources.GetObject("Papierkorb.Image"), System.Drawing.Image)
        Me.Papierkorb.Location = New System.Drawing.Point(422, 283)
        Me.Papierkorb.Name = "Papierkorb"
        Me.Papierkorb.Size = New System.Drawing.Size(35, 35)
        Me.Papierkorb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Papierkorb.TabIndex = 127
        Me.Papierkorb.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Papierkorb, "Zum Löschen Anzeigefeld über Papierkorb ziehen")
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Datei, Me.m_Bearbeiten, Me.m_Extras, Me.m_Information})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(924, 24)
        Me.MainMenu1.TabIndex = 13
        '
        'm_Datei
        '
        Me.m_Datei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_AndereShow, Me.ToolStripSeparator1, Me.m_NeueBildShow, Me.m_AktuelleBildShow, Me.m_WählenBildShow, Me.m_BeispielWählen, Me.ToolStripSeparator2, Me.m_KopieAkt, Me.m_KopieErzeugen, Me.m_BildshowLöschen, Me.m_Linie1, Me.m_Speichern, Me.m_TestenB, Me.m_Testen, Me.m_linie4, Me.m_Beenden})
        Me.m_Datei.Name = "m_Datei"
        Me.m_Datei.Size = New System.Drawing.Size(46, 20)
        Me.m_Datei.Text = "&Datei"
        '
        'm_AndereShow
        '
        Me.m_AndereShow.Name = "m_AndereShow"
        Me.m_AndereShow.Size = New System.Drawing.Size(236, 22)
        Me.m_AndereShow.Text = "Andere &Show (Willkommen)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(233, 6)
        '
        'm_NeueBildShow
        '
        Me.m_NeueBildShow.Name = "m_NeueBildShow"
        Me.m_NeueBildShow.Size = New System.Drawing.Size(236, 22)
        Me.m_NeueBildShow.Text = "&Neue Bildshow"
        '
        'm_AktuelleBildShow
        '
        Me.m_AktuelleBildShow.Name = "m_AktuelleBildShow"
        Me.m_AktuelleBildShow.Size = New System.Drawing.Size(236, 22)
        Me.m_AktuelleBildShow.Text = "&Aktuelle Bildshow"
        '
        'm_WählenBildShow
        '
        Me.m_WählenBildShow.Name = "m_WählenBildShow"
        Me.m_WählenBildShow.Size = New System.Drawing.Size(236, 22)
        Me.m_WählenBildShow.Text = "&Bildshow wählen"
        '
        'm_BeispielWählen
        '
        Me.m_BeispielWählen.Name = "m_BeispielWählen"
        Me.m_BeispielWählen.Size = New System.Drawing.Size(236, 22)
        Me.m_BeispielWählen.Text = "Beispiel &wählen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(233, 6)
        '
        'm_KopieAkt
        '
        Me.m_KopieAkt.Name = "m_KopieAkt"
        Me.m_KopieAkt.Size = New System.Drawing.Size(236, 22)
        Me.m_KopieAkt.Text = "Kopiere &und aktiviere Bildshow"
        '
        'm_KopieErzeugen
        '
        Me.m_KopieErzeugen.Name = "m_KopieErzeugen"
        Me.m_KopieErzeugen.Size = New System.Drawing.Size(236, 22)
        Me.m_KopieErzeugen.Text = "&Kopiere Bildshow"
        '
        'm_BildshowLöschen
        '
        Me.m_BildshowLöschen.Name = "m_BildshowLöschen"
        Me.m_BildshowLöschen.Size = New System.Drawing.Size(236, 22)
        Me.m_BildshowLöschen.Text = "&Lösche Bildshow"
        '
        'm_Linie1
        '
        Me.m_Linie1.Name = "m_Linie1"
        Me.m_Linie1.Size = New System.Drawing.Size(233, 6)
        '
        'm_Speichern
        '
        Me.m_Speichern.Name = "m_Speichern"
        Me.m_Speichern.Size = New System.Drawing.Size(236, 22)
        Me.m_Speichern.Text = "&Zwischensichern"
        '
        'm_TestenB
        '
        Me.m_TestenB.Name = "m_TestenB"
        Me.m_TestenB.Size = New System.Drawing.Size(236, 22)
        Me.m_TestenB.Text = "Bild &testen"
        '
        'm_Testen
        '
        Me.m_Testen.Name = "m_Testen"
        Me.m_Testen.Size = New System.Drawing.Size(236, 22)
        Me.m_Testen.Text = "&Präsentation testen"
        '
        'm_linie4
        '
        Me.m_linie4.Name = "m_linie4"
        Me.m_linie4.Size = New System.Drawing.Size(233, 6)
        '
        'm_Beenden
        '
        Me.m_Beenden.Name = "m_Beenden"
        Me.m_Beenden.Size = New System.Drawing.Size(236, 22)
        Me.m_Beenden.Text = "B&eenden"
        '
        'm_Bearbeiten
        '
        Me.m_Bearbeiten.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_BildimportLst, Me.m_BildimportExp, Me.ToolStripSeparator4, Me.m_BildimportKomplett, Me.m_Verschieben, Me.m_Löschen, Me.m_Drehen, Me.m_linie3, Me.m_Zusammenstellung, Me.m_Parameter, Me.m_Gliederung})
        Me.m_Bearbeiten.Name = "m_Bearbeiten"
        Me.m_Bearbeiten.Size = New System.Drawing.Size(75, 20)
        Me.m_Bearbeiten.Text = "&Bearbeiten"
        '
        'm_BildimportLst
        '
        Me.m_BildimportLst.Name = "m_BildimportLst"
        Me.m_BildimportLst.Size = New System.Drawing.Size(277, 22)
        Me.m_BildimportLst.Text = "Bildimport aus &Liste"
        '
        'm_BildimportExp
        '
        Me.m_BildimportExp.Name = "m_BildimportExp"
        Me.m_BildimportExp.Size = New System.Drawing.Size(277, 22)
        Me.m_BildimportExp.Text = "Bildimport aus &Explorer"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(274, 6)
        '
        'm_BildimportKomplett
        '
        Me.m_BildimportKomplett.Name = "m_BildimportKomplett"
        Me.m_BildimportKomplett.Size = New System.Drawing.Size(277, 22)
        Me.m_BildimportKomplett.Text = "Bildimport &komplett aus anderer Show"
        '
        'm_Verschieben
        '
        Me.m_Verschieben.Name = "m_Verschieben"
        Me.m_Verschieben.Size = New System.Drawing.Size(277, 22)
        Me.m_Verschieben.Text = "&Verschieben hinter Bild"
        '
        'm_Löschen
        '
        Me.m_Löschen.Name = "m_Löschen"
        Me.m_Löschen.Size = New System.Drawing.Size(277, 22)
        Me.m_Löschen.Text = "Bilder &löschen"
        '
        'm_Drehen
        '
        Me.m_Drehen.Name = "m_Drehen"
        Me.m_Drehen.Size = New System.Drawing.Size(277, 22)
        Me.m_Drehen.Text = "Bild &drehen"
        '
        'm_linie3
        '
        Me.m_linie3.Name = "m_linie3"
        Me.m_linie3.Size = New System.Drawing.Size(274, 6)
        '
        'm_Zusammenstellung
        '
        Me.m_Zusammenstellung.Name = "m_Zusammenstellung"
        Me.m_Zusammenstellung.Size = New System.Drawing.Size(277, 22)
        Me.m_Zusammenstellung.Text = "&Zusammenstellung bearbeiten"
        '
        'm_Parameter
        '
        Me.m_Parameter.Name = "m_Parameter"
        Me.m_Parameter.Size = New System.Drawing.Size(277, 22)
        Me.m_Parameter.Text = "Globale &Parameter"
        '
        'm_Gliederung
        '
        Me.m_Gliederung.Name = "m_Gliederung"
        Me.m_Gliederung.Size = New System.Drawing.Size(277, 22)
        Me.m_Gliederung.Text = "&Gliederungsmenü"
        '
        'm_Extras
        '
        Me.m_Extras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Sprache_0, Me.m_Sprache_1, Me.m_Linie5, Me.m_Format_1, Me.m_Format_0, Me.m_linie6, Me.m_DateinamenPrüfen, Me.m_DateinamenNachträglichPrüfen, Me.ToolStripSeparator3, Me.m_Bildsprungliste, Me.ToolStripSeparator7, Me.m_FotoAnpassen, Me.ToolStripSeparator5, Me.m_ZusätzeCopy})
        Me.m_Extras.Name = "m_Extras"
        Me.m_Extras.Size = New System.Drawing.Size(50, 20)
        Me.m_Extras.Text = "&Extras"
        '
        'm_Sprache_0
        '
        Me.m_Sprache_0.Checked = True
        Me.m_Sprache_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.m_Sprache_0.Name = "m_Sprache_0"
        Me.m_Sprache_0.Size = New System.Drawing.Size(245, 22)
        Me.m_Sprache_0.Text = "&Deutsch"
        '
        'm_Sprache_1
        '
        Me.m_Sprache_1.Name = "m_Sprache_1"
        Me.m_Sprache_1.Size = New System.Drawing.Size(245, 22)
        Me.m_Sprache_1.Text = "&Englisch"
        '
        'm_Linie5
        '
        Me.m_Linie5.Name = "m_Linie5"
        Me.m_Linie5.Size = New System.Drawing.Size(242, 6)
        '
        'm_Format_1
        '
        Me.m_Format_1.Name = "m_Format_1"
        Me.m_Format_1.Size = New System.Drawing.Size(245, 22)
        Me.m_Format_1.Text = "16 zu 9 (HD&TV)"
        '
        'm_Format_0
        '
        Me.m_Format_0.Name = "m_Format_0"
        Me.m_Format_0.Size = New System.Drawing.Size(245, 22)
        Me.m_Format_0.Text = "4 zu 3 (&XGA)"
        '
        'm_linie6
        '
        Me.m_linie6.Name = "m_linie6"
        Me.m_linie6.Size = New System.Drawing.Size(242, 6)
        '
        'm_DateinamenPrüfen
        '
        Me.m_DateinamenPrüfen.CheckOnClick = True
        Me.m_DateinamenPrüfen.Name = "m_DateinamenPrüfen"
        Me.m_DateinamenPrüfen.Size = New System.Drawing.Size(245, 22)
        Me.m_DateinamenPrüfen.Text = "Dateinamen &prüfen ein/aus"
        '
        'm_DateinamenNachträglichPrüfen
        '
        Me.m_DateinamenNachträglichPrüfen.Name = "m_DateinamenNachträglichPrüfen"
        Me.m_DateinamenNachträglichPrüfen.Size = New System.Drawing.Size(245, 22)
        Me.m_DateinamenNachträglichPrüfen.Text = "Dateinamen &nachträglich prüfen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(242, 6)
        '
        'm_Bildsprungliste
        '
        Me.m_Bildsprungliste.Name = "m_Bildsprungliste"
        Me.m_Bildsprungliste.Size = New System.Drawing.Size(245, 22)
        Me.m_Bildsprungliste.Text = "Bild&sprungliste"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(242, 6)
        '
        'm_FotoAnpassen
        '
        Me.m_FotoAnpassen.Name = "m_FotoAnpassen"
        Me.m_FotoAnpassen.Size = New System.Drawing.Size(245, 22)
        Me.m_FotoAnpassen.Text = "Fo&to an 16 : 9 anpassen"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(242, 6)
        '
        'm_ZusätzeCopy
        '
        Me.m_ZusätzeCopy.Name = "m_ZusätzeCopy"
        Me.m_ZusätzeCopy.Size = New System.Drawing.Size(245, 22)
        Me.m_ZusätzeCopy.Text = "&Kopiere  Zusätze"
        '
        'm_Information
        '
        Me.m_Information.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Lizenz, Me.m_Hilfe, Me.m_Tips, Me.m_Info})
        Me.m_Information.Name = "m_Information"
        Me.m_Information.Size = New System.Drawing.Size(24, 20)
        Me.m_Information.Text = "&?"
        '
        'm_Lizenz
        '
        Me.m_Lizenz.Name = "m_Lizenz"
        Me.m_Lizenz.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.m_Lizenz.Size = New System.Drawing.Size(125, 22)
        Me.m_Lizenz.Text = "&Lizenz"
        '
        'm_Hilfe
        '
        Me.m_Hilfe.Name = "m_Hilfe"
        Me.m_Hilfe.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.m_Hilfe.Size = New System.Drawing.Size(125, 22)
        Me.m_Hilfe.Text = "&Hilfe"
        '
        'm_Tips
        '
        Me.m_Tips.Name = "m_Tips"
        Me.m_Tips.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.m_Tips.Size = New System.Drawing.Size(125, 22)
        Me.m_Tips.Text = "&Tips"
        '
        'm_Info
        '
        Me.m_Info.Name = "m_Info"
        Me.m_Info.Size = New System.Drawing.Size(125, 22)
        Me.m_Info.Text = "&Info"
        '
        'Register
        '
        Me.Register.Controls.Add(Me._Register_TabPage0)
        Me.Register.Controls.Add(Me._Register_TabPage1)
        Me.Register.Controls.Add(Me._Register_TabPage2)
        Me.Register.ForeColor = System.Drawing.Color.Blue
        Me.Register.ItemSize = New System.Drawing.Size(300, 25)
        Me.Register.Location = New System.Drawing.Point(26, 27)
        Me.Register.Name = "Register"
        Me.Register.Padding = New System.Drawing.Point(50, 3)
        Me.Register.SelectedIndex = 0
        Me.Register.Size = New System.Drawing.Size(870, 562)
        Me.Register.TabIndex = 0
        '
        '_Register_TabPage0
        '
        Me._Register_TabPage0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._Register_TabPage0.Controls.Add(Me.Frame1b)
        Me._Register_TabPage0.Controls.Add(Me.B_BildimportExp)
        Me._Register_TabPage0.Controls.Add(Me.Tip)
        Me._Register_TabPage0.Controls.Add(Me.Frame1)
        Me._Register_TabPage0.Controls.Add(Me.SysInfoListe)
        Me._Register_TabPage0.Controls.Add(Me.B_BildimportLst)
        Me._Register_TabPage0.Controls.Add(Me.Image4)
        Me._Register_TabPage0.Controls.Add(Me.Dateien)
        Me._Register_TabPage0.Controls.Add(Me.Label04)
        Me._Register_TabPage0.Controls.Add(Me.Bild)
        Me._Register_TabPage0.Controls.Add(Me.Zusätze)
        Me._Register_TabPage0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Register_TabPage0.Location = New System.Drawing.Point(4, 29)
        Me._Register_TabPage0.Name = "_Register_TabPage0"
        Me._Register_TabPage0.Size = New System.Drawing.Size(862, 529)
        Me._Register_TabPage0.TabIndex = 0
        Me._Register_TabPage0.Text = "Zusammenstellung bearbeiten"
        '
        'Frame1b
        '
        Me.Frame1b.Controls.Add(Me.Ausführen)
        Me.Frame1b.Controls.Add(Me.BildNrZ)
        Me.Frame1b.Controls.Add(Me.VerschiebenZ)
        Me.Frame1b.Location = New System.Drawing.Point(516, 85)
        Me.Frame1b.Name = "Frame1b"
        Me.Frame1b.Size = New System.Drawing.Size(285, 154)
        Me.Frame1b.TabIndex = 6
        Me.Frame1b.TabStop = False
        Me.Frame1b.Text = "Zusätze "
        Me.Frame1b.Visible = False
        '
        'Ausführen
        '
        Me.Ausführen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Ausführen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Ausführen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ausführen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Ausführen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ausführen.Image = CType(resources.GetObject("Ausführen.Image"), System.Drawing.Image)
        Me.Ausführen.Location = New System.Drawing.Point(54, 96)
        Me.Ausführen.Name = "Ausführen"
        Me.Ausführen.Size = New System.Drawing.Size(134, 24)
        Me.Ausführen.TabIndex = 7
        Me.Ausführen.Text = "Ausführen"
        Me.Ausführen.UseVisualStyleBackColor = False
        '
        'BildNrZ
        '
        Me.BildNrZ.Location = New System.Drawing.Point(195, 39)
        Me.BildNrZ.Maximum = New Decimal(New Integer() {998, 0, 0, 0})
        Me.BildNrZ.Name = "BildNrZ"
        Me.BildNrZ.Size = New System.Drawing.Size(50, 20)
        Me.BildNrZ.TabIndex = 1
        Me.BildNrZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BildNrZ.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'VerschiebenZ
        '
        Me.VerschiebenZ.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.VerschiebenZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.VerschiebenZ.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VerschiebenZ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.VerschiebenZ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VerschiebenZ.Image = CType(resources.GetObject("VerschiebenZ.Image"), System.Drawing.Image)
        Me.VerschiebenZ.Location = New System.Drawing.Point(51, 36)
        Me.VerschiebenZ.Name = "VerschiebenZ"
        Me.VerschiebenZ.Size = New System.Drawing.Size(137, 24)
        Me.VerschiebenZ.TabIndex = 0
        Me.VerschiebenZ.Text = "Verschieben zu Bild"
        Me.VerschiebenZ.UseVisualStyleBackColor = False
        '
        'B_BildimportExp
        '
        Me.B_BildimportExp.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_BildimportExp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_BildimportExp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_BildimportExp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_BildimportExp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_BildimportExp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_BildimportExp.Image = CType(resources.GetObject("B_BildimportExp.Image"), System.Drawing.Image)
        Me.B_BildimportExp.Location = New System.Drawing.Point(172, 131)
        Me.B_BildimportExp.Name = "B_BildimportExp"
        Me.B_BildimportExp.Size = New System.Drawing.Size(129, 24)
        Me.B_BildimportExp.TabIndex = 1
        Me.B_BildimportExp.Text = "Bildimport (Explorer)"
        Me.B_BildimportExp.UseVisualStyleBackColor = False
        '
        'Tip
        '
        Me.Tip.BackColor = System.Drawing.Color.Ivory
        Me.Tip.Controls.Add(Me.TB)
        Me.Tip.Location = New System.Drawing.Point(536, 178)
        Me.Tip.Name = "Tip"
        Me.Tip.Size = New System.Drawing.Size(318, 196)
        Me.Tip.TabIndex = 284
        Me.Tip.Visible = False
        '
        'TB
        '
        Me.TB.BackColor = System.Drawing.Color.Ivory
        Me.TB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB.ForeColor = System.Drawing.Color.CadetBlue
        Me.TB.Location = New System.Drawing.Point(33, 17)
        Me.TB.Multiline = True
        Me.TB.Name = "TB"
        Me.TB.Size = New System.Drawing.Size(260, 174)
        Me.TB.TabIndex = 1
        Me.TB.TabStop = False
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Drehen)
        Me.Frame1.Controls.Add(Me.BildNr)
        Me.Frame1.Controls.Add(Me.Löschen)
        Me.Frame1.Controls.Add(Me.Verschieben)
        Me.Frame1.Location = New System.Drawing.Point(536, 15)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(285, 154)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Bildfolge"
        '
        'Drehen
        '
        Me.Drehen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Drehen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Drehen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Drehen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Drehen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Drehen.Image = CType(resources.GetObject("Drehen.Image"), System.Drawing.Image)
        Me.Drehen.Location = New System.Drawing.Point(51, 96)
        Me.Drehen.Name = "Drehen"
        Me.Drehen.Size = New System.Drawing.Size(137, 24)
        Me.Drehen.TabIndex = 3
        Me.Drehen.Text = "Bilder drehen"
        Me.Drehen.UseVisualStyleBackColor = False
        '
        'BildNr
        '
        Me.BildNr.Location = New System.Drawing.Point(195, 39)
        Me.BildNr.Maximum = New Decimal(New Integer() {998, 0, 0, 0})
        Me.BildNr.Name = "BildNr"
        Me.BildNr.Size = New System.Drawing.Size(50, 20)
        Me.BildNr.TabIndex = 1
        Me.BildNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BildNr.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'Löschen
        '
        Me.Löschen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Löschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Löschen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Löschen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Löschen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Löschen.Image = CType(resources.GetObject("Löschen.Image"), System.Drawing.Image)
        Me.Löschen.Location = New System.Drawing.Point(51, 66)
        Me.Löschen.Name = "Löschen"
        Me.Löschen.Size = New System.Drawing.Size(137, 24)
        Me.Löschen.TabIndex = 2
        Me.Löschen.Text = "Bilder löschen"
        Me.Löschen.UseVisualStyleBackColor = False
        '
        'Verschieben
        '
        Me.Verschieben.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Verschieben.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Verschieben.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Verschieben.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Verschieben.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Verschieben.Image = CType(resources.GetObject("Verschieben.Image"), System.Drawing.Image)
        Me.Verschieben.Location = New System.Drawing.Point(51, 36)
        Me.Verschieben.Name = "Verschieben"
        Me.Verschieben.Size = New System.Drawing.Size(137, 24)
        Me.Verschieben.TabIndex = 0
        Me.Verschieben.Text = "Verschieben hinter Bild"
        Me.Verschieben.UseVisualStyleBackColor = False
        '
        'SysInfoListe
        '
        Me.SysInfoListe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SysInfoListe.FormattingEnabled = True
        Me.SysInfoListe.Location = New System.Drawing.Point(420, 112)
        Me.SysInfoListe.Name = "SysInfoListe"
        Me.SysInfoListe.Size = New System.Drawing.Size(78, 43)
        Me.SysInfoListe.TabIndex = 281
        Me.SysInfoListe.Visible = False
        '
        'B_BildimportLst
        '
        Me.B_BildimportLst.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_BildimportLst.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_BildimportLst.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_BildimportLst.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_BildimportLst.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_BildimportLst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_BildimportLst.Image = CType(resources.GetObject("B_BildimportLst.Image"), System.Drawing.Image)
        Me.B_BildimportLst.Location = New System.Drawing.Point(37, 131)
        Me.B_BildimportLst.Name = "B_BildimportLst"
        Me.B_BildimportLst.Size = New System.Drawing.Size(129, 24)
        Me.B_BildimportLst.TabIndex = 0
        Me.B_BildimportLst.Text = "Bildimport (Liste)"
        Me.B_BildimportLst.UseVisualStyleBackColor = False
        '
        'Image4
        '
        Me.Image4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image4.Image = CType(resources.GetObject("Image4.Image"), System.Drawing.Image)
        Me.Image4.Location = New System.Drawing.Point(78, 15)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(200, 106)
        Me.Image4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image4.TabIndex = 142
        Me.Image4.TabStop = False
        '
        'Dateien
        '
        Me.Dateien.BackColor = System.Drawing.Color.Ivory
        Me.Dateien.FormattingEnabled = True
        Me.Dateien.Location = New System.Drawing.Point(333, 15)
        Me.Dateien.Name = "Dateien"
        Me.Dateien.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.Dateien.Size = New System.Drawing.Size(163, 134)
        Me.Dateien.TabIndex = 3
        '
        'Label04
        '
        Me.Label04.BackColor = System.Drawing.Color.Transparent
        Me.Label04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label04.Location = New System.Drawing.Point(501, 478)
        Me.Label04.Name = "Label04"
        Me.Label04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label04.Size = New System.Drawing.Size(350, 25)
        Me.Label04.TabIndex = 149
        Me.Label04.Text = "Durch Anklicken Anzeige im Vollbildmodus"
        Me.Label04.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild
        '
        Me.Bild.drawrect1 = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Bild.drawrect2 = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Bild.drawrect3 = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Bild.drawrect4 = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Bild.drawrect5 = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Bild.drawrect6 = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Bild.drawrect7 = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Bild.drawrect8 = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Bild.drawrect9 = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Bild.Location = New System.Drawing.Point(517, 212)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(320, 240)
        Me.Bild.TabIndex = 148
        Me.Bild.TabStop = False
        Me.Bild.vertpos = 0
        Me.Bild.winkelZT = 0
        Me.Bild.zeigcut = False
        Me.Bild.zeigrect1 = False
        Me.Bild.zeigrect2 = False
        Me.Bild.zeigrect3 = False
        Me.Bild.zeigrect4 = False
        Me.Bild.zeigrect5 = False
        Me.Bild.zeigrect6 = False
        Me.Bild.zeigrect7 = False
        Me.Bild.zeigrect8 = False
        Me.Bild.zeigrect9 = False
        '
        'Zusätze
        '
        Me.Zusätze.BackColor = System.Drawing.SystemColors.Control
        Me.Zusätze.Controls.Add(Me.Glühlampe1)
        Me.Zusätze.Controls.Add(Me.B_ZwTitel)
        Me.Zusätze.Controls.Add(Me.P_ZwTitel)
        Me.Zusätze.Controls.Add(Me.P_Vpos)
        Me.Zusätze.Controls.Add(Me.P_Kommentar)
        Me.Zusätze.Controls.Add(Me.P_TextSpot)
        Me.Zusätze.Controls.Add(Me.P_Video)
        Me.Zusätze.Controls.Add(Me.P_Massentext)
        Me.Zusätze.Controls.Add(Me.P_Dokument)
        Me.Zusätze.Controls.Add(Me.P_Panorama)
        Me.Zusätze.Controls.Add(Me.P_Teilbilder)
        Me.Zusätze.Controls.Add(Me.P_Animation)
        Me.Zusätze.Controls.Add(Me.P_Sound)
        Me.Zusätze.Controls.Add(Me.P_Maske)
        Me.Zusätze.Controls.Add(Me.B_Kommentar)
        Me.Zusätze.Controls.Add(Me.B_Textspot)
        Me.Zusätze.Controls.Add(Me.B_Video)
        Me.Zusätze.Controls.Add(Me.B_Massentext)
        Me.Zusätze.Controls.Add(Me.B_Dokument)
        Me.Zusätze.Controls.Add(Me.B_Panorama)
        Me.Zusätze.Controls.Add(Me.B_Teilbilder)
        Me.Zusätze.Controls.Add(Me.B_Animation)
        Me.Zusätze.Controls.Add(Me.B_Sound)
        Me.Zusätze.Controls.Add(Me.B_Einblenden)
        Me.Zusätze.Controls.Add(Me.P_Untertitel)
        Me.Zusätze.Controls.Add(Me.P_Menuline)
        Me.Zusätze.Controls.Add(Me.Label02)
        Me.Zusätze.Controls.Add(Me.Papierkorb)
        Me.Zusätze.Controls.Add(Me.Label01)
        Me.Zusätze.Controls.Add(Me.Label03)
        Me.Zusätze.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Zusätze.Location = New System.Drawing.Point(23, 171)
        Me.Zusätze.Name = "Zusätze"
        Me.Zusätze.Padding = New System.Windows.Forms.Padding(0)
        Me.Zusätze.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Zusätze.Size = New System.Drawing.Size(473, 350)
        Me.Zusätze.TabIndex = 4
        Me.Zusätze.TabStop = False
        Me.Zusätze.Text = "Zusätze zum ausgewählten Bild"
        '
        'Glühlampe1
        '
        Me.Glühlampe1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Glühlampe1.Image = My.Resources.Resources.Tipp1
        Me.Glühlampe1.Location = New System.Drawing.Point(420, 73)
        Me.Glühlampe1.Name = "Glühlampe1"
        Me.Glühlampe1.Size = New System.Drawing.Size(32, 31)
        Me.Glühlampe1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Glühlampe1.TabIndex = 261
        Me.Glühlampe1.TabStop = False
        '
        'B_ZwTitel
        '
        Me.B_ZwTitel.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_ZwTitel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_ZwTitel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_ZwTitel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_ZwTitel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_ZwTitel.Image = CType(resources.GetObject("B_ZwTitel.Image"), System.Drawing.Image)
        Me.B_ZwTitel.Location = New System.Drawing.Point(14, 143)
        Me.B_ZwTitel.Name = "B_ZwTitel"
        Me.B_ZwTitel.Size = New System.Drawing.Size(105, 24)
        Me.B_ZwTitel.TabIndex = 6
        Me.B_ZwTitel.Text = "Zwischentitel"
        Me.B_ZwTitel.UseVisualStyleBackColor = False
        '
        'P_ZwTitel
        '
        Me.P_ZwTitel.AutoEllipsis = True
        Me.P_ZwTitel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_ZwTitel.Location = New System.Drawing.Point(134, 145)
        Me.P_ZwTitel.Name = "P_ZwTitel"
        Me.P_ZwTitel.Size = New System.Drawing.Size(273, 20)
        Me.P_ZwTitel.TabIndex = 173
        Me.P_ZwTitel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P_Vpos
        '
        Me.P_Vpos.Location = New System.Drawing.Point(390, 23)
        Me.P_Vpos.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.P_Vpos.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.P_Vpos.Name = "P_Vpos"
        Me.P_Vpos.Size = New System.Drawing.Size(50, 20)
        Me.P_Vpos.TabIndex = 1
        Me.P_Vpos.Tag = "1"
        Me.P_Vpos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.P_Vpos.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'P_Kommentar
        '
        Me.P_Kommentar.AutoEllipsis = True
        Me.P_Kommentar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Kommentar.Location = New System.Drawing.Point(134, 313)
        Me.P_Kommentar.Name = "P_Kommentar"
        Me.P_Kommentar.Size = New System.Drawing.Size(273, 20)
        Me.P_Kommentar.TabIndex = 172
        Me.P_Kommentar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P_TextSpot
        '
        Me.P_TextSpot.AutoEllipsis = True
        Me.P_TextSpot.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_TextSpot.Location = New System.Drawing.Point(134, 169)
        Me.P_TextSpot.Name = "P_TextSpot"
        Me.P_TextSpot.Size = New System.Drawing.Size(273, 20)
        Me.P_TextSpot.TabIndex = 171
        Me.P_TextSpot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P_Video
        '
        Me.P_Video.AutoEllipsis = True
        Me.P_Video.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Video.Location = New System.Drawing.Point(134, 217)
        Me.P_Video.Name = "P_Video"
        Me.P_Video.Size = New System.Drawing.Size(273, 20)
        Me.P_Video.TabIndex = 170
        Me.P_Video.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P_Massentext
        '
        Me.P_Massentext.AutoEllipsis = True
        Me.P_Massentext.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Massentext.Location = New System.Drawing.Point(134, 289)
        Me.P_Massentext.Name = "P_Massentext"
        Me.P_Massentext.Size = New System.Drawing.Size(273, 20)
        Me.P_Massentext.TabIndex = 169
        Me.P_Massentext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P_Dokument
        '
        Me.P_Dokument.AutoEllipsis = True
        Me.P_Dokument.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Dokument.Location = New System.Drawing.Point(134, 265)
        Me.P_Dokument.Name = "P_Dokument"
        Me.P_Dokument.Size = New System.Drawing.Size(273, 20)
        Me.P_Dokument.TabIndex = 168
        Me.P_Dokument.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P_Panorama
        '
        Me.P_Panorama.AutoEllipsis = True
        Me.P_Panorama.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Panorama.Location = New System.Drawing.Point(134, 241)
        Me.P_Panorama.Name = "P_Panorama"
        Me.P_Panorama.Size = New System.Drawing.Size(273, 20)
        Me.P_Panorama.TabIndex = 167
        Me.P_Panorama.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P_Teilbilder
        '
        Me.P_Teilbilder.AutoEllipsis = True
        Me.P_Teilbilder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Teilbilder.Location = New System.Drawing.Point(134, 193)
        Me.P_Teilbilder.Name = "P_Teilbilder"
        Me.P_Teilbilder.Size = New System.Drawing.Size(273, 20)
        Me.P_Teilbilder.TabIndex = 166
        Me.P_Teilbilder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P_Animation
        '
        Me.P_Animation.AutoEllipsis = True
        Me.P_Animation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Animation.Location = New System.Drawing.Point(134, 121)
        Me.P_Animation.Name = "P_Animation"
        Me.P_Animation.Size = New System.Drawing.Size(273, 20)
        Me.P_Animation.TabIndex = 165
        Me.P_Animation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P_Sound
        '
        Me.P_Sound.AutoEllipsis = True
        Me.P_Sound.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Sound.Location = New System.Drawing.Point(134, 97)
        Me.P_Sound.Name = "P_Sound"
        Me.P_Sound.Size = New System.Drawing.Size(273, 20)
        Me.P_Sound.TabIndex = 164
        Me.P_Sound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P_Maske
        '
        Me.P_Maske.AutoEllipsis = True
        Me.P_Maske.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Maske.Location = New System.Drawing.Point(134, 73)
        Me.P_Maske.Name = "P_Maske"
        Me.P_Maske.Size = New System.Drawing.Size(273, 20)
        Me.P_Maske.TabIndex = 163
        Me.P_Maske.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'B_Kommentar
        '
        Me.B_Kommentar.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_Kommentar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Kommentar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Kommentar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_Kommentar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_Kommentar.Image = CType(resources.GetObject("B_Kommentar.Image"), System.Drawing.Image)
        Me.B_Kommentar.Location = New System.Drawing.Point(14, 311)
        Me.B_Kommentar.Name = "B_Kommentar"
        Me.B_Kommentar.Size = New System.Drawing.Size(105, 24)
        Me.B_Kommentar.TabIndex = 13
        Me.B_Kommentar.Text = "Kommentar"
        Me.B_Kommentar.UseVisualStyleBackColor = False
        '
        'B_Textspot
        '
        Me.B_Textspot.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_Textspot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Textspot.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Textspot.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_Textspot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_Textspot.Image = CType(resources.GetObject("B_Textspot.Image"), System.Drawing.Image)
        Me.B_Textspot.Location = New System.Drawing.Point(14, 167)
        Me.B_Textspot.Name = "B_Textspot"
        Me.B_Textspot.Size = New System.Drawing.Size(105, 24)
        Me.B_Textspot.TabIndex = 7
        Me.B_Textspot.Text = "Textspot"
        Me.B_Textspot.UseVisualStyleBackColor = False
        '
        'B_Video
        '
        Me.B_Video.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_Video.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Video.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Video.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_Video.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_Video.Image = CType(resources.GetObject("B_Video.Image"), System.Drawing.Image)
        Me.B_Video.Location = New System.Drawing.Point(14, 215)
        Me.B_Video.Name = "B_Video"
        Me.B_Video.Size = New System.Drawing.Size(105, 24)
        Me.B_Video.TabIndex = 9
        Me.B_Video.Text = "Video"
        Me.B_Video.UseVisualStyleBackColor = False
        '
        'B_Massentext
        '
        Me.B_Massentext.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_Massentext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Massentext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Massentext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_Massentext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_Massentext.Image = CType(resources.GetObject("B_Massentext.Image"), System.Drawing.Image)
        Me.B_Massentext.Location = New System.Drawing.Point(14, 287)
        Me.B_Massentext.Name = "B_Massentext"
        Me.B_Massentext.Size = New System.Drawing.Size(105, 24)
        Me.B_Massentext.TabIndex = 12
        Me.B_Massentext.Text = "Massentext"
        Me.B_Massentext.UseVisualStyleBackColor = False
        '
        'B_Dokument
        '
        Me.B_Dokument.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_Dokument.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Dokument.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Dokument.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_Dokument.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_Dokument.Image = CType(resources.GetObject("B_Dokument.Image"), System.Drawing.Image)
        Me.B_Dokument.Location = New System.Drawing.Point(14, 263)
        Me.B_Dokument.Name = "B_Dokument"
        Me.B_Dokument.Size = New System.Drawing.Size(105, 24)
        Me.B_Dokument.TabIndex = 11
        Me.B_Dokument.Text = "Dokument"
        Me.B_Dokument.UseVisualStyleBackColor = False
        '
        'B_Panorama
        '
        Me.B_Panorama.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_Panorama.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Panorama.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Panorama.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_Panorama.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_Panorama.Image = CType(resources.GetObject("B_Panorama.Image"), System.Drawing.Image)
        Me.B_Panorama.Location = New System.Drawing.Point(14, 239)
        Me.B_Panorama.Name = "B_Panorama"
        Me.B_Panorama.Size = New System.Drawing.Size(105, 24)
        Me.B_Panorama.TabIndex = 10
        Me.B_Panorama.Text = "Panorama"
        Me.B_Panorama.UseVisualStyleBackColor = False
        '
        'B_Teilbilder
        '
        Me.B_Teilbilder.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_Teilbilder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Teilbilder.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Teilbilder.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_Teilbilder.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_Teilbilder.Image = CType(resources.GetObject("B_Teilbilder.Image"), System.Drawing.Image)
        Me.B_Teilbilder.Location = New System.Drawing.Point(14, 191)
        Me.B_Teilbilder.Name = "B_Teilbilder"
        Me.B_Teilbilder.Size = New System.Drawing.Size(105, 24)
        Me.B_Teilbilder.TabIndex = 8
        Me.B_Teilbilder.Text = "Teilbilder"
        Me.B_Teilbilder.UseVisualStyleBackColor = False
        '
        'B_Animation
        '
        Me.B_Animation.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_Animation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Animation.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Animation.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_Animation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_Animation.Image = CType(resources.GetObject("B_Animation.Image"), System.Drawing.Image)
        Me.B_Animation.Location = New System.Drawing.Point(14, 119)
        Me.B_Animation.Name = "B_Animation"
        Me.B_Animation.Size = New System.Drawing.Size(105, 24)
        Me.B_Animation.TabIndex = 5
        Me.B_Animation.Text = "Animation"
        Me.B_Animation.UseVisualStyleBackColor = False
        '
        'B_Sound
        '
        Me.B_Sound.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_Sound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Sound.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Sound.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_Sound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_Sound.Image = CType(resources.GetObject("B_Sound.Image"), System.Drawing.Image)
        Me.B_Sound.Location = New System.Drawing.Point(14, 95)
        Me.B_Sound.Name = "B_Sound"
        Me.B_Sound.Size = New System.Drawing.Size(105, 24)
        Me.B_Sound.TabIndex = 4
        Me.B_Sound.Text = "Sound"
        Me.B_Sound.UseVisualStyleBackColor = False
        '
        'B_Einblenden
        '
        Me.B_Einblenden.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B_Einblenden.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Einblenden.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.B_Einblenden.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B_Einblenden.Image = CType(resources.GetObject("B_Einblenden.Image"), System.Drawing.Image)
        Me.B_Einblenden.Location = New System.Drawing.Point(14, 71)
        Me.B_Einblenden.Name = "B_Einblenden"
        Me.B_Einblenden.Size = New System.Drawing.Size(105, 24)
        Me.B_Einblenden.TabIndex = 3
        Me.B_Einblenden.Text = "Einblenden"
        Me.B_Einblenden.UseVisualStyleBackColor = False
        '
        'P_Untertitel
        '
        Me.P_Untertitel.AcceptsReturn = True
        Me.P_Untertitel.BackColor = System.Drawing.SystemColors.Window
        Me.P_Untertitel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.P_Untertitel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.P_Untertitel.Location = New System.Drawing.Point(87, 45)
        Me.P_Untertitel.MaxLength = 96
        Me.P_Untertitel.Name = "P_Untertitel"
        Me.P_Untertitel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.P_Untertitel.Size = New System.Drawing.Size(353, 20)
        Me.P_Untertitel.TabIndex = 2
        Me.P_Untertitel.Tag = "2"
        '
        'P_Menuline
        '
        Me.P_Menuline.AcceptsReturn = True
        Me.P_Menuline.BackColor = System.Drawing.SystemColors.Window
        Me.P_Menuline.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.P_Menuline.ForeColor = System.Drawing.SystemColors.WindowText
        Me.P_Menuline.Location = New System.Drawing.Point(87, 23)
        Me.P_Menuline.MaxLength = 48
        Me.P_Menuline.Name = "P_Menuline"
        Me.P_Menuline.ReadOnly = True
        Me.P_Menuline.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.P_Menuline.Size = New System.Drawing.Size(233, 20)
        Me.P_Menuline.TabIndex = 0
        Me.P_Menuline.Tag = "0"
        '
        'Label02
        '
        Me.Label02.BackColor = System.Drawing.Color.Transparent
        Me.Label02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label02.Location = New System.Drawing.Point(15, 51)
        Me.Label02.Name = "Label02"
        Me.Label02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label02.Size = New System.Drawing.Size(56, 17)
        Me.Label02.TabIndex = 124
        Me.Label02.Text = "Untertitel"
        '
        'Label01
        '
        Me.Label01.BackColor = System.Drawing.Color.Transparent
        Me.Label01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label01.Location = New System.Drawing.Point(15, 26)
        Me.Label01.Name = "Label01"
        Me.Label01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label01.Size = New System.Drawing.Size(56, 17)
        Me.Label01.TabIndex = 121
        Me.Label01.Text = "Menüzeile"
        '
        'Label03
        '
        Me.Label03.BackColor = System.Drawing.Color.Transparent
        Me.Label03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label03.Location = New System.Drawing.Point(328, 25)
        Me.Label03.Name = "Label03"
        Me.Label03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label03.Size = New System.Drawing.Size(56, 17)
        Me.Label03.TabIndex = 110
        Me.Label03.Text = "Y-Position"
        '
        '_Register_TabPage1
        '
        Me._Register_TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._Register_TabPage1.Controls.Add(Me.PictureBox2)
        Me._Register_TabPage1.Controls.Add(Me.Frame7)
        Me._Register_TabPage1.Controls.Add(Me.Frame3)
        Me._Register_TabPage1.Controls.Add(Me.Frame5)
        Me._Register_TabPage1.Controls.Add(Me.Frame6)
        Me._Register_TabPage1.Controls.Add(Me.Frame4)
        Me._Register_TabPage1.Controls.Add(Me.Frame8)
        Me._Register_TabPage1.Controls.Add(Me.PictureBox1)
        Me._Register_TabPage1.Controls.Add(Me.Freischalten)
        Me._Register_TabPage1.Controls.Add(Me.Picture3)
        Me._Register_TabPage1.Controls.Add(Me.Picture4)
        Me._Register_TabPage1.Controls.Add(Me.Picture5)
        Me._Register_TabPage1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Register_TabPage1.Location = New System.Drawing.Point(4, 29)
        Me._Register_TabPage1.Name = "_Register_TabPage1"
        Me._Register_TabPage1.Size = New System.Drawing.Size(862, 529)
        Me._Register_TabPage1.TabIndex = 1
        Me._Register_TabPage1.Text = "Globale Parameter"
        Me._Register_TabPage1.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PictureBox2.Location = New System.Drawing.Point(545, 292)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureBox2.Size = New System.Drawing.Size(305, 4)
        Me.PictureBox2.TabIndex = 226
        Me.PictureBox2.TabStop = False
        '
        'Frame7
        '
        Me.Frame7.Controls.Add(Me.endanivar)
        Me.Frame7.Controls.Add(Me.CheckEndAni)
        Me.Frame7.Controls.Add(Me.Label23)
        Me.Frame7.Location = New System.Drawing.Point(587, 192)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(257, 94)
        Me.Frame7.TabIndex = 4
        '
        'endanivar
        '
        Me.endanivar.BackColor = System.Drawing.SystemColors.Window
        Me.endanivar.Cursor = System.Windows.Forms.Cursors.Default
        Me.endanivar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.endanivar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.endanivar.Location = New System.Drawing.Point(40, 57)
        Me.endanivar.Name = "endanivar"
        Me.endanivar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.endanivar.Size = New System.Drawing.Size(190, 21)
        Me.endanivar.TabIndex = 1
        '
        'CheckEndAni
        '
        Me.CheckEndAni.BackColor = System.Drawing.SystemColors.Control
        Me.CheckEndAni.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckEndAni.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckEndAni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckEndAni.Location = New System.Drawing.Point(24, 9)
        Me.CheckEndAni.Name = "CheckEndAni"
        Me.CheckEndAni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckEndAni.Size = New System.Drawing.Size(153, 25)
        Me.CheckEndAni.TabIndex = 0
        Me.CheckEndAni.Text = "Endanimation anzeigen"
        Me.CheckEndAni.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(40, 37)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(57, 17)
        Me.Label23.TabIndex = 155
        Me.Label23.Text = "Variante"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.CheckStartbild)
        Me.Frame3.Controls.Add(Me.startbildvar)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Location = New System.Drawing.Point(18, 18)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(506, 44)
        Me.Frame3.TabIndex = 0
        '
        'CheckStartbild
        '
        Me.CheckStartbild.BackColor = System.Drawing.SystemColors.Control
        Me.CheckStartbild.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckStartbild.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckStartbild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckStartbild.Location = New System.Drawing.Point(13, 9)
        Me.CheckStartbild.Name = "CheckStartbild"
        Me.CheckStartbild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckStartbild.Size = New System.Drawing.Size(169, 25)
        Me.CheckStartbild.TabIndex = 0
        Me.CheckStartbild.Text = "Startbild anzeigen"
        Me.CheckStartbild.UseVisualStyleBackColor = False
        '
        'startbildvar
        '
        Me.startbildvar.BackColor = System.Drawing.SystemColors.Window
        Me.startbildvar.Cursor = System.Windows.Forms.Cursors.Default
        Me.startbildvar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.startbildvar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.startbildvar.Location = New System.Drawing.Point(288, 11)
        Me.startbildvar.Name = "startbildvar"
        Me.startbildvar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.startbildvar.Size = New System.Drawing.Size(190, 21)
        Me.startbildvar.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(232, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(57, 17)
        Me.Label11.TabIndex = 186
        Me.Label11.Text = "Variante"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.PosY2)
        Me.Frame5.Controls.Add(Me.PosX2)
        Me.Frame5.Controls.Add(Me.Label20)
        Me.Frame5.Controls.Add(Me.PB2)
        Me.Frame5.Controls.Add(Me.Schriftfarbe)
        Me.Frame5.Controls.Add(Me.CheckMenu)
        Me.Frame5.Controls.Add(Me.OptionM1)
        Me.Frame5.Controls.Add(Me.OptionM2)
        Me.Frame5.Controls.Add(Me.menuskinvar)
        Me.Frame5.Controls.Add(Me.menufontvar)
        Me.Frame5.Controls.Add(Me.menucolorvar)
        Me.Frame5.Controls.Add(Me.Label18)
        Me.Frame5.Controls.Add(Me.Label19)
        Me.Frame5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(18, 308)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(541, 193)
        Me.Frame5.TabIndex = 2
        '
        'PosY2
        '
        Me.PosY2.Location = New System.Drawing.Point(462, 162)
        Me.PosY2.Name = "PosY2"
        Me.PosY2.Size = New System.Drawing.Size(50, 20)
        Me.PosY2.TabIndex = 211
        Me.PosY2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PosY2.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'PosX2
        '
        Me.PosX2.Location = New System.Drawing.Point(406, 162)
        Me.PosX2.Name = "PosX2"
        Me.PosX2.Size = New System.Drawing.Size(50, 20)
        Me.PosX2.TabIndex = 210
        Me.PosX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PosX2.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(310, 164)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(90, 13)
        Me.Label20.TabIndex = 213
        Me.Label20.Text = "Bildschirmposition"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PB2
        '
        Me.PB2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB2.Location = New System.Drawing.Point(317, 16)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(187, 140)
        Me.PB2.TabIndex = 212
        Me.PB2.TabStop = False
        Me.PB2.winkel = 0
        Me.PB2.zeigpkt = False
        Me.PB2.zeigrect = True
        Me.PB2.zusrect = New System.Drawing.Rectangle(0, 0, 0, 0)
        '
        'Schriftfarbe
        '
        Me.Schriftfarbe.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Schriftfarbe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Schriftfarbe.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Schriftfarbe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Schriftfarbe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Schriftfarbe.Image = CType(resources.GetObject("Schriftfarbe.Image"), System.Drawing.Image)
        Me.Schriftfarbe.Location = New System.Drawing.Point(27, 149)
        Me.Schriftfarbe.Name = "Schriftfarbe"
        Me.Schriftfarbe.Size = New System.Drawing.Size(105, 24)
        Me.Schriftfarbe.TabIndex = 5
        Me.Schriftfarbe.Text = "Schriftfarbe"
        Me.Schriftfarbe.UseVisualStyleBackColor = False
        '
        'CheckMenu
        '
        Me.CheckMenu.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMenu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckMenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMenu.Location = New System.Drawing.Point(16, 8)
        Me.CheckMenu.Name = "CheckMenu"
        Me.CheckMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMenu.Size = New System.Drawing.Size(169, 33)
        Me.CheckMenu.TabIndex = 0
        Me.CheckMenu.Text = "Menü anzeigen"
        Me.CheckMenu.UseVisualStyleBackColor = False
        '
        'OptionM1
        '
        Me.OptionM1.BackColor = System.Drawing.SystemColors.Control
        Me.OptionM1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptionM1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionM1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionM1.Location = New System.Drawing.Point(24, 51)
        Me.OptionM1.Name = "OptionM1"
        Me.OptionM1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionM1.Size = New System.Drawing.Size(97, 21)
        Me.OptionM1.TabIndex = 1
        Me.OptionM1.Text = "Eine Spalte"
        Me.OptionM1.UseVisualStyleBackColor = False
        '
        'OptionM2
        '
        Me.OptionM2.BackColor = System.Drawing.SystemColors.Control
        Me.OptionM2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptionM2.Checked = True
        Me.OptionM2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionM2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionM2.Location = New System.Drawing.Point(184, 48)
        Me.OptionM2.Name = "OptionM2"
        Me.OptionM2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionM2.Size = New System.Drawing.Size(97, 25)
        Me.OptionM2.TabIndex = 2
        Me.OptionM2.TabStop = True
        Me.OptionM2.Text = "Zwei Spalten"
        Me.OptionM2.UseVisualStyleBackColor = False
        '
        'menuskinvar
        '
        Me.menuskinvar.BackColor = System.Drawing.SystemColors.Window
        Me.menuskinvar.Cursor = System.Windows.Forms.Cursors.Default
        Me.menuskinvar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.menuskinvar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.menuskinvar.Location = New System.Drawing.Point(83, 88)
        Me.menuskinvar.Name = "menuskinvar"
        Me.menuskinvar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.menuskinvar.Size = New System.Drawing.Size(190, 21)
        Me.menuskinvar.TabIndex = 3
        '
        'menufontvar
        '
        Me.menufontvar.BackColor = System.Drawing.SystemColors.Window
        Me.menufontvar.Cursor = System.Windows.Forms.Cursors.Default
        Me.menufontvar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.menufontvar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.menufontvar.Location = New System.Drawing.Point(83, 112)
        Me.menufontvar.Name = "menufontvar"
        Me.menufontvar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.menufontvar.Size = New System.Drawing.Size(190, 21)
        Me.menufontvar.TabIndex = 4
        '
        'menucolorvar
        '
        Me.menucolorvar.AcceptsReturn = True
        Me.menucolorvar.BackColor = System.Drawing.SystemColors.Control
        Me.menucolorvar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.menucolorvar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.menucolorvar.Location = New System.Drawing.Point(169, 152)
        Me.menucolorvar.MaxLength = 0
        Me.menucolorvar.Name = "menucolorvar"
        Me.menucolorvar.ReadOnly = True
        Me.menucolorvar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.menucolorvar.Size = New System.Drawing.Size(101, 20)
        Me.menucolorvar.TabIndex = 197
        Me.menucolorvar.TabStop = False
        Me.menucolorvar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(24, 88)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(65, 17)
        Me.Label18.TabIndex = 209
        Me.Label18.Text = "Gestaltung"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(24, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(49, 17)
        Me.Label19.TabIndex = 208
        Me.Label19.Text = "Schriftart"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.CheckUtitel)
        Me.Frame6.Controls.Add(Me.utitelvar)
        Me.Frame6.Controls.Add(Me.utitelfontvar)
        Me.Frame6.Controls.Add(Me.OptionO)
        Me.Frame6.Controls.Add(Me.OptionU)
        Me.Frame6.Controls.Add(Me.Label21)
        Me.Frame6.Controls.Add(Me.Label22)
        Me.Frame6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Frame6.Location = New System.Drawing.Point(587, 18)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(257, 157)
        Me.Frame6.TabIndex = 3
        '
        'CheckUtitel
        '
        Me.CheckUtitel.BackColor = System.Drawing.SystemColors.Control
        Me.CheckUtitel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckUtitel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckUtitel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckUtitel.Location = New System.Drawing.Point(24, 7)
        Me.CheckUtitel.Name = "CheckUtitel"
        Me.CheckUtitel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckUtitel.Size = New System.Drawing.Size(153, 25)
        Me.CheckUtitel.TabIndex = 0
        Me.CheckUtitel.Text = "Untertitel anzeigen"
        Me.CheckUtitel.UseVisualStyleBackColor = False
        '
        'utitelvar
        '
        Me.utitelvar.BackColor = System.Drawing.SystemColors.Window
        Me.utitelvar.Cursor = System.Windows.Forms.Cursors.Default
        Me.utitelvar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.utitelvar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.utitelvar.Location = New System.Drawing.Point(40, 56)
        Me.utitelvar.Name = "utitelvar"
        Me.utitelvar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.utitelvar.Size = New System.Drawing.Size(190, 21)
        Me.utitelvar.TabIndex = 1
        '
        'utitelfontvar
        '
        Me.utitelfontvar.BackColor = System.Drawing.SystemColors.Window
        Me.utitelfontvar.Cursor = System.Windows.Forms.Cursors.Default
        Me.utitelfontvar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.utitelfontvar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.utitelfontvar.Location = New System.Drawing.Point(40, 96)
        Me.utitelfontvar.Name = "utitelfontvar"
        Me.utitelfontvar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.utitelfontvar.Size = New System.Drawing.Size(190, 21)
        Me.utitelfontvar.TabIndex = 2
        '
        'OptionO
        '
        Me.OptionO.BackColor = System.Drawing.SystemColors.Control
        Me.OptionO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptionO.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionO.Location = New System.Drawing.Point(143, 128)
        Me.OptionO.Name = "OptionO"
        Me.OptionO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionO.Size = New System.Drawing.Size(98, 17)
        Me.OptionO.TabIndex = 4
        Me.OptionO.Text = "Untertitel oben"
        Me.OptionO.UseVisualStyleBackColor = False
        '
        'OptionU
        '
        Me.OptionU.BackColor = System.Drawing.SystemColors.Control
        Me.OptionU.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptionU.Checked = True
        Me.OptionU.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionU.Location = New System.Drawing.Point(24, 128)
        Me.OptionU.Name = "OptionU"
        Me.OptionU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionU.Size = New System.Drawing.Size(104, 17)
        Me.OptionU.TabIndex = 3
        Me.OptionU.TabStop = True
        Me.OptionU.Text = "Untertitel unten"
        Me.OptionU.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(40, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(57, 17)
        Me.Label21.TabIndex = 195
        Me.Label21.Text = "Variante"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(40, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(57, 20)
        Me.Label22.TabIndex = 194
        Me.Label22.Text = "Schriftart"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Frame4.Controls.Add(Me.PosY1)
        Me.Frame4.Controls.Add(Me.PosX1)
        Me.Frame4.Controls.Add(Me.Label17)
        Me.Frame4.Controls.Add(Me.PB1)
        Me.Frame4.Controls.Add(Me.Titelfarbe)
        Me.Frame4.Controls.Add(Me.titelcolorvar)
        Me.Frame4.Controls.Add(Me.CheckTitel)
        Me.Frame4.Controls.Add(Me.titelz2)
        Me.Frame4.Controls.Add(Me.titelz1)
        Me.Frame4.Controls.Add(Me.titelz3)
        Me.Frame4.Controls.Add(Me.titelgrößevar)
        Me.Frame4.Controls.Add(Me.titelvar)
        Me.Frame4.Controls.Add(Me.Label14)
        Me.Frame4.Controls.Add(Me.Label16)
        Me.Frame4.Controls.Add(Me.Label15)
        Me.Frame4.Controls.Add(Me.Label12)
        Me.Frame4.Controls.Add(Me.Label13)
        Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(18, 84)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(541, 202)
        Me.Frame4.TabIndex = 1
        '
        'PosY1
        '
        Me.PosY1.Location = New System.Drawing.Point(462, 163)
        Me.PosY1.Name = "PosY1"
        Me.PosY1.Size = New System.Drawing.Size(50, 20)
        Me.PosY1.TabIndex = 205
        Me.PosY1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PosY1.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'PosX1
        '
        Me.PosX1.Location = New System.Drawing.Point(406, 163)
        Me.PosX1.Name = "PosX1"
        Me.PosX1.Size = New System.Drawing.Size(50, 20)
        Me.PosX1.TabIndex = 204
        Me.PosX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PosX1.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(310, 165)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(90, 13)
        Me.Label17.TabIndex = 207
        Me.Label17.Text = "Bildschirmposition"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PB1
        '
        Me.PB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB1.Location = New System.Drawing.Point(317, 18)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(187, 140)
        Me.PB1.TabIndex = 206
        Me.PB1.TabStop = False
        Me.PB1.winkel = 0
        Me.PB1.zeigpkt = False
        Me.PB1.zeigrect = True
        Me.PB1.zusrect = New System.Drawing.Rectangle(0, 0, 0, 0)
        '
        'Titelfarbe
        '
        Me.Titelfarbe.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Titelfarbe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Titelfarbe.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Titelfarbe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Titelfarbe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Titelfarbe.Image = CType(resources.GetObject("Titelfarbe.Image"), System.Drawing.Image)
        Me.Titelfarbe.Location = New System.Drawing.Point(27, 158)
        Me.Titelfarbe.Name = "Titelfarbe"
        Me.Titelfarbe.Size = New System.Drawing.Size(105, 24)
        Me.Titelfarbe.TabIndex = 6
        Me.Titelfarbe.Text = "Schriftfarbe"
        Me.Titelfarbe.UseVisualStyleBackColor = False
        '
        'titelcolorvar
        '
        Me.titelcolorvar.AcceptsReturn = True
        Me.titelcolorvar.BackColor = System.Drawing.SystemColors.Control
        Me.titelcolorvar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.titelcolorvar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.titelcolorvar.Location = New System.Drawing.Point(169, 161)
        Me.titelcolorvar.MaxLength = 0
        Me.titelcolorvar.Name = "titelcolorvar"
        Me.titelcolorvar.ReadOnly = True
        Me.titelcolorvar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.titelcolorvar.Size = New System.Drawing.Size(91, 20)
        Me.titelcolorvar.TabIndex = 179
        Me.titelcolorvar.TabStop = False
        Me.titelcolorvar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckTitel
        '
        Me.CheckTitel.BackColor = System.Drawing.SystemColors.Control
        Me.CheckTitel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckTitel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckTitel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckTitel.Location = New System.Drawing.Point(13, 8)
        Me.CheckTitel.Name = "CheckTitel"
        Me.CheckTitel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckTitel.Size = New System.Drawing.Size(169, 26)
        Me.CheckTitel.TabIndex = 0
        Me.CheckTitel.Text = "Titel anzeigen"
        Me.CheckTitel.UseVisualStyleBackColor = False
        '
        'titelz2
        '
        Me.titelz2.AcceptsReturn = True
        Me.titelz2.BackColor = System.Drawing.SystemColors.Window
        Me.titelz2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.titelz2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.titelz2.Location = New System.Drawing.Point(80, 104)
        Me.titelz2.MaxLength = 24
        Me.titelz2.Name = "titelz2"
        Me.titelz2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.titelz2.Size = New System.Drawing.Size(190, 20)
        Me.titelz2.TabIndex = 4
        '
        'titelz1
        '
        Me.titelz1.AcceptsReturn = True
        Me.titelz1.BackColor = System.Drawing.SystemColors.Window
        Me.titelz1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.titelz1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.titelz1.Location = New System.Drawing.Point(80, 83)
        Me.titelz1.MaxLength = 24
        Me.titelz1.Name = "titelz1"
        Me.titelz1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.titelz1.Size = New System.Drawing.Size(190, 20)
        Me.titelz1.TabIndex = 3
        '
        'titelz3
        '
        Me.titelz3.AcceptsReturn = True
        Me.titelz3.BackColor = System.Drawing.SystemColors.Window
        Me.titelz3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.titelz3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.titelz3.Location = New System.Drawing.Point(80, 124)
        Me.titelz3.MaxLength = 24
        Me.titelz3.Name = "titelz3"
        Me.titelz3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.titelz3.Size = New System.Drawing.Size(190, 20)
        Me.titelz3.TabIndex = 5
        '
        'titelgrößevar
        '
        Me.titelgrößevar.BackColor = System.Drawing.SystemColors.Window
        Me.titelgrößevar.Cursor = System.Windows.Forms.Cursors.Default
        Me.titelgrößevar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.titelgrößevar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.titelgrößevar.Location = New System.Drawing.Point(80, 61)
        Me.titelgrößevar.Name = "titelgrößevar"
        Me.titelgrößevar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.titelgrößevar.Size = New System.Drawing.Size(190, 21)
        Me.titelgrößevar.TabIndex = 2
        '
        'titelvar
        '
        Me.titelvar.BackColor = System.Drawing.SystemColors.Window
        Me.titelvar.Cursor = System.Windows.Forms.Cursors.Default
        Me.titelvar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.titelvar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.titelvar.Location = New System.Drawing.Point(80, 40)
        Me.titelvar.Name = "titelvar"
        Me.titelvar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.titelvar.Size = New System.Drawing.Size(190, 21)
        Me.titelvar.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(24, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(64, 20)
        Me.Label14.TabIndex = 186
        Me.Label14.Text = "Zeile 1"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(24, 127)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(64, 20)
        Me.Label16.TabIndex = 185
        Me.Label16.Text = "Zeile 3"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(24, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(64, 20)
        Me.Label15.TabIndex = 184
        Me.Label15.Text = "Zeile 2"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(24, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(57, 17)
        Me.Label12.TabIndex = 182
        Me.Label12.Text = "Variante"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(24, 63)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(65, 17)
        Me.Label13.TabIndex = 181
        Me.Label13.Text = "Titelgröße"
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.webshow)
        Me.Frame8.Controls.Add(Me.Label27)
        Me.Frame8.Controls.Add(Me.haltezeit)
        Me.Frame8.Controls.Add(Me.CheckEndlos)
        Me.Frame8.Controls.Add(Me.CheckModus)
        Me.Frame8.Controls.Add(Me.maxbildanzahl)
        Me.Frame8.Controls.Add(Me.letztesbild)
        Me.Frame8.Controls.Add(Me.Label26)
        Me.Frame8.Controls.Add(Me.Label25)
        Me.Frame8.Controls.Add(Me.Label24)
        Me.Frame8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Frame8.Location = New System.Drawing.Point(587, 308)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(257, 172)
        Me.Frame8.TabIndex = 5
        '
        'webshow
        '
        Me.webshow.AcceptsReturn = True
        Me.webshow.BackColor = System.Drawing.SystemColors.Control
        Me.webshow.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.webshow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.webshow.Location = New System.Drawing.Point(167, 141)
        Me.webshow.MaxLength = 3
        Me.webshow.Name = "webshow"
        Me.webshow.ReadOnly = True
        Me.webshow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.webshow.Size = New System.Drawing.Size(50, 20)
        Me.webshow.TabIndex = 152
        Me.webshow.TabStop = False
        Me.webshow.Text = "Nein"
        Me.webshow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(31, 139)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(130, 22)
        Me.Label27.TabIndex = 153
        Me.Label27.Text = "Internet-Diaschau"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'haltezeit
        '
        Me.haltezeit.AcceptsReturn = True
        Me.haltezeit.BackColor = System.Drawing.SystemColors.Window
        Me.haltezeit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.haltezeit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.haltezeit.Location = New System.Drawing.Point(167, 64)
        Me.haltezeit.MaxLength = 3
        Me.haltezeit.Name = "haltezeit"
        Me.haltezeit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.haltezeit.Size = New System.Drawing.Size(50, 20)
        Me.haltezeit.TabIndex = 2
        Me.haltezeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckEndlos
        '
        Me.CheckEndlos.BackColor = System.Drawing.SystemColors.Control
        Me.CheckEndlos.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckEndlos.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckEndlos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckEndlos.Location = New System.Drawing.Point(32, 32)
        Me.CheckEndlos.Name = "CheckEndlos"
        Me.CheckEndlos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckEndlos.Size = New System.Drawing.Size(153, 25)
        Me.CheckEndlos.TabIndex = 1
        Me.CheckEndlos.Text = "Zyklisch abspielen"
        Me.CheckEndlos.UseVisualStyleBackColor = False
        '
        'CheckModus
        '
        Me.CheckModus.BackColor = System.Drawing.SystemColors.Control
        Me.CheckModus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckModus.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckModus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckModus.Location = New System.Drawing.Point(32, 8)
        Me.CheckModus.Name = "CheckModus"
        Me.CheckModus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckModus.Size = New System.Drawing.Size(153, 25)
        Me.CheckModus.TabIndex = 0
        Me.CheckModus.Text = "Automatisch abspielen"
        Me.CheckModus.UseVisualStyleBackColor = False
        '
        'maxbildanzahl
        '
        Me.maxbildanzahl.AcceptsReturn = True
        Me.maxbildanzahl.BackColor = System.Drawing.SystemColors.Control
        Me.maxbildanzahl.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.maxbildanzahl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.maxbildanzahl.Location = New System.Drawing.Point(167, 114)
        Me.maxbildanzahl.MaxLength = 3
        Me.maxbildanzahl.Name = "maxbildanzahl"
        Me.maxbildanzahl.ReadOnly = True
        Me.maxbildanzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.maxbildanzahl.Size = New System.Drawing.Size(50, 20)
        Me.maxbildanzahl.TabIndex = 4
        Me.maxbildanzahl.TabStop = False
        Me.maxbildanzahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'letztesbild
        '
        Me.letztesbild.AcceptsReturn = True
        Me.letztesbild.BackColor = System.Drawing.SystemColors.Control
        Me.letztesbild.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.letztesbild.ForeColor = System.Drawing.SystemColors.WindowText
        Me.letztesbild.Location = New System.Drawing.Point(167, 89)
        Me.letztesbild.MaxLength = 0
        Me.letztesbild.Name = "letztesbild"
        Me.letztesbild.ReadOnly = True
        Me.letztesbild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.letztesbild.Size = New System.Drawing.Size(50, 20)
        Me.letztesbild.TabIndex = 3
        Me.letztesbild.TabStop = False
        Me.letztesbild.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(31, 113)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(130, 22)
        Me.Label26.TabIndex = 151
        Me.Label26.Text = "Maximale Bildanzahl"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(31, 87)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(145, 25)
        Me.Label25.TabIndex = 150
        Me.Label25.Text = "Gesamtbildzahl"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(31, 63)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(145, 23)
        Me.Label24.TabIndex = 149
        Me.Label24.Text = "Automatikschaltzeit"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PictureBox1.Location = New System.Drawing.Point(18, 70)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureBox1.Size = New System.Drawing.Size(553, 4)
        Me.PictureBox1.TabIndex = 224
        Me.PictureBox1.TabStop = False
        '
        'Freischalten
        '
        Me.Freischalten.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Freischalten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Freischalten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Freischalten.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Freischalten.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Freischalten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Freischalten.Image = CType(resources.GetObject("Freischalten.Image"), System.Drawing.Image)
        Me.Freischalten.Location = New System.Drawing.Point(635, 489)
        Me.Freischalten.Name = "Freischalten"
        Me.Freischalten.Size = New System.Drawing.Size(169, 24)
        Me.Freischalten.TabIndex = 6
        Me.Freischalten.Text = "Lizenz erweitern"
        Me.Freischalten.UseVisualStyleBackColor = False
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture3.Location = New System.Drawing.Point(18, 292)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(530, 4)
        Me.Picture3.TabIndex = 215
        Me.Picture3.TabStop = False
        '
        'Picture4
        '
        Me.Picture4.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture4.Location = New System.Drawing.Point(570, 18)
        Me.Picture4.Name = "Picture4"
        Me.Picture4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture4.Size = New System.Drawing.Size(4, 480)
        Me.Picture4.TabIndex = 214
        Me.Picture4.TabStop = False
        '
        'Picture5
        '
        Me.Picture5.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.Picture5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture5.Location = New System.Drawing.Point(572, 182)
        Me.Picture5.Name = "Picture5"
        Me.Picture5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture5.Size = New System.Drawing.Size(278, 4)
        Me.Picture5.TabIndex = 213
        Me.Picture5.TabStop = False
        '
        '_Register_TabPage2
        '
        Me._Register_TabPage2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._Register_TabPage2.Controls.Add(Me.MenuA4)
        Me._Register_TabPage2.Controls.Add(Me.MenuA3)
        Me._Register_TabPage2.Controls.Add(Me.MenuA2)
        Me._Register_TabPage2.Controls.Add(Me.MenuA1)
        Me._Register_TabPage2.Controls.Add(Me.Label32)
        Me._Register_TabPage2.Controls.Add(Me.Label31)
        Me._Register_TabPage2.Controls.Add(Me.Label334)
        Me._Register_TabPage2.Controls.Add(Me.Label33)
        Me._Register_TabPage2.Controls.Add(Me.Hinweis3)
        Me._Register_TabPage2.Controls.Add(Me.Anordnen)
        Me._Register_TabPage2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Register_TabPage2.Location = New System.Drawing.Point(4, 29)
        Me._Register_TabPage2.Name = "_Register_TabPage2"
        Me._Register_TabPage2.Size = New System.Drawing.Size(862, 529)
        Me._Register_TabPage2.TabIndex = 2
        Me._Register_TabPage2.Text = "Anordnung Menüzeilen"
        Me._Register_TabPage2.UseVisualStyleBackColor = True
        '
        'MenuA4
        '
        Me.MenuA4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MenuA4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MenuA4.Location = New System.Drawing.Point(262, 72)
        Me.MenuA4.Name = "MenuA4"
        Me.MenuA4.Size = New System.Drawing.Size(151, 20)
        Me.MenuA4.TabIndex = 182
        Me.MenuA4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuA3
        '
        Me.MenuA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MenuA3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MenuA3.Location = New System.Drawing.Point(108, 72)
        Me.MenuA3.Name = "MenuA3"
        Me.MenuA3.Size = New System.Drawing.Size(151, 20)
        Me.MenuA3.TabIndex = 181
        Me.MenuA3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuA2
        '
        Me.MenuA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MenuA2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MenuA2.Location = New System.Drawing.Point(262, 51)
        Me.MenuA2.Name = "MenuA2"
        Me.MenuA2.Size = New System.Drawing.Size(151, 20)
        Me.MenuA2.TabIndex = 180
        Me.MenuA2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuA1
        '
        Me.MenuA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MenuA1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MenuA1.Location = New System.Drawing.Point(108, 51)
        Me.MenuA1.Name = "MenuA1"
        Me.MenuA1.Size = New System.Drawing.Size(151, 20)
        Me.MenuA1.TabIndex = 179
        Me.MenuA1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(108, 32)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(185, 17)
        Me.Label32.TabIndex = 176
        Me.Label32.Text = "Text"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(60, 32)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(65, 17)
        Me.Label31.TabIndex = 175
        Me.Label31.Text = "Zielbild"
        '
        'Label334
        '
        Me.Label334.BackColor = System.Drawing.Color.Transparent
        Me.Label334.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label334.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label334.Location = New System.Drawing.Point(500, 32)
        Me.Label334.Name = "Label334"
        Me.Label334.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label334.Size = New System.Drawing.Size(185, 17)
        Me.Label334.TabIndex = 174
        Me.Label334.Text = "Text"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(452, 32)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(65, 17)
        Me.Label33.TabIndex = 173
        Me.Label33.Text = "Zielbild"
        '
        'Hinweis3
        '
        Me.Hinweis3.BackColor = System.Drawing.Color.Transparent
        Me.Hinweis3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Hinweis3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Hinweis3.Location = New System.Drawing.Point(60, 451)
        Me.Hinweis3.Name = "Hinweis3"
        Me.Hinweis3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Hinweis3.Size = New System.Drawing.Size(409, 25)
        Me.Hinweis3.TabIndex = 171
        Me.Hinweis3.Text = "Hinweis3"
        Me.Hinweis3.Visible = False
        '
        'Anordnen
        '
        Me.Anordnen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Anordnen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Anordnen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Anordnen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Anordnen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Anordnen.Image = CType(resources.GetObject("Anordnen.Image"), System.Drawing.Image)
        Me.Anordnen.Location = New System.Drawing.Point(525, 451)
        Me.Anordnen.Name = "Anordnen"
        Me.Anordnen.Size = New System.Drawing.Size(154, 24)
        Me.Anordnen.TabIndex = 178
        Me.Anordnen.Text = "Automatisch anordnen"
        Me.Anordnen.UseVisualStyleBackColor = False
        Me.Anordnen.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(26, 628)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(41, 23)
        Me.Button1.TabIndex = 284
        Me.Button1.Text = "B1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.OptionD1)
        Me.Panel2.Controls.Add(Me.OptionD0)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(734, 596)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel2.Size = New System.Drawing.Size(133, 72)
        Me.Panel2.TabIndex = 9
        '
        'OptionD1
        '
        Me.OptionD1.AutoSize = True
        Me.OptionD1.Enabled = False
        Me.OptionD1.Location = New System.Drawing.Point(20, 44)
        Me.OptionD1.Name = "OptionD1"
        Me.OptionD1.Size = New System.Drawing.Size(98, 17)
        Me.OptionD1.TabIndex = 1
        Me.OptionD1.Text = "Internetbrowser"
        Me.OptionD1.UseVisualStyleBackColor = True
        '
        'OptionD0
        '
        Me.OptionD0.AutoSize = True
        Me.OptionD0.Checked = True
        Me.OptionD0.Location = New System.Drawing.Point(20, 17)
        Me.OptionD0.Name = "OptionD0"
        Me.OptionD0.Size = New System.Drawing.Size(109, 17)
        Me.OptionD0.TabIndex = 0
        Me.OptionD0.TabStop = True
        Me.OptionD0.Text = "Vollbilddarstellung"
        Me.OptionD0.UseVisualStyleBackColor = True
        '
        'Hinweis
        '
        Me.Hinweis.ForeColor = System.Drawing.Color.Blue
        Me.Hinweis.Location = New System.Drawing.Point(180, 608)
        Me.Hinweis.Name = "Hinweis"
        Me.Hinweis.Size = New System.Drawing.Size(324, 66)
        Me.Hinweis.TabIndex = 286
        Me.Hinweis.Text = "Hinweis"
        '
        'Testen
        '
        Me.Testen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Testen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Testen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Testen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Testen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Testen.Image = CType(resources.GetObject("Testen.Image"), System.Drawing.Image)
        Me.Testen.Location = New System.Drawing.Point(546, 650)
        Me.Testen.Name = "Testen"
        Me.Testen.Size = New System.Drawing.Size(154, 24)
        Me.Testen.TabIndex = 8
        Me.Testen.Text = "Präsentation starten"
        Me.Testen.UseVisualStyleBackColor = False
        '
        'TestenB
        '
        Me.TestenB.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TestenB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TestenB.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TestenB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TestenB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TestenB.Image = CType(resources.GetObject("TestenB.Image"), System.Drawing.Image)
        Me.TestenB.Location = New System.Drawing.Point(546, 626)
        Me.TestenB.Name = "TestenB"
        Me.TestenB.Size = New System.Drawing.Size(154, 25)
        Me.TestenB.TabIndex = 7
        Me.TestenB.Text = "Ausgewähltes Bild testen"
        Me.TestenB.UseVisualStyleBackColor = False
        '
        'Speichern
        '
        Me.Speichern.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Speichern.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Speichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Speichern.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Speichern.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Speichern.Image = CType(resources.GetObject("Speichern.Image"), System.Drawing.Image)
        Me.Speichern.Location = New System.Drawing.Point(546, 602)
        Me.Speichern.Name = "Speichern"
        Me.Speichern.Size = New System.Drawing.Size(154, 24)
        Me.Speichern.TabIndex = 6
        Me.Speichern.Text = "Zustand zwischensichern"
        Me.Speichern.UseVisualStyleBackColor = False
        '
        'HS1
        '
        Me.HS1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HS1.Image = CType(resources.GetObject("HS1.Image"), System.Drawing.Image)
        Me.HS1.Location = New System.Drawing.Point(87, 626)
        Me.HS1.Name = "HS1"
        Me.HS1.Size = New System.Drawing.Size(54, 32)
        Me.HS1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HS1.TabIndex = 12
        Me.HS1.TabStop = False
        '
        'Rahmen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(924, 687)
        Me.Controls.Add(Me.Hinweis)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Testen)
        Me.Controls.Add(Me.TestenB)
        Me.Controls.Add(Me.Speichern)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Register)
        Me.Controls.Add(Me.HS1)
        Me.Controls.Add(Me.MainMenu1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(10, 56)
        Me.MaximizeBox = False
        Me.Name = "Rahmen"
        CType(Me.Papierkorb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Register.ResumeLayout(False)
        Me._Register_TabPage0.ResumeLayout(False)
        Me.Frame1b.ResumeLayout(False)
        CType(Me.BildNrZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tip.ResumeLayout(False)
        Me.Tip.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        CType(Me.BildNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Zusätze.ResumeLayout(False)
        Me.Zusätze.PerformLayout()
        CType(Me.Glühlampe1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P_Vpos, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Register_TabPage1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame7.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        CType(Me.PosY2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PosX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame6.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        CType(Me.PosY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PosX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Register_TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.HS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
