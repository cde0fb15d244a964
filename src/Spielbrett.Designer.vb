Partial Class Spielbrett
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Aufforderung As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Hinweis As System.Windows.Forms.PictureBox
    Friend WithEvents lb_Aufforderung As System.Windows.Forms.Label
    Friend WithEvents pb_Ereignisfeld_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Ereignisfeld_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Ereignisfeld_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Ereignisfeld_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Ereignisfeld_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Ereignisfeld_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Ereignisfeld_7 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Ereignisfeld_8 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Spieler_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Spieler_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Wuerfel_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Wuerfel_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_01 As System.Windows.Forms.PictureBox
    Friend WithEvents bn_Wuerfel As System.Windows.Forms.Button
    Friend WithEvents bn_Spiel_beenden As System.Windows.Forms.Button
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents pb_Anzeige_Sp As System.Windows.Forms.PictureBox
    Friend WithEvents bn_Ja As System.Windows.Forms.Button
    Friend WithEvents bn_Nein As System.Windows.Forms.Button
    Friend WithEvents lb_Entscheidung As System.Windows.Forms.Label
    Friend WithEvents pb_Sperre_02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_18 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_17 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_19 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_16 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_20 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Sperre_13 As System.Windows.Forms.PictureBox
    Friend WithEvents nd_Loch As System.Windows.Forms.NumericUpDown
    Friend WithEvents bn_Loch As System.Windows.Forms.Button
    Friend WithEvents gb_Entscheidung As System.Windows.Forms.GroupBox
    Friend WithEvents gb_Loch As System.Windows.Forms.GroupBox
    Friend WithEvents lb_Loch As System.Windows.Forms.Label
    Private WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents gb_Ereignis As System.Windows.Forms.GroupBox
    Friend WithEvents bn_Ereignis_ausfuehren As System.Windows.Forms.Button
    Friend WithEvents bn_Ereignis_stopp As System.Windows.Forms.Button
    Friend WithEvents lb_Ereignis_5 As System.Windows.Forms.Label
    Friend WithEvents lb_Ereignis_4 As System.Windows.Forms.Label
    Friend WithEvents lb_Ereignis_3 As System.Windows.Forms.Label
    Friend WithEvents lb_Ereignis_2 As System.Windows.Forms.Label
    Friend WithEvents lb_Ereignis_1 As System.Windows.Forms.Label
    Friend WithEvents bn_Ton As System.Windows.Forms.Button
    Friend WithEvents pb_Spieler_3 As System.Windows.Forms.PictureBox
    Friend WithEvents lb_Anzeige As System.Windows.Forms.Label
    Friend WithEvents gb_Auswertung As System.Windows.Forms.GroupBox
    Friend WithEvents pb_Auswertung_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Auswertung_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Auswertung_1 As System.Windows.Forms.PictureBox
    Friend WithEvents lb_Strich_31 As System.Windows.Forms.Label
    Friend WithEvents lb_Strich_32 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents bn_Auswertung As System.Windows.Forms.Button
    Friend WithEvents lb_Name_2 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lb_Platz2_F As System.Windows.Forms.Label
    Friend WithEvents lb_Platz2_Gesamt As System.Windows.Forms.Label
    Friend WithEvents lb_Platz2_W As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lb_2_Platz As System.Windows.Forms.Label
    Friend WithEvents lb_Name_3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lb_Platz3_F As System.Windows.Forms.Label
    Friend WithEvents lb_Platz3_Gesamt As System.Windows.Forms.Label
    Friend WithEvents lb_Platz3_W As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lb_3_Platz As System.Windows.Forms.Label
    Friend WithEvents lb_Name_1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lb_Sieger_F As System.Windows.Forms.Label
    Friend WithEvents lb_Sieger_Gesamt As System.Windows.Forms.Label
    Friend WithEvents lb_Sieger_W As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bn_Programmhilfe As System.Windows.Forms.Button
    Friend WithEvents bn_Sprache As System.Windows.Forms.Button
    Private WithEvents Timer_sprechen As System.Windows.Forms.Timer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Spielbrett))
        Me.pb_Aufforderung = New System.Windows.Forms.PictureBox()
        Me.pb_Hinweis = New System.Windows.Forms.PictureBox()
        Me.lb_Aufforderung = New System.Windows.Forms.Label()
        Me.pb_Ereignisfeld_1 = New System.Windows.Forms.PictureBox()
        Me.pb_Ereignisfeld_2 = New System.Windows.Forms.PictureBox()
        Me.pb_Ereignisfeld_3 = New System.Windows.Forms.PictureBox()
        Me.pb_Ereignisfeld_4 = New System.Windows.Forms.PictureBox()
        Me.pb_Ereignisfeld_5 = New System.Windows.Forms.PictureBox()
        Me.pb_Ereignisfeld_6 = New System.Windows.Forms.PictureBox()
        Me.pb_Ereignisfeld_7 = New System.Windows.Forms.PictureBox()
        Me.pb_Ereignisfeld_8 = New System.Windows.Forms.PictureBox()
        Me.pb_Spieler_1 = New System.Windows.Forms.PictureBox()
        Me.pb_Spieler_2 = New System.Windows.Forms.PictureBox()
        Me.pb_Wuerfel_1 = New System.Windows.Forms.PictureBox()
        Me.pb_Wuerfel_2 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_03 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_01 = New System.Windows.Forms.PictureBox()
        Me.bn_Wuerfel = New System.Windows.Forms.Button()
        Me.bn_Spiel_beenden = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.pb_Anzeige_Sp = New System.Windows.Forms.PictureBox()
        Me.bn_Ja = New System.Windows.Forms.Button()
        Me.bn_Nein = New System.Windows.Forms.Button()
        Me.lb_Entscheidung = New System.Windows.Forms.Label()
        Me.pb_Sperre_02 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_05 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_07 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_09 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_18 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_17 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_10 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_19 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_16 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_11 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_20 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_15 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_12 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_14 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_04 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_06 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_08 = New System.Windows.Forms.PictureBox()
        Me.pb_Sperre_13 = New System.Windows.Forms.PictureBox()
        Me.nd_Loch = New System.Windows.Forms.NumericUpDown()
        Me.bn_Loch = New System.Windows.Forms.Button()
        Me.gb_Entscheidung = New System.Windows.Forms.GroupBox()
        Me.gb_Loch = New System.Windows.Forms.GroupBox()
        Me.lb_Loch = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.gb_Ereignis = New System.Windows.Forms.GroupBox()
        Me.bn_Ereignis_ausfuehren = New System.Windows.Forms.Button()
        Me.bn_Ereignis_stopp = New System.Windows.Forms.Button()
        Me.lb_Ereignis_5 = New System.Windows.Forms.Label()
        Me.lb_Ereignis_4 = New System.Windows.Forms.Label()
        Me.lb_Ereignis_3 = New System.Windows.Forms.Label()
        Me.lb_Ereignis_2 = New System.Windows.Forms.Label()
        Me.lb_Ereignis_1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.bn_Ton = New System.Windows.Forms.Button()
        Me.pb_Spieler_3 = New System.Windows.Forms.PictureBox()
        Me.lb_Anzeige = New System.Windows.Forms.Label()
        Me.gb_Auswertung = New System.Windows.Forms.GroupBox()
        Me.pb_Auswertung_3 = New System.Windows.Forms.PictureBox()
        Me.pb_Auswertung_2 = New System.Windows.Forms.PictureBox()
        Me.pb_Auswertung_1 = New System.Windows.Forms.PictureBox()
        Me.lb_Strich_31 = New System.Windows.Forms.Label()
        Me.lb_Strich_32 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.bn_Auswertung = New System.Windows.Forms.Button()
        Me.lb_Name_2 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lb_Platz2_F = New System.Windows.Forms.Label()
        Me.lb_Platz2_Gesamt = New System.Windows.Forms.Label()
        Me.lb_Platz2_W = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lb_2_Platz = New System.Windows.Forms.Label()
        Me.lb_Name_3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lb_Platz3_F = New System.Windows.Forms.Label()
        Me.lb_Platz3_Gesamt = New System.Windows.Forms.Label()
        Me.lb_Platz3_W = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lb_3_Platz = New System.Windows.Forms.Label()
        Me.lb_Name_1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lb_Sieger_F = New System.Windows.Forms.Label()
        Me.lb_Sieger_Gesamt = New System.Windows.Forms.Label()
        Me.lb_Sieger_W = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bn_Programmhilfe = New System.Windows.Forms.Button()
        Me.bn_Sprache = New System.Windows.Forms.Button()
        Me.Timer_sprechen = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pb_Aufforderung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Hinweis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Ereignisfeld_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Ereignisfeld_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Ereignisfeld_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Ereignisfeld_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Ereignisfeld_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Ereignisfeld_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Ereignisfeld_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Ereignisfeld_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Spieler_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Spieler_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Wuerfel_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Wuerfel_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Anzeige_Sp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Sperre_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nd_Loch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Entscheidung.SuspendLayout()
        Me.gb_Loch.SuspendLayout()
        Me.gb_Ereignis.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Spieler_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Auswertung.SuspendLayout()
        CType(Me.pb_Auswertung_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Auswertung_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Auswertung_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb_Aufforderung
        '
        Me.pb_Aufforderung.Image = CType(resources.GetObject("pb_Aufforderung.Image"), System.Drawing.Image)
        Me.pb_Aufforderung.Location = New System.Drawing.Point(45, 47)
        Me.pb_Aufforderung.Name = "pb_Aufforderung"
        Me.pb_Aufforderung.Size = New System.Drawing.Size(693, 115)
        Me.pb_Aufforderung.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Aufforderung.TabIndex = 22
        Me.pb_Aufforderung.TabStop = False
        '
        'pb_Hinweis
        '
        Me.pb_Hinweis.BackgroundImage = CType(resources.GetObject("pb_Hinweis.BackgroundImage"), System.Drawing.Image)
        Me.pb_Hinweis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Hinweis.Image = CType(resources.GetObject("pb_Hinweis.Image"), System.Drawing.Image)
        Me.pb_Hinweis.Location = New System.Drawing.Point(685, 168)
        Me.pb_Hinweis.Name = "pb_Hinweis"
        Me.pb_Hinweis.Size = New System.Drawing.Size(115, 428)
        Me.pb_Hinweis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Hinweis.TabIndex = 23
        Me.pb_Hinweis.TabStop = False
        '
        'lb_Aufforderung
        '
        Me.lb_Aufforderung.BackColor = System.Drawing.Color.White
        Me.lb_Aufforderung.Font = New System.Drawing.Font("Comic Sans MS", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Aufforderung.ForeColor = System.Drawing.Color.Black
        Me.lb_Aufforderung.Location = New System.Drawing.Point(98, 63)
        Me.lb_Aufforderung.Name = "lb_Aufforderung"
        Me.lb_Aufforderung.Size = New System.Drawing.Size(560, 82)
        Me.lb_Aufforderung.TabIndex = 24
        Me.lb_Aufforderung.Text = "Aufforderung"
        Me.lb_Aufforderung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb_Ereignisfeld_1
        '
        Me.pb_Ereignisfeld_1.Image = CType(resources.GetObject("pb_Ereignisfeld_1.Image"), System.Drawing.Image)
        Me.pb_Ereignisfeld_1.Location = New System.Drawing.Point(616, 444)
        Me.pb_Ereignisfeld_1.Name = "pb_Ereignisfeld_1"
        Me.pb_Ereignisfeld_1.Size = New System.Drawing.Size(42, 42)
        Me.pb_Ereignisfeld_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Ereignisfeld_1.TabIndex = 64
        Me.pb_Ereignisfeld_1.TabStop = False
        '
        'pb_Ereignisfeld_2
        '
        Me.pb_Ereignisfeld_2.Image = CType(resources.GetObject("pb_Ereignisfeld_2.Image"), System.Drawing.Image)
        Me.pb_Ereignisfeld_2.Location = New System.Drawing.Point(617, 188)
        Me.pb_Ereignisfeld_2.Name = "pb_Ereignisfeld_2"
        Me.pb_Ereignisfeld_2.Size = New System.Drawing.Size(42, 42)
        Me.pb_Ereignisfeld_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Ereignisfeld_2.TabIndex = 65
        Me.pb_Ereignisfeld_2.TabStop = False
        '
        'pb_Ereignisfeld_3
        '
        Me.pb_Ereignisfeld_3.Image = CType(resources.GetObject("pb_Ereignisfeld_3.Image"), System.Drawing.Image)
        Me.pb_Ereignisfeld_3.Location = New System.Drawing.Point(532, 188)
        Me.pb_Ereignisfeld_3.Name = "pb_Ereignisfeld_3"
        Me.pb_Ereignisfeld_3.Size = New System.Drawing.Size(42, 42)
        Me.pb_Ereignisfeld_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Ereignisfeld_3.TabIndex = 66
        Me.pb_Ereignisfeld_3.TabStop = False
        '
        'pb_Ereignisfeld_4
        '
        Me.pb_Ereignisfeld_4.Image = CType(resources.GetObject("pb_Ereignisfeld_4.Image"), System.Drawing.Image)
        Me.pb_Ereignisfeld_4.Location = New System.Drawing.Point(532, 359)
        Me.pb_Ereignisfeld_4.Name = "pb_Ereignisfeld_4"
        Me.pb_Ereignisfeld_4.Size = New System.Drawing.Size(42, 42)
        Me.pb_Ereignisfeld_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Ereignisfeld_4.TabIndex = 67
        Me.pb_Ereignisfeld_4.TabStop = False
        '
        'pb_Ereignisfeld_5
        '
        Me.pb_Ereignisfeld_5.Image = CType(resources.GetObject("pb_Ereignisfeld_5.Image"), System.Drawing.Image)
        Me.pb_Ereignisfeld_5.Location = New System.Drawing.Point(450, 359)
        Me.pb_Ereignisfeld_5.Name = "pb_Ereignisfeld_5"
        Me.pb_Ereignisfeld_5.Size = New System.Drawing.Size(42, 42)
        Me.pb_Ereignisfeld_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Ereignisfeld_5.TabIndex = 68
        Me.pb_Ereignisfeld_5.TabStop = False
        '
        'pb_Ereignisfeld_6
        '
        Me.pb_Ereignisfeld_6.Image = CType(resources.GetObject("pb_Ereignisfeld_6.Image"), System.Drawing.Image)
        Me.pb_Ereignisfeld_6.Location = New System.Drawing.Point(450, 188)
        Me.pb_Ereignisfeld_6.Name = "pb_Ereignisfeld_6"
        Me.pb_Ereignisfeld_6.Size = New System.Drawing.Size(42, 42)
        Me.pb_Ereignisfeld_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Ereignisfeld_6.TabIndex = 69
        Me.pb_Ereignisfeld_6.TabStop = False
        '
        'pb_Ereignisfeld_7
        '
        Me.pb_Ereignisfeld_7.Image = CType(resources.GetObject("pb_Ereignisfeld_7.Image"), System.Drawing.Image)
        Me.pb_Ereignisfeld_7.Location = New System.Drawing.Point(73, 188)
        Me.pb_Ereignisfeld_7.Name = "pb_Ereignisfeld_7"
        Me.pb_Ereignisfeld_7.Size = New System.Drawing.Size(42, 42)
        Me.pb_Ereignisfeld_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Ereignisfeld_7.TabIndex = 70
        Me.pb_Ereignisfeld_7.TabStop = False
        '
        'pb_Ereignisfeld_8
        '
        Me.pb_Ereignisfeld_8.Image = CType(resources.GetObject("pb_Ereignisfeld_8.Image"), System.Drawing.Image)
        Me.pb_Ereignisfeld_8.Location = New System.Drawing.Point(74, 359)
        Me.pb_Ereignisfeld_8.Name = "pb_Ereignisfeld_8"
        Me.pb_Ereignisfeld_8.Size = New System.Drawing.Size(42, 42)
        Me.pb_Ereignisfeld_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Ereignisfeld_8.TabIndex = 71
        Me.pb_Ereignisfeld_8.TabStop = False
        '
        'pb_Spieler_1
        '
        Me.pb_Spieler_1.Image = CType(resources.GetObject("pb_Spieler_1.Image"), System.Drawing.Image)
        Me.pb_Spieler_1.Location = New System.Drawing.Point(44, 444)
        Me.pb_Spieler_1.Name = "pb_Spieler_1"
        Me.pb_Spieler_1.Size = New System.Drawing.Size(40, 40)
        Me.pb_Spieler_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Spieler_1.TabIndex = 74
        Me.pb_Spieler_1.TabStop = False
        '
        'pb_Spieler_2
        '
        Me.pb_Spieler_2.Image = CType(resources.GetObject("pb_Spieler_2.Image"), System.Drawing.Image)
        Me.pb_Spieler_2.Location = New System.Drawing.Point(84, 444)
        Me.pb_Spieler_2.Name = "pb_Spieler_2"
        Me.pb_Spieler_2.Size = New System.Drawing.Size(40, 40)
        Me.pb_Spieler_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Spieler_2.TabIndex = 75
        Me.pb_Spieler_2.TabStop = False
        '
        'pb_Wuerfel_1
        '
        Me.pb_Wuerfel_1.Image = CType(resources.GetObject("pb_Wuerfel_1.Image"), System.Drawing.Image)
        Me.pb_Wuerfel_1.Location = New System.Drawing.Point(709, 426)
        Me.pb_Wuerfel_1.Name = "pb_Wuerfel_1"
        Me.pb_Wuerfel_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_Wuerfel_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Wuerfel_1.TabIndex = 76
        Me.pb_Wuerfel_1.TabStop = False
        Me.pb_Wuerfel_1.Visible = False
        '
        'pb_Wuerfel_2
        '
        Me.pb_Wuerfel_2.Image = CType(resources.GetObject("pb_Wuerfel_2.Image"), System.Drawing.Image)
        Me.pb_Wuerfel_2.Location = New System.Drawing.Point(709, 375)
        Me.pb_Wuerfel_2.Name = "pb_Wuerfel_2"
        Me.pb_Wuerfel_2.Size = New System.Drawing.Size(59, 45)
        Me.pb_Wuerfel_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Wuerfel_2.TabIndex = 77
        Me.pb_Wuerfel_2.TabStop = False
        Me.pb_Wuerfel_2.Visible = False
        '
        'pb_Sperre_03
        '
        Me.pb_Sperre_03.Image = CType(resources.GetObject("pb_Sperre_03.Image"), System.Drawing.Image)
        Me.pb_Sperre_03.Location = New System.Drawing.Point(615, 358)
        Me.pb_Sperre_03.Name = "pb_Sperre_03"
        Me.pb_Sperre_03.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_03.TabIndex = 80
        Me.pb_Sperre_03.TabStop = False
        '
        'pb_Sperre_01
        '
        Me.pb_Sperre_01.Image = CType(resources.GetObject("pb_Sperre_01.Image"), System.Drawing.Image)
        Me.pb_Sperre_01.Location = New System.Drawing.Point(283, 443)
        Me.pb_Sperre_01.Name = "pb_Sperre_01"
        Me.pb_Sperre_01.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_01.TabIndex = 85
        Me.pb_Sperre_01.TabStop = False
        '
        'bn_Wuerfel
        '
        Me.bn_Wuerfel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Wuerfel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Wuerfel.Location = New System.Drawing.Point(10, 520)
        Me.bn_Wuerfel.Name = "bn_Wuerfel"
        Me.bn_Wuerfel.Size = New System.Drawing.Size(94, 47)
        Me.bn_Wuerfel.TabIndex = 86
        Me.bn_Wuerfel.Text = "Würfeln"
        Me.bn_Wuerfel.UseVisualStyleBackColor = False
        '
        'bn_Spiel_beenden
        '
        Me.bn_Spiel_beenden.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Spiel_beenden.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Spiel_beenden.Location = New System.Drawing.Point(106, 520)
        Me.bn_Spiel_beenden.Name = "bn_Spiel_beenden"
        Me.bn_Spiel_beenden.Size = New System.Drawing.Size(94, 47)
        Me.bn_Spiel_beenden.TabIndex = 87
        Me.bn_Spiel_beenden.Text = "Weiter"
        Me.bn_Spiel_beenden.UseVisualStyleBackColor = False
        Me.bn_Spiel_beenden.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 20
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'pb_Anzeige_Sp
        '
        Me.pb_Anzeige_Sp.Image = CType(resources.GetObject("pb_Anzeige_Sp.Image"), System.Drawing.Image)
        Me.pb_Anzeige_Sp.Location = New System.Drawing.Point(740, 0)
        Me.pb_Anzeige_Sp.Name = "pb_Anzeige_Sp"
        Me.pb_Anzeige_Sp.Size = New System.Drawing.Size(50, 50)
        Me.pb_Anzeige_Sp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Anzeige_Sp.TabIndex = 88
        Me.pb_Anzeige_Sp.TabStop = False
        '
        'bn_Ja
        '
        Me.bn_Ja.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Ja.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Ja.ForeColor = System.Drawing.Color.Black
        Me.bn_Ja.Location = New System.Drawing.Point(197, 9)
        Me.bn_Ja.Name = "bn_Ja"
        Me.bn_Ja.Size = New System.Drawing.Size(66, 31)
        Me.bn_Ja.TabIndex = 92
        Me.bn_Ja.Text = "Ja"
        Me.bn_Ja.UseVisualStyleBackColor = False
        '
        'bn_Nein
        '
        Me.bn_Nein.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Nein.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Nein.ForeColor = System.Drawing.Color.Black
        Me.bn_Nein.Location = New System.Drawing.Point(269, 9)
        Me.bn_Nein.Name = "bn_Nein"
        Me.bn_Nein.Size = New System.Drawing.Size(66, 31)
        Me.bn_Nein.TabIndex = 93
        Me.bn_Nein.Text = "Nein"
        Me.bn_Nein.UseVisualStyleBackColor = False
        '
        'lb_Entscheidung
        '
        Me.lb_Entscheidung.BackColor = System.Drawing.Color.Transparent
        Me.lb_Entscheidung.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Entscheidung.ForeColor = System.Drawing.Color.Black
        Me.lb_Entscheidung.Location = New System.Drawing.Point(8, 10)
        Me.lb_Entscheidung.Name = "lb_Entscheidung"
        Me.lb_Entscheidung.Size = New System.Drawing.Size(188, 28)
        Me.lb_Entscheidung.TabIndex = 94
        Me.lb_Entscheidung.Text = "Aufgaben lösen?"
        Me.lb_Entscheidung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pb_Sperre_02
        '
        Me.pb_Sperre_02.Image = CType(resources.GetObject("pb_Sperre_02.Image"), System.Drawing.Image)
        Me.pb_Sperre_02.Location = New System.Drawing.Point(448, 443)
        Me.pb_Sperre_02.Name = "pb_Sperre_02"
        Me.pb_Sperre_02.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_02.TabIndex = 96
        Me.pb_Sperre_02.TabStop = False
        '
        'pb_Sperre_05
        '
        Me.pb_Sperre_05.Image = CType(resources.GetObject("pb_Sperre_05.Image"), System.Drawing.Image)
        Me.pb_Sperre_05.Location = New System.Drawing.Point(574, 188)
        Me.pb_Sperre_05.Name = "pb_Sperre_05"
        Me.pb_Sperre_05.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_05.TabIndex = 98
        Me.pb_Sperre_05.TabStop = False
        '
        'pb_Sperre_07
        '
        Me.pb_Sperre_07.Image = CType(resources.GetObject("pb_Sperre_07.Image"), System.Drawing.Image)
        Me.pb_Sperre_07.Location = New System.Drawing.Point(491, 359)
        Me.pb_Sperre_07.Name = "pb_Sperre_07"
        Me.pb_Sperre_07.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_07.TabIndex = 100
        Me.pb_Sperre_07.TabStop = False
        '
        'pb_Sperre_09
        '
        Me.pb_Sperre_09.Image = CType(resources.GetObject("pb_Sperre_09.Image"), System.Drawing.Image)
        Me.pb_Sperre_09.Location = New System.Drawing.Point(406, 188)
        Me.pb_Sperre_09.Name = "pb_Sperre_09"
        Me.pb_Sperre_09.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_09.TabIndex = 102
        Me.pb_Sperre_09.TabStop = False
        '
        'pb_Sperre_18
        '
        Me.pb_Sperre_18.Image = CType(resources.GetObject("pb_Sperre_18.Image"), System.Drawing.Image)
        Me.pb_Sperre_18.Location = New System.Drawing.Point(325, 274)
        Me.pb_Sperre_18.Name = "pb_Sperre_18"
        Me.pb_Sperre_18.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_18.TabIndex = 104
        Me.pb_Sperre_18.TabStop = False
        '
        'pb_Sperre_17
        '
        Me.pb_Sperre_17.Image = CType(resources.GetObject("pb_Sperre_17.Image"), System.Drawing.Image)
        Me.pb_Sperre_17.Location = New System.Drawing.Point(325, 359)
        Me.pb_Sperre_17.Name = "pb_Sperre_17"
        Me.pb_Sperre_17.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_17.TabIndex = 106
        Me.pb_Sperre_17.TabStop = False
        '
        'pb_Sperre_10
        '
        Me.pb_Sperre_10.Image = CType(resources.GetObject("pb_Sperre_10.Image"), System.Drawing.Image)
        Me.pb_Sperre_10.Location = New System.Drawing.Point(282, 188)
        Me.pb_Sperre_10.Name = "pb_Sperre_10"
        Me.pb_Sperre_10.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_10.TabIndex = 108
        Me.pb_Sperre_10.TabStop = False
        '
        'pb_Sperre_19
        '
        Me.pb_Sperre_19.Image = CType(resources.GetObject("pb_Sperre_19.Image"), System.Drawing.Image)
        Me.pb_Sperre_19.Location = New System.Drawing.Point(284, 274)
        Me.pb_Sperre_19.Name = "pb_Sperre_19"
        Me.pb_Sperre_19.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_19.TabIndex = 110
        Me.pb_Sperre_19.TabStop = False
        '
        'pb_Sperre_16
        '
        Me.pb_Sperre_16.Image = CType(resources.GetObject("pb_Sperre_16.Image"), System.Drawing.Image)
        Me.pb_Sperre_16.Location = New System.Drawing.Point(284, 359)
        Me.pb_Sperre_16.Name = "pb_Sperre_16"
        Me.pb_Sperre_16.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_16.TabIndex = 112
        Me.pb_Sperre_16.TabStop = False
        '
        'pb_Sperre_11
        '
        Me.pb_Sperre_11.Image = CType(resources.GetObject("pb_Sperre_11.Image"), System.Drawing.Image)
        Me.pb_Sperre_11.Location = New System.Drawing.Point(240, 188)
        Me.pb_Sperre_11.Name = "pb_Sperre_11"
        Me.pb_Sperre_11.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_11.TabIndex = 114
        Me.pb_Sperre_11.TabStop = False
        '
        'pb_Sperre_20
        '
        Me.pb_Sperre_20.Image = CType(resources.GetObject("pb_Sperre_20.Image"), System.Drawing.Image)
        Me.pb_Sperre_20.Location = New System.Drawing.Point(242, 274)
        Me.pb_Sperre_20.Name = "pb_Sperre_20"
        Me.pb_Sperre_20.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_20.TabIndex = 116
        Me.pb_Sperre_20.TabStop = False
        '
        'pb_Sperre_15
        '
        Me.pb_Sperre_15.Image = CType(resources.GetObject("pb_Sperre_15.Image"), System.Drawing.Image)
        Me.pb_Sperre_15.Location = New System.Drawing.Point(241, 359)
        Me.pb_Sperre_15.Name = "pb_Sperre_15"
        Me.pb_Sperre_15.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_15.TabIndex = 118
        Me.pb_Sperre_15.TabStop = False
        '
        'pb_Sperre_12
        '
        Me.pb_Sperre_12.Image = CType(resources.GetObject("pb_Sperre_12.Image"), System.Drawing.Image)
        Me.pb_Sperre_12.Location = New System.Drawing.Point(115, 188)
        Me.pb_Sperre_12.Name = "pb_Sperre_12"
        Me.pb_Sperre_12.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_12.TabIndex = 120
        Me.pb_Sperre_12.TabStop = False
        '
        'pb_Sperre_14
        '
        Me.pb_Sperre_14.Image = CType(resources.GetObject("pb_Sperre_14.Image"), System.Drawing.Image)
        Me.pb_Sperre_14.Location = New System.Drawing.Point(115, 358)
        Me.pb_Sperre_14.Name = "pb_Sperre_14"
        Me.pb_Sperre_14.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_14.TabIndex = 122
        Me.pb_Sperre_14.TabStop = False
        '
        'pb_Sperre_04
        '
        Me.pb_Sperre_04.Image = CType(resources.GetObject("pb_Sperre_04.Image"), System.Drawing.Image)
        Me.pb_Sperre_04.Location = New System.Drawing.Point(616, 273)
        Me.pb_Sperre_04.Name = "pb_Sperre_04"
        Me.pb_Sperre_04.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_04.TabIndex = 124
        Me.pb_Sperre_04.TabStop = False
        '
        'pb_Sperre_06
        '
        Me.pb_Sperre_06.Image = CType(resources.GetObject("pb_Sperre_06.Image"), System.Drawing.Image)
        Me.pb_Sperre_06.Location = New System.Drawing.Point(532, 274)
        Me.pb_Sperre_06.Name = "pb_Sperre_06"
        Me.pb_Sperre_06.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_06.TabIndex = 126
        Me.pb_Sperre_06.TabStop = False
        '
        'pb_Sperre_08
        '
        Me.pb_Sperre_08.Image = CType(resources.GetObject("pb_Sperre_08.Image"), System.Drawing.Image)
        Me.pb_Sperre_08.Location = New System.Drawing.Point(448, 273)
        Me.pb_Sperre_08.Name = "pb_Sperre_08"
        Me.pb_Sperre_08.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_08.TabIndex = 128
        Me.pb_Sperre_08.TabStop = False
        '
        'pb_Sperre_13
        '
        Me.pb_Sperre_13.Image = CType(resources.GetObject("pb_Sperre_13.Image"), System.Drawing.Image)
        Me.pb_Sperre_13.Location = New System.Drawing.Point(73, 273)
        Me.pb_Sperre_13.Name = "pb_Sperre_13"
        Me.pb_Sperre_13.Size = New System.Drawing.Size(44, 44)
        Me.pb_Sperre_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Sperre_13.TabIndex = 130
        Me.pb_Sperre_13.TabStop = False
        '
        'nd_Loch
        '
        Me.nd_Loch.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nd_Loch.Location = New System.Drawing.Point(206, 8)
        Me.nd_Loch.Maximum = New Decimal(New Integer() {55, 0, 0, 0})
        Me.nd_Loch.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nd_Loch.Name = "nd_Loch"
        Me.nd_Loch.Size = New System.Drawing.Size(55, 24)
        Me.nd_Loch.TabIndex = 131
        Me.nd_Loch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nd_Loch.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'bn_Loch
        '
        Me.bn_Loch.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Loch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Loch.Location = New System.Drawing.Point(267, 7)
        Me.bn_Loch.Name = "bn_Loch"
        Me.bn_Loch.Size = New System.Drawing.Size(51, 31)
        Me.bn_Loch.TabIndex = 132
        Me.bn_Loch.Text = "OK"
        Me.bn_Loch.UseVisualStyleBackColor = False
        '
        'gb_Entscheidung
        '
        Me.gb_Entscheidung.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gb_Entscheidung.Controls.Add(Me.bn_Ja)
        Me.gb_Entscheidung.Controls.Add(Me.lb_Entscheidung)
        Me.gb_Entscheidung.Controls.Add(Me.bn_Nein)
        Me.gb_Entscheidung.ForeColor = System.Drawing.Color.Black
        Me.gb_Entscheidung.Location = New System.Drawing.Point(342, 522)
        Me.gb_Entscheidung.Name = "gb_Entscheidung"
        Me.gb_Entscheidung.Size = New System.Drawing.Size(347, 43)
        Me.gb_Entscheidung.TabIndex = 133
        Me.gb_Entscheidung.TabStop = False
        Me.gb_Entscheidung.Visible = False
        '
        'gb_Loch
        '
        Me.gb_Loch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gb_Loch.Controls.Add(Me.lb_Loch)
        Me.gb_Loch.Controls.Add(Me.nd_Loch)
        Me.gb_Loch.Controls.Add(Me.bn_Loch)
        Me.gb_Loch.ForeColor = System.Drawing.Color.Black
        Me.gb_Loch.Location = New System.Drawing.Point(371, 522)
        Me.gb_Loch.Name = "gb_Loch"
        Me.gb_Loch.Size = New System.Drawing.Size(327, 43)
        Me.gb_Loch.TabIndex = 134
        Me.gb_Loch.TabStop = False
        Me.gb_Loch.Visible = False
        '
        'lb_Loch
        '
        Me.lb_Loch.BackColor = System.Drawing.Color.Transparent
        Me.lb_Loch.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Loch.ForeColor = System.Drawing.Color.Black
        Me.lb_Loch.Location = New System.Drawing.Point(8, 8)
        Me.lb_Loch.Name = "lb_Loch"
        Me.lb_Loch.Size = New System.Drawing.Size(195, 28)
        Me.lb_Loch.TabIndex = 94
        Me.lb_Loch.Text = "Bitte Feldnr. eingeben!"
        Me.lb_Loch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer3
        '
        Me.Timer3.Interval = 150
        '
        'gb_Ereignis
        '
        Me.gb_Ereignis.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Ereignis.Controls.Add(Me.bn_Ereignis_ausfuehren)
        Me.gb_Ereignis.Controls.Add(Me.bn_Ereignis_stopp)
        Me.gb_Ereignis.Controls.Add(Me.lb_Ereignis_5)
        Me.gb_Ereignis.Controls.Add(Me.lb_Ereignis_4)
        Me.gb_Ereignis.Controls.Add(Me.lb_Ereignis_3)
        Me.gb_Ereignis.Controls.Add(Me.lb_Ereignis_2)
        Me.gb_Ereignis.Controls.Add(Me.lb_Ereignis_1)
        Me.gb_Ereignis.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Ereignis.ForeColor = System.Drawing.Color.Black
        Me.gb_Ereignis.Location = New System.Drawing.Point(123, 237)
        Me.gb_Ereignis.Name = "gb_Ereignis"
        Me.gb_Ereignis.Size = New System.Drawing.Size(315, 189)
        Me.gb_Ereignis.TabIndex = 135
        Me.gb_Ereignis.TabStop = False
        Me.gb_Ereignis.Text = "Auswahl durch Mausklick auf Stopp"
        Me.gb_Ereignis.Visible = False
        '
        'bn_Ereignis_ausfuehren
        '
        Me.bn_Ereignis_ausfuehren.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bn_Ereignis_ausfuehren.Enabled = False
        Me.bn_Ereignis_ausfuehren.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Ereignis_ausfuehren.Location = New System.Drawing.Point(158, 159)
        Me.bn_Ereignis_ausfuehren.Name = "bn_Ereignis_ausfuehren"
        Me.bn_Ereignis_ausfuehren.Size = New System.Drawing.Size(151, 28)
        Me.bn_Ereignis_ausfuehren.TabIndex = 141
        Me.bn_Ereignis_ausfuehren.Text = "Weiter"
        Me.bn_Ereignis_ausfuehren.UseVisualStyleBackColor = False
        '
        'bn_Ereignis_stopp
        '
        Me.bn_Ereignis_stopp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bn_Ereignis_stopp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Ereignis_stopp.Location = New System.Drawing.Point(6, 159)
        Me.bn_Ereignis_stopp.Name = "bn_Ereignis_stopp"
        Me.bn_Ereignis_stopp.Size = New System.Drawing.Size(151, 28)
        Me.bn_Ereignis_stopp.TabIndex = 133
        Me.bn_Ereignis_stopp.Text = "Stopp"
        Me.bn_Ereignis_stopp.UseVisualStyleBackColor = False
        '
        'lb_Ereignis_5
        '
        Me.lb_Ereignis_5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Ereignis_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Ereignis_5.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Ereignis_5.ForeColor = System.Drawing.Color.Black
        Me.lb_Ereignis_5.Location = New System.Drawing.Point(6, 131)
        Me.lb_Ereignis_5.Name = "lb_Ereignis_5"
        Me.lb_Ereignis_5.Size = New System.Drawing.Size(303, 25)
        Me.lb_Ereignis_5.TabIndex = 140
        Me.lb_Ereignis_5.Text = "Bitte Feldnr. eingeben!"
        Me.lb_Ereignis_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Ereignis_4
        '
        Me.lb_Ereignis_4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Ereignis_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Ereignis_4.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Ereignis_4.ForeColor = System.Drawing.Color.Black
        Me.lb_Ereignis_4.Location = New System.Drawing.Point(6, 105)
        Me.lb_Ereignis_4.Name = "lb_Ereignis_4"
        Me.lb_Ereignis_4.Size = New System.Drawing.Size(303, 25)
        Me.lb_Ereignis_4.TabIndex = 139
        Me.lb_Ereignis_4.Text = "Bitte Feldnr. eingeben!"
        Me.lb_Ereignis_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Ereignis_3
        '
        Me.lb_Ereignis_3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Ereignis_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Ereignis_3.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Ereignis_3.ForeColor = System.Drawing.Color.Black
        Me.lb_Ereignis_3.Location = New System.Drawing.Point(6, 79)
        Me.lb_Ereignis_3.Name = "lb_Ereignis_3"
        Me.lb_Ereignis_3.Size = New System.Drawing.Size(303, 25)
        Me.lb_Ereignis_3.TabIndex = 138
        Me.lb_Ereignis_3.Text = "Bitte Feldnr. eingeben!"
        Me.lb_Ereignis_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Ereignis_2
        '
        Me.lb_Ereignis_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Ereignis_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Ereignis_2.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Ereignis_2.ForeColor = System.Drawing.Color.Black
        Me.lb_Ereignis_2.Location = New System.Drawing.Point(6, 53)
        Me.lb_Ereignis_2.Name = "lb_Ereignis_2"
        Me.lb_Ereignis_2.Size = New System.Drawing.Size(303, 25)
        Me.lb_Ereignis_2.TabIndex = 137
        Me.lb_Ereignis_2.Text = "Bitte Feldnr. eingeben!"
        Me.lb_Ereignis_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Ereignis_1
        '
        Me.lb_Ereignis_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lb_Ereignis_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_Ereignis_1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Ereignis_1.ForeColor = System.Drawing.Color.Black
        Me.lb_Ereignis_1.Location = New System.Drawing.Point(6, 27)
        Me.lb_Ereignis_1.Name = "lb_Ereignis_1"
        Me.lb_Ereignis_1.Size = New System.Drawing.Size(303, 25)
        Me.lb_Ereignis_1.TabIndex = 136
        Me.lb_Ereignis_1.Text = "Bitte Feldnr. eingeben!"
        Me.lb_Ereignis_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(44, 163)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(645, 355)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'bn_Ton
        '
        Me.bn_Ton.Location = New System.Drawing.Point(44, 16)
        Me.bn_Ton.Name = "bn_Ton"
        Me.bn_Ton.Size = New System.Drawing.Size(109, 28)
        Me.bn_Ton.TabIndex = 136
        Me.bn_Ton.Text = "Ton aus"
        Me.bn_Ton.UseVisualStyleBackColor = True
        '
        'pb_Spieler_3
        '
        Me.pb_Spieler_3.Image = CType(resources.GetObject("pb_Spieler_3.Image"), System.Drawing.Image)
        Me.pb_Spieler_3.Location = New System.Drawing.Point(124, 444)
        Me.pb_Spieler_3.Name = "pb_Spieler_3"
        Me.pb_Spieler_3.Size = New System.Drawing.Size(40, 40)
        Me.pb_Spieler_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Spieler_3.TabIndex = 139
        Me.pb_Spieler_3.TabStop = False
        '
        'lb_Anzeige
        '
        Me.lb_Anzeige.BackColor = System.Drawing.Color.Transparent
        Me.lb_Anzeige.Font = New System.Drawing.Font("Comic Sans MS", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Anzeige.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.lb_Anzeige.Location = New System.Drawing.Point(499, 16)
        Me.lb_Anzeige.Name = "lb_Anzeige"
        Me.lb_Anzeige.Size = New System.Drawing.Size(234, 28)
        Me.lb_Anzeige.TabIndex = 142
        Me.lb_Anzeige.Text = "Onkel Donald"
        Me.lb_Anzeige.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gb_Auswertung
        '
        Me.gb_Auswertung.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.gb_Auswertung.Controls.Add(Me.pb_Auswertung_3)
        Me.gb_Auswertung.Controls.Add(Me.pb_Auswertung_2)
        Me.gb_Auswertung.Controls.Add(Me.pb_Auswertung_1)
        Me.gb_Auswertung.Controls.Add(Me.lb_Strich_31)
        Me.gb_Auswertung.Controls.Add(Me.lb_Strich_32)
        Me.gb_Auswertung.Controls.Add(Me.Label37)
        Me.gb_Auswertung.Controls.Add(Me.Label36)
        Me.gb_Auswertung.Controls.Add(Me.Label35)
        Me.gb_Auswertung.Controls.Add(Me.Label34)
        Me.gb_Auswertung.Controls.Add(Me.bn_Auswertung)
        Me.gb_Auswertung.Controls.Add(Me.lb_Name_2)
        Me.gb_Auswertung.Controls.Add(Me.Label24)
        Me.gb_Auswertung.Controls.Add(Me.Label25)
        Me.gb_Auswertung.Controls.Add(Me.Label26)
        Me.gb_Auswertung.Controls.Add(Me.lb_Platz2_F)
        Me.gb_Auswertung.Controls.Add(Me.lb_Platz2_Gesamt)
        Me.gb_Auswertung.Controls.Add(Me.lb_Platz2_W)
        Me.gb_Auswertung.Controls.Add(Me.Label30)
        Me.gb_Auswertung.Controls.Add(Me.Label31)
        Me.gb_Auswertung.Controls.Add(Me.Label32)
        Me.gb_Auswertung.Controls.Add(Me.lb_2_Platz)
        Me.gb_Auswertung.Controls.Add(Me.lb_Name_3)
        Me.gb_Auswertung.Controls.Add(Me.Label13)
        Me.gb_Auswertung.Controls.Add(Me.Label14)
        Me.gb_Auswertung.Controls.Add(Me.Label15)
        Me.gb_Auswertung.Controls.Add(Me.lb_Platz3_F)
        Me.gb_Auswertung.Controls.Add(Me.lb_Platz3_Gesamt)
        Me.gb_Auswertung.Controls.Add(Me.lb_Platz3_W)
        Me.gb_Auswertung.Controls.Add(Me.Label19)
        Me.gb_Auswertung.Controls.Add(Me.Label20)
        Me.gb_Auswertung.Controls.Add(Me.Label21)
        Me.gb_Auswertung.Controls.Add(Me.lb_3_Platz)
        Me.gb_Auswertung.Controls.Add(Me.lb_Name_1)
        Me.gb_Auswertung.Controls.Add(Me.Label10)
        Me.gb_Auswertung.Controls.Add(Me.Label9)
        Me.gb_Auswertung.Controls.Add(Me.Label8)
        Me.gb_Auswertung.Controls.Add(Me.lb_Sieger_F)
        Me.gb_Auswertung.Controls.Add(Me.lb_Sieger_Gesamt)
        Me.gb_Auswertung.Controls.Add(Me.lb_Sieger_W)
        Me.gb_Auswertung.Controls.Add(Me.Label4)
        Me.gb_Auswertung.Controls.Add(Me.Label3)
        Me.gb_Auswertung.Controls.Add(Me.Label2)
        Me.gb_Auswertung.Controls.Add(Me.Label1)
        Me.gb_Auswertung.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Auswertung.Location = New System.Drawing.Point(251, 137)
        Me.gb_Auswertung.Name = "gb_Auswertung"
        Me.gb_Auswertung.Size = New System.Drawing.Size(439, 426)
        Me.gb_Auswertung.TabIndex = 143
        Me.gb_Auswertung.TabStop = False
        Me.gb_Auswertung.Text = "Spielergebnis:"
        Me.gb_Auswertung.Visible = False
        '
        'pb_Auswertung_3
        '
        Me.pb_Auswertung_3.Image = CType(resources.GetObject("pb_Auswertung_3.Image"), System.Drawing.Image)
        Me.pb_Auswertung_3.Location = New System.Drawing.Point(28, 345)
        Me.pb_Auswertung_3.Name = "pb_Auswertung_3"
        Me.pb_Auswertung_3.Size = New System.Drawing.Size(55, 55)
        Me.pb_Auswertung_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Auswertung_3.TabIndex = 179
        Me.pb_Auswertung_3.TabStop = False
        Me.pb_Auswertung_3.Visible = False
        '
        'pb_Auswertung_2
        '
        Me.pb_Auswertung_2.Image = CType(resources.GetObject("pb_Auswertung_2.Image"), System.Drawing.Image)
        Me.pb_Auswertung_2.Location = New System.Drawing.Point(28, 216)
        Me.pb_Auswertung_2.Name = "pb_Auswertung_2"
        Me.pb_Auswertung_2.Size = New System.Drawing.Size(55, 55)
        Me.pb_Auswertung_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Auswertung_2.TabIndex = 178
        Me.pb_Auswertung_2.TabStop = False
        '
        'pb_Auswertung_1
        '
        Me.pb_Auswertung_1.Image = CType(resources.GetObject("pb_Auswertung_1.Image"), System.Drawing.Image)
        Me.pb_Auswertung_1.Location = New System.Drawing.Point(28, 88)
        Me.pb_Auswertung_1.Name = "pb_Auswertung_1"
        Me.pb_Auswertung_1.Size = New System.Drawing.Size(55, 55)
        Me.pb_Auswertung_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Auswertung_1.TabIndex = 177
        Me.pb_Auswertung_1.TabStop = False
        '
        'lb_Strich_31
        '
        Me.lb_Strich_31.BackColor = System.Drawing.Color.Blue
        Me.lb_Strich_31.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Strich_31.ForeColor = System.Drawing.Color.Black
        Me.lb_Strich_31.Location = New System.Drawing.Point(295, 408)
        Me.lb_Strich_31.Name = "lb_Strich_31"
        Me.lb_Strich_31.Size = New System.Drawing.Size(105, 2)
        Me.lb_Strich_31.TabIndex = 176
        Me.lb_Strich_31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lb_Strich_31.Visible = False
        '
        'lb_Strich_32
        '
        Me.lb_Strich_32.BackColor = System.Drawing.Color.Blue
        Me.lb_Strich_32.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Strich_32.ForeColor = System.Drawing.Color.Black
        Me.lb_Strich_32.Location = New System.Drawing.Point(295, 413)
        Me.lb_Strich_32.Name = "lb_Strich_32"
        Me.lb_Strich_32.Size = New System.Drawing.Size(105, 2)
        Me.lb_Strich_32.TabIndex = 175
        Me.lb_Strich_32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lb_Strich_32.Visible = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Blue
        Me.Label37.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(295, 283)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(105, 2)
        Me.Label37.TabIndex = 174
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Blue
        Me.Label36.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(295, 278)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(105, 2)
        Me.Label36.TabIndex = 173
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Red
        Me.Label35.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(295, 155)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(105, 2)
        Me.Label35.TabIndex = 172
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Red
        Me.Label34.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(295, 150)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(105, 2)
        Me.Label34.TabIndex = 171
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bn_Auswertung
        '
        Me.bn_Auswertung.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Auswertung.Font = New System.Drawing.Font("Comic Sans MS", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Auswertung.ForeColor = System.Drawing.Color.Black
        Me.bn_Auswertung.Location = New System.Drawing.Point(360, 14)
        Me.bn_Auswertung.Name = "bn_Auswertung"
        Me.bn_Auswertung.Size = New System.Drawing.Size(66, 39)
        Me.bn_Auswertung.TabIndex = 170
        Me.bn_Auswertung.Text = "OK"
        Me.bn_Auswertung.UseVisualStyleBackColor = False
        '
        'lb_Name_2
        '
        Me.lb_Name_2.BackColor = System.Drawing.Color.Transparent
        Me.lb_Name_2.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Name_2.ForeColor = System.Drawing.Color.Blue
        Me.lb_Name_2.Location = New System.Drawing.Point(126, 165)
        Me.lb_Name_2.Name = "lb_Name_2"
        Me.lb_Name_2.Size = New System.Drawing.Size(284, 28)
        Me.lb_Name_2.TabIndex = 169
        Me.lb_Name_2.Text = "Onkel Donald"
        Me.lb_Name_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(340, 222)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 28)
        Me.Label24.TabIndex = 168
        Me.Label24.Text = "Punkte"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(341, 251)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 28)
        Me.Label25.TabIndex = 167
        Me.Label25.Text = "Punkte"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(340, 194)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 28)
        Me.Label26.TabIndex = 166
        Me.Label26.Text = "Punkte"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_Platz2_F
        '
        Me.lb_Platz2_F.BackColor = System.Drawing.Color.Transparent
        Me.lb_Platz2_F.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Platz2_F.ForeColor = System.Drawing.Color.Black
        Me.lb_Platz2_F.Location = New System.Drawing.Point(274, 221)
        Me.lb_Platz2_F.Name = "lb_Platz2_F"
        Me.lb_Platz2_F.Size = New System.Drawing.Size(60, 28)
        Me.lb_Platz2_F.TabIndex = 165
        Me.lb_Platz2_F.Text = "112"
        Me.lb_Platz2_F.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_Platz2_Gesamt
        '
        Me.lb_Platz2_Gesamt.BackColor = System.Drawing.Color.Transparent
        Me.lb_Platz2_Gesamt.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Platz2_Gesamt.ForeColor = System.Drawing.Color.Blue
        Me.lb_Platz2_Gesamt.Location = New System.Drawing.Point(274, 251)
        Me.lb_Platz2_Gesamt.Name = "lb_Platz2_Gesamt"
        Me.lb_Platz2_Gesamt.Size = New System.Drawing.Size(60, 28)
        Me.lb_Platz2_Gesamt.TabIndex = 164
        Me.lb_Platz2_Gesamt.Text = "194"
        Me.lb_Platz2_Gesamt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_Platz2_W
        '
        Me.lb_Platz2_W.BackColor = System.Drawing.Color.Transparent
        Me.lb_Platz2_W.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Platz2_W.ForeColor = System.Drawing.Color.Black
        Me.lb_Platz2_W.Location = New System.Drawing.Point(274, 194)
        Me.lb_Platz2_W.Name = "lb_Platz2_W"
        Me.lb_Platz2_W.Size = New System.Drawing.Size(60, 28)
        Me.lb_Platz2_W.TabIndex = 163
        Me.lb_Platz2_W.Text = "82"
        Me.lb_Platz2_W.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(126, 194)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(117, 28)
        Me.Label30.TabIndex = 162
        Me.Label30.Text = "Würfeln"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(126, 222)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(123, 28)
        Me.Label31.TabIndex = 161
        Me.Label31.Text = "Fragen"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(126, 251)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(158, 28)
        Me.Label32.TabIndex = 160
        Me.Label32.Text = "Gesamtpunktzahl:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_2_Platz
        '
        Me.lb_2_Platz.BackColor = System.Drawing.Color.Transparent
        Me.lb_2_Platz.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_2_Platz.ForeColor = System.Drawing.Color.Blue
        Me.lb_2_Platz.Location = New System.Drawing.Point(24, 165)
        Me.lb_2_Platz.Name = "lb_2_Platz"
        Me.lb_2_Platz.Size = New System.Drawing.Size(90, 28)
        Me.lb_2_Platz.TabIndex = 159
        Me.lb_2_Platz.Text = "2. Platz:"
        Me.lb_2_Platz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_Name_3
        '
        Me.lb_Name_3.BackColor = System.Drawing.Color.Transparent
        Me.lb_Name_3.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Name_3.ForeColor = System.Drawing.Color.Blue
        Me.lb_Name_3.Location = New System.Drawing.Point(126, 294)
        Me.lb_Name_3.Name = "lb_Name_3"
        Me.lb_Name_3.Size = New System.Drawing.Size(284, 28)
        Me.lb_Name_3.TabIndex = 158
        Me.lb_Name_3.Text = "Onkel Donald"
        Me.lb_Name_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lb_Name_3.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(340, 351)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 28)
        Me.Label13.TabIndex = 157
        Me.Label13.Text = "Punkte"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(341, 380)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 28)
        Me.Label14.TabIndex = 156
        Me.Label14.Text = "Punkte"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(340, 323)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 28)
        Me.Label15.TabIndex = 155
        Me.Label15.Text = "Punkte"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Visible = False
        '
        'lb_Platz3_F
        '
        Me.lb_Platz3_F.BackColor = System.Drawing.Color.Transparent
        Me.lb_Platz3_F.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Platz3_F.ForeColor = System.Drawing.Color.Black
        Me.lb_Platz3_F.Location = New System.Drawing.Point(274, 350)
        Me.lb_Platz3_F.Name = "lb_Platz3_F"
        Me.lb_Platz3_F.Size = New System.Drawing.Size(60, 28)
        Me.lb_Platz3_F.TabIndex = 154
        Me.lb_Platz3_F.Text = "112"
        Me.lb_Platz3_F.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_Platz3_F.Visible = False
        '
        'lb_Platz3_Gesamt
        '
        Me.lb_Platz3_Gesamt.BackColor = System.Drawing.Color.Transparent
        Me.lb_Platz3_Gesamt.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Platz3_Gesamt.ForeColor = System.Drawing.Color.Blue
        Me.lb_Platz3_Gesamt.Location = New System.Drawing.Point(274, 380)
        Me.lb_Platz3_Gesamt.Name = "lb_Platz3_Gesamt"
        Me.lb_Platz3_Gesamt.Size = New System.Drawing.Size(60, 28)
        Me.lb_Platz3_Gesamt.TabIndex = 153
        Me.lb_Platz3_Gesamt.Text = "194"
        Me.lb_Platz3_Gesamt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_Platz3_Gesamt.Visible = False
        '
        'lb_Platz3_W
        '
        Me.lb_Platz3_W.BackColor = System.Drawing.Color.Transparent
        Me.lb_Platz3_W.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Platz3_W.ForeColor = System.Drawing.Color.Black
        Me.lb_Platz3_W.Location = New System.Drawing.Point(274, 323)
        Me.lb_Platz3_W.Name = "lb_Platz3_W"
        Me.lb_Platz3_W.Size = New System.Drawing.Size(60, 28)
        Me.lb_Platz3_W.TabIndex = 152
        Me.lb_Platz3_W.Text = "82"
        Me.lb_Platz3_W.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lb_Platz3_W.Visible = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(126, 323)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 28)
        Me.Label19.TabIndex = 151
        Me.Label19.Text = "Würfeln"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(126, 351)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(123, 28)
        Me.Label20.TabIndex = 150
        Me.Label20.Text = "Fragen"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Visible = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(126, 380)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(158, 28)
        Me.Label21.TabIndex = 149
        Me.Label21.Text = "Gesamtpunktzahl:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Visible = False
        '
        'lb_3_Platz
        '
        Me.lb_3_Platz.BackColor = System.Drawing.Color.Transparent
        Me.lb_3_Platz.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_3_Platz.ForeColor = System.Drawing.Color.Blue
        Me.lb_3_Platz.Location = New System.Drawing.Point(24, 294)
        Me.lb_3_Platz.Name = "lb_3_Platz"
        Me.lb_3_Platz.Size = New System.Drawing.Size(90, 28)
        Me.lb_3_Platz.TabIndex = 148
        Me.lb_3_Platz.Text = "3. Platz:"
        Me.lb_3_Platz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lb_3_Platz.Visible = False
        '
        'lb_Name_1
        '
        Me.lb_Name_1.BackColor = System.Drawing.Color.Transparent
        Me.lb_Name_1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Name_1.ForeColor = System.Drawing.Color.Red
        Me.lb_Name_1.Location = New System.Drawing.Point(126, 38)
        Me.lb_Name_1.Name = "lb_Name_1"
        Me.lb_Name_1.Size = New System.Drawing.Size(284, 28)
        Me.lb_Name_1.TabIndex = 147
        Me.lb_Name_1.Text = "Onkel Donald"
        Me.lb_Name_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(340, 95)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 28)
        Me.Label10.TabIndex = 146
        Me.Label10.Text = "Punkte"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(341, 124)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 28)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "Punkte"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(340, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 28)
        Me.Label8.TabIndex = 144
        Me.Label8.Text = "Punkte"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_Sieger_F
        '
        Me.lb_Sieger_F.BackColor = System.Drawing.Color.Transparent
        Me.lb_Sieger_F.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Sieger_F.ForeColor = System.Drawing.Color.Black
        Me.lb_Sieger_F.Location = New System.Drawing.Point(274, 94)
        Me.lb_Sieger_F.Name = "lb_Sieger_F"
        Me.lb_Sieger_F.Size = New System.Drawing.Size(60, 28)
        Me.lb_Sieger_F.TabIndex = 143
        Me.lb_Sieger_F.Text = "112"
        Me.lb_Sieger_F.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_Sieger_Gesamt
        '
        Me.lb_Sieger_Gesamt.BackColor = System.Drawing.Color.Transparent
        Me.lb_Sieger_Gesamt.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Sieger_Gesamt.ForeColor = System.Drawing.Color.Red
        Me.lb_Sieger_Gesamt.Location = New System.Drawing.Point(274, 124)
        Me.lb_Sieger_Gesamt.Name = "lb_Sieger_Gesamt"
        Me.lb_Sieger_Gesamt.Size = New System.Drawing.Size(60, 28)
        Me.lb_Sieger_Gesamt.TabIndex = 142
        Me.lb_Sieger_Gesamt.Text = "194"
        Me.lb_Sieger_Gesamt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_Sieger_W
        '
        Me.lb_Sieger_W.BackColor = System.Drawing.Color.Transparent
        Me.lb_Sieger_W.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Sieger_W.ForeColor = System.Drawing.Color.Black
        Me.lb_Sieger_W.Location = New System.Drawing.Point(274, 67)
        Me.lb_Sieger_W.Name = "lb_Sieger_W"
        Me.lb_Sieger_W.Size = New System.Drawing.Size(60, 28)
        Me.lb_Sieger_W.TabIndex = 141
        Me.lb_Sieger_W.Text = "82"
        Me.lb_Sieger_W.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(126, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 28)
        Me.Label4.TabIndex = 140
        Me.Label4.Text = "Würfeln"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(126, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 28)
        Me.Label3.TabIndex = 139
        Me.Label3.Text = "Fragen"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(126, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 28)
        Me.Label2.TabIndex = 138
        Me.Label2.Text = "Gesamtpunktzahl:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(24, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 28)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "Sieger:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bn_Programmhilfe
        '
        Me.bn_Programmhilfe.AutoSize = True
        Me.bn_Programmhilfe.BackColor = System.Drawing.Color.Gold
        Me.bn_Programmhilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Programmhilfe.Location = New System.Drawing.Point(381, 13)
        Me.bn_Programmhilfe.Name = "bn_Programmhilfe"
        Me.bn_Programmhilfe.Size = New System.Drawing.Size(50, 34)
        Me.bn_Programmhilfe.TabIndex = 145
        Me.bn_Programmhilfe.Text = "  ?  "
        Me.bn_Programmhilfe.UseVisualStyleBackColor = False
        '
        'bn_Sprache
        '
        Me.bn_Sprache.Location = New System.Drawing.Point(159, 16)
        Me.bn_Sprache.Name = "bn_Sprache"
        Me.bn_Sprache.Size = New System.Drawing.Size(104, 28)
        Me.bn_Sprache.TabIndex = 146
        Me.bn_Sprache.Text = "Sprache aus"
        Me.bn_Sprache.UseVisualStyleBackColor = True
        '
        'Timer_sprechen
        '
        Me.Timer_sprechen.Interval = 180
        '
        'Spielbrett
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(790, 566)
        Me.Controls.Add(Me.bn_Sprache)
        Me.Controls.Add(Me.bn_Programmhilfe)
        Me.Controls.Add(Me.gb_Auswertung)
        Me.Controls.Add(Me.gb_Ereignis)
        Me.Controls.Add(Me.lb_Anzeige)
        Me.Controls.Add(Me.gb_Entscheidung)
        Me.Controls.Add(Me.pb_Spieler_3)
        Me.Controls.Add(Me.bn_Ton)
        Me.Controls.Add(Me.gb_Loch)
        Me.Controls.Add(Me.pb_Spieler_2)
        Me.Controls.Add(Me.pb_Spieler_1)
        Me.Controls.Add(Me.pb_Sperre_13)
        Me.Controls.Add(Me.pb_Sperre_08)
        Me.Controls.Add(Me.pb_Sperre_06)
        Me.Controls.Add(Me.pb_Sperre_04)
        Me.Controls.Add(Me.pb_Sperre_14)
        Me.Controls.Add(Me.pb_Sperre_12)
        Me.Controls.Add(Me.pb_Sperre_15)
        Me.Controls.Add(Me.pb_Sperre_20)
        Me.Controls.Add(Me.pb_Sperre_11)
        Me.Controls.Add(Me.pb_Sperre_16)
        Me.Controls.Add(Me.pb_Sperre_19)
        Me.Controls.Add(Me.pb_Sperre_10)
        Me.Controls.Add(Me.pb_Sperre_17)
        Me.Controls.Add(Me.pb_Sperre_18)
        Me.Controls.Add(Me.pb_Sperre_09)
        Me.Controls.Add(Me.pb_Sperre_07)
        Me.Controls.Add(Me.pb_Sperre_05)
        Me.Controls.Add(Me.pb_Sperre_02)
        Me.Controls.Add(Me.pb_Anzeige_Sp)
        Me.Controls.Add(Me.bn_Spiel_beenden)
        Me.Controls.Add(Me.bn_Wuerfel)
        Me.Controls.Add(Me.pb_Sperre_01)
        Me.Controls.Add(Me.pb_Sperre_03)
        Me.Controls.Add(Me.pb_Wuerfel_2)
        Me.Controls.Add(Me.pb_Wuerfel_1)
        Me.Controls.Add(Me.pb_Ereignisfeld_8)
        Me.Controls.Add(Me.pb_Ereignisfeld_7)
        Me.Controls.Add(Me.pb_Ereignisfeld_6)
        Me.Controls.Add(Me.pb_Ereignisfeld_5)
        Me.Controls.Add(Me.pb_Ereignisfeld_4)
        Me.Controls.Add(Me.pb_Ereignisfeld_3)
        Me.Controls.Add(Me.pb_Ereignisfeld_2)
        Me.Controls.Add(Me.pb_Ereignisfeld_1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lb_Aufforderung)
        Me.Controls.Add(Me.pb_Aufforderung)
        Me.Controls.Add(Me.pb_Hinweis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Spielbrett"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prozent- und Zinsrechnen: Würfelspiel"
        Me.TransparencyKey = System.Drawing.Color.LightPink
        CType(Me.pb_Aufforderung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Hinweis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Ereignisfeld_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Ereignisfeld_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Ereignisfeld_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Ereignisfeld_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Ereignisfeld_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Ereignisfeld_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Ereignisfeld_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Ereignisfeld_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Spieler_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Spieler_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Wuerfel_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Wuerfel_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Anzeige_Sp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Sperre_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nd_Loch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Entscheidung.ResumeLayout(False)
        Me.gb_Loch.ResumeLayout(False)
        Me.gb_Ereignis.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Spieler_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Auswertung.ResumeLayout(False)
        CType(Me.pb_Auswertung_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Auswertung_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Auswertung_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
