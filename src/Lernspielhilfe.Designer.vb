<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lernspielhilfe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lernspielhilfe))
        Me.cb_Inhalt = New System.Windows.Forms.ComboBox
        Me.gb_Inhalt = New System.Windows.Forms.GroupBox
        Me.bn_vor = New System.Windows.Forms.Button
        Me.bn_zurueck = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.pb_Hilfe = New System.Windows.Forms.PictureBox
        Me.bn_Drucken = New System.Windows.Forms.Button
        Me.bn_Ende = New System.Windows.Forms.Button
        Me.Hilfe_drucken = New System.Drawing.Printing.PrintDocument
        Me.PD_Dialog = New System.Windows.Forms.PrintDialog
        Me.gb_Inhalt.SuspendLayout()
        CType(Me.pb_Hilfe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cb_Inhalt
        '
        Me.cb_Inhalt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cb_Inhalt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb_Inhalt.BackColor = System.Drawing.Color.White
        Me.cb_Inhalt.DropDownWidth = 300
        Me.cb_Inhalt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_Inhalt.FormattingEnabled = True
        Me.cb_Inhalt.Items.AddRange(New Object() {"Startfenster", "Lernspiel-Prozent-Zins", "Lernspiel-Prozent", "Lernspiel-Zins", "Übungsmodus", "Einstellungen", "Anzahl der Lernwilligen", "Arbeitsblatt drucken", "Arbeitsblatt drucken-Übungen", "Arbeitsblatt drucken-Titel", "Arbeitsblatt drucken-Auswertung", "Level einstellen", "Grundeinstellungen", "Grundeinstellungen-Prozent-Zins", "Info", "Über das Lernspiel", "Weitere Produkte", "Hilfe", "Beenden", "Übungen-Prozentrechnen", "Übungen-Hilfe", "Übungen-Zinsrechnen", "Übungen-Hilfe_1", "Übungen-beendet", "Auswertungsfenster", "Auswertung-drucken", "Auswertung-Übung", "Auswertung-Test", "Würfelspiel", "Würfelspiel Spielverlauf"})
        Me.cb_Inhalt.Location = New System.Drawing.Point(4, 120)
        Me.cb_Inhalt.MaxDropDownItems = 30
        Me.cb_Inhalt.Name = "cb_Inhalt"
        Me.cb_Inhalt.Size = New System.Drawing.Size(178, 21)
        Me.cb_Inhalt.TabIndex = 1
        Me.cb_Inhalt.Text = "Begriff"
        '
        'gb_Inhalt
        '
        Me.gb_Inhalt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gb_Inhalt.Controls.Add(Me.bn_vor)
        Me.gb_Inhalt.Controls.Add(Me.bn_zurueck)
        Me.gb_Inhalt.Controls.Add(Me.Label1)
        Me.gb_Inhalt.Controls.Add(Me.cb_Inhalt)
        Me.gb_Inhalt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gb_Inhalt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb_Inhalt.ForeColor = System.Drawing.Color.Black
        Me.gb_Inhalt.Location = New System.Drawing.Point(0, 0)
        Me.gb_Inhalt.Name = "gb_Inhalt"
        Me.gb_Inhalt.Size = New System.Drawing.Size(188, 633)
        Me.gb_Inhalt.TabIndex = 2
        Me.gb_Inhalt.TabStop = False
        Me.gb_Inhalt.Text = "Hilfethemen"
        '
        'bn_vor
        '
        Me.bn_vor.BackColor = System.Drawing.Color.Silver
        Me.bn_vor.BackgroundImage = CType(resources.GetObject("bn_vor.BackgroundImage"), System.Drawing.Image)
        Me.bn_vor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bn_vor.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_vor.Location = New System.Drawing.Point(96, 23)
        Me.bn_vor.Name = "bn_vor"
        Me.bn_vor.Size = New System.Drawing.Size(88, 30)
        Me.bn_vor.TabIndex = 5
        Me.bn_vor.UseVisualStyleBackColor = False
        '
        'bn_zurueck
        '
        Me.bn_zurueck.BackColor = System.Drawing.Color.Silver
        Me.bn_zurueck.BackgroundImage = CType(resources.GetObject("bn_zurueck.BackgroundImage"), System.Drawing.Image)
        Me.bn_zurueck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bn_zurueck.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_zurueck.Location = New System.Drawing.Point(4, 23)
        Me.bn_zurueck.Name = "bn_zurueck"
        Me.bn_zurueck.Size = New System.Drawing.Size(88, 30)
        Me.bn_zurueck.TabIndex = 4
        Me.bn_zurueck.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(5, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 50)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Bitte Begriff eingeben" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oder auf den Pfeil klicken."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb_Hilfe
        '
        Me.pb_Hilfe.BackColor = System.Drawing.Color.White
        Me.pb_Hilfe.BackgroundImage = CType(resources.GetObject("pb_Hilfe.BackgroundImage"), System.Drawing.Image)
        Me.pb_Hilfe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_Hilfe.Location = New System.Drawing.Point(189, 0)
        Me.pb_Hilfe.Name = "pb_Hilfe"
        Me.pb_Hilfe.Size = New System.Drawing.Size(555, 681)
        Me.pb_Hilfe.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Hilfe.TabIndex = 0
        Me.pb_Hilfe.TabStop = False
        '
        'bn_Drucken
        '
        Me.bn_Drucken.BackColor = System.Drawing.Color.Silver
        Me.bn_Drucken.Font = New System.Drawing.Font("Comic Sans MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Drucken.Location = New System.Drawing.Point(95, 635)
        Me.bn_Drucken.Name = "bn_Drucken"
        Me.bn_Drucken.Size = New System.Drawing.Size(93, 47)
        Me.bn_Drucken.TabIndex = 6
        Me.bn_Drucken.Text = "Hilfe drucken"
        Me.bn_Drucken.UseVisualStyleBackColor = False
        '
        'bn_Ende
        '
        Me.bn_Ende.BackColor = System.Drawing.Color.Silver
        Me.bn_Ende.Font = New System.Drawing.Font("Comic Sans MS", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bn_Ende.Location = New System.Drawing.Point(1, 635)
        Me.bn_Ende.Name = "bn_Ende"
        Me.bn_Ende.Size = New System.Drawing.Size(93, 47)
        Me.bn_Ende.TabIndex = 5
        Me.bn_Ende.Text = "Hilfe beenden"
        Me.bn_Ende.UseVisualStyleBackColor = False
        '
        'Hilfe_drucken
        '
        Me.Hilfe_drucken.DocumentName = "Hilfe"
        '
        'PD_Dialog
        '
        Me.PD_Dialog.Document = Me.Hilfe_drucken
        Me.PD_Dialog.UseEXDialog = True
        '
        'Lernspielhilfe
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(767, 687)
        Me.Controls.Add(Me.bn_Drucken)
        Me.Controls.Add(Me.bn_Ende)
        Me.Controls.Add(Me.gb_Inhalt)
        Me.Controls.Add(Me.pb_Hilfe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Lernspielhilfe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Hilfe zum Lernprogramm ""Prozent- und Zinsrechnung"""
        Me.TopMost = True
        Me.gb_Inhalt.ResumeLayout(False)
        CType(Me.pb_Hilfe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pb_Hilfe As System.Windows.Forms.PictureBox
    Friend WithEvents cb_Inhalt As System.Windows.Forms.ComboBox
    Friend WithEvents gb_Inhalt As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bn_zurueck As System.Windows.Forms.Button
    Friend WithEvents bn_vor As System.Windows.Forms.Button
    Friend WithEvents bn_Drucken As System.Windows.Forms.Button
    Friend WithEvents bn_Ende As System.Windows.Forms.Button
    Friend WithEvents Hilfe_drucken As System.Drawing.Printing.PrintDocument
    Friend WithEvents PD_Dialog As System.Windows.Forms.PrintDialog
End Class
