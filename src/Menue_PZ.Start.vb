' Start menu form for percentage and interest exercises: on load it fills shared state with
' defaults, images and sound data, disables the menu and starts a timer. Players are entered one
' at a time, each with a name and then an m/w choice, until the count from the counter is reached.
' The quantities to solve for are then chosen in one group box whose title, "Prozentrechnung" or
' anything else (interest), decides which settings and which sheet the later buttons use.
' Exercises start either at once or after a time limit is entered; the chosen sheet or the board
' game is then shown and this form is hidden.
Imports System.IO.StreamReader
Partial Public Class Menue_PZ
    Inherits System.Windows.Forms.Form

    Private Sub Menue_PZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The image paths below are built from the current working directory, so the program must
        ' be started from the folder that holds the sound and Bilder subfolders.
        Pfad = CurDir()
        ' Both flags block the start menu items until the quantity to solve for has been chosen
        ' once; bn_Einstellung_Click clears them.
        Anf_Prozent = True : Anf_Zins = True
        Me.Icon = Auswertung.Icon
        Startbilder(0) = Image.FromFile(Pfad & "/sound/Tafel.jpg")
        Dim k As Int16
        ' Startbilder(0) is the board picture and slots 1 to 5 take Problem_1.jpg to
        ' Problem_5.jpg.
        For k = 1 To 5
            Startbilder(k) = Image.FromFile(Pfad & "/sound/Problem_" & CStr(k) & ".jpg")
        Next k
        Anfang_Spiel = True
        Mitspieler_laden() : Bilder_laden() : Bildzaehler = 1
        pb_Prozent.BackgroundImage = Image.FromFile(Pfad & "/Bilder/KTH_Titel_Prozent_1.jpg")
        Aufforderungen_laden() : Bilder_laden() : Texte_laden()
        ' Set before Einstellungen, so its player-count test sees one player and the board game
        ' group starts disabled.
        AZ_Spieler = 1
        Sound_und_Laenge_definieren() : Soundzeiten_laden()
        gewaehlt = 1
        ' Einstellungen must run before the default selections below, because it sets
        ' Tage_Zinsjahr to 360, which Auswahl_Zeit(1) then takes.
        Einstellungen()

        'prozent
        Auswahl_Prozent(1) = "10" : Auswahl_Prozent(0) = 1
        ' zins
        Auswahl_Zins(1) = "20" : Auswahl_Zins(0) = 1
        'zeiten
        Auswahl_Zeit(1) = Tage_Zinsjahr : Auswahl_Zeit(0) = 1
        ' Default to no time limit; Zeit is only replaced when bn_Zeitwahl_Click reads the
        ' counter.
        Zeitgrenze = False : Zeit = 1
        AufgabenDruckenToolStripMenuItem.Checked = False : Arbeitsblatt_drucken = False
        Ende = 0
        moegl_Aufgaben_Minute = 2

        Bildzaehler = 2 : Eigene_Wahl = True
        Hilfekennung = 1
        Kennung = 6
        lb_Wer_spielt.Visible = False
        lb_Spieler_1.Visible = False : lb_Spieler_2.Visible = False : lb_Spieler_3.Visible = False
        pb_Spieler_1.Visible = False : pb_Spieler_2.Visible = False : pb_Spieler_3.Visible = False
        pb_Start.Image = Startbilder(0)
        pb_Start.Visible = True
        pb_Start.Image = Startbilder(1)
        ' The menu stays disabled while the start timer runs.
        Menue_deaktivieren()
        Timer_Start.Enabled = True
    End Sub
    ''' <summary>
    ''' Resets the task count to 10, switches off the board game, random choice, mental arithmetic,
    ''' word problems and speech, allows 3 attempts and uses a 360-day interest year, keeping flags,
    ''' radio buttons and labels in step.
    ''' </summary>
    Public Sub Einstellungen()
        Anzahl_Aufgaben = 10
        Aufgabenzahl = 10 : nd_Aufgabenzahl.Value = 10
        lb_AZahl.Text = "Aufgabenzahl: " & Anzahl_Aufgaben
        'Werte auf 10 zurücksetzen: Zins und Prozent

        ' Brettspiel
        Brettspiel = False : lb_Wuerfelspiel.Image = Image.FromFile(Pfad & "/Bilder/Kein_Wuerfelspiel.jpg")
        rb_Brettspiel_nein.Checked = True
        ' The board game can only be picked when more than one player is registered.
        If AZ_Spieler > 1 Then
            gb_Brettspiel.Enabled = True
        Else
            gb_Brettspiel.Enabled = False
        End If

        AufgabenDruckenToolStripMenuItem.Enabled = True
        TestenToolStripMenuItem.Enabled = True

        ' Zufallswahl
        Zufallswahl = False
        rb_zufall_nein.Checked = True

        ' Kopfrechnen
        Kopfrechnen = False
        rb_Kopfrechnen_nein.Checked = True
        lb_Kopfrechnen.Text = "Taschenrechner"

        ' Textaufgaben
        Textaufgaben = False
        rb_Textaufgaben_nein.Checked = True
        lb_Textaufgaben.Text = "Textaufgaben: nein"

        ' Lösungsversuche
        Aufgaben_wiederholen = True
        rb_3_Versuche.Checked = True
        lb_LoesungsV.Text = "Lösungsversuche: 3"
        rb_Sprache_nein.Checked = True
        lb_Musik.Text = "Sprache: nein" : Musik = False

        ' Zinsjahr
        Tage_Zinsjahr = 360 : rb_Zinsjahr_360.Checked = True
        lb_Zinsjahr.Text = "Zinsjahr: 360 Tage"
    End Sub
    ''' <summary>
    ''' Percentage start: the Rechenart code is 1, the group box title is set, and the sheet opens
    ''' at once or after the time prompt.
    ''' </summary>
    Private Sub ÜbungenStartenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜbungenStartenToolStripMenuItem.Click
        Rechenart = 1
        If Anf_Prozent Then
            MessageBox.Show("Du musst vor dem Start der Übungen die gesuchte Größe bestimmen. Klicke dazu vor dem Start " + _
                            "der Übungen auf 'Gesuchte Größe'!")
        Else
            gb_Einstellungen.Text = "Prozentrechnung" : Dateiname = "Prozentrechnung"
            If Zeitgrenze = True Then
                zeitwahl()
            Else
                ' Without a time limit the session length is the task count held in Aufgabenzahl.
                Zeitgrenze = False : Anzahl_Aufgaben = Aufgabenzahl
                Zum_Rechenblatt_Prozent()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Interest start, the same as the percentage start but with code 2, the interest flag and the
    ''' interest sheet.
    ''' </summary>
    Private Sub ÜbungenStartenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜbungenStartenToolStripMenuItem1.Click
        Rechenart = 2
        If Anf_Zins Then
            MessageBox.Show("Du musst vor dem Start der Übungen die gesuchte Größe bestimmen. Klicke dazu vor dem Start " + _
                            "der Übungen auf 'Gesuchte Größe'!")
        Else
            Dateiname = "Zinsrechnung" : gb_Einstellungen.Text = "Zinsrechnung"
            If Zeitgrenze = True Then
                zeitwahl()
            Else
                Zeitgrenze = False : Anzahl_Aufgaben = Aufgabenzahl
                Zum_Rechenblatt_Zins()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Confirms the chosen quantities for the mode named in the group box title and clears its
    ''' start lock; for interest the time options are also taken over.
    ''' </summary>
    Private Sub bn_Einstellung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Einstellung.Click
        gb_Einstellungen.Visible = False
        ' wir befinden uns hier in der  Einstellung der gesuchten Größe am Spielanfang und auch für Arbeitsblätter
        Zaehler = 1

        If gb_Einstellungen.Text = "Prozentrechnung" Then
            Einstellungen_Prozent() : Anf_Prozent = False
        Else
            Einstellungen_Zins() : Einstellungen_Zeit()
            Anf_Zins = False
        End If

        gb_Start.Visible = True : AcceptButton = bn_LSP_Start
    End Sub
    ''' <summary>
    ''' After the settings are confirmed, "ja" starts straight away; "nein" only returns to the
    ''' enabled menu.
    ''' </summary>
    Private Sub bn_LSP_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_LSP_Start.Click
        gb_Start.Visible = False
        Menue_aktivieren()
        If rb_Start_ja.Checked = True Then
            Dateiname = gb_Einstellungen.Text
            If Zeitgrenze = True Then
                zeitwahl()
            Else
                Zeitgrenze = False : Anzahl_Aufgaben = Aufgabenzahl
                If gb_Einstellungen.Text = "Prozentrechnung" Then
                    Zum_Rechenblatt_Prozent()
                Else
                    Zum_Rechenblatt_Zins()
                End If
            End If
        Else
            ' Puts the radio buttons back to "ja" so the next prompt offers a start again.
            rb_Start_ja.Checked = True : rb_Start_nein.Checked = False
        End If

    End Sub
    Private Sub SpielerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpielerToolStripMenuItem1.Click
        ' Changing players is refused while worksheet printing is on.
        If Arbeitsblatt_drucken Then
            MessageBox.Show("Bitte vorher 'Arbeitsblatt drucken' ausschalten!")
        Else
            Menue_deaktivieren() : Hilfekennung = 10
            restaurieren()
        End If
    End Sub
    ''' <summary>
    ''' Shows the time prompt and forces speech off, because timed rounds run without it.
    ''' bn_Zeitwahl_Click carries on from here.
    ''' </summary>
    Public Sub zeitwahl()
        Menue_deaktivieren()
        Musik = False : lb_Musik.Text = "Sprache: aus"
        rb_Sprache_nein.Checked = True
        lb_Zeitwahl.Visible = True : Zeitgrenze = True
        nd_Zeitwahl.Visible = True : bn_Zeitwahl.Visible = True
        nd_Zeitwahl.Value = 1
        gb_Zeit.Visible = True : nd_Zeitwahl.Focus() : AcceptButton = bn_Zeitwahl

    End Sub
    ''' <summary>
    ''' The empty-name check also protects Anfangsbuchstabe_gross, which reads the first character.
    ''' </summary>
    Private Sub bn_Spieler_ein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Spieler_ein.Click
        If tb_SNamen.Text = "" Then
            tb_SNamen.Select()
        Else
            ' Column 0 of Spielerliste holds the name of player S_Zaehler; column 1 later gets the
            ' m/w choice.
            Spielerliste(S_Zaehler, 0) = Anfangsbuchstabe_gross(tb_SNamen.Text)
            bn_Spieler_ein.Enabled = False : tb_SNamen.Enabled = False
            mw_sichtbar()
        End If
    End Sub
    Sub Spielereingabe_unsichtbar()
        gb_Zeit.Visible = False
        lb_Spielerzahl.Visible = False
        lb_Professor.Visible = False : tb_SNamen.Visible = False : bn_Spieler_ein.Visible = False
    End Sub
    ''' <summary>
    ''' Makes the first character upper case by subtracting 32 from its code when the code is above
    ''' 96: "anna" starts with 97, which becomes 65, giving "Anna". "Anna" stays as it is, and a
    ''' one-letter name keeps an empty tail. An empty string would fail on Substring.
    ''' </summary>
    Function Anfangsbuchstabe_gross(ByVal N As String) As String
        Dim Stri As Char = N.Substring(0, 1)
        If Asc(Stri) > 96 Then Stri = Chr(Asc(Stri) - 32)
        N = Stri & N.Substring(1, Len(N) - 1)
        Return N
    End Function
    Private Sub pb_m_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m.Click
        Spielerliste(S_Zaehler, 1) = "m"
        Weiter_mit_Spielereingabe()
    End Sub
    Private Sub pb_w_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w.Click
        Spielerliste(S_Zaehler, 1) = "w"
        Weiter_mit_Spielereingabe()
    End Sub
    ''' <summary>
    ''' After the m/w choice either closes player entry, when S_Zaehler has reached Spielerzahl, or
    ''' moves on to the next "Professor" prompt. With three players the prompts run 1, 2, 3 before
    ''' the finish branch.
    ''' </summary>
    Private Sub Weiter_mit_Spielereingabe()
        mw_unsichtbar()
        tb_SNamen.Enabled = True
        If S_Zaehler = Spielerzahl Then
            gb_Spieler.Visible = False
            Spielereingabe_unsichtbar()
            Spieler_festlegen()
            Spielfiguren_laden()
            ' Reset so that later code counting through players starts at the first one.
            S_Zaehler = 1
            Mitspieler_anzeigen()
            ' On first start the basic settings follow; a later change of players just enables the
            ' menu again.
            If Anfang_Spiel Then
                Grundeinstellungen()
            Else
                Menue_aktivieren()
            End If
        Else
            bn_Spieler_ein.Enabled = True : bn_Spieler_ein.Focus()
            S_Zaehler = S_Zaehler + 1
            lb_Professor.Text = "Professor " & CStr(S_Zaehler) : tb_SNamen.Text = ""
            tb_SNamen.Select() : AcceptButton = bn_Spieler_ein
        End If
    End Sub
    Sub mw_sichtbar()
        lb_mw.Visible = True
        pb_m.Visible = True : pb_w.Visible = True
    End Sub
    Sub mw_unsichtbar()
        lb_mw.Visible = False
        pb_m.Visible = False : pb_w.Visible = False
    End Sub
    Private Sub bn_Zeitwahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Zeitwahl.Click
        ' The counter value becomes the time limit in Zeit and is set back to 1 for the next
        ' prompt.
        Zeit = Convert.ToInt16(nd_Zeitwahl.Value)
        Menue_aktivieren() : nd_Zeitwahl.Value = 1 : gb_Zeit.Visible = False
        Dateiname = gb_Einstellungen.Text
        If gb_Einstellungen.Text = "Prozentrechnung" Then
            Zum_Rechenblatt_Prozent()
        Else
            Zum_Rechenblatt_Zins()
        End If
    End Sub
    Private Sub bn_Spielerzahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Spielerzahl.Click
        gb_Spieler.BackgroundImage = Nothing
        ' AZ_Spieler holds the count as a number and Spielerzahl as text.
        ' Weiter_mit_Spielereingabe compares Spielerzahl with S_Zaehler.
        AZ_Spieler = Convert.ToInt32(nd_Zaehler.Value) : Spielerzahl = CStr(AZ_Spieler)
        bn_Spielerzahl.Enabled = False
        Spieler_feststellen()
    End Sub
    Private Sub Spieler_feststellen()
        tb_SNamen.Text = ""
        S_Zaehler = 1
        Dim K As String : Dim L As String
        If Spielerzahl = 1 Then
            ' The one-player text is singular and the others are plural.
            K = " Mathematiker der" : L = " noch dazu lernen will.  Gib bitte dei-" & vbCr & " nen Namen ein:"
        Else
            K = " Mathematiker, die" : L = " noch dazu lernen wollen. Gebt bitte" & vbCr & " euere Namen ein:"
        End If
        lb_Spielerzahl.Text = " OK, es gibt also " & Spielerzahl & K & vbCr & L
        lb_Spielerzahl.Visible = True
        lb_Professor.Text = "Professor " & CStr(S_Zaehler) : lb_Professor.Visible = True
        tb_SNamen.Visible = True : bn_Spieler_ein.Enabled = True : bn_Spieler_ein.Visible = True
        ' Locking the counter stops the player count changing during name entry.
        tb_SNamen.Select() : nd_Zaehler.Enabled = False : AcceptButton = bn_Spieler_ein

    End Sub
    ''' <summary>
    ''' Hides the time prompt and puts its counter back to 1.
    ''' </summary>
    Sub Zeitwahl_weg()
        gb_Zeit.Visible = False
        lb_Zeitwahl.Visible = False : nd_Zeitwahl.Visible = False : bn_Zeitwahl.Visible = False
        nd_Zeitwahl.Value = 1
    End Sub
    Private Sub ÜberDasLernspielToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜberDasLernspielToolStripMenuItem.Click
        ' The menu strip is disabled while the info label is shown.
        MenuStrip1.Enabled = False : lb_Info1.Visible = True
    End Sub

    ''' <summary>
    ''' Ticks all six checkboxes, including the time-related ones that only show in interest mode.
    ''' </summary>
    Private Sub bn_Alle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Alle.Click
        CheckBox1.Checked = True : CheckBox2.Checked = True : CheckBox3.Checked = True
        CheckBox4.Checked = True : CheckBox5.Checked = True : CheckBox6.Checked = True
    End Sub
    Private Sub Zum_Rechenblatt_Prozent()
        Me.Hide()
        If Brettspiel Then
            Spielbrett.Show() : Spielbrett.Text = "Prozentrechnen, Würfelspiel"
        Else
            ' The sheet is closed before Show, so an open instance is shut first.
            Rechenblatt_P.Close() : Rechenblatt_P.Show()
        End If
        Rechenblatt_P.Text = "Mathematik/Grundlagen: Prozentrechnung / Übungen"
    End Sub
    Sub Zum_Rechenblatt_Zins()
        Me.Hide()
        If Brettspiel Then
            Spielbrett.Show() : Spielbrett.Text = "Zinsrechnung, Würfelspiel"
        Else
            Rechenblatt_Z.Close() : Rechenblatt_Z.Show()
        End If
        Rechenblatt_Z.Text = "Mathematik/Grundlagen: Zinsrechnung / Übungen"
    End Sub
    ''' <summary>
    ''' Prepares the group box for percentage tasks: it restores the saved ticks, relabels the first
    ''' three boxes and hides the other three.
    ''' </summary>
    Private Sub AufgabenwahlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        gb_Einstellungen.Text = "Prozentrechnung"
        Menue_deaktivieren()
        Auswahl_Prozent_herstellen()
        CheckBox1.Text = "Prozentwert gesucht" : CheckBox2.Text = "Grundwert gesucht" : CheckBox3.Text = "Prozentsatz gesucht"
        CheckBox4.Visible = False : CheckBox5.Visible = False : CheckBox6.Visible = False
        gb_Einstellungen.Visible = True : CheckBox2.Focus() : AcceptButton = bn_Einstellung
    End Sub
    ''' <summary>
    ''' Same as the percentage setup, but all six boxes are labelled and shown and both the interest
    ''' and time selections are restored.
    ''' </summary>
    Private Sub AufgabenwahlZinsrechnungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        gb_Einstellungen.Text = "Zinsrechnung"
        Menue_deaktivieren()
        Auswahl_Zins_herstellen()
        Auswahl_Zeit_herstellen()
        CheckBox1.Text = "Zinsen gesucht" : CheckBox2.Text = "Kapital gesucht" : CheckBox3.Text = "Zinssatz gesucht"
        CheckBox4.Text = "Zeit gesucht" : CheckBox5.Text = "Zeitangabe in Tagen" : CheckBox6.Text = "Zeitangabe in Monaten"
        CheckBox4.Visible = True : CheckBox5.Visible = True : CheckBox6.Visible = True
        gb_Einstellungen.Visible = True : CheckBox2.Focus() : AcceptButton = bn_Einstellung

    End Sub
    ''' <summary>
    ''' Auswahl_Prozent(0) holds the number of saved codes and slots 1 onward hold the codes
    ''' themselves. The default from load, a count of 1 with "10", ticks only CheckBox1. A count of
    ''' 0 leaves every box cleared.
    ''' </summary>
    Sub Auswahl_Prozent_herstellen()
        Checkboxen_clear() : Dim gew As Int16 = Auswahl_Prozent(0)
        Dim i As Int16
        Dim I1 As String
        For i = 1 To gew
            I1 = Auswahl_Prozent(i)
            If I1 = "10" Then
                CheckBox1.Checked = True
            ElseIf I1 = "11" Then
                CheckBox2.Checked = True
            ElseIf I1 = "12" Then
                CheckBox3.Checked = True
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Codes "20" to "23" map to CheckBox1 to CheckBox4, and unknown codes are ignored. CheckBox5
    ''' and CheckBox6 are not set here.
    ''' </summary>
    Sub Auswahl_Zins_herstellen()
        Checkboxen_clear() : Dim gew As Int16 = Auswahl_Zins(0)
        Dim i As Int16 : Dim I1 As String
        For i = 1 To gew
            I1 = Auswahl_Zins(i)
            If I1 = "20" Then
                CheckBox1.Checked = True
            ElseIf I1 = "21" Then
                CheckBox2.Checked = True
            ElseIf I1 = "22" Then
                CheckBox3.Checked = True
            ElseIf I1 = "23" Then
                CheckBox4.Checked = True
            End If
        Next i
    End Sub
End Class
