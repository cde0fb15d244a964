' Partial form code that turns the settings panels, check boxes and player-picking pictures into
' shared fields used by the rest of the form, and loads the sound, text and picture files under
' Pfad. Check box choices become code lists whose slot 0 holds the count of codes in slots 1
' onward, and Auswahl_Zeit_herstellen reads such a list back into the boxes. Player setup runs in
' order: picture clicks fill Spielerliste and advance gewaehlt, then bn_Spielerzahl_Bild_Click
' turns gewaehlt into AZ_Spieler and loads the figures, and on first start it opens the basic
' settings panel. Board game, worksheet printing and test mode exclude one another: the handlers
' that switch one of them on also switch off or refuse the others, and the current test mode is
' held in the menu item's text.
Imports System.IO

Partial Public Class Menue_PZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores CheckBox5 and CheckBox6 from a stored Auswahl_Zeit list, reading only slots 1 to
    ''' the count in slot 0. Both "360" and "365" tick CheckBox5 because Einstellungen_Zeit stores
    ''' whichever year length was in force. Example: slot 0 "2" with slots "365" and "12" ticks both
    ''' boxes. Boxes the list doesn't name keep their current state, so Checkboxen_clear has to run
    ''' first for an exact restore.
    ''' </summary>
    Sub Auswahl_Zeit_herstellen()
        Dim Max_Zaehler As Short = CShort(Auswahl_Zeit(0))
        For i As Short = 1 To Max_Zaehler
            Select Case Auswahl_Zeit(i)
                Case "360", "365"
                    CheckBox5.Checked = True
                Case "12"
                    CheckBox6.Checked = True
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Builds Auswahl_Prozent from CheckBox1 to CheckBox3 as codes "10" to "12", appended at the
    ''' shared Zaehler, which must be 1 on entry for slot 0 to end up holding the count. Example:
    ''' boxes 1 and 3 ticked, Zaehler 1 gives slot 1 "10", slot 2 "12", Zaehler 3, Ende 2, slot 0
    ''' "2". Zaehler and Ende stay changed for later code.
    ''' </summary>
    Sub Einstellungen_Prozent()
        ' With nothing ticked, CheckBox1 is forced on so the list never has a count of zero.
        If CheckBox1.Checked = False And CheckBox2.Checked = False And
            CheckBox3.Checked = False Then
            CheckBox1.Checked = True
        End If
        If CheckBox1.Checked = True Then
            Auswahl_Prozent(Zaehler) = "10"
            Zaehler += 1
        End If
        If CheckBox2.Checked = True Then
            Auswahl_Prozent(Zaehler) = "11"
            Zaehler += 1
        End If
        If CheckBox3.Checked = True Then
            Auswahl_Prozent(Zaehler) = "12"
            Zaehler += 1
        End If
        Ende = Zaehler - 1
        Auswahl_Prozent(0) = CStr(Ende)
    End Sub

    ''' <summary>
    ''' Same scheme as Einstellungen_Prozent for the four interest boxes, codes "20" to "23" into
    ''' Auswahl_Zins, again relying on Zaehler being 1 on entry; with at most four codes, slot 0
    ''' ends between "1" and "4".
    ''' </summary>
    Sub Einstellungen_Zins()
        If CheckBox1.Checked = False And CheckBox2.Checked = False And
            CheckBox3.Checked = False And CheckBox4.Checked = False Then
            CheckBox1.Checked = True
        End If
        If CheckBox1.Checked = True Then
            Auswahl_Zins(Zaehler) = "20"
            Zaehler += 1
        End If
        If CheckBox2.Checked = True Then
            Auswahl_Zins(Zaehler) = "21"
            Zaehler += 1
        End If
        If CheckBox3.Checked = True Then
            Auswahl_Zins(Zaehler) = "22"
            Zaehler += 1
        End If
        If CheckBox4.Checked = True Then
            Auswahl_Zins(Zaehler) = "23"
            Zaehler += 1
        End If
        Ende = Zaehler - 1
        Auswahl_Zins(0) = CStr(Ende)
    End Sub

    ''' <summary>
    ''' Unlike the percent and interest lists, this one keeps its own index nr starting at 1, so it
    ''' needs no outside counter reset. Example: both boxes ticked with a 360-day year gives slot 1
    ''' "360", slot 2 "12", slot 0 "2".
    ''' </summary>
    Sub Einstellungen_Zeit()
        Dim nr As Short
        nr = 1
        ' Defaults to the day box so at least one time unit is always stored.
        If CheckBox5.Checked = False And CheckBox6.Checked = False Then
            CheckBox5.Checked = True
        End If
        If CheckBox5.Checked = True Then
            ' Stores the current year length, "360" or "365", as the code for days. Readers take
            ' either value as days, and Rechenblatt_Z uses the year length in force when it starts.
            Auswahl_Zeit(nr) = CStr(Tage_Zinsjahr)
            nr += 1
        End If
        If CheckBox6.Checked = True Then
            Auswahl_Zeit(nr) = "12"
            nr += 1
        End If
        Auswahl_Zeit(0) = CStr(nr - 1)
    End Sub

    ''' <summary>
    ''' CheckBox1 to CheckBox3 are always cleared, CheckBox4 to CheckBox6 only when the settings
    ''' group is titled "Zinsrechnung", so in any other mode those three keep their state.
    ''' </summary>
    Sub Checkboxen_clear()
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        If gb_Einstellungen.Text = "Zinsrechnung" Then
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
        End If
    End Sub

    Private Sub WeitereProdukteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles WeitereProdukteToolStripMenuItem.Click
        ' With the menu disabled while the info label is showing, the only way back is clicking
        ' the label, whose handler re-enables the menu and hides the label again.
        MenuStrip1.Enabled = False
        lb_Info2.Visible = True
    End Sub

    ''' <summary>
    ''' The End statement stops the whole application at once, without the usual form closing
    ''' sequence.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BeendenToolStripMenuItem1.Click
        End
    End Sub

    Private Sub lb_Info1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Info1.Click
        MenuStrip1.Enabled = True
        lb_Info1.Visible = False
    End Sub

    Private Sub lb_Info2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb_Info2.Click
        MenuStrip1.Enabled = True
        lb_Info2.Visible = False
    End Sub

    ''' <summary>
    ''' Column 0 of rows 1 to 10 gets each sound file's path relative to the program folder, in the
    ''' same form as the paths appended to Pfad below. Column 1 is filled by Soundzeiten_laden, so a
    ''' row is complete only after both calls; row 0 stays unused.
    ''' </summary>
    Sub Sound_und_Laenge_definieren()
        Sound_und_Laenge(1, 0) = "\sound\Richtig1.wav"
        Sound_und_Laenge(2, 0) = "\sound\Richtig2.wav"
        Sound_und_Laenge(3, 0) = "\sound\Richtig3.wav"
        Sound_und_Laenge(4, 0) = "\sound\Richtig4.wav"
        Sound_und_Laenge(5, 0) = "\sound\Richtig5.wav"
        Sound_und_Laenge(6, 0) = "\sound\Richtig6.wav"
        Sound_und_Laenge(7, 0) = "\sound\Richtig7.wav"
        Sound_und_Laenge(8, 0) = "\sound\Richtig8.wav"
        Sound_und_Laenge(9, 0) = "\sound\Richtig9.wav"
        Sound_und_Laenge(10, 0) = "\sound\Richtig10.wav"
    End Sub

    ''' <summary>
    ''' Soundzeiten.txt is read as fixed-width fields: ten 4-character values, each followed by one
    ''' separator character, so the start offsets run 0, 5, 10 up to 45. The file therefore needs at
    ''' least 49 characters or Substring throws. The values stay text, and row i of column 1 belongs
    ''' to the sound file in row i of column 0.
    ''' </summary>
    Sub Soundzeiten_laden()
        Dim laenge As Short
        Dim start As Short
        laenge = 4
        start = 0
        Soundzeiten = File.ReadAllText(Pfad & "\sound\Soundzeiten.txt")
        For i As Short = 1 To 10
            Sound_und_Laenge(i, 1) = Soundzeiten.Substring(start, laenge)
            start += 5
        Next

        ' The two info labels get their text here; as with the sound file above, a missing file
        ' makes ReadAllText throw out of this method.
        lb_Info1.Text = File.ReadAllText(Pfad & "\Texte\PZ_Info_1.txt")
        lb_Info2.Text = File.ReadAllText(Pfad & "\Texte\PZ_Info_2.txt")
    End Sub


    ''' <summary>
    ''' The menu is deactivated, focus goes to the numeric box and Enter presses bn_Level, so the
    ''' level panel is the only thing to act on until it is confirmed.
    ''' </summary>
    Private Sub LevelEinstellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles LevelEinstellenToolStripMenuItem.Click
        Menue_deaktivieren()
        gb_Level.Visible = True
        nd_Level.Focus()
        Me.AcceptButton = bn_Level
    End Sub

    Private Sub bn_Level_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Level.Click
        gb_Level.Visible = False
        Dim anzahl As Short
        ' The Decimal Value is converted implicitly to Short, which rounds any fraction to a whole
        ' number.
        anzahl = nd_Level.Value
        ' "/" is floating division, so level 10 gives 2 and level 12 gives 2.4 before conversion
        ' to the field's own type.
        moegl_Aufgaben_Minute = anzahl / 5
        ' Writing the rounded value back makes the box show exactly the whole number that was
        ' used.
        nd_Level.Value = anzahl
        Menue_aktivieren()
    End Sub

    Private Sub TestenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TestenToolStripMenuItem.Click
        ' Test mode is refused while the board game or worksheet printing is on, so neither can
        ' combine with it.
        If Arbeitsblatt_drucken = True Or Brettspiel = True Then
            MessageBox.Show("Testmodus nur möglich bei ausgeschaltetem 'Würfelspiel' und ausgeschateter Funktion 'Arbeitsblatt drucken'!")
        ElseIf TestenToolStripMenuItem.Text = "Übungsmodus" Then
            TestenToolStripMenuItem.Text = "Testmodus"
            ' Test mode sets the time limit, forces speech off, and locks the board game group off
            ' with its radio button and picture reset.
            Zeitgrenze = True
            Musik = False
            lb_Musik.Text = "Sprache: aus"
            rb_Sprache_nein.Checked = True
            gb_Brettspiel.Enabled = False
            rb_Brettspiel_nein.Checked = True
            Brettspiel = False
            lb_Wuerfelspiel.Image = Image.FromFile(Pfad & "/Bilder/Kein_Wuerfelspiel.jpg")

        Else
            ' Leaving test mode only drops the time limit. Speech stays off until it is changed in
            ' the settings, and the board game group unlocks only when more than one player is
            ' set.
            TestenToolStripMenuItem.Text = "Übungsmodus"
            Zeitgrenze = False
            If AZ_Spieler > 1 Then gb_Brettspiel.Enabled = True

        End If

    End Sub

    Private Sub AufgabenDruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles AufgabenDruckenToolStripMenuItem.Click
        ' Worksheet printing is refused with more than one player. The menu item's Checked state
        ' is the toggle and is set by hand in both branches.
        If AZ_Spieler > 1 Then
            MessageBox.Show("Arbeitsblatt drucken ist nur möglich bei einem Mitspieler!")
        Else

            If AufgabenDruckenToolStripMenuItem.Checked = True Then
                ' Turning printing off hides the file label, reactivates the menu and sets
                ' Hilfekennung to 15.
                Arbeitsblatt_drucken = False
                AufgabenDruckenToolStripMenuItem.Checked = False
                lb_Datei.Visible = False
                Menue_aktivieren()
                Hilfekennung = 15
            Else
                ' Turning printing on switches off the time limit and speech and drops back to
                ' practice mode, so no test-mode setting stays active while printing. Hilfekennung
                ' becomes 35.
                Arbeitsblatt_drucken = True
                lb_Datei.Visible = True

                Zeitgrenze = False
                Musik = False
                lb_Musik.Text = "Sprache: nein"
                rb_Sprache_nein.Checked = True
                AufgabenDruckenToolStripMenuItem.Checked = True
                TestenToolStripMenuItem.Text = "Übungsmodus"
                Hilfekennung = 35
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills Text_Auswertung 1 to 5 from Auswertung_1.txt to Auswertung_5.txt, leaving index 0
    ''' unused as in the other one-based arrays here.
    ''' </summary>
    Sub Texte_laden()
        For i As Short = 1 To 5
            Text_Auswertung(i) = File.ReadAllText(Pfad & "\Texte\Auswertung_" & i & ".txt")
        Next
    End Sub

    ''' <summary>
    ''' Image.FromFile keeps each file locked while its image exists, and a missing file throws,
    ''' which stops all loads after it.
    ''' </summary>
    Sub Bilder_laden()
        ' Bilder 1 to 8 are the speaking animation frames and 9 to 11 the hint, right and wrong
        ' pictures.
        For i As Short = 1 To 8
            Bilder(i) = CType(Image.FromFile(Pfad & "/Bilder/sprechen_" & i & ".jpg"), Bitmap) 'Animation
        Next
        Bilder(9) = CType(Image.FromFile(Pfad & "/Bilder/Hinweis.jpg"), Bitmap)
        Bilder(10) = CType(Image.FromFile(Pfad & "/Bilder/Richtig.jpg"), Bitmap)
        Bilder(11) = CType(Image.FromFile(Pfad & "/Bilder/Falsch.jpg"), Bitmap)
        For i As Short = 1 To 10 'Titelbilder
            Titelbilder(i) = CType(Image.FromFile(Pfad & "/Bilder/Titel" & i & ".jpg"), Bitmap)
        Next
        For i As Short = 1 To 8 'Sprechbilder
            ' The same eight files are loaded again as separate Bitmap objects, so Sprechbilder
            ' and Bilder never share an image instance.
            Sprechbilder(i) = CType(Image.FromFile(Pfad & "/Bilder/sprechen_" & i & ".jpg"), Bitmap)
        Next
    End Sub

    Sub Aufforderungen_laden()
        For i As Short = 1 To 7
            ' Fills Aufforderungen 1 to 7 from the numbered Aufforderung files, leaving index 0
            ' unused.
            Aufforderungen(i) = File.ReadAllText(Pfad & "\Texte\Aufforderung_" & i & ".txt")
        Next
    End Sub

    ''' <summary>
    ''' Applies the basic settings panel to the shared flags and status labels, then closes the
    ''' panel and reactivates the menu.
    ''' </summary>
    Private Sub bn_Grundeinstellungen_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles bn_Grundeinstellungen_OK.Click

'Brettspiel 
        If AZ_Spieler > 1 Then
            ' The board game can be on only with more than one player. Turning it on forces
            ' practice mode, disables the test and print menu items, and clears any active
            ' worksheet printing and time limit.
            If rb_Brettspiel_ja.Checked = True Then 'Spiel laden
                Brettspiel = True
                lb_Wuerfelspiel.Image = Image.FromFile(Pfad & "/Bilder/Wuerfelspiel.jpg")
                TestenToolStripMenuItem.Text = "Übungsmodus"
                TestenToolStripMenuItem.Enabled = False
                AufgabenDruckenToolStripMenuItem.Enabled = False
                AufgabenDruckenToolStripMenuItem.Checked = False
                Arbeitsblatt_drucken = False
                lb_Datei.Visible = False
                Zeitgrenze = False
            Else
                ' Board game off: the test and print menu items become usable again.
                TestenToolStripMenuItem.Enabled = True
                AufgabenDruckenToolStripMenuItem.Enabled = True
                Brettspiel = False
                lb_Wuerfelspiel.Image = Image.FromFile(Pfad & "/Bilder/Kein_Wuerfelspiel.jpg") ' laden
            End If
        Else
            ' One player: the board game group is locked off, whatever its radio buttons showed.
            TestenToolStripMenuItem.Enabled = True
            AufgabenDruckenToolStripMenuItem.Enabled = True
            gb_Brettspiel.Enabled = False
            rb_Brettspiel_nein.Checked = True
            Brettspiel = False
            lb_Wuerfelspiel.Image = Image.FromFile(Pfad & "/Bilder/Kein_Wuerfelspiel.jpg")
        End If

'Zufallswahl
        If rb_zufall_ja.Checked = True Then
            Zufallswahl = True
        Else
            Zufallswahl = False
        End If
'Aufgaben wiederholen
        If rb_3_Versuche.Checked = True Then
            ' Three attempts per task when rb_3_Versuche is chosen, otherwise one, and the label
            ' shows which.
            Aufgaben_wiederholen = True
            lb_LoesungsV.Text = "Lösungsversuche: 3"
        Else
            Aufgaben_wiederholen = False
            lb_LoesungsV.Text = "Lösungsversuche: 1"
        End If

        ' This has to follow the board game block, which may already have reset
        ' Arbeitsblatt_drucken and the mode text. Printing or test mode override the speech radio
        ' button, which is also set to "no" so the panel matches the applied value.
        If Arbeitsblatt_drucken = True Or TestenToolStripMenuItem.Text = "Testmodus" Then
            lb_Musik.Text = "Sprache: aus"
            Musik = False
            rb_Sprache_nein.Checked = True
        ElseIf rb_Sprache_ja.Checked = True Then
            lb_Musik.Text = "Sprache: ein"
            Musik = True
        Else
            lb_Musik.Text = "Sprache: aus"
            Musik = False
        End If
        If rb_Kopfrechnen_ja.Checked = True Then
            Kopfrechnen = True
            lb_Kopfrechnen.Text = "Kopfrechnen"
        Else
            Kopfrechnen = False
            ' Setting the "no" button in each else branch keeps the radio group showing the value
            ' that was applied, even if neither button was checked.
            rb_Kopfrechnen_nein.Checked = True
            lb_Kopfrechnen.Text = "Taschenrechner"
        End If
'Textaufgaben
        If rb_Textaufgaben_ja.Checked = True Then
            Textaufgaben = True
            lb_Textaufgaben.Text = "Textaufgaben: ja"
        Else
            Textaufgaben = False
            rb_Textaufgaben_nein.Checked = True
            lb_Textaufgaben.Text = "Textaufgaben: nein"
        End If
'Zinsjahr 360 Tage
        If rb_Zinsjahr_360.Checked = True Then
            ' Einstellungen_Zeit later stores Tage_Zinsjahr as the day code, so a change here
            ' affects time lists built afterwards but not lists already stored.
            Tage_Zinsjahr = 360
            lb_Zinsjahr.Text = "Zinsjahr: 360 Tage"
        Else
            Tage_Zinsjahr = 365
            rb_Zinsjahr_365.Checked = True
            lb_Zinsjahr.Text = "Zinsjahr: 365 Tage"
        End If

        ' Both task counters start from the numeric box. The Decimal value is rounded on
        ' conversion, and writing it back shows the stored whole number.
        Anzahl_Aufgaben = nd_Aufgabenzahl.Value
        Aufgabenzahl = Anzahl_Aufgaben
        lb_AZahl.Text = "Aufgabenzahl: " & Anzahl_Aufgaben
        nd_Aufgabenzahl.Value = Anzahl_Aufgaben
        Menue_aktivieren()
        gb_Grundeinstellungen.Visible = False
    End Sub

    Private Sub bn_Abbruch_Einst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles bn_Abbruch_Einst.Click
        ' Cancel hides the panel without applying any radio button, then calls Einstellungen
        ' before the menu is reactivated.
        gb_Grundeinstellungen.Visible = False
        Einstellungen()
        Menue_aktivieren()
    End Sub

    Private Sub GrundeinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles GrundeinstellungenToolStripMenuItem.Click
        Grundeinstellungen()
    End Sub

    ''' <summary>
    ''' Clearing Anfang_Spiel means that later player changes in bn_Spielerzahl_Bild_Click return to
    ''' the menu instead of reopening this panel. Hilfekennung becomes 55 and Enter confirms the
    ''' panel.
    ''' </summary>
    Sub Grundeinstellungen()
        Menue_deaktivieren()
        Hilfekennung = 55
        gb_Grundeinstellungen.Visible = True
        Me.AcceptButton = bn_Grundeinstellungen_OK
        Anfang_Spiel = False
    End Sub

    Private Sub bn_Spielerzahl_Bild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles bn_Spielerzahl_Bild.Click
        ' gewaehlt is the next free player slot, so one less is the number already picked: picking
        ' two figures leaves gewaehlt at 3 and AZ_Spieler at 2. With none picked the click does
        ' nothing and the picture panel stays open.
        AZ_Spieler = gewaehlt - 1
        If AZ_Spieler = 0 Then 'Abbrechen
        Else
            ' A single player can't use the board game, so it is switched off and its group
            ' locked.
            If AZ_Spieler = 1 Then 'Alleine
                Brettspiel = False
                lb_Wuerfelspiel.Image = Image.FromFile(Pfad & "/Bilder/Kein_Wuerfelspiel.jpg")
                rb_Brettspiel_nein.Checked = True
                gb_Brettspiel.Enabled = False
            Else
                gb_Brettspiel.Enabled = True
            End If
            gb_Spieler_Bild.Visible = False
            ' Spieler_festlegen sets Spielerzahl and the board group first, Spielfiguren_laden
            ' then needs AZ_Spieler and Spielerliste to load one figure pair per player, and only
            ' after that are the players shown.
            Spieler_festlegen()
            Spielfiguren_laden()
            Mitspieler_anzeigen()
            ' On first start the basic settings panel follows directly.
            If Anfang_Spiel = True Then
                Grundeinstellungen()
            Else
                Menue_aktivieren()
            End If
        End If
    End Sub

    Sub Spieler_festlegen()
        ' Spielerzahl holds the player count as text. With one player the board game is also
        ' forced off and the test and print menu items, which the board game may have disabled,
        ' are re-enabled. Disabling bn_Spielerzahl_Bild stops a second confirm from recounting.
        Spielerzahl = CStr(AZ_Spieler)
        If AZ_Spieler > 1 Then
            gb_Brettspiel.Enabled = True
        Else
            gb_Brettspiel.Enabled = False
            rb_Brettspiel_nein.Checked = True
            Brettspiel = False
            lb_Wuerfelspiel.Image = Image.FromFile(Pfad & "/Bilder/Kein_Wuerfelspiel.jpg")
            TestenToolStripMenuItem.Enabled = True
            AufgabenDruckenToolStripMenuItem.Enabled = True
        End If
        bn_Spielerzahl_Bild.Enabled = False
    End Sub

    ''' <summary>
    ''' Loads two pictures each for players 1 to 3: the figure into Spielfiguren(i) and its
    ''' "_"-prefixed variant into Spielfiguren(i + 3). Without Eigene_Wahl the file name is the bare
    ''' label text stored at picking; with it, a generic name built from the gender code and player
    ''' number, where anything but "m" gives "w". Example: Eigene_Wahl with Spielerliste(2, 1) = "w"
    ''' loads w_2.jpg into slot 2 and _w_2.jpg into slot 5. There is no case for players above 3, so
    ''' they load nothing.
    ''' </summary>
    Sub Spielfiguren_laden()
        Dim figur As String
        For i As Short = 1 To AZ_Spieler
            Select Case i
                Case 1
                    If Eigene_Wahl = False Then
                        figur = Spielerliste(1, 0)
                    Else
                        If Spielerliste(1, 1) = "m" Then
                            figur = "m_1"
                        Else
                            figur = "w_1"
                        End If
                    End If
                    Spielfiguren(1) = CType(Image.FromFile(Pfad & "/Bilder/" & figur & ".jpg"), Bitmap)
                    Spielfiguren(4) = CType(Image.FromFile(Pfad & "/Bilder/_" & figur & ".jpg"), Bitmap)
                Case 2
                    If Eigene_Wahl = False Then
                        figur = Spielerliste(2, 0)
                    Else
                        If Spielerliste(2, 1) = "m" Then
                            figur = "m_2"
                        Else
                            figur = "w_2"
                        End If
                    End If
                    Spielfiguren(2) = CType(Image.FromFile(Pfad & "/Bilder/" & figur & ".jpg"), Bitmap)
                    Spielfiguren(5) = CType(Image.FromFile(Pfad & "/Bilder/_" & figur & ".jpg"), Bitmap)
                Case 3
                    If Eigene_Wahl = False Then
                        figur = Spielerliste(3, 0)
                    Else
                        If Spielerliste(3, 1) = "m" Then
                            figur = "m_3"
                        Else
                            figur = "w_3"
                        End If
                    End If
                    Spielfiguren(3) = CType(Image.FromFile(Pfad & "/Bilder/" & figur & ".jpg"), Bitmap)
                    Spielfiguren(6) = CType(Image.FromFile(Pfad & "/Bilder/_" & figur & ".jpg"), Bitmap)
            End Select
        Next
    End Sub

    '===============================================
    '               Spielernamen wählen
    '===============================================

    Private Sub pb_m_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_1.Click
        ' In every picture handler, gewaehlt 4 means players 1 to 3 are already filled, so further
        ' clicks are ignored. The name is stored before the label gets its "Spieler n:" prefix, so
        ' Spielerliste holds the bare text that Spielfiguren_laden uses as a file name. Disabling
        ' the picture stops it from being picked twice.
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_m_1.BorderStyle = BorderStyle.Fixed3D
            pb_m_1.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_m_1.Text
            ' Column 1 gets the gender code written in each handler, and Spielfiguren_laden uses
            ' it to choose the generic figure when Eigene_Wahl is set.
            Spielerliste(gewaehlt, 1) = "w"
            lb_m_1.ForeColor = Color.Red
            lb_m_1.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_1.Text
            gewaehlt += 1
        End If
    End Sub

    Private Sub pb_m_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_2.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_m_2.BorderStyle = BorderStyle.Fixed3D
            pb_m_2.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_m_2.Text
            Spielerliste(gewaehlt, 1) = "m"
            lb_m_2.ForeColor = Color.Red
            lb_m_2.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_2.Text
            gewaehlt += 1
        End If
    End Sub
    Private Sub pb_m_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_3.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_m_3.BorderStyle = BorderStyle.Fixed3D
            pb_m_3.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_m_3.Text
            Spielerliste(gewaehlt, 1) = "w"
            lb_m_3.ForeColor = Color.Red
            lb_m_3.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_3.Text
            gewaehlt += 1
        End If
    End Sub

    Private Sub pb_m_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_4.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_m_4.BorderStyle = BorderStyle.Fixed3D
            pb_m_4.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_m_4.Text
            Spielerliste(gewaehlt, 1) = "m"
            lb_m_4.ForeColor = Color.Red
            lb_m_4.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_4.Text
            gewaehlt += 1
        End If
    End Sub


    Private Sub pb_m_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_5.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_m_5.BorderStyle = BorderStyle.Fixed3D
            pb_m_5.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_m_5.Text
            Spielerliste(gewaehlt, 1) = "w"
            lb_m_5.ForeColor = Color.Red
            lb_m_5.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_5.Text
            gewaehlt += 1
        End If
    End Sub

    Private Sub pb_m_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_m_6.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_m_6.BorderStyle = BorderStyle.Fixed3D
            pb_m_6.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_m_6.Text
            Spielerliste(gewaehlt, 1) = "m"
            lb_m_6.ForeColor = Color.Red
            lb_m_6.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_m_6.Text
            gewaehlt += 1
        End If
    End Sub


    ''' <summary>
    ''' Same steps as the pb_m handlers; which code goes into column 1 is set only by the literal in
    ''' each handler.
    ''' </summary>
    Private Sub pb_w_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_1.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_w_1.BorderStyle = BorderStyle.Fixed3D
            pb_w_1.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_w_1.Text
            Spielerliste(gewaehlt, 1) = "m"
            lb_w_1.ForeColor = Color.Red
            lb_w_1.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_1.Text
            gewaehlt += 1
        End If
    End Sub

    Private Sub pb_w_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_2.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_w_2.BorderStyle = BorderStyle.Fixed3D
            pb_w_2.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_w_2.Text
            Spielerliste(gewaehlt, 1) = "m"
            lb_w_2.ForeColor = Color.Red
            lb_w_2.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_2.Text
            gewaehlt += 1
        End If
    End Sub

    Private Sub pb_w_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_3.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_w_3.BorderStyle = BorderStyle.Fixed3D
            pb_w_3.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_w_3.Text
            Spielerliste(gewaehlt, 1) = "w"
            lb_w_3.ForeColor = Color.Red
            lb_w_3.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_3.Text
            gewaehlt += 1
        End If
    End Sub


    Private Sub pb_w_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_4.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_w_4.BorderStyle = BorderStyle.Fixed3D
            pb_w_4.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_w_4.Text
            Spielerliste(gewaehlt, 1) = "w"
            lb_w_4.ForeColor = Color.Red
            lb_w_4.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_4.Text
            gewaehlt += 1
        End If
    End Sub


    Private Sub pb_w_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_5.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_w_5.BorderStyle = BorderStyle.Fixed3D
            pb_w_5.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_w_5.Text
            Spielerliste(gewaehlt, 1) = "m"
            lb_w_5.ForeColor = Color.Red
            lb_w_5.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_5.Text
            gewaehlt += 1
        End If
    End Sub


    Private Sub pb_w_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_w_6.Click
        If gewaehlt = 4 Then 'Abbrechen
        Else
            pb_w_6.BorderStyle = BorderStyle.Fixed3D
            pb_w_6.Enabled = False
            Spielerliste(gewaehlt, 0) = lb_w_6.Text
            Spielerliste(gewaehlt, 1) = "w"
            lb_w_6.ForeColor = Color.Red
            lb_w_6.Text = "Spieler " & gewaehlt & ":" & vbCr & lb_w_6.Text
            AZ_Spieler = gewaehlt
            gewaehlt += 1
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        restaurieren()
    End Sub


    ''' <summary>
    ''' Switches to choosing just the player count. Eigene_Wahl makes Spielfiguren_laden use generic
    ''' figures, rows 1 to 3 of Spielerliste are cleared and gewaehlt restarts at 1, so the picture
    ''' handlers fill from player 1 again, and Enter now presses bn_Spielerzahl.
    ''' </summary>
    Private Sub pb_direkt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_direkt.Click
        Eigene_Wahl = True
        Spielerliste(1, 0) = ""
        Spielerliste(1, 1) = ""
        Spielerliste(2, 0) = ""
        Spielerliste(2, 1) = ""
        Spielerliste(3, 0) = ""
        Spielerliste(3, 1) = ""
        AZ_Spieler = 0
        gewaehlt = 1
        gb_Spieler_Bild.Visible = False
        gb_Spieler.Visible = True
        nd_Zaehler.Enabled = True
        gb_Spieler.Visible = True
        nd_Zaehler.Visible = True
        Label1.Visible = True
        bn_Spielerzahl.Visible = True
        bn_Spielerzahl.Enabled = True
        nd_Zaehler.Focus()
        Me.AcceptButton = bn_Spielerzahl
    End Sub

End Class
