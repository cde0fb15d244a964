Imports WindowsApplication1.My

''' <summary>Das Würfelspiel (Spielbrett) für zwei oder drei Spieler.</summary>
Public Class SpielbrettTests
    ''' <summary>
    ''' Plays the board game Spielbrett through the main window. Brett picks the figures, switches
    ''' the board game on, starts percentage or interest practice and shortens Timer2 to 10 ms so
    ''' that moves end quickly. Wuerfeln clicks the die and then overwrites Augenzahl and B_Zaehler
    ''' so the throw is fixed, and waits for Timer1 and Timer2 to stop. Feld_setzen places a figure
    ''' by writing both its counter and the "besetzt" mark, and Ereignis_waehlen waits for the
    ''' wanted event label to be highlighted. Pits and events open a worksheet, which Aufgaben
    ''' answers until it closes; tests then check Platzzaehler, aktiver_Spieler, figure positions
    ''' and prompts built from the Anweisungen files.
    ''' </summary>
    Private Shared Function Anweisung(Nr As Integer) As String
        Return IO.File.ReadAllText("Anweisungen/Brettspiel_" & Nr & ".txt")
    End Function

    ''' <summary>Startet das Würfelspiel zur Prozentrechnung wie ein Spieler; die Figur läuft schnell.</summary>
    Private Shared Function Brett(Figuren As Func(Of Menue_PZ, PictureBox()), Optional Zins As Boolean = False) As Spielbrett
        Dim m = Ui.Hauptfenster()
        ' The click order decides the player numbers on the board.
        For Each f In Figuren(m)
            Klick(f)
        Next
        m.bn_Spielerzahl_Bild.PerformClick()
        ' rb_Brettspiel_ja is set before the settings are confirmed, so starting the practice
        ' opens the board instead of a worksheet.
        m.rb_Brettspiel_ja.Checked = True
        m.bn_Grundeinstellungen_OK.PerformClick()
        If Zins Then Zinsrechnung_starten(m) Else Prozentrechnung_starten(m)
        Dim s = MyProject.Forms.Spielbrett
        Assert.True(s.Visible)
        ' Interval is in milliseconds; 10 ms lets a move finish within the waits used below.
        Uhr(s, "Timer2").Interval = 10
        Return s
    End Function

    Private Shared Function Uhr(s As Spielbrett, Name As String) As System.Windows.Forms.Timer
        ' The timers are looked up under their name with a leading underscore, so "Timer2" is read
        ' as "_Timer2".
        Return Feld(Of System.Windows.Forms.Timer)(s, "_" & Name)
    End Function

    Private Shared Function Zwei() As Spielbrett
        Return Brett(Function(m) {m.pb_m_2, m.pb_w_3})
    End Function

    ''' <summary>Würfelt; der Test legt die Augenzahl fest und wartet, bis die Figur steht.</summary>
    Private Shared Sub Wuerfeln(s As Spielbrett, Zahl As Short)
        ' The throw is overwritten right after the click, and the figure then moves by Zahl
        ' fields.
        s.bn_Wuerfel.PerformClick()
        Setzen(s, "Augenzahl", Zahl)
        Setzen(s, "B_Zaehler", 11S)
        ' The wait ends only when both timers are off, that is when the figure stands still.
        Assert.True(Ui.Warten(Function() Not Uhr(s, "Timer1").Enabled And Not Uhr(s, "Timer2").Enabled, 10))
    End Sub

    ''' <summary>Stellt die Figur auf ein Feld (Zustand, den der Code liest).</summary>
    Private Shared Sub Feld_setzen(s As Spielbrett, Spieler As Short, Nr As Short)
        s.Platzzaehler(Spieler) = Nr
        ' Column 3 of Platznummern marks a field as occupied, and the code reads that mark besides
        ' Platzzaehler.
        Feld(Of String(,))(s, "Platznummern")(Nr, 3) = "besetzt"
    End Sub

    Private Shared Function Feldart(s As Spielbrett, Nr As Integer) As String
        ' Column 0 of Platznummern holds the field type; "s" marks a pit, as the pit tests check.
        Return Feld(Of String(,))(s, "Platznummern")(Nr, 0)
    End Function

    ''' <summary>Hält das Ereignis an, wenn das gewünschte markiert ist, und führt es aus.</summary>
    Private Shared Sub Ereignis_waehlen(s As Spielbrett, Nr As Integer)
        ' Timer3 moves the highlight across the five event labels; Nr counts from 1.
        Assert.True(s.gb_Ereignis.Visible And Uhr(s, "Timer3").Enabled)
        Dim Schild = {s.lb_Ereignis_1, s.lb_Ereignis_2, s.lb_Ereignis_3, s.lb_Ereignis_4, s.lb_Ereignis_5}(Nr - 1)
        ' Stopping only works on the highlighted label, so the test waits until the wanted one is
        ' DarkGray and then stops and runs it.
        Assert.True(Ui.Warten(Function() Schild.BackColor = Drawing.Color.DarkGray, 10))
        s.bn_Ereignis_stopp.PerformClick()
        s.bn_Ereignis_ausfuehren.PerformClick()
    End Sub

    ''' <summary>Beantwortet alle Aufgaben des Blatts und kehrt mit "Würfelspiel" zurück.</summary>
    Private Shared Sub Aufgaben(Richtig As Boolean)
        Dim b = MyProject.Forms.Rechenblatt_P
        Assert.True(b.Visible)
        Do
            Prozent_loesen(b, Richtig)
            ' A wrong run gives three wrong answers per task, using up the default three attempts.
            If Not Richtig Then Prozent_loesen(b, False) : Prozent_loesen(b, False)
            b.bn_Naechste_A.PerformClick()
        Loop While b.Visible
        Dim s = MyProject.Forms.Spielbrett
        ' After returning to the board the figure may still be moving, so the test waits for
        ' Timer2.
        Assert.True(Ui.Warten(Function() Not Uhr(s, "Timer2").Enabled, 10))
    End Sub

    <Fact>
    Sub Start_stellt_die_Figuren_auf()
        Ui.Run(Sub()
                   ' Three players: player 1 stands at x 124 and player 3 at x 44 on the same row,
                   ' y 444.
                   Dim s = Brett(Function(m) {m.pb_m_2, m.pb_w_3, m.pb_w_4})
                   Assert.Equal(New Drawing.Point(124, 444), s.pb_Spieler_1.Location)
                   Assert.Equal(New Drawing.Point(44, 444), s.pb_Spieler_3.Location)
                   Assert.True(s.pb_Spieler_3.Visible And s.bn_Wuerfel.Enabled)
                   ' The prompt addresses a male figure with "lieber" and a female one with
                   ' "liebe".
                   Assert.Equal(Anweisung(1) & " lieber Mr. Big", s.lb_Aufforderung.Text)
                   Assert.Equal("Mr. Big", s.lb_Anzeige.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Wuerfeln_zieht_und_wechselt_den_Spieler()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   ' This throw is not fixed, so only its range and a change of state can be
                   ' checked.
                   s.bn_Wuerfel.PerformClick()
                   Assert.True(Ui.Warten(Function() Not Uhr(s, "Timer1").Enabled And Not Uhr(s, "Timer2").Enabled, 10))
                   Dim Augen = Feld(Of Short)(s, "Augenzahl")
                   Assert.InRange(Augen, 1S, 6S)
                   ' After the throw, at least one of these has changed: the die is disabled, the
                   ' turn has passed or player 1 has moved.
                   Assert.False(s.bn_Wuerfel.Enabled And s.aktiver_Spieler = 1 And s.Platzzaehler(1) = 0)
                   Ui.Neustart()
                   s = Zwei()
                   ' A 3 takes player 1 from 0 to field 3 (x 242), and the turn passes to player
                   ' 2.
                   Wuerfeln(s, 3)
                   Assert.Equal(3S, s.Platzzaehler(1))
                   Assert.Equal(New Drawing.Point(242, 444), s.pb_Spieler_1.Location)
                   Assert.Equal(2S, s.aktiver_Spieler)
                   Assert.Equal(Anweisung(1) & " liebe Gripsy", s.lb_Aufforderung.Text)
                   ' Eine Sechs: noch einmal würfeln (ohne Grube auf dem Weg).
                   Feld(Of String(,))(s, "Platznummern")(4, 0) = ""
                   Wuerfeln(s, 6)
                   Assert.Equal(6S, s.Platzzaehler(2))
                   Assert.Equal(2S, s.aktiver_Spieler)
                   Assert.Equal(Anweisung(6) & " liebe Gripsy", s.lb_Aufforderung.Text)
                   ' Über das Ziel hinaus: der Zug verfällt.
                   s.Platzzaehler(2) = 54
                   ' 54 + 5 = 59 is past the goal field 56, so the figure stays at 54 and the turn
                   ' passes on with Anweisung 13.
                   Wuerfeln(s, 5)
                   Assert.Equal(54S, s.Platzzaehler(2))
                   Assert.Equal(1S, s.aktiver_Spieler)
                   Assert.StartsWith(Anweisung(13), s.lb_Aufforderung.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Ereignisse_nochmals_vor_zurueck()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   ' From 9 a 3 lands on the event field 12.
                   Feld_setzen(s, 1, 9)
                   Wuerfeln(s, 3)
                   ' Event 1 lets the same player throw again, so player 1 keeps the turn and then
                   ' moves from 12 to 13 with a 1.
                   Ereignis_waehlen(s, 1)
                   Assert.Equal(1S, s.aktiver_Spieler)
                   Assert.StartsWith(Anweisung(6), s.lb_Aufforderung.Text)
                   Wuerfeln(s, 1)
                   Assert.Equal(13S, s.Platzzaehler(1))
                   Feld_setzen(s, 2, 9)
                   Wuerfeln(s, 3)
                   ' Event 2, forward: player 2 goes from 12 to 15 and the turn passes to player
                   ' 1.
                   Ereignis_waehlen(s, 2)
                   ' Vor: ab zwei Felder weiter das nächste freie Feld ohne Loch und Ereignis (12 -> 15).
                   Assert.Equal(15S, s.Platzzaehler(2))
                   Assert.Equal(1S, s.aktiver_Spieler)
                   Feld_setzen(s, 1, 9)
                   Wuerfeln(s, 3)
                   ' Event 3, back: player 1 goes from 12 to 10.
                   Ereignis_waehlen(s, 3)
                   ' Zurück: ab zwei Felder davor das nächste freie (12 -> 10).
                   Assert.Equal(10S, s.Platzzaehler(1))
                   Assert.Equal(2S, s.aktiver_Spieler)
                   ' Das zuletzt gewählte Ereignis ist nicht mehr markiert: es gilt das neue.
                   Feld_setzen(s, 2, 9)
                   Wuerfeln(s, 3)
                   Ereignis_waehlen(s, 1)
                   Assert.Equal(2S, s.aktiver_Spieler)
                   Assert.StartsWith(Anweisung(6), s.lb_Aufforderung.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Ereignis_Aufgabe_richtig_vor_falsch_zurueck()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   Feld_setzen(s, 1, 9)
                   Wuerfeln(s, 3)
                   ' Event 4 hides the board and opens a worksheet; when every task is right the
                   ' figure moves forward as with event 2 (12 to 15).
                   Ereignis_waehlen(s, 4)
                   Assert.False(s.Visible)
                   Aufgaben(True)
                   Assert.True(s.Visible)
                   Assert.Equal(15S, s.Platzzaehler(1))
                   Feld_setzen(s, 2, 9)
                   Wuerfeln(s, 3)
                   Ereignis_waehlen(s, 4)
                   ' When the tasks are wrong the figure goes back as with event 3 (12 to 10).
                   Aufgaben(False)
                   Assert.Equal(10S, s.Platzzaehler(2))
               End Sub)
    End Sub

    ''' <summary>Zurück an den Start, eine Aufgabe angeboten: falsch gelöst ist der andere dran.</summary>
    <Fact>
    Sub Ereignis_zurueck_an_den_Start()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   Feld_setzen(s, 1, 9)
                   Wuerfeln(s, 3)
                   ' Event 5 puts the figure on field 0 at x 105, and the board offers a task to
                   ' move on again.
                   Ereignis_waehlen(s, 5)
                   Assert.Equal(0S, s.Platzzaehler(1))
                   Assert.Equal(New Drawing.Point(105, 444), s.pb_Spieler_1.Location)
                   Assert.True(s.gb_Entscheidung.Visible)
                   s.bn_Ja.PerformClick()
                   ' S_Zaehler 1 shows that player 1 answers the offered task.
                   Assert.Equal(1S, MyProject.Forms.Rechenblatt_P.S_Zaehler)
                   Aufgaben(False)
                   Assert.Equal(2S, s.aktiver_Spieler)
                   Assert.False(s.rausgeworfen)
                   Assert.EndsWith(Anweisung(1) & " liebe Gripsy.", s.lb_Aufforderung.Text)
                   ' Spätere Grubenfragen gehen an den, der dran ist.
                   Wuerfeln(s, 5)
                   s.bn_Ja.PerformClick()
                   Assert.Equal(2S, MyProject.Forms.Rechenblatt_P.S_Zaehler)
                   Aufgaben(True)
                   ' A right answer lets player 2 finish the move to field 5.
                   Assert.Equal(5S, s.Platzzaehler(2))
               End Sub)
    End Sub

    ''' <summary>Nach "nochmals würfeln" hält eine falsch gelöste Grubenaufgabe die Figur an ihrem Platz.</summary>
    <Fact>
    Sub Falsche_Grubenaufgabe_nach_Ereignis_laesst_die_Figur_stehen()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   Feld_setzen(s, 1, 9)
                   Wuerfeln(s, 3)
                   ' Event 1 gives player 1 another throw, and the 1 then ends the turn.
                   Ereignis_waehlen(s, 1)
                   Wuerfeln(s, 1)
                   Assert.Equal(2S, s.aktiver_Spieler)
                   Feld_setzen(s, 2, 6)
                   ' Player 2 moves from 6 with a 3 across the pit on field 8; the wrong answer
                   ' keeps the figure on 6 and the turn passes on.
                   Wuerfeln(s, 3)
                   s.bn_Ja.PerformClick()
                   Aufgaben(False)
                   Assert.Equal(6S, s.Platzzaehler(2))
                   Assert.Equal(1S, s.aktiver_Spieler)
               End Sub)
    End Sub

    <Fact>
    Sub Gruben_mit_Aufgaben_ueberqueren_oder_davor_bleiben()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   ' Zwei Gruben (4 und 8) auf dem Weg: zwei Aufgaben schon in der ersten Runde.
                   Feld_setzen(s, 1, 3)
                   Wuerfeln(s, 6)
                   Assert.True(s.gb_Entscheidung.Visible)
                   Assert.StartsWith(Anweisung(14) & "fällst du in 2 Gruben,", s.lb_Aufforderung.Text)
                   s.bn_Ja.PerformClick()
                   ' One task per pit crossed: from 3 a 6 crosses pits 4 and 8, so the sheet has 2
                   ' tasks.
                   Assert.Equal(2, MyProject.Forms.Rechenblatt_P.Anzahl_Aufgaben)
                   Aufgaben(True)
                   ' After right answers the figure reaches 9, the pit stays on field 4, and
                   ' player 1 keeps the turn because of the six.
                   Assert.Equal(9S, s.Platzzaehler(1))
                   Assert.Equal("s", Feldart(s, 4))
                   Assert.Equal(1S, s.aktiver_Spieler)
                   ' This 1 takes player 1 to 10 and hands the turn to player 2.
                   Wuerfeln(s, 1)
                   ' "Nein": die Figur bleibt stehen.
                   Wuerfeln(s, 5)
                   s.bn_Nein.PerformClick()
                   Assert.Equal(0S, s.Platzzaehler(2))
                   Assert.Equal(1S, s.aktiver_Spieler)
                   ' Falsch gelöst: ebenso.
                   Wuerfeln(s, 5)
                   s.bn_Ja.PerformClick()
                   Aufgaben(False)
                   Assert.Equal(10S, s.Platzzaehler(1))
                   Assert.Equal(2S, s.aktiver_Spieler)
               End Sub)
    End Sub

    <Fact>
    Sub Loch_wird_auf_ein_freies_Feld_verschoben()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   ' A 4 lands on the pit at field 4, so the player must move the hole (Anweisung
                   ' 8).
                   Wuerfeln(s, 4)
                   Assert.True(s.gb_Loch.Visible)
                   Assert.StartsWith(Anweisung(8), s.lb_Aufforderung.Text)
                   ' Field 8 is refused because it already holds a pit (Anweisung 10), and field
                   ' 12 is refused too; field 10 is accepted.
                   s.nd_Loch.Value = 8
                   s.bn_Loch.PerformClick()
                   Assert.True(s.gb_Loch.Visible)
                   Assert.StartsWith(Anweisung(10), s.lb_Aufforderung.Text)
                   s.nd_Loch.Value = 12
                   s.bn_Loch.PerformClick()
                   Assert.True(s.gb_Loch.Visible)
                   s.nd_Loch.Value = 10
                   s.bn_Loch.PerformClick()
                   Assert.False(s.gb_Loch.Visible)
                   ' Accepting moves the pit type from field 4 to field 10 and the pit picture to
                   ' (534, 444).
                   Assert.Equal("s", Feldart(s, 10))
                   Assert.Equal("", Feldart(s, 4))
                   Assert.Equal(s.pb_Sperre_01.Location, New Drawing.Point(540 - 6, 450 - 6))
                   Assert.Equal(2S, s.aktiver_Spieler)
               End Sub)
    End Sub

    ''' <summary>Ist vorn kein Platz, schlägt das Spiel das nächste freie Feld hinter der Figur vor.</summary>
    <Fact>
    Sub Loch_Vorschlag_rueckwaerts_hinter_der_Figur()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   ' Player 2 occupies 54 before player 1 throws 2 from 20 onto a hole at 22; the
                   ' suggested field is 17, behind the figure.
                   Feld_setzen(s, 2, 54)
                   Feld_setzen(s, 1, 20)
                   Wuerfeln(s, 2)
                   Assert.True(s.gb_Loch.Visible)
                   Assert.Equal(17D, s.nd_Loch.Value)
               End Sub)
    End Sub

    <Fact>
    Sub Rauswurf_und_Rueckkehr_mit_einer_Aufgabe()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   Wuerfeln(s, 3)
                   ' Player 2's 3 lands on player 1's field 3, so player 1 is thrown back to 0 and
                   ' is offered a task (Anweisung 7).
                   Wuerfeln(s, 3)
                   Assert.True(s.rausgeworfen And s.gb_Entscheidung.Visible)
                   Assert.Equal(0S, s.Platzzaehler(1))
                   Assert.Equal(New Drawing.Point(105, 444), s.pb_Spieler_1.Location)
                   Assert.StartsWith(Anweisung(7) & " lieber Mr. Big", s.lb_Aufforderung.Text)
                   s.bn_Ja.PerformClick()
                   Assert.Equal(1S, MyProject.Forms.Rechenblatt_P.S_Zaehler)
                   ' After right answers player 1 moves from 0 to 2, and the turn is player 1's.
                   Aufgaben(True)
                   Assert.Equal(2S, s.Platzzaehler(1))
                   Assert.Equal(1S, s.aktiver_Spieler)
               End Sub)
    End Sub

    <Fact>
    Sub Ziel_erreicht_Auswertung_und_Ende()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   Feld_setzen(s, 2, 10)
                   ' Player 2 gets 30 solved tasks so that player 2 wins the score even though
                   ' player 1 reaches the goal.
                   MyProject.Forms.Rechenblatt_P.geloest_save(2) = 30
                   s.Platzzaehler(1) = 55
                   ' From 55 a 1 reaches the goal 56, which ends the game: the die is disabled and
                   ' the ranking is shown.
                   Wuerfeln(s, 1)
                   Assert.Equal(56S, s.Platzzaehler(1))
                   Assert.StartsWith(Anweisung(2), s.lb_Aufforderung.Text)
                   Assert.True(s.gb_Auswertung.Visible And Not s.bn_Wuerfel.Enabled)
                   ' Feld + 2 x gelöste Aufgaben: 10 + 60 schlägt 56.
                   Assert.Equal({"Gripsy", "70", "Mr. Big", "56"}, {s.lb_Name_1.Text, s.lb_Sieger_Gesamt.Text, s.lb_Name_2.Text, s.lb_Platz2_Gesamt.Text})
                   s.bn_Auswertung.PerformClick()
                   ' Ending the game disposes of the board and shows the main window again.
                   s.bn_Spiel_beenden.PerformClick()
                   Assert.True(s.IsDisposed And MyProject.Forms.Menue_PZ.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Ton_Sprache_und_Hilfe()
        Ui.Run(Sub()
                   Dim s = Zwei()
                   ' bn_Ton switches the die sound off, and its caption then offers "Ton an"; the
                   ' second click switches it on again.
                   s.bn_Ton.PerformClick()
                   Assert.False(Feld(Of Boolean)(s, "Wuerfelton"))
                   Assert.Equal("Ton an", s.bn_Ton.Text)
                   s.bn_Ton.PerformClick()
                   ' bn_Sprache switches speech on in both the main window and the board, and
                   ' after a throw Timer_sprechen runs.
                   s.bn_Sprache.PerformClick()
                   Assert.True(MyProject.Forms.Menue_PZ.Musik And Feld(Of Boolean)(s, "Musik"))
                   Wuerfeln(s, 3)
                   Assert.True(Uhr(s, "Timer_sprechen").Enabled)
                   s.bn_Sprache.PerformClick()
                   Assert.False(MyProject.Forms.Menue_PZ.Musik)
                   ' The program help opens on the board game page.
                   s.bn_Programmhilfe.PerformClick()
                   Assert.Equal("Würfelspiel", MyProject.Forms.Lernspielhilfe.cb_Inhalt.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Zinsaufgaben_je_Grube_im_Wuerfelspiel()
        Ui.Run(Sub()
                   ' Zins = True starts interest practice, so the pit tasks come from
                   ' Rechenblatt_Z.
                   Dim s = Brett(Function(m) {m.pb_m_2, m.pb_w_3}, True)
                   Feld_setzen(s, 1, 3)
                   Wuerfeln(s, 6)
                   s.bn_Ja.PerformClick()
                   Dim b = MyProject.Forms.Rechenblatt_Z
                   Assert.True(b.Visible)
                   ' From 3 a 6 crosses the pits on fields 4 and 8, which gives two interest
                   ' tasks, and answering them takes the figure to 9.
                   Assert.Equal(2, b.Anzahl_Aufgaben)
                   Do
                       Zins_loesen(b)
                       b.bn_Naechste_A.PerformClick()
                   Loop While b.Visible
                   Assert.True(Ui.Warten(Function() Not Uhr(s, "Timer2").Enabled, 10))
                   Assert.Equal(9S, s.Platzzaehler(1))
               End Sub)
    End Sub
End Class
