''' <summary>
''' Runs a quiz of simple-interest problems for up to three players, either as a grid of values or
''' as worded tasks, and records the posed tasks with their solutions for a later printout and
''' evaluation. At load, settings and shared resources are copied from Menue_PZ. Aufgaben_Stellen
''' then picks the player and the task kind, Aufgabenstellung generates the numbers, and
''' bn_Loesung_Click checks answers in one or two steps before bn_Naechste_A_Click moves on.
''' S_Zaehler, A_Zaehler, Nr_Durchlauf, Loesung1/Loesung2 and the Druck array are state that these
''' methods hand to one another, so the order of calls matters. Under a time limit, each player's
''' remaining milliseconds are debited from StopUhr and the game ends when all players have run out;
''' otherwise it ends after Anzahl_Aufgaben rounds, or returns to Spielbrett in board-game mode.
''' </summary>
Public Class Rechenblatt_Z
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Tasks solved during the current board-game visit; Brettspiel_starten compares it with
    ''' Anzahl_Aufgaben and then clears it.
    ''' </summary>
    Friend geloest_Brettspiel As Short
    Friend Musik As Boolean
    Friend S_Zaehler As Short 'Spielerzähler 
    ''' <summary>
    ''' A_Zaehler is the 1-based number of the current task and the second index into Druck.
    ''' </summary>
    Friend Punkte(3), A_Zaehler As Short
    Friend Anzahl_Aufgaben As Integer
    ''' <summary>
    ''' Solved counts per player, indexed 1 to 3; geloest_save keeps a running total across
    ''' board-game visits because Brettspiel_starten zeroes geloest each time.
    ''' </summary>
    Friend geloest(3), geloest_save(3) As Short
    ''' <summary>
    ''' Print text per row, task (1 to 100) and column; only column 1 is written in this form. Rows
    ''' 1 to 3 are the players, while in worksheet mode row 1 holds each task with blank answer
    ''' lines and row 2 the same task with its solutions.
    ''' </summary>
    Friend Druck(5, 100, 7) As String
    Private RND As New Random(Now.Millisecond)
    Private Bild As Bitmap
    Private Rechenart As Short
    Private aufgabe As String
    Private Eigene_Wahl As Boolean
    ''' <summary>
    ''' Auswahl(1..Ende) holds the chosen task kinds (20 interest, 21 capital, 22 rate, 23 time);
    ''' Auswahl_Zeit(1..Ende_Zeit) holds time bases, each either 12 for months or the day count of
    ''' the interest year.
    ''' </summary>
    Private Auswahl(5), Auswahl_Zeit(5), Anfang, Ende, Ende_Zeit As Short
    Private Kopfrechnen As Boolean
    Private Spielerzahl As String
    Private AZ_Spieler As Integer
    Private Spielerliste(6, 1) As String
    Private Zeitgrenze As Boolean
    Private Brettspiel As Boolean
    ''' <summary>
    ''' Time allowed per player in minutes; multiplied by 60000 wherever milliseconds are needed.
    ''' </summary>
    Private Zeit As Long
    Private Spielfiguren(6) As Bitmap
    Private Aufgaben_wiederholen As Boolean
    ''' <summary>
    ''' Value the current entry is compared with: Loesung1 in the first step of a grid task,
    ''' Loesung2 in the second step or for worded tasks.
    ''' </summary>
    Private Loesung As Double
    Private Zaehler_Falsch As Short = 1 '3 x Eingaben zum Lösen der Aufgabe
    ''' <summary>
    ''' Tasks posed to each player under the time limit, handed to Menue_PZ when the game ends.
    ''' </summary>
    Private bearbeitet(6) As Short
    ''' <summary>
    ''' Per feedback entry 1 to 10: column 0 is the sound path below Pfad, column 1 its length in
    ''' milliseconds, which bounds the image animation in Timer1_Tick.
    ''' </summary>
    Private Sound_und_Laenge(10, 1) As String
    Private ungeloest As String
    ''' <summary>
    ''' Remaining milliseconds per player, debited after each numeric answer by the time StopUhr
    ''' measured.
    ''' </summary>
    Private Zeit_pro_Spieler(6) As Integer
    ''' <summary>
    ''' Holds the player's own number while the player still has time; Zeit_vorbei sets it to 0, and
    ''' a sum of 0 over all players ends the game.
    ''' </summary>
    Private Spieler(6) As Short
    Private Zeit_zu_Ende As Short
    Private OP_Zeichen, Aufgabenstring, Pfad As String
    Private Komm_Richtig(9) As String
    Private h As Short
    Private U, m, A As Single
    ''' <summary>
    ''' Loesung1 is the annual interest (first step of a grid task), Loesung2 the value the task
    ''' asks for.
    ''' </summary>
    Private Loesung1, Loesung2 As Double
    Private PS_Kopfrechnen(10) As Short
    ''' <summary>
    ''' Durchlaeufe is the number of answer steps per task (2 for grids, 1 for worded tasks);
    ''' Nr_Durchlauf is the step in progress.
    ''' </summary>
    Private Durchlaeufe, Nr_Durchlauf As Short
    Private Aufgabenzahl, Kennzahl As String
    Private A_Satz As String
    Private Bildzaehler As Short
    Private Zufallswahl As Boolean
    ''' <summary>
    ''' Nr picks one of ten praise texts and the matching sound, 0 to 9.
    ''' </summary>
    Private Nr, BWNr As Short
    Private Pfadname As String
    Private Bildname As String
    Private Tage_Zinsjahr As Short
    Private Soundzeit As Integer
    Private Aufgabentexte(10, 3) As String
    Private Verstrichene_Zeit As Integer
    Private Anrede, Anrede1 As String
    Private Arbeitsblatt_drucken As Boolean
    Private Aufforderungen_PZ(11) As String
    Private Aufgabe_in_die_Datei As Boolean
    Private Textaufgaben As Boolean
    ''' <summary>
    ''' RechenartTemp is the kind of the current task (20 to 23); Teilzaehler is its index into
    ''' Auswahl.
    ''' </summary>
    Private RechenartTemp, Teilzaehler As Short
    Private Bilder(10) As Bitmap
    Private Aufforderungen(10) As String
    ''' <summary>
    ''' Shared by answer timing under the time limit and by the sound animation in Sprechen,
    ''' Sprechen_abbrechen and Timer1_Tick, so a start or reset in one place affects the other use.
    ''' </summary>
    Private StopUhr As New Stopwatch

    Private Sub Rechenblatt_Z_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Pfad from the menu is the base folder for images, texts and sounds, and the loaders
        ' called next depend on it.
        Pfad = Menue_PZ.Pfad
        pb_Aufgabe.BackgroundImage = Image.FromFile(Pfad & "/Bilder/Zinsrahmen.jpg")
        Kommentare_laden()
        Aufforderungen_PZ_laden()
        Textaufgaben_laden()
        Werte_Kopfrechnen()
        Kopfrechnen = Menue_PZ.Kopfrechnen
        Eigene_Wahl = Menue_PZ.Eigene_Wahl
        Tage_Zinsjahr = Menue_PZ.Tage_Zinsjahr
        Brettspiel = Menue_PZ.Brettspiel
        Textaufgaben = Menue_PZ.Textaufgaben
        Zufallswahl = Menue_PZ.Zufallswahl
        ' Element 0 of each menu selection array holds how many entries follow, so Ende and
        ' Ende_Zeit bound the loops below.
        Ende = CShort(Menue_PZ.Auswahl_Zins(0))
        Ende_Zeit = CShort(Menue_PZ.Auswahl_Zeit(0))
        Spielerzahl = Menue_PZ.Spielerzahl
        AZ_Spieler = Menue_PZ.AZ_Spieler
        Zeitgrenze = Menue_PZ.Zeitgrenze
        Zeit = Menue_PZ.Zeit
        Musik = Menue_PZ.Musik
        Rechenart = Menue_PZ.Rechenart
        Arbeitsblatt_drucken = Menue_PZ.Arbeitsblatt_drucken

        'Aufgabenvorrat laden:
        For i As Short = 1 To 10
            Bilder(i) = Menue_PZ.Bilder(i)
            Aufforderungen(i) = Menue_PZ.Aufforderungen(i)
            Sound_und_Laenge(i, 0) = Menue_PZ.Sound_und_Laenge(i, 0)
            Sound_und_Laenge(i, 1) = Menue_PZ.Sound_und_Laenge(i, 1)
        Next

        'Liste der Spieler laden:
        For i As Short = 1 To 3
            Spielerliste(i, 0) = Menue_PZ.Spielerliste(i, 0)
            Spielerliste(i, 1) = Menue_PZ.Spielerliste(i, 1)
            geloest(i) = 0
            bearbeitet(i) = 0
        Next

        'Auswahl der Zinsarten:
        For i As Short = 1 To Ende
            Auswahl(i) = CShort(Menue_PZ.Auswahl_Zins(i))
        Next
        For i As Short = 1 To Ende_Zeit
            Auswahl_Zeit(i) = CShort(Menue_PZ.Auswahl_Zeit(i))
            ' Any time base other than 12 (months) becomes the interest-year day count, so
            ' Zeit_bestimmen only ever sees 12 or Tage_Zinsjahr.
            If Auswahl_Zeit(i) <> 12 Then Auswahl_Zeit(i) = Tage_Zinsjahr
        Next

        'Anzahl der Tage im Zinsjahr anzeigen:
        ' Any other value keeps the designer text of the label.
        Select Case Tage_Zinsjahr
            Case "360"
                lb_Zeitangabe.Text = "Zinsjahr: 360 Tage"
            Case "365"
                lb_Zeitangabe.Text = "Zinsjahr: 365 Tage"
        End Select

        'Festlegung, was gedruckt werden soll:
        If Arbeitsblatt_drucken Then
            ' Aufgabe_in_die_Datei is the inverse of worksheet mode: in normal play
            ' Aufgabenstellung writes each task into Druck as soon as it is posed, while in
            ' worksheet mode only the tasks accepted in bn_Loesung_Click are written.
            Aufgabe_in_die_Datei = False
        Else
            Aufgabe_in_die_Datei = True
        End If

        If Zeitgrenze Then
            bn_Hilfe.Visible = False
        Else
            bn_Hilfe.Visible = True
        End If
        Aufgaben_wiederholen = Menue_PZ.Aufgaben_wiederholen
        Spielfiguren_laden()

        'Spielerprofile anzeigen:
        lb_Prof1.Text = ""
        lb_Prof2.Text = ""
        lb_Prof3.Text = ""
        lb_Prof1.Visible = True
        lb_Prof2.Visible = True
        lb_Prof3.Visible = True
        ' Spieler(i) = i marks each player as active; only existing players get a name, so with
        ' one player lb_Prof2 and lb_Prof3 stay empty.
        For i As Short = 1 To AZ_Spieler
            Spieler(i) = i
            Select Case i
                Case 1
                    lb_Prof1.Text = Spielerliste(i, 0)
                    lb_Prof1.Visible = True
                Case 2
                    lb_Prof2.Text = Spielerliste(i, 0)
                Case 3
                    lb_Prof3.Text = Spielerliste(i, 0)
            End Select

        Next
        ' Spielfiguren(4) is the first player's badge loaded by Spielfiguren_laden, shown before
        ' the first turn highlights anyone.
        pb_Anzeige_Sp.Image = Spielfiguren(4)
        pb_Anzeige_Sp.Visible = True

        'std. Einstellung: 
        'Spielerzähler, Aufgabenzähler, Tabellenzähler auf 1:
        If Brettspiel Then
            ' In board-game mode Spielbrett.zur_Frage has set Anzahl_Aufgaben (one task per hole),
            ' A_Zaehler and S_Zaehler before the form was shown.
        Else
            If Zeitgrenze Then
                ' Under the time limit the task count is set so high that in practice only the
                ' players' clocks end the game.
                Anzahl_Aufgaben = 10000
            Else
                Anzahl_Aufgaben = Menue_PZ.Anzahl_Aufgaben
            End If

            ' Clears the print text of players 1 to 3 for tasks 1 to 100, so that
            ' Loesung_in_Druckvorlage, which appends, builds on empty text.
            For i As Short = 1 To 3
                For j As Short = 1 To 100
                    Druck(i, j, 1) = ""
                Next
            Next
            A_Zaehler = 1
            S_Zaehler = 1
        End If
        Bildzaehler = 1
        BWNr = 1
        Zeit_zu_Ende = 1  'Kennzahl, dass Zeit nicht abgelaufen ist

        'Festlegung der Spieler und ihrer Zeit:
        If Zeitgrenze Then
            For i As Short = 1 To AZ_Spieler
                ' For example, Zeit = 5 gives 300000 ms per player.
                Zeit_pro_Spieler(i) = Zeit * 60000 'in ms umrechnen
            Next
            lb_Zeitanzeige.Visible = True
        Else
            lb_Zeitanzeige.Visible = False
        End If

        'Teilzaehler = Arrayspeicherplatz aus LevelSpeicher
        '                    von 1 bis Ende, bedingt durch Abfrage,
        'd.h. von 0 bis 9
        'Teilzaehler ist in Rechenblatt_Z definiert:
        Teilzaehler = RND.Next(0, Ende)
        ' Worded tasks show the question label and a single answer box; grid tasks hide these and
        ' show the value fields instead.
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

        'nächsten Spieler ansagen:
        Aufgaben_Stellen()
    End Sub

    ''' <summary>
    ''' Returns True once every player's Spieler entry is 0; entries are either the player's number
    ''' or 0, so a zero sum means nobody has time left.
    ''' </summary>
    Function Spielende_feststellen()
        'prüfen, ob alle Spieler fertig sind
        'Funktion:
        Dim fertig As Boolean
        Dim Summe As Short = 0
        fertig = False
        For z As Short = 1 To AZ_Spieler
            Summe = Summe + Spieler(z)
        Next

        If Summe = 0 Then
            fertig = True
        End If
        Return fertig
        'Ende der Funktion
    End Function

    ''' <summary>
    ''' Poses the next task, or ends the round or the game, and calls itself to skip players who are
    ''' out or to start the next round.
    ''' </summary>
    Sub Aufgaben_Stellen()
        'Weiter auswerten:
        If Textaufgaben Then
            tb_Antwort.Text = ""
        Else
            Eingabefelder_loeschen()
        End If

        ' Per-task counters restart here: the first of three attempts and the first answer step.
        Zaehler_Falsch = 1
        Nr_Durchlauf = 1
        bn_Naechste_A.Visible = False
        lb_Geloeste_Aufgaben.Visible = True
        lb_Aufforderung.Text = ""
        ' In worksheet mode the user accepts or skips tasks whose solution is already shown, so
        ' 'Nächste Aufgabe' is offered right away.
        If Arbeitsblatt_drucken Then
            lb_Eingabe.Text = "'OK' oder 'Nächste Aufgabe'"
            bn_Naechste_A.Visible = True
        Else
            lb_Eingabe.Text = A_Zaehler & ". Aufgabe, bitte Ergebnis eingeben!"
            bn_Naechste_A.Visible = False
        End If
        ' In normal play each task number is posed to players 1 to AZ_Spieler in turn before
        ' A_Zaehler advances.
        If A_Zaehler <= Anzahl_Aufgaben Then
            If S_Zaehler <= AZ_Spieler Then
                If AZ_Spieler > 1 Then
                    Spieler_deaktivieren()
                End If
                'prüfen, ob Spieler noch Zeit hat, ansonsten nächsten Spieler  
                If Zeitgrenze Then
                    ' Skips players whose time has run out. Passing the last player either ends
                    ' the game or recurses, and the recursive call resets S_Zaehler to 1 through
                    ' the round-complete branch below.
                    While True
                        If Spieler(S_Zaehler) = 0 Then
                            S_Zaehler = S_Zaehler + 1
                            If S_Zaehler > AZ_Spieler Then
                                'alle Spieler durch -> neue Runde
                                If Spielende_feststellen() Then
                                    Spiel_vorbei()
                                    Exit Sub
                                Else
                                    Aufgaben_Stellen()
                                    Exit Sub
                                End If
                            End If
                        Else
                            Exit While
                        End If
                    End While
                End If

                'Rechenaufgabe / Zufall oder abwechselnd:
                If Zufallswahl Then
                    ' Random mode draws a kind index from 1 to Ende for each task, so a kind can
                    ' repeat.
                    Teilzaehler = RND.Next(1, Ende + 1) '1 bis Ende
                Else
                    ' The load sets Teilzaehler to 0 to Ende-1 and it is raised before use, so
                    ' round-robin starts at a random kind. For example, Ende = 3 with a start
                    ' value of 2 makes the first task Auswahl(3) and the next Auswahl(1).
                    Teilzaehler = Teilzaehler + 1
                    If Teilzaehler > Ende Then
                        Teilzaehler = 1
                    End If
                End If
                ' RechenartTemp selects the formulas in Aufgabenstellung and which text box holds
                ' the second answer.
                RechenartTemp = Auswahl(Teilzaehler)

                'Anrede (wird ohnehin später nochmals durchgegeben):
                '9.11.14: neu: Wenn Zeitgrenze in Betrieb ist, wird immer beim Spieler geändert
                '                 also kein Teilzaehler notwendig
                If Spielerliste(S_Zaehler, 1) = "m" Then
                    ' The gender marker "m" selects the male salutation; any other value gives the
                    ' female one.
                    Anrede = "Lieber "
                    Anrede1 = " lieber "
                Else
                    Anrede = "Liebe "
                    Anrede1 = " liebe "
                End If
                ' Aufgabenstellung sets Loesung1, Loesung2, Durchlaeufe and A_Satz, which the
                ' label texts below use.
                Aufgabenstellung()

                'Zeitaufzeichnung:
                If Zeitgrenze Then
                    'neuer Start, Wert wird mit jeweiliger Spielerzeit subtrahiert.
                    'alte Zeit dieses Spielers wird subtrahiert.
                    StopUhr.Reset()
                    ' Each task starts a fresh measurement, which bn_Loesung_Click later subtracts
                    ' from this player's remaining time.
                    StopUhr.Start()
                    bearbeitet(S_Zaehler) += 1 'neue Aufgabe
                    ' Shows the time used so far; for example, Zeit 5 with 180000 ms left gives "
                    ' in 2 min 0 s".
                    ungeloest = " in " & Zeit_umwandeln(Zeit * 60000 - Zeit_pro_Spieler(S_Zaehler))
                    lb_Zeitanzeige.Text = Anrede & Spielerliste(S_Zaehler, 0) & ": noch " & Zeit_umwandeln(Zeit_pro_Spieler(S_Zaehler))
                Else
                    ungeloest = " von " & Anzahl_Aufgaben
                End If
                If Arbeitsblatt_drucken Then 'Druckvorlage text aufbauen
                    lb_Aufforderung.Text = "Aufgabe " & A_Zaehler & _
                        " in die Druckvorlage oder nicht?" & Chr(13) &
                        "('OK' oder 'Nächste Aufgabe')"
                    lb_Geloeste_Aufgaben.Text = "Gewählte Aufgaben: " & _
                    geloest(S_Zaehler) & ungeloest
                Else
                    'für Ausdruck der Lösungen:
                    lb_Aufforderung.Text =
                        "Aufgabe " & A_Zaehler & "," & Anrede1 & Spielerliste(S_Zaehler, 0) &
                         ", " & A_Satz & "!"
                    lb_Geloeste_Aufgaben.Text = "Gelöste Aufgaben: " &
                        geloest(S_Zaehler) & ungeloest
                End If

                'Aufgabe in die Aufgabenvorlage eintragen
                'alle Spieler der Reihe nach werden gefragt,
                'bis zur Gesamtzahl der Aufgaben

                If Arbeitsblatt_drucken Then
                    ' Worksheet mode shows the solution at once, because the user only decides
                    ' whether to keep the task.
                    Druckwerte_anzeigen()
                End If

            Else
                ' Round complete: normal mode starts again at player 1 with the next task number,
                ' while worksheet mode leaves A_Zaehler alone because only accepting a task
                ' advances it.
                If Not Brettspiel Then 'neue Runde
                    S_Zaehler = 1
                End If
                If Not Arbeitsblatt_drucken Then
                    A_Zaehler = A_Zaehler + 1
                End If
                Aufgaben_Stellen()
            End If
        Else
            ' All task numbers are used up: board-game mode returns to the board, otherwise the
            ' evaluation starts.
            If Brettspiel Then
                Brettspiel_starten()
            Else
                Spiel_vorbei()
            End If
            Exit Sub
        End If
        bn_Loesung.Visible = True
    End Sub

    ''' <summary>
    ''' Checks the typed answer against Loesung. A grid task needs two correct entries (annual
    ''' interest, then the sought value), a worded task one. In worksheet mode the click instead
    ''' accepts the shown task into Druck.
    ''' </summary>
    Private Sub bn_Loesung_Click(sender As Object, e As EventArgs) Handles bn_Loesung.Click
        Dim Loesung_User As Double
        Dim Eingabe As String = ""
        ' Stops a playing prompt and its animation before new feedback starts.
        Sprechen_abbrechen()
        If Arbeitsblatt_drucken Then
            ' In worksheet mode geloest counts the tasks that were accepted.
            geloest(S_Zaehler) += 1
            Dim Loesungszahl(2) As Double
            Dim h As Short
            Loesungszahl(1) = Loesung1
            Loesungszahl(2) = Loesung2
            If Textaufgaben Then
                Werte_in_die_Druckvorlage()
                Loesung_in_Druckvorlage(0)
                ' Row 1 of Druck gets a blank answer line and row 2 the solution, giving the
                ' worksheet and its answer key; S_Zaehler serves only as the row index here and is
                ' left at 2.
                S_Zaehler = 2
                Loesung_in_Druckvorlage(Loesung2)
            Else
                Werte_in_die_Druckvorlage()
                ' Grid tasks get both steps written: h = 1 is the annual interest, h = 2 the
                ' sought value. Nr_Durchlauf selects the label and the line break in
                ' Loesung_in_Druckvorlage.
                For h = 1 To 2
                    Nr_Durchlauf = h
                    S_Zaehler = 1
                    Loesung_in_Druckvorlage(0)
                    S_Zaehler = 2
                    Loesung_in_Druckvorlage(Loesungszahl(h))
                Next
            End If

            ' Only accepted tasks advance the number, so skipped tasks leave no gaps on the sheet.
            A_Zaehler += 1
            Aufgaben_Stellen()
        Else
            lb_Eingabe.Text = A_Zaehler & ". Aufgabe, bitte Ergebnis eingeben!"
            If Textaufgaben Then
                Eingabe = tb_Antwort.Text
                Loesung = Loesung2
            Else
                ' Step 1 reads the annual interest from tb_Prozentwert. Step 2 reads the box of
                ' the sought value; Loesung was already set to Loesung2 when step 1 was answered
                ' correctly.
                If Nr_Durchlauf = 1 Then
                    Eingabe = tb_Prozentwert.Text
                    Loesung = Loesung1
                Else
                    Select Case RechenartTemp
                        Case 20 'Zinsen
                            Eingabe = tb_Zinsen.Text
                        Case 21 'Kapital
                            Eingabe = tb_Grundwert.Text
                        Case 22 'Zinssatz
                            Eingabe = tb_Prozentsatz.Text
                        Case 23 'Zeit
                            Eingabe = tb_Zeit.Text
                    End Select
                End If
            End If
            ' Non-numeric text does not use up an attempt, but StopUhr keeps running.
            If IsNumeric(Eingabe) Then
                If Zeitgrenze Then 'neuen Wert der Zeit berechnen
                    StopUhr.Stop()
                    ' The milliseconds since the task or the last attempt started are debited; for
                    ' example, 180000 ms left and 12500 ms taken leaves 167500.
                    Verstrichene_Zeit = StopUhr.ElapsedMilliseconds
                    Zeit_pro_Spieler(S_Zaehler) = Zeit_pro_Spieler(S_Zaehler) - Verstrichene_Zeit
                    lb_Zeitanzeige.Text = Spielerliste(S_Zaehler, 0) & ": noch " & Zeit_umwandeln(Zeit_pro_Spieler(S_Zaehler))
                    Aufgabenzahl = " in " & Zeit_umwandeln(Zeit * 60000 - Zeit_pro_Spieler(S_Zaehler))
                Else
                    Aufgabenzahl = " von " & Anzahl_Aufgaben  'std.
                End If

                ' The comparison is exact, so the user must enter the value as Aufgabenstellung
                ' rounded it, to the cent for money.
                Loesung_User = CDbl(Eingabe)
                ' One random index chooses both the praise text here and the sound in richtig.
                Nr = RND.Next(0, 10)
                If Loesung_User = Loesung Then
                    If Textaufgaben Then
                        lb_Aufforderung.Text =
                            "Richtig " & Spielerliste(S_Zaehler, 0) & Komm_Richtig(Nr)
                        richtig()
                        ' Rates and days are shown as plain numbers, money with two decimals
                        ' through Zahl_in_Text.
                        If RechenartTemp = 22 Or RechenartTemp = 23 Then
                            tb_Antwort.Text = CStr(Loesung2)
                        Else
                            tb_Antwort.Text = (Zahl_in_Text(Loesung2))
                        End If
                        Aufgabe_abschließen()
                    Else
                        ' Durchlaeufe is 2 for grid tasks, so a correct step 2 completes the task.
                        If Nr_Durchlauf >= Durchlaeufe Then
                            lb_Aufforderung.Text =
                            "Richtig " & Spielerliste(S_Zaehler, 0) & Komm_Richtig(Nr)
                            richtig()
                            Select Case RechenartTemp
                                Case 20
                                    tb_Zinsen.Text = Zahl_in_Text(Loesung2)
                                Case 21
                                    tb_Grundwert.Text = Zahl_in_Text(Loesung2)
                                Case 22
                                    tb_Prozentsatz.Text = CStr(Loesung2)
                                Case 23 'Zeitverteilung in Tage
                                    tb_Zeit.Text = CStr(Loesung2)
                            End Select

                            Aufgabe_abschließen()
                        Else
                            ' Step 1 is correct: the annual interest stays visible, and the prompt
                            ' for the second value carries the decimal hint from Kommastellen. The
                            ' second argument of Auffordern is how long the animation runs.
                            tb_Prozentwert.Text = Zahl_in_Text(Loesung1)
                            Dim Art As String = CStr(Kommastellen(Loesung2))
                            Select Case RechenartTemp
                                Case 20
                                    A_Satz = Aufforderungen_PZ(5) & Art
                                    Auffordern("PZ_5", 2957)
                                    tb_Zinsen.Select()
                                Case 21
                                    A_Satz = Aufforderungen_PZ(6) & Art
                                    Auffordern("PZ_6", 3115)
                                    tb_Grundwert.Select()
                                Case 22
                                    A_Satz = Aufforderungen_PZ(7) & Art
                                    Auffordern("PZ_7", 3230)
                                    tb_Prozentsatz.Select()
                                Case 23
                                    A_Satz = Aufforderungen_PZ(8) & Art
                                    Auffordern("PZ_8", 2508) 'Max 12 Monate - ausbaubar
                                    tb_Zeit.Select()
                            End Select
                            lb_Aufforderung.Text =
                                "Richtig," & Anrede1 & Spielerliste(S_Zaehler, 0) & A_Satz & "!"
                            ' Writes the annual interest into the print text; the task stays open
                            ' for step 2, which is why Exit Sub comes before the completion code.
                            Loesung_in_Druckvorlage(Loesung1)
                            Loesung = Loesung2
                            Nr_Durchlauf += 1
                            Zeit_aktualisieren()
                            Exit Sub
                        End If
                    End If

                    ' A completed task moves the focus to the next-task button, and ending the
                    ' game stays blocked until bn_Naechste_A_Click enables bn_Ende again.
                    bn_Naechste_A.Select()
                    bn_Ende.Enabled = False
                Else
                    ' A wrong answer refreshes the clock display and restarts timing for the next
                    ' attempt.
                    Zeit_aktualisieren()
                    If Aufgaben_wiederholen Then
                        ' Zaehler_Falsch counts wrong tries starting at 1: tries 1 and 2 get
                        ' another chance, and the third wrong answer reveals the solution.
                        If Zaehler_Falsch > 2 Then
                            Ergebnis_anzeigen()
                            Zaehler_Falsch = 1 'falsch -> dritter Versuch
                        Else
                            lb_Aufforderung.Text =
                                    Aufforderungen(3) & Chr(13) & Anrede1 &
                                    Spielerliste(S_Zaehler, 0) & "!"
                            falsch()
                            Zaehler_Falsch += 1
                            Eingabe_Focus()
                            bn_Loesung.Visible = True
                            If Zeitgrenze Then 'neue Messung der Zeit für nächste wiederholte Eingabe
                                StopUhr.Reset()
                                StopUhr.Start()
                            End If
                        End If
                    Else
                        ' Without repetition, a single wrong answer reveals the result.
                        Ergebnis_anzeigen()
                        bn_Naechste_A.Visible = True
                    End If
                End If

            Else
                ' Non-numeric input: asks for a number and returns focus to the box that is
                ' expected.
                lb_Eingabe.Text = Aufforderungen(4)
                lb_Aufforderung.Text = Aufforderungen(4)
                Auffordern("Zahl", 2144)
                Eingabe_Focus()
            End If
        End If 'wenn nicht gedruckt wird
    End Sub

    ''' <summary>
    ''' Turns milliseconds into minute and second text, rounded to whole seconds. For example,
    ''' 125400 ms becomes 125.9, then 125 s, then "2 min 5 s"; below 60 s only seconds are shown, so
    ''' 59400 gives "59 s".
    ''' </summary>
    Function Zeit_umwandeln(ByVal Zeitwert As Double)
        Dim Minuten As Short
        Dim Sekunden As Short
        Dim Zeit_geaendert As String
        Zeitwert = Int((Zeitwert / 1000) + 0.5) 'auf 1000er genau runden
        If Zeitwert >= 60 Then
            Minuten = Int(Zeitwert / 60) 'Ganzzahldivision!!!
            Sekunden = Zeitwert Mod 60
            Zeit_geaendert = Minuten & " min " & Sekunden & " s"
        Else
            Zeit_geaendert = Zeitwert & " s"
        End If

        Return Zeit_geaendert
    End Function

    ''' <summary>
    ''' Under the time limit, refreshes the solved-count and remaining-time labels and restarts
    ''' StopUhr, so the next attempt is timed from this point.
    ''' </summary>
    Sub Zeit_aktualisieren()
        If Zeitgrenze Then
            lb_Geloeste_Aufgaben.Text = "Gelöste Aufgaben: " &
                geloest(S_Zaehler) & " in " & Zeit_umwandeln(Zeit * 60000 -
                Zeit_pro_Spieler(S_Zaehler))
            lb_Zeitanzeige.Text = Anrede & Spielerliste(S_Zaehler, 0) & ": noch " &
                Zeit_umwandeln(Zeit_pro_Spieler(S_Zaehler))
            StopUhr.Reset() 'neue Zeitberechnung
            StopUhr.Start()
        End If

    End Sub

    ''' <summary>
    ''' Highlights the current player's label in yellow, grays the other two and shows the matching
    ''' badge from Spielfiguren(4 to 6); S_Zaehler above 3 matches no case and changes nothing.
    ''' </summary>
    Sub Spieler_deaktivieren()
        Select Case S_Zaehler - 1
            Case 0
                lb_Prof1.ForeColor = Color.Yellow
                lb_Prof2.ForeColor = Color.Gray
                lb_Prof3.ForeColor = Color.Gray
                pb_Anzeige_Sp.Image = Spielfiguren(4)
            Case 1
                lb_Prof2.ForeColor = Color.Yellow
                lb_Prof1.ForeColor = Color.Gray
                lb_Prof3.ForeColor = Color.Gray
                pb_Anzeige_Sp.Image = Spielfiguren(5)
            Case 2
                lb_Prof3.ForeColor = Color.Yellow
                lb_Prof1.ForeColor = Color.Gray
                lb_Prof2.ForeColor = Color.Gray
                pb_Anzeige_Sp.Image = Spielfiguren(6)

        End Select
    End Sub

    ''' <summary>
    ''' Completes a solved task: records the solution in the print text, counts it for the player
    ''' and offers the continue button.
    ''' </summary>
    Sub Aufgabe_abschließen()
        'Aufgabe in die Druckvorlage schreiben (falls für Kopie/Ausdruck vorgesehen)
        Loesung_in_Druckvorlage(Loesung2)

        'War letzte Aufgabe:
        geloest(S_Zaehler) = geloest(S_Zaehler) + 1
        'gelöste Aufgaben speichern:
        If Brettspiel Then
            geloest_Brettspiel = geloest_Brettspiel + 1
            ' After the last task of a board-game visit, the button leads back to the dice game.
            If A_Zaehler = Anzahl_Aufgaben Then
                bn_Naechste_A.Text = "Würfelspiel"
                lb_Eingabe.Text = "Bitte auf 'Würfelspiel' klicken"
            Else
                bn_Naechste_A.Text = "Nächste Aufgabe"
                lb_Eingabe.Text = "Bitte auf 'Nächste Aufgabe' klicken"
            End If
        Else
            bn_Naechste_A.Text = "Nächste Aufgabe"
        End If

        bn_Naechste_A.Visible = True
        bn_Loesung.Visible = False
        ' Aufgabenzahl was set in bn_Loesung_Click to either the time used or " von N".
        lb_Geloeste_Aufgaben.Text = "Gelöste Aufgaben: " & geloest(S_Zaehler) & Aufgabenzahl
    End Sub

    ''' <summary>
    ''' Selects and focuses the box the current step expects, so retyping replaces the wrong entry.
    ''' </summary>
    Sub Eingabe_Focus()

        If Textaufgaben Then
            tb_Antwort.SelectAll()
            tb_Antwort.Focus()

        Else
            If Nr_Durchlauf = 1 Then
                tb_Prozentwert.SelectAll()
                tb_Prozentwert.Focus()
            Else
                Select Case RechenartTemp
                    Case 20
                        tb_Zinsen.SelectAll()
                        tb_Zinsen.Focus()
                    Case 21
                        tb_Grundwert.SelectAll()
                        tb_Grundwert.Focus()
                    Case 22
                        tb_Prozentsatz.SelectAll()
                        tb_Prozentsatz.Focus()
                    Case 23
                        tb_Zeit.SelectAll()
                        tb_Zeit.Focus()
                End Select
            End If
        End If
    End Sub 'Focus auf Eingabefeld

    ''' <summary>
    ''' Reveals the solution after failed tries and writes blank answer lines into the print text,
    ''' so unsolved tasks appear with space to fill in.
    ''' </summary>
    Sub Ergebnis_anzeigen()
        If Brettspiel Then
            bn_Naechste_A.Text = "Würfelspiel"
            lb_Eingabe.Text = "Bitte auf 'Würfelspiel' klicken"
        Else
            bn_Naechste_A.Text = "Nächste Aufgabe"
            lb_Eingabe.Text = "Bitte auf 'Nächste Aufgabe' drücken!"
        End If
        bn_Naechste_A.Select()
        bn_Naechste_A.Visible = True
        lb_Aufforderung.Text =
                Aufforderungen(5) & Chr(13) & Anrede1 &
                Spielerliste(S_Zaehler, 0) & "!"
        Hinweis()
        bn_Loesung.Visible = False

        If Textaufgaben Then
            If RechenartTemp = 22 Or RechenartTemp = 23 Then
                tb_Antwort.Text = CStr(Loesung2)
            Else
                tb_Antwort.Text = Zahl_in_Text(Loesung2)
            End If
            Loesung_in_Druckvorlage(0)
        Else
            tb_Prozentwert.Text = Zahl_in_Text(Loesung1)
            Select Case RechenartTemp
                Case 20
                    tb_Zinsen.Text = Zahl_in_Text(Loesung2)
                Case 21
                    tb_Grundwert.Text = Zahl_in_Text(Loesung2)
                Case 22
                    tb_Prozentsatz.Text = CStr(Loesung2)
                Case 23
                    tb_Zeit.Text = CStr(Loesung2)
            End Select

            ' If step 1 was never passed, both steps get blanks; Nr_Durchlauf is set to 2 so that
            ' the second blank ends the line.
            If Nr_Durchlauf = 1 Then
                Loesung_in_Druckvorlage(0)
                Nr_Durchlauf = 2
                Loesung_in_Druckvorlage(0)
            Else
                Loesung_in_Druckvorlage(0)
            End If
        End If

    End Sub 'richtige Lösung auf dem Bildschirm ausgeben
    ''' <summary>
    ''' Appends one answer entry to Druck for the current player and task: label, then the value or
    ''' a blank line, then the unit. For grid tasks, step 1 adds "Jahreszins = … €;" and step 2 adds
    ''' the sought value and a line break on the same line. For example, RechenartTemp 20 with lsg
    ''' 13.89 in step 2 appends "Zinsen = 13,89 €." and Chr(13).
    ''' </summary>
    Sub Loesung_in_Druckvorlage(ByVal lsg As Double)
        Dim Ausdruck1, Ausdruck2 As String
        ' Druck holds tasks 1 to 100; under the time limit later tasks are not recorded.
        If A_Zaehler > 100 Then Exit Sub
        Ausdruck1 = ""
        Ausdruck2 = ""
        Select Case RechenartTemp
            Case 20 'Zinsen
                Ausdruck1 = "Zinsen = "
                Ausdruck2 = " €."
            Case 21 'Kapital
                Ausdruck1 = "Kapital = "
                Ausdruck2 = " €."
            Case 22
                Ausdruck1 = "Zinssatz = "
                Ausdruck2 = " %."
            Case 23
                Ausdruck1 = "Zeit = "
                Ausdruck2 = " " & lb_Benennung_Zeit.Text & "."
        End Select
        If Not Textaufgaben Then
            If Nr_Durchlauf = 1 Then
                Ausdruck1 = "Jahreszins = "
                Ausdruck2 = " €;  "  'für Jahreszins
            End If
        End If
        ' A value of 0 means there is no answer to show, so a fill-in line is written instead.
        If lsg = 0 Then
            Ausdruck1 = Ausdruck1 & " ____________" & Ausdruck2
        Else
            ' Money amounts get two decimals through Zahl_in_Text; rates and days are appended as
            ' they are.
            If Ausdruck2.Contains("€") Then
                Ausdruck1 = Ausdruck1 & Zahl_in_Text(lsg) & Ausdruck2
            Else
                Ausdruck1 = Ausdruck1 & lsg & Ausdruck2
            End If
        End If

        Druck(S_Zaehler, A_Zaehler, 1) = Druck(S_Zaehler, A_Zaehler, 1) & Ausdruck1
        If Nr_Durchlauf = 2 Or Textaufgaben Then
            Druck(S_Zaehler, A_Zaehler, 1) = Druck(S_Zaehler, A_Zaehler, 1) & Chr(13)
        End If
    End Sub

    ''' <summary>
    ''' Moves on after a task. Under the time limit, a player whose clock rounds to 0 s or less is
    ''' taken out and must press "Weiter"; otherwise the next player (normal mode) or the next task
    ''' (board-game mode) is posed.
    ''' </summary>
    Private Sub bn_Naechste_A_Click(sender As Object, e As EventArgs) Handles bn_Naechste_A.Click
        Dim Rest As Integer
        Sprechen_abbrechen()
        Eingabefelder_loeschen()
        bn_Naechste_A.Visible = False
        bn_Ende.Enabled = True
        If Zeitgrenze Then
            ' Rounding is to whole seconds, so 400 ms left already counts as 0 and ends the turn.
            Rest = Int((Zeit_pro_Spieler(S_Zaehler) / 1000) + 0.5)
            If Rest <= 0 Then
                Zeit_vorbei()
                Spielermarke_weg()
                lb_Eingabe.Text = "Bitte auf 'Weiter' drücken"
                bn_Naechster_Spieler.Visible = True
                bn_Naechster_Spieler.Select()
                Exit Sub
            End If
        End If
        bn_Loesung.Visible = True
        If Not Brettspiel Then
            S_Zaehler = S_Zaehler + 1
        Else
            A_Zaehler = A_Zaehler + 1
        End If
        Aufgaben_Stellen()
    End Sub
    ''' <summary>
    ''' Marks the current player as out: Spieler 0 makes Aufgaben_Stellen skip the player and counts
    ''' toward Spielende_feststellen.
    ''' </summary>
    Private Sub Zeit_vorbei()
        StopUhr.Reset()
        lb_Aufforderung.Text =
            Anrede & Spielerliste(S_Zaehler, 0) & Aufforderungen(7)  'Zeit um!
        Zeit_pro_Spieler(S_Zaehler) = 0
        Spieler(S_Zaehler) = 0
        bn_Naechste_A.Visible = False
    End Sub

    ''' <summary>
    ''' Blanks the name label of the current player, selected by S_Zaehler 1 to 3.
    ''' </summary>
    Sub Spielermarke_weg()
        Select Case S_Zaehler - 1
            Case 0
                lb_Prof1.Text = ""
            Case 1
                lb_Prof2.Text = ""
            Case 2
                lb_Prof3.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Generates the numbers of one task for RechenartTemp, sets Loesung1 (annual interest) and
    ''' Loesung2 (the sought value), fills the grid boxes or the worded text, and starts the spoken
    ''' prompt. Money values are rounded to cents before anything is derived from them, and these
    ''' rounded numbers are the ones shown.
    ''' </summary>
    Sub Aufgabenstellung()
        'Zinsangabe für kx,px,tx
        Dim Zins_x As Double
        Dim Kredit As Double

        Dim pr_x, Tr_x As Double
        Dim Komma As String
        Dim t As Single
        Dim Zeit_x As Short
        Dim ZeitZeile As Short
        Dim Textnummer As Short

        ' Worded tasks and time tasks use the first time base; the others pick one of the selected
        ' bases at random.
        If Textaufgaben Or RechenartTemp = 23 Then
            ZeitZeile = 1
        Else
            ZeitZeile = RND.Next(1, Ende_Zeit + 1) '1 bis Ende_Zeit
        End If

        ' Mental arithmetic forces a 360-day year, so the first time base is day based.
        If Kopfrechnen Then
            Auswahl_Zeit(1) = 360
            Tage_Zinsjahr = 360
            lb_Zeitangabe.Text = "Zinsjahr: 360 Tage"
        End If

        Zeit_x = Auswahl_Zeit(ZeitZeile)
        Nr_Durchlauf = 1

        If Kopfrechnen Then
            pr_x = PS_Kopfrechnen(RND.Next(1, 11)) 'Zufallszahl 1 bis 10
            'Von pr_x ausgehend wird der Jahreszins in Schritten erstellt,
            'die durch 30 teilbar sind.
            Tr_x = RND.Next(1, 21) * 30  '1 bis 20
            ' Mental arithmetic builds the task backwards from round numbers. For example, rate 4
            ' and annual interest 3 × 30 = 90 give capital 100 × 90 / 4 = 2250, and 120 days then
            ' give interest 2250 × 4 × 120 / 36000 = 30.
            Kredit = 100 * Tr_x / pr_x
            t = Zeit_bestimmen(Zeit_x)
            Zins_x = Kredit * pr_x * t / (Zeit_x * 100)
        Else
        End If

        'Berechnung je nach StartOption:
        Select Case RechenartTemp
            Case 20 'Zinsen  
                'Kredit wird konvertiert und muss bereitgestellt werden. 
                'Das Problem taucht nicht bei Kopfrechnen auf.
                'Bei Kopfrechnen entfällt der Schritt mit der Komma-Zeile.

                If Not Kopfrechnen Then
                    Kredit = RND.Next(50001, 1000000) / 100 '500,01...10000,00
                    ' The rate runs from 1.5 to 17.5 in half-percent steps.
                    pr_x = RND.Next(3, 36) / 2
                    t = Zeit_bestimmen(Zeit_x)
                    ' Annual interest K × p / 100 is rounded to cents; for example, 1234.56 at 4.5
                    ' gives 5555.52, then 5556, then 55.56.
                    Tr_x = Int(Kredit * pr_x + 0.5) / 100
                    ' Interest for t of Zeit_x units is rounded to cents; with the numbers above,
                    ' 90 of 360 days gives 1388.88, then 1389, then 13.89.
                    Zins_x = Int(Kredit * pr_x * t / Zeit_x + 0.5) / 100
                End If

                Loesung1 = Tr_x
                Loesung2 = Zins_x

                If Not Textaufgaben Then
                    ' Only the annual-interest box and the box of the sought value are editable;
                    ' the given values are shown read-only.
                    tb_Grundwert.ReadOnly = True
                    tb_Prozentsatz.ReadOnly = True
                    tb_Zeit.ReadOnly = True
                    tb_Prozentwert.ReadOnly = False
                    tb_Zinsen.ReadOnly = False
                    tb_Grundwert.Text = Zahl_in_Text(Kredit)
                    tb_Zeit.Text = CStr(t)
                    tb_Prozentsatz.Text = CStr(pr_x)
                    If Aufgabe_in_die_Datei Then
                        tb_Prozentwert.Select()
                    End If
                End If

            Case 21 'Kredit k gesucht

                If Not Kopfrechnen Then
                    pr_x = RND.Next(3, 36) / 2
                    Zins_x = RND.Next(501, 50000) / 100
                    t = Zeit_bestimmen(Zeit_x)
                    ' Capital and rate tasks start from interest 5.01 to 499.99 and derive the
                    ' annual interest Z × Zeit_x / t and the capital from it, both rounded to
                    ' cents. For example, Z 50, 6 of 12 months and rate 5 give annual interest
                    ' 100.00 and capital 2000.00.
                    Tr_x = Int(((100 * Zeit_x) * Zins_x / t) + 0.5) / 100
                    Kredit = Int(((10000 * Zeit_x) * Zins_x / (t * pr_x)) + 0.5) / 100
                End If
                Loesung1 = Tr_x
                Loesung2 = Kredit

                If Not Textaufgaben Then
                    tb_Grundwert.ReadOnly = False
                    tb_Prozentwert.ReadOnly = False
                    tb_Zinsen.ReadOnly = True
                    tb_Zeit.ReadOnly = True
                    tb_Prozentsatz.ReadOnly = True
                    tb_Prozentsatz.Text = CStr(pr_x)
                    tb_Zinsen.Text = Zahl_in_Text(Zins_x)
                    tb_Zeit.Text = CStr(t)

                    If Aufgabe_in_die_Datei Then
                        tb_Prozentwert.Select()
                    End If
                End If

            Case 22 'pr_x gesucht

                If Not Kopfrechnen Then
                    pr_x = RND.Next(3, 36) / 2
                    Zins_x = RND.Next(501, 50000) / 100
                    t = Zeit_bestimmen(Zeit_x)
                    Tr_x = Int(((100 * Zeit_x) * Zins_x / t) + 0.5) / 100
                    Kredit = Int(((10000 * Zeit_x) * Zins_x / (t * pr_x)) + 0.5) / 100
                End If
                Loesung1 = Tr_x
                ' The drawn rate is the answer, so it is always one of the half-percent steps.
                Loesung2 = pr_x

                If Not Textaufgaben Then
                    tb_Prozentsatz.ReadOnly = False
                    tb_Prozentwert.ReadOnly = False
                    tb_Grundwert.ReadOnly = True
                    tb_Zinsen.ReadOnly = True
                    tb_Zeit.ReadOnly = True
                    tb_Grundwert.Text = Zahl_in_Text(Kredit)
                    tb_Zinsen.Text = Zahl_in_Text(Zins_x)
                    tb_Zeit.Text = CStr(t)
                    tb_Grundwert.Text = Zahl_in_Text(Kredit)
                    If Aufgabe_in_die_Datei Then
                        tb_Prozentwert.Select()
                    End If
                End If

            Case 23 'Zeit gesucht
                'Zeit wird in Tagen berechnet
                'Definition: Variable t

                If Not Kopfrechnen Then
                    Kredit = RND.Next(50001, 1000000) / 100 '500,01...10000,00
                    pr_x = RND.Next(3, 36) / 2 'Zinssatz in 1/2 Prozent
                    Tr_x = Int(Kredit * pr_x + 0.5) / 100 'muss berechnet werden!
                    ' Interest is drawn again until it does not exceed one year's interest, which
                    ' keeps the time within one interest year.
                    Do
                        Zins_x = RND.Next(501, 50000) / 100 'wegen falscher Werte
                    Loop While Zins_x > Tr_x
                    ' Days = year days × 100 × Z / (K × p), rounded to whole days; for example, K
                    ' 2000, p 5, Z 50 and a 360-day year give 180.
                    t = Int(Tage_Zinsjahr * 100 * Zins_x / (Kredit * pr_x) + 0.5)
                Else

                End If
                ' Loesung1 is only set for grid tasks; worded time tasks need just the days.
                Loesung2 = t
                'Definitionen: Variable t, Loesung2, Loesung1
                lb_Benennung_Zeit.Text = "Tage"
                If Not Textaufgaben Then
                    Loesung1 = Tr_x   'Definition: Variablen Loesung1, Tr_x
                    tb_Zeit.ReadOnly = False
                    tb_Prozentwert.ReadOnly = False
                    tb_Grundwert.ReadOnly = True
                    tb_Zinsen.ReadOnly = True
                    tb_Prozentsatz.ReadOnly = True
                    tb_Grundwert.Text = Zahl_in_Text(Kredit)
                    tb_Zinsen.Text = Zahl_in_Text(Zins_x)
                    tb_Prozentsatz.Text = CStr(pr_x)
                    tb_Grundwert.Text = Zahl_in_Text(Kredit)
                    If Aufgabe_in_die_Datei Then
                        tb_Prozentwert.Select()
                    End If
                End If
        End Select

        ' Worded tasks have a single answer step. The decimal hint comes from the sought value,
        ' and one of ten stored texts for this kind is filled in, with 0 passed for the sought
        ' quantity.
        If Textaufgaben Then
            Komma = CStr(Kommastellen(Loesung2))
            Durchlaeufe = 1
            Textnummer = RND.Next(1, 11) 'Anzahl vorhandener Aufgaben; bei mehr Aufgaben
            '                             => Änderung subr Aufgabeninitialisierung

            '6.4.2017: Aufgabentext neu geschrieben:

            Select Case RechenartTemp
                Case 20 'Zinsen - Aufgabe:
                    A_Satz = Aufforderungen_PZ(0) & Komma
                    Aufgabenstring = Menue_PZ.Aufgabentexte(Textnummer, 0)
                    lb_Aufgabe.Text = Werte_in_den_Text(Aufgabenstring, Kredit, pr_x, t, 0)
                    lb_Benennung.Text = "€"
                Case 21 ' Kapital
                    A_Satz = Aufforderungen_PZ(0) & Komma
                    Aufgabenstring = Menue_PZ.Aufgabentexte(Textnummer, 1)
                    lb_Aufgabe.Text = Werte_in_den_Text(Aufgabenstring, 0, pr_x, t, Zins_x)
                    lb_Benennung.Text = "€"
                Case 22 'Zinssatz
                    A_Satz = Aufforderungen_PZ(0) & Komma
                    Aufgabenstring = Menue_PZ.Aufgabentexte(Textnummer, 2)
                    lb_Aufgabe.Text = Werte_in_den_Text(Aufgabenstring, Kredit, 0, t, Zins_x)
                    lb_Benennung.Text = "%"
                Case 23 'Zeit
                    A_Satz = Aufforderungen_PZ(0) & Komma
                    Aufgabenstring = Menue_PZ.Aufgabentexte(Textnummer, 3)
                    lb_Aufgabe.Text = Werte_in_den_Text(Aufgabenstring, Kredit, pr_x, 0, Zins_x)
                    lb_Benennung.Text = "Tage"
            End Select

            Auffordern("PZ_0", 2789)
            If Aufgabe_in_die_Datei Then
                tb_Antwort.Select()
            End If
        Else
            ' Grid tasks have two steps, and the first prompt's decimal hint comes from the annual
            ' interest.
            Durchlaeufe = 2
            Komma = CStr(Kommastellen(Loesung1))
            A_Satz = Aufforderungen_PZ(4) & Komma 'oder PZ_1
            Auffordern("PZ_4", 2561)
        End If

        ' In normal play each posed task up to number 100 goes into the print text at once, so
        ' Druck also lists tasks that remain unsolved.
        If Aufgabe_in_die_Datei Then
            Werte_in_die_Druckvorlage()
        End If

    End Sub

    ''' <summary>
    ''' Returns the prompt fragment telling how many decimals to type, read from the CStr text with
    ''' "," as decimal separator. "180", or any text of at most two characters, gives
    ''' Aufforderungen_PZ(11); "12,5" gives (10); "13,89" gives (9). More decimals give an empty
    ''' string, as does mental arithmetic.
    ''' </summary>
    Function Kommastellen(ByVal Loesungszahl As Double)
        Dim art As String = ""
        Dim Laenge As Short
        Dim L As Integer
        Dim Wert_s As String
        If Not Kopfrechnen Then
            Wert_s = CStr(Loesungszahl)
            Laenge = CShort(Len(Wert_s)) 'Laenge der Zahl
            If Len(Wert_s) > 2 Then 'erst dann Zulässigkeit der Kommastellen abprüfen.
                L = Wert_s.IndexOf(",")
                If L = -1 Then 'kein Komma!
                    art = Aufforderungen_PZ(11)
                ElseIf L = Laenge - 2 Then
                    art = Aufforderungen_PZ(10)
                ElseIf L = Laenge - 3 Then
                    art = Aufforderungen_PZ(9)
                End If
            Else
                art = Aufforderungen_PZ(11)
            End If
        Else
            art = ""
        End If
        Return art 'für Ausgabe bei Textaufgaben
    End Function

    ''' <summary>
    ''' Draws the time for Zeit_x and sets the unit label. Day bases give 5 up to one day less than
    ''' the year (for example 5 to 359), month bases 1 to 12 months. Mental arithmetic uses
    ''' multiples of 30 days, or months other than 7 and 11.
    ''' </summary>
    Function Zeit_bestimmen(ByVal Zeit_x As Short) As Single
        Dim t As Single
        If Kopfrechnen Then
            If Zeit_x = Tage_Zinsjahr Then
                t = 30 * RND.Next(1, 13) 'in Tagen - 1 bis 12 Monate
                lb_Benennung_Zeit.Text = "Tage"
            Else
                Do
                    t = RND.Next(1, 13) 'Monate
                Loop Until t <> 7 And t <> 11 'Juli und Nov eliminieren
                If t = 1 Then
                    lb_Benennung_Zeit.Text = "Monat"
                Else
                    lb_Benennung_Zeit.Text = "Monate"
                End If
            End If
        Else
            If Zeit_x = Tage_Zinsjahr Then
                t = RND.Next(5, Tage_Zinsjahr) 'Tage
                lb_Benennung_Zeit.Text = "Tage"
            Else
                'Monate bestimmen!
                t = RND.Next(1, 13) 'Monate
                If t = 1 Then
                    lb_Benennung_Zeit.Text = "Monat"
                Else
                    lb_Benennung_Zeit.Text = "Monate"
                End If
            End If
        End If
        Return t
    End Function 'Zeit bestimmen (Plugin - Menü)

    ''' <summary>
    ''' Formats money with at least two decimals: counts the characters after the "," from the end
    ''' and pads a single decimal. For example, 55.5 gives "55,50", 100 gives "100,00" and 13.89
    ''' stays "13,89".
    ''' </summary>
    Function Zahl_in_Text(ByVal Wert As Double) As String
        Dim Laenge, Zaehler, Pos_Komma As Short
        Zaehler = 0 'Zählvariable für Nachkommastellen
        Dim X As String
        X = CStr(Wert)
        Laenge = Len(X) - 1       's als Distanz

        If X.Contains(",") Then
            For Pos_Komma = Laenge To 0 Step -1
                If CStr(X.Chars(Pos_Komma)) <> "," Then
                    Zaehler += 1
                Else
                    Exit For
                End If
            Next Pos_Komma
            If Zaehler = 1 Then
                X = X & "0"
            End If
        Else
            X = X & ",00"
        End If
        Zahl_in_Text = X
    End Function 'Zahl wird als Text angezeigt

    ''' <summary>
    ''' Starts the print entry of the current task: number prefix, the given values or the wrapped
    ''' task text, and the line to which Loesung_in_Druckvorlage later appends answers. It assigns
    ''' rather than appends, so it has to run before any solution is added.
    ''' </summary>
    Sub Werte_in_die_Druckvorlage()
        Dim A1 As String
        A1 = ""
        Dim Kopf, B, Aufgabe, Lsg As String
        Dim Ausdruck1, Ausdruck2 As String
        Aufgabe = ""
        Lsg = ""
        Ausdruck1 = ""
        Ausdruck2 = ""
        B = ""
        Kopf = ""
        ' Druck has room for tasks 1 to 100 only.
        If A_Zaehler > 100 Then Exit Sub

        ' Two-digit numbers get less padding after the bracket than one-digit numbers.
        If A_Zaehler > 9 Then
            Ausdruck1 = CStr(A_Zaehler) & ") " 'mit eingeschlossenem Leerzeichen
        Else
            Ausdruck1 = CStr(A_Zaehler) & ")   " 'mit eingeschlossenem Leerzeichen
        End If

        If Textaufgaben Then
            ' The task text is wrapped at 75 characters, with indented continuation lines.
            Aufgabe = Aufgabe & Ausdruck1 & Text_in_Druckvorlage(lb_Aufgabe.Text, 75)
            Lsg = "      " & "Antwort: "
        Else
            Select Case RechenartTemp
                Case 20 'Zinsen - Aufgabe:
                    Aufgabe = Aufgabe & Ausdruck1 & "Kapital: " & tb_Grundwert.Text & " " & lb_Benennung_G.Text & ";  "
                    Aufgabe = Aufgabe & "Zinssatz: " & tb_Prozentsatz.Text & " %;  Zeit: " & tb_Zeit.Text & " " &
                        lb_Benennung_Zeit.Text & ";"
                    Aufgabe = Aufgabe & Chr(13) & "      berechne Jahreszins und Zinsen!"
                Case 21 ' Kapital
                    Aufgabe = Aufgabe & Ausdruck1 & "Zinssatz: " & tb_Prozentsatz.Text & " %;  "
                    Aufgabe = Aufgabe & "Zinsen: " & tb_Zinsen.Text & " " & lb_Benennung_Zinsen.Text & ";" &
                    "  Zeit: " & tb_Zeit.Text & " " & lb_Benennung_Zeit.Text & ";"
                    Aufgabe = Aufgabe & Chr(13) & "      berechne Jahreszins und Kapital!"
                Case 22 'Zinssatz
                    Aufgabe = Aufgabe & Ausdruck1 & "Kapital: " & tb_Grundwert.Text & " " & lb_Benennung_G.Text & ";  "
                    Aufgabe = Aufgabe & "Zinsen: " & tb_Zinsen.Text & " " & lb_Benennung_Zinsen.Text & ";" &
                    "  Zeit: " & tb_Zeit.Text & " " & lb_Benennung_Zeit.Text & ";"
                    Aufgabe = Aufgabe & Chr(13) & "      berechne Jahreszins und Zinssatz!"
                Case 23 'Zeit
                    Aufgabe = Aufgabe & Ausdruck1 & "Kapital: " & tb_Grundwert.Text & " " & lb_Benennung_G.Text & ";  "
                    Aufgabe = Aufgabe & "Zinssatz: " & tb_Prozentsatz.Text & " %;  Zinsen: " & tb_Zinsen.Text & " " &
                        lb_Benennung_Zinsen.Text & ";"
                    Aufgabe = Aufgabe & Chr(13) & "      berechne Jahreszins und Zeit!"
            End Select
            Lsg = "      Lösung: "
        End If
        Druck(S_Zaehler, A_Zaehler, 1) = Aufgabe & Chr(13) & Chr(13) & Lsg

        ' Worksheet mode copies the task to row 2 as the start of the answer key.
        If Arbeitsblatt_drucken Then
            Druck(2, A_Zaehler, 1) = Aufgabe & Chr(13) & Chr(13) & Lsg
        End If

    End Sub 'Druckwerte
    ''' <summary>
    ''' In worksheet mode, shows the solution of the current task in its boxes, enables the boxes of
    ''' the given values and disables the solution boxes.
    ''' </summary>
    Sub Druckwerte_anzeigen()
        If Textaufgaben Then
            tb_Antwort.Enabled = False
            If (RechenartTemp = 20 Or RechenartTemp = 21) Then
                tb_Antwort.Text = Zahl_in_Text(Loesung2)
            Else
                tb_Antwort.Text = CStr(Loesung2)
            End If
        Else
            Select Case RechenartTemp
                Case 20
                    tb_Grundwert.Enabled = True
                    tb_Prozentsatz.Enabled = True
                    tb_Zeit.Enabled = True
                    tb_Zinsen.Enabled = False
                    tb_Prozentwert.Enabled = False
                    tb_Prozentwert.Text = Zahl_in_Text(Loesung1)
                    tb_Zinsen.Text = Zahl_in_Text(Loesung2)
                Case 21
                    tb_Zinsen.Enabled = True
                    tb_Zeit.Enabled = True
                    tb_Prozentsatz.Enabled = True
                    tb_Prozentwert.Enabled = False
                    tb_Grundwert.Enabled = False
                    tb_Prozentwert.Text = Zahl_in_Text(Loesung1)
                    tb_Grundwert.Text = Zahl_in_Text(Loesung2)
                Case 22
                    tb_Zinsen.Enabled = True
                    tb_Zeit.Enabled = True
                    tb_Grundwert.Enabled = True
                    tb_Prozentsatz.Enabled = False
                    tb_Prozentwert.Enabled = False
                    tb_Prozentwert.Text = Zahl_in_Text(Loesung1)
                    tb_Prozentsatz.Text = CStr(Loesung2)
                Case 23
                    tb_Grundwert.Enabled = True
                    tb_Prozentsatz.Enabled = True
                    tb_Zinsen.Enabled = True
                    tb_Prozentwert.Enabled = False
                    tb_Zeit.Enabled = False
                    tb_Prozentwert.Text = Zahl_in_Text(Loesung1)
                    tb_Zeit.Text = CStr(Loesung2)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' After a player has run out of time, moves on to the next player; Aufgaben_Stellen skips
    ''' further finished players or starts a new round.
    ''' </summary>
    Private Sub bn_Naechster_Spieler_Click(sender As Object, e As EventArgs) _
        Handles bn_Naechster_Spieler.Click
        Sprechen_abbrechen()
        bn_Naechster_Spieler.Visible = False
        S_Zaehler = S_Zaehler + 1
        Aufgaben_Stellen()
    End Sub

    Sub Spiel_vorbei()
        If Zeitgrenze Then 'Messergebnisse schon weiter gegeben
            ' Under the time limit, the number of tasks reached replaces the large preset; capping
            ' it at 99 keeps the copy loop up to Anzahl_Aufgaben + 1 within 100 tasks.
            Anzahl_Aufgaben = A_Zaehler
            If Anzahl_Aufgaben > 99 Then
                Anzahl_Aufgaben = 99
            End If
            Menue_PZ.Anzahl_Aufgaben = CShort(Anzahl_Aufgaben)
            'bearbeitet - Arrays laden:
            For i As Short = 1 To 3
                Menue_PZ.bearbeitet(i) = bearbeitet(i)
            Next
        End If
        ' Worksheet mode copies row 1 (the sheet) and row 2 (the key) and goes straight to the
        ' evaluation form.
        If Arbeitsblatt_drucken Then
            For i As Short = 1 To 2
                For j As Short = 1 To Anzahl_Aufgaben
                    Menue_PZ.Druck(i, j, 1) = Druck(i, j, 1)
                Next
            Next
            Zur_Auswertung()
            Exit Sub
        End If
        ' Hands each player's solved count and print text to the menu, then hides the task area
        ' and offers the evaluation.
        For i As Short = 1 To AZ_Spieler
            Menue_PZ.geloest(i) = geloest(i)
            For j As Short = 1 To Anzahl_Aufgaben + 1
                Menue_PZ.Druck(i, j, 1) = Druck(i, j, 1)
            Next
        Next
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
    End Sub
    ''' <summary>
    ''' Replaces the first occurrence of each placeholder kx, px, tx and zx: money through
    ''' Zahl_in_Text, rate and time as plain numbers. A placeholder at index 0 stays because the
    ''' test is Suchpos &gt; 0. For example, "Zinsen für kx € bei px %" with 1234.56 and 4.5 gives
    ''' "Zinsen für 1234,56 € bei 4,5 %".
    ''' </summary>
    Function Werte_in_den_Text(ByVal A_String As String, ByVal Wert_K As Double, ByVal Wert_PS As Double,
        ByVal Wert_t As Double, ByVal Wert_Z As Double) As String
        'Sucht nach den besonderen Zeichen und ersetzt sie durch die entsprechenden Werte
        'px = PS, kx = K, tx = Zeit, zx = Zinsen

        'Kredit:
        Dim Suchpos, L As Short
        Suchpos = A_String.IndexOf("kx")
        If Suchpos > 0 Then
            L = A_String.Length - Suchpos
            ' Cuts out the two placeholder characters and then inserts the value at the same
            ' index.
            A_String = (A_String.Substring(0, Suchpos)) & A_String.Substring(Suchpos + 2, L - 2)
            A_String = A_String.Insert(Suchpos, Zahl_in_Text(Wert_K))
        End If

        'PS:
        Suchpos = A_String.IndexOf("px")

        If Suchpos > 0 Then
            L = A_String.Length - Suchpos
            A_String = (A_String.Substring(0, Suchpos)) & A_String.Substring(Suchpos + 2, L - 2)
            A_String = A_String.Insert(Suchpos, CStr(Wert_PS))
        End If

        'Zeit:
        Suchpos = A_String.IndexOf("tx")

        If Suchpos > 0 Then
            L = A_String.Length - Suchpos
            A_String = (A_String.Substring(0, Suchpos)) & A_String.Substring(Suchpos + 2, L - 2)
            A_String = A_String.Insert(Suchpos, CStr(Wert_t))
        End If

        'Zinsen:
        Suchpos = A_String.IndexOf("zx")

        If Suchpos > 0 Then
            L = A_String.Length - Suchpos
            A_String = (A_String.Substring(0, Suchpos)) & A_String.Substring(Suchpos + 2, L - 2)
            A_String = A_String.Insert(Suchpos, Zahl_in_Text(Wert_Z))
        End If
        Return A_String
    End Function

    ''' <summary>
    ''' Word-wraps TA at the last space at or before index Laenge, dropping that space, ending each
    ''' line with Chr(13) and indenting continuation lines by six spaces. For example, Laenge 10
    ''' turns "Ein Zins von 5" into "Ein Zins", "      von" and "      5".
    ''' </summary>
    Function Text_in_Druckvorlage(ByVal TA As String, ByVal Laenge As Short) As String 'Anzahl Zeichen je Zeile
        Dim Aufgabe As String = ""
        Dim TAV(20) As String 'Maximalwert der Anzahl der Zeilen
        Dim Pos, I As Short
        Dim H As Short

        Pos = 1 '1. Element im Array
        While Len(TA) > Laenge
            For I = Laenge To 0 Step -1
                If TA.Substring(I, 1) = " " Then
                    H = I 'H - Wert der Leerstelle, Pos. dort
                    Exit For
                End If
            Next I
            TAV(Pos) = (TA.Substring(0, H)) & Chr(13)
            TA = "      " & TA.Substring(H + 1, Len(TA) - H - 1)
            Pos += 1
        End While
        TAV(Pos) = TA 'ab hier: Rest des Textes, der kürzer als eine Zeile ist
        For I = 1 To Pos
            Aufgabe = Aufgabe & TAV(I)
        Next
        Return Aufgabe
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
    ''' Reads ten texts per task kind into Menue_PZ.Aufgabentexte, with columns 0 to 3 in the order
    ''' interest, capital, rate and time that Aufgabenstellung expects; ReadAllText throws if a file
    ''' is missing.
    ''' </summary>
    Sub Textaufgaben_laden()
        For i As Short = 1 To 10
            Menue_PZ.Aufgabentexte(i, 0) = IO.File.ReadAllText(Pfad & "\Texte\Aufgabentexte\Zinsaufgaben\Zins_z_" & CStr(i) & ".txt")
            Menue_PZ.Aufgabentexte(i, 1) = IO.File.ReadAllText(Pfad & "\Texte\Aufgabentexte\Zinsaufgaben\Zins_k_" & CStr(i) & ".txt")
            Menue_PZ.Aufgabentexte(i, 2) = IO.File.ReadAllText(Pfad & "\Texte\Aufgabentexte\Zinsaufgaben\Zins_p_" & CStr(i) & ".txt")
            Menue_PZ.Aufgabentexte(i, 3) = IO.File.ReadAllText(Pfad & "\Texte\Aufgabentexte\Zinsaufgaben\Zins_t_" & CStr(i) & ".txt")
        Next
    End Sub
    Sub Eingabefelder_loeschen()
        'Eingabefelder löschen:
        tb_Grundwert.Text = ""
        tb_Prozentsatz.Text = ""
        tb_Prozentwert.Text = ""
        tb_Zinsen.Text = ""
        tb_Zeit.Text = ""
    End Sub

    Private Sub bn_Auswertung_Click(sender As Object, e As EventArgs) Handles bn_Auswertung.Click
        Sprechen_abbrechen()
        Zur_Auswertung()

    End Sub

    Sub Zur_Auswertung()
        Me.Hide()
        Auswertung.Show()
    End Sub
    ''' <summary>
    ''' Hides the grid of values; lb_Geloeste_Aufgaben stays visible for worded tasks.
    ''' </summary>
    Sub Rechnung_weg()
        If Not Textaufgaben Then
            lb_Geloeste_Aufgaben.Visible = False 'nur aufrufen bei Rechenoperation
        End If
        tb_Grundwert.Visible = False
        tb_Prozentsatz.Visible = False
        tb_Prozentwert.Visible = False
        lb_Benennung_PW.Visible = False
        lb_Benennung_PS.Visible = False
        lb_Benennung_G.Visible = False
        lb_Zeit.Visible = False
        tb_Zeit.Visible = False
        lb_Benennung_Zeit.Visible = False
        lb_Zinsen.Visible = False
        tb_Zinsen.Visible = False
        lb_Benennung_Zinsen.Visible = False

        'Rest weg:
        lb_Grundwert.Visible = False
        lb_Prozentsatz.Visible = False
        lb_Prozentwert.Visible = False
        pb_Aufgabe.Visible = False
    End Sub
    Private Sub bn_Naechste_A_KeyPress(sender As Object, e As KeyPressEventArgs) Handles bn_Naechste_A.KeyPress
        'Enter - Taste
        If e.KeyChar = ChrW(CInt(Windows.Forms.Keys.Return)) Then
        End If
    End Sub 'Enter - Taste 
    Private Sub bn_Naechster_Spieler_KeyPress(sender As Object, e As KeyPressEventArgs) Handles bn_Naechster_Spieler.KeyPress
        'Enter - Taste
        If e.KeyChar = ChrW(CInt(Windows.Forms.Keys.Return)) Then
        End If
    End Sub 'Enter - Taste 
    ''' <summary>
    ''' Files Kommentar_1 to Kommentar_10 fill indices 0 to 9, matching the range of Nr in
    ''' bn_Loesung_Click.
    ''' </summary>
    Sub Kommentare_laden()
        For i As Short = 0 To 9
            Komm_Richtig(i) = IO.File.ReadAllText(Pfad & "\Texte\Kommentar_" & (i + 1) & ".txt")
        Next
    End Sub 'Kommentare laden
    ''' <summary>
    ''' Prompt fragments PZ_0 to PZ_11; Aufgabenstellung and bn_Loesung_Click use 0 and 4 to 8 as
    ''' prompts, and Kommastellen uses 9 to 11 as decimal hints.
    ''' </summary>
    Sub Aufforderungen_PZ_laden()
        For i As Short = 0 To 11
            Aufforderungen_PZ(i) = IO.File.ReadAllText(Pfad & "\Texte\PZ_" & i & ".txt")
        Next
    End Sub 'Aufforderungen laden

    ''' <summary>
    ''' Stores the current task kind in Menue_PZ.Kennzahl before opening Hilfe_PZ, then returns
    ''' focus to the expected box.
    ''' </summary>
    Private Sub bn_Hilfe_Click(sender As Object, e As EventArgs) Handles bn_Hilfe.Click
        Sprechen_abbrechen()
        Kennzahl = CStr(RechenartTemp)
        Menue_PZ.Kennzahl = Kennzahl
        Hilfe_PZ.Show()
        If Textaufgaben Then
            tb_Antwort.Select()
        Else
            If Nr_Durchlauf = 1 Then
                tb_Prozentwert.Select()
            Else
                Select Case RechenartTemp
                    Case 20
                        tb_Zinsen.Select()
                    Case 21
                        tb_Grundwert.Select()
                    Case 22
                        tb_Prozentsatz.Select()
                    Case 23
                        tb_Zeit.Select()
                End Select
            End If
        End If
    End Sub 'Hilfefeld aufrufen

    'Neue Sound - Vorlage (7.12.2018)
    Sub Auffordern(ByVal Sounddatei As String, ByVal Laenge As Integer) 'Aufforderung mit Laenge
        ' Sets the sound file below Pfad and how many milliseconds the animation runs, then plays
        ' it.
        Pfadname = "\sound\" & Sounddatei & ".wav"
        Soundzeit = Laenge
        Sprechen()
    End Sub 'neu

    Sub richtig() 'neu
        ' Nr 0 to 9 maps to entries 1 to 10, the same draw that chose the praise text; the stored
        ' length text is converted to a number on assignment.
        Pfadname = Sound_und_Laenge(Nr + 1, 0) 'Kommentar als Zahl
        Soundzeit = Sound_und_Laenge(Nr + 1, 1) 'Laenge als Zahl
        pb_Hinweis.Visible = True
        Sprechen()
    End Sub
    Sub falsch() 'neu
        Pfadname = "\sound\Falsch.wav"
        Soundzeit = 2600
        Sprechen()
    End Sub
    Sub Hinweis() 'neu
        Pfadname = "\sound\Ergebnis.wav"
        Soundzeit = 1700
        Sprechen()
    End Sub 'Ergebnis anzeigen

    ''' <summary>
    ''' Plays without blocking and starts the image animation; StopUhr is started here, not reset,
    ''' so under the time limit it keeps counting the answer time too.
    ''' </summary>
    Sub Sprechen()
        If Musik Then
            My.Computer.Audio.Play(Pfad & Pfadname, AudioPlayMode.Background) 'neu
            StopUhr.Start()
            Timer1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Playing an empty sound replaces the current one; the StopUhr reset also clears the answer
    ''' timing under the time limit.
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
    ''' Cycles pb_Hinweis through Bilder(1) to Bilder(8) and stops once StopUhr passes Soundzeit;
    ''' for example, Soundzeit 2600 ends on the first tick after 2.6 s.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        pb_Hinweis.Image = Bilder(Bildzaehler)
        Bildzaehler = Bildzaehler + 1
        If Bildzaehler = 9 Then
            Bildzaehler = 1
        End If
        Verstrichene_Zeit = StopUhr.ElapsedMilliseconds
        If Verstrichene_Zeit > Soundzeit Then
            Timer1.Enabled = False
            pb_Hinweis.Image = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Returns to the board: Aufgabe_richtig tells Spielbrett whether the solved count of this
    ''' visit equals Anzahl_Aufgaben. The solved counts are moved into geloest_save and restart at 0
    ''' for the next visit.
    ''' </summary>
    Sub Brettspiel_starten()
        Dim Fertig As Boolean = False
        Dim z As Short
        If geloest_Brettspiel = Anzahl_Aufgaben Then
            Fertig = True   'alle Aufgaben gelöst
        End If
        For z = 1 To 3
            geloest_save(z) += geloest(z)
            geloest(z) = 0 'für neues Brettspiel
        Next z
        Spielbrett.Aufgabe_richtig = Fertig
        ' Which Spielbrett method continues depends on its Ereignis_gewesen and Aufgabe state.
        If Spielbrett.Ereignis_gewesen And Spielbrett.Aufgabe = "4" Then
            Spielbrett.vor_oder_zurueck()
        Else

            Spielbrett.Fragen_beantwortet()
        End If
        'nach Sub Fragen_beantwortet:
        geloest_Brettspiel = 0
        Me.Hide()
        Spielbrett.Show()

    End Sub

    ''' <summary>
    ''' Rates for mental arithmetic, indices 1 to 10 as drawn in Aufgabenstellung.
    ''' </summary>
    Sub Werte_Kopfrechnen()
        PS_Kopfrechnen(1) = 2 ' 1. Eintrag
        PS_Kopfrechnen(2) = 3
        PS_Kopfrechnen(3) = 4
        PS_Kopfrechnen(4) = 5
        PS_Kopfrechnen(5) = 6
        PS_Kopfrechnen(6) = 8
        PS_Kopfrechnen(7) = 10
        PS_Kopfrechnen(8) = 12
        PS_Kopfrechnen(9) = 15
        PS_Kopfrechnen(10) = 20
    End Sub
    ''' <summary>
    ''' Loads each player's figure into Spielfiguren(1 to 3) and an image whose name starts with an
    ''' underscore into 4 to 6, which Spieler_deaktivieren shows for the active player. The file
    ''' name is the player's name, or with Eigene_Wahl a generic m_n or w_n by gender.
    ''' </summary>
    Sub Spielfiguren_laden()
        Dim Name As String
        For i As Short = 1 To AZ_Spieler
            Select Case i
                Case 1
                    If Not Eigene_Wahl Then
                        Name = Spielerliste(1, 0)
                    Else
                        If Spielerliste(1, 1) = "m" Then
                            Name = "m_1"
                        Else
                            Name = "w_1"
                        End If
                    End If
                    Spielfiguren(1) = Image.FromFile(Pfad & "/Bilder/" & Name & ".jpg")
                    Spielfiguren(4) = Image.FromFile(Pfad & "/Bilder/_" & Name & ".jpg")  'für Pokal mit Titel!
                Case 2
                    If Not Eigene_Wahl Then
                        Name = Spielerliste(2, 0)
                    Else
                        If Spielerliste(2, 1) = "m" Then
                            Name = "m_2"
                        Else
                            Name = "w_2"
                        End If
                    End If
                    Spielfiguren(2) = Image.FromFile(Pfad & "/Bilder/" & Name & ".jpg")
                    Spielfiguren(5) = Image.FromFile(Pfad & "/Bilder/_" & Name & ".jpg")
                Case 3
                    If Not Eigene_Wahl Then
                        Name = Spielerliste(3, 0)
                    Else
                        If Spielerliste(3, 1) = "m" Then
                            Name = "m_3"
                        Else
                            Name = "w_3"
                        End If
                    End If
                    Spielfiguren(3) = Image.FromFile(Pfad & "/Bilder/" & Name & ".jpg")
                    Spielfiguren(6) = Image.FromFile(Pfad & "/Bilder/_" & Name & ".jpg")
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The help code depends on the mode: worksheet, evaluation button visible, or normal play.
    ''' </summary>
    Private Sub bn_Programmhilfe_Click(sender As Object, e As EventArgs) Handles bn_Programmhilfe.Click
        If Arbeitsblatt_drucken Then
            Lernspielhilfe.Hilfekennung = 201
        ElseIf (bn_Auswertung.Visible) Then
            Lernspielhilfe.Hilfekennung = 20  'Auswertung anzeigen
        Else
            Lernspielhilfe.Hilfekennung = 251
        End If
        Lernspielhilfe.Show()
        Auswaehlen()
    End Sub

    ''' <summary>
    ''' Asks for confirmation in gb_Ende while the answer buttons stay disabled.
    ''' </summary>
    Private Sub bn_Ende_Click(sender As Object, e As EventArgs) Handles bn_Ende.Click
        bn_Loesung.Enabled = False
        bn_Hilfe.Enabled = False
        bn_Naechste_A.Enabled = False
        gb_Ende.Visible = True
        bn_Schluss.Select()
    End Sub
    ''' <summary>
    ''' Only "yes" ends the game: the radio buttons are reset for the next time, the board form
    ''' closes in board-game mode and the menu returns. Otherwise play resumes with focus on the
    ''' entry box.
    ''' </summary>
    Private Sub bn_Schluss_Click(sender As Object, e As EventArgs) Handles bn_Schluss.Click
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
    ''' Focuses the box the current step expects, like Eingabe_Focus but without selecting its text.
    ''' </summary>
    Sub Auswaehlen()
        If Textaufgaben Then
            tb_Antwort.Select()
        Else

            If Nr_Durchlauf = 1 Then
                tb_Prozentwert.Select()

            Else
                Select Case RechenartTemp
                    Case 20
                        tb_Zinsen.Select()
                    Case 21
                        tb_Grundwert.Select()
                    Case 22
                        tb_Prozentsatz.Select()
                    Case 23
                        tb_Zeit.Select()
                End Select
            End If
        End If
    End Sub

End Class
