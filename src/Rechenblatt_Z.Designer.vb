<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rechenblatt_Z
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rechenblatt_Z))
        Me.tb_Prozentsatz = New System.Windows.Forms.TextBox()
        Me.lb_Benennung_PS = New System.Windows.Forms.Label()
        Me.tb_Grundwert = New System.Windows.Forms.TextBox()
        Me.lb_Benennung_G = New System.Windows.Forms.Label()
        Me.tb_Prozentwert = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lb_Benennung_PW = New System.Windows.Forms.Label()
        Me.pb_Aufgabe = New System.Windows.Forms.PictureBox()
        Me.lb_Prozentwert = New System.Windows.Forms.Label()
        Me.lb_Grundwert = New System.Windows.Forms.Label()
        Me.lb_Prozentsatz = New System.Windows.Forms.Label()
        Me.lb_Aufforderung = New System.Windows.Forms.Label()
        Me.lb_Zeitanzeige = New System.Windows.Forms.Label()
        Me.lb_Prof3 = New System.Windows.Forms.Label()
        Me.lb_Prof2 = New System.Windows.Forms.Label()
        Me.lb_Prof1 = New System.Windows.Forms.Label()
        Me.Noch_im_Rennen = New System.Windows.Forms.Label()
        Me.lb_Eingabe = New System.Windows.Forms.Label()
        Me.bn_Loesung = New System.Windows.Forms.Button()
        Me.bn_Auswertung = New System.Windows.Forms.Button()
        Me.bn_Naechster_Spieler = New System.Windows.Forms.Button()
        Me.bn_Naechste_A = New System.Windows.Forms.Button()
        Me.pb_Aufforderung = New System.Windows.Forms.PictureBox()
        Me.lb_Geloeste_Aufgaben = New System.Windows.Forms.Label()
        Me.bn_Hilfe = New System.Windows.Forms.Button()
        Me.pb_Hinweis = New System.Windows.Forms.PictureBox()
        Me.pb_Auswertung = New System.Windows.Forms.PictureBox()
        Me.tb_Zeit = New System.Windows.Forms.TextBox()
        Me.tb_Zinsen = New System.Windows.Forms.TextBox()
        Me.lb_Zeit = New System.Windows.Forms.Label()
        Me.lb_Benennung_Zeit = New System.Windows.Forms.Label()
        Me.lb_Zinsen = New System.Windows.Forms.Label()
        Me.lb_Benennung_Zinsen = New System.Windows.Forms.Label()
        Me.tb_Antwort = New System.Windows.Forms.TextBox()
        Me.lb_Benennung = New System.Windows.Forms.Label()
        Me.lb_Antwort = New System.Windows.Forms.Label()
        Me.lb_Aufgabe = New System.Windows.Forms.Label()
        Me.lb_Zeitangabe = New System.Windows.Forms.Label()
        Me.pb_Anzeige_Sp = New System.Windows.Forms.PictureBox()
        Me.gb_Ende = New System.Windows.Forms.GroupBox()
        Me.bn_Schluss = New System.Windows.Forms.Button()
        Me.rb_nein = New System.Windows.Forms.RadioButton()
        Me.rb_ja = New System.Windows.Forms.RadioButton()
        Me.bn_Ende = New System.Windows.Forms.Button()
        Me.bn_Programmhilfe = New System.Windows.Forms.Button()
        CType(Me.pb_Aufgabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Aufforderung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Hinweis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Auswertung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Anzeige_Sp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_Ende.SuspendLayout()
        Me.SuspendLayout()
        '
        'tb_Prozentsatz
        '
        Me.tb_Prozentsatz.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tb_Prozentsatz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Prozentsatz.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Prozentsatz.ForeColor = System.Drawing.Color.White
        Me.tb_Prozentsatz.HideSelection = False
        Me.tb_Prozentsatz.Location = New System.Drawing.Point(327, 342)
        Me.tb_Prozentsatz.MaxLength = 4
        Me.tb_Prozentsatz.Name = "tb_Prozentsatz"
        Me.tb_Prozentsatz.Size = New System.Drawing.Size(83, 34)
        Me.tb_Prozentsatz.TabIndex = 121
        Me.tb_Prozentsatz.Text = "12,5"
        Me.tb_Prozentsatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_Benennung_PS
        '
        Me.lb_Benennung_PS.AutoSize = True
        Me.lb_Benennung_PS.BackColor = System.Drawing.Color.Transparent
        Me.lb_Benennung_PS.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Benennung_PS.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Benennung_PS.Location = New System.Drawing.Point(413, 343)
        Me.lb_Benennung_PS.Name = "lb_Benennung_PS"
        Me.lb_Benennung_PS.Size = New System.Drawing.Size(35, 29)
        Me.lb_Benennung_PS.TabIndex = 114
        Me.lb_Benennung_PS.Text = "%"
        '
        'tb_Grundwert
        '
        Me.tb_Grundwert.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tb_Grundwert.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Grundwert.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Grundwert.ForeColor = System.Drawing.Color.White
        Me.tb_Grundwert.HideSelection = False
        Me.tb_Grundwert.Location = New System.Drawing.Point(70, 343)
        Me.tb_Grundwert.MaxLength = 10
        Me.tb_Grundwert.Name = "tb_Grundwert"
        Me.tb_Grundwert.Size = New System.Drawing.Size(185, 34)
        Me.tb_Grundwert.TabIndex = 120
        Me.tb_Grundwert.Text = "236000,00"
        Me.tb_Grundwert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_Benennung_G
        '
        Me.lb_Benennung_G.AutoSize = True
        Me.lb_Benennung_G.BackColor = System.Drawing.Color.Transparent
        Me.lb_Benennung_G.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Benennung_G.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Benennung_G.Location = New System.Drawing.Point(267, 344)
        Me.lb_Benennung_G.Name = "lb_Benennung_G"
        Me.lb_Benennung_G.Size = New System.Drawing.Size(26, 29)
        Me.lb_Benennung_G.TabIndex = 118
        Me.lb_Benennung_G.Text = "€"
        Me.lb_Benennung_G.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_Prozentwert
        '
        Me.tb_Prozentwert.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tb_Prozentwert.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Prozentwert.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Prozentwert.ForeColor = System.Drawing.Color.White
        Me.tb_Prozentwert.HideSelection = False
        Me.tb_Prozentwert.Location = New System.Drawing.Point(459, 342)
        Me.tb_Prozentwert.MaxLength = 8
        Me.tb_Prozentwert.Name = "tb_Prozentwert"
        Me.tb_Prozentwert.Size = New System.Drawing.Size(152, 34)
        Me.tb_Prozentwert.TabIndex = 122
        Me.tb_Prozentwert.Text = "29500,00"
        Me.tb_Prozentwert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'lb_Benennung_PW
        '
        Me.lb_Benennung_PW.AutoSize = True
        Me.lb_Benennung_PW.BackColor = System.Drawing.Color.Transparent
        Me.lb_Benennung_PW.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Benennung_PW.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Benennung_PW.Location = New System.Drawing.Point(624, 343)
        Me.lb_Benennung_PW.Name = "lb_Benennung_PW"
        Me.lb_Benennung_PW.Size = New System.Drawing.Size(26, 29)
        Me.lb_Benennung_PW.TabIndex = 116
        Me.lb_Benennung_PW.Text = "€"
        Me.lb_Benennung_PW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb_Aufgabe
        '
        Me.pb_Aufgabe.BackgroundImage = CType(resources.GetObject("pb_Aufgabe.BackgroundImage"), System.Drawing.Image)
        Me.pb_Aufgabe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Aufgabe.Location = New System.Drawing.Point(51, 273)
        Me.pb_Aufgabe.Name = "pb_Aufgabe"
        Me.pb_Aufgabe.Size = New System.Drawing.Size(621, 135)
        Me.pb_Aufgabe.TabIndex = 123
        Me.pb_Aufgabe.TabStop = False
        '
        'lb_Prozentwert
        '
        Me.lb_Prozentwert.AutoSize = True
        Me.lb_Prozentwert.BackColor = System.Drawing.Color.Transparent
        Me.lb_Prozentwert.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Prozentwert.ForeColor = System.Drawing.Color.White
        Me.lb_Prozentwert.Location = New System.Drawing.Point(470, 244)
        Me.lb_Prozentwert.Name = "lb_Prozentwert"
        Me.lb_Prozentwert.Size = New System.Drawing.Size(146, 23)
        Me.lb_Prozentwert.TabIndex = 119
        Me.lb_Prozentwert.Text = "JZ = Jahreszinsen"
        '
        'lb_Grundwert
        '
        Me.lb_Grundwert.AutoSize = True
        Me.lb_Grundwert.BackColor = System.Drawing.Color.Transparent
        Me.lb_Grundwert.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Grundwert.ForeColor = System.Drawing.Color.White
        Me.lb_Grundwert.Location = New System.Drawing.Point(124, 244)
        Me.lb_Grundwert.Name = "lb_Grundwert"
        Me.lb_Grundwert.Size = New System.Drawing.Size(90, 23)
        Me.lb_Grundwert.TabIndex = 117
        Me.lb_Grundwert.Text = "K = Kapital"
        '
        'lb_Prozentsatz
        '
        Me.lb_Prozentsatz.AutoSize = True
        Me.lb_Prozentsatz.BackColor = System.Drawing.Color.Transparent
        Me.lb_Prozentsatz.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Prozentsatz.ForeColor = System.Drawing.Color.White
        Me.lb_Prozentsatz.Location = New System.Drawing.Point(318, 244)
        Me.lb_Prozentsatz.Name = "lb_Prozentsatz"
        Me.lb_Prozentsatz.Size = New System.Drawing.Size(113, 23)
        Me.lb_Prozentsatz.TabIndex = 115
        Me.lb_Prozentsatz.Text = "p% = Zinssatz"
        '
        'lb_Aufforderung
        '
        Me.lb_Aufforderung.BackColor = System.Drawing.Color.White
        Me.lb_Aufforderung.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Aufforderung.ForeColor = System.Drawing.Color.Black
        Me.lb_Aufforderung.Location = New System.Drawing.Point(83, 153)
        Me.lb_Aufforderung.Name = "lb_Aufforderung"
        Me.lb_Aufforderung.Size = New System.Drawing.Size(549, 65)
        Me.lb_Aufforderung.TabIndex = 98
        Me.lb_Aufforderung.Text = "Aufforderung"
        Me.lb_Aufforderung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Zeitanzeige
        '
        Me.lb_Zeitanzeige.AutoSize = True
        Me.lb_Zeitanzeige.BackColor = System.Drawing.Color.Transparent
        Me.lb_Zeitanzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Zeitanzeige.Location = New System.Drawing.Point(53, 15)
        Me.lb_Zeitanzeige.Name = "lb_Zeitanzeige"
        Me.lb_Zeitanzeige.Size = New System.Drawing.Size(36, 20)
        Me.lb_Zeitanzeige.TabIndex = 110
        Me.lb_Zeitanzeige.Text = "Zeit"
        '
        'lb_Prof3
        '
        Me.lb_Prof3.BackColor = System.Drawing.Color.Transparent
        Me.lb_Prof3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Prof3.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Prof3.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Prof3.Location = New System.Drawing.Point(516, 92)
        Me.lb_Prof3.Name = "lb_Prof3"
        Me.lb_Prof3.Size = New System.Drawing.Size(210, 28)
        Me.lb_Prof3.TabIndex = 107
        Me.lb_Prof3.Text = "Prof 3"
        Me.lb_Prof3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lb_Prof3.Visible = False
        '
        'lb_Prof2
        '
        Me.lb_Prof2.BackColor = System.Drawing.Color.Transparent
        Me.lb_Prof2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Prof2.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Prof2.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Prof2.Location = New System.Drawing.Point(285, 92)
        Me.lb_Prof2.Name = "lb_Prof2"
        Me.lb_Prof2.Size = New System.Drawing.Size(210, 28)
        Me.lb_Prof2.TabIndex = 106
        Me.lb_Prof2.Text = "Prof 2"
        Me.lb_Prof2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lb_Prof2.Visible = False
        '
        'lb_Prof1
        '
        Me.lb_Prof1.BackColor = System.Drawing.Color.Transparent
        Me.lb_Prof1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_Prof1.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Prof1.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Prof1.Location = New System.Drawing.Point(53, 92)
        Me.lb_Prof1.Name = "lb_Prof1"
        Me.lb_Prof1.Size = New System.Drawing.Size(210, 28)
        Me.lb_Prof1.TabIndex = 105
        Me.lb_Prof1.Text = "Prof 1"
        Me.lb_Prof1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Noch_im_Rennen
        '
        Me.Noch_im_Rennen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Noch_im_Rennen.BackColor = System.Drawing.Color.Transparent
        Me.Noch_im_Rennen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Noch_im_Rennen.Font = New System.Drawing.Font("Comic Sans MS", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Noch_im_Rennen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Noch_im_Rennen.Location = New System.Drawing.Point(40, 52)
        Me.Noch_im_Rennen.Name = "Noch_im_Rennen"
        Me.Noch_im_Rennen.Size = New System.Drawing.Size(222, 28)
        Me.Noch_im_Rennen.TabIndex = 101
        Me.Noch_im_Rennen.Text = "Noch im Rennen:"
        Me.Noch_im_Rennen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_Eingabe
        '
        Me.lb_Eingabe.AutoSize = True
        Me.lb_Eingabe.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Eingabe.Location = New System.Drawing.Point(33, 508)
        Me.lb_Eingabe.Name = "lb_Eingabe"
        Me.lb_Eingabe.Size = New System.Drawing.Size(169, 19)
        Me.lb_Eingabe.TabIndex = 97
        Me.lb_Eingabe.Text = "Bitte Ergebnis eingeben!"
        '
        'bn_Loesung
        '
        Me.bn_Loesung.AutoSize = True
        Me.bn_Loesung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Loesung.Location = New System.Drawing.Point(368, 503)
        Me.bn_Loesung.Name = "bn_Loesung"
        Me.bn_Loesung.Size = New System.Drawing.Size(47, 34)
        Me.bn_Loesung.TabIndex = 96
        Me.bn_Loesung.Text = "OK"
        Me.bn_Loesung.UseVisualStyleBackColor = True
        '
        'bn_Auswertung
        '
        Me.bn_Auswertung.AutoSize = True
        Me.bn_Auswertung.BackColor = System.Drawing.Color.Yellow
        Me.bn_Auswertung.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Auswertung.Location = New System.Drawing.Point(513, 503)
        Me.bn_Auswertung.Name = "bn_Auswertung"
        Me.bn_Auswertung.Size = New System.Drawing.Size(171, 34)
        Me.bn_Auswertung.TabIndex = 111
        Me.bn_Auswertung.Text = "Auswertung"
        Me.bn_Auswertung.UseVisualStyleBackColor = False
        Me.bn_Auswertung.Visible = False
        '
        'bn_Naechster_Spieler
        '
        Me.bn_Naechster_Spieler.AutoSize = True
        Me.bn_Naechster_Spieler.BackColor = System.Drawing.Color.Yellow
        Me.bn_Naechster_Spieler.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Naechster_Spieler.ForeColor = System.Drawing.Color.Black
        Me.bn_Naechster_Spieler.Location = New System.Drawing.Point(577, 503)
        Me.bn_Naechster_Spieler.Name = "bn_Naechster_Spieler"
        Me.bn_Naechster_Spieler.Size = New System.Drawing.Size(95, 34)
        Me.bn_Naechster_Spieler.TabIndex = 102
        Me.bn_Naechster_Spieler.Text = "Weiter"
        Me.bn_Naechster_Spieler.UseVisualStyleBackColor = False
        Me.bn_Naechster_Spieler.Visible = False
        '
        'bn_Naechste_A
        '
        Me.bn_Naechste_A.AutoSize = True
        Me.bn_Naechste_A.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Naechste_A.Location = New System.Drawing.Point(513, 503)
        Me.bn_Naechste_A.Name = "bn_Naechste_A"
        Me.bn_Naechste_A.Size = New System.Drawing.Size(171, 34)
        Me.bn_Naechste_A.TabIndex = 99
        Me.bn_Naechste_A.Text = "Nächste Aufgabe"
        Me.bn_Naechste_A.UseVisualStyleBackColor = True
        Me.bn_Naechste_A.Visible = False
        '
        'pb_Aufforderung
        '
        Me.pb_Aufforderung.BackgroundImage = CType(resources.GetObject("pb_Aufforderung.BackgroundImage"), System.Drawing.Image)
        Me.pb_Aufforderung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Aufforderung.Location = New System.Drawing.Point(51, 131)
        Me.pb_Aufforderung.Name = "pb_Aufforderung"
        Me.pb_Aufforderung.Size = New System.Drawing.Size(639, 109)
        Me.pb_Aufforderung.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Aufforderung.TabIndex = 103
        Me.pb_Aufforderung.TabStop = False
        '
        'lb_Geloeste_Aufgaben
        '
        Me.lb_Geloeste_Aufgaben.BackColor = System.Drawing.Color.Transparent
        Me.lb_Geloeste_Aufgaben.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Geloeste_Aufgaben.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Geloeste_Aufgaben.Location = New System.Drawing.Point(52, 453)
        Me.lb_Geloeste_Aufgaben.Name = "lb_Geloeste_Aufgaben"
        Me.lb_Geloeste_Aufgaben.Size = New System.Drawing.Size(500, 32)
        Me.lb_Geloeste_Aufgaben.TabIndex = 100
        Me.lb_Geloeste_Aufgaben.Text = "Gelöste Aufgaben"
        Me.lb_Geloeste_Aufgaben.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bn_Hilfe
        '
        Me.bn_Hilfe.Font = New System.Drawing.Font("Comic Sans MS", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Hilfe.Location = New System.Drawing.Point(598, 503)
        Me.bn_Hilfe.Name = "bn_Hilfe"
        Me.bn_Hilfe.Size = New System.Drawing.Size(73, 34)
        Me.bn_Hilfe.TabIndex = 113
        Me.bn_Hilfe.Text = "Hilfe"
        Me.bn_Hilfe.UseVisualStyleBackColor = True
        '
        'pb_Hinweis
        '
        Me.pb_Hinweis.BackgroundImage = CType(resources.GetObject("pb_Hinweis.BackgroundImage"), System.Drawing.Image)
        Me.pb_Hinweis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Hinweis.Location = New System.Drawing.Point(677, 138)
        Me.pb_Hinweis.Name = "pb_Hinweis"
        Me.pb_Hinweis.Size = New System.Drawing.Size(113, 428)
        Me.pb_Hinweis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Hinweis.TabIndex = 104
        Me.pb_Hinweis.TabStop = False
        '
        'pb_Auswertung
        '
        Me.pb_Auswertung.Image = CType(resources.GetObject("pb_Auswertung.Image"), System.Drawing.Image)
        Me.pb_Auswertung.Location = New System.Drawing.Point(149, 245)
        Me.pb_Auswertung.Name = "pb_Auswertung"
        Me.pb_Auswertung.Size = New System.Drawing.Size(420, 211)
        Me.pb_Auswertung.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Auswertung.TabIndex = 112
        Me.pb_Auswertung.TabStop = False
        Me.pb_Auswertung.Visible = False
        '
        'tb_Zeit
        '
        Me.tb_Zeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tb_Zeit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Zeit.Font = New System.Drawing.Font("Comic Sans MS", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Zeit.ForeColor = System.Drawing.Color.White
        Me.tb_Zeit.HideSelection = False
        Me.tb_Zeit.Location = New System.Drawing.Point(137, 410)
        Me.tb_Zeit.MaxLength = 3
        Me.tb_Zeit.Name = "tb_Zeit"
        Me.tb_Zeit.Size = New System.Drawing.Size(71, 33)
        Me.tb_Zeit.TabIndex = 124
        Me.tb_Zeit.Text = "11,5"
        Me.tb_Zeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tb_Zinsen
        '
        Me.tb_Zinsen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tb_Zinsen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Zinsen.Font = New System.Drawing.Font("Comic Sans MS", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Zinsen.ForeColor = System.Drawing.Color.White
        Me.tb_Zinsen.HideSelection = False
        Me.tb_Zinsen.Location = New System.Drawing.Point(459, 410)
        Me.tb_Zinsen.MaxLength = 9
        Me.tb_Zinsen.Name = "tb_Zinsen"
        Me.tb_Zinsen.Size = New System.Drawing.Size(152, 33)
        Me.tb_Zinsen.TabIndex = 125
        Me.tb_Zinsen.Text = "12,5"
        Me.tb_Zinsen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_Zeit
        '
        Me.lb_Zeit.AutoSize = True
        Me.lb_Zeit.BackColor = System.Drawing.Color.Transparent
        Me.lb_Zeit.Font = New System.Drawing.Font("Comic Sans MS", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Zeit.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Zeit.Location = New System.Drawing.Point(50, 410)
        Me.lb_Zeit.Name = "lb_Zeit"
        Me.lb_Zeit.Size = New System.Drawing.Size(67, 31)
        Me.lb_Zeit.TabIndex = 126
        Me.lb_Zeit.Text = "Zeit:"
        '
        'lb_Benennung_Zeit
        '
        Me.lb_Benennung_Zeit.AutoSize = True
        Me.lb_Benennung_Zeit.BackColor = System.Drawing.Color.Transparent
        Me.lb_Benennung_Zeit.Font = New System.Drawing.Font("Comic Sans MS", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Benennung_Zeit.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Benennung_Zeit.Location = New System.Drawing.Point(218, 410)
        Me.lb_Benennung_Zeit.Name = "lb_Benennung_Zeit"
        Me.lb_Benennung_Zeit.Size = New System.Drawing.Size(93, 31)
        Me.lb_Benennung_Zeit.TabIndex = 127
        Me.lb_Benennung_Zeit.Text = "Monate"
        '
        'lb_Zinsen
        '
        Me.lb_Zinsen.AutoSize = True
        Me.lb_Zinsen.BackColor = System.Drawing.Color.Transparent
        Me.lb_Zinsen.Font = New System.Drawing.Font("Comic Sans MS", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Zinsen.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Zinsen.Location = New System.Drawing.Point(339, 410)
        Me.lb_Zinsen.Name = "lb_Zinsen"
        Me.lb_Zinsen.Size = New System.Drawing.Size(92, 31)
        Me.lb_Zinsen.TabIndex = 128
        Me.lb_Zinsen.Text = "Zinsen:"
        '
        'lb_Benennung_Zinsen
        '
        Me.lb_Benennung_Zinsen.AutoSize = True
        Me.lb_Benennung_Zinsen.BackColor = System.Drawing.Color.Transparent
        Me.lb_Benennung_Zinsen.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Benennung_Zinsen.ForeColor = System.Drawing.Color.Yellow
        Me.lb_Benennung_Zinsen.Location = New System.Drawing.Point(624, 410)
        Me.lb_Benennung_Zinsen.Name = "lb_Benennung_Zinsen"
        Me.lb_Benennung_Zinsen.Size = New System.Drawing.Size(26, 29)
        Me.lb_Benennung_Zinsen.TabIndex = 129
        Me.lb_Benennung_Zinsen.Text = "€"
        Me.lb_Benennung_Zinsen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_Antwort
        '
        Me.tb_Antwort.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tb_Antwort.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Antwort.Font = New System.Drawing.Font("Comic Sans MS", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Antwort.ForeColor = System.Drawing.Color.White
        Me.tb_Antwort.Location = New System.Drawing.Point(167, 410)
        Me.tb_Antwort.MaxLength = 10
        Me.tb_Antwort.Name = "tb_Antwort"
        Me.tb_Antwort.Size = New System.Drawing.Size(165, 33)
        Me.tb_Antwort.TabIndex = 133
        Me.tb_Antwort.Text = "1661,85"
        Me.tb_Antwort.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb_Antwort.Visible = False
        '
        'lb_Benennung
        '
        Me.lb_Benennung.AutoSize = True
        Me.lb_Benennung.BackColor = System.Drawing.Color.Transparent
        Me.lb_Benennung.Font = New System.Drawing.Font("Comic Sans MS", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Benennung.ForeColor = System.Drawing.Color.White
        Me.lb_Benennung.Location = New System.Drawing.Point(343, 410)
        Me.lb_Benennung.Name = "lb_Benennung"
        Me.lb_Benennung.Size = New System.Drawing.Size(28, 31)
        Me.lb_Benennung.TabIndex = 132
        Me.lb_Benennung.Text = "€"
        Me.lb_Benennung.Visible = False
        '
        'lb_Antwort
        '
        Me.lb_Antwort.AutoSize = True
        Me.lb_Antwort.BackColor = System.Drawing.Color.Transparent
        Me.lb_Antwort.Font = New System.Drawing.Font("Comic Sans MS", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Antwort.ForeColor = System.Drawing.Color.White
        Me.lb_Antwort.Location = New System.Drawing.Point(47, 410)
        Me.lb_Antwort.Name = "lb_Antwort"
        Me.lb_Antwort.Size = New System.Drawing.Size(109, 31)
        Me.lb_Antwort.TabIndex = 131
        Me.lb_Antwort.Text = "Antwort:"
        Me.lb_Antwort.Visible = False
        '
        'lb_Aufgabe
        '
        Me.lb_Aufgabe.BackColor = System.Drawing.Color.Transparent
        Me.lb_Aufgabe.Font = New System.Drawing.Font("Comic Sans MS", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Aufgabe.ForeColor = System.Drawing.Color.White
        Me.lb_Aufgabe.Location = New System.Drawing.Point(49, 239)
        Me.lb_Aufgabe.Name = "lb_Aufgabe"
        Me.lb_Aufgabe.Size = New System.Drawing.Size(631, 168)
        Me.lb_Aufgabe.TabIndex = 130
        Me.lb_Aufgabe.Text = "Die Zaster-und Monetenbank macht ein Angebot: Jede Kreditsumme zu einem Zinssatz v" &
    "on 7,5 %. Wie viele Zinsen fallen für 34562,66 € an, die nach 234Tagen zurückgez" &
    "ahlt werden?"
        Me.lb_Aufgabe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lb_Aufgabe.Visible = False
        '
        'lb_Zeitangabe
        '
        Me.lb_Zeitangabe.AutoSize = True
        Me.lb_Zeitangabe.BackColor = System.Drawing.Color.Transparent
        Me.lb_Zeitangabe.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Zeitangabe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lb_Zeitangabe.Location = New System.Drawing.Point(531, 463)
        Me.lb_Zeitangabe.Name = "lb_Zeitangabe"
        Me.lb_Zeitangabe.Size = New System.Drawing.Size(115, 17)
        Me.lb_Zeitangabe.TabIndex = 134
        Me.lb_Zeitangabe.Text = "Zinsjahr: 365 Tage"
        '
        'pb_Anzeige_Sp
        '
        Me.pb_Anzeige_Sp.Image = CType(resources.GetObject("pb_Anzeige_Sp.Image"), System.Drawing.Image)
        Me.pb_Anzeige_Sp.Location = New System.Drawing.Point(740, 0)
        Me.pb_Anzeige_Sp.Name = "pb_Anzeige_Sp"
        Me.pb_Anzeige_Sp.Size = New System.Drawing.Size(50, 50)
        Me.pb_Anzeige_Sp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Anzeige_Sp.TabIndex = 159
        Me.pb_Anzeige_Sp.TabStop = False
        Me.pb_Anzeige_Sp.Visible = False
        '
        'gb_Ende
        '
        Me.gb_Ende.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gb_Ende.Controls.Add(Me.bn_Schluss)
        Me.gb_Ende.Controls.Add(Me.rb_nein)
        Me.gb_Ende.Controls.Add(Me.rb_ja)
        Me.gb_Ende.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Ende.ForeColor = System.Drawing.Color.Black
        Me.gb_Ende.Location = New System.Drawing.Point(369, 392)
        Me.gb_Ende.Name = "gb_Ende"
        Me.gb_Ende.Size = New System.Drawing.Size(183, 95)
        Me.gb_Ende.TabIndex = 162
        Me.gb_Ende.TabStop = False
        Me.gb_Ende.Text = "Wirklich beenden?"
        Me.gb_Ende.Visible = False
        '
        'bn_Schluss
        '
        Me.bn_Schluss.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bn_Schluss.Location = New System.Drawing.Point(93, 24)
        Me.bn_Schluss.Name = "bn_Schluss"
        Me.bn_Schluss.Size = New System.Drawing.Size(72, 62)
        Me.bn_Schluss.TabIndex = 2
        Me.bn_Schluss.Text = "OK"
        Me.bn_Schluss.UseVisualStyleBackColor = False
        '
        'rb_nein
        '
        Me.rb_nein.AutoSize = True
        Me.rb_nein.Checked = True
        Me.rb_nein.Location = New System.Drawing.Point(16, 58)
        Me.rb_nein.Name = "rb_nein"
        Me.rb_nein.Size = New System.Drawing.Size(56, 22)
        Me.rb_nein.TabIndex = 1
        Me.rb_nein.TabStop = True
        Me.rb_nein.Text = "Nein"
        Me.rb_nein.UseVisualStyleBackColor = True
        '
        'rb_ja
        '
        Me.rb_ja.AutoSize = True
        Me.rb_ja.Location = New System.Drawing.Point(16, 27)
        Me.rb_ja.Name = "rb_ja"
        Me.rb_ja.Size = New System.Drawing.Size(42, 22)
        Me.rb_ja.TabIndex = 0
        Me.rb_ja.Text = "Ja"
        Me.rb_ja.UseVisualStyleBackColor = True
        '
        'bn_Ende
        '
        Me.bn_Ende.AutoSize = True
        Me.bn_Ende.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Ende.Location = New System.Drawing.Point(418, 503)
        Me.bn_Ende.Name = "bn_Ende"
        Me.bn_Ende.Size = New System.Drawing.Size(93, 34)
        Me.bn_Ende.TabIndex = 161
        Me.bn_Ende.Text = "Abbruch"
        Me.bn_Ende.UseVisualStyleBackColor = True
        '
        'bn_Programmhilfe
        '
        Me.bn_Programmhilfe.AutoSize = True
        Me.bn_Programmhilfe.BackColor = System.Drawing.Color.Gold
        Me.bn_Programmhilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Programmhilfe.Location = New System.Drawing.Point(363, 51)
        Me.bn_Programmhilfe.Name = "bn_Programmhilfe"
        Me.bn_Programmhilfe.Size = New System.Drawing.Size(50, 34)
        Me.bn_Programmhilfe.TabIndex = 160
        Me.bn_Programmhilfe.Text = "  ?  "
        Me.bn_Programmhilfe.UseVisualStyleBackColor = False
        '
        'Rechenblatt_Z
        '
        Me.AcceptButton = Me.bn_Loesung
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(790, 566)
        Me.Controls.Add(Me.gb_Ende)
        Me.Controls.Add(Me.bn_Ende)
        Me.Controls.Add(Me.bn_Programmhilfe)
        Me.Controls.Add(Me.pb_Anzeige_Sp)
        Me.Controls.Add(Me.lb_Zeitangabe)
        Me.Controls.Add(Me.lb_Benennung)
        Me.Controls.Add(Me.lb_Benennung_Zinsen)
        Me.Controls.Add(Me.lb_Zinsen)
        Me.Controls.Add(Me.lb_Benennung_Zeit)
        Me.Controls.Add(Me.lb_Zeit)
        Me.Controls.Add(Me.tb_Zinsen)
        Me.Controls.Add(Me.tb_Zeit)
        Me.Controls.Add(Me.tb_Prozentsatz)
        Me.Controls.Add(Me.lb_Benennung_PS)
        Me.Controls.Add(Me.tb_Grundwert)
        Me.Controls.Add(Me.lb_Benennung_G)
        Me.Controls.Add(Me.tb_Prozentwert)
        Me.Controls.Add(Me.lb_Benennung_PW)
        Me.Controls.Add(Me.pb_Aufgabe)
        Me.Controls.Add(Me.lb_Prozentwert)
        Me.Controls.Add(Me.lb_Grundwert)
        Me.Controls.Add(Me.lb_Prozentsatz)
        Me.Controls.Add(Me.lb_Aufforderung)
        Me.Controls.Add(Me.lb_Zeitanzeige)
        Me.Controls.Add(Me.lb_Prof3)
        Me.Controls.Add(Me.lb_Prof2)
        Me.Controls.Add(Me.lb_Prof1)
        Me.Controls.Add(Me.Noch_im_Rennen)
        Me.Controls.Add(Me.lb_Eingabe)
        Me.Controls.Add(Me.bn_Loesung)
        Me.Controls.Add(Me.bn_Auswertung)
        Me.Controls.Add(Me.bn_Naechster_Spieler)
        Me.Controls.Add(Me.bn_Naechste_A)
        Me.Controls.Add(Me.pb_Aufforderung)
        Me.Controls.Add(Me.lb_Geloeste_Aufgaben)
        Me.Controls.Add(Me.bn_Hilfe)
        Me.Controls.Add(Me.pb_Hinweis)
        Me.Controls.Add(Me.lb_Antwort)
        Me.Controls.Add(Me.tb_Antwort)
        Me.Controls.Add(Me.pb_Auswertung)
        Me.Controls.Add(Me.lb_Aufgabe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Rechenblatt_Z"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mathematik/Grundlagen: Zinsrechnung / Übungen"
        CType(Me.pb_Aufgabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Aufforderung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Hinweis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Auswertung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Anzeige_Sp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_Ende.ResumeLayout(False)
        Me.gb_Ende.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_Prozentsatz As System.Windows.Forms.TextBox
    Friend WithEvents lb_Benennung_PS As System.Windows.Forms.Label
    Friend WithEvents tb_Grundwert As System.Windows.Forms.TextBox
    Friend WithEvents lb_Benennung_G As System.Windows.Forms.Label
    Friend WithEvents tb_Prozentwert As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lb_Benennung_PW As System.Windows.Forms.Label
    Friend WithEvents pb_Aufgabe As System.Windows.Forms.PictureBox
    Friend WithEvents lb_Prozentwert As System.Windows.Forms.Label
    Friend WithEvents lb_Grundwert As System.Windows.Forms.Label
    Friend WithEvents lb_Prozentsatz As System.Windows.Forms.Label
    Friend WithEvents lb_Aufforderung As System.Windows.Forms.Label
    Friend WithEvents lb_Zeitanzeige As System.Windows.Forms.Label
    Friend WithEvents lb_Prof3 As System.Windows.Forms.Label
    Friend WithEvents lb_Prof2 As System.Windows.Forms.Label
    Friend WithEvents lb_Prof1 As System.Windows.Forms.Label
    Friend WithEvents Noch_im_Rennen As System.Windows.Forms.Label
    Friend WithEvents lb_Eingabe As System.Windows.Forms.Label
    Friend WithEvents bn_Loesung As System.Windows.Forms.Button
    Friend WithEvents bn_Auswertung As System.Windows.Forms.Button
    Friend WithEvents bn_Naechster_Spieler As System.Windows.Forms.Button
    Friend WithEvents bn_Naechste_A As System.Windows.Forms.Button
    Friend WithEvents pb_Aufforderung As System.Windows.Forms.PictureBox
    Friend WithEvents lb_Geloeste_Aufgaben As System.Windows.Forms.Label
    Friend WithEvents bn_Hilfe As System.Windows.Forms.Button
    Friend WithEvents pb_Hinweis As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Auswertung As System.Windows.Forms.PictureBox
    Friend WithEvents tb_Zeit As System.Windows.Forms.TextBox
    Friend WithEvents tb_Zinsen As System.Windows.Forms.TextBox
    Friend WithEvents lb_Zeit As System.Windows.Forms.Label
    Friend WithEvents lb_Benennung_Zeit As System.Windows.Forms.Label
    Friend WithEvents lb_Zinsen As System.Windows.Forms.Label
    Friend WithEvents lb_Benennung_Zinsen As System.Windows.Forms.Label
    Friend WithEvents tb_Antwort As System.Windows.Forms.TextBox
    Friend WithEvents lb_Benennung As System.Windows.Forms.Label
    Friend WithEvents lb_Antwort As System.Windows.Forms.Label
    Friend WithEvents lb_Aufgabe As System.Windows.Forms.Label
    Friend WithEvents lb_Zeitangabe As System.Windows.Forms.Label
    Friend WithEvents pb_Anzeige_Sp As System.Windows.Forms.PictureBox
    Friend WithEvents gb_Ende As System.Windows.Forms.GroupBox
    Friend WithEvents bn_Schluss As System.Windows.Forms.Button
    Friend WithEvents rb_nein As System.Windows.Forms.RadioButton
    Friend WithEvents rb_ja As System.Windows.Forms.RadioButton
    Friend WithEvents bn_Ende As System.Windows.Forms.Button
    Friend WithEvents bn_Programmhilfe As System.Windows.Forms.Button

End Class
