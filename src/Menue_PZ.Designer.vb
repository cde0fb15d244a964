Partial Class Menue_PZ
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Menue_PZ))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.LernspielToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ProzentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GesuchteGrößeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ÜbungenStartenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZinsrechnungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GesuchteGrößeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ÜbungenStartenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GrundeinstellungenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TestenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EinstellungenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SpielerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AufgabenDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LevelEinstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GrundeinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ÜberDasLernspielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WeitereProdukteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeendenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ÜbungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Kleines1x1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Kleines1x1DivisionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Großes1x1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Großes1x1DivisionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MusikuntermalungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZeitgrenzeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LösungsversucheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.gb_Zeit = New System.Windows.Forms.GroupBox
        Me.lb_Zeitwahl = New System.Windows.Forms.Label
        Me.nd_Zeitwahl = New System.Windows.Forms.NumericUpDown
        Me.bn_Zeitwahl = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.bn_Spieler_ein = New System.Windows.Forms.Button
        Me.tb_SNamen = New System.Windows.Forms.TextBox
        Me.lb_Professor = New System.Windows.Forms.Label
        Me.lb_Spielerzahl = New System.Windows.Forms.Label
        Me.bn_Spielerzahl = New System.Windows.Forms.Button
        Me.nd_Zaehler = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.gb_Spieler = New System.Windows.Forms.GroupBox
        Me.pb_w = New System.Windows.Forms.PictureBox
        Me.pb_m = New System.Windows.Forms.PictureBox
        Me.lb_mw = New System.Windows.Forms.Label
        Me.lb_Wuerfelspiel = New System.Windows.Forms.Label
        Me.lb_AZahl = New System.Windows.Forms.Label
        Me.lb_LoesungsV = New System.Windows.Forms.Label
        Me.lb_Info1 = New System.Windows.Forms.Label
        Me.gb_Einstellungen = New System.Windows.Forms.GroupBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.bn_Alle = New System.Windows.Forms.Button
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.lb_Einstellungen = New System.Windows.Forms.Label
        Me.bn_Einstellung = New System.Windows.Forms.Button
        Me.lb_Textaufgaben = New System.Windows.Forms.Label
        Me.lb_Info2 = New System.Windows.Forms.Label
        Me.lb_Musik = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lb_Datei = New System.Windows.Forms.Label
        Me.pb_Prozent = New System.Windows.Forms.PictureBox
        Me.lb_Zinsjahr = New System.Windows.Forms.Label
        Me.gb_Level = New System.Windows.Forms.GroupBox
        Me.nd_Level = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.lb_Level = New System.Windows.Forms.Label
        Me.bn_Level = New System.Windows.Forms.Button
        Me.gb_Grundeinstellungen = New System.Windows.Forms.GroupBox
        Me.gb_Textaufgaben = New System.Windows.Forms.GroupBox
        Me.rb_Textaufgaben_nein = New System.Windows.Forms.RadioButton
        Me.rb_Textaufgaben_ja = New System.Windows.Forms.RadioButton
        Me.gb_Zinsjahr = New System.Windows.Forms.GroupBox
        Me.rb_Zinsjahr_365 = New System.Windows.Forms.RadioButton
        Me.rb_Zinsjahr_360 = New System.Windows.Forms.RadioButton
        Me.bn_Abbruch_Einst = New System.Windows.Forms.Button
        Me.gb_Kopfrechnen = New System.Windows.Forms.GroupBox
        Me.rb_Kopfrechnen_nein = New System.Windows.Forms.RadioButton
        Me.rb_Kopfrechnen_ja = New System.Windows.Forms.RadioButton
        Me.bn_Grundeinstellungen_OK = New System.Windows.Forms.Button
        Me.gb_Brettspiel = New System.Windows.Forms.GroupBox
        Me.rb_Brettspiel_nein = New System.Windows.Forms.RadioButton
        Me.rb_Brettspiel_ja = New System.Windows.Forms.RadioButton
        Me.gb_Sprache = New System.Windows.Forms.GroupBox
        Me.rb_Sprache_nein = New System.Windows.Forms.RadioButton
        Me.rb_Sprache_ja = New System.Windows.Forms.RadioButton
        Me.gb_Loesungsversuche = New System.Windows.Forms.GroupBox
        Me.rb_3_Versuche = New System.Windows.Forms.RadioButton
        Me.rb_1_Versuch = New System.Windows.Forms.RadioButton
        Me.gb_Aufgabenreihenfolge = New System.Windows.Forms.GroupBox
        Me.rb_zufall_nein = New System.Windows.Forms.RadioButton
        Me.rb_zufall_ja = New System.Windows.Forms.RadioButton
        Me.nd_Aufgabenzahl = New System.Windows.Forms.NumericUpDown
        Me.lb_Aufgabenzahl = New System.Windows.Forms.Label
        Me.lb_Kopfrechnen = New System.Windows.Forms.Label
        Me.pb_Spieler_3 = New System.Windows.Forms.PictureBox
        Me.lb_Spieler_3 = New System.Windows.Forms.Label
        Me.pb_Spieler_2 = New System.Windows.Forms.PictureBox
        Me.pb_Spieler_1 = New System.Windows.Forms.PictureBox
        Me.lb_Wer_spielt = New System.Windows.Forms.Label
        Me.lb_Spieler_1 = New System.Windows.Forms.Label
        Me.lb_Spieler_2 = New System.Windows.Forms.Label
        Me.gb_Start = New System.Windows.Forms.GroupBox
        Me.bn_LSP_Start = New System.Windows.Forms.Button
        Me.rb_Start_nein = New System.Windows.Forms.RadioButton
        Me.rb_Start_ja = New System.Windows.Forms.RadioButton
        Me.Timer_Start = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Anfang = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Startbild = New System.Windows.Forms.Timer(Me.components)
        Me.pb_Start = New System.Windows.Forms.PictureBox
        Me.gb_Spieler_Bild = New System.Windows.Forms.GroupBox
        Me.lb_Mitspieler = New System.Windows.Forms.Label
        Me.pb_direkt = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.bn_Spielerzahl_Bild = New System.Windows.Forms.Button
        Me.lb_w_6 = New System.Windows.Forms.Label
        Me.lb_w_5 = New System.Windows.Forms.Label
        Me.lb_w_4 = New System.Windows.Forms.Label
        Me.lb_w_3 = New System.Windows.Forms.Label
        Me.lb_w_2 = New System.Windows.Forms.Label
        Me.lb_w_1 = New System.Windows.Forms.Label
        Me.lb_m_6 = New System.Windows.Forms.Label
        Me.lb_m_5 = New System.Windows.Forms.Label
        Me.lb_m_4 = New System.Windows.Forms.Label
        Me.lb_m_3 = New System.Windows.Forms.Label
        Me.lb_m_2 = New System.Windows.Forms.Label
        Me.lb_m_1 = New System.Windows.Forms.Label
        Me.pb_w_6 = New System.Windows.Forms.PictureBox
        Me.pb_w_5 = New System.Windows.Forms.PictureBox
        Me.pb_w_4 = New System.Windows.Forms.PictureBox
        Me.pb_w_3 = New System.Windows.Forms.PictureBox
        Me.pb_w_2 = New System.Windows.Forms.PictureBox
        Me.pb_m_6 = New System.Windows.Forms.PictureBox
        Me.pb_m_5 = New System.Windows.Forms.PictureBox
        Me.pb_m_4 = New System.Windows.Forms.PictureBox
        Me.pb_m_3 = New System.Windows.Forms.PictureBox
        Me.pb_m_2 = New System.Windows.Forms.PictureBox
        Me.pb_w_1 = New System.Windows.Forms.PictureBox
        Me.pb_m_1 = New System.Windows.Forms.PictureBox
        Me.MenuStrip1.SuspendLayout()
        Me.gb_Zeit.SuspendLayout()
        CType(Me.nd_Zeitwahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nd_Zaehler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Spieler.SuspendLayout()
        CType(Me.pb_w, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Einstellungen.SuspendLayout()
        CType(Me.pb_Prozent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Level.SuspendLayout()
        CType(Me.nd_Level, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Grundeinstellungen.SuspendLayout()
        Me.gb_Textaufgaben.SuspendLayout()
        Me.gb_Zinsjahr.SuspendLayout()
        Me.gb_Kopfrechnen.SuspendLayout()
        Me.gb_Brettspiel.SuspendLayout()
        Me.gb_Sprache.SuspendLayout()
        Me.gb_Loesungsversuche.SuspendLayout()
        Me.gb_Aufgabenreihenfolge.SuspendLayout()
        CType(Me.nd_Aufgabenzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Spieler_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Spieler_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Spieler_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Start.SuspendLayout()
        CType(Me.pb_Start, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Spieler_Bild.SuspendLayout()
        CType(Me.pb_direkt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_m_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LernspielToolStripMenuItem1, Me.TestenToolStripMenuItem, Me.EinstellungenToolStripMenuItem1, Me.InfoToolStripMenuItem, Me.HilfeToolStripMenuItem, Me.BeendenToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(790, 27)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LernspielToolStripMenuItem1
        '
        Me.LernspielToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProzentToolStripMenuItem1, Me.ZinsrechnungToolStripMenuItem, Me.GrundeinstellungenToolStripMenuItem1})
        Me.LernspielToolStripMenuItem1.Name = "LernspielToolStripMenuItem1"
        Me.LernspielToolStripMenuItem1.Size = New System.Drawing.Size(81, 23)
        Me.LernspielToolStripMenuItem1.Text = "Lernspiel"
        '
        'ProzentToolStripMenuItem1
        '
        Me.ProzentToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GesuchteGrößeToolStripMenuItem, Me.ÜbungenStartenToolStripMenuItem})
        Me.ProzentToolStripMenuItem1.Name = "ProzentToolStripMenuItem1"
        Me.ProzentToolStripMenuItem1.Size = New System.Drawing.Size(239, 24)
        Me.ProzentToolStripMenuItem1.Text = "Prozentrechnung starten"
        '
        'GesuchteGrößeToolStripMenuItem
        '
        Me.GesuchteGrößeToolStripMenuItem.Name = "GesuchteGrößeToolStripMenuItem"
        Me.GesuchteGrößeToolStripMenuItem.Size = New System.Drawing.Size(195, 24)
        Me.GesuchteGrößeToolStripMenuItem.Text = "Gesuchte Größe ..."
        '
        'ÜbungenStartenToolStripMenuItem
        '
        Me.ÜbungenStartenToolStripMenuItem.Name = "ÜbungenStartenToolStripMenuItem"
        Me.ÜbungenStartenToolStripMenuItem.Size = New System.Drawing.Size(195, 24)
        Me.ÜbungenStartenToolStripMenuItem.Text = "Übungen starten"
        '
        'ZinsrechnungToolStripMenuItem
        '
        Me.ZinsrechnungToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GesuchteGrößeToolStripMenuItem1, Me.ÜbungenStartenToolStripMenuItem1})
        Me.ZinsrechnungToolStripMenuItem.Name = "ZinsrechnungToolStripMenuItem"
        Me.ZinsrechnungToolStripMenuItem.Size = New System.Drawing.Size(239, 24)
        Me.ZinsrechnungToolStripMenuItem.Text = "Zinsrechnung starten"
        '
        'GesuchteGrößeToolStripMenuItem1
        '
        Me.GesuchteGrößeToolStripMenuItem1.Name = "GesuchteGrößeToolStripMenuItem1"
        Me.GesuchteGrößeToolStripMenuItem1.Size = New System.Drawing.Size(195, 24)
        Me.GesuchteGrößeToolStripMenuItem1.Text = "Gesuchte Größe ..."
        '
        'ÜbungenStartenToolStripMenuItem1
        '
        Me.ÜbungenStartenToolStripMenuItem1.Name = "ÜbungenStartenToolStripMenuItem1"
        Me.ÜbungenStartenToolStripMenuItem1.Size = New System.Drawing.Size(195, 24)
        Me.ÜbungenStartenToolStripMenuItem1.Text = "Übungen starten"
        '
        'GrundeinstellungenToolStripMenuItem1
        '
        Me.GrundeinstellungenToolStripMenuItem1.Name = "GrundeinstellungenToolStripMenuItem1"
        Me.GrundeinstellungenToolStripMenuItem1.Size = New System.Drawing.Size(239, 24)
        Me.GrundeinstellungenToolStripMenuItem1.Text = "Grundeinstellungen ..."
        '
        'TestenToolStripMenuItem
        '
        Me.TestenToolStripMenuItem.Name = "TestenToolStripMenuItem"
        Me.TestenToolStripMenuItem.Size = New System.Drawing.Size(107, 23)
        Me.TestenToolStripMenuItem.Text = "Übungsmodus"
        '
        'EinstellungenToolStripMenuItem1
        '
        Me.EinstellungenToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpielerToolStripMenuItem1, Me.AufgabenDruckenToolStripMenuItem, Me.LevelEinstellenToolStripMenuItem, Me.GrundeinstellungenToolStripMenuItem})
        Me.EinstellungenToolStripMenuItem1.Name = "EinstellungenToolStripMenuItem1"
        Me.EinstellungenToolStripMenuItem1.Size = New System.Drawing.Size(107, 23)
        Me.EinstellungenToolStripMenuItem1.Text = "Einstellungen"
        '
        'SpielerToolStripMenuItem1
        '
        Me.SpielerToolStripMenuItem1.Name = "SpielerToolStripMenuItem1"
        Me.SpielerToolStripMenuItem1.Size = New System.Drawing.Size(241, 24)
        Me.SpielerToolStripMenuItem1.Text = "Anzahl der Lernwilligen ..."
        '
        'AufgabenDruckenToolStripMenuItem
        '
        Me.AufgabenDruckenToolStripMenuItem.Name = "AufgabenDruckenToolStripMenuItem"
        Me.AufgabenDruckenToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.AufgabenDruckenToolStripMenuItem.Text = "Arbeitsblatt drucken"
        '
        'LevelEinstellenToolStripMenuItem
        '
        Me.LevelEinstellenToolStripMenuItem.Name = "LevelEinstellenToolStripMenuItem"
        Me.LevelEinstellenToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.LevelEinstellenToolStripMenuItem.Text = "Level einstellen ..."
        '
        'GrundeinstellungenToolStripMenuItem
        '
        Me.GrundeinstellungenToolStripMenuItem.Name = "GrundeinstellungenToolStripMenuItem"
        Me.GrundeinstellungenToolStripMenuItem.Size = New System.Drawing.Size(241, 24)
        Me.GrundeinstellungenToolStripMenuItem.Text = "Grundeinstellungen ..."
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÜberDasLernspielToolStripMenuItem, Me.WeitereProdukteToolStripMenuItem})
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(50, 23)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'ÜberDasLernspielToolStripMenuItem
        '
        Me.ÜberDasLernspielToolStripMenuItem.Name = "ÜberDasLernspielToolStripMenuItem"
        Me.ÜberDasLernspielToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.ÜberDasLernspielToolStripMenuItem.Text = "Über das Lernspiel"
        '
        'WeitereProdukteToolStripMenuItem
        '
        Me.WeitereProdukteToolStripMenuItem.Name = "WeitereProdukteToolStripMenuItem"
        Me.WeitereProdukteToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.WeitereProdukteToolStripMenuItem.Text = "Weitere Produkte"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(55, 23)
        Me.HilfeToolStripMenuItem.Text = "Hilfe"
        '
        'BeendenToolStripMenuItem1
        '
        Me.BeendenToolStripMenuItem1.Name = "BeendenToolStripMenuItem1"
        Me.BeendenToolStripMenuItem1.Size = New System.Drawing.Size(76, 23)
        Me.BeendenToolStripMenuItem1.Text = "Beenden"
        '
        'ÜbungenToolStripMenuItem
        '
        Me.ÜbungenToolStripMenuItem.Name = "ÜbungenToolStripMenuItem"
        Me.ÜbungenToolStripMenuItem.Size = New System.Drawing.Size(78, 22)
        Me.ÜbungenToolStripMenuItem.Text = "Übungen"
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.EinstellungenToolStripMenuItem.Text = "Einstellungen"
        '
        'Kleines1x1ToolStripMenuItem
        '
        Me.Kleines1x1ToolStripMenuItem.Name = "Kleines1x1ToolStripMenuItem"
        Me.Kleines1x1ToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.Kleines1x1ToolStripMenuItem.Text = "Kleines 1x1"
        '
        'Kleines1x1DivisionToolStripMenuItem
        '
        Me.Kleines1x1DivisionToolStripMenuItem.Name = "Kleines1x1DivisionToolStripMenuItem"
        Me.Kleines1x1DivisionToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.Kleines1x1DivisionToolStripMenuItem.Text = "Kleines 1x1 (Division)"
        '
        'Großes1x1ToolStripMenuItem
        '
        Me.Großes1x1ToolStripMenuItem.Name = "Großes1x1ToolStripMenuItem"
        Me.Großes1x1ToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.Großes1x1ToolStripMenuItem.Text = "Großes 1x1"
        '
        'Großes1x1DivisionToolStripMenuItem
        '
        Me.Großes1x1DivisionToolStripMenuItem.Name = "Großes1x1DivisionToolStripMenuItem"
        Me.Großes1x1DivisionToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.Großes1x1DivisionToolStripMenuItem.Text = "Großes 1x1 (Division)"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'MusikuntermalungToolStripMenuItem
        '
        Me.MusikuntermalungToolStripMenuItem.Name = "MusikuntermalungToolStripMenuItem"
        Me.MusikuntermalungToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.MusikuntermalungToolStripMenuItem.Text = "Musikuntermalung"
        '
        'ZeitgrenzeToolStripMenuItem
        '
        Me.ZeitgrenzeToolStripMenuItem.Name = "ZeitgrenzeToolStripMenuItem"
        Me.ZeitgrenzeToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ZeitgrenzeToolStripMenuItem.Text = "Zeitgrenze"
        '
        'LösungsversucheToolStripMenuItem
        '
        Me.LösungsversucheToolStripMenuItem.Name = "LösungsversucheToolStripMenuItem"
        Me.LösungsversucheToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.LösungsversucheToolStripMenuItem.Text = "3 Lösungsversuche"
        '
        'gb_Zeit
        '
        Me.gb_Zeit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gb_Zeit.Controls.Add(Me.lb_Zeitwahl)
        Me.gb_Zeit.Controls.Add(Me.nd_Zeitwahl)
        Me.gb_Zeit.Controls.Add(Me.bn_Zeitwahl)
        Me.gb_Zeit.Location = New System.Drawing.Point(71, 71)
        Me.gb_Zeit.Name = "gb_Zeit"
        Me.gb_Zeit.Size = New System.Drawing.Size(420, 120)
        Me.gb_Zeit.TabIndex = 18
        Me.gb_Zeit.TabStop = False
        Me.gb_Zeit.Visible = False
        '
        'lb_Zeitwahl
        '
        Me.lb_Zeitwahl.BackColor = System.Drawing.Color.White
        Me.lb_Zeitwahl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Zeitwahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Zeitwahl.Location = New System.Drawing.Point(15, 22)
        Me.lb_Zeitwahl.Name = "lb_Zeitwahl"
        Me.lb_Zeitwahl.Size = New System.Drawing.Size(309, 83)
        Me.lb_Zeitwahl.TabIndex = 12
        Me.lb_Zeitwahl.Text = "Jetzt gibt es zusätzlichen Stress, nämlich ein  Zeitlimit für jeden. Bitte die Anz" & _
            "ahl der Minuten eingeben!"
        Me.lb_Zeitwahl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Zeitwahl.Visible = False
        '
        'nd_Zeitwahl
        '
        Me.nd_Zeitwahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nd_Zeitwahl.Location = New System.Drawing.Point(335, 22)
        Me.nd_Zeitwahl.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nd_Zeitwahl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nd_Zeitwahl.Name = "nd_Zeitwahl"
        Me.nd_Zeitwahl.Size = New System.Drawing.Size(70, 26)
        Me.nd_Zeitwahl.TabIndex = 13
        Me.nd_Zeitwahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nd_Zeitwahl.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nd_Zeitwahl.Visible = False
        '
        'bn_Zeitwahl
        '
        Me.bn_Zeitwahl.AutoSize = True
        Me.bn_Zeitwahl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bn_Zeitwahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Zeitwahl.Location = New System.Drawing.Point(335, 62)
        Me.bn_Zeitwahl.Name = "bn_Zeitwahl"
        Me.bn_Zeitwahl.Size = New System.Drawing.Size(70, 43)
        Me.bn_Zeitwahl.TabIndex = 14
        Me.bn_Zeitwahl.Text = "OK"
        Me.bn_Zeitwahl.UseVisualStyleBackColor = False
        Me.bn_Zeitwahl.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(705, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "by Dravanix"
        '
        'bn_Spieler_ein
        '
        Me.bn_Spieler_ein.AutoSize = True
        Me.bn_Spieler_ein.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.bn_Spieler_ein.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Spieler_ein.Location = New System.Drawing.Point(283, 172)
        Me.bn_Spieler_ein.Name = "bn_Spieler_ein"
        Me.bn_Spieler_ein.Size = New System.Drawing.Size(44, 38)
        Me.bn_Spieler_ein.TabIndex = 7
        Me.bn_Spieler_ein.Text = "OK"
        Me.bn_Spieler_ein.UseVisualStyleBackColor = False
        Me.bn_Spieler_ein.Visible = False
        '
        'tb_SNamen
        '
        Me.tb_SNamen.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_SNamen.Location = New System.Drawing.Point(125, 173)
        Me.tb_SNamen.MaxLength = 14
        Me.tb_SNamen.Name = "tb_SNamen"
        Me.tb_SNamen.Size = New System.Drawing.Size(152, 26)
        Me.tb_SNamen.TabIndex = 6
        Me.tb_SNamen.Visible = False
        '
        'lb_Professor
        '
        Me.lb_Professor.AutoSize = True
        Me.lb_Professor.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Professor.Location = New System.Drawing.Point(16, 176)
        Me.lb_Professor.Name = "lb_Professor"
        Me.lb_Professor.Size = New System.Drawing.Size(78, 19)
        Me.lb_Professor.TabIndex = 4
        Me.lb_Professor.Text = "Unbekannt"
        Me.lb_Professor.Visible = False
        '
        'lb_Spielerzahl
        '
        Me.lb_Spielerzahl.BackColor = System.Drawing.Color.White
        Me.lb_Spielerzahl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Spielerzahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Spielerzahl.Location = New System.Drawing.Point(10, 76)
        Me.lb_Spielerzahl.Name = "lb_Spielerzahl"
        Me.lb_Spielerzahl.Size = New System.Drawing.Size(317, 86)
        Me.lb_Spielerzahl.TabIndex = 3
        Me.lb_Spielerzahl.Text = " OK,  es  gibt also  8  Lernwillige, die" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " sich testen wollen. Gebt bitte euere" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Namen ein:"
        Me.lb_Spielerzahl.Visible = False
        '
        'bn_Spielerzahl
        '
        Me.bn_Spielerzahl.AutoSize = True
        Me.bn_Spielerzahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.bn_Spielerzahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Spielerzahl.Location = New System.Drawing.Point(278, 24)
        Me.bn_Spielerzahl.Name = "bn_Spielerzahl"
        Me.bn_Spielerzahl.Size = New System.Drawing.Size(44, 38)
        Me.bn_Spielerzahl.TabIndex = 2
        Me.bn_Spielerzahl.Text = "OK"
        Me.bn_Spielerzahl.UseVisualStyleBackColor = False
        '
        'nd_Zaehler
        '
        Me.nd_Zaehler.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nd_Zaehler.Location = New System.Drawing.Point(212, 24)
        Me.nd_Zaehler.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nd_Zaehler.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nd_Zaehler.Name = "nd_Zaehler"
        Me.nd_Zaehler.Size = New System.Drawing.Size(49, 26)
        Me.nd_Zaehler.TabIndex = 1
        Me.nd_Zaehler.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nd_Zaehler.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Wie viele Lernwillige?"
        '
        'gb_Spieler
        '
        Me.gb_Spieler.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gb_Spieler.BackgroundImage = CType(resources.GetObject("gb_Spieler.BackgroundImage"), System.Drawing.Image)
        Me.gb_Spieler.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gb_Spieler.Controls.Add(Me.Label1)
        Me.gb_Spieler.Controls.Add(Me.nd_Zaehler)
        Me.gb_Spieler.Controls.Add(Me.pb_w)
        Me.gb_Spieler.Controls.Add(Me.pb_m)
        Me.gb_Spieler.Controls.Add(Me.bn_Spielerzahl)
        Me.gb_Spieler.Controls.Add(Me.bn_Spieler_ein)
        Me.gb_Spieler.Controls.Add(Me.lb_mw)
        Me.gb_Spieler.Controls.Add(Me.lb_Professor)
        Me.gb_Spieler.Controls.Add(Me.tb_SNamen)
        Me.gb_Spieler.Controls.Add(Me.lb_Spielerzahl)
        Me.gb_Spieler.Location = New System.Drawing.Point(181, 87)
        Me.gb_Spieler.Name = "gb_Spieler"
        Me.gb_Spieler.Size = New System.Drawing.Size(338, 266)
        Me.gb_Spieler.TabIndex = 16
        Me.gb_Spieler.TabStop = False
        Me.gb_Spieler.Visible = False
        '
        'pb_w
        '
        Me.pb_w.BackgroundImage = My.Resources.Resources.Weiblich
        Me.pb_w.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w.Location = New System.Drawing.Point(283, 216)
        Me.pb_w.Name = "pb_w"
        Me.pb_w.Size = New System.Drawing.Size(44, 40)
        Me.pb_w.TabIndex = 49
        Me.pb_w.TabStop = False
        Me.pb_w.Visible = False
        '
        'pb_m
        '
        Me.pb_m.BackgroundImage = My.Resources.Resources.Maennlich
        Me.pb_m.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m.Location = New System.Drawing.Point(233, 216)
        Me.pb_m.Name = "pb_m"
        Me.pb_m.Size = New System.Drawing.Size(44, 40)
        Me.pb_m.TabIndex = 48
        Me.pb_m.TabStop = False
        Me.pb_m.Visible = False
        '
        'lb_mw
        '
        Me.lb_mw.AutoSize = True
        Me.lb_mw.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_mw.Location = New System.Drawing.Point(14, 223)
        Me.lb_mw.Name = "lb_mw"
        Me.lb_mw.Size = New System.Drawing.Size(160, 19)
        Me.lb_mw.TabIndex = 40
        Me.lb_mw.Text = "männlich oder weiblich?"
        Me.lb_mw.Visible = False
        '
        'lb_Wuerfelspiel
        '
        Me.lb_Wuerfelspiel.AutoEllipsis = True
        Me.lb_Wuerfelspiel.BackColor = System.Drawing.Color.White
        Me.lb_Wuerfelspiel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Wuerfelspiel.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Wuerfelspiel.Location = New System.Drawing.Point(0, 536)
        Me.lb_Wuerfelspiel.Name = "lb_Wuerfelspiel"
        Me.lb_Wuerfelspiel.Size = New System.Drawing.Size(140, 30)
        Me.lb_Wuerfelspiel.TabIndex = 20
        Me.lb_Wuerfelspiel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_AZahl
        '
        Me.lb_AZahl.AutoEllipsis = True
        Me.lb_AZahl.BackColor = System.Drawing.Color.White
        Me.lb_AZahl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_AZahl.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_AZahl.Location = New System.Drawing.Point(139, 536)
        Me.lb_AZahl.Name = "lb_AZahl"
        Me.lb_AZahl.Size = New System.Drawing.Size(170, 30)
        Me.lb_AZahl.TabIndex = 21
        Me.lb_AZahl.Text = "Aufgabenzahl: 10"
        Me.lb_AZahl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_LoesungsV
        '
        Me.lb_LoesungsV.AutoEllipsis = True
        Me.lb_LoesungsV.BackColor = System.Drawing.Color.White
        Me.lb_LoesungsV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_LoesungsV.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_LoesungsV.Location = New System.Drawing.Point(492, 536)
        Me.lb_LoesungsV.Name = "lb_LoesungsV"
        Me.lb_LoesungsV.Size = New System.Drawing.Size(167, 30)
        Me.lb_LoesungsV.TabIndex = 22
        Me.lb_LoesungsV.Text = "Lösungsversuche: 3 "
        Me.lb_LoesungsV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Info1
        '
        Me.lb_Info1.AutoSize = True
        Me.lb_Info1.BackColor = System.Drawing.Color.White
        Me.lb_Info1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Info1.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Info1.Location = New System.Drawing.Point(310, 27)
        Me.lb_Info1.Name = "lb_Info1"
        Me.lb_Info1.Size = New System.Drawing.Size(166, 152)
        Me.lb_Info1.TabIndex = 26
        Me.lb_Info1.Text = resources.GetString("lb_Info1.Text")
        Me.lb_Info1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lb_Info1.Visible = False
        '
        'gb_Einstellungen
        '
        Me.gb_Einstellungen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gb_Einstellungen.Controls.Add(Me.CheckBox6)
        Me.gb_Einstellungen.Controls.Add(Me.CheckBox5)
        Me.gb_Einstellungen.Controls.Add(Me.CheckBox4)
        Me.gb_Einstellungen.Controls.Add(Me.bn_Alle)
        Me.gb_Einstellungen.Controls.Add(Me.CheckBox3)
        Me.gb_Einstellungen.Controls.Add(Me.CheckBox2)
        Me.gb_Einstellungen.Controls.Add(Me.CheckBox1)
        Me.gb_Einstellungen.Controls.Add(Me.lb_Einstellungen)
        Me.gb_Einstellungen.Controls.Add(Me.bn_Einstellung)
        Me.gb_Einstellungen.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Einstellungen.Location = New System.Drawing.Point(32, 28)
        Me.gb_Einstellungen.Name = "gb_Einstellungen"
        Me.gb_Einstellungen.Size = New System.Drawing.Size(268, 369)
        Me.gb_Einstellungen.TabIndex = 29
        Me.gb_Einstellungen.TabStop = False
        Me.gb_Einstellungen.Text = "Maßumrechnung"
        Me.gb_Einstellungen.Visible = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(31, 179)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(175, 23)
        Me.CheckBox6.TabIndex = 42
        Me.CheckBox6.Text = "Zeitangabe in Monaten"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(30, 152)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(159, 23)
        Me.CheckBox5.TabIndex = 41
        Me.CheckBox5.Text = "Zeitangabe in Tagen"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(30, 124)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(111, 23)
        Me.CheckBox4.TabIndex = 40
        Me.CheckBox4.Text = "Zeit gesucht"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'bn_Alle
        '
        Me.bn_Alle.AutoSize = True
        Me.bn_Alle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bn_Alle.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Alle.Location = New System.Drawing.Point(18, 213)
        Me.bn_Alle.Name = "bn_Alle"
        Me.bn_Alle.Size = New System.Drawing.Size(115, 34)
        Me.bn_Alle.TabIndex = 39
        Me.bn_Alle.Text = "Alle"
        Me.bn_Alle.UseVisualStyleBackColor = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(30, 97)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(160, 23)
        Me.CheckBox3.TabIndex = 36
        Me.CheckBox3.Text = "Prozentsatz gesucht"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(30, 70)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(153, 23)
        Me.CheckBox2.TabIndex = 35
        Me.CheckBox2.Text = "Grundwert gesucht"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(30, 44)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(164, 23)
        Me.CheckBox1.TabIndex = 12
        Me.CheckBox1.Text = "Prozentwert gesucht"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'lb_Einstellungen
        '
        Me.lb_Einstellungen.BackColor = System.Drawing.Color.White
        Me.lb_Einstellungen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Einstellungen.ForeColor = System.Drawing.Color.Blue
        Me.lb_Einstellungen.Location = New System.Drawing.Point(16, 260)
        Me.lb_Einstellungen.Name = "lb_Einstellungen"
        Me.lb_Einstellungen.Size = New System.Drawing.Size(236, 93)
        Me.lb_Einstellungen.TabIndex = 11
        Me.lb_Einstellungen.Text = "Du kannst eine beliebige Anzahl von Möglichkeiten auswählen!"
        Me.lb_Einstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bn_Einstellung
        '
        Me.bn_Einstellung.AutoSize = True
        Me.bn_Einstellung.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bn_Einstellung.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Einstellung.Location = New System.Drawing.Point(140, 213)
        Me.bn_Einstellung.Name = "bn_Einstellung"
        Me.bn_Einstellung.Size = New System.Drawing.Size(113, 34)
        Me.bn_Einstellung.TabIndex = 7
        Me.bn_Einstellung.Text = "OK"
        Me.bn_Einstellung.UseVisualStyleBackColor = False
        '
        'lb_Textaufgaben
        '
        Me.lb_Textaufgaben.AutoEllipsis = True
        Me.lb_Textaufgaben.BackColor = System.Drawing.Color.White
        Me.lb_Textaufgaben.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Textaufgaben.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Textaufgaben.Location = New System.Drawing.Point(309, 536)
        Me.lb_Textaufgaben.Name = "lb_Textaufgaben"
        Me.lb_Textaufgaben.Size = New System.Drawing.Size(182, 30)
        Me.lb_Textaufgaben.TabIndex = 33
        Me.lb_Textaufgaben.Text = "Textaufgaben: nein"
        Me.lb_Textaufgaben.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Info2
        '
        Me.lb_Info2.AutoSize = True
        Me.lb_Info2.BackColor = System.Drawing.Color.White
        Me.lb_Info2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Info2.Location = New System.Drawing.Point(310, 28)
        Me.lb_Info2.Name = "lb_Info2"
        Me.lb_Info2.Size = New System.Drawing.Size(192, 227)
        Me.lb_Info2.TabIndex = 35
        Me.lb_Info2.Text = resources.GetString("lb_Info2.Text")
        Me.lb_Info2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lb_Info2.Visible = False
        '
        'lb_Musik
        '
        Me.lb_Musik.AutoEllipsis = True
        Me.lb_Musik.BackColor = System.Drawing.Color.White
        Me.lb_Musik.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Musik.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Musik.Location = New System.Drawing.Point(659, 536)
        Me.lb_Musik.Name = "lb_Musik"
        Me.lb_Musik.Size = New System.Drawing.Size(128, 30)
        Me.lb_Musik.TabIndex = 37
        Me.lb_Musik.Text = "Sprache: aus"
        Me.lb_Musik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'lb_Datei
        '
        Me.lb_Datei.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Datei.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Datei.ForeColor = System.Drawing.Color.Red
        Me.lb_Datei.Location = New System.Drawing.Point(253, 357)
        Me.lb_Datei.Name = "lb_Datei"
        Me.lb_Datei.Size = New System.Drawing.Size(310, 169)
        Me.lb_Datei.TabIndex = 60
        Me.lb_Datei.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Achtung!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Der folgende Lernspieldurchgang dient  nur zur P" & _
            "roduktion von Aufgaben für den Drucker oder eine Textdatei." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        Me.lb_Datei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_Datei.Visible = False
        '
        'pb_Prozent
        '
        Me.pb_Prozent.BackColor = System.Drawing.Color.Transparent
        Me.pb_Prozent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Prozent.Location = New System.Drawing.Point(26, 36)
        Me.pb_Prozent.Name = "pb_Prozent"
        Me.pb_Prozent.Size = New System.Drawing.Size(149, 223)
        Me.pb_Prozent.TabIndex = 58
        Me.pb_Prozent.TabStop = False
        Me.pb_Prozent.Visible = False
        '
        'lb_Zinsjahr
        '
        Me.lb_Zinsjahr.AutoEllipsis = True
        Me.lb_Zinsjahr.BackColor = System.Drawing.Color.White
        Me.lb_Zinsjahr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Zinsjahr.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Zinsjahr.Location = New System.Drawing.Point(492, 506)
        Me.lb_Zinsjahr.Name = "lb_Zinsjahr"
        Me.lb_Zinsjahr.Size = New System.Drawing.Size(140, 30)
        Me.lb_Zinsjahr.TabIndex = 70
        Me.lb_Zinsjahr.Text = "Zinsjahr: 360 Tage"
        Me.lb_Zinsjahr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gb_Level
        '
        Me.gb_Level.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gb_Level.Controls.Add(Me.nd_Level)
        Me.gb_Level.Controls.Add(Me.Label3)
        Me.gb_Level.Controls.Add(Me.lb_Level)
        Me.gb_Level.Controls.Add(Me.bn_Level)
        Me.gb_Level.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Level.Location = New System.Drawing.Point(477, 44)
        Me.gb_Level.Name = "gb_Level"
        Me.gb_Level.Size = New System.Drawing.Size(295, 142)
        Me.gb_Level.TabIndex = 62
        Me.gb_Level.TabStop = False
        Me.gb_Level.Text = "Level einstellen"
        Me.gb_Level.Visible = False
        '
        'nd_Level
        '
        Me.nd_Level.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.nd_Level.Location = New System.Drawing.Point(13, 100)
        Me.nd_Level.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nd_Level.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nd_Level.Name = "nd_Level"
        Me.nd_Level.Size = New System.Drawing.Size(61, 26)
        Me.nd_Level.TabIndex = 24
        Me.nd_Level.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nd_Level.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(85, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 31)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Bitte eingeben!"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Level
        '
        Me.lb_Level.BackColor = System.Drawing.Color.White
        Me.lb_Level.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Level.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Level.ForeColor = System.Drawing.Color.Black
        Me.lb_Level.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Level.Location = New System.Drawing.Point(12, 27)
        Me.lb_Level.Name = "lb_Level"
        Me.lb_Level.Size = New System.Drawing.Size(270, 61)
        Me.lb_Level.TabIndex = 22
        Me.lb_Level.Text = "Wie viele Aufgaben traust du dir in fünf Minuten zu?"
        Me.lb_Level.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bn_Level
        '
        Me.bn_Level.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Level.Location = New System.Drawing.Point(237, 101)
        Me.bn_Level.Name = "bn_Level"
        Me.bn_Level.Size = New System.Drawing.Size(45, 31)
        Me.bn_Level.TabIndex = 3
        Me.bn_Level.Text = "OK"
        Me.bn_Level.UseVisualStyleBackColor = True
        '
        'gb_Grundeinstellungen
        '
        Me.gb_Grundeinstellungen.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Textaufgaben)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Zinsjahr)
        Me.gb_Grundeinstellungen.Controls.Add(Me.bn_Abbruch_Einst)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Kopfrechnen)
        Me.gb_Grundeinstellungen.Controls.Add(Me.bn_Grundeinstellungen_OK)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Brettspiel)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Sprache)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Loesungsversuche)
        Me.gb_Grundeinstellungen.Controls.Add(Me.gb_Aufgabenreihenfolge)
        Me.gb_Grundeinstellungen.Controls.Add(Me.nd_Aufgabenzahl)
        Me.gb_Grundeinstellungen.Controls.Add(Me.lb_Aufgabenzahl)
        Me.gb_Grundeinstellungen.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Grundeinstellungen.Location = New System.Drawing.Point(166, 39)
        Me.gb_Grundeinstellungen.Name = "gb_Grundeinstellungen"
        Me.gb_Grundeinstellungen.Size = New System.Drawing.Size(445, 489)
        Me.gb_Grundeinstellungen.TabIndex = 142
        Me.gb_Grundeinstellungen.TabStop = False
        Me.gb_Grundeinstellungen.Text = "Bitte Grundeinstellungen auswählen!"
        Me.gb_Grundeinstellungen.Visible = False
        '
        'gb_Textaufgaben
        '
        Me.gb_Textaufgaben.Controls.Add(Me.rb_Textaufgaben_nein)
        Me.gb_Textaufgaben.Controls.Add(Me.rb_Textaufgaben_ja)
        Me.gb_Textaufgaben.ForeColor = System.Drawing.Color.Black
        Me.gb_Textaufgaben.Location = New System.Drawing.Point(23, 404)
        Me.gb_Textaufgaben.Name = "gb_Textaufgaben"
        Me.gb_Textaufgaben.Size = New System.Drawing.Size(401, 65)
        Me.gb_Textaufgaben.TabIndex = 17
        Me.gb_Textaufgaben.TabStop = False
        Me.gb_Textaufgaben.Text = "Textaufgaben"
        '
        'rb_Textaufgaben_nein
        '
        Me.rb_Textaufgaben_nein.Checked = True
        Me.rb_Textaufgaben_nein.ForeColor = System.Drawing.Color.Black
        Me.rb_Textaufgaben_nein.Location = New System.Drawing.Point(231, 27)
        Me.rb_Textaufgaben_nein.Name = "rb_Textaufgaben_nein"
        Me.rb_Textaufgaben_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_Textaufgaben_nein.TabIndex = 12
        Me.rb_Textaufgaben_nein.TabStop = True
        Me.rb_Textaufgaben_nein.Text = "nein"
        Me.rb_Textaufgaben_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Textaufgaben_nein.UseVisualStyleBackColor = True
        '
        'rb_Textaufgaben_ja
        '
        Me.rb_Textaufgaben_ja.ForeColor = System.Drawing.Color.Black
        Me.rb_Textaufgaben_ja.Location = New System.Drawing.Point(24, 28)
        Me.rb_Textaufgaben_ja.Name = "rb_Textaufgaben_ja"
        Me.rb_Textaufgaben_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_Textaufgaben_ja.TabIndex = 11
        Me.rb_Textaufgaben_ja.Text = "ja"
        Me.rb_Textaufgaben_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Textaufgaben_ja.UseVisualStyleBackColor = True
        '
        'gb_Zinsjahr
        '
        Me.gb_Zinsjahr.Controls.Add(Me.rb_Zinsjahr_365)
        Me.gb_Zinsjahr.Controls.Add(Me.rb_Zinsjahr_360)
        Me.gb_Zinsjahr.ForeColor = System.Drawing.Color.Black
        Me.gb_Zinsjahr.Location = New System.Drawing.Point(225, 77)
        Me.gb_Zinsjahr.Name = "gb_Zinsjahr"
        Me.gb_Zinsjahr.Size = New System.Drawing.Size(196, 100)
        Me.gb_Zinsjahr.TabIndex = 15
        Me.gb_Zinsjahr.TabStop = False
        Me.gb_Zinsjahr.Text = "Zinsjahr"
        '
        'rb_Zinsjahr_365
        '
        Me.rb_Zinsjahr_365.ForeColor = System.Drawing.Color.Black
        Me.rb_Zinsjahr_365.Location = New System.Drawing.Point(24, 64)
        Me.rb_Zinsjahr_365.Name = "rb_Zinsjahr_365"
        Me.rb_Zinsjahr_365.Size = New System.Drawing.Size(150, 27)
        Me.rb_Zinsjahr_365.TabIndex = 12
        Me.rb_Zinsjahr_365.Text = "365 Tage"
        Me.rb_Zinsjahr_365.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Zinsjahr_365.UseVisualStyleBackColor = True
        '
        'rb_Zinsjahr_360
        '
        Me.rb_Zinsjahr_360.Checked = True
        Me.rb_Zinsjahr_360.ForeColor = System.Drawing.Color.Black
        Me.rb_Zinsjahr_360.Location = New System.Drawing.Point(24, 31)
        Me.rb_Zinsjahr_360.Name = "rb_Zinsjahr_360"
        Me.rb_Zinsjahr_360.Size = New System.Drawing.Size(150, 27)
        Me.rb_Zinsjahr_360.TabIndex = 11
        Me.rb_Zinsjahr_360.TabStop = True
        Me.rb_Zinsjahr_360.Text = "360 Tage"
        Me.rb_Zinsjahr_360.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Zinsjahr_360.UseVisualStyleBackColor = True
        '
        'bn_Abbruch_Einst
        '
        Me.bn_Abbruch_Einst.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bn_Abbruch_Einst.Location = New System.Drawing.Point(238, 35)
        Me.bn_Abbruch_Einst.Name = "bn_Abbruch_Einst"
        Me.bn_Abbruch_Einst.Size = New System.Drawing.Size(90, 33)
        Me.bn_Abbruch_Einst.TabIndex = 16
        Me.bn_Abbruch_Einst.Text = "Abbruch"
        Me.bn_Abbruch_Einst.UseVisualStyleBackColor = False
        '
        'gb_Kopfrechnen
        '
        Me.gb_Kopfrechnen.Controls.Add(Me.rb_Kopfrechnen_nein)
        Me.gb_Kopfrechnen.Controls.Add(Me.rb_Kopfrechnen_ja)
        Me.gb_Kopfrechnen.ForeColor = System.Drawing.Color.Black
        Me.gb_Kopfrechnen.Location = New System.Drawing.Point(23, 77)
        Me.gb_Kopfrechnen.Name = "gb_Kopfrechnen"
        Me.gb_Kopfrechnen.Size = New System.Drawing.Size(196, 100)
        Me.gb_Kopfrechnen.TabIndex = 14
        Me.gb_Kopfrechnen.TabStop = False
        Me.gb_Kopfrechnen.Text = "Kopfrechnen"
        '
        'rb_Kopfrechnen_nein
        '
        Me.rb_Kopfrechnen_nein.ForeColor = System.Drawing.Color.Black
        Me.rb_Kopfrechnen_nein.Location = New System.Drawing.Point(24, 64)
        Me.rb_Kopfrechnen_nein.Name = "rb_Kopfrechnen_nein"
        Me.rb_Kopfrechnen_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_Kopfrechnen_nein.TabIndex = 12
        Me.rb_Kopfrechnen_nein.Text = "nein"
        Me.rb_Kopfrechnen_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Kopfrechnen_nein.UseVisualStyleBackColor = True
        '
        'rb_Kopfrechnen_ja
        '
        Me.rb_Kopfrechnen_ja.Checked = True
        Me.rb_Kopfrechnen_ja.ForeColor = System.Drawing.Color.Black
        Me.rb_Kopfrechnen_ja.Location = New System.Drawing.Point(24, 31)
        Me.rb_Kopfrechnen_ja.Name = "rb_Kopfrechnen_ja"
        Me.rb_Kopfrechnen_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_Kopfrechnen_ja.TabIndex = 11
        Me.rb_Kopfrechnen_ja.TabStop = True
        Me.rb_Kopfrechnen_ja.Text = "ja"
        Me.rb_Kopfrechnen_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Kopfrechnen_ja.UseVisualStyleBackColor = True
        '
        'bn_Grundeinstellungen_OK
        '
        Me.bn_Grundeinstellungen_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bn_Grundeinstellungen_OK.Location = New System.Drawing.Point(333, 35)
        Me.bn_Grundeinstellungen_OK.Name = "bn_Grundeinstellungen_OK"
        Me.bn_Grundeinstellungen_OK.Size = New System.Drawing.Size(90, 33)
        Me.bn_Grundeinstellungen_OK.TabIndex = 15
        Me.bn_Grundeinstellungen_OK.Text = "OK"
        Me.bn_Grundeinstellungen_OK.UseVisualStyleBackColor = False
        '
        'gb_Brettspiel
        '
        Me.gb_Brettspiel.Controls.Add(Me.rb_Brettspiel_nein)
        Me.gb_Brettspiel.Controls.Add(Me.rb_Brettspiel_ja)
        Me.gb_Brettspiel.ForeColor = System.Drawing.Color.Black
        Me.gb_Brettspiel.Location = New System.Drawing.Point(225, 294)
        Me.gb_Brettspiel.Name = "gb_Brettspiel"
        Me.gb_Brettspiel.Size = New System.Drawing.Size(196, 100)
        Me.gb_Brettspiel.TabIndex = 14
        Me.gb_Brettspiel.TabStop = False
        Me.gb_Brettspiel.Text = "Würfelspiel"
        '
        'rb_Brettspiel_nein
        '
        Me.rb_Brettspiel_nein.Checked = True
        Me.rb_Brettspiel_nein.Location = New System.Drawing.Point(33, 61)
        Me.rb_Brettspiel_nein.Name = "rb_Brettspiel_nein"
        Me.rb_Brettspiel_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_Brettspiel_nein.TabIndex = 12
        Me.rb_Brettspiel_nein.TabStop = True
        Me.rb_Brettspiel_nein.Text = "nein"
        Me.rb_Brettspiel_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Brettspiel_nein.UseVisualStyleBackColor = True
        '
        'rb_Brettspiel_ja
        '
        Me.rb_Brettspiel_ja.Location = New System.Drawing.Point(33, 31)
        Me.rb_Brettspiel_ja.Name = "rb_Brettspiel_ja"
        Me.rb_Brettspiel_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_Brettspiel_ja.TabIndex = 11
        Me.rb_Brettspiel_ja.Text = "ja"
        Me.rb_Brettspiel_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Brettspiel_ja.UseVisualStyleBackColor = True
        '
        'gb_Sprache
        '
        Me.gb_Sprache.Controls.Add(Me.rb_Sprache_nein)
        Me.gb_Sprache.Controls.Add(Me.rb_Sprache_ja)
        Me.gb_Sprache.ForeColor = System.Drawing.Color.Black
        Me.gb_Sprache.Location = New System.Drawing.Point(23, 294)
        Me.gb_Sprache.Name = "gb_Sprache"
        Me.gb_Sprache.Size = New System.Drawing.Size(196, 100)
        Me.gb_Sprache.TabIndex = 13
        Me.gb_Sprache.TabStop = False
        Me.gb_Sprache.Text = "Sprache"
        '
        'rb_Sprache_nein
        '
        Me.rb_Sprache_nein.Checked = True
        Me.rb_Sprache_nein.Location = New System.Drawing.Point(24, 61)
        Me.rb_Sprache_nein.Name = "rb_Sprache_nein"
        Me.rb_Sprache_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_Sprache_nein.TabIndex = 12
        Me.rb_Sprache_nein.TabStop = True
        Me.rb_Sprache_nein.Text = "nein"
        Me.rb_Sprache_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Sprache_nein.UseVisualStyleBackColor = True
        '
        'rb_Sprache_ja
        '
        Me.rb_Sprache_ja.Location = New System.Drawing.Point(24, 31)
        Me.rb_Sprache_ja.Name = "rb_Sprache_ja"
        Me.rb_Sprache_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_Sprache_ja.TabIndex = 11
        Me.rb_Sprache_ja.Text = "ja"
        Me.rb_Sprache_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_Sprache_ja.UseVisualStyleBackColor = True
        '
        'gb_Loesungsversuche
        '
        Me.gb_Loesungsversuche.Controls.Add(Me.rb_3_Versuche)
        Me.gb_Loesungsversuche.Controls.Add(Me.rb_1_Versuch)
        Me.gb_Loesungsversuche.ForeColor = System.Drawing.Color.Black
        Me.gb_Loesungsversuche.Location = New System.Drawing.Point(225, 186)
        Me.gb_Loesungsversuche.Name = "gb_Loesungsversuche"
        Me.gb_Loesungsversuche.Size = New System.Drawing.Size(196, 100)
        Me.gb_Loesungsversuche.TabIndex = 12
        Me.gb_Loesungsversuche.TabStop = False
        Me.gb_Loesungsversuche.Text = "Lösungsversuche"
        '
        'rb_3_Versuche
        '
        Me.rb_3_Versuche.Checked = True
        Me.rb_3_Versuche.Location = New System.Drawing.Point(33, 61)
        Me.rb_3_Versuche.Name = "rb_3_Versuche"
        Me.rb_3_Versuche.Size = New System.Drawing.Size(150, 27)
        Me.rb_3_Versuche.TabIndex = 12
        Me.rb_3_Versuche.TabStop = True
        Me.rb_3_Versuche.Text = "drei Versuche"
        Me.rb_3_Versuche.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_3_Versuche.UseVisualStyleBackColor = True
        '
        'rb_1_Versuch
        '
        Me.rb_1_Versuch.Location = New System.Drawing.Point(33, 31)
        Me.rb_1_Versuch.Name = "rb_1_Versuch"
        Me.rb_1_Versuch.Size = New System.Drawing.Size(150, 27)
        Me.rb_1_Versuch.TabIndex = 11
        Me.rb_1_Versuch.Text = "ein Versuch"
        Me.rb_1_Versuch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_1_Versuch.UseVisualStyleBackColor = True
        '
        'gb_Aufgabenreihenfolge
        '
        Me.gb_Aufgabenreihenfolge.Controls.Add(Me.rb_zufall_nein)
        Me.gb_Aufgabenreihenfolge.Controls.Add(Me.rb_zufall_ja)
        Me.gb_Aufgabenreihenfolge.ForeColor = System.Drawing.Color.Black
        Me.gb_Aufgabenreihenfolge.Location = New System.Drawing.Point(23, 186)
        Me.gb_Aufgabenreihenfolge.Name = "gb_Aufgabenreihenfolge"
        Me.gb_Aufgabenreihenfolge.Size = New System.Drawing.Size(196, 100)
        Me.gb_Aufgabenreihenfolge.TabIndex = 11
        Me.gb_Aufgabenreihenfolge.TabStop = False
        Me.gb_Aufgabenreihenfolge.Text = "Aufgabenreihenfolge"
        '
        'rb_zufall_nein
        '
        Me.rb_zufall_nein.Checked = True
        Me.rb_zufall_nein.ForeColor = System.Drawing.Color.Black
        Me.rb_zufall_nein.Location = New System.Drawing.Point(24, 61)
        Me.rb_zufall_nein.Name = "rb_zufall_nein"
        Me.rb_zufall_nein.Size = New System.Drawing.Size(150, 27)
        Me.rb_zufall_nein.TabIndex = 12
        Me.rb_zufall_nein.TabStop = True
        Me.rb_zufall_nein.Text = "nacheinander"
        Me.rb_zufall_nein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_zufall_nein.UseVisualStyleBackColor = True
        '
        'rb_zufall_ja
        '
        Me.rb_zufall_ja.ForeColor = System.Drawing.Color.Black
        Me.rb_zufall_ja.Location = New System.Drawing.Point(24, 31)
        Me.rb_zufall_ja.Name = "rb_zufall_ja"
        Me.rb_zufall_ja.Size = New System.Drawing.Size(150, 27)
        Me.rb_zufall_ja.TabIndex = 11
        Me.rb_zufall_ja.Text = "zufällig"
        Me.rb_zufall_ja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb_zufall_ja.UseVisualStyleBackColor = True
        '
        'nd_Aufgabenzahl
        '
        Me.nd_Aufgabenzahl.Font = New System.Drawing.Font("Comic Sans MS", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nd_Aufgabenzahl.Location = New System.Drawing.Point(165, 35)
        Me.nd_Aufgabenzahl.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nd_Aufgabenzahl.Name = "nd_Aufgabenzahl"
        Me.nd_Aufgabenzahl.Size = New System.Drawing.Size(60, 28)
        Me.nd_Aufgabenzahl.TabIndex = 8
        Me.nd_Aufgabenzahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nd_Aufgabenzahl.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lb_Aufgabenzahl
        '
        Me.lb_Aufgabenzahl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Aufgabenzahl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Aufgabenzahl.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Aufgabenzahl.Location = New System.Drawing.Point(23, 35)
        Me.lb_Aufgabenzahl.Name = "lb_Aufgabenzahl"
        Me.lb_Aufgabenzahl.Size = New System.Drawing.Size(132, 31)
        Me.lb_Aufgabenzahl.TabIndex = 0
        Me.lb_Aufgabenzahl.Text = "Aufgabenzahl"
        Me.lb_Aufgabenzahl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Kopfrechnen
        '
        Me.lb_Kopfrechnen.AutoEllipsis = True
        Me.lb_Kopfrechnen.BackColor = System.Drawing.Color.White
        Me.lb_Kopfrechnen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Kopfrechnen.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Kopfrechnen.Location = New System.Drawing.Point(631, 506)
        Me.lb_Kopfrechnen.Name = "lb_Kopfrechnen"
        Me.lb_Kopfrechnen.Size = New System.Drawing.Size(159, 30)
        Me.lb_Kopfrechnen.TabIndex = 143
        Me.lb_Kopfrechnen.Text = "Kopfrechnen"
        Me.lb_Kopfrechnen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb_Spieler_3
        '
        Me.pb_Spieler_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Spieler_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_Spieler_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_Spieler_3.Location = New System.Drawing.Point(735, 246)
        Me.pb_Spieler_3.Name = "pb_Spieler_3"
        Me.pb_Spieler_3.Size = New System.Drawing.Size(55, 55)
        Me.pb_Spieler_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Spieler_3.TabIndex = 161
        Me.pb_Spieler_3.TabStop = False
        Me.pb_Spieler_3.Visible = False
        '
        'lb_Spieler_3
        '
        Me.lb_Spieler_3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Spieler_3.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Spieler_3.ForeColor = System.Drawing.Color.Black
        Me.lb_Spieler_3.Location = New System.Drawing.Point(673, 302)
        Me.lb_Spieler_3.Name = "lb_Spieler_3"
        Me.lb_Spieler_3.Size = New System.Drawing.Size(115, 20)
        Me.lb_Spieler_3.TabIndex = 164
        Me.lb_Spieler_3.Text = "Es spielen:"
        Me.lb_Spieler_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lb_Spieler_3.Visible = False
        '
        'pb_Spieler_2
        '
        Me.pb_Spieler_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Spieler_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_Spieler_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_Spieler_2.Location = New System.Drawing.Point(735, 157)
        Me.pb_Spieler_2.Name = "pb_Spieler_2"
        Me.pb_Spieler_2.Size = New System.Drawing.Size(55, 55)
        Me.pb_Spieler_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Spieler_2.TabIndex = 160
        Me.pb_Spieler_2.TabStop = False
        Me.pb_Spieler_2.Visible = False
        '
        'pb_Spieler_1
        '
        Me.pb_Spieler_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Spieler_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_Spieler_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_Spieler_1.Location = New System.Drawing.Point(735, 70)
        Me.pb_Spieler_1.Name = "pb_Spieler_1"
        Me.pb_Spieler_1.Size = New System.Drawing.Size(55, 55)
        Me.pb_Spieler_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Spieler_1.TabIndex = 158
        Me.pb_Spieler_1.TabStop = False
        Me.pb_Spieler_1.Visible = False
        '
        'lb_Wer_spielt
        '
        Me.lb_Wer_spielt.AutoSize = True
        Me.lb_Wer_spielt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Wer_spielt.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Wer_spielt.ForeColor = System.Drawing.Color.Black
        Me.lb_Wer_spielt.Location = New System.Drawing.Point(673, 38)
        Me.lb_Wer_spielt.Name = "lb_Wer_spielt"
        Me.lb_Wer_spielt.Size = New System.Drawing.Size(78, 19)
        Me.lb_Wer_spielt.TabIndex = 159
        Me.lb_Wer_spielt.Text = "Es spielen:"
        Me.lb_Wer_spielt.Visible = False
        '
        'lb_Spieler_1
        '
        Me.lb_Spieler_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Spieler_1.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Spieler_1.ForeColor = System.Drawing.Color.Black
        Me.lb_Spieler_1.Location = New System.Drawing.Point(673, 126)
        Me.lb_Spieler_1.Name = "lb_Spieler_1"
        Me.lb_Spieler_1.Size = New System.Drawing.Size(115, 20)
        Me.lb_Spieler_1.TabIndex = 162
        Me.lb_Spieler_1.Text = "susi schlaukopf"
        Me.lb_Spieler_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lb_Spieler_1.Visible = False
        '
        'lb_Spieler_2
        '
        Me.lb_Spieler_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Spieler_2.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Spieler_2.ForeColor = System.Drawing.Color.Black
        Me.lb_Spieler_2.Location = New System.Drawing.Point(673, 213)
        Me.lb_Spieler_2.Name = "lb_Spieler_2"
        Me.lb_Spieler_2.Size = New System.Drawing.Size(115, 20)
        Me.lb_Spieler_2.TabIndex = 163
        Me.lb_Spieler_2.Text = "Willy Weißbart"
        Me.lb_Spieler_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lb_Spieler_2.Visible = False
        '
        'gb_Start
        '
        Me.gb_Start.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Start.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gb_Start.Controls.Add(Me.bn_LSP_Start)
        Me.gb_Start.Controls.Add(Me.rb_Start_nein)
        Me.gb_Start.Controls.Add(Me.rb_Start_ja)
        Me.gb_Start.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Start.Location = New System.Drawing.Point(278, 228)
        Me.gb_Start.Name = "gb_Start"
        Me.gb_Start.Size = New System.Drawing.Size(234, 111)
        Me.gb_Start.TabIndex = 167
        Me.gb_Start.TabStop = False
        Me.gb_Start.Text = "Übungen jetzt starten?"
        Me.gb_Start.Visible = False
        '
        'bn_LSP_Start
        '
        Me.bn_LSP_Start.BackColor = System.Drawing.Color.Silver
        Me.bn_LSP_Start.CausesValidation = False
        Me.bn_LSP_Start.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bn_LSP_Start.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_LSP_Start.ForeColor = System.Drawing.Color.Black
        Me.bn_LSP_Start.Location = New System.Drawing.Point(110, 28)
        Me.bn_LSP_Start.Name = "bn_LSP_Start"
        Me.bn_LSP_Start.Size = New System.Drawing.Size(102, 61)
        Me.bn_LSP_Start.TabIndex = 74
        Me.bn_LSP_Start.Text = "OK"
        Me.bn_LSP_Start.UseVisualStyleBackColor = False
        '
        'rb_Start_nein
        '
        Me.rb_Start_nein.AutoSize = True
        Me.rb_Start_nein.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_Start_nein.Location = New System.Drawing.Point(20, 63)
        Me.rb_Start_nein.Name = "rb_Start_nein"
        Me.rb_Start_nein.Size = New System.Drawing.Size(62, 27)
        Me.rb_Start_nein.TabIndex = 73
        Me.rb_Start_nein.Text = "Nein"
        Me.rb_Start_nein.UseVisualStyleBackColor = True
        '
        'rb_Start_ja
        '
        Me.rb_Start_ja.AutoSize = True
        Me.rb_Start_ja.Checked = True
        Me.rb_Start_ja.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_Start_ja.Location = New System.Drawing.Point(19, 26)
        Me.rb_Start_ja.Name = "rb_Start_ja"
        Me.rb_Start_ja.Size = New System.Drawing.Size(47, 27)
        Me.rb_Start_ja.TabIndex = 72
        Me.rb_Start_ja.TabStop = True
        Me.rb_Start_ja.Text = "Ja"
        Me.rb_Start_ja.UseVisualStyleBackColor = True
        '
        'Timer_Start
        '
        Me.Timer_Start.Interval = 500
        '
        'Timer_Anfang
        '
        Me.Timer_Anfang.Interval = 1000
        '
        'Timer_Startbild
        '
        Me.Timer_Startbild.Interval = 1000
        '
        'pb_Start
        '
        Me.pb_Start.BackColor = System.Drawing.Color.Transparent
        Me.pb_Start.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_Start.Location = New System.Drawing.Point(-1, 3)
        Me.pb_Start.Name = "pb_Start"
        Me.pb_Start.Size = New System.Drawing.Size(792, 533)
        Me.pb_Start.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Start.TabIndex = 168
        Me.pb_Start.TabStop = False
        Me.pb_Start.Visible = False
        '
        'gb_Spieler_Bild
        '
        Me.gb_Spieler_Bild.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_Mitspieler)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_direkt)
        Me.gb_Spieler_Bild.Controls.Add(Me.Button1)
        Me.gb_Spieler_Bild.Controls.Add(Me.bn_Spielerzahl_Bild)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_6)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_5)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_4)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_3)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_2)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_w_1)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_6)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_5)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_4)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_3)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_2)
        Me.gb_Spieler_Bild.Controls.Add(Me.lb_m_1)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_6)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_5)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_4)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_3)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_2)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_6)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_5)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_4)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_3)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_2)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_w_1)
        Me.gb_Spieler_Bild.Controls.Add(Me.pb_m_1)
        Me.gb_Spieler_Bild.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Spieler_Bild.Location = New System.Drawing.Point(259, 30)
        Me.gb_Spieler_Bild.Name = "gb_Spieler_Bild"
        Me.gb_Spieler_Bild.Size = New System.Drawing.Size(530, 426)
        Me.gb_Spieler_Bild.TabIndex = 188
        Me.gb_Spieler_Bild.TabStop = False
        Me.gb_Spieler_Bild.Text = "Auswahl der Mitspieler"
        Me.gb_Spieler_Bild.Visible = False
        '
        'lb_Mitspieler
        '
        Me.lb_Mitspieler.BackColor = System.Drawing.Color.White
        Me.lb_Mitspieler.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Mitspieler.Font = New System.Drawing.Font("Comic Sans MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Mitspieler.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_Mitspieler.Location = New System.Drawing.Point(15, 27)
        Me.lb_Mitspieler.Name = "lb_Mitspieler"
        Me.lb_Mitspieler.Size = New System.Drawing.Size(404, 75)
        Me.lb_Mitspieler.TabIndex = 0
        Me.lb_Mitspieler.Text = "Eine bis maximal 3 Spielfiguren können gewählt werden. Du  kannst aber auch  deine" & _
            "n  eigenen  Namen eingeben. Nach der Wahl auf OK klicken!"
        Me.lb_Mitspieler.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb_direkt
        '
        Me.pb_direkt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_direkt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pb_direkt.Image = CType(resources.GetObject("pb_direkt.Image"), System.Drawing.Image)
        Me.pb_direkt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_direkt.Location = New System.Drawing.Point(13, 357)
        Me.pb_direkt.Name = "pb_direkt"
        Me.pb_direkt.Size = New System.Drawing.Size(511, 55)
        Me.pb_direkt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_direkt.TabIndex = 71
        Me.pb_direkt.TabStop = False
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(430, 68)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 34)
        Me.Button1.TabIndex = 70
        Me.Button1.Text = "Abbruch"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'bn_Spielerzahl_Bild
        '
        Me.bn_Spielerzahl_Bild.AutoSize = True
        Me.bn_Spielerzahl_Bild.Font = New System.Drawing.Font("Comic Sans MS", 10.2!)
        Me.bn_Spielerzahl_Bild.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bn_Spielerzahl_Bild.Location = New System.Drawing.Point(430, 27)
        Me.bn_Spielerzahl_Bild.Name = "bn_Spielerzahl_Bild"
        Me.bn_Spielerzahl_Bild.Size = New System.Drawing.Size(87, 34)
        Me.bn_Spielerzahl_Bild.TabIndex = 2
        Me.bn_Spielerzahl_Bild.Text = "OK"
        Me.bn_Spielerzahl_Bild.UseVisualStyleBackColor = True
        '
        'lb_w_6
        '
        Me.lb_w_6.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_6.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_6.ForeColor = System.Drawing.Color.Black
        Me.lb_w_6.Location = New System.Drawing.Point(75, 233)
        Me.lb_w_6.Name = "lb_w_6"
        Me.lb_w_6.Size = New System.Drawing.Size(100, 53)
        Me.lb_w_6.TabIndex = 67
        Me.lb_w_6.Text = "Chefin"
        Me.lb_w_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_w_5
        '
        Me.lb_w_5.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_5.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_5.ForeColor = System.Drawing.Color.Black
        Me.lb_w_5.Location = New System.Drawing.Point(76, 296)
        Me.lb_w_5.Name = "lb_w_5"
        Me.lb_w_5.Size = New System.Drawing.Size(100, 53)
        Me.lb_w_5.TabIndex = 66
        Me.lb_w_5.Text = "Willy Weißbart"
        Me.lb_w_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_w_4
        '
        Me.lb_w_4.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_4.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_4.ForeColor = System.Drawing.Color.Black
        Me.lb_w_4.Location = New System.Drawing.Point(246, 294)
        Me.lb_w_4.Name = "lb_w_4"
        Me.lb_w_4.Size = New System.Drawing.Size(87, 54)
        Me.lb_w_4.TabIndex = 65
        Me.lb_w_4.Text = "Lara"
        Me.lb_w_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_w_3
        '
        Me.lb_w_3.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_3.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_3.ForeColor = System.Drawing.Color.Black
        Me.lb_w_3.Location = New System.Drawing.Point(411, 233)
        Me.lb_w_3.Name = "lb_w_3"
        Me.lb_w_3.Size = New System.Drawing.Size(100, 53)
        Me.lb_w_3.TabIndex = 64
        Me.lb_w_3.Text = "Gripsy"
        Me.lb_w_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_w_2
        '
        Me.lb_w_2.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_2.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_2.ForeColor = System.Drawing.Color.Black
        Me.lb_w_2.Location = New System.Drawing.Point(411, 296)
        Me.lb_w_2.Name = "lb_w_2"
        Me.lb_w_2.Size = New System.Drawing.Size(100, 53)
        Me.lb_w_2.TabIndex = 63
        Me.lb_w_2.Text = "Boss"
        Me.lb_w_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_w_1
        '
        Me.lb_w_1.BackColor = System.Drawing.Color.Transparent
        Me.lb_w_1.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_w_1.ForeColor = System.Drawing.Color.Black
        Me.lb_w_1.Location = New System.Drawing.Point(246, 235)
        Me.lb_w_1.Name = "lb_w_1"
        Me.lb_w_1.Size = New System.Drawing.Size(87, 52)
        Me.lb_w_1.TabIndex = 62
        Me.lb_w_1.Text = "Dr. Schlau"
        Me.lb_w_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_6
        '
        Me.lb_m_6.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_6.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_6.ForeColor = System.Drawing.Color.Black
        Me.lb_m_6.Location = New System.Drawing.Point(411, 172)
        Me.lb_m_6.Name = "lb_m_6"
        Me.lb_m_6.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_6.TabIndex = 61
        Me.lb_m_6.Text = "Harry Hirn"
        Me.lb_m_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_5
        '
        Me.lb_m_5.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_5.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_5.ForeColor = System.Drawing.Color.Black
        Me.lb_m_5.Location = New System.Drawing.Point(246, 175)
        Me.lb_m_5.Name = "lb_m_5"
        Me.lb_m_5.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_5.TabIndex = 60
        Me.lb_m_5.Text = "Susi Schlaukopf"
        Me.lb_m_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_4
        '
        Me.lb_m_4.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_4.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_4.ForeColor = System.Drawing.Color.Black
        Me.lb_m_4.Location = New System.Drawing.Point(75, 174)
        Me.lb_m_4.Name = "lb_m_4"
        Me.lb_m_4.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_4.TabIndex = 59
        Me.lb_m_4.Text = "Einstein"
        Me.lb_m_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_3
        '
        Me.lb_m_3.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_3.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_3.ForeColor = System.Drawing.Color.Black
        Me.lb_m_3.Location = New System.Drawing.Point(411, 113)
        Me.lb_m_3.Name = "lb_m_3"
        Me.lb_m_3.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_3.TabIndex = 58
        Me.lb_m_3.Text = "Mary Meister"
        Me.lb_m_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_2
        '
        Me.lb_m_2.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_2.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_2.ForeColor = System.Drawing.Color.Black
        Me.lb_m_2.Location = New System.Drawing.Point(243, 115)
        Me.lb_m_2.Name = "lb_m_2"
        Me.lb_m_2.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_2.TabIndex = 57
        Me.lb_m_2.Text = "Mr. Big"
        Me.lb_m_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_m_1
        '
        Me.lb_m_1.BackColor = System.Drawing.Color.Transparent
        Me.lb_m_1.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_m_1.ForeColor = System.Drawing.Color.Black
        Me.lb_m_1.Location = New System.Drawing.Point(76, 116)
        Me.lb_m_1.Name = "lb_m_1"
        Me.lb_m_1.Size = New System.Drawing.Size(100, 53)
        Me.lb_m_1.TabIndex = 56
        Me.lb_m_1.Text = "Schlaumaus"
        Me.lb_m_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pb_w_6
        '
        Me.pb_w_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_6.Image = CType(resources.GetObject("pb_w_6.Image"), System.Drawing.Image)
        Me.pb_w_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_6.Location = New System.Drawing.Point(15, 233)
        Me.pb_w_6.Name = "pb_w_6"
        Me.pb_w_6.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_6.TabIndex = 55
        Me.pb_w_6.TabStop = False
        '
        'pb_w_5
        '
        Me.pb_w_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_5.Image = CType(resources.GetObject("pb_w_5.Image"), System.Drawing.Image)
        Me.pb_w_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_5.Location = New System.Drawing.Point(15, 294)
        Me.pb_w_5.Name = "pb_w_5"
        Me.pb_w_5.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_5.TabIndex = 54
        Me.pb_w_5.TabStop = False
        '
        'pb_w_4
        '
        Me.pb_w_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_4.Image = CType(resources.GetObject("pb_w_4.Image"), System.Drawing.Image)
        Me.pb_w_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_4.Location = New System.Drawing.Point(182, 293)
        Me.pb_w_4.Name = "pb_w_4"
        Me.pb_w_4.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_4.TabIndex = 53
        Me.pb_w_4.TabStop = False
        '
        'pb_w_3
        '
        Me.pb_w_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_3.Image = CType(resources.GetObject("pb_w_3.Image"), System.Drawing.Image)
        Me.pb_w_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_3.Location = New System.Drawing.Point(349, 233)
        Me.pb_w_3.Name = "pb_w_3"
        Me.pb_w_3.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_3.TabIndex = 52
        Me.pb_w_3.TabStop = False
        '
        'pb_w_2
        '
        Me.pb_w_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_2.Image = CType(resources.GetObject("pb_w_2.Image"), System.Drawing.Image)
        Me.pb_w_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_2.Location = New System.Drawing.Point(349, 294)
        Me.pb_w_2.Name = "pb_w_2"
        Me.pb_w_2.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_2.TabIndex = 51
        Me.pb_w_2.TabStop = False
        '
        'pb_m_6
        '
        Me.pb_m_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_6.Image = CType(resources.GetObject("pb_m_6.Image"), System.Drawing.Image)
        Me.pb_m_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_6.Location = New System.Drawing.Point(349, 172)
        Me.pb_m_6.Name = "pb_m_6"
        Me.pb_m_6.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_6.TabIndex = 50
        Me.pb_m_6.TabStop = False
        '
        'pb_m_5
        '
        Me.pb_m_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_5.Image = CType(resources.GetObject("pb_m_5.Image"), System.Drawing.Image)
        Me.pb_m_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_5.InitialImage = CType(resources.GetObject("pb_m_5.InitialImage"), System.Drawing.Image)
        Me.pb_m_5.Location = New System.Drawing.Point(182, 173)
        Me.pb_m_5.Name = "pb_m_5"
        Me.pb_m_5.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_5.TabIndex = 49
        Me.pb_m_5.TabStop = False
        '
        'pb_m_4
        '
        Me.pb_m_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_4.Image = CType(resources.GetObject("pb_m_4.Image"), System.Drawing.Image)
        Me.pb_m_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_4.Location = New System.Drawing.Point(15, 173)
        Me.pb_m_4.Name = "pb_m_4"
        Me.pb_m_4.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_4.TabIndex = 48
        Me.pb_m_4.TabStop = False
        '
        'pb_m_3
        '
        Me.pb_m_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_3.Image = CType(resources.GetObject("pb_m_3.Image"), System.Drawing.Image)
        Me.pb_m_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_3.Location = New System.Drawing.Point(349, 112)
        Me.pb_m_3.Name = "pb_m_3"
        Me.pb_m_3.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_3.TabIndex = 47
        Me.pb_m_3.TabStop = False
        '
        'pb_m_2
        '
        Me.pb_m_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_2.Image = CType(resources.GetObject("pb_m_2.Image"), System.Drawing.Image)
        Me.pb_m_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_2.Location = New System.Drawing.Point(182, 112)
        Me.pb_m_2.Name = "pb_m_2"
        Me.pb_m_2.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_2.TabIndex = 46
        Me.pb_m_2.TabStop = False
        '
        'pb_w_1
        '
        Me.pb_w_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_w_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w_1.Image = CType(resources.GetObject("pb_w_1.Image"), System.Drawing.Image)
        Me.pb_w_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_w_1.Location = New System.Drawing.Point(182, 233)
        Me.pb_w_1.Name = "pb_w_1"
        Me.pb_w_1.Size = New System.Drawing.Size(55, 55)
        Me.pb_w_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w_1.TabIndex = 45
        Me.pb_w_1.TabStop = False
        '
        'pb_m_1
        '
        Me.pb_m_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_m_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_m_1.Image = CType(resources.GetObject("pb_m_1.Image"), System.Drawing.Image)
        Me.pb_m_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pb_m_1.Location = New System.Drawing.Point(15, 113)
        Me.pb_m_1.Name = "pb_m_1"
        Me.pb_m_1.Size = New System.Drawing.Size(55, 55)
        Me.pb_m_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_m_1.TabIndex = 44
        Me.pb_m_1.TabStop = False
        '
        'Menue_PZ
        '
        Me.AcceptButton = Me.bn_Spielerzahl
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(790, 566)
        Me.Controls.Add(Me.gb_Start)
        Me.Controls.Add(Me.gb_Spieler_Bild)
        Me.Controls.Add(Me.gb_Grundeinstellungen)
        Me.Controls.Add(Me.pb_Spieler_3)
        Me.Controls.Add(Me.pb_Spieler_2)
        Me.Controls.Add(Me.pb_Spieler_1)
        Me.Controls.Add(Me.lb_Wer_spielt)
        Me.Controls.Add(Me.lb_Spieler_1)
        Me.Controls.Add(Me.lb_Spieler_3)
        Me.Controls.Add(Me.lb_Spieler_2)
        Me.Controls.Add(Me.gb_Level)
        Me.Controls.Add(Me.gb_Einstellungen)
        Me.Controls.Add(Me.pb_Prozent)
        Me.Controls.Add(Me.lb_Kopfrechnen)
        Me.Controls.Add(Me.gb_Spieler)
        Me.Controls.Add(Me.lb_Info2)
        Me.Controls.Add(Me.lb_Info1)
        Me.Controls.Add(Me.lb_Zinsjahr)
        Me.Controls.Add(Me.lb_Musik)
        Me.Controls.Add(Me.lb_Textaufgaben)
        Me.Controls.Add(Me.lb_LoesungsV)
        Me.Controls.Add(Me.lb_AZahl)
        Me.Controls.Add(Me.lb_Wuerfelspiel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lb_Datei)
        Me.Controls.Add(Me.gb_Zeit)
        Me.Controls.Add(Me.pb_Start)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Comic Sans MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Menue_PZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mathematik/Grundlagen: Prozent- und Zinsrechnung"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gb_Zeit.ResumeLayout(False)
        Me.gb_Zeit.PerformLayout()
        CType(Me.nd_Zeitwahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nd_Zaehler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Spieler.ResumeLayout(False)
        Me.gb_Spieler.PerformLayout()
        CType(Me.pb_w, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Einstellungen.ResumeLayout(False)
        Me.gb_Einstellungen.PerformLayout()
        CType(Me.pb_Prozent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Level.ResumeLayout(False)
        CType(Me.nd_Level, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Grundeinstellungen.ResumeLayout(False)
        Me.gb_Textaufgaben.ResumeLayout(False)
        Me.gb_Zinsjahr.ResumeLayout(False)
        Me.gb_Kopfrechnen.ResumeLayout(False)
        Me.gb_Brettspiel.ResumeLayout(False)
        Me.gb_Sprache.ResumeLayout(False)
        Me.gb_Loesungsversuche.ResumeLayout(False)
        Me.gb_Aufgabenreihenfolge.ResumeLayout(False)
        CType(Me.nd_Aufgabenzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Spieler_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Spieler_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Spieler_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Start.ResumeLayout(False)
        Me.gb_Start.PerformLayout()
        CType(Me.pb_Start, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Spieler_Bild.ResumeLayout(False)
        Me.gb_Spieler_Bild.PerformLayout()
        CType(Me.pb_direkt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_m_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
