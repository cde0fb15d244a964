' Moves the players' figures over a board of 56 fields and reacts to the field each move ends on.
' The shared Platznummern table holds each field's kind, its screen coordinates and whether it is
' taken, so Platznummern_eingeben, Sperren_eintragen and Sperren_zuruecksetzen have to fill it
' before any move reads it. A roll disables the dice button and starts Timer1; Figur_ziehen starts
' Timer2, which steps the active figure one field per tick until Feldzaehler reaches Zugende. The
' target field then decides what follows: the end of the game, an event, a hole, throwing out
' another figure, or the next player's turn. An event field starts Timer3, which cycles a
' highlight over five labels until the stop button fixes Aufgabe, while zur_Frage and
' vor_oder_zurueck hand a turn to a calculation sheet and back.
Partial Public Class Spielbrett
    Inherits System.Windows.Forms.Form



#Region "Sperre"

    ''' <summary>
    ''' Fills the board tables. Anfang(player, 1 or 2) holds each player's start x and y: two
    ''' players start at x 60 and 105, any other count at 44, 84 and 124, all at y 444. Each
    ''' Platznummern row n describes field n: column 0 is the kind ("0" plain, "s" hole, "e" event),
    ''' columns 1 and 2 are x and y as strings, and column 3 records whether the field is taken.
    ''' </summary>
    Sub Platznummern_eingeben()

        ' Only a count of exactly 2 uses the two-slot layout; every other value fills three slots.
        If AZ_Spieler = 2 Then
            Anfang(2, 1) = 60
            Anfang(2, 2) = 444
            Anfang(1, 1) = 105
            Anfang(1, 2) = 444
        Else
            Anfang(3, 1) = 44
            Anfang(3, 2) = 444
            Anfang(2, 1) = 84
            Anfang(2, 2) = 444
            Anfang(1, 1) = 124
            Anfang(1, 2) = 444
        End If

        ' Coordinates are strings and are converted to numbers implicitly wherever a Point is
        ' built from them.
        Platznummern(1, 0) = "0"
        Platznummern(1, 1) = "164"
        Platznummern(1, 2) = "450"


        Platznummern(2, 0) = "0"
        Platznummern(2, 1) = "205"
        Platznummern(2, 2) = "450"

        Platznummern(3, 0) = "0"
        Platznummern(3, 1) = "248"
        Platznummern(3, 2) = "450"

        ' The "s" rows must be exactly the fields that Sperren_eintragen gives a hole number and
        ' that Sperren_zuruecksetzen places a picture on, or a figure would fall into a hole with
        ' no picture.
        Platznummern(4, 0) = "s"
        Platznummern(4, 1) = "289"
        Platznummern(4, 2) = "450"

        Platznummern(5, 0) = "0"
        Platznummern(5, 1) = "332"
        Platznummern(5, 2) = "450"

        Platznummern(6, 0) = "0"
        Platznummern(6, 1) = "374"
        Platznummern(6, 2) = "450"

        Platznummern(7, 0) = "0"
        Platznummern(7, 1) = "414"
        Platznummern(7, 2) = "450"

        Platznummern(8, 0) = "s"
        Platznummern(8, 1) = "456"
        Platznummern(8, 2) = "450"

        Platznummern(9, 0) = "0"
        Platznummern(9, 1) = "498"
        Platznummern(9, 2) = "450"

        Platznummern(10, 0) = "0"
        Platznummern(10, 1) = "540"
        Platznummern(10, 2) = "450"

        Platznummern(11, 0) = "0"
        Platznummern(11, 1) = "581"
        Platznummern(11, 2) = "450"

        ' An "e" field starts Ereignis when a move ends on it.
        Platznummern(12, 0) = "e"
        Platznummern(12, 1) = "622"
        Platznummern(12, 2) = "450"

        Platznummern(13, 0) = "0"
        Platznummern(13, 1) = "622"
        Platznummern(13, 2) = "408"

        Platznummern(14, 0) = "s"
        Platznummern(14, 1) = "623"
        Platznummern(14, 2) = "365"

        Platznummern(15, 0) = "0"
        Platznummern(15, 1) = "623"
        Platznummern(15, 2) = "322"

        Platznummern(16, 0) = "s"
        Platznummern(16, 1) = "623"
        Platznummern(16, 2) = "280"

        Platznummern(17, 0) = "0"
        Platznummern(17, 1) = "623"
        Platznummern(17, 2) = "236"

        Platznummern(18, 0) = "e"
        Platznummern(18, 1) = "623"
        Platznummern(18, 2) = "195"

        Platznummern(19, 0) = "s"
        Platznummern(19, 1) = "581"
        Platznummern(19, 2) = "195"

        Platznummern(20, 0) = "e"
        Platznummern(20, 1) = "537"
        Platznummern(20, 2) = "195"

        Platznummern(21, 0) = "0"
        Platznummern(21, 1) = "539"
        Platznummern(21, 2) = "237"

        Platznummern(22, 0) = "s"
        Platznummern(22, 1) = "539"
        Platznummern(22, 2) = "280"

        Platznummern(23, 0) = "0"
        Platznummern(23, 1) = "539"
        Platznummern(23, 2) = "323"

        Platznummern(24, 0) = "e"
        Platznummern(24, 1) = "539"
        Platznummern(24, 2) = "366"

        Platznummern(25, 0) = "s"
        Platznummern(25, 1) = "498"
        Platznummern(25, 2) = "366"

        Platznummern(26, 0) = "e"
        Platznummern(26, 1) = "456"
        Platznummern(26, 2) = "366"

        Platznummern(27, 0) = "0"
        Platznummern(27, 1) = "456"
        Platznummern(27, 2) = "323"

        Platznummern(28, 0) = "s"
        Platznummern(28, 1) = "456"
        Platznummern(28, 2) = "280"

        Platznummern(29, 0) = "0"
        Platznummern(29, 1) = "456"
        Platznummern(29, 2) = "237"

        Platznummern(30, 0) = "e"
        Platznummern(30, 1) = "456"
        Platznummern(30, 2) = "195"

        Platznummern(31, 0) = "s"
        Platznummern(31, 1) = "414"
        Platznummern(31, 2) = "195"

        Platznummern(32, 0) = "0"
        Platznummern(32, 1) = "372"
        Platznummern(32, 2) = "195"

        Platznummern(33, 0) = "0"
        Platznummern(33, 1) = "330"
        Platznummern(33, 2) = "195"

        Platznummern(34, 0) = "s"
        Platznummern(34, 1) = "289"
        Platznummern(34, 2) = "195"

        Platznummern(35, 0) = "s"
        Platznummern(35, 1) = "247"
        Platznummern(35, 2) = "195"

        Platznummern(36, 0) = "0"
        Platznummern(36, 1) = "206"
        Platznummern(36, 2) = "195"

        Platznummern(37, 0) = "0"
        Platznummern(37, 1) = "164"
        Platznummern(37, 2) = "195"

        Platznummern(38, 0) = "s"
        Platznummern(38, 1) = "121"
        Platznummern(38, 2) = "195"

        Platznummern(39, 0) = "e"
        Platznummern(39, 1) = "79"
        Platznummern(39, 2) = "195"

        Platznummern(40, 0) = "0"
        Platznummern(40, 1) = "80"
        Platznummern(40, 2) = "237"

        Platznummern(41, 0) = "s"
        Platznummern(41, 1) = "81"
        Platznummern(41, 2) = "281"

        Platznummern(42, 0) = "0"
        Platznummern(42, 1) = "81"
        Platznummern(42, 2) = "323"

        Platznummern(43, 0) = "e"
        Platznummern(43, 1) = "81"
        Platznummern(43, 2) = "366"

        Platznummern(44, 0) = "s"
        Platznummern(44, 1) = "123"
        Platznummern(44, 2) = "366"

        Platznummern(45, 0) = "0"
        Platznummern(45, 1) = "165"
        Platznummern(45, 2) = "366"

        Platznummern(46, 0) = "0"
        Platznummern(46, 1) = "207"
        Platznummern(46, 2) = "366"

        Platznummern(47, 0) = "s"
        Platznummern(47, 1) = "248"
        Platznummern(47, 2) = "366"

        Platznummern(48, 0) = "s"
        Platznummern(48, 1) = "290"
        Platznummern(48, 2) = "366"

        Platznummern(49, 0) = "s"
        Platznummern(49, 1) = "332"
        Platznummern(49, 2) = "366"

        Platznummern(50, 0) = "0"
        Platznummern(50, 1) = "374"
        Platznummern(50, 2) = "366"

        Platznummern(51, 0) = "0"
        Platznummern(51, 1) = "374"
        Platznummern(51, 2) = "323"

        Platznummern(52, 0) = "0"
        Platznummern(52, 1) = "374"
        Platznummern(52, 2) = "281"

        Platznummern(53, 0) = "s"
        Platznummern(53, 1) = "332"
        Platznummern(53, 2) = "281"

        Platznummern(54, 0) = "s"
        Platznummern(54, 1) = "290"
        Platznummern(54, 2) = "281"

        Platznummern(55, 0) = "s"
        Platznummern(55, 1) = "248"
        Platznummern(55, 2) = "281"

        ' Field 56 is the goal. Timer2_Tick checks Zugende = 56 before it reads a kind, so the "0"
        ' here is never tested.
        Platznummern(56, 0) = "0"
        Platznummern(56, 1) = "186"
        Platznummern(56, 2) = "281"

        ' Clears the taken marks on fields 1 to 55; the goal field 56 is left out because no
        ' branch reads its mark.
        For y As Short = 1 To 55
            Platznummern(y, 3) = ""
        Next



    End Sub

    ''' <summary>
    ''' Maps each field to a hole number from 1 to 20, or to 0 when the field has no hole.
    ''' Loch_fallen uses the number to pick pb_Sperre_nn; for example, field 19 gives 5 and
    ''' therefore pb_Sperre_05.
    ''' </summary>
    Sub Sperren_eintragen()
        For y As Short = 1 To 55
            ' Zeroing first means any field not listed below falls into Case Else in Loch_fallen
            ' and changes no picture.
            Sperrenliste(y) = 0
        Next

        Sperrenliste(4) = 1
        Sperrenliste(8) = 2
        Sperrenliste(14) = 3
        Sperrenliste(16) = 4
        Sperrenliste(19) = 5
        Sperrenliste(22) = 6
        Sperrenliste(25) = 7
        Sperrenliste(28) = 8
        Sperrenliste(31) = 9
        Sperrenliste(34) = 10
        Sperrenliste(35) = 11
        Sperrenliste(38) = 12
        Sperrenliste(41) = 13
        Sperrenliste(44) = 14
        Sperrenliste(47) = 15
        Sperrenliste(48) = 16
        Sperrenliste(49) = 17
        Sperrenliste(53) = 18
        Sperrenliste(54) = 19
        Sperrenliste(55) = 20
    End Sub

    ''' <summary>
    ''' Places each hole picture at its field's coordinates minus 6 on both axes. Timer2_Tick uses
    ''' the same offset for the figures, so a figure and a hole on one field share a location. Field
    ''' 4 gives (289 - 6, 450 - 6) = (283, 444).
    ''' </summary>
    Sub Sperren_zuruecksetzen()
        pb_Sperre_01.Location = New Point(Platznummern(4, 1) - 6, Platznummern(4, 2) - 6)
        pb_Sperre_02.Location = New Point(Platznummern(8, 1) - 6, Platznummern(8, 2) - 6)
        pb_Sperre_03.Location = New Point(Platznummern(14, 1) - 6, Platznummern(14, 2) - 6)
        pb_Sperre_04.Location = New Point(Platznummern(16, 1) - 6, Platznummern(16, 2) - 6)
        pb_Sperre_05.Location = New Point(Platznummern(19, 1) - 6, Platznummern(19, 2) - 6)
        pb_Sperre_06.Location = New Point(Platznummern(22, 1) - 6, Platznummern(22, 2) - 6)
        pb_Sperre_07.Location = New Point(Platznummern(25, 1) - 6, Platznummern(25, 2) - 6)
        pb_Sperre_08.Location = New Point(Platznummern(28, 1) - 6, Platznummern(28, 2) - 6)
        pb_Sperre_09.Location = New Point(Platznummern(31, 1) - 6, Platznummern(31, 2) - 6)
        pb_Sperre_10.Location = New Point(Platznummern(34, 1) - 6, Platznummern(34, 2) - 6)
        pb_Sperre_11.Location = New Point(Platznummern(35, 1) - 6, Platznummern(35, 2) - 6)
        pb_Sperre_12.Location = New Point(Platznummern(38, 1) - 6, Platznummern(38, 2) - 6)
        pb_Sperre_13.Location = New Point(Platznummern(41, 1) - 6, Platznummern(41, 2) - 6)
        pb_Sperre_14.Location = New Point(Platznummern(44, 1) - 6, Platznummern(44, 2) - 6)
        pb_Sperre_15.Location = New Point(Platznummern(47, 1) - 6, Platznummern(47, 2) - 6)
        pb_Sperre_16.Location = New Point(Platznummern(48, 1) - 6, Platznummern(48, 2) - 6)
        pb_Sperre_17.Location = New Point(Platznummern(49, 1) - 6, Platznummern(49, 2) - 6)
        pb_Sperre_18.Location = New Point(Platznummern(53, 1) - 6, Platznummern(53, 2) - 6)
        pb_Sperre_19.Location = New Point(Platznummern(54, 1) - 6, Platznummern(54, 2) - 6)
        pb_Sperre_20.Location = New Point(Platznummern(55, 1) - 6, Platznummern(55, 2) - 6)
    End Sub
#End Region

    ''' <summary>
    ''' Closes the board. For Kennung 6 it also closes the help form and whichever calculation sheet
    ''' Rechenart selects (1 means Rechenblatt_P, anything else Rechenblatt_Z) and shows the menu
    ''' again. For any other Kennung it only closes.
    ''' </summary>
    Private Sub bn_Spiel_beenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Spiel_beenden.Click

        Me.Close()
        Select Case Kennung

            Case 6
                Hilfe_PZ.Close()
                If Rechenart = 1 Then
                    Rechenblatt_P.Close()
                Else
                    Rechenblatt_Z.Close()
                End If
                Menue_PZ.Show()
            Case Else
        End Select
        ' These steps still run after Me.Close. They hide the end button and enable the dice, so
        ' the form opens ready to roll.
        bn_Spiel_beenden.Visible = False
        bn_Wuerfel.Enabled = True
    End Sub


    ''' <summary>
    ''' Hides the board while a calculation sheet is shown to the given player. It resets the
    ''' sheet's task counter to 1 and passes on the number of tasks from Fr_Zaehler. Only Kennung 6
    ''' opens a sheet; for other values the board is hidden and nothing else is shown.
    ''' </summary>
    Sub zur_Frage(ByVal Spielernummer As Short) 'Rechenfrage aufrufen
        Me.Hide()


        Select Case Kennung

            Case 6
                If Rechenart = 1 Then
                    Rechenblatt_P.A_Zaehler = 1
                    Rechenblatt_P.S_Zaehler = Spielernummer
                    Rechenblatt_P.Anzahl_Aufgaben = Fr_Zaehler
                    ' On the first call the flag is only cleared, without Aufgaben_Stellen. Every
                    ' later call runs Aufgaben_Stellen before Show, and each sheet keeps its own
                    ' flag.
                    If Erststart_P = False Then
                        Rechenblatt_P.Aufgaben_Stellen()
                    Else
                        Erststart_P = False
                    End If
                    Rechenblatt_P.Show()
                Else
                    Rechenblatt_Z.A_Zaehler = 1
                    Rechenblatt_Z.S_Zaehler = Spielernummer
                    Rechenblatt_Z.Anzahl_Aufgaben = Fr_Zaehler
                    If Erststart_Z = False Then
                        Rechenblatt_Z.Aufgaben_Stellen()
                    Else
                        Erststart_Z = False
                    End If
                    Rechenblatt_Z.Show()
                End If


            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Continues the turn after a task: a right answer moves the figure forward, a wrong one moves
    ''' it back.
    ''' </summary>
    Sub vor_oder_zurueck()

        If Aufgabe_richtig = True Then
            Felder_vor()
        Else
            Felder_zurueck()
        End If

        ' Re-enables the dice and gives it keyboard focus for the next roll, then clears
        ' Ereignis_gewesen for the next turn.
        bn_Wuerfel.Enabled = True
        bn_Wuerfel.Select()
        Ereignis_gewesen = False

    End Sub

    Private Sub bn_Wuerfel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Wuerfel.Click


        ' Puts both dice pictures back at their start positions on every roll.
        Anf_Wuerfel_1X = 620
        Anf_Wuerfel_1Y = 520
        Anf_Wuerfel_2X = 560
        Anf_Wuerfel_2Y = 520
        ' Stays disabled until vor_oder_zurueck or bn_Spiel_beenden_Click enables it again, so a roll
        ' cannot start during a turn.
        bn_Wuerfel.Enabled = False
        ' Random.Next excludes its upper bound, so Bildzaehler lies in 1 to 8 and Augenzahl in 1
        ' to 6.
        Bildzaehler = RND.Next(1, 9)
        Augenzahl = RND.Next(1, 7)
        ' B_Zaehler restarts the animation count, and Timer1 ticks every 20 ms.
        B_Zaehler = 1
        Timer1.Interval = 20

        Timer1.Enabled = True


    End Sub

    ''' <summary>
    ''' Frees the field the figure is leaving, then lets Timer2 walk it forward. Feldzaehler must
    ''' hold the current field and Zugende the target before this is called.
    ''' </summary>
    Sub Figur_ziehen()
        Platznummern(Feldzaehler, 3) = ""
        Timer2.Enabled = True
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Dim X_Koordinate, Y_Koordinate As Short

        ' Reads the next field's coordinates, not the current one's, and applies the same -6
        ' offset as the holes.
        X_Koordinate = Platznummern(Feldzaehler + 1, 1) - 6
        Y_Koordinate = Platznummern(Feldzaehler + 1, 2) - 6
        If Wuerfelton = True Then
            My.Computer.Audio.Play(Pfad & "\sound\Zugton.wav", AudioPlayMode.Background)
        End If

        ' Each figure is hidden, moved and shown again. For an aktiver_Spieler outside 1 to 3 no
        ' figure moves, but Feldzaehler still advances.
        Select Case aktiver_Spieler

            Case 1
                pb_Spieler_1.Visible = False
                pb_Spieler_1.Location = New Point(X_Koordinate, Y_Koordinate)
                pb_Spieler_1.Visible = True

            Case 2
                pb_Spieler_2.Visible = False
                pb_Spieler_2.Location = New Point(X_Koordinate, Y_Koordinate)
                pb_Spieler_2.Visible = True

            Case 3
                pb_Spieler_3.Visible = False
                pb_Spieler_3.Location = New Point(X_Koordinate, Y_Koordinate)
                pb_Spieler_3.Visible = True

            Case Else
        End Select

        ' Example: with Feldzaehler 3 and Zugende 5, the first tick moves the figure to field 4 at
        ' (283, 444) and the second to field 5 at (326, 444). Feldzaehler is then 5, which meets
        ' Zugende, so the timer stops.
        Feldzaehler = Feldzaehler + 1
        ' Using >= also stops the walk when Feldzaehler starts at or beyond Zugende, after one
        ' step.
        If Feldzaehler >= Zugende Then
            Timer2.Enabled = False
            ' Sperren_zu runs once the walk stops, before the target field is evaluated.
            Sperren_zu()
            ' Reaching field 56 ends the game. The dice stays disabled, the end button is hidden,
            ' and the player's place is set to 56 before Auswertung_erstellen runs.
            If Zugende = 56 Then


                Anrede_festlegen(aktiver_Spieler)
                lb_Aufforderung.Text = Anweisungen_Brettspiel(2) & Anrede & Spielerliste(aktiver_Spieler, 0) & "!"
                Aufforderung_sprechen("Brettspiel_2", 2448)

                bn_Spiel_beenden.Visible = False
                bn_Wuerfel.Enabled = False
                Platzzaehler(aktiver_Spieler) = 56
                Auswertung_erstellen()


            ElseIf Platznummern(Zugende, 0) = "e" Then
                ' On an event field the rolled points are added to the player's place counter
                ' before the event cycle starts.
                Platzzaehler(aktiver_Spieler) += Augenzahl
                Ereignis()
            ElseIf Platznummern(Zugende, 0) = "s" Then
                ' Holes are checked before the taken mark, so a figure landing on a hole never
                ' throws out another figure. The hole field is marked taken before the figure
                ' falls in and is moved on.
                Platznummern(Zugende, 3) = "besetzt"
                Loch_fallen()
                If Wuerfelton = True Then
                    If Spielerliste(aktiver_Spieler, 1) = "m" Then
                        My.Computer.Audio.Play(Pfad & "\sound\Loch_Hilfe_m.wav", AudioPlayMode.Background)
                    Else
                        My.Computer.Audio.Play(Pfad & "\sound\Loch_Hilfe_w.wav", AudioPlayMode.Background)
                    End If
                End If
                Loch_verschieben()
            ElseIf Platznummern(Zugende, 3) = "besetzt" Then
                ' The target is a plain or event-free field already marked taken by another
                ' figure.
                Spieler_werfen()
            Else
                ' A free plain field is claimed for this figure, and the turn passes to the next
                ' player.
                Platznummern(Zugende, 3) = "besetzt"
                Spielerwechsel()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Hides the active figure and shows the hole on the target field with the image from
    ''' Spielfiguren(7).
    ''' </summary>
    Sub Loch_fallen()

        Select Case aktiver_Spieler
            Case 1
                pb_Spieler_1.Visible = False

            Case 2
                pb_Spieler_2.Visible = False

            Case 3
                pb_Spieler_3.Visible = False

            Case Else

        End Select

        ' Spielfiguren(0) receives the picture that pb_Sperre_01 shows before any hole image is
        ' replaced.
        Spielfiguren(0) = pb_Sperre_01.Image
        ' The hole number comes from Sperrenliste; for example, field 35 gives 11 and therefore
        ' pb_Sperre_11. A field with 0 falls into Case Else and changes nothing.
        Select Case Sperrenliste(Zugende)

            Case 1
                pb_Sperre_01.Image = Spielfiguren(7)
            Case 2
                pb_Sperre_02.Image = Spielfiguren(7)
            Case 3
                pb_Sperre_03.Image = Spielfiguren(7)
            Case 4
                pb_Sperre_04.Image = Spielfiguren(7)
            Case 5
                pb_Sperre_05.Image = Spielfiguren(7)
            Case 6
                pb_Sperre_06.Image = Spielfiguren(7)
            Case 7
                pb_Sperre_07.Image = Spielfiguren(7)
            Case 8
                pb_Sperre_08.Image = Spielfiguren(7)
            Case 9
                pb_Sperre_09.Image = Spielfiguren(7)
            Case 10
                pb_Sperre_10.Image = Spielfiguren(7)
            Case 11
                pb_Sperre_11.Image = Spielfiguren(7)
            Case 12
                pb_Sperre_12.Image = Spielfiguren(7)
            Case 13
                pb_Sperre_13.Image = Spielfiguren(7)
            Case 14
                pb_Sperre_14.Image = Spielfiguren(7)
            Case 15
                pb_Sperre_15.Image = Spielfiguren(7)
            Case 16
                pb_Sperre_16.Image = Spielfiguren(7)
            Case 17
                pb_Sperre_17.Image = Spielfiguren(7)
            Case 18
                pb_Sperre_18.Image = Spielfiguren(7)
            Case 19
                pb_Sperre_19.Image = Spielfiguren(7)
            Case 20
                pb_Sperre_20.Image = Spielfiguren(7)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Opens the event panel, prompts the active player and starts Timer3 to cycle through the five
    ''' event labels.
    ''' </summary>
    Sub Ereignis()
        gb_Ereignis.Visible = True
        Anrede_festlegen(aktiver_Spieler)
        lb_Aufforderung.Text = Anweisungen_Brettspiel(3) & Anrede & Spielerliste(aktiver_Spieler, 0) & "!"
        Aufforderung_sprechen("Brettspiel_3", 3550)
        ' The label left dark by the last event is restored, so the cycle starts with none dark.
        For Each Schild As Label In {lb_Ereignis_1, lb_Ereignis_2, lb_Ereignis_3, lb_Ereignis_4, lb_Ereignis_5}
            Schild.BackColor = Color.WhiteSmoke : Schild.ForeColor = Color.Black
        Next
        ' Starting at 1 makes the first tick highlight label 1.
        Ereigniszaehler = 1
        ' Focus goes to the stop button so the player can stop the cycle at once.
        bn_Ereignis_stopp.Select()
        Timer3.Enabled = True

    End Sub

    ''' <summary>
    ''' Each tick moves the dark highlight to the next event label. The tick sound plays only when
    ''' Musik is off and Wuerfelton is on.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        If Musik = False Then
            If Wuerfelton = True Then
                My.Computer.Audio.Play(Pfad & "\sound\Zugton.wav", AudioPlayMode.Background)
            End If
        End If

        ' Case n darkens label n and restores the one before it. Case 1 restores label 5 because
        ' the cycle wraps around.
        Select Case Ereigniszaehler

            Case 1
                lb_Ereignis_5.BackColor = Color.WhiteSmoke
                lb_Ereignis_5.ForeColor = Color.Black
                lb_Ereignis_1.BackColor = Color.DarkGray
                lb_Ereignis_1.ForeColor = Color.WhiteSmoke

            Case 2
                lb_Ereignis_1.BackColor = Color.WhiteSmoke
                lb_Ereignis_1.ForeColor = Color.Black
                lb_Ereignis_2.BackColor = Color.DarkGray
                lb_Ereignis_2.ForeColor = Color.WhiteSmoke

            Case 3
                lb_Ereignis_2.BackColor = Color.WhiteSmoke
                lb_Ereignis_2.ForeColor = Color.Black
                lb_Ereignis_3.BackColor = Color.DarkGray
                lb_Ereignis_3.ForeColor = Color.WhiteSmoke

            Case 4
                lb_Ereignis_3.BackColor = Color.WhiteSmoke
                lb_Ereignis_3.ForeColor = Color.Black
                lb_Ereignis_4.BackColor = Color.DarkGray
                lb_Ereignis_4.ForeColor = Color.WhiteSmoke

            Case 5
                lb_Ereignis_4.BackColor = Color.WhiteSmoke
                lb_Ereignis_4.ForeColor = Color.Black
                lb_Ereignis_5.BackColor = Color.DarkGray
                lb_Ereignis_5.ForeColor = Color.WhiteSmoke
            Case Else
        End Select
        ' Example: at 5, label 5 turns dark and the count becomes 6, which resets to 1. The next
        ' tick then darkens label 1 and restores label 5.
        Ereigniszaehler += 1
        If Ereigniszaehler = 6 Then
            Ereigniszaehler = 1
        End If


    End Sub

    ''' <summary>
    ''' Swaps the stop button for the execute button, prompts with two joined instructions, and
    ''' stops the cycle so the highlighted label stays fixed.
    ''' </summary>
    Private Sub bn_Ereignis_stopp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Ereignis_stopp.Click

        bn_Ereignis_stopp.Enabled = False
        bn_Ereignis_ausfuehren.Enabled = True
        bn_Ereignis_ausfuehren.Select()

        Anrede_festlegen(aktiver_Spieler)
        lb_Aufforderung.Text = Anweisungen_Brettspiel(4) & Anweisungen_Brettspiel(5) & Anrede & Spielerliste(aktiver_Spieler, 0) & "!"

        Aufforderung_sprechen("Brettspiel_4", 2520)

        ' The timer is stopped before the labels are read, so no tick can move the highlight while
        ' Aufgabe is set.
        Timer3.Enabled = False

        ' The dark gray back color is the only record of the chosen event. Ereignis restores all
        ' labels before the cycle, so only the highlighted one is dark. If none is dark, Aufgabe
        ' keeps its previous value.
        If lb_Ereignis_1.BackColor = Color.DarkGray Then
            Aufgabe = "1"
        End If
        If lb_Ereignis_2.BackColor = Color.DarkGray Then
            Aufgabe = "2"
        End If
        If lb_Ereignis_3.BackColor = Color.DarkGray Then
            Aufgabe = "3"
        End If
        If lb_Ereignis_4.BackColor = Color.DarkGray Then
            Aufgabe = "4"
        End If
        If lb_Ereignis_5.BackColor = Color.DarkGray Then
            Aufgabe = "5"
        End If
    End Sub
End Class
