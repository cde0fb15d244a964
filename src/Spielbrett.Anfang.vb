' Prepares the board-game form when it opens: it takes the path, mode, sound setting and player
' list from Menue_PZ, loads the board and dice images, resets counters and flags, and places two
' or three player pieces at their start points. Spielbrett_Load sets Pfad before Anweisungen_laden
' and Anfangswerte run. Anfangswerte then calls a fixed chain of setup routines and finally
' anfangen. anfangen prompts the active player, starting with player 1, by label and spoken audio,
' then enables the dice button.
Partial Public Class Spielbrett
    Inherits System.Windows.Forms.Form

    Private Sub Spielbrett_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Pfad = Menue_PZ.Pfad
        Anweisungen_laden()
        Anfangswerte()
    End Sub

    Sub Anfangswerte()
        Dim SpalteAz As Short
        Dim Platz As Short
        ' Seeds the VB Rnd generator with a value from 1 to 99 drawn from RND.
        Randomize(RND.Next(1, 100))
        Pfad = Menue_PZ.Pfad
        Kennung = Menue_PZ.Kennung
        aktiver_Spieler = 1
        Select Case Kennung

            ' Kennung 1 and any value other than 6 skip the copying below, so the rest of the
            ' setup keeps whatever settings, players and count the form already holds.
            Case 1
            Case 6  'bekannt aus Schreiben
                Rechenart = Menue_PZ.Rechenart
                ' Only the worksheet for the current Rechenart is closed, and its Erststart flag
                ' is set.
                If Rechenart = 1 Then   'Prozentrechnung
                    Rechenblatt_P.Close()
                    Erststart_P = True
                Else                    'Zinsrechnung
                    Rechenblatt_Z.Close()
                    Erststart_Z = True
                End If
                Musik = Menue_PZ.Musik
                Menue_PZ.S_Zaehler = aktiver_Spieler
                Eigene_Wahl = Menue_PZ.Eigene_Wahl
                AZ_Spieler = Menue_PZ.AZ_Spieler
                ' Always copies three rows, even in a two-player game. Column 0 holds the name and
                ' column 1 the value that anfangen compares to "m".
                For SpalteAz = 1 To 3
                    Spielerliste(SpalteAz, 0) = Menue_PZ.Spielerliste(SpalteAz, 0)
                    Spielerliste(SpalteAz, 1) = Menue_PZ.Spielerliste(SpalteAz, 1)
                Next
        End Select
        ' The caption shows the action a click would take, so it reads "Sprache aus" while Musik
        ' is on.
        If Musik = True Then
            bn_Sprache.Text = "Sprache aus"
        Else
            bn_Sprache.Text = "Sprache ein"
        End If
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        Grafiken_laden()
        ' Index 0 is left unset, so a die value of 1 to 6 indexes its word directly.
        Zahlwoerter(1) = "eine"
        Zahlwoerter(2) = "zwei"
        Zahlwoerter(3) = "drei"
        Zahlwoerter(4) = "vier"
        Zahlwoerter(5) = "fünf"
        Zahlwoerter(6) = "sechs"
        Platznummern_eingeben()
        Sperren_eintragen()
        Sperren_zuruecksetzen()
        Ereignisse_festlegen()
        Sprechbilder_laden()
        Spielfiguren_laden()
        pb_Anzeige_Sp.Image = Spielfiguren(4)
        pb_Anzeige_Sp.Visible = True
        ' Only 2 or 3 players are handled. Anfang(n, 1) is the x and Anfang(n, 2) the y start
        ' coordinate of piece n. For two players the third piece is hidden.
        Select Case AZ_Spieler
            Case 2
                pb_Spieler_1.Image = Spielfiguren(1)
                pb_Spieler_2.Image = Spielfiguren(2)
                pb_Spieler_1.Location = New Point(Anfang(1, 1), Anfang(1, 2))
                pb_Spieler_2.Location = New Point(Anfang(2, 1), Anfang(2, 2))
                pb_Spieler_3.Visible = False
            Case 3
                pb_Spieler_1.Image = Spielfiguren(1)
                pb_Spieler_2.Image = Spielfiguren(2)
                pb_Spieler_3.Image = Spielfiguren(3)
                pb_Spieler_1.Location = New Point(Anfang(1, 1), Anfang(1, 2))
                pb_Spieler_2.Location = New Point(Anfang(2, 1), Anfang(2, 2))
                pb_Spieler_3.Location = New Point(Anfang(3, 1), Anfang(3, 2))
                pb_Spieler_3.Visible = True
        End Select
        Bildzaehler_spr = 1
        For Platz = 1 To 3
            Platzzaehler(Platz) = 0
        Next
        rausgeworfen = False
        Ereignis_gewesen = False
        gb_Entscheidung.Visible = False
        gb_Loch.Visible = False
        Wuerfelton = True
        Fr_Zaehler = 1
        ' Runs last, so the first prompt comes only after every counter and flag above has been
        ' reset.
        anfangen()
    End Sub

    Sub anfangen()
        ' Any value other than "m", including an empty one, gets the form " liebe ". For example,
        ' a player "Anna" with "w" is greeted as Anweisungen_Brettspiel(1) & " liebe Anna".
        If Spielerliste(aktiver_Spieler, 1) = "m" Then
            Anrede = " lieber "
        Else
            Anrede = " liebe "
        End If
        Spieler_ausblenden(aktiver_Spieler)
        lb_Aufforderung.Text = Anweisungen_Brettspiel(1) & Anrede & Spielerliste(aktiver_Spieler, 0)
        Sounddauer = Sounddauer_feststellen("w")
        ' Without Eigene_Wahl the spoken prompt comes from a file named after the player.
        ' Otherwise one shared "direkt" file is used.
        If Eigene_Wahl = False Then
            Aufforderung_sprechen("\wuerfeln\" & Spielerliste(aktiver_Spieler, 0), Sounddauer)
        Else
            Aufforderung_sprechen("\wuerfeln\direkt", Sounddauer)
        End If
        bn_Wuerfel.Enabled = True
        bn_Wuerfel.Select()
    End Sub

    ''' <summary>
    ''' Maps player 1, 2 and 3 to the indicator images Spielfiguren 4, 5 and 6. Other numbers leave
    ''' the image unchanged but still set the name label.
    ''' </summary>
    Sub Spieler_ausblenden(ByVal Spielernr)
        Select Case Spielernr
            Case 1
                pb_Anzeige_Sp.Image = Spielfiguren(4)
            Case 2
                pb_Anzeige_Sp.Image = Spielfiguren(5)
            Case 3
                pb_Anzeige_Sp.Image = Spielfiguren(6)
        End Select
        lb_Anzeige.Text = Spielerliste(Spielernr, 0)
    End Sub

    Sub Ereignisse_festlegen()
        lb_Ereignis_1.Text = "Du würfelst nochmals"
        lb_Ereignis_2.Text = "Du rückst vor"
        lb_Ereignis_3.Text = "Du fällst zurück"
        lb_Ereignis_4.Text = "Du löst eine Aufgabe"
        lb_Ereignis_5.Text = "Du gehst zurück an den Start"
    End Sub

    Sub Grafiken_laden()
        Dim Zaehler As Short
        ' Each Bitmap.FromFile throws if its file is missing, which stops the whole setup.
        Spielfiguren(7) = Bitmap.FromFile(Pfad & "/Bilder/Spieler_im_Loch.jpg")
        Spielfiguren(8) = Bitmap.FromFile(Pfad & "/Bilder/Bruecke.jpg")
        Spielfiguren(9) = Bitmap.FromFile(Pfad & "/Bilder/_Loch.jpg")
        ' Loads eight dice images in two sets: column 1 from Wuerfel_n and column 2 from
        ' Wuerfel_Dn.
        For Zaehler = 1 To 8
            Wuerfel(Zaehler, 1) = Bitmap.FromFile(Pfad & "/Bilder/Wuerfel_" & CStr(Zaehler) & ".jpg")
            Wuerfel(Zaehler, 2) = Bitmap.FromFile(Pfad & "/Bilder/Wuerfel_D" & CStr(Zaehler) & ".jpg")
        Next
        ' All twenty blocking boxes share this one Bitmap object, just as the eight event fields
        ' below share Ereignisfeld.
        Loch = Spielfiguren(9)
        pb_Sperre_01.Image = Loch
        pb_Sperre_02.Image = Loch
        pb_Sperre_03.Image = Loch
        pb_Sperre_04.Image = Loch
        pb_Sperre_05.Image = Loch
        pb_Sperre_06.Image = Loch
        pb_Sperre_07.Image = Loch
        pb_Sperre_08.Image = Loch
        pb_Sperre_09.Image = Loch
        pb_Sperre_10.Image = Loch
        pb_Sperre_11.Image = Loch
        pb_Sperre_12.Image = Loch
        pb_Sperre_13.Image = Loch
        pb_Sperre_14.Image = Loch
        pb_Sperre_15.Image = Loch
        pb_Sperre_16.Image = Loch
        pb_Sperre_17.Image = Loch
        pb_Sperre_18.Image = Loch
        pb_Sperre_19.Image = Loch
        pb_Sperre_20.Image = Loch
        Ereignisfeld = Bitmap.FromFile(Pfad & "/Bilder/Ereignisfeld.jpg")
        pb_Ereignisfeld_1.Image = Ereignisfeld
        pb_Ereignisfeld_2.Image = Ereignisfeld
        pb_Ereignisfeld_3.Image = Ereignisfeld
        pb_Ereignisfeld_4.Image = Ereignisfeld
        pb_Ereignisfeld_5.Image = Ereignisfeld
        pb_Ereignisfeld_6.Image = Ereignisfeld
        pb_Ereignisfeld_7.Image = Ereignisfeld
        pb_Ereignisfeld_8.Image = Ereignisfeld
    End Sub

End Class
