' Moves and toggles the blocker pictures on the board, handles the yes/no decision buttons,
' returns a player to a free field and builds the final ranking. Sperrenliste maps a field number
' to one of the twenty blocker pictures (1 to 20), and Platznummern holds each field's state in
' column 0 ("s", "o", "e"), its screen coordinates in columns 1 and 2 and "besetzt" in column 3.
' Sperren_auf stores the range it opened in Feldzaehlerspeicher and Zugendespeicher, so Sperren_zu
' must come after it to close the same range. The roll prompt built in several handlers uses
' Anweisungen_Brettspiel(1), which Anweisungen_laden must fill first.
Imports System.IO

Partial Public Class Spielbrett
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the blocker picture standing on field Zugende to field Feldnr and shows the active
    ''' player's picture again. The move happens in two steps: the picture is repositioned, and then
    ''' the Sperrenliste entry is transferred.
    ''' </summary>
    Public Sub Loch_schieben(ByVal Feldnr As Short)
        Select Case aktiver_Spieler
            Case 1
                pb_Spieler_1.Visible = True
            Case 2
                pb_Spieler_2.Visible = True
            Case 3
                pb_Spieler_3.Visible = True
        End Select
        ' The picture is placed 6 pixels up and left of the field's coordinates, so field
        ' coordinates (100, 200) put it at (94, 194). A Sperrenliste value of 0 or outside 1 to 20
        ' matches no case, so no picture moves.
        Select Case Sperrenliste(Zugende)
            Case 1
                pb_Sperre_01.Image = Spielfiguren(0)
                pb_Sperre_01.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 2
                pb_Sperre_02.Image = Spielfiguren(0)
                pb_Sperre_02.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 3
                pb_Sperre_03.Image = Spielfiguren(0)
                pb_Sperre_03.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 4
                pb_Sperre_04.Image = Spielfiguren(0)
                pb_Sperre_04.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 5
                pb_Sperre_05.Image = Spielfiguren(0)
                pb_Sperre_05.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 6
                pb_Sperre_06.Image = Spielfiguren(0)
                pb_Sperre_06.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 7
                pb_Sperre_07.Image = Spielfiguren(0)
                pb_Sperre_07.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 8
                pb_Sperre_08.Image = Spielfiguren(0)
                pb_Sperre_08.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 9
                pb_Sperre_09.Image = Spielfiguren(0)
                pb_Sperre_09.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 10
                pb_Sperre_10.Image = Spielfiguren(0)
                pb_Sperre_10.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 11
                pb_Sperre_11.Image = Spielfiguren(0)
                pb_Sperre_11.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 12
                pb_Sperre_12.Image = Spielfiguren(0)
                pb_Sperre_12.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 13
                pb_Sperre_13.Image = Spielfiguren(0)
                pb_Sperre_13.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 14
                pb_Sperre_14.Image = Spielfiguren(0)
                pb_Sperre_14.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 15
                pb_Sperre_15.Image = Spielfiguren(0)
                pb_Sperre_15.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 16
                pb_Sperre_16.Image = Spielfiguren(0)
                pb_Sperre_16.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 17
                pb_Sperre_17.Image = Spielfiguren(0)
                pb_Sperre_17.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 18
                pb_Sperre_18.Image = Spielfiguren(0)
                pb_Sperre_18.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 19
                pb_Sperre_19.Image = Spielfiguren(0)
                pb_Sperre_19.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
            Case 20
                pb_Sperre_20.Image = Spielfiguren(0)
                pb_Sperre_20.Location = New Point(Platznummern(Feldnr, 1) - 6, Platznummern(Feldnr, 2) - 6)
        End Select
        ' The entry is handed over even when no picture moved, and Zugende is cleared so the same
        ' blocker is never listed on two fields. The field states in Platznummern column 0 are not
        ' changed here.
        Sperrenliste(Feldnr) = Sperrenliste(Zugende)
        Sperrenliste(Zugende) = 0
    End Sub

    ''' <summary>
    ''' Opens every blocker strictly between Feldzaehler and Zugende. For example, Feldzaehler 4 and
    ''' Zugende 9 check fields 5 to 8.
    ''' </summary>
    Public Sub Sperren_auf()
        ' The bounds are saved before the loop so Sperren_zu can close exactly this range later,
        ' even after Feldzaehler and Zugende have changed. If Zugende - 1 is below Feldzaehler +
        ' 1, the loop is skipped but the bounds are still stored.
        Feldzaehlerspeicher = Feldzaehler + 1
        Zugendespeicher = Zugende - 1
        For i As Short = Feldzaehler + 1 To Zugende - 1
            If Platznummern(i, 0) = "s" Then
                Platznummern(i, 0) = "o"
                ' Only the field state and the picture change; the blocker stays in Sperrenliste
                ' on the same field.
                Select Case Sperrenliste(i)
                    Case Is = 1
                        pb_Sperre_01.Image = Spielfiguren(8)
                    Case Is = 2
                        pb_Sperre_02.Image = Spielfiguren(8)
                    Case Is = 3
                        pb_Sperre_03.Image = Spielfiguren(8)
                    Case Is = 4
                        pb_Sperre_04.Image = Spielfiguren(8)
                    Case Is = 5
                        pb_Sperre_05.Image = Spielfiguren(8)
                    Case Is = 6
                        pb_Sperre_06.Image = Spielfiguren(8)
                    Case Is = 7
                        pb_Sperre_07.Image = Spielfiguren(8)
                    Case Is = 8
                        pb_Sperre_08.Image = Spielfiguren(8)
                    Case Is = 9
                        pb_Sperre_09.Image = Spielfiguren(8)
                    Case Is = 10
                        pb_Sperre_10.Image = Spielfiguren(8)
                    Case Is = 11
                        pb_Sperre_11.Image = Spielfiguren(8)
                    Case Is = 12
                        pb_Sperre_12.Image = Spielfiguren(8)
                    Case Is = 13
                        pb_Sperre_13.Image = Spielfiguren(8)
                    Case Is = 14
                        pb_Sperre_14.Image = Spielfiguren(8)
                    Case Is = 15
                        pb_Sperre_15.Image = Spielfiguren(8)
                    Case Is = 16
                        pb_Sperre_16.Image = Spielfiguren(8)
                    Case Is = 17
                        pb_Sperre_17.Image = Spielfiguren(8)
                    Case Is = 18
                        pb_Sperre_18.Image = Spielfiguren(8)
                    Case Is = 19
                        pb_Sperre_19.Image = Spielfiguren(8)
                    Case Is = 20
                        pb_Sperre_20.Image = Spielfiguren(8)
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reverses Sperren_auf over the stored range, setting each "o" field back to "s" with picture
    ''' 9. A field already marked "o" before Sperren_auf ran is closed too, because the range alone
    ''' decides.
    ''' </summary>
    Public Sub Sperren_zu()
        For i As Short = Feldzaehlerspeicher To Zugendespeicher
            If Platznummern(i, 0) = "o" Then
                Platznummern(i, 0) = "s"
                Select Case Sperrenliste(i)
                    Case Is = 1
                        pb_Sperre_01.Image = Spielfiguren(9)
                    Case Is = 2
                        pb_Sperre_02.Image = Spielfiguren(9)
                    Case Is = 3
                        pb_Sperre_03.Image = Spielfiguren(9)
                    Case Is = 4
                        pb_Sperre_04.Image = Spielfiguren(9)
                    Case Is = 5
                        pb_Sperre_05.Image = Spielfiguren(9)
                    Case Is = 6
                        pb_Sperre_06.Image = Spielfiguren(9)
                    Case Is = 7
                        pb_Sperre_07.Image = Spielfiguren(9)
                    Case Is = 8
                        pb_Sperre_08.Image = Spielfiguren(9)
                    Case Is = 9
                        pb_Sperre_09.Image = Spielfiguren(9)
                    Case Is = 10
                        pb_Sperre_10.Image = Spielfiguren(9)
                    Case Is = 11
                        pb_Sperre_11.Image = Spielfiguren(9)
                    Case Is = 12
                        pb_Sperre_12.Image = Spielfiguren(9)
                    Case Is = 13
                        pb_Sperre_13.Image = Spielfiguren(9)
                    Case Is = 14
                        pb_Sperre_14.Image = Spielfiguren(9)
                    Case Is = 15
                        pb_Sperre_15.Image = Spielfiguren(9)
                    Case Is = 16
                        pb_Sperre_16.Image = Spielfiguren(9)
                    Case Is = 17
                        pb_Sperre_17.Image = Spielfiguren(9)
                    Case Is = 18
                        pb_Sperre_18.Image = Spielfiguren(9)
                    Case Is = 19
                        pb_Sperre_19.Image = Spielfiguren(9)
                    Case Is = 20
                        pb_Sperre_20.Image = Spielfiguren(9)
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' The yes answer clears Hindernis and asks the question. That is for the thrown-out player
    ''' when rausgeworfen is set, after which the turn passes on; otherwise it is for the active
    ''' player. rausgeworfen itself is left set here.
    ''' </summary>
    Private Sub bn_Ja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Ja.Click
        gb_Entscheidung.Visible = False
        Hindernis = False
        If rausgeworfen = True Then
            zur_Frage(geworfener_Spieler)
            Spieler_wechseln()
        Else
            zur_Frage(aktiver_Spieler)
        End If
    End Sub

    ''' <summary>
    ''' The no answer has three outcomes. After an event with Aufgabe "1", the pending move of
    ''' Augenzahl fields is taken back through Felder_zurueck. A thrown-out player's refusal passes
    ''' the turn and prompts the next player to roll. Any other case calls Spielerwechsel.
    ''' </summary>
    Private Sub bn_Nein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Nein.Click
        gb_Entscheidung.Visible = False
        If rausgeworfen = False Then
            If Ereignis_gewesen = True And Aufgabe = "1" Then
                ' Zugende is lowered before Felder_zurueck runs. The event flags are cleared first
                ' so a second no cannot subtract Augenzahl again.
                Zugende = Zugende - Augenzahl
                Ereignis_gewesen = False
                Aufgabe = ""
                Felder_zurueck()
            Else
                Spielerwechsel()
            End If
        Else
            ' The flag is reset before switching players, so the next turn starts without the
            ' thrown-out state.
            rausgeworfen = False
            Spieler_wechseln()
            Anrede_festlegen(aktiver_Spieler)
            lb_Aufforderung.Text = Anweisungen_Brettspiel(1) & Anrede & Spielerliste(aktiver_Spieler, 0)
            Sounddauer = Sounddauer_feststellen("w")
            If Eigene_Wahl = False Then
                ' The spoken prompt uses a recording named after the player unless Eigene_Wahl is
                ' set, in which case the generic "direkt" recording plays.
                Aufforderung_sprechen("\wuerfeln\" & Spielerliste(aktiver_Spieler, 0), Sounddauer)
            Else
                Aufforderung_sprechen("\wuerfeln\direkt", Sounddauer)
            End If
        End If
        ' The dice button is enabled and focused on every path, so the game can always continue
        ' with a roll.
        bn_Wuerfel.Enabled = True
        bn_Wuerfel.Select()
    End Sub

    ''' <summary>
    ''' Searches backwards from Zugende for the nearest field that is not "besetzt", not "s" and not
    ''' "e". The player is then moved there, and the next roll is prompted.
    ''' </summary>
    Public Sub Zurueck_ins_Feld(ByVal Spielernummer)
        Dim Feld As Short = 0
        ' For example, with Zugende 12, field 12 a blocker and field 11 occupied, a free field 10
        ' gives Feld = 10. If no field from Zugende down to 1 qualifies, Feld stays 0 and the
        ' player is moved to field 0.
        For i As Short = Zugende To 1 Step -1
            If Platznummern(i, 3) <> "besetzt" AndAlso Platznummern(i, 0) <> "s" _
                                               AndAlso Platznummern(i, 0) <> "e" Then
                Feld = i
                Exit For
            End If
        Next
        Spieler_verschieben(Spielernummer, Feld)
        ' The turn passes only for Aufgabe "5" when no one was thrown out; otherwise the same
        ' player is prompted again.
        If Aufgabe = "5" AndAlso rausgeworfen = False Then Spieler_wechseln()
        Anrede_festlegen(aktiver_Spieler)
        lb_Aufforderung.Text = Anweisungen_Brettspiel(1) & Anrede & Spielerliste(aktiver_Spieler, 0)
        Sounddauer = Sounddauer_feststellen("w")
        If Eigene_Wahl = False Then
            Aufforderung_sprechen("\wuerfeln\" & Spielerliste(aktiver_Spieler, 0), Sounddauer)
        Else
            Aufforderung_sprechen("\wuerfeln\direkt", Sounddauer)
        End If
    End Sub

    ''' <summary>
    ''' The button text names the action it will take, so "Ton aus" is shown while the dice sound is
    ''' on. Clicking swaps both the text and Wuerfelton.
    ''' </summary>
    Private Sub bn_Ton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Ton.Click
        If bn_Ton.Text = "Ton aus" Then
            bn_Ton.Text = "Ton an"
            Wuerfelton = False
        Else
            bn_Ton.Text = "Ton aus"
            Wuerfelton = True
        End If
    End Sub

    ''' <summary>
    ''' Closes the result box and hides every control of the third-place row, which
    ''' Auswertung_erstellen shows only for three players. It then offers the button to end the
    ''' game.
    ''' </summary>
    Private Sub bn_Auswertung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Auswertung.Click
        gb_Auswertung.Visible = False
        pb_Auswertung_3.Visible = False
        lb_Platz3_F.Visible = False
        lb_Platz3_W.Visible = False
        lb_Platz3_Gesamt.Visible = False
        Label13.Visible = False
        Label14.Visible = False
        Label15.Visible = False
        Label19.Visible = False
        Label20.Visible = False
        Label21.Visible = False
        lb_3_Platz.Visible = False
        lb_Name_3.Visible = False
        lb_Strich_31.Visible = False
        lb_Strich_32.Visible = False
        bn_Spiel_beenden.Visible = True
    End Sub

    ''' <summary>
    ''' Ranks the players by their total Platzzaehler + Punkte and fills one result row each for the
    ''' winner, the second and the third. For ties, the place labels are rewritten rather than the
    ''' order.
    ''' </summary>
    Public Sub Auswertung_erstellen()
        pb_Anzeige_Sp.Visible = False
        Dim Zweiter_Nummer, Dritter_Nummer, Differenz, P_1, P_2, P_3, Sieger_Nummer As Short
        ' For Kennung 6, Punkte is overwritten with twice the stored solved count from one of two
        ' sheets chosen by Rechenart, so 7 solved gives 14 points. Other Kennung values keep the
        ' existing Punkte.
        Select Case Kennung
            Case 6
                If Rechenart = 1 Then
                    For i As Short = 1 To 3
                        Punkte(i) = 2 * (Rechenblatt_P.geloest_save(i))
                    Next
                Else
                    For i As Short = 1 To 3
                        Punkte(i) = 2 * (Rechenblatt_Z.geloest_save(i))
                    Next
                End If
        End Select
        If AZ_Spieler = 2 Then
            P_1 = Platzzaehler(1) + Punkte(1)
            P_2 = Platzzaehler(2) + Punkte(2)
            ' Sieger_Nummer fills the first row, Zweiter_Nummer the second and Dritter_Nummer the
            ' third. Example: 10 against 14 gives a Differenz of -4, so player 2 wins and player 1
            ' is second.
            Differenz = P_1 - P_2
            Select Case Differenz
                Case Is = 0
                    ' On a tie, player 1 takes the first row and the second row's label is changed
                    ' to "Sieger:", so both rows show a winner.
                    Sieger_Nummer = 1
                    Zweiter_Nummer = 2
                    lb_2_Platz.Text = "Sieger:"
                Case Is < 0
                    Sieger_Nummer = 2
                    Zweiter_Nummer = 1
                Case Is > 0
                    Sieger_Nummer = 1
                    Zweiter_Nummer = 2
            End Select
        Else
            P_1 = Platzzaehler(1) + Punkte(1)
            P_2 = Platzzaehler(2) + Punkte(2)
            P_3 = Platzzaehler(3) + Punkte(3)
            ' Player 1 wins outright only with a strictly higher total than both others. If
            ' players 2 and 3 tie, the third row is relabelled "2. Platz:".
            If P_1 > Math.Max(P_2, P_3) Then
                Sieger_Nummer = 1
                Differenz = P_2 - P_3
                Select Case Differenz
                    Case Is = 0
                        Zweiter_Nummer = 2 : Dritter_Nummer = 3
                        lb_3_Platz.Text = "2. Platz:"
                    Case Is < 0
                        Zweiter_Nummer = 3 : Dritter_Nummer = 2
                    Case Is > 0
                        Zweiter_Nummer = 2 : Dritter_Nummer = 3
                End Select
            Else
                ' Player 1 ties the best of the others here, so the second row is relabelled
                ' "Sieger:" as well. For example, totals 10, 10, 7 give Differenz 3, so the rows
                ' read player 1, 2, 3 as Sieger, Sieger, 2. Platz. If all three are equal, the
                ' third row also becomes "Sieger:".
                If P_1 = Math.Max(P_2, P_3) Then
                    Sieger_Nummer = 1 : Differenz = P_2 - P_3
                    lb_2_Platz.Text = "Sieger:"
                    lb_3_Platz.Text = "2. Platz:"
                    Select Case Differenz
                        Case Is = 0
                            Zweiter_Nummer = 2 : Dritter_Nummer = 3
                            lb_3_Platz.Text = "Sieger:"
                        Case Is < 0
                            Zweiter_Nummer = 3 : Dritter_Nummer = 2
                        Case Is > 0
                            Zweiter_Nummer = 2 : Dritter_Nummer = 3
                    End Select
                Else
                    ' Player 1 is below the best of the others here. For 8, 10, 10, Differenz 0
                    ' makes player 2 the winner with player 3 labelled "Sieger:" in the second row
                    ' and player 1 as "2. Platz:". For 7, 5, 12, Differenz -7 makes player 3 the
                    ' winner, and 7 > 5 puts player 1 second.
                    Differenz = P_2 - P_3
                    Select Case Differenz
                        Case Is = 0
                            Sieger_Nummer = 2 : Zweiter_Nummer = 3 : Dritter_Nummer = 1
                            lb_3_Platz.Text = "2. Platz:"
                            lb_2_Platz.Text = "Sieger:"
                        Case Is < 0
                            Sieger_Nummer = 3
                            ' A tie between players 1 and 2 puts player 2 second without
                            ' relabelling; the same applies to players 1 and 3 in the next case.
                            If P_1 > P_2 Then Zweiter_Nummer = 1 : Dritter_Nummer = 2 Else Zweiter_Nummer = 2 : Dritter_Nummer = 1
                        Case Is > 0
                            Sieger_Nummer = 2
                            If P_1 > P_3 Then Zweiter_Nummer = 1 : Dritter_Nummer = 3 Else Zweiter_Nummer = 3 : Dritter_Nummer = 1
                    End Select
                End If
            End If
        End If
        ' Player pictures sit three positions after the player number in Spielfiguren, so player 1
        ' shows image 4. Each row shows Platzzaehler, Punkte and their sum.
        pb_Auswertung_1.Image = Spielfiguren(Sieger_Nummer + 3)
        lb_Name_1.Text = Spielerliste(Sieger_Nummer, 0)
        lb_Sieger_W.Text = Platzzaehler(Sieger_Nummer)
        lb_Sieger_F.Text = Punkte(Sieger_Nummer)
        lb_Sieger_Gesamt.Text = Platzzaehler(Sieger_Nummer) + Punkte(Sieger_Nummer)
        pb_Auswertung_2.Image = Spielfiguren(Zweiter_Nummer + 3)
        lb_Name_2.Text = Spielerliste(Zweiter_Nummer, 0)
        lb_Platz2_W.Text = Platzzaehler(Zweiter_Nummer)
        lb_Platz2_F.Text = Punkte(Zweiter_Nummer)
        lb_Platz2_Gesamt.Text = Platzzaehler(Zweiter_Nummer) + Punkte(Zweiter_Nummer)
        ' With two players, Dritter_Nummer stays 0 and the third row stays hidden.
        If AZ_Spieler = 3 Then
            pb_Auswertung_3.Image = Spielfiguren(Dritter_Nummer + 3)
            lb_Name_3.Text = Spielerliste(Dritter_Nummer, 0)
            lb_Platz3_W.Text = Platzzaehler(Dritter_Nummer)
            lb_Platz3_F.Text = Punkte(Dritter_Nummer)
            lb_Platz3_Gesamt.Text = Platzzaehler(Dritter_Nummer) + Punkte(Dritter_Nummer)
            pb_Auswertung_3.Visible = True
            lb_Platz3_F.Visible = True
            lb_Platz3_W.Visible = True
            lb_Platz3_Gesamt.Visible = True
            Label13.Visible = True
            Label14.Visible = True
            Label15.Visible = True
            Label19.Visible = True
            Label20.Visible = True
            Label21.Visible = True
            lb_3_Platz.Visible = True
            lb_Name_3.Visible = True
            lb_Strich_31.Visible = True
            lb_Strich_32.Visible = True
        End If
        gb_Auswertung.Visible = True
    End Sub

    ''' <summary>
    ''' Reads Brettspiel_1.txt to Brettspiel_18.txt from the Anweisungen folder under Pfad into
    ''' Anweisungen_Brettspiel(1) to (18). File.ReadAllText throws if any file is missing or
    ''' unreadable, which stops loading at that file.
    ''' </summary>
    Public Sub Anweisungen_laden()
        For i As Short = 1 To 18
            Anweisungen_Brettspiel(i) = File.ReadAllText(Pfad & "\Anweisungen\Brettspiel_" & i & ".txt")
        Next
    End Sub

End Class
