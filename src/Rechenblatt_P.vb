''' <summary>
''' Runs a percentage-calculation drill for up to three players, asking in turn for Prozentwert,
''' Grundwert or Prozentsatz, either in three input fields or as word problems built from text
''' files. Load copies the settings from Menue_PZ and calls Aufgaben_Stellen. Aufgaben_Stellen picks
''' the player and task type, and Aufgabenstellung generates the numbers and sets Loesung1.
''' bn_Loesung_Click checks the entry against Loesung1, and bn_Naechste_A_Click moves on, so each
''' task is one round trip through these shared fields. Druck collects printable question and answer
''' text per player and task. At the end Spiel_vorbei hands results back to Menue_PZ for Auswertung,
''' or Brettspiel_starten returns control to Spielbrett; under a time limit each player's remaining
''' milliseconds shrink by what StopUhr measures.
''' </summary>
Public Class Rechenblatt_P
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts correct answers during one board-game visit; Brettspiel_starten compares it with
    ''' Anzahl_Aufgaben and then resets it to 0.
    ''' </summary>
    Friend geloest_Brettspiel As Short
    Friend Musik As Boolean
    ''' <summary>
    ''' Index of the current player, 1 to AZ_Spieler. Outside board mode it rises after every task
    ''' and is set back to 1 in Aufgaben_Stellen once it passes AZ_Spieler.
    ''' </summary>
    Friend S_Zaehler As Short
    Friend Punkte(3) As Short
    ''' <summary>
    ''' Number of the current task, starting at 1; it is also the second index into Druck, which
    ''' only has room for tasks 1 to 100.
    ''' </summary>
    Friend A_Zaehler As Short
    Friend Anzahl_Aufgaben As Integer
    ''' <summary>
    ''' Printable text as Druck(player, task, 1); only column 1 of the last dimension is written
    ''' here. In worksheet mode row 2 receives a copy of each task that also contains the solution.
    ''' </summary>
    Friend Druck(5, 100, 7) As String
    ''' <summary>
    ''' Correct answers per player, indices 1 to 3; in worksheet mode it counts the tasks chosen for
    ''' the sheet instead.
    ''' </summary>
    Friend geloest(3) As Short
    Friend geloest_save(3) As Short
    ''' <summary>
    ''' Seeded from the current millisecond, so each session draws different tasks.
    ''' </summary>
    Dim RND As New Random(Now.Millisecond)
    Dim Bild As Bitmap
    ''' <summary>
    ''' Slots 1 to 3 hold each player's figure and slots 4 to 6 the "_" variant, which is shown for
    ''' the active player in pb_Anzeige_Sp.
    ''' </summary>
    Dim Spielfiguren(6) As Bitmap
    Dim aufgabe As String
    Dim Eigene_Wahl As Boolean
    ''' <summary>
    ''' Chosen task types in slots 1 to Ende; the code handles the values 10, 11 and 12.
    ''' </summary>
    Dim Auswahl(5) As Short
    Dim Kopfrechnen As Boolean
    ''' <summary>
    ''' Ende is the number of chosen task types, taken from Auswahl_Prozent(0).
    ''' </summary>
    Dim Anfang, Ende As Short
    Dim Spielerzahl As String
    Dim AZ_Spieler As Integer
    Dim Spielerliste(6, 1) As String
    Dim Zeitgrenze As Boolean
    Dim Zeit As Long
    Dim Aufgaben_wiederholen, Brettspiel As Boolean
    Dim Loesung As Single
    ''' <summary>
    ''' Wrong attempts on the current task; Aufgaben_Stellen resets it to 1.
    ''' </summary>
    Dim Zaehler_Falsch As Short = 1
    Dim bearbeitet(6) As Short
    Dim Sound_und_Laenge(10, 1) As String
    Dim ungeloest As String
    ''' <summary>
    ''' Remaining time per player in milliseconds; it only decreases when a numeric answer is
    ''' submitted.
    ''' </summary>
    Dim Zeit_pro_Spieler(6) As Double
    ''' <summary>
    ''' Spieler(i) holds i while player i is still in the game and 0 once the time has run out.
    ''' </summary>
    Dim Spieler(6) As Short
    Dim Zeit_zu_Ende As Short
    Dim OP_Zeichen As String
    Dim Pfad As String
    Dim Komm_Richtig(9) As String
    Dim h As Short
    Dim U, m, A As Single
    ''' <summary>
    ''' Loesung1 is the expected answer, compared exactly with the number typed in.
    ''' </summary>
    Dim Loesung1, Loesung2 As Double
    Dim Durchlaeufe, Nr_Durchlauf As Short
    Dim Aufgabenzahl, Kennzahl As String
    Dim Bildzaehler, Nr, BWNr As Short
    Dim Pfadname, Bildname As String
    Dim A_Satz As String
    ''' <summary>
    ''' Soundzeit is the length in milliseconds of the sound just started; Timer1_Tick stops the
    ''' animation when StopUhr passes it.
    ''' </summary>
    Dim Soundzeit, Verstrichene_Zeit As Integer
    Dim Zufallswahl, Arbeitsblatt_drucken As Boolean
    Dim Anrede, Anrede1 As String
    Dim Aufforderungen_PZ(11) As String
    Dim Aufgabe_in_die_Datei, Textaufgaben As Boolean
    ''' <summary>
    ''' RechenartTemp holds the task type being asked: 10 asks for the Prozentwert, 11 for the
    ''' Grundwert and 12 for the Prozentsatz.
    ''' </summary>
    Dim RechenartTemp, Teilzaehler As Short
    Dim Benennungen(5) As String
    Dim Aufgabenstring As String
    Dim Aufgabentexte(10, 3) As String
    Dim Bilder(10) As Bitmap
    Dim Aufforderungen(10) As String
    ''' <summary>
    ''' This one stopwatch is used both for the per-player time limit and for timing the sound
    ''' animation, so Sprechen and Sprechen_abbrechen also act on the time measurement.
    ''' </summary>
    Dim StopUhr As New Stopwatch

    Private Sub Rechenblatt_P_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Zaehler, Z1, Z2, Z3, Z4, Z5, Z6, Z7 As Short

        Pfad = Menue_PZ.Pfad
        Kopfrechnen = Menue_PZ.Kopfrechnen
        Zufallswahl = Menue_PZ.Zufallswahl
        Textaufgaben = Menue_PZ.Textaufgaben
        Brettspiel = Menue_PZ.Brettspiel
        Ende = Menue_PZ.Auswahl_Prozent(0)
        Spielerzahl = Menue_PZ.Spielerzahl
        AZ_Spieler = Menue_PZ.AZ_Spieler
        Eigene_Wahl = Menue_PZ.Eigene_Wahl
        Arbeitsblatt_drucken = Menue_PZ.Arbeitsblatt_drucken
        Aufgaben_wiederholen = Menue_PZ.Aufgaben_wiederholen
        Musik = Menue_PZ.Musik
        Zeitgrenze = Menue_PZ.Zeitgrenze
        Zeit = Menue_PZ.Zeit
        ' Image.FromFile throws if the picture is missing under Pfad, so the form cannot load
        ' without it.
        pb_Aufgabe.BackgroundImage = Image.FromFile(Pfad & "/Bilder/Prozentrahmen.jpg")
        ' Fills Menue_PZ.Aufgabentexte, which Aufgabenstellung reads; this has to happen before
        ' the first task is set.
        Textaufgaben_laden()
        Kommentare_laden()
        Aufforderungen_PZ_laden()
        ' Slots 1 to 10 are copied; slot 0 of these arrays is not used in this form.
        For Zaehler = 1 To 10
            Bilder(Zaehler) = Menue_PZ.Bilder(Zaehler)
            Aufforderungen(Zaehler) = Menue_PZ.Aufforderungen(Zaehler)
            Sound_und_Laenge(Zaehler, 0) = Menue_PZ.Sound_und_Laenge(Zaehler, 0)
            Sound_und_Laenge(Zaehler, 1) = Menue_PZ.Sound_und_Laenge(Zaehler, 1)
        Next Zaehler
        ' Only players 1 to 3 are read, and their Druck entries are cleared.
        For Z1 = 1 To 3
            Spielerliste(Z1, 0) = Menue_PZ.Spielerliste(Z1, 0)
            Spielerliste(Z1, 1) = Menue_PZ.Spielerliste(Z1, 1)
            geloest(Z1) = 0 : bearbeitet(Z1) = 0
            For Z2 = 1 To 100
                Druck(Z1, Z2, 1) = ""
            Next Z2
        Next Z1
        ' Copies the selected task types into Auswahl(1..Ende); Auswahl has slots up to 5.
        For Z3 = 1 To Ende
            Auswahl(Z3) = Menue_PZ.Auswahl_Prozent(Z3)
        Next Z3
        ' The unit table is indexed 0 to 5 to match Art_der_Aufgabe = RND.Next(0, 6) in
        ' Aufgabenstellung.
        Benennungen(0) = "€"
        Benennungen(1) = "m"
        Benennungen(2) = "kg"
        Benennungen(3) = "€"
        Benennungen(4) = "cm"
        Benennungen(5) = "€"
        ' In worksheet mode tasks are written into Druck only when the user confirms them in
        ' bn_Loesung_Click. Otherwise Aufgabenstellung writes each task as soon as it is shown.
        If Arbeitsblatt_drucken Then
            Aufgabe_in_die_Datei = False
        Else
            Aufgabe_in_die_Datei = True
        End If

        ' The help button is only offered when no time limit runs.
        If Zeitgrenze Then
            bn_Hilfe.Visible = False
        Else
            bn_Hilfe.Visible = True
        End If

        Spielerliste(6, 1) = Menue_PZ.Spielerliste(6, 1)
        Spielfiguren_laden()

        'Eintragen der Spielernamen in den Bildschirm
        lb_Prof1.Text = ""
        lb_Prof2.Text = ""
        lb_Prof3.Text = ""
        lb_Prof1.Visible = True
        lb_Prof2.Visible = True
        lb_Prof3.Visible = True

        ' Spieler(i) = i marks each player as active; Spielende_feststellen sums these values.
        For Z4 = 1 To AZ_Spieler
            Spieler(Z4) = Z4
            Select Case Z4
                Case 1
                    lb_Prof1.Text = Spielerliste(Z4, 0)
                    lb_Prof1.Visible = True
                Case 2
                    lb_Prof2.Text = Spielerliste(Z4, 0)
                Case 3
                    lb_Prof3.Text = Spielerliste(Z4, 0)
            End Select
        Next Z4
        pb_Anzeige_Sp.Image = Spielfiguren(4)
        pb_Anzeige_Sp.Visible = True

        ' Gives a random start from 0 to Ende - 1. In sequential mode the first increment in
        ' Aufgaben_Stellen turns it into 1 to Ende, so the first task type varies between
        ' sessions.
        Teilzaehler = CShort(RND.Next(0, Ende))

        Bildzaehler = 1

        If Brettspiel Then
            ' Board game: Spielbrett.zur_Frage has set Anzahl_Aufgaben (one task per hole),
            ' A_Zaehler and S_Zaehler; after the tasks control passes back to Spielbrett through
            ' Brettspiel_starten.
        Else
            If Zeitgrenze Then
                ' 10000 tasks stand for an open-ended run; the game then ends only when every
                ' player's time has run out.
                Anzahl_Aufgaben = 10000
            Else
                Anzahl_Aufgaben = Menue_PZ.Anzahl_Aufgaben
            End If

            For Z5 = 1 To 3
                For Z6 = 1 To 100
                    Druck(Z5, Z6, 1) = ""
                Next Z6
            Next Z5
            ' Outside board mode, counting starts with task 1 for player 1.
            A_Zaehler = 1 : S_Zaehler = 1
        End If

        BWNr = 1
        Zeit_zu_Ende = 1

        If Zeitgrenze Then
            For Z7 = 1 To AZ_Spieler
                ' Zeit is in minutes and the budget in milliseconds: Zeit 5 gives 300000 ms per
                ' player.
                Zeit_pro_Spieler(Z7) = Zeit * 60000
            Next Z7
            lb_Zeitanzeige.Visible = True

        Else
            lb_Zeitanzeige.Visible = False
        End If
        ' Only one of the two layouts, word problem or three-field calculation, is visible at a
        ' time.
        If Textaufgaben Then
            lb_Aufgabe.Visible = True
            lb_Benennung.Visible = True
            lb_Antwort.Visible = True
            tb_Antwort.Visible = True

            Rechnung_weg()
        Else
            Textaufgaben_weg()
            Rechnung_sichtbar()
        End If
        ' Sets the first task. Every later task is set from the button handlers.
        Aufgaben_Stellen()

    End Sub
    ''' <summary>
    ''' Returns True when no active player is left. Each Spieler entry is either its own positive
    ''' index or 0, so the sum is 0 only when every player has been marked out. Example: with three
    ''' players and Spieler = 0, 2, 0 the sum is 2, so the game goes on.
    ''' </summary>
    Function Spielende_feststellen()
        Dim Spiel_ende As Short = 0, endeda As Boolean

        endeda = False
        For Zaehler As Short = 1 To AZ_Spieler
            Spiel_ende = Spiel_ende + Spieler(Zaehler)
        Next Zaehler
        If Spiel_ende = 0 Then
            endeda = True
        End If
        Return (endeda)
    End Function
    ''' <summary>
    ''' Chooses the next task and player, or ends the run. When S_Zaehler has passed AZ_Spieler it
    ''' goes to the next task number and calls itself again, and the same recursion skips players
    ''' who are out of time.
    ''' </summary>
    Sub Aufgaben_Stellen()
        If Textaufgaben Then
            tb_Antwort.Text = ""
        Else
            Eingabefelder_loeschen()
        End If

        ' Resets the per-task state: a fresh task starts with one attempt used and an empty
        ' prompt.
        Zaehler_Falsch = 1
        Nr_Durchlauf = 1
        bn_Naechste_A.Visible = False
        lb_Aufforderung.Text = ""
        lb_Geloeste_Aufgaben.Visible = True

        'Vorbereitung der Aufgabe
        If Arbeitsblatt_drucken Then
            ' In worksheet mode the user only decides whether the shown task goes onto the sheet,
            ' so the next-task button is offered at once.
            lb_Eingabe.Text = "'OK' oder 'Nächste Aufgabe'"
            bn_Naechste_A.Visible = True
        Else
            lb_Eingabe.Text = A_Zaehler & ". Aufgabe, bitte Ergebnis eingeben!"
            bn_Naechste_A.Visible = False
        End If

        ' Once A_Zaehler passes Anzahl_Aufgaben the run is over: board mode returns to the board
        ' and the normal mode goes to the evaluation.
        If A_Zaehler <= Anzahl_Aufgaben Then
            If S_Zaehler <= AZ_Spieler Then
                If Zeitgrenze Then
                    ' Prüfen, ob der Spieler schon fertig ist bzw. gestorben ist
                    Do
                        ' Skips players whose time has run out. If the last player is passed, the
                        ' game ends when nobody is left. Otherwise the recursive call reaches the
                        ' branch that sets S_Zaehler back to 1 and moves to the next task number.
                        If Spieler(S_Zaehler) = 0 Then
                            S_Zaehler = S_Zaehler + 1
                            If S_Zaehler > AZ_Spieler Then
                                If Spielende_feststellen() Then
                                    Spiel_vorbei()
                                    Exit Sub
                                End If
                                Aufgaben_Stellen()
                                Exit Sub
                            End If
                        Else
                            Exit Do
                        End If
                    Loop
                End If

                'Aufgabe für Teilnehmer Nr.S_Zaehler (weiteren Spielern Personalpronomen zuweisen)
                If AZ_Spieler > 1 Then
                    ' With more than one player, the active name is highlighted and the matching
                    ' figure is shown.
                    Spieler_deaktivieren()
                End If
                ' Random mode draws a task type from 1 to Ende. Sequential mode cycles: with Ende
                ' 3, Teilzaehler 3 becomes 4 and wraps to 1.
                If Zufallswahl Then
                    Teilzaehler = RND.Next(1, Ende + 1)
                Else
                    Teilzaehler = Teilzaehler + 1
                    If Teilzaehler > Ende Then
                        Teilzaehler = 1
                    End If
                End If
                RechenartTemp = Auswahl(Teilzaehler)
                ' Spielerliste(x, 1) holds "m" or another marker, and this picks the German
                ' salutation used in the prompts.
                If Spielerliste(S_Zaehler, 1) = "m" Then
                    Anrede = "Lieber "
                    Anrede1 = " lieber "
                Else
                    Anrede = "Liebe "
                    Anrede1 = " liebe "
                End If
                If Zeitgrenze Then ' Vorbereitung für Zeiteingrenzung
                    ' Counts the tasks each player started under the time limit; Spiel_vorbei
                    ' passes these counts to Menue_PZ.
                    bearbeitet(S_Zaehler) += 1
                    ' Shows the time used so far: with Zeit 5 and 180000 ms left, 300000 - 180000
                    ' = 120000 ms, which appears as "2 min 0 s".
                    ungeloest = " in " + Zeit_umwandeln(Zeit * 60000 - Zeit_pro_Spieler(S_Zaehler))
                    lb_Zeitanzeige.Text = Anrede & Spielerliste(S_Zaehler, 0) & ": noch " & Zeit_umwandeln(Zeit_pro_Spieler(S_Zaehler))
                    ' The stopwatch measures the time spent on this task only; bn_Loesung_Click
                    ' subtracts it from the player's budget.
                    StopUhr.Reset()
                    StopUhr.Start()
                Else
                    ungeloest = " von " & Anzahl_Aufgaben
                End If
                ' Sets Loesung1, fills the visible fields or the word-problem text, and sets
                ' A_Satz for the prompt below.
                Aufgabenstellung()
                ' In worksheet mode the solution is shown in a locked field, so the user judges
                ' the task with its answer visible.
                If Arbeitsblatt_drucken Then
                    lb_Aufforderung.Text = "Aufgabe " & A_Zaehler & " in die Druckvorlage oder nicht?" & vbCr & "('OK' oder 'Nächste Aufgabe')"
                    lb_Geloeste_Aufgaben.Text = "Gewählte Aufgaben: " & geloest(S_Zaehler) & ungeloest
                    If Textaufgaben Then
                        tb_Antwort.Enabled = False
                        ' A Prozentsatz is shown as the plain number; money and other amounts go
                        ' through Zahl_in_Text for two decimals.
                        If RechenartTemp = 12 Then
                            tb_Antwort.Text = CType(Loesung1, String)
                        Else
                            tb_Antwort.Text = Zahl_in_Text(Loesung1)
                        End If
                    Else
                        Select Case RechenartTemp
                            Case 10
                                tb_Prozentsatz.Enabled = True
                                tb_Grundwert.Enabled = True
                                tb_Prozentwert.Enabled = False
                                tb_Prozentwert.Text = Zahl_in_Text(Loesung1)
                            Case 11
                                tb_Prozentsatz.Enabled = True
                                tb_Prozentwert.Enabled = True
                                tb_Grundwert.Enabled = False
                                tb_Grundwert.Text = Zahl_in_Text(Loesung1)
                            Case 12
                                tb_Prozentwert.Enabled = True
                                tb_Grundwert.Enabled = True
                                tb_Prozentsatz.Enabled = False
                                tb_Prozentsatz.Text = CType(Loesung1, String)
                        End Select
                    End If
                Else
                    lb_Aufforderung.Text = A_Zaehler & ". Aufgabe," & Anrede1 & Spielerliste(S_Zaehler, 0) & ", " & A_Satz & "!"
                    lb_Geloeste_Aufgaben.Text = "Gelöste Aufgaben: " & geloest(S_Zaehler) & ungeloest
                End If
            Else
                ' Every player has had this task number. Outside board mode the turn goes back to
                ' player 1. In worksheet mode A_Zaehler is not raised here because
                ' bn_Loesung_Click already raises it.
                If Not Brettspiel Then
                    S_Zaehler = 1
                End If
                If Not Arbeitsblatt_drucken Then
                    A_Zaehler = A_Zaehler + 1
                End If
                ' Recursive call that sets the task for the new task number.
                Aufgaben_Stellen()

            End If
        Else
            If Brettspiel Then
                Brettspiel_starten()
            Else
                ' Spiel zu Ende
                Spiel_vorbei()
            End If
            Exit Sub
        End If
        ' Shows the check button again, which the previous answer may have hidden.
        bn_Loesung.Visible = True
    End Sub

    ''' <summary>
    ''' Checks the user's entry against Loesung1. In worksheet mode it instead takes the shown task
    ''' into the printable sheet.
    ''' </summary>
    Private Sub bn_Loesung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Loesung.Click
        Dim Zahl As Double
        Dim Eingabe As String = ""

        Sprechen_abbrechen()
        ' In worksheet mode "OK" means the task goes onto the sheet: the question is written,
        ' followed by a blank line to fill in, and row 2 receives the same question with its
        ' solution. Both branches make the same calls.
        If Arbeitsblatt_drucken Then
            geloest(S_Zaehler) += 1
            If Textaufgaben Then
                Werte_in_die_Druckvorlage()
                Loesung_in_Druckvorlage("falsch")
            Else
                Werte_in_die_Druckvorlage()
                Loesung_in_Druckvorlage("falsch")
            End If
            ' Here the task number advances, not the player, because in worksheet mode each
            ' confirmed task gets its own number.
            A_Zaehler = A_Zaehler + 1
            Aufgaben_Stellen()
        Else
            lb_Eingabe.Text = A_Zaehler & ". Aufgabe, bitte Ergebnis eingeben!"
            If Textaufgaben Then
                Eingabe = tb_Antwort.Text
            Else
                ' Reads from the one field that is editable for this task type.
                Select Case RechenartTemp
                    Case 10
                        Eingabe = tb_Prozentwert.Text
                    Case 11
                        Eingabe = tb_Grundwert.Text
                    Case 12
                        Eingabe = tb_Prozentsatz.Text
                End Select
            End If
            ' Non-numeric input leaves the clock running and the attempt counter unchanged, and
            ' asks for a number instead.
            If IsNumeric(Eingabe) Then

                If Zeitgrenze Then
                    ' Charges the time since the task was shown to this player, whether the answer
                    ' then turns out right or wrong.
                    StopUhr.Stop()
                    Verstrichene_Zeit = CInt(StopUhr.ElapsedMilliseconds)
                    Zeit_pro_Spieler(S_Zaehler) -= Verstrichene_Zeit
                    lb_Zeitanzeige.Text = Anrede & Spielerliste(S_Zaehler, 0) & ": noch " & Zeit_umwandeln(Zeit_pro_Spieler(S_Zaehler))
                    Aufgabenzahl = " in " + Zeit_umwandeln(Zeit * 60000 - Zeit_pro_Spieler(S_Zaehler))
                Else
                    Aufgabenzahl = " von " & Anzahl_Aufgaben
                End If
                ' The comparison is exact. Loesung1 has at most two decimals for money amounts
                ' because Aufgabenstellung rounds the Grundwert, so an entry like 164,53 can
                ' match.
                Zahl = CType(Eingabe, Double)
                ' One draw from 0 to 9 selects both the praise text Komm_Richtig(Nr) and, in
                ' richtig, the sound Sound_und_Laenge(Nr + 1).
                Nr = RND.Next(0, 10)

                If Zahl = Loesung1 Then
                    ' Eingabe wurde richtig gerechnet
                    richtig()
                    If Brettspiel Then
                        geloest_Brettspiel = geloest_Brettspiel + 1
                        ' Spielbrett willkommen heißen, wenn Aufgabe richtig gerechnet
                        If A_Zaehler = Anzahl_Aufgaben Then
                            bn_Naechste_A.Text = "Würfelspiel"
                            lb_Eingabe.Text = "Bitte auf 'Würfelspiel' klicken"
                        Else
                            bn_Naechste_A.Text = "Nächste Aufgabe"
                            lb_Eingabe.Text = "Bitte auf 'Nächste Aufgabe' klicken"
                        End If
                    Else
                        lb_Eingabe.Text = "Bitte auf 'Nächste Aufgabe' klicken"
                        bn_Naechste_A.Text = "Nächste Aufgabe"
                    End If

                    ' Rewrites the entry in its standard form, so 150 becomes "150,00".
                    If Textaufgaben Then
                        If RechenartTemp = 12 Then
                            tb_Antwort.Text = CType(Loesung1, String)
                        Else
                            tb_Antwort.Text = Zahl_in_Text(Loesung1)
                        End If
                    Else
                        Select Case RechenartTemp
                            Case 10
                                tb_Prozentwert.Text = Zahl_in_Text(Loesung1)
                            Case 11
                                tb_Grundwert.Text = Zahl_in_Text(Loesung1)
                        End Select
                    End If

                    lb_Aufforderung.Text = "Richtig " & Spielerliste(S_Zaehler, 0) & Komm_Richtig(Nr)
                    ' Appends the correct answer to the task text that Werte_in_die_Druckvorlage
                    ' already placed in Druck.
                    Loesung_in_Druckvorlage("OK")
                    geloest(S_Zaehler) = geloest(S_Zaehler) + 1
                    lb_Geloeste_Aufgaben.Text = "Gelöste Aufgaben: " & geloest(S_Zaehler) & Aufgabenzahl
                    bn_Naechste_A.Visible = True
                    bn_Loesung.Visible = False
                Else
                    ' Eingabe wurde falsch gerechnet
                    Zeit_aktualisieren()
                    ' Zaehler_Falsch starts at 1. The first wrong answer raises it to 2 and the
                    ' second to 3, and the third wrong answer finds it above 2, so the solution is
                    ' revealed after three failed tries.
                    If Aufgaben_wiederholen Then
                        If Zaehler_Falsch > 2 Then
                            Ergebnis_anzeigen()
                            Zaehler_Falsch = 1
                            Exit Sub
                        End If
                        falsch()
                        Zaehler_Falsch = Zaehler_Falsch + 1
                        lb_Aufforderung.Text = Aufforderungen(3) & vbCr & Anrede1 & Spielerliste(S_Zaehler, 0) & "!"
                        Eingabe_Focus()
                        bn_Loesung.Visible = True
                        If Zeitgrenze Then
                            ' Restarts the measurement so the next attempt is charged separately.
                            StopUhr.Reset()
                            StopUhr.Start()
                        End If
                        Exit Sub
                    Else
                        ' Without repetition a single wrong answer reveals the solution.
                        Ergebnis_anzeigen()
                        bn_Naechste_A.Visible = True
                        Exit Sub
                    End If
                End If
            Else
                lb_Eingabe.Text = Aufforderungen(4)
                lb_Aufforderung.Text = Aufforderungen(4)
                Auffordern("Zahl", 2144)
                Eingabe_Focus()
                Exit Sub
            End If
            ' Moves the focus to the next-task button. The end button stays disabled until
            ' bn_Naechste_A_Click enables it again.
            bn_Naechste_A.Select()
            bn_Ende.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Turns milliseconds into a "min s" text, rounded to the nearest second. Example: 125400 ms
    ''' gives Int(125.4 + 0.5) = 125 s, shown as "2 min 5 s"; 59600 ms rounds to 60 and gives "1 min
    ''' 0 s".
    ''' </summary>
    Function Zeit_umwandeln(ByVal Zeitwert As Double)
        Dim Minuten, Sekunden As Short
        Dim Ergebniss As String

        Zeitwert = Int(Zeitwert / 1000 + 0.5)
        If Zeitwert >= 60 Then
            Minuten = CShort(Int(Zeitwert / 60))
            Sekunden = CShort(Zeitwert Mod 60)
            Ergebniss = Minuten & " min " & Sekunden & " s"
        Else
            Ergebniss = Zeitwert & " s"
        End If
        Return (Ergebniss)
    End Function

    ''' <summary>
    ''' After a wrong answer under the time limit, shows the budget as already reduced in
    ''' bn_Loesung_Click and starts timing the next attempt.
    ''' </summary>
    Sub Zeit_aktualisieren()
        If Zeitgrenze Then
            lb_Geloeste_Aufgaben.Text = "Gelöste Aufgaben: " & geloest(S_Zaehler) & " in " & Zeit_umwandeln(Zeit * 60000 - Zeit_pro_Spieler(S_Zaehler))
            lb_Zeitanzeige.Text = Anrede & Spielerliste(S_Zaehler, 0) & ": noch " & Zeit_umwandeln(Zeit_pro_Spieler(S_Zaehler))
            StopUhr.Reset()
            StopUhr.Start()
        End If
    End Sub
    ''' <summary>
    ''' Highlights the current player's name in yellow and greys the others. The figure shown is
    ''' slot S_Zaehler + 3 of Spielfiguren, the "_" variant.
    ''' </summary>
    Sub Spieler_deaktivieren()
        Select Case S_Zaehler
            Case 1
                lb_Prof1.ForeColor = Color.Yellow
                lb_Prof2.ForeColor = Color.Gray
                lb_Prof3.ForeColor = Color.Gray
                pb_Anzeige_Sp.Image = Spielfiguren(4)
            Case 2
                lb_Prof2.ForeColor = Color.Yellow
                lb_Prof1.ForeColor = Color.Gray
                lb_Prof3.ForeColor = Color.Gray
                pb_Anzeige_Sp.Image = Spielfiguren(5)
            Case 3
                lb_Prof3.ForeColor = Color.Yellow
                lb_Prof1.ForeColor = Color.Gray
                lb_Prof2.ForeColor = Color.Gray
                pb_Anzeige_Sp.Image = Spielfiguren(6)
        End Select
    End Sub

    ''' <summary>
    ''' Selects the text of the field the user has to fill, so a wrong entry can be overtyped at
    ''' once.
    ''' </summary>
    Sub Eingabe_Focus()
        If Textaufgaben Then
            tb_Antwort.SelectAll()
            tb_Antwort.Focus()
        Else
            Select Case RechenartTemp
                Case 10
                    tb_Prozentwert.SelectAll()
                    tb_Prozentwert.Focus()
                Case 11
                    tb_Grundwert.SelectAll()
                    tb_Grundwert.Focus()
                Case 12
                    tb_Prozentsatz.SelectAll()
                    tb_Prozentsatz.Focus()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Reveals the solution in the answer field, writes a blank answer line into Druck, plays the
    ''' result sound and hides the check button, so the only way on is the next-task button.
    ''' </summary>
    Sub Ergebnis_anzeigen()
        If Brettspiel Then
            bn_Naechste_A.Text = "Würfelspiel"
            lb_Eingabe.Text = "Bitte auf 'Würfelspiel' klicken"
        Else
            bn_Naechste_A.Text = "Nächste Aufgabe"
            lb_Eingabe.Text = "Bitte auf 'Nächste Aufgabe' drücken!"
        End If
        If Textaufgaben Then
            If RechenartTemp = 12 Then
                tb_Antwort.Text = CType(Loesung1, String)
            Else
                tb_Antwort.Text = Zahl_in_Text(Loesung1)
            End If
        Else
            Select Case RechenartTemp
                Case 10
                    tb_Prozentwert.Text = Zahl_in_Text(Loesung1)
                Case 11
                    tb_Grundwert.Text = Zahl_in_Text(Loesung1)
                Case 12
                    tb_Prozentsatz.Text = CType(Loesung1, String)

            End Select
        End If

        Loesung_in_Druckvorlage("falsch")
        bn_Naechste_A.Visible = True
        bn_Naechste_A.Select()
        bn_Ende.Enabled = False
        lb_Aufforderung.Text = Aufforderungen(5) & vbCr & Anrede1 & Spielerliste(S_Zaehler, 0) & "!"
        Hinweis()
        bn_Loesung.Visible = False
    End Sub

    ''' <summary>
    ''' Completes a Druck entry that Werte_in_die_Druckvorlage has started. Wertung "OK" appends the
    ''' solution and anything else appends a blank line, each followed by the unit. Example:
    ''' Loesung1 150 with unit € appends "150 €" and a line break.
    ''' </summary>
    Sub Loesung_in_Druckvorlage(ByVal Wertung As String)
        Dim Einheit As String = ""
        ' Druck holds tasks 1 to 100; under the time limit later tasks are not recorded.
        If A_Zaehler > 100 Then Exit Sub

        If Textaufgaben Then
            Einheit = " " & lb_Benennung.Text
        Else
            Select Case RechenartTemp
                Case 10
                    Einheit = " " & lb_Benennung_PW.Text
                Case 11
                    Einheit = " " & lb_Benennung_G.Text
                Case 12
                    Einheit = " %"
            End Select
        End If
        ' Loesung1 is converted to text here without Zahl_in_Text, so 150 appears as "150" and not
        ' "150,00".
        If Wertung = "OK" Then
            Druck(S_Zaehler, A_Zaehler, 1) = Druck(S_Zaehler, A_Zaehler, 1) & Loesung1 & Einheit
        Else
            Druck(S_Zaehler, A_Zaehler, 1) = Druck(S_Zaehler, A_Zaehler, 1) & " ____________" & Einheit
        End If
        Druck(S_Zaehler, A_Zaehler, 1) = Druck(S_Zaehler, A_Zaehler, 1) & vbCr
        ' The worksheet's solution copy in row 2 always gets the answer, whatever the Wertung.
        If Arbeitsblatt_drucken Then
            Druck(2, A_Zaehler, 1) = Druck(2, A_Zaehler, 1) & Loesung1 & Einheit & vbCr
        End If
    End Sub

    ''' <summary>
    ''' Moves to the next task, first checking whether the current player's time has run out.
    ''' </summary>
    Private Sub bn_Naechste_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Naechste_A.Click

        Dim Zeit_bis As Integer

        Sprechen_abbrechen()
        Eingabefelder_loeschen()

        bn_Naechste_A.Visible = False
        bn_Ende.Enabled = True

        If Zeitgrenze Then
            ' Rounds the remaining time to whole seconds: 400 ms left gives Int(0.4 + 0.5) = 0, so
            ' less than half a second counts as time up.
            Zeit_bis = CInt(Int(Zeit_pro_Spieler(S_Zaehler) / 1000 + 0.5))
            If Zeit_bis <= 0 Then
                Zeit_vorbei()
                ' The player drops out. The Weiter button (bn_Naechster_Spieler) then moves on,
                ' and Aufgaben_Stellen skips players marked with 0.
                Spielermarke_weg()
                lb_Eingabe.Text = "Bitte auf 'Weiter' drücken"
                bn_Naechster_Spieler.Visible = True
                bn_Naechster_Spieler.Select()
                Exit Sub
            End If

        End If
        bn_Loesung.Visible = True

        ' Normal mode gives the same task number to the next player. Board mode keeps one player
        ' and advances the task number.
        If Not Brettspiel Then
            S_Zaehler = S_Zaehler + 1
        Else
            A_Zaehler = A_Zaehler + 1
        End If
        Aufgaben_Stellen()

    End Sub
    ''' <summary>
    ''' Sets the player's time and active flag to 0; Aufgaben_Stellen and Spielende_feststellen both
    ''' rely on that flag.
    ''' </summary>
    Private Sub Zeit_vorbei()
        StopUhr.Reset()
        lb_Aufforderung.Text = Anrede & Spielerliste(S_Zaehler, 0) & Aufforderungen(7)
        Zeit_pro_Spieler(S_Zaehler) = 0
        Spieler(S_Zaehler) = 0
        bn_Naechste_A.Visible = False
    End Sub
    ''' <summary>
    ''' Clears the name label of the player who dropped out.
    ''' </summary>
    Sub Spielermarke_weg()
        Select Case S_Zaehler
            Case 1
                lb_Prof1.Text = ""
            Case 2
                lb_Prof2.Text = ""
            Case 3
                lb_Prof3.Text = ""
        End Select
    End Sub
    ''' <summary>
    ''' Builds one task from Prozentsatz and Prozentwert, with Grundwert = Prozentwert * 100 /
    ''' Prozentsatz. Example: Prozentsatz 20 and Prozentwert 30 give Grundwert 150.
    ''' </summary>
    Sub Aufgabenstellung()
        Dim Temp, Grundwert, Prozentwert, Prozentsatz As Double
        Dim P_L, G_L, Ps_L As String
        Dim Einheitenzahl, Art_der_Aufgabe, BZ As Short

        If Textaufgaben Then
            If Kopfrechnen Then
                ' RND.Next(1, 7) returns 1 to 6, so the mental-arithmetic word problems use 5 to
                ' 30 percent.
                Prozentsatz = RND.Next(1, 7) * 5 ' Dieses ergibt Zahlen zwischen 5 und 30
            Else
                ' RND.Next(3, 60) returns 3 to 59, and halving gives rates from 1.5 to 29.5 in
                ' steps of 0.5.
                Prozentsatz = RND.Next(3, 60) / 2
            End If
        Else
            If Kopfrechnen Then
                Prozentsatz = RND.Next(1, 17) * 5 ' Dieses ergibt Prozentsätze zwischen 5 und 80
            Else
                ' Gives rates from 1.5 to 89.5 in steps of 0.5.
                Prozentsatz = RND.Next(3, 180) / 2
            End If
        End If

        ' Prozentwert bestimmen
        If Kopfrechnen Then
            Do
                ' A multiple of 10 between 10 and 140.
                Prozentwert = RND.Next(1, 15) * 10
                ' Draws the multiple of 10 again until Prozentwert * 100 / Prozentsatz has at most
                ' two decimals. Example: Prozentsatz 30 rejects 20 (66.666...) and accepts 30 (100).
                ' For every Prozentsatz from 5 to 80 in steps of 5, some factor from 10 to 140
                ' passes, so the loop ends.
                If Int(100 * (Prozentwert * 100 / Prozentsatz) + 0.5) / 100 = Prozentwert * 100 / Prozentsatz Then
                    Exit Do
                End If
            Loop
        Else
            ' A value from 1.10 to 999.89 with two decimals.
            Prozentwert = RND.Next(110, 99990) / 100
        End If
        ' The Grundwert is rounded to two decimals: Prozentwert 12.34 with Prozentsatz 7.5 gives
        ' 164.5333..., stored as 164.53.
        Grundwert = Int(100 * (Prozentwert * 100 / Prozentsatz) + 0.5) / 100
        If Textaufgaben Then
            BZ = CShort(RND.Next(1, 11)) ' Bestimmt, welcher Text aus Aufgabentexte() gewählt wird
            ' Column 0, 1 or 2 holds the texts loaded from the Prozent_pw_, Prozent_g_ or
            ' Prozent_ps_ files, matching the task type.
            Select Case RechenartTemp
                Case 10
                    Aufgabenstring = Menue_PZ.Aufgabentexte(BZ, 0)
                Case 11
                    Aufgabenstring = Menue_PZ.Aufgabentexte(BZ, 1)
                Case 12
                    Aufgabenstring = Menue_PZ.Aufgabentexte(BZ, 2)
            End Select

            ' A task text begins with one digit giving the unit's length, followed by the unit.
            ' Benennung returns the unit and the next line cuts that prefix off: "2kg…" gives
            ' "kg", and the body starts after 1 + 2 characters.
            lb_Benennung.Text = Benennung(Aufgabenstring)
            Aufgabenstring = Aufgabenstring.Substring(1 + Len(lb_Benennung.Text), Len(Aufgabenstring) - (1 + Len(lb_Benennung.Text)))

            ' Index of the last character; the marker checks below look there.
            Einheitenzahl = CShort(Len(Aufgabenstring) - 1)

            ' The last three characters hold the rate, which is read into Prozentsatz and then
            ' blanked with three spaces so the length and Einheitenzahl stay valid. The last
            ' character is then a space, so the '+' and '-' checks below do not fire for these
            ' texts.
            If Aufgabenstring.Contains("MwSt") Then
                Prozentsatz = CDbl(Aufgabenstring.Substring(Einheitenzahl - 2, 3))
                Grundwert = Int(100 * (Prozentwert * 100 / Prozentsatz) + 0.5) / 100
                Aufgabenstring = Aufgabenstring.Substring(0, Einheitenzahl - 2) & "   "
            End If

            ' Textrechnung
            If Aufgabenstring(Einheitenzahl) = "+" Then
                ' A trailing '+' bases the task on 100 + Prozentsatz: Prozentwert 240 with Prozentsatz
                ' 20 gives 240 * 100 / 120 = 200. The marker is replaced by a space to keep the
                ' length.
                Temp = 100 + Prozentsatz
                Grundwert = Int(100 * (Prozentwert * 100 / Temp) + 0.5) / 100
                Aufgabenstring = Aufgabenstring.Substring(0, Einheitenzahl) & " "
            End If
            ' The same with 100 - Prozentsatz: 160 with 20 gives 160 * 100 / 80 = 200.
            If Aufgabenstring(Einheitenzahl) = "-" Then
                Temp = 100 - Prozentsatz
                Grundwert = Int(100 * (Prozentwert * 100 / Temp) + 0.5) / 100
                Aufgabenstring = Aufgabenstring.Substring(0, Einheitenzahl) & " "
            End If
            ' Fills the gg, ps and pw placeholders. The value being asked for is passed as 0, and
            ' a placeholder that is missing is simply left out.
            Select Case RechenartTemp
                Case 10
                    lb_Aufgabe.Text = Werte_in_den_Text(Aufgabenstring, Grundwert, Prozentsatz, 0)

                Case 11
                    lb_Aufgabe.Text = Werte_in_den_Text(Aufgabenstring, 0, Prozentsatz, Prozentwert)

                Case 12
                    lb_Aufgabe.Text = Werte_in_den_Text(Aufgabenstring, Grundwert, 0, Prozentwert)

            End Select

        Else
            Art_der_Aufgabe = CShort(RND.Next(0, 6)) ' 0=Einheit €, 1=Einheit m, 2=Einheit kg, 3=Einheit €, 4=Einheit cm; 5=Einheit €
            ' Both unit labels get the same unit, so Grundwert and Prozentwert are always in the
            ' same unit.
            lb_Benennung_G.Text = Benennungen(Art_der_Aufgabe)
            lb_Benennung_PW.Text = Benennungen(Art_der_Aufgabe)
        End If

        ' Takes the asked value as Loesung1 and adds the decimals hint from Kommastellen to the
        ' spoken and shown prompt.
        Select Case RechenartTemp
            Case 10
                Loesung1 = Prozentwert
                P_L = Kommastellen(Loesung1)
                If Textaufgaben Then
                    If Aufgabe_in_die_Datei Then
                        tb_Antwort.Select()
                    End If
                    A_Satz = Aufforderungen_PZ(0) & P_L
                    ' The number passed with the sound name is its length in milliseconds, which
                    ' limits the talking animation.
                    Auffordern("PZ_0", 2789)
                Else
                    A_Satz = Aufforderungen_PZ(1) & P_L
                    Auffordern("PZ_1", 2333)
                    ' Only the field being asked for stays editable; the given values are filled
                    ' in and locked.
                    tb_Grundwert.ReadOnly = True
                    tb_Prozentsatz.ReadOnly = True
                    tb_Prozentwert.ReadOnly = False
                    tb_Grundwert.Text = Zahl_in_Text(Grundwert)
                    tb_Prozentsatz.Text = CType(Prozentsatz, String)
                    If Aufgabe_in_die_Datei Then
                        tb_Prozentwert.Select()
                    End If
                End If
            Case 11
                Loesung1 = Grundwert
                G_L = Kommastellen(Loesung1)
                If Textaufgaben Then
                    If Aufgabe_in_die_Datei Then
                        tb_Antwort.Select()
                    End If
                    A_Satz = Aufforderungen_PZ(0) & G_L
                    Auffordern("PZ_0", 2789)
                Else
                    A_Satz = Aufforderungen_PZ(2) & G_L
                    Auffordern("PZ_2", 2291)
                    tb_Grundwert.ReadOnly = False
                    tb_Prozentsatz.ReadOnly = True
                    tb_Prozentwert.ReadOnly = True
                    tb_Prozentsatz.Text = CType(Prozentsatz, String)
                    tb_Prozentwert.Text = Zahl_in_Text(Prozentwert)
                    If Aufgabe_in_die_Datei Then
                        tb_Grundwert.Select()
                    End If
                End If

            Case 12
                Loesung1 = Prozentsatz
                Ps_L = Kommastellen(Loesung1)
                If Textaufgaben Then
                    A_Satz = Aufforderungen_PZ(0) & Ps_L
                    Auffordern("PZ_0", 2789)
                    If Aufgabe_in_die_Datei Then
                        tb_Antwort.Select()
                    End If
                Else
                    A_Satz = Aufforderungen_PZ(3) & Ps_L
                    Auffordern("PZ_3", 2697)
                    tb_Grundwert.ReadOnly = True
                    tb_Prozentsatz.ReadOnly = False
                    tb_Prozentwert.ReadOnly = True
                    tb_Prozentwert.Text = Zahl_in_Text(Prozentwert)
                    tb_Grundwert.Text = Zahl_in_Text(Grundwert)
                    If Aufgabe_in_die_Datei Then
                        tb_Prozentsatz.Select()
                    End If
                End If
        End Select
        ' Outside worksheet mode the question text goes into Druck at once, and the answer is
        ' appended when the task is solved or revealed.
        If Aufgabe_in_die_Datei Then
            Werte_in_die_Druckvorlage()
        End If
    End Sub

    ''' <summary>
    ''' Returns a hint about how many decimals the answer has, by finding the comma in the number's
    ''' text. No comma gives PZ_11, one decimal PZ_10 and two decimals PZ_9; anything else gives an
    ''' empty string. Example: 164.53 becomes "164,53", length 6 with the comma at index 3 = 6 - 3,
    ''' so PZ_9.
    ''' </summary>
    Function Kommastellen(ByVal Loesungszahl As Double)
        Dim L_String As String
        Dim L_Laenge As Short
        Dim Komma_da As Integer
        Dim Ergebnis As String = ""

        If Not Kopfrechnen Then
            L_String = CType(Loesungszahl, String)
            L_Laenge = CType(Len(L_String), Short)
            If Len(L_String) > 2 Then
                Komma_da = L_String.IndexOf(",")
                If Komma_da = -1 Then
                    Ergebnis = Aufforderungen_PZ(11)
                Else
                    If Komma_da = L_Laenge - 2 Then
                        Ergebnis = Aufforderungen_PZ(10)
                    Else
                        If Komma_da = L_Laenge - 3 Then
                            Ergebnis = Aufforderungen_PZ(9)
                        End If
                    End If
                End If
            Else
                ' Numbers with at most two characters, such as 20, get the whole-number hint.
                Ergebnis = Aufforderungen_PZ(11)
            End If
        Else
            ' Mental arithmetic gets no decimals hint.
            Ergebnis = ""
        End If

        Return (Ergebnis)
    End Function
    ''' <summary>
    ''' Formats a value with two decimals after a decimal comma, where the current culture writes
    ''' one. 12.5 gives "12,5": one digit follows the comma, so a "0" is added for "12,50". 150
    ''' gives "150,00", and "164,53" is left as it is.
    ''' </summary>
    Function Zahl_in_Text(ByVal Wert As Double) As String
        Dim WEnde As Short
        Dim Zahl As String
        Dim Zaehler2 As Short = 0

        Zahl = CType(Wert, String)
        WEnde = CShort(Len(Zahl) - 1)
        If Zahl.Contains(",") Then
            For z As Short = WEnde To 0 Step -1
                If Zahl(z) <> "," Then
                    Zaehler2 += 1
                Else
                    Exit For
                End If
            Next z
            If Zaehler2 = 1 Then
                Zahl = Zahl & "0"
            End If
        Else
            Zahl = Zahl & ",00"
        End If
        Return (Zahl)
    End Function

    ''' <summary>
    ''' Writes the task's question line into Druck. It assigns rather than appends, so it must run
    ''' before Loesung_in_Druckvorlage, which adds the answer to the same entry.
    ''' </summary>
    Sub Werte_in_die_Druckvorlage()
        Dim A_Anzahl As String = ""
        Dim A_Text As String = ""
        Dim L_String As String = ""
        If A_Zaehler > 100 Then Exit Sub

        ' Task numbers up to 9 get extra spaces, so the question text lines up with that of
        ' two-digit numbers.
        If A_Zaehler > 9 Then
            A_Anzahl = A_Zaehler & ") "
        Else
            A_Anzahl = A_Zaehler & ")   "
        End If
        If Textaufgaben Then
            ' Word problems are wrapped at 75 characters so the printed sheet keeps its width.
            A_Text = A_Text & A_Anzahl & Text_in_Druckvorlage(lb_Aufgabe.Text, 75)
            L_String = "      Antwort: "

        Else
            Select Case RechenartTemp
                Case 10
                    A_Text = A_Text & A_Anzahl & "Grundwert: " & tb_Grundwert.Text & " " & lb_Benennung_G.Text & ";  "
                    A_Text = A_Text & "Prozentsatz: " & tb_Prozentsatz.Text & " %; berechne den Prozentwert!"
                    L_String = "      Lösung: Prozentwert = "
                Case 11

                    A_Text = A_Text & A_Anzahl & "Prozentwert: " & tb_Prozentwert.Text & " " & lb_Benennung_PW.Text & ";  "
                    A_Text = A_Text & "Prozentsatz: " & tb_Prozentsatz.Text & " %; berechne den Grundwert!"
                    L_String = "      Lösung: Grundwert = "
                Case 12
                    A_Text = A_Text & A_Anzahl & "Grundwert: " & tb_Grundwert.Text & " " & lb_Benennung_G.Text & ";  "
                    A_Text = A_Text & "Prozentwert: " & tb_Prozentwert.Text & " " & lb_Benennung_PW.Text & "; berechne den Prozentsatz!"
                    L_String = "      Lösung: Prozentsatz = "

            End Select
        End If
        ' Two line breaks separate the question from the answer line that follows it.
        Druck(S_Zaehler, A_Zaehler, 1) = A_Text & vbCr & vbCr & L_String
        If Arbeitsblatt_drucken Then
            Druck(2, A_Zaehler, 1) = A_Text & vbCr & vbCr & L_String
        End If
    End Sub

    ''' <summary>
    ''' Continues after a player ran out of time. Raising S_Zaehler and calling Aufgaben_Stellen
    ''' skips any other players who are out, or ends the round.
    ''' </summary>
    Private Sub bn_Naechster_Spieler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Naechster_Spieler.Click

        Sprechen_abbrechen()
        bn_Naechster_Spieler.Visible = False
        S_Zaehler = S_Zaehler + 1
        Aufgaben_Stellen()

    End Sub

    ''' <summary>
    ''' Ends a run that is not a board game. It copies the solved counts and Druck texts into
    ''' Menue_PZ, then goes on to the evaluation, directly in worksheet mode and through the
    ''' Auswertung button otherwise.
    ''' </summary>
    Sub Spiel_vorbei()
        Dim Z1 As Short
        If Zeitgrenze Then
            ' Under the time limit the number of tasks actually reached replaces the open-ended
            ' 10000. Capping it at 99 keeps the copy loops below, which run up to Anzahl_Aufgaben
            ' + 1, within Druck's 100 task slots.
            Anzahl_Aufgaben = A_Zaehler
            If Anzahl_Aufgaben > 99 Then
                Anzahl_Aufgaben = 99
            End If
            Menue_PZ.Anzahl_Aufgaben = CShort(Anzahl_Aufgaben)
            For Z1 = 1 To 3
                Menue_PZ.bearbeitet(Z1) = bearbeitet(Z1)
            Next Z1
        End If

        If Arbeitsblatt_drucken Then
            ' Row 1 holds the questions with blank answer lines and row 2 the same questions with
            ' solutions.
            For Druckkennz As Short = 1 To 2
                For Z2 As Short = 1 To Anzahl_Aufgaben
                    Menue_PZ.Druck(Druckkennz, Z2, 1) = Druck(Druckkennz, Z2, 1)
                Next Z2
            Next Druckkennz
            Zur_Auswertung()
        Else
            For S As Short = 1 To AZ_Spieler
                Menue_PZ.geloest(S) = geloest(S)
                ' The loop runs one slot past Anzahl_Aufgaben.
                For A As Short = 1 To Anzahl_Aufgaben + 1
                    Menue_PZ.Druck(S, A, 1) = Druck(S, A, 1)
                Next A
            Next S

            If Textaufgaben Then
                Textaufgaben_weg()
            Else
                Rechnung_weg()
            End If
            lb_Eingabe.Text = Aufforderungen(6)
            lb_Aufforderung.Text = Aufforderungen(6)
            Auffordern("Auswertung", 1789)
            pb_Auswertung.Visible = True
            bn_Naechste_A.Visible = False
            bn_Naechster_Spieler.Visible = False
            bn_Loesung.Enabled = False
            bn_Auswertung.Visible = True
            bn_Auswertung.Select()
        End If
    End Sub
    ''' <summary>
    ''' Replaces the first "gg", "ps" and "pw" with Wert1, Wert2 and Wert3. A placeholder at
    ''' position 0 is not replaced, because only pos &gt; 0 counts as found. Example: "Von gg € sind
    ''' ps %" with 150 and 20 gives "Von 150 € sind 20 %".
    ''' </summary>
    Function Werte_in_den_Text(ByVal A_String As String, ByVal Wert1 As Double, ByVal Wert2 As Double, ByVal Wert3 As Double) As String
        Dim L_Rest As Short
        Dim pos As Short

        pos = CShort(A_String.IndexOf("gg"))
        If pos > 0 Then
            L_Rest = CShort(A_String.Length - pos)
            A_String = A_String.Substring(0, pos) & A_String.Substring(pos + 2, L_Rest - 2)
            A_String = A_String.Insert(pos, CStr(Wert1))
        End If
        pos = CShort(A_String.IndexOf("ps"))
        If pos > 0 Then
            L_Rest = CShort(A_String.Length - pos)
            A_String = A_String.Substring(0, pos) & A_String.Substring(pos + 2, L_Rest - 2)
            A_String = A_String.Insert(pos, CStr(Wert2))
        End If
        pos = CShort(A_String.IndexOf("pw"))
        If pos > 0 Then
            L_Rest = CShort(A_String.Length - pos)
            A_String = A_String.Substring(0, pos) & A_String.Substring(pos + 2, L_Rest - 2)
            A_String = A_String.Insert(pos, CStr(Wert3))
        End If
        Return (A_String)
    End Function

    ''' <summary>
    ''' Reads the leading digit as a length and returns that many characters after it. "2kg…" gives
    ''' "kg"; a text that does not start with a digit makes CShort throw.
    ''' </summary>
    Function Benennung(ByVal A_String As String) As String
        Dim Zaehler As Short = CShort(A_String.Substring(0, 1))
        Dim BString As String = A_String.Substring(1, Zaehler)

        Return (BString)
    End Function

    Sub Textaufgaben_weg()
        lb_Aufgabe.Visible = False
        lb_Benennung.Visible = False
        lb_Antwort.Visible = False
        tb_Antwort.Visible = False
        lb_Geloeste_Aufgaben.Visible = False
    End Sub
    Sub Rechnung_sichtbar()
        pb_Aufgabe.Visible = True
        lb_Grundwert.Visible = True
        lb_Prozentsatz.Visible = True
        lb_Prozentwert.Visible = True
        tb_Grundwert.Visible = True
        tb_Prozentsatz.Visible = True
        tb_Prozentwert.Visible = True

        lb_Benennung_PW.Visible = True
        lb_Benennung_PS.Visible = True
        lb_Benennung_G.Visible = True
    End Sub
    ''' <summary>
    ''' Reads 30 task texts, ten for each task type. ReadAllText throws if any of these files is
    ''' missing.
    ''' </summary>
    Sub Textaufgaben_laden()
        For z As Short = 1 To 10
            Menue_PZ.Aufgabentexte(z, 0) = System.IO.File.ReadAllText(Pfad & "\Texte\Aufgabentexte\Prozentaufgaben\Prozent_pw_" & z & ".txt")
            Menue_PZ.Aufgabentexte(z, 1) = System.IO.File.ReadAllText(Pfad & "\Texte\Aufgabentexte\Prozentaufgaben\Prozent_g_" & z & ".txt")
            Menue_PZ.Aufgabentexte(z, 2) = System.IO.File.ReadAllText(Pfad & "\Texte\Aufgabentexte\Prozentaufgaben\Prozent_ps_" & z & ".txt")
        Next z
    End Sub
    ''' <summary>
    ''' Breaks TA into lines at the last space at or before position Laenge. Each continuation line
    ''' starts with six spaces and every line but the last ends with vbCr. Druckzeile has room for
    ''' 20 lines.
    ''' </summary>
    Function Text_in_Druckvorlage(ByVal TA As String, ByVal Laenge As Short) As String
        Dim Druckzeile(20) As String
        Dim Zeilenanzahl As Short = 1
        Dim Ergebnis As String = ""
        Dim Umbruch As Short

        Do
            If Len(TA) > Laenge Then
                For i As Short = Laenge To 0 Step -1
                    If TA.Substring(i, 1) = " " Then
                        Umbruch = i
                        Exit For
                    End If
                Next i
                Druckzeile(Zeilenanzahl) = TA.Substring(0, Umbruch) + vbCr
                ' The text after the break point gets six leading spaces, and the loop measures it
                ' again against Laenge.
                TA = "      " & TA.Substring(Umbruch + 1, Len(TA) - Umbruch - 1)
                Zeilenanzahl += 1
            Else
                Druckzeile(Zeilenanzahl) = TA
                Exit Do
            End If
        Loop
        For i As Short = 1 To Zeilenanzahl
            Ergebnis += Druckzeile(i)
        Next i
        Return (Ergebnis)
    End Function

    ''' <summary>
    ''' Clears all three calculation fields. bn_Naechste_A_Click calls it in both layouts.
    ''' </summary>
    Sub Eingabefelder_loeschen()

        tb_Grundwert.Text = ""
        tb_Prozentsatz.Text = ""
        tb_Prozentwert.Text = ""
    End Sub

    Private Sub bn_Auswertung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Auswertung.Click
        Sprechen_abbrechen()
        Zur_Auswertung()
    End Sub
    ''' <summary>
    ''' Hides rather than closes this form, then shows the evaluation form.
    ''' </summary>
    Sub Zur_Auswertung()
        Me.Hide()
        Auswertung.Show()
    End Sub

    Sub Rechnung_weg()
        pb_Aufgabe.Visible = False
        lb_Grundwert.Visible = False
        lb_Prozentsatz.Visible = False
        lb_Prozentwert.Visible = False
        ' In word-problem mode the solved-tasks label belongs to that layout and stays visible.
        If Not Textaufgaben Then
            lb_Geloeste_Aufgaben.Visible = False
        End If
        tb_Grundwert.Visible = False
        tb_Prozentsatz.Visible = False
        tb_Prozentwert.Visible = False

        lb_Benennung_PW.Visible = False
        lb_Benennung_PS.Visible = False
        lb_Benennung_G.Visible = False
    End Sub
    ''' <summary>
    ''' Kommentar_1 to Kommentar_10 go into slots 0 to 9, matching Nr = RND.Next(0, 10).
    ''' </summary>
    Sub Kommentare_laden()
        For i As Short = 0 To 9
            Komm_Richtig(i) = System.IO.File.ReadAllText(Pfad & "\Texte\Kommentar_" & i + 1 & ".txt")
        Next i
    End Sub
    ''' <summary>
    ''' Loads PZ_0 to PZ_11. Slots 0 to 3 serve as task prompts and slots 9 to 11 as decimals hints
    ''' in Kommastellen.
    ''' </summary>
    Sub Aufforderungen_PZ_laden()
        For i As Short = 0 To 11
            Aufforderungen_PZ(i) = System.IO.File.ReadAllText(Pfad & "\Texte\PZ_" & i & ".txt")
        Next i
    End Sub
    ''' <summary>
    ''' Passes the current task type as text through Menue_PZ.Kennzahl to Hilfe_PZ, then puts the
    ''' focus back into the answer field.
    ''' </summary>
    Private Sub bn_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Hilfe.Click
        Sprechen_abbrechen()
        Kennzahl = CType(RechenartTemp, String)
        Menue_PZ.Kennzahl = Kennzahl
        Hilfe_PZ.Show()
        If Textaufgaben Then
            tb_Antwort.Select()
        Else
            Select Case RechenartTemp
                Case 10
                    tb_Prozentwert.Select()
                Case 11
                    tb_Grundwert.Select()
                Case Else
                    tb_Prozentsatz.Select()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sets the sound file and its length in milliseconds, then starts playback through Sprechen.
    ''' </summary>
    Sub Auffordern(ByVal Sounddatei As String, ByVal Laenge As Integer)
        Pfadname = "\sound\" & Sounddatei & ".wav"
        Soundzeit = Laenge
        Sprechen()
    End Sub
    ''' <summary>
    ''' Sound_und_Laenge is filled from slot 1, hence Nr + 1. Column 0 holds the path and column 1
    ''' the length in milliseconds.
    ''' </summary>
    Sub richtig()
        Pfadname = Sound_und_Laenge(Nr + 1, 0)
        Soundzeit = CType(Sound_und_Laenge(Nr + 1, 1), Integer)
        pb_Hinweis.Visible = True
        Sprechen()
    End Sub
    Sub falsch()
        Pfadname = "\sound\Falsch.wav"
        Soundzeit = 2600
        Sprechen()
    End Sub
    Sub Hinweis()
        Pfadname = "\sound\Ergebnis.wav"
        Soundzeit = 1700
        Sprechen()
    End Sub
    ''' <summary>
    ''' With sound switched on, plays the file asynchronously, starts StopUhr and enables Timer1,
    ''' which animates pb_Hinweis until Soundzeit has passed.
    ''' </summary>
    Sub Sprechen()
        If Musik Then
            My.Computer.Audio.Play(Pfad & Pfadname, AudioPlayMode.Background)
            StopUhr.Start()
            Timer1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Playing Leer.wav replaces whatever sound is still playing. The timer stops, the animation
    ''' image clears and StopUhr is reset.
    ''' </summary>
    Sub Sprechen_abbrechen()
        If Musik Then
            Timer1.Enabled = False
            pb_Hinweis.Image = Nothing
            StopUhr.Reset()
            My.Computer.Audio.Play(Pfad & "\sound\Leer.wav", AudioPlayMode.Background)
        End If
    End Sub

    ''' <summary>
    ''' Cycles pb_Hinweis through Bilder(1) to Bilder(8): after 8 the counter becomes 9 and is set
    ''' back to 1, so slots 9 and 10 are not used here.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        pb_Hinweis.Image = Bilder(Bildzaehler)
        Bildzaehler += 1
        If Bildzaehler = 9 Then
            Bildzaehler = 1
        End If
        Verstrichene_Zeit = CInt(StopUhr.ElapsedMilliseconds)
        ' The animation stops once StopUhr shows more milliseconds than the sound lasts.
        If Verstrichene_Zeit > Soundzeit Then
            Timer1.Enabled = False
            pb_Hinweis.Image = Nothing
        End If
    End Sub
    Sub Brettspiel_starten()
        Dim Versuch_beendet As Boolean = False
        ' The turn counts as solved only if all Anzahl_Aufgaben tasks of this visit were answered
        ' correctly. The solved counts move into geloest_save and are cleared.
        If geloest_Brettspiel = Anzahl_Aufgaben Then Versuch_beendet = True
        For Spielerzaehler As Short = 1 To 3
            geloest_save(Spielerzaehler) += geloest(Spielerzaehler)
            geloest(Spielerzaehler) = 0
        Next Spielerzaehler
        Spielbrett.Aufgabe_richtig = Versuch_beendet
        ' After a board event with Aufgabe "4" the board runs vor_oder_zurueck; in every other
        ' case Fragen_beantwortet.
        If Spielbrett.Ereignis_gewesen And Spielbrett.Aufgabe = "4" Then
            Spielbrett.vor_oder_zurueck()
        Else
            Spielbrett.Fragen_beantwortet()
        End If
        ' Cleared before hiding, so the next visit starts counting from 0.
        geloest_Brettspiel = 0
        Me.Hide()
        Spielbrett.Show()
    End Sub

    ''' <summary>
    ''' Loads two images for each player. Without Eigene_Wahl the player's name is the image file
    ''' name; with it, a default figure is chosen by the "m" marker and player number, such as m_2
    ''' or w_2. The "_" variant goes three slots higher.
    ''' </summary>
    Sub Spielfiguren_laden()
        Dim figur As String
        For Z As Short = 1 To AZ_Spieler
            Select Case Z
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
                    Spielfiguren(1) = Image.FromFile(Pfad & "/Bilder/" & figur & ".jpg")
                    Spielfiguren(4) = Image.FromFile(Pfad & "/Bilder/_" & figur & ".jpg")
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
                    Spielfiguren(2) = Image.FromFile(Pfad & "/Bilder/" & figur & ".jpg")
                    Spielfiguren(5) = Image.FromFile(Pfad & "/Bilder/_" & figur & ".jpg")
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
                    Spielfiguren(3) = Image.FromFile(Pfad & "/Bilder/" & figur & ".jpg")
                    Spielfiguren(6) = Image.FromFile(Pfad & "/Bilder/_" & figur & ".jpg")
            End Select
        Next Z
    End Sub

    ''' <summary>
    ''' Opens the program help for the current mode: 201 for worksheet mode, 20 once the evaluation
    ''' button is shown, and 25 otherwise.
    ''' </summary>
    Private Sub bn_Programmhilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Programmhilfe.Click

        If Arbeitsblatt_drucken Then
            Lernspielhilfe.Hilfekennung = 201
        Else
            If bn_Auswertung.Visible Then
                Lernspielhilfe.Hilfekennung = 20
            Else
                Lernspielhilfe.Hilfekennung = 25
            End If
        End If
        Lernspielhilfe.Show()
        Auswaehlen()
    End Sub

    ''' <summary>
    ''' Locks the task buttons and shows the confirmation box; bn_Schluss_Click decides whether to
    ''' quit.
    ''' </summary>
    Private Sub bn_Ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Ende.Click
        bn_Loesung.Enabled = False
        bn_Hilfe.Enabled = False
        bn_Naechste_A.Enabled = False
        gb_Ende.Visible = True
        bn_Schluss.Select()
    End Sub

    ''' <summary>
    ''' "Nein" unlocks the buttons again and restores the focus. "Ja" resets the radio buttons so
    ''' the box opens with "Nein" next time, closes the board in board mode, closes this form and
    ''' shows Menue_PZ again.
    ''' </summary>
    Private Sub bn_Schluss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Schluss.Click
        gb_Ende.Visible = False
        If Not rb_ja.Checked Then
            bn_Loesung.Enabled = True
            bn_Hilfe.Enabled = True
            bn_Naechste_A.Enabled = True
            Auswaehlen()
        Else
            rb_ja.Checked = False
            rb_nein.Checked = True
            If Brettspiel Then
                Spielbrett.Close()
            End If
            Me.Close()
            Menue_PZ.Show()

        End If
    End Sub

    ''' <summary>
    ''' Puts the focus into the field for the current task. Any type other than 10 or 11 goes to the
    ''' Prozentsatz field.
    ''' </summary>
    Sub Auswaehlen()
        If Textaufgaben Then
            tb_Antwort.Select()
        Else
            Select Case RechenartTemp
                Case 10
                    tb_Prozentwert.Select()
                Case 11
                    tb_Grundwert.Select()
                Case Else
                    tb_Prozentsatz.Select()
            End Select
        End If
    End Sub
End Class
