' Runs a three-player board game on a form. Rolling ends in Timer1_Tick, which calls
' Felder_pruefen. That method works out the move's end field, Zugende, from the player's counter
' in Platzzaehler plus Augenzahl, then either passes the turn, asks about pits on the way through
' gb_Entscheidung, or calls Figur_ziehen. Event buttons act on the code in Aufgabe. Question
' results come back through Fragen_beantwortet. All methods share aktiver_Spieler, Platzzaehler
' and Platznummern: column 0 holds a field marker, columns 1 and 2 hold coordinates, and column 3
' holds occupancy. Anrede_festlegen must run for the player being addressed before each prompt is
' built.
Partial Public Class Spielbrett
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides the event box and then acts on Aufgabe. Cases "4" and "5" leave early, so bn_Wuerfel
    ''' stays disabled while the question or the yes/no decision is open. The other cases fall
    ''' through and re-enable the dice button.
    ''' </summary>
    Private Sub bn_Ereignis_ausfuehren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Ereignis_ausfuehren.Click
        gb_Ereignis.Visible = False
        bn_Ereignis_stopp.Enabled = True
        bn_Ereignis_ausfuehren.Enabled = False
        Select Case Aufgabe
            ' The same player keeps the turn. Eigene_Wahl picks the shared "direkt_n" sound
            ' instead of a per-player file.
            Case "1" 'Nocheinmal würfeln
                Anrede_festlegen(aktiver_Spieler)
                Ereignis_gewesen = True
                lb_Aufforderung.Text = Anweisungen_Brettspiel(6) & Anrede & Spielerliste(aktiver_Spieler, 0)
                Sounddauer = Sounddauer_feststellen("n")
                If Not Eigene_Wahl Then 'kein direktes Schliessen 
                    Aufforderung_sprechen("\wuerfeln\" & Spielerliste(aktiver_Spieler, 0) & "_n", Sounddauer)
                Else 'direktes Schliessen
                    Aufforderung_sprechen("\wuerfeln\direkt_n", Sounddauer)
                End If
            Case "2" 'Felder vor
                Felder_vor()
            Case "3" 'Felder zurück
                Felder_zurueck()
            Case "4" 'Aufgabe stellen
                Ereignis_gewesen = True
                Fr_Zaehler = 1
                zur_Frage(aktiver_Spieler)
                Exit Sub
            Case "5" 'Rauswurf
                ' The active player's counter goes to 0 and the picture goes to its Anfang
                ' coordinates. Only players 1 to 3 have pictures, so any other number moves none.
                Platzzaehler(aktiver_Spieler) = 0
                geworfener_Spieler = aktiver_Spieler
                Select Case aktiver_Spieler
                    Case 1
                        pb_Spieler_1.Location = New Point(Anfang(1, 1), Anfang(1, 2))
                    Case 2
                        pb_Spieler_2.Location = New Point(Anfang(2, 1), Anfang(2, 2))
                    Case 3
                        pb_Spieler_3.Location = New Point(Anfang(3, 1), Anfang(3, 2))
                End Select
                rausgeworfen = True
                Spieler_ausblenden(geworfener_Spieler)
                Anrede_festlegen(geworfener_Spieler)
                lb_Aufforderung.Text = Anweisungen_Brettspiel(7) & Anrede & Spielerliste(geworfener_Spieler, 0)
                Aufforderung_sprechen("Brettspiel_7", 3661)
                Fr_Zaehler = 1
                gb_Entscheidung.Visible = True
                bn_Ja.Select()
                Exit Sub

        End Select
        bn_Wuerfel.Enabled = True
        bn_Wuerfel.Select()

    End Sub

    ''' <summary>
    ''' Finds the first field from Zugende + 2 up to 55 that is not "besetzt" and not marked "s" or
    ''' "e". For example, Zugende 10 scans 12, 13 and so on. If no field qualifies, Platz stays 0
    ''' and Spieler_verschieben leaves the piece where it is.
    ''' </summary>
    Public Sub Felder_vor()
        'geht bis zum nächsten Feld ohne Hindernis
        Dim Platz As Short = 0  'hilfsvariable
        Dim Feld_x As Short  'Zählvariable fürs prüfen nachsten freien Feld
        For Feld_x = Zugende + 2 To 55
            If Platznummern(Feld_x, 3) <> "besetzt" AndAlso Platznummern(Feld_x, 0) <> "s" AndAlso Platznummern(Feld_x, 0) <> "e" Then
                Platz = Feld_x
                Exit For
            End If
        Next
        Spieler_verschieben(aktiver_Spieler, Platz)
        ' The turn always passes here, so the prompt below addresses the next player.
        Spieler_wechseln()

        Anrede_festlegen(aktiver_Spieler)
        lb_Aufforderung.Text = Anweisungen_Brettspiel(1) & Anrede & Spielerliste(aktiver_Spieler, 0)
        Sounddauer = Sounddauer_feststellen("w")
        If Not Eigene_Wahl Then
            Aufforderung_sprechen("\wuerfeln\" & Spielerliste(aktiver_Spieler, 0), Sounddauer)
        Else
            Aufforderung_sprechen("\wuerfeln\direkt", Sounddauer)
        End If
    End Sub

    ''' <summary>
    ''' Scans backward from Zugende - 2 down to 1 with the same tests as Felder_vor. For example,
    ''' Zugende 10 checks 8, 7 and so on. The turn passes only when Aufgabe is not "1".
    ''' Fragen_beantwortet calls this with Aufgabe "1" and switches the player itself afterwards, so
    ''' the switch is not done twice.
    ''' </summary>
    Public Sub Felder_zurueck()
        'geht zum nächsten Feld ohne Hindernis zurück (2 felder)
        Dim Platz As Short = 0  'hilfsvariable
        Dim Feld_x As Short  'Zählvariable fürs prüfen nachsten freien Feld
        For Feld_x = Zugende - 2 To 1 Step -1
            If Platznummern(Feld_x, 3) <> "besetzt" AndAlso Platznummern(Feld_x, 0) <> "s" AndAlso Platznummern(Feld_x, 0) <> "e" Then
                Platz = Feld_x
                Exit For
            End If
        Next
        Spieler_verschieben(aktiver_Spieler, Platz)
        'Aufgabenauswertung
        If Aufgabe <> "1" Then Spieler_wechseln()
        Anrede_festlegen(aktiver_Spieler)
        lb_Aufforderung.Text = Anweisungen_Brettspiel(1) & Anrede & Spielerliste(aktiver_Spieler, 0)
        Sounddauer = Sounddauer_feststellen("w")
        If Not Eigene_Wahl Then
            Aufforderung_sprechen("\wuerfeln\" & Spielerliste(aktiver_Spieler, 0), Sounddauer)
        Else
            Aufforderung_sprechen("\wuerfeln\direkt", Sounddauer)
        End If
    End Sub

    ''' <summary>
    ''' Turns a field number into picture coordinates by taking 6 from both stored coordinates. A
    ''' Zahl of 0 or less changes nothing, which is how the searches above report that no field was
    ''' found. Otherwise it plays the move sound, moves the picture, stores the counter and marks
    ''' the field occupied.
    ''' </summary>
    Public Sub Spieler_verschieben(ByVal Spielernr As Short, ByVal Zahl As Short)
        Dim Platz_X As Short  'Speichert die X-Koordinate der linken oberen Ecke für das Bild des Spielerbildes
        Dim Platz_Y As Short  'Speichert die Y-Koordinate der linken oberen Ecke für das Bild des Spielerbildes
        'Transformation der Feldnummer in reale Koordinaten des Bildchens in der Tabelle
        Platz_X = Platznummern(Zahl, 1) - 6
        Platz_Y = Platznummern(Zahl, 2) - 6
        If Not Zahl <= 0 Then
            If Wuerfelton Then My.Computer.Audio.Play(Pfad & "\sound\Zugton.wav", AudioPlayMode.Background)
            Select Case Spielernr
                Case 1
                    pb_Spieler_1.Location = New Point(Platz_X, Platz_Y)
                Case 2
                    pb_Spieler_2.Location = New Point(Platz_X, Platz_Y)
                Case 3
                    pb_Spieler_3.Location = New Point(Platz_X, Platz_Y)
            End Select
            Platzzaehler(Spielernr) = Zahl
            Platznummern(Zahl, 3) = "besetzt"
        End If
    End Sub

    ''' <summary>
    ''' Shows gb_Loch and proposes a target for the pit in nd_Loch. It takes one past the further of
    ''' the other two players' counters, then the first free field forward from there. For example,
    ''' players 2 and 3 on 12 and 20 give a start of 21. The two other slots are compared whatever
    ''' AZ_Spieler is.
    ''' </summary>
    Public Sub Loch_verschieben()
        Dim Platz_Sp1 As Short  'hilfsvariablen, die benötigt werden, 
        Dim Platz_Sp2 As Short  '             wenn beide "weiter" geworfen haben
        Dim Platz_Sp3 As Short
        Dim Platz_Min As Short
        Dim Platz As Short
        Anrede_festlegen(aktiver_Spieler)
        lb_Aufforderung.Text = Anweisungen_Brettspiel(8) & Anrede & Spielerliste(aktiver_Spieler, 0) & "."
        lb_Aufforderung.Text &= Anweisungen_Brettspiel(9)
        Aufforderung_sprechen("Brettspiel_8", 5445)
        gb_Loch.Visible = True
        Select Case aktiver_Spieler
            Case 1
                Platz_Sp2 = Platzzaehler(2)
                Platz_Sp3 = Platzzaehler(3)
                ' On equal counters the Else arm gives the same value.
                If Platz_Sp2 < Platz_Sp3 Then
                    Platz_Min = Platz_Sp3 + 1
                Else
                    Platz_Min = Platz_Sp2 + 1
                End If
            Case 2
                Platz_Sp1 = Platzzaehler(1)
                Platz_Sp3 = Platzzaehler(3)
                If Platz_Sp1 < Platz_Sp3 Then
                    Platz_Min = Platz_Sp3 + 1
                Else
                    Platz_Min = Platz_Sp1 + 1
                End If
            Case 3
                Platz_Sp2 = Platzzaehler(2)
                Platz_Sp1 = Platzzaehler(1)
                If Platz_Sp1 < Platz_Sp2 Then
                    Platz_Min = Platz_Sp2 + 1
                Else
                    Platz_Min = Platz_Sp1 + 1
                End If
        End Select
        Platz = CShort(optimaler_Platz(Platz_Min))
        ' If the forward result is 0 or 55, the search runs backward from the field just behind
        ' the active player.
        If Platz > 54 Or Platz = 0 Then
            Platz_Min = Platzzaehler(aktiver_Spieler) - 1
            Platz = CShort(optimaler_Platz_rueckwaerts(Platz_Min))
        End If
        nd_Loch.Value = Platz
        bn_Loch.Select()
    End Sub

    ''' <summary>
    ''' Has no return type, so it returns an Object, which callers convert with CShort. A Nummer
    ''' below 1 skips the loop and gives 0; for example, a player on field 1 passes 0.
    ''' </summary>
    Function optimaler_Platz_rueckwaerts(ByVal Nummer As Short)
        'sucht den nächsten freien rückwärts von Nummer.
        Dim Feldzaehler As Short
        Dim Zielfeld As Short = 0

        ' Scans from Nummer downward and returns the first field that is not occupied, not a pit
        ' and not marked "e". Returns 0 if there is none.
        For Feldzaehler = Nummer To 1 Step -1
            If Platznummern(Feldzaehler, 3) <> "besetzt" Then
                If Platznummern(Feldzaehler, 0) <> "s" Then
                    If Platznummern(Feldzaehler, 0) <> "e" Then
                        Zielfeld = Feldzaehler
                        Exit For
                    End If
                End If
            End If
        Next

        Return (Zielfeld)
    End Function

    ''' <summary>
    ''' Returns the first field from Nummer up to 55 that is not occupied and not marked "s" or "e",
    ''' or 0 if none qualifies. A Nummer above 55 skips the loop.
    ''' </summary>
    Function optimaler_Platz(ByVal Nummer As Short)
        'sucht den nächsten freien vorwärts von Nummer.
        Dim Feldzaehler As Short
        Dim Zielfeld As Short = 0

        For Feldzaehler = Nummer To 55
            If Platznummern(Feldzaehler, 3) <> "besetzt" Then
                If Platznummern(Feldzaehler, 0) <> "s" Then
                    If Platznummern(Feldzaehler, 0) <> "e" Then
                        Zielfeld = Feldzaehler
                        Exit For
                    End If
                End If
            End If
        Next

        Return (Zielfeld)
    End Function

    ''' <summary>
    ''' An occupied field, or one marked "s" or "e", is refused with a spoken hint and gb_Loch stays
    ''' open for another choice. Otherwise the marker at Zugende is cleared, the chosen field
    ''' becomes "s", and play continues through Loch_schieben and Spielerwechsel.
    ''' </summary>
    Private Sub bn_Loch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Loch.Click
        Dim Zielfeld As Short = Convert.ToInt16(nd_Loch.Value)
        If Platznummern(Zielfeld, 3) = "besetzt" Or Platznummern(Zielfeld, 0) = "s" Or Platznummern(Zielfeld, 0) = "e" Then
            Anrede_festlegen(aktiver_Spieler)
            lb_Aufforderung.Text = Anweisungen_Brettspiel(10) & Anrede & Spielerliste(aktiver_Spieler, 0) & ". "
            lb_Aufforderung.Text &= Anweisungen_Brettspiel(11)
            Aufforderung_sprechen("Brettspiel_10", 7296)
        Else
            gb_Loch.Visible = False
            Platznummern(Zugende, 0) = ""
            Platznummern(Zielfeld, 0) = "s"
            Loch_schieben(Zielfeld)
            Spielerwechsel()
        End If
    End Sub


    ''' <summary>
    ''' Branches on two flags, Aufgabe_richtig and rausgeworfen, giving four outcomes after a
    ''' question.
    ''' </summary>
    Public Sub Fragen_beantwortet()
        ' Angaben, welches Programm aufgerufen wird
        'zur Frage(aktueller Spieler)                    
        'Angaben über die Logik nach richtiger Beantwortung der Frage(ist die Frage aus der Grube, ist die Frage gefroren)
        'Angabe über Logik nach Nicht-richtiger Beantwortung der Frage
        If Aufgabe_richtig Then
            'nach richtiger Beantwortung
            If rausgeworfen Then
                ' On a correct answer the thrown player goes back through Zurueck_ins_Feld and the
                ' flag is cleared before the dice are re-enabled.
                Anrede_festlegen(geworfener_Spieler)
                Zurueck_ins_Feld(geworfener_Spieler)
                rausgeworfen = False
                bn_Wuerfel.Enabled = True
                bn_Wuerfel.Select()
                'Spieler vom Feld nehmen
                Spieler_ausblenden(aktiver_Spieler)
            Else
                ' The prompt is spoken only when the dice sound is off. Sperren_auf runs before
                ' Figur_ziehen continues the move.
                If Aufgabe = "1" Then 'Feld vor
                    Ereignis_gewesen = False
                    Aufgabe = ""
                End If
                Anrede_festlegen(aktiver_Spieler)
                lb_Aufforderung.Text = Anweisungen_Brettspiel(12) & Anrede & Spielerliste(aktiver_Spieler, 0)
                If Not Wuerfelton Then
                    Aufforderung_sprechen("Brettspiel_11", 2219)
                End If
                Sperren_auf()
                Figur_ziehen()
            End If
        Else
            ' A player thrown back to the start (event "5" or another piece) takes the Else branch:
            ' bn_Ja_Click has already passed the turn on.
            If Not rausgeworfen Then 'Spieler landet auf der Erde
                ' Taking Augenzahl off Zugende gives the field before the roll, and Felder_zurueck
                ' searches from two below that. For example, a player on 10 who rolled 4 has
                ' Zugende 14, which becomes 10, so the scan starts at 8.
                If Aufgabe = "1" Then 'feld vor
                    Zugende = Zugende - Augenzahl
                    Felder_zurueck()
                    Ereignis_gewesen = False
                    Aufgabe = ""
                End If
                ' Both values are reset so that no roll or event code carries over into the next
                ' player's turn.
                Aufgabe = ""
                Augenzahl = 0
                Anrede_festlegen(aktiver_Spieler)

                ' The message is built in two halves around Spieler_wechseln. The first half names
                ' the player who failed, the second names the next player, which is why
                ' Anrede_festlegen runs before each half.
                lb_Aufforderung.Text = "Leider nicht geschafft," & Anrede & Spielerliste(aktiver_Spieler, 0)
                Spieler_wechseln()

                Anrede_festlegen(aktiver_Spieler)
                lb_Aufforderung.Text &= ". Du kannst jetzt würfeln," & Anrede & Spielerliste(aktiver_Spieler, 0) & "."
                Sounddauer = Sounddauer_feststellen("_ng")
                If Not Eigene_Wahl Then
                    Aufforderung_sprechen("\_ng\" & Spielerliste(aktiver_Spieler, 0) & "_ng", Sounddauer)
                Else
                    Aufforderung_sprechen("\_ng\direkt", Sounddauer)
                End If
            Else
                Anrede_festlegen(geworfener_Spieler)
                Spieler_ausblenden(aktiver_Spieler)
                ' Here the turn is not passed again, and the prompt goes straight to
                ' aktiver_Spieler.
                rausgeworfen = False
                lb_Aufforderung.Text = "Leider nicht geschafft! "
                Anrede_festlegen(aktiver_Spieler)
                lb_Aufforderung.Text &= Anweisungen_Brettspiel(1) & Anrede & Spielerliste(aktiver_Spieler, 0) & "."
                Sounddauer = Sounddauer_feststellen("ng_")
                If Not Eigene_Wahl Then
                    Aufforderung_sprechen("\ng_\ng_" & Spielerliste(aktiver_Spieler, 0), Sounddauer)
                Else
                    Aufforderung_sprechen("\ng_\direkt", Sounddauer)
                End If
            End If

            ' Both failure branches end by handing the dice back.
            bn_Wuerfel.Enabled = True
            bn_Wuerfel.Select()
        End If
    End Sub

    ''' <summary>
    ''' Adds the roll to the active counter and then looks for the other player on that field. The
    ''' Else arms take the remaining player without comparing, so this must only be called when some
    ''' other player shares the new field. For example, player 1 on 8 rolls 3 and lands on 11; if
    ''' player 2 is on 11, player 2 is thrown, otherwise player 3.
    ''' </summary>
    Public Sub Spieler_werfen()  'Der Spieler wurde auf der Erde geworfen
        Platzzaehler(aktiver_Spieler) += Augenzahl
        Select Case aktiver_Spieler
            Case 1
                If Platzzaehler(2) = Platzzaehler(1) Then 'Spieler 2 läuft auf Sp1 auf
                    geworfener_Spieler = 2
                    pb_Spieler_2.Location = New Point(Anfang(2, 1), Anfang(2, 2))
                Else 'Spieler 3 läuft auf Sp1 auf
                    geworfener_Spieler = 3
                    pb_Spieler_3.Location = New Point(Anfang(3, 1), Anfang(3, 2))
                End If
            Case 2
                If Platzzaehler(1) = Platzzaehler(2) Then
                    geworfener_Spieler = 1
                    pb_Spieler_1.Location = New Point(Anfang(1, 1), Anfang(1, 2))
                Else 'Spieler 3 läuft auf Sp2 auf
                    geworfener_Spieler = 3
                    pb_Spieler_3.Location = New Point(Anfang(3, 1), Anfang(3, 2))
                End If
            Case 3
                If Platzzaehler(2) = Platzzaehler(3) Then
                    geworfener_Spieler = 2
                    pb_Spieler_2.Location = New Point(Anfang(2, 1), Anfang(2, 2))
                Else
                    geworfener_Spieler = 1
                    pb_Spieler_1.Location = New Point(Anfang(1, 1), Anfang(1, 2))
                End If
        End Select
        Spieler_ausblenden(geworfener_Spieler)
        rausgeworfen = True
        ' Counter 0 stands for the start position, the same as event "5" uses.
        Platzzaehler(geworfener_Spieler) = 0 'Spieler auf die Erde platzieren
        Anrede_festlegen(geworfener_Spieler)
        lb_Aufforderung.Text = Anweisungen_Brettspiel(7) & Anrede & Spielerliste(geworfener_Spieler, 0) & "."
        Aufforderung_sprechen("Brettspiel_7", 3661)
        Fr_Zaehler = 1
        gb_Entscheidung.Visible = True
        bn_Ja.Select()
    End Sub

    ''' <summary>
    ''' Feldzaehler is shared, not local, and keeps the start field for later steps.
    ''' </summary>
    Public Sub Felder_pruefen()
        Dim Grube As String     'Hilfsvariable für die varioablen Ausgaben
        Dim was_passiert As String     'Hilfsvariable für die varioablen Ausgaben
        Dim Ton_Nummer As String  'Nummer der Sounddatei, die abgespielt werden soll
        Dim Tondauer As Integer
        Dim Fl As Short  'Hilfsvariable für Schleife

        Fr_Zaehler = 0
        Hindernis = False
        Feldzaehler = Platzzaehler(aktiver_Spieler)  'Übernimmt die aktuelle Position des Spielers
        Zugende = Feldzaehler + Augenzahl  'Trägt das Zugende aufgrund der Augenzahl ein

        ' Field 56 can still be reached, but more is not allowed. For example, from 53 a roll of 3
        ' ends on 56, while a roll of 5 gives 58, loses the turn and resets Augenzahl.
        If Zugende > 56 Then  'Das Feld wurde überschritten
            Anrede_festlegen(aktiver_Spieler)
            lb_Aufforderung.Text = Anweisungen_Brettspiel(13) & Anrede & Spielerliste(aktiver_Spieler, 0) & ". "
            Aufforderung_sprechen("Brettspiel_12", 2211)
            Augenzahl = 0 : Aufgabe = ""
            Spieler_wechseln()
            Anrede_festlegen(aktiver_Spieler)
            lb_Aufforderung.Text &= "Du bist an der Reihe," & Anrede & Spielerliste(aktiver_Spieler, 0) & ". "
            bn_Wuerfel.Enabled = True
            bn_Wuerfel.Select()
        Else  'Felder prüfen ob ein Hindernis vorliegt
            ' Only fields strictly between start and end are checked. From 10 with a 4 the loop
            ' checks 11 to 13; a roll of 1 checks nothing.
            For Fl = Feldzaehler + 1 To Zugende - 1
                If Platznummern(Fl, 0) = "s" Then
                    Fr_Zaehler += 1
                    Hindernis = True
                End If
            Next
            If Hindernis Then  'Auf dem Weg befindet sich eine Grube
                ' One pit and several pits use different texts and sounds. For several, the count
                ' is built into the text.
                If Fr_Zaehler = 1 Then
                    Grube = Anweisungen_Brettspiel(15)
                    was_passiert = Anweisungen_Brettspiel(16)
                    Ton_Nummer = "Brettspiel_14"
                    Tondauer = 5406
                Else
                    Grube = "fällst du in " & CStr(Fr_Zaehler) & " Gruben,"
                    was_passiert = Anweisungen_Brettspiel(18)
                    Ton_Nummer = "Brettspiel_17"
                    Tondauer = 5467
                End If
                Anrede_festlegen(aktiver_Spieler)
                lb_Aufforderung.Text = Anweisungen_Brettspiel(14) & Grube & Anrede & Spielerliste(aktiver_Spieler, 0) & was_passiert
                Aufforderung_sprechen(Ton_Nummer, Tondauer)
                gb_Entscheidung.Visible = True
                bn_Ja.Select()
            Else  'Felder frei
                ' No pit on the way, so any earlier event state is dropped before the piece moves.
                Ereignis_gewesen = False : Aufgabe = ""
                Figur_ziehen()

            End If
        End If
    End Sub

    ''' <summary>
    ''' The roll is added to the counter only if the last Felder_pruefen found no pit. A 6 keeps the
    ''' same player and uses the "_n" prompt; anything lower passes the turn.
    ''' </summary>
    Public Sub Spielerwechsel()
        If Not Hindernis Then
            Platzzaehler(aktiver_Spieler) += Augenzahl
        End If

        If Augenzahl < 6 Then 'Wechsel
            Spieler_wechseln()
            Anrede_festlegen(aktiver_Spieler)
            lb_Aufforderung.Text = Anweisungen_Brettspiel(1) & Anrede & Spielerliste(aktiver_Spieler, 0)
            Sounddauer = Sounddauer_feststellen("w")
            If Not Eigene_Wahl Then
                Aufforderung_sprechen("\wuerfeln\" & Spielerliste(aktiver_Spieler, 0), Sounddauer)
            Else
                Aufforderung_sprechen("\wuerfeln\direkt", Sounddauer)
            End If
        Else 'Nocheinmal
            Anrede_festlegen(aktiver_Spieler)
            lb_Aufforderung.Text = Anweisungen_Brettspiel(6) & Anrede & Spielerliste(aktiver_Spieler, 0)
            Sounddauer = Sounddauer_feststellen("n")
            If Not Eigene_Wahl Then 'kein direktes Schliessen 
                Aufforderung_sprechen("\wuerfeln\" & Spielerliste(aktiver_Spieler, 0) & "_n", Sounddauer)
            Else 'direktes Schliessen
                Aufforderung_sprechen("\wuerfeln\direkt_n", Sounddauer)
            End If
        End If
        Anrede_festlegen(aktiver_Spieler)
        bn_Wuerfel.Enabled = True
        bn_Wuerfel.Select()
    End Sub

    ''' <summary>
    ''' Cycles from 1 to AZ_Spieler; with three players, player 3 wraps to 1. While rausgeworfen is
    ''' set, the thrown player is the one passed to Spieler_ausblenden.
    ''' </summary>
    Public Sub Spieler_wechseln()
        aktiver_Spieler += 1
        If aktiver_Spieler > AZ_Spieler Then
            aktiver_Spieler = 1
        End If
        'Spielerbilder ein- und ausblenden
        If rausgeworfen Then
            Spieler_ausblenden(geworfener_Spieler)
        Else
            Spieler_ausblenden(aktiver_Spieler)
        End If
    End Sub

    ''' <summary>
    ''' Column 1 equal to "m" gives " lieber " and any other value gives " liebe ". The result lands
    ''' in the shared Anrede, so it reflects only the last player passed in.
    ''' </summary>
    Public Sub Anrede_festlegen(ByVal Spielernr As Short)
        If Spielerliste(Spielernr, 1) = "m" Then
            Anrede = " lieber "
        Else
            Anrede = " liebe "
        End If
    End Sub


    ''' <summary>
    ''' Each tick alternates the two dice pictures by the parity of B_Zaehler. The shown picture
    ''' moves 102 pixels left and the interval grows by 35 ms, so the roll slows down.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' dreht den angezeigten Würfel
        If B_Zaehler Mod 2 = 0 Then
            pb_Wuerfel_2.Image = Wuerfel(Bildzaehler, 2)
            pb_Wuerfel_2.Location = New Point(Anf_Wuerfel_2X, Anf_Wuerfel_2Y)
            pb_Wuerfel_1.Visible = False
            pb_Wuerfel_2.Visible = True
            Anf_Wuerfel_2X -= 102
        Else
            pb_Wuerfel_1.Location = New Point(Anf_Wuerfel_1X, Anf_Wuerfel_1Y)
            pb_Wuerfel_1.Image = Wuerfel(Bildzaehler, 1)
            pb_Wuerfel_2.Visible = False
            pb_Wuerfel_1.Visible = True
            Anf_Wuerfel_1X -= 102

        End If
        If B_Zaehler < 12 Then
            If Wuerfelton Then My.Computer.Audio.Play(Pfad & "\sound\W_Ton.wav", AudioPlayMode.Background)
        End If        'Sound soll vor der Anzeige des letzten Bildes enden
        Timer1.Interval += 35
        Bildzaehler += 1
        B_Zaehler += 1
        ' Bildzaehler cycles from 1 to 8: after 8 it reaches 9 and is set back to 1.
        If Bildzaehler = 9 Then
            Bildzaehler = 1

        End If
        ' Stops only when B_Zaehler equals 12 exactly, so it must be below 12 when the timer is
        ' started. None of the counters, positions or the interval are reset here.
        If B_Zaehler = 12 Then  'Zeitbegrenzung für Ticks
            Timer1.Enabled = False

            ' The picture row shown differs from the number for most values; a 3, for example,
            ' shows row 6. After that, Felder_pruefen evaluates the roll.
            Select Case Augenzahl
                Case 1
                    pb_Wuerfel_1.Image = Wuerfel(1, 1)
                Case 2
                    pb_Wuerfel_1.Image = Wuerfel(2, 1)
                Case 3
                    pb_Wuerfel_1.Image = Wuerfel(6, 1)
                Case 4
                    pb_Wuerfel_1.Image = Wuerfel(8, 1)
                Case 5
                    pb_Wuerfel_1.Image = Wuerfel(4, 1)
                Case 6
                    pb_Wuerfel_1.Image = Wuerfel(7, 1)
            End Select
            Felder_pruefen()
        End If
    End Sub
End Class
