' Drives the main menu of a percentage and interest learning game. At startup three timers play an
' intro in turn, and the last one resets the player-selection screen through restaurieren. Each
' settings label works as a toggle: it flips a shared flag, rewrites its own caption and checks
' the matching radio button, so the settings group box always shows the same state. Opening a
' dialog calls Menue_deaktivieren, which locks the menu while the group box is open. The timers
' share the counter Bildzaehler, and each one hands over with the counter set back to 1.
Option Strict Off
Option Explicit On

Partial Public Class Menue_PZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the player-selection screen back to its start state. The counter goes to 1, no players
    ''' are registered, every one of the twelve figure pictures is enabled again with a border, and
    ''' the captions and colours return to their defaults. The menu is left disabled, so it stays
    ''' locked until a player selection has been made.
    ''' </summary>
    Public Sub restaurieren()
        S_Zaehler = 1
        Menue_deaktivieren()
        Spielereingabe_unsichtbar()
        Eigene_Wahl = False
        AZ_Spieler = 0
        ' Both columns of rows 1 to 3 are cleared, one row for each possible player; row 0 is not
        ' touched.
        Spielerliste(1, 0) = ""
        Spielerliste(1, 1) = ""
        Spielerliste(2, 0) = ""
        Spielerliste(2, 1) = ""
        Spielerliste(3, 0) = ""
        Spielerliste(3, 1) = ""
        gewaehlt = 1

        pb_m_1.BorderStyle = BorderStyle.FixedSingle
        pb_m_1.Enabled = True
        pb_m_2.BorderStyle = BorderStyle.FixedSingle
        pb_m_2.Enabled = True
        pb_m_3.BorderStyle = BorderStyle.FixedSingle
        pb_m_3.Enabled = True
        pb_m_4.BorderStyle = BorderStyle.FixedSingle
        pb_m_4.Enabled = True
        pb_m_5.BorderStyle = BorderStyle.FixedSingle
        pb_m_5.Enabled = True
        pb_m_6.BorderStyle = BorderStyle.FixedSingle
        pb_m_6.Enabled = True

        pb_w_1.BorderStyle = BorderStyle.FixedSingle
        pb_w_1.Enabled = True
        pb_w_2.BorderStyle = BorderStyle.FixedSingle
        pb_w_2.Enabled = True
        pb_w_3.BorderStyle = BorderStyle.FixedSingle
        pb_w_3.Enabled = True
        pb_w_4.BorderStyle = BorderStyle.FixedSingle
        pb_w_4.Enabled = True
        pb_w_5.BorderStyle = BorderStyle.FixedSingle
        pb_w_5.Enabled = True
        pb_w_6.BorderStyle = BorderStyle.FixedSingle
        pb_w_6.Enabled = True

        ' The captions and colours are set unconditionally, so whatever a previous selection
        ' changed on these labels is undone.
        lb_m_1.Text = "Schlaumaus"
        lb_m_2.Text = "Mr. Big"
        lb_m_3.Text = "Mary Meister"
        lb_m_4.Text = "Einstein"
        lb_m_5.Text = "Susi Schlaukopf"
        lb_m_6.Text = "Harry Hirn"

        lb_w_1.Text = "Dr. Schlau"
        lb_w_2.Text = "Boss"
        lb_w_3.Text = "Gripsy"
        lb_w_4.Text = "Lara"
        lb_w_5.Text = "Willy Weißbart"
        lb_w_6.Text = "Chefin"

        lb_m_1.ForeColor = Color.Black
        lb_m_2.ForeColor = Color.Black
        lb_m_3.ForeColor = Color.Black
        lb_m_4.ForeColor = Color.Black
        lb_m_5.ForeColor = Color.Black
        lb_m_6.ForeColor = Color.Black

        lb_w_1.ForeColor = Color.Black
        lb_w_2.ForeColor = Color.Black
        lb_w_3.ForeColor = Color.Black
        lb_w_4.ForeColor = Color.Black
        lb_w_5.ForeColor = Color.Black
        lb_w_6.ForeColor = Color.Black

        gb_Spieler_Bild.Visible = True
        bn_Spielerzahl_Bild.Visible = True
        bn_Spielerzahl_Bild.Enabled = True
        ' With this as AcceptButton, pressing Enter confirms the player count.
        Me.AcceptButton = bn_Spielerzahl_Bild

    End Sub

    Private Sub HilfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem.Click
        ' The help opens on the topic given by Hilfekennung, which the load and each dialog set to
        ' their own page.
        Lernspielhilfe.Hilfekennung = Hilfekennung
        Lernspielhilfe.Show()
    End Sub

    ''' <summary>
    ''' Locks the same eleven controls that Menue_aktivieren unlocks: four menu items and the seven
    ''' settings labels. The help topic is left unchanged here.
    ''' </summary>
    Public Sub Menue_deaktivieren()
        LernspielToolStripMenuItem1.Enabled = False
        TestenToolStripMenuItem.Enabled = False
        EinstellungenToolStripMenuItem1.Enabled = False
        InfoToolStripMenuItem.Enabled = False

        lb_Kopfrechnen.Enabled = False
        lb_AZahl.Enabled = False
        lb_LoesungsV.Enabled = False
        lb_Musik.Enabled = False
        lb_Textaufgaben.Enabled = False
        lb_Wuerfelspiel.Enabled = False
        lb_Zinsjahr.Enabled = False

    End Sub

    Public Sub Menue_aktivieren()
        LernspielToolStripMenuItem1.Enabled = True
        TestenToolStripMenuItem.Enabled = True
        EinstellungenToolStripMenuItem1.Enabled = True
        InfoToolStripMenuItem.Enabled = True

        lb_Kopfrechnen.Enabled = True
        lb_AZahl.Enabled = True
        lb_LoesungsV.Enabled = True
        lb_Musik.Enabled = True
        lb_Textaufgaben.Enabled = True
        lb_Wuerfelspiel.Enabled = True
        lb_Zinsjahr.Enabled = True

        ' Re-enabling the menu always returns the help to its general page.
        Hilfekennung = 15
    End Sub

    ''' <summary>
    ''' Player 1 is always shown, and players 2 and 3 are hidden first so that a smaller AZ_Spieler
    ''' also clears older entries. Figures 4, 5 and 6 of Spielfiguren belong to players 1 to 3. For
    ''' example, with AZ_Spieler = 2 the heading is plural and two players are shown. With 0 or a
    ''' value above 3 no Case matches, so the heading keeps its old text.
    ''' </summary>
    Public Sub Mitspieler_anzeigen()
        lb_Wer_spielt.Visible = True

        pb_Spieler_1.Image = Spielfiguren(4)
        lb_Spieler_1.Text = Spielerliste(1, 0)
        pb_Spieler_1.Visible = True
        lb_Spieler_1.Visible = True

        pb_Spieler_2.Visible = False
        lb_Spieler_2.Visible = False

        pb_Spieler_3.Visible = False
        lb_Spieler_3.Visible = False

        Select Case AZ_Spieler
            Case 1
                lb_Wer_spielt.Text = "Es spielt jetzt:"
            Case 2
                lb_Wer_spielt.Text = "Es spielen jetzt:"
                pb_Spieler_2.Image = Spielfiguren(5)
                lb_Spieler_2.Text = Spielerliste(2, 0)
                pb_Spieler_2.Visible = True
                lb_Spieler_2.Visible = True

                pb_Spieler_3.Visible = False
                lb_Spieler_3.Visible = False

            Case 3
                lb_Wer_spielt.Text = "Es spielen jetzt:"
                pb_Spieler_2.Image = Spielfiguren(5)
                lb_Spieler_2.Text = Spielerliste(2, 0)
                pb_Spieler_3.Image = Spielfiguren(6)
                lb_Spieler_3.Text = Spielerliste(3, 0)

                pb_Spieler_2.Visible = True
                lb_Spieler_2.Visible = True
                pb_Spieler_3.Visible = True
                lb_Spieler_3.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Each click flips the flag, so two clicks bring it back to where it started. The radio button
    ''' keeps the settings group box in step with the label.
    ''' </summary>
    Private Sub lb_Kopfrechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Kopfrechnen.Click
        If Kopfrechnen = True Then
            Kopfrechnen = False
            rb_Kopfrechnen_nein.Checked = True
            lb_Kopfrechnen.Text = "Taschenrechner"
        Else
            Kopfrechnen = True
            lb_Kopfrechnen.Text = "Kopfrechnen"
            rb_Kopfrechnen_ja.Checked = True
        End If
    End Sub

    Private Sub lb_Zinsjahr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Zinsjahr.Click
        ' Any value other than 360 is treated as "not 360" and set to 360. So 360 becomes 365, and
        ' every other value, 365 included, becomes 360.
        If Tage_Zinsjahr = 360 Then
            Tage_Zinsjahr = 365
            rb_Zinsjahr_365.Checked = True
            lb_Zinsjahr.Text = "Zinsjahr: 365 Tage"
        Else
            Tage_Zinsjahr = 360
            lb_Zinsjahr.Text = "Zinsjahr: 360 Tage"
            rb_Zinsjahr_360.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The dice game can only be switched on when AZ_Spieler is above 1. Switching it on also turns
    ''' off test mode, the time limit and worksheet printing, because these must not run together
    ''' with it. Switching it off enables those menu items again. Image.FromFile throws if the
    ''' picture is missing under Pfad.
    ''' </summary>
    Private Sub lb_Wuerfelspiel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Wuerfelspiel.Click
        If Brettspiel = True Then
            TestenToolStripMenuItem.Enabled = True
            AufgabenDruckenToolStripMenuItem.Enabled = True

            ' When switching off, the board-game group stays enabled if several players are
            ' registered, so it can be switched on again later.
            If AZ_Spieler <= 1 Then
                gb_Brettspiel.Enabled = False
            End If
            rb_Brettspiel_nein.Checked = True
            Brettspiel = False

            lb_Wuerfelspiel.Image = Image.FromFile(Pfad & "/Bilder/Kein_Wuerfelspiel.jpg")
        Else
            ' For example, AZ_Spieler = 1 leads to the else branch: the game is forced off and the
            ' message explains why.
            If AZ_Spieler > 1 Then
                gb_Brettspiel.Enabled = True
                rb_Brettspiel_ja.Checked = True
                Brettspiel = True

                lb_Wuerfelspiel.Image = Image.FromFile(Pfad & "/Bilder/Wuerfelspiel.jpg")
                'Brettspiel darf nicht gemeinsam mit TestModus od. Arbeitsblatt drucken
                TestenToolStripMenuItem.Text = "Übungsmodus" 'verhindert, dass Continue als Testmodus läuft
                Zeitgrenze = False
                TestenToolStripMenuItem.Enabled = False
                AufgabenDruckenToolStripMenuItem.Enabled = False
                AufgabenDruckenToolStripMenuItem.Checked = False
                Arbeitsblatt_drucken = False 'verhindert, dass Continue als Arbeitsblatt generiert
                lb_Datei.Visible = False
            Else
                TestenToolStripMenuItem.Enabled = True
                AufgabenDruckenToolStripMenuItem.Enabled = True

                gb_Brettspiel.Enabled = False
                rb_Brettspiel_nein.Checked = True
                Brettspiel = False

                lb_Wuerfelspiel.Image = Image.FromFile(Pfad & "/Bilder/Kein_Wuerfelspiel.jpg")

                MessageBox.Show("Das Würfelspiel ist nur möglich, wenn mindestens 2 Spieler angemeldet sind")
            End If
        End If
    End Sub

    ''' <summary>
    ''' True means three attempts per task, False means one.
    ''' </summary>
    Private Sub lb_LoesungsV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_LoesungsV.Click
        If Aufgaben_wiederholen = True Then
            Aufgaben_wiederholen = False
            lb_LoesungsV.Text = "Lösungsversuche: 1"
            rb_1_Versuch.Checked = True
        Else
            rb_3_Versuche.Checked = True
            Aufgaben_wiederholen = True
            lb_LoesungsV.Text = "Lösungsversuche: 3"

        End If
    End Sub

    ''' <summary>
    ''' Opens the basic-settings group with the menu locked, and makes its OK button the one that
    ''' Enter triggers.
    ''' </summary>
    Private Sub lb_AZahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_AZahl.Click
        Menue_deaktivieren()
        gb_Grundeinstellungen.Visible = True
        Me.AcceptButton = bn_Grundeinstellungen_OK
    End Sub


    ''' <summary>
    ''' Switching speech off is always allowed. Switching it on is refused while worksheet printing
    ''' is on, or while the test menu item reads "Testmodus". Here the caption of that menu item is
    ''' the only test-mode flag that is checked.
    ''' </summary>
    Private Sub lb_Musik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Musik.Click
        If Musik = True Then
            lb_Musik.Text = "Sprache: aus"
            Musik = False
            rb_Sprache_nein.Checked = True
        Else
            If Arbeitsblatt_drucken = True Or TestenToolStripMenuItem.Text = "Testmodus" Then
                rb_Sprache_nein.Checked = True
                Musik = False
                lb_Musik.Text = "Sprache: aus"
                MessageBox.Show("Sprachbegleitung ist nur möglich, wenn 'Arbeitsblatt drucken' und 'Testmodus' ausgeschaltet sind")
            Else
                lb_Musik.Text = "Sprache: ein"
                Musik = True
                rb_Sprache_ja.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle pattern: the flag, the caption and the radio button change together.
    ''' </summary>
    Private Sub lb_Textaufgaben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Textaufgaben.Click
        If Textaufgaben = True Then
            lb_Textaufgaben.Text = "Textaufgaben: nein"
            Textaufgaben = False
            rb_Textaufgaben_nein.Checked = True
        Else
            rb_Textaufgaben_ja.Checked = True
            lb_Textaufgaben.Text = "Textaufgaben: ja"
            Textaufgaben = True
        End If
    End Sub

    ''' <summary>
    ''' The group box gb_Einstellungen is shared by both kinds of calculation, so its title and
    ''' check-box captions are rewritten on every call. Rechenart 1 uses only three boxes and hides
    ''' boxes 4 to 6, which the interest variant shows.
    ''' </summary>
    Private Sub GesuchteGrößeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GesuchteGrößeToolStripMenuItem.Click
        Rechenart = 1
        gb_Einstellungen.Text = "Prozentrechnung"

        Menue_deaktivieren()

        Auswahl_Prozent_herstellen()

        CheckBox1.Text = "Prozentwert gesucht"
        CheckBox2.Text = "Grundwert gesucht"
        CheckBox3.Text = "Prozentsatz gesucht"
        CheckBox4.Visible = False
        CheckBox5.Visible = False
        CheckBox6.Visible = False

        gb_Einstellungen.Visible = True
        CheckBox2.Focus()
        Me.AcceptButton = bn_Einstellung
    End Sub

    ''' <summary>
    ''' Rechenart 2 needs all six boxes, for the wanted quantity and the time unit, and it builds
    ''' both the interest selection and the time selection.
    ''' </summary>
    Private Sub GesuchteGrößeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GesuchteGrößeToolStripMenuItem1.Click
        Rechenart = 2
        gb_Einstellungen.Text = "Zinsrechnung"

        Menue_deaktivieren()

        Auswahl_Zins_herstellen()
        Auswahl_Zeit_herstellen()

        CheckBox1.Text = "Zinsen gesucht"
        CheckBox2.Text = "Kapital gesucht"
        CheckBox3.Text = "Zinssatz gesucht"
        CheckBox4.Text = "Zeit gesucht"
        CheckBox5.Text = "Zeitangabe in Tagen"
        CheckBox6.Text = "Zeitangabe in Monaten"
        CheckBox4.Visible = True
        CheckBox5.Visible = True
        CheckBox6.Visible = True

        gb_Einstellungen.Visible = True
        CheckBox2.Focus()
        Me.AcceptButton = bn_Einstellung
    End Sub

    ''' <summary>
    ''' Loads twelve images into Mitspieler. Columns 0 to 3 take, in order, the m_, w_, _m_ and _w_
    ''' files. For example, Nr = 2 and column 3 gives "_w_2.jpg", since &amp; turns the Short into
    ''' "2".
    ''' </summary>
    Public Sub Mitspieler_laden()
        Dim Nr As Short

        For Nr = 1 To 3
            Mitspieler(Nr, 0) = Image.FromFile(Pfad & "/Bilder/m_" & Nr & ".jpg")
            Mitspieler(Nr, 1) = Image.FromFile(Pfad & "/Bilder/w_" & Nr & ".jpg")
            Mitspieler(Nr, 2) = Image.FromFile(Pfad & "/Bilder/_m_" & Nr & ".jpg")
            Mitspieler(Nr, 3) = Image.FromFile(Pfad & "/Bilder/_w_" & Nr & ".jpg")
        Next Nr
    End Sub

    ''' <summary>
    ''' Shows Startbilder frames 1 to 5. The sound plays from frame 3 on, because the check runs
    ''' before the increment. When the counter reaches 6 the timer stops, the counter goes back to 1
    ''' and the title timer takes over.
    ''' </summary>
    Private Sub Timer_Start_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Start.Tick
        pb_Start.Image = Startbilder(Bildzaehler)
        If Bildzaehler > 2 Then My.Computer.Audio.Play(Pfad & "\sound\Wischen.wav", AudioPlayMode.Background)

        Bildzaehler = Bildzaehler + 1

        If Bildzaehler = 6 Then
            Timer_Start.Enabled = False
            Bildzaehler = 1
            Timer_Startbild.Enabled = True
        End If
    End Sub

    Private Sub Timer_Startbild_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Startbild.Tick
        ' The first tick comes at the designer interval, and every later tick comes after 20 ms.
        Timer_Startbild.Interval = 20
        pb_Start.Image = Titelbilder(Bildzaehler)
        Bildzaehler = Bildzaehler + 1

        ' Titelbilder frames 1 to 10 are shown. At 11 the fixed title image appears, pb_Prozent
        ' becomes visible and Timer1 plays the final frames.
        If Bildzaehler = 11 Then
            pb_Start.Image = Image.FromFile(Pfad & "/Bilder/GALMEZO_Titel_Prozent_0.jpg")
            pb_Prozent.Visible = True
            Bildzaehler = 1
            Timer_Startbild.Enabled = False
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The frame number goes into the file name, e.g. Bildzaehler 3 loads
        ' "GALMEZO_Titel_Prozent_3.jpg". Frames 1 to 5 are shown, then the intro ends.
        pb_Prozent.Image = Image.FromFile(Pfad & "/Bilder/GALMEZO_Titel_Prozent_" & Bildzaehler & ".jpg")

        Bildzaehler = Bildzaehler + 1
        ' After frame 5 the images are released and the counter is reset, so a later intro would
        ' start again at frame 1. Then the player selection begins.
        If Bildzaehler > 5 Then
            pb_Start.Image = Nothing
            pb_Prozent.Image = Nothing
            pb_Prozent.Visible = False
            Timer1.Enabled = False
            Bildzaehler = 1

            Menue_deaktivieren()
            restaurieren()
            gb_Spieler_Bild.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Leaves all handling to Grundeinstellungen.
    ''' </summary>
    Private Sub GrundeinstellungenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrundeinstellungenToolStripMenuItem1.Click
        Grundeinstellungen()
    End Sub

End Class
