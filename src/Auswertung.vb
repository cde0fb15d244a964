''' <summary>
''' Shows the result of a percentage or interest exercise for each player in turn. In worksheet mode
''' it instead prepares a task sheet and its solutions, which can be printed, previewed or saved as
''' text. Anfangswerte copies settings, task texts and counts from Menue_PZ into fields.
''' Auswertung_anzeigen then builds the message, the percentage PS and the print header Ausdruck for
''' the current player S_Zaehler. The PrintPage handler draws pages from Ausdruck and the task array
''' Druck, keeping Druckzeile and Seitenzahl between pages and resetting both after the last page.
''' Solution output points Ausdruck and S_Zaehler at the solution data for one run, then restores
''' them through Auswertung_anzeigen.
''' </summary>
Public Class Auswertung
    Dim Kennung As Int16
    Dim Drucktitel As String
    ''' <summary>
    ''' DruckText receives the lines split off by Text_in_Array at indices 1 to 20. Auswahl(0) holds
    ''' how many quantities are sought, and Auswahl(1) onward hold their codes, which
    ''' TeilaufgabenKette_PZ turns into words.
    ''' </summary>
    Dim DruckText(20) As String, Auswahl(20) As Int16
    Dim Anfang, Ende, Anfang_S, Ende_S As Double
    Dim Rechenart, S_Zaehler As Int16
    Dim AZ_Spieler As Integer
    Dim Art_Gleichungen As Int16
    ''' <summary>
    ''' Row i, counted from 1, belongs to player i. Column 0 is the name, and column 1 is a code
    ''' where "m" selects the male salutation.
    ''' </summary>
    Dim Spielerliste(6, 1) As String
    Dim Anzahl_Aufgaben, Wertungsgrenze As Int16
    Dim Zeitgrenze As Boolean
    ''' <summary>
    ''' Percentage reached by the player currently shown, set in Auswertung_anzeigen. Above 93, the
    ''' three exit buttons show the praise picture before acting.
    ''' </summary>
    Dim PS As Double
    Dim Zeit As Long
    ''' <summary>
    ''' Action that pb_Lob_bn_Click runs after the praise is confirmed: "weiter", "beenden" or
    ''' "spielen".
    ''' </summary>
    Dim Wohin As String
    Dim Schwierigkeitsgrad As Boolean
    Dim Uebungsart, Anrede, Einzeluebung As String
    ''' <summary>
    ''' Solved and worked task counts per player; only indices 1 to 3 are filled from Menue_PZ.
    ''' </summary>
    Dim geloest(6), bearbeitet(6) As Int16
    Dim Ausdruck As String
    ''' <summary>
    ''' Print texts indexed by player row, task number from 1, and text column. Column 1 holds a
    ''' whole task text; the column-based print routines also read further columns. Solution output
    ''' reads player row 2.
    ''' </summary>
    Dim Druck(5, 100, 7) As String
    Dim Verstrichene_Zeit As Integer
    Dim StopUhr As New Stopwatch
    ''' <summary>
    ''' Bildzaehler steps through Bilder(1) to Bilder(8) while a spoken clip plays.
    ''' </summary>
    Dim Bildzaehler, Nr, Gemischt As Int16
    Dim Pfadname As String
    ''' <summary>
    ''' Page number of the next page to draw. It survives between PrintPage calls and goes back to 1
    ''' after the last page.
    ''' </summary>
    Dim Seitenzahl As Int16
    Dim Bildname As String
    ''' <summary>
    ''' Number of the next task to draw. Like Seitenzahl, it carries over from one page to the next
    ''' and is reset after the last page.
    ''' </summary>
    Dim Druckzeile As Int16
    ''' <summary>
    ''' Milliseconds after which Timer1 ends the talking animation for the clip chosen in
    ''' Auswertung_anzeigen.
    ''' </summary>
    Dim Soundzeit As Integer
    Dim Teilaufgaben As String
    Dim Textaufgaben As Boolean
    ''' <summary>
    ''' Number of lines the last Text_in_Array call stored in DruckText; every print loop and the
    ''' file writer iterate up to it.
    ''' </summary>
    Dim Anz_Zeilen As Int16
    ''' <summary>
    ''' Tasks per minute that count as 100 percent in timed mode.
    ''' </summary>
    Dim Grenze As Double
    Dim Musik As Boolean
    Dim Pfad As String
    Dim bild As Image
    Dim Arbeitsblatt_drucken As Boolean
    Dim Dateiname As String
    Dim Speicherort As String
    Dim Ausdruck_Lsg As String
    Dim Anzahl_Brueche As Int16
    Dim Monatsnamen(12) As String
    Dim Satz_1 As String
    Dim Text_Auswertung(5) As String
    Dim Bilder(8) As Bitmap
    Dim Zehneruebergang, Aufgaben_schriftlich As Boolean
    Dim Max_Zahlenlaenge, Anzahl_Dez As Int16
    Dim EzMz1, EzMz2, EzMz3 As String
    Private Sub Auswertung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pfad must be set first, since the loaders build file paths from it. Anfangswerte runs
        ' last and replaces Bilder(0..8) and Text_Auswertung(0..5) with the copies held by
        ' Menue_PZ, so those win over the files just read.
        Pfad = Menue_PZ.Pfad
        Monatsnamen_festlegen()
        Texte_laden()
        Bilder_laden()
        Anfangswerte()
    End Sub

    ''' <summary>
    ''' Takes the whole session state from Menue_PZ. It either waits for a worksheet title or shows
    ''' the first player's result right away.
    ''' </summary>
    Sub Anfangswerte()

        Kennung = Menue_PZ.Kennung
        Seitenzahl = 1
        Bildzaehler = 1
        For i = 1 To 20
            DruckText(i) = ""
        Next i
        S_Zaehler = 1

        Arbeitsblatt_drucken = Menue_PZ.Arbeitsblatt_drucken
        ' A worksheet has no players to go through, so the player count is forced to 1 and the
        ' file name is taken from the menu.
        If Arbeitsblatt_drucken Then
            AZ_Spieler = 1
            Dateiname = Menue_PZ.Dateiname
        Else
            AZ_Spieler = Menue_PZ.AZ_Spieler
        End If
        Musik = Menue_PZ.Musik
        Textaufgaben = Menue_PZ.Textaufgaben

        Grenze = Menue_PZ.moegl_Aufgaben_Minute
        Teilaufgaben = ""
        Seitenzahl = 1
        Rechenart = Menue_PZ.Rechenart
        ' Rechenart 1 takes the percentage selection; any other value takes the interest
        ' selection.
        For i = 0 To 5
            If Rechenart = 1 Then
                Auswahl(i) = Menue_PZ.Auswahl_Prozent(i)
            Else
                Auswahl(i) = Menue_PZ.Auswahl_Zins(i)
            End If
            Text_Auswertung(i) = Menue_PZ.Text_Auswertung(i)
        Next i
        For i = 0 To 8
            Bilder(i) = Menue_PZ.Bilder(i)
        Next i

        ' Ende must hold the number of sought quantities before TeilaufgabenKette_PZ runs, because
        ' its loop counts up to Ende.
        Ende = Auswahl(0)
        Teilaufgaben = TeilaufgabenKette_PZ(0)
        If Rechenart = 1 Then
            Uebungsart = "Prozentrechnung, gesucht: " & Teilaufgaben
        Else
            Uebungsart = "Zinsrechnnung, gesucht: " & Teilaufgaben
        End If
        Anzahl_Aufgaben = Menue_PZ.Anzahl_Aufgaben
        Zeitgrenze = Menue_PZ.Zeitgrenze
        Zeit = Menue_PZ.Zeit
        Anfang = Menue_PZ.Anfang
        ' Only text column 1 and players 1 to 3 are copied, so the other Druck cells keep whatever
        ' they held before.
        For j = 1 To 3
            bearbeitet(j) = Menue_PZ.bearbeitet(j)
            geloest(j) = Menue_PZ.geloest(j)
            For k = 1 To 100
                Druck(j, k, 1) = Menue_PZ.Druck(j, k, 1)
            Next k
        Next j
        For i = 1 To AZ_Spieler
            Spielerliste(i, 0) = Menue_PZ.Spielerliste(i, 0)
            Spielerliste(i, 1) = Menue_PZ.Spielerliste(i, 1)
        Next i
        Bildzaehler = 1
        S_Zaehler = 1

        ' Minimum number of tasks for a rating in untimed mode; below it Bewerten returns "xxx0".
        Wertungsgrenze = 5

        ' One sought quantity gives the singular label, and any other count the plural.
        If Ende = 1 Then
            EzMz3 = "Gesuchte Größe: "
        Else
            EzMz3 = "Gesuchte Größen: "
        End If
        If Arbeitsblatt_drucken Then
            Satz_1 = "Mathematik/Grundlagen, " & Uebungsart & vbCr & "  " & vbCr
        End If

        ' After this block in worksheet mode, every output menu item ends up disabled until
        ' bn_Titel_Arbeitsblatt_Click enables them once a title has been typed.
        EinstellungenToolStripMenuItem.Enabled = False
        If Arbeitsblatt_drucken Then
            DruckenLoesungenToolStripMenuItem.Enabled = True
            VorschauLoesungenToolStripMenuItem.Enabled = True
            lb_Auswertung.Text = "Der Aufgabentext kann jetzt angeschaut, bzw. ausgedruckt oder als Textdatei gespeichert werden"
            lb_Note.Text = "Viel Spaß bei der Korrektur"
            VorschauToolStripMenuItem.Enabled = False
            VorschauLoesungenToolStripMenuItem.Enabled = False
            DruckenToolStripMenuItem.Enabled = False
            DruckenLoesungenToolStripMenuItem.Enabled = False
            EinstellungenToolStripMenuItem.Enabled = False
            gb_Titel_Arbeitsblatt.Visible = True
            tb_Titel_Arbeitsblatt.Text = ""
            tb_Titel_Arbeitsblatt.Select()
            ' Enter in the title box confirms the title.
            Me.AcceptButton = bn_Titel_Arbeitsblatt
        Else
            DruckenLoesungenToolStripMenuItem.Enabled = False
            VorschauLoesungenToolStripMenuItem.Enabled = False
            ' For a played round, the first player's result appears at once.
            Auswertung_anzeigen()
        End If
    End Sub

    ''' <summary>
    ''' Stores the typed title, which the print routines draw at the top of page 1 and
    ''' Datei_sichern_PZ writes first. It then opens the output menus and builds the worksheet
    ''' headers.
    ''' </summary>
    Private Sub bn_Titel_Arbeitsblatt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Titel_Arbeitsblatt.Click
        Drucktitel = tb_Titel_Arbeitsblatt.Text
        gb_Titel_Arbeitsblatt.Visible = False
        VorschauToolStripMenuItem.Enabled = True
        VorschauLoesungenToolStripMenuItem.Enabled = True
        DruckenToolStripMenuItem.Enabled = True
        DruckenLoesungenToolStripMenuItem.Enabled = True
        EinstellungenToolStripMenuItem.Enabled = True
        Auswertung_anzeigen()
    End Sub
    ''' <summary>
    ''' Builds the message for player S_Zaehler in lb_Auswertung and lb_Note, and the header text
    ''' Ausdruck used by printing and saving. Druckzeile is reset to 1 so the next output starts at
    ''' the first task.
    ''' </summary>
    Sub Auswertung_anzeigen()
        Dim Text As String
        Einzeluebung = " "
        Druckzeile = 1
        ' Any code other than "m" in column 1 gives the female salutation.
        If Spielerliste(S_Zaehler, 1) = "m" Then
            Anrede = "Lieber "
        Else
            Anrede = "Liebe "
        End If
        If Arbeitsblatt_drucken Then
            ' In worksheet mode, only the two headers are built: Ausdruck for the tasks and
            ' Ausdruck_Lsg for the solutions, which the solution output later swaps in.
            Ausdruck = Satz_1 & vbCr & "Bearbeite bitte folgende Aufgaben:" & vbCr & "  " & vbCr
            Ausdruck_Lsg = Satz_1 & vbCr & "Lösungen:" & vbCr & "  " & vbCr
        Else
            Dim Daten As String = DateAndTime.DateString
            Dim Uhrzeit As String = DateAndTime.TimeString
            ' DateString is month-day-year, so its first two characters index Monatsnamen (1 to
            ' 12) and characters 3 and 4 give the day. TimeString supplies hours and minutes for
            ' the suggested file name.
            Dim Monat As String = Monatsnamen(CShort(Daten.Substring(0, 2)))
            Dim Datum_Uhrzeit As String = Daten.Substring(3, 2) & "_" & Monat & ", " & Uhrzeit.Substring(0, 2) & "_" & Uhrzeit.Substring(3, 2) & " Uhr"
            Dateiname = Spielerliste(S_Zaehler, 0) & ", " & Datum_Uhrzeit
            ' Uebungsart is reused on every call, so it is trimmed and given exactly one leading
            ' space; repeated calls therefore do not pile up spaces.
            Uebungsart = " " & Uebungsart.TrimStart()
            Satz_1 = Anrede & Spielerliste(S_Zaehler, 0) & "," & vbCr
            Dim Saetze_2_3 As String
            Saetze_2_3 = "im Bereich" & Uebungsart & ", hast du "
            Dim aufg As String
            If Textaufgaben Then
                aufg = " Textaufgabe"
            Else
                aufg = " Aufgabe"
            End If
            Dim aufg_1_2 As String
            If geloest(S_Zaehler) = 1 Then
                aufg_1_2 = aufg & " "
            Else
                aufg_1_2 = aufg & "n "
            End If
            Dim Zeit1 As Double
            Dim Satz_2 As String
            Dim Satz_3 As String
            Dim Einheit As String
            ' Timed mode rates speed against Grenze: for example, 6 solved in Zeit 2 minutes with
            ' Grenze 4 gives Zeit1 3 and PS = Round(750)/10 = 75.
            If Zeitgrenze Then
                Zeit1 = geloest(S_Zaehler) / Zeit
                PS = Math.Round(1000 * Zeit1 / Grenze) / 10
                If Zeit = 1 Then
                    Einheit = " Minute "
                Else
                    Einheit = " Minuten "
                End If
                Satz_2 = "in " & Zeit & Einheit & geloest(S_Zaehler) & aufg_1_2 & "gelöst, "
                Satz_3 = "das sind " & PS & " Prozent einer sehr guten Leistung."

            Else
                If Textaufgaben Then
                    Einheit = " Textaufgabe"
                Else
                    Einheit = " Aufgabe"
                End If
                If geloest(S_Zaehler) = 1 Then
                    Einheit = Einheit & " "
                Else
                    Einheit = Einheit & "n "
                End If
                ' Untimed mode rates the share solved: 7 of 10 gives Round(7000/10)/10 = 70.
                ' Multiplying by 1000 and dividing by 10 keeps one decimal place.
                PS = Math.Round(geloest(S_Zaehler) * 1000 / Anzahl_Aufgaben) / 10
                Satz_2 = "von " & Anzahl_Aufgaben & Einheit & geloest(S_Zaehler) & aufg_1_2 & " gelöst, "
                Satz_3 = "das sind " & PS & " Prozent."
            End If

            ' With fewer than Wertungsgrenze tasks and no time limit, the sentence becomes a
            ' refusal and the two result sentences are emptied, so the print text omits them as
            ' well.
            If Anzahl_Aufgaben < Wertungsgrenze And Not Zeitgrenze Then
                Saetze_2_3 = "leider keine Bewertung möglich, denn du hast weniger als " & Wertungsgrenze & aufg & "n bearbeitet."

                lb_Auswertung.Text = Satz_1 & vbCr & Saetze_2_3

                Satz_2 = ""
                Satz_3 = ""
            Else
                lb_Auswertung.Text = Satz_1 & vbCr & Saetze_2_3 & Satz_2 & Satz_3

            End If

            ' Wraps the sentences at 65 characters. The returned text ends in vbCr, which
            ' Text_in_Array needs in order to see the last line.
            Text = Text_in_Druckvorlage(Saetze_2_3 & Satz_2 & Satz_3, 65)
            Ausdruck = Satz_1 & "  " & vbCr & Text & "  " & vbCr & vbCr & "   " & vbCr & "Bearbeitete Aufgaben:" & vbCr & "   " & vbCr

            ' Bewerten returns a wording with a one-digit grade glued to its end. The last
            ' character is split off as Wertung_1, and the rest stays in Wertung.
            Dim Wertung As String = Bewerten(PS)
            Dim Wertung_1 As String = Wertung.Substring(Wertung.Length - 1, 1)
            Wertung = Wertung.Substring(0, Wertung.Length - 1)
            ' Untimed rounds choose spoken feedback and a text by the grade digit; timed rounds
            ' show the wording without sound.
            If Not Zeitgrenze Then
                Select Case Wertung_1
                    ' Grade 0 comes only from the "xxx0" result, meaning too few tasks for a
                    ' rating.
                    Case 0
                        lb_Note.Text = Text_Auswertung(1) & vbCr & "(" & Wertungsgrenze & " Aufgaben)!"
                        Pfadname = "\sound\Mehr_bearbeiten.wav"
                        Soundzeit = 3177
                    Case 1
                        lb_Note.Text = Text_Auswertung(2)
                        Pfadname = "\sound\Note_testen.wav"
                        Soundzeit = 1637
                    Case 2
                        lb_Note.Text = Text_Auswertung(3)
                        Pfadname = "\sound\Beim_naechsten_Mal_alles.wav"
                        Soundzeit = 2010
                    Case 3
                        lb_Note.Text = Text_Auswertung(4)
                        Pfadname = "\sound\fleissig_ueben.wav"
                        Soundzeit = 1417
                    Case 4, 5
                        lb_Note.Text = Text_Auswertung(5)
                        Pfadname = "\sound\Viel_ueben.wav"
                        Soundzeit = 1800
                    Case Else

                End Select
                ' Sprechen uses the Pfadname and Soundzeit set in the branch just taken.
                Sprechen()
            Else
                lb_Note.Text = "Eine " & Wertung & " Leistung"
            End If
        End If

        ' The next-player button stays enabled only while players remain; on the last player, the
        ' new-round button takes the focus.
        If S_Zaehler < AZ_Spieler Then
            bn_Weiter.Enabled = True
        Else
            bn_Weiter.Enabled = False
            bn_Neues_Spiel.Visible = True
            bn_Neues_Spiel.Select()
        End If
    End Sub
    ''' <summary>
    ''' Hides the praise picture, brings the buttons back, and carries out the action that loben was
    ''' shown for.
    ''' </summary>
    Private Sub pb_Lob_bn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_Lob_bn.Click
        pb_Lob_bn.Visible = False
        pb_Lob.Visible = False

        lb_OK.Visible = False

        bn_Abbrechen.Visible = True
        bn_Weiter.Visible = True
        Select Case Wohin
            Case "weiter"
                Weiter()
            Case "beenden"
                Beenden()
            Case "spielen"
                Spielen()
        End Select

    End Sub

    ''' <summary>
    ''' Shows the praise for the player currently displayed. It hides the exit buttons so that only
    ''' pb_Lob_bn can continue.
    ''' </summary>
    Sub loben()
        If Spielerliste(S_Zaehler, 1) = "m" Then
            Anrede = "lieber "
        Else
            Anrede = "liebe "
        End If
        If Musik Then
            Pfadname = "\sound\Tusch.wav"
            My.Computer.Audio.Play(Pfad & Pfadname, _
                          AudioPlayMode.Background)
        End If

        lb_Note.Text = "Gratuliere, " & Anrede & Spielerliste(S_Zaehler, 0) & "," & vbCr & "eine Spitzenleistung!!!"
        pb_Lob.Visible = True
        bn_Weiter.Visible = False
        bn_Abbrechen.Visible = False
        bn_Neues_Spiel.Visible = False
        lb_OK.Visible = True
        pb_Lob_bn.Visible = True


    End Sub
    ''' <summary>
    ''' A result above 93 percent gets the praise first, and the player switch waits for pb_Lob_bn.
    ''' </summary>
    Private Sub bn_Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Weiter.Click
        If PS > 93 Then
            Wohin = "weiter"
            loben()
        Else
            Weiter()
        End If
    End Sub
    ''' <summary>
    ''' Advances to the next player and rebuilds the message; the button state in
    ''' Auswertung_anzeigen keeps S_Zaehler within AZ_Spieler.
    ''' </summary>
    Sub Weiter()
        S_Zaehler = S_Zaehler + 1
        Auswertung_anzeigen()
    End Sub

    Private Sub bn_Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Abbrechen.Click
        If PS > 93 Then
            Wohin = "beenden"
            loben()
        Else
            Beenden()
        End If
    End Sub
    ''' <summary>
    ''' Closes this form and the worksheets and shows Menue_PZ anew. The new Menue_PZ opens before
    ''' the worksheets close, so the program keeps an open window and does not end.
    ''' </summary>
    Sub Beenden()
        Me.Close()
        Menue_PZ.Close()
        Menue_PZ.Show()
        Rechenblatt_P.Close()
        Rechenblatt_Z.Close()
    End Sub

    Private Sub bn_Neues_Spiel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Neues_Spiel.Click
        If PS > 93 Then
            Wohin = "spielen"
            loben()
        Else
            Spielen()
        End If
    End Sub
    ''' <summary>
    ''' Closes this form, the help window and the sheet matching Rechenart, then shows the menu for
    ''' a new round.
    ''' </summary>
    Public Sub Spielen()
        Me.Close()
        Hilfe_PZ.Close()
        If Rechenart = 1 Then
            Rechenblatt_P.Close()
        Else
            Rechenblatt_Z.Close()
        End If
        Menue_PZ.Show()
    End Sub
    ''' <summary>
    ''' Maps a percentage to a wording ending in a grade digit, which Auswertung_anzeigen splits
    ''' off. An untimed round with too few tasks always gives "xxx0".
    ''' </summary>
    Function Bewerten(ByVal PS) As String
        If Not Zeitgrenze And Anzahl_Aufgaben < Wertungsgrenze Then
            Return "xxx0"
        Else
            ' The Case ranges overlap at their ends, and the first match wins: 91 gives "sehr
            ' gute1", 73 gives "gute2", and 90.5 falls in 73 To 91.
            Select Case PS
                Case 91 To 100 : Return "sehr gute1"
                Case 73 To 91 : Return "gute2"
                Case 60 To 73 : Return "annehmbare3"
                Case 45 To 60 : Return "mäßige4"
                Case 0 To 45 : Return "schwache5"
                ' Only a value outside 0 to 100, such as a timed result above the Grenze rate,
                ' reaches this branch.
                Case Else : Return "ausgezeichnete1"
            End Select
        End If
    End Function

    Private Sub bn_Vorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PD_Vorschau.ShowDialog()
    End Sub

    ''' <summary>
    ''' Breaks TA into lines of at most Laenge characters at spaces, ends each line with vbCr, and
    ''' returns them joined with a final vbCr. Lines are collected in Areihung from index 1 upward.
    ''' </summary>
    Function Text_in_Druckvorlage(ByVal TA As String, ByVal Laenge As Int16) As String
        Dim Ausdruck_Ges As String
        Dim Teiler, Teiler_S As Int16
        Dim Areihung(4) As String
        Ausdruck_Ges = ""
        Teiler_S = 1
        Do While True
            If Len(TA) > Laenge Then
                ' Searches backwards from index Laenge for a space. For a 100-character text with
                ' its last space at or before 65 at index 60, the first line is characters 0 to 59
                ' and the remaining 39 form the last line.
                For j = Laenge To 0 Step -1
                    If TA.Substring(j, 1) = " " Then
                        Teiler = j
                        Exit For
                    End If
                Next
                Areihung(Teiler_S) = TA.Substring(0, Teiler) & vbCr
                ' The space at the break is skipped, so the next line does not start with a blank.
                TA = TA.Substring(Teiler + 1, Len(TA) - Teiler - 1)
                Teiler_S = Teiler_S + 1
            Else
                Areihung(Teiler_S) = TA
                Exit Do
            End If
        Loop
        For i = 1 To Teiler_S
            Ausdruck_Ges = Ausdruck_Ges & Areihung(i)
        Next i
        ' The extra vbCr ends the last line, so that Text_in_Array counts it.
        Ausdruck_Ges = Ausdruck_Ges & vbCr
        Text_in_Druckvorlage = Ausdruck_Ges
    End Function

    ''' <summary>
    ''' Splits D_Text at each CR into DruckText(1), DruckText(2) and so on, and sets Anz_Zeilen to
    ''' the number of lines found. Text after the last CR is not stored, so a text without any CR
    ''' gives 0 lines.
    ''' </summary>
    Sub Text_in_Array(ByVal D_Text As String)
        Dim Teiler As Int16
        For i = 1 To 20
            Teiler = D_Text.IndexOf(ChrW(13))
            If Teiler = -1 Then
                ' Stops at the first missing CR; i minus 1 lines have been stored by then.
                Anz_Zeilen = i - 1
                Exit For
            End If
            DruckText(i) = D_Text.Substring(0, Teiler)
            D_Text = D_Text.Substring(Teiler + 1, Len(D_Text) - Teiler - 1)
        Next i
    End Sub

    Private Sub PD_Drucken_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD_Drucken.PrintPage
        ' Under Mono a printer's Graphics takes the program's 1/100 inch as points (1/72 inch) and hands the
        ' same Graphics to every page, so the transform is reset and scaled by 72/100 on each page.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PD_Drucken.PrintController.IsPreview Then
            e.Graphics.ResetTransform()
            e.Graphics.ScaleTransform(0.72, 0.72)
        End If
        ' Drucken_PZ draws on every page whatever the Kennung; the Select below may then add a
        ' second routine on the same page.
        Drucken_PZ(e)
        Select Case Kennung
            Case 1
                Drucken_1x1(e)
            Case 2
                Drucken_AddSub(e)
            Case 3
                Drucken_AddSub_schriftlich(e)
            Case 4
                Drucken_Bruch_2(e)
            ' Kennung 6 draws only what Drucken_PZ produced.
            Case 6
                'nothing to do
            Case 5
                ' For Kennung 5, only the combination Art_Gleichungen 1 with a Rechenart other
                ' than 1 chooses the five-line layout; every other combination uses Drucken_QuGl.
                If Art_Gleichungen = 1 Then
                    If Rechenart = 1 Then
                        Drucken_QuGl(e)
                    Else
                        Drucken_L_Bruch(e)
                    End If
                Else
                    Drucken_QuGl(e)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Draws one page of short tasks, three per row. Page 1 starts with the optional title and the
    ''' header lines from Ausdruck, and further pages continue at Druckzeile.
    ''' </summary>
    Sub Drucken_AddSub(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Aufgab_a, Aufgabenzahl As Int16
        ' Lege die gewünschte Größe fest
        PD_Vorschau.Width = 600
        PD_Vorschau.Height = 800

        ' Kontrolliere die Position des Formulars
        PD_Vorschau.SetDesktopLocation(0, 0)
        Dim MeinFont As New Font("Courier New", 12)
        Dim ZeilenHöhe As Single = MeinFont.GetHeight(e.Graphics)
        Dim Rand_links, Rand_unten, y, x As Single
        Rand_links = e.MarginBounds.Left - 40
        y = e.MarginBounds.Top
        Rand_unten = e.MarginBounds.Bottom
        ' With a time limit only the tasks actually worked are printed; otherwise all
        ' Anzahl_Aufgaben are printed.
        If Zeitgrenze Then Aufgabenzahl = bearbeitet(S_Zaehler) Else Aufgabenzahl = Anzahl_Aufgaben
        x = Rand_links
        ' Title and header appear only on page 1. In worksheet mode the task column moves 20 units
        ' right after the title.
        If Seitenzahl = 1 Then
            If Arbeitsblatt_drucken Then
                e.Graphics.DrawString(Drucktitel, MeinFont, Brushes.Black, Rand_links, y)
                y = y + 40
                Rand_links = e.MarginBounds.Left - 20
                x = Rand_links
            End If
            Text_in_Array(Ausdruck)
            For i = 1 To Anz_Zeilen
                e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                y = y + 20
            Next i
        End If

        ' Word problems are split at CR and drawn 30 units per line. The loop ends when the next
        ' task's lines would pass the bottom margin or no tasks remain.
        If Textaufgaben Then
            Do
                Text_in_Array(Druck(S_Zaehler, Druckzeile, 1))
                For i = 1 To Anz_Zeilen
                    e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                    y = y + 30
                Next i
                Druckzeile = Druckzeile + 1
            Loop While y + ZeilenHöhe * Anz_Zeilen <= e.MarginBounds.Bottom And Druckzeile <= Aufgabenzahl
        Else
            ' Each row draws tasks Druckzeile, +1 and +2 at 230-unit column steps, then moves 35
            ' down. The last row may read cells beyond Aufgabenzahl.
            Do
                Aufgab_a = Math.Round(ZeilenHöhe)
                e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, 1), MeinFont, Brushes.Black, Rand_links, y)
                Rand_links = Rand_links + 230
                e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 1, 1), MeinFont, Brushes.Black, Rand_links, y)
                Rand_links = Rand_links + 230
                e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 2, 1), MeinFont, Brushes.Black, Rand_links, y)
                Rand_links = x
                y = y + 35
                Druckzeile = Druckzeile + 3
                Rand_links = x
            Loop While y + Aufgab_a <= e.MarginBounds.Bottom And Druckzeile <= Aufgabenzahl
        End If
        e.Graphics.DrawString("Seite " & Seitenzahl, MeinFont, Brushes.Black, Rand_links + 300, Rand_unten + 30)

        ' Wenn mehrere Seiten zu drucken sind dann setzte hasmorepages auf true.
        If Druckzeile > Aufgabenzahl Then
            ' The last page resets Druckzeile and Seitenzahl, so the next preview or print starts
            ' again at task 1 on page 1.
            e.HasMorePages = False
            Druckzeile = 1
            Seitenzahl = 1
        Else
            e.HasMorePages = True
            Seitenzahl = Seitenzahl + 1
        End If
    End Sub


    ''' <summary>
    ''' Draws written calculations in columns: each task takes Anzahl_Dez + 3 text lines, for
    ''' example 5 lines when Anzahl_Dez is 2, read from Druck columns 1 onward.
    ''' </summary>
    Sub Drucken_AddSub_schriftlich(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Aufgabenzahl As Int16
        ' Lege die gewünschte Größe fest
        PD_Vorschau.Width = 600
        PD_Vorschau.Height = 800

        ' Kontrolliere die Position des Formulars
        PD_Vorschau.SetDesktopLocation(0, 0)
        Dim MeinFont As New Font("Courier New", 12)
        Dim MeinText As New Font("Courier New", 20)
        Dim ZeilenHöhe As Single = MeinFont.GetHeight(e.Graphics)
        Dim ZeilenHöhe_1 As Single = MeinText.GetHeight(e.Graphics)
        Dim Rand_links, Rand_unten, y, x As Single
        Rand_links = e.MarginBounds.Left - 40
        y = e.MarginBounds.Top
        Rand_unten = e.MarginBounds.Bottom
        If Zeitgrenze Then Aufgabenzahl = bearbeitet(S_Zaehler) Else Aufgabenzahl = Anzahl_Aufgaben
        x = Rand_links
        If Seitenzahl = 1 Then
            If Arbeitsblatt_drucken Then
                e.Graphics.DrawString(Drucktitel, MeinFont, Brushes.Black, Rand_links, y)
                y = y + 40
                Rand_links = e.MarginBounds.Left - 20
                x = Rand_links
            End If

            Text_in_Array(Ausdruck)
            For i = 1 To Anz_Zeilen
                e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                y = y + 20
            Next i
        End If
        Dim Aufgab_a As Int16
        Do
            If Arbeitsblatt_drucken Then
                ' Aufgab_a is the height used to decide whether another block of tasks still fits
                ' above the bottom margin.
                Aufgab_a = Math.Round((Anzahl_Dez + 2) * ZeilenHöhe_1)
                ' Worksheets use the larger 20-point font. Numbers shorter than 13 allow three
                ' columns 230 apart; longer numbers get two columns 350 apart and advance
                ' Druckzeile by 2 instead of 3.
                If Max_Zahlenlaenge < 13 Then
                    For ii = 1 To Anzahl_Dez + 3
                        Rand_links = x
                        e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, ii), MeinText, Brushes.Black, Rand_links, y)
                        Rand_links = Rand_links + 230
                        e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 1, ii), MeinText, Brushes.Black, Rand_links, y)
                        Rand_links = Rand_links + 230
                        e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 2, ii), MeinText, Brushes.Black, Rand_links, y)
                        y = y + ZeilenHöhe_1
                    Next
                    Druckzeile = Druckzeile + 3
                Else
                    For ii = 1 To Anzahl_Dez + 3
                        Rand_links = x
                        e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, ii), MeinText, Brushes.Black, Rand_links, y)
                        Rand_links = Rand_links + 350
                        e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 1, ii), MeinText, Brushes.Black, Rand_links, y)
                        y = y + ZeilenHöhe_1
                    Next
                    Druckzeile = Druckzeile + 2
                End If
            Else
                Aufgab_a = Math.Round((Anzahl_Dez + 2) * ZeilenHöhe)
                For ii = 1 To Anzahl_Dez + 3
                    Rand_links = x
                    e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, ii), MeinFont, Brushes.Black, Rand_links, y)
                    Rand_links = Rand_links + 230
                    e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 1, ii), MeinFont, Brushes.Black, Rand_links, y)
                    Rand_links = Rand_links + 230
                    e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 2, ii), MeinFont, Brushes.Black, Rand_links, y)
                    y = y + ZeilenHöhe
                Next
                Druckzeile = Druckzeile + 3
            End If

            ' One blank line separates each block of written tasks from the next.
            y = y + ZeilenHöhe
            Rand_links = x
        Loop While y + Aufgab_a <= e.MarginBounds.Bottom And Druckzeile <= Aufgabenzahl
        e.Graphics.DrawString("Seite " & Seitenzahl, MeinFont, Brushes.Black, Rand_links + 300, Rand_unten + 30)

        ' Wenn mehrere Seiten zu drucken sind dann setzte hasmorepages auf true.
        If Druckzeile > Aufgabenzahl Then
            e.HasMorePages = False
            Druckzeile = 1
            Seitenzahl = 1
        Else
            e.HasMorePages = True
            Seitenzahl = Seitenzahl + 1
        End If
    End Sub

    ''' <summary>
    ''' Same page flow as Drucken_AddSub, but with columns 235 apart, rows 40 apart and 35 units per
    ''' word-problem line.
    ''' </summary>
    Sub Drucken_1x1(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim Aufgabenzahl, Aufgab_a As Int16
        ' Lege die gewünschte Größe fest
        PD_Vorschau.Width = 600
        PD_Vorschau.Height = 800

        ' Kontrolliere die Position des Formulars
        PD_Vorschau.SetDesktopLocation(0, 0)
        Dim MeinFont As New Font("Courier New", 12)
        Dim ZeilenHöhe As Single = MeinFont.GetHeight(e.Graphics)
        Dim Rand_links, Rand_unten, y, x As Single

        Rand_links = e.MarginBounds.Left - 40
        y = e.MarginBounds.Top
        Rand_unten = e.MarginBounds.Bottom
        If Zeitgrenze Then Aufgabenzahl = bearbeitet(S_Zaehler) Else Aufgabenzahl = Anzahl_Aufgaben

        x = Rand_links
        If Seitenzahl = 1 Then
            If Arbeitsblatt_drucken Then
                e.Graphics.DrawString(Drucktitel, MeinFont, Brushes.Black, Rand_links, y)
                y = y + 40
                Rand_links = e.MarginBounds.Left - 20
                x = Rand_links
            End If

            Text_in_Array(Ausdruck)
            For i = 1 To Anz_Zeilen
                e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                y = y + 20

            Next i
        End If
        If Textaufgaben Then
            Do
                Text_in_Array(Druck(S_Zaehler, Druckzeile, 1))
                For i = 1 To Anz_Zeilen
                    e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                    y = y + 35
                Next i
                Druckzeile = Druckzeile + 1
            Loop While y + 35 * Anz_Zeilen <= e.MarginBounds.Bottom And Druckzeile <= Aufgabenzahl
        Else
            Do
                Aufgab_a = Math.Round(ZeilenHöhe)
                e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, 1), MeinFont, Brushes.Black, Rand_links, y)
                Rand_links = Rand_links + 235
                e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 1, 1), MeinFont, Brushes.Black, Rand_links, y)
                Rand_links = Rand_links + 235
                e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 2, 1), MeinFont, Brushes.Black, Rand_links, y)
                Rand_links = x
                y = y + 40
                Druckzeile = Druckzeile + 3
                Rand_links = x
            Loop While y + Aufgab_a <= e.MarginBounds.Bottom And Druckzeile <= Aufgabenzahl
        End If
        e.Graphics.DrawString("Seite " & Seitenzahl, MeinFont, Brushes.Black, Rand_links + 300, Rand_unten + 30)

        ' Wenn mehrere Seiten zu drucken sind dann setzte hasmorepages auf true.
        If Druckzeile > Aufgabenzahl Then
            e.HasMorePages = False
            Druckzeile = 1
            Seitenzahl = 1
        Else
            e.HasMorePages = True
            Seitenzahl = Seitenzahl + 1
        End If

    End Sub

    Sub Drucken_Bruch_1(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Aufgabenzahl As Int16
        ' Lege die gewünschte Größe fest
        PD_Vorschau.Width = 600
        PD_Vorschau.Height = 800

        ' Kontrolliere die Position des Formulars
        PD_Vorschau.SetDesktopLocation(0, 0)
        Dim MeinFont1 As New Font("Courier New", 12)
        Dim MeinFont As New Font("Courier New", 14)

        Dim ZeilenHöhe As Single = MeinFont.GetHeight(e.Graphics)
        Dim Rand_links, Rand_unten, y, x As Single
        Rand_links = e.MarginBounds.Left - 40
        y = e.MarginBounds.Top
        Rand_unten = e.MarginBounds.Bottom
        If Zeitgrenze Then Aufgabenzahl = bearbeitet(S_Zaehler) Else Aufgabenzahl = Anzahl_Aufgaben

        x = Rand_links
        If Seitenzahl = 1 Then
            If Arbeitsblatt_drucken Then
                e.Graphics.DrawString(Drucktitel, MeinFont1, Brushes.Black, Rand_links, y)
                y = y + 40
                Rand_links = e.MarginBounds.Left - 20
                x = Rand_links
            End If

            Text_in_Array(Ausdruck)
            For i = 1 To Anz_Zeilen
                e.Graphics.DrawString(DruckText(i), MeinFont1, Brushes.Black, Rand_links, y)
                y = y + 20
            Next i
        End If
        Do
            ' Rechenart below 41 gives three tasks per row; 41 and above give two wider columns
            ' and advance Druckzeile by 2.
            If Rechenart < 41 Then
                For ii = 1 To 3
                    e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, ii), MeinFont, Brushes.Black, Rand_links, y)
                    Rand_links = Rand_links + 230
                    e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 1, ii), MeinFont, Brushes.Black, Rand_links, y)
                    Rand_links = Rand_links + 230
                    e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 2, ii), MeinFont, Brushes.Black, Rand_links, y)
                    Rand_links = x
                    y = y + 13
                    Rand_links = x
                Next
                Druckzeile = Druckzeile + 3

            Else
                For ii = 1 To 3
                    e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, ii), MeinFont, Brushes.Black, Rand_links, y)
                    Rand_links = Rand_links + 350
                    e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 1, ii), MeinFont, Brushes.Black, Rand_links, y)
                    Rand_links = x
                    y = y + 13
                    Rand_links = x
                Next
                Druckzeile = Druckzeile + 2
            End If
            y = y + 30
        Loop While y + ZeilenHöhe <= e.MarginBounds.Bottom And Druckzeile <= Aufgabenzahl
        e.Graphics.DrawString("Seite " & Seitenzahl, MeinFont1, Brushes.Black, Rand_links + 300, Rand_unten + 30)

        ' Wenn mehrere Seiten zu drucken sind dann setzte hasmorepages auf true.
        If Druckzeile > Aufgabenzahl Then
            e.HasMorePages = False
            Druckzeile = 1
            Seitenzahl = 1
        Else
            e.HasMorePages = True
            Seitenzahl = Seitenzahl + 1
        End If

    End Sub
    ''' <summary>
    ''' Draws fraction tasks as three lines each, either one per row or two per row, chosen by the
    ''' menu check and the number of fractions per task.
    ''' </summary>
    Sub Drucken_Bruch_2(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Aufgabenzahl As Int16
        ' Lege die gewünschte Größe fest
        PD_Vorschau.Width = 600
        PD_Vorschau.Height = 800

        ' Kontrolliere die Position des Formulars
        PD_Vorschau.SetDesktopLocation(0, 0)
        Dim MeinFont As New Font("Courier New", 12)
        Dim ZeilenHöhe As Single = MeinFont.GetHeight(e.Graphics)
        Dim Rand_links, Rand_unten, y, x As Single
        Rand_links = e.MarginBounds.Left - 40
        Rand_unten = e.MarginBounds.Bottom
        y = e.MarginBounds.Top
        If Zeitgrenze Then Aufgabenzahl = bearbeitet(S_Zaehler) Else Aufgabenzahl = Anzahl_Aufgaben

        x = Rand_links
        If Seitenzahl = 1 Then
            If Arbeitsblatt_drucken Then
                e.Graphics.DrawString(Drucktitel, MeinFont, Brushes.Black, Rand_links, y)
                y = y + 40
                Rand_links = e.MarginBounds.Left - 20
                x = Rand_links
            End If

            Text_in_Array(Ausdruck)
            For i = 1 To Anz_Zeilen
                e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                y = y + 20
            Next i
        End If
        Dim MeinFont1 As New Font("Courier New", 14)
        Do
            ' The one-per-row menu option wins. Otherwise fewer than 4 fractions allow two columns
            ' 370 apart, while 4 or more stay at one per row.
            If AufgabenProZeile_1_ToolStripMenuItem1.Checked Then
                For ii = 1 To 3
                    e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, ii), MeinFont1, Brushes.Black, Rand_links, y)
                    y = y + 13
                Next
                Druckzeile = Druckzeile + 1
            Else
                If Anzahl_Brueche < 4 Then
                    For ii = 1 To 3
                        e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, ii), MeinFont1, Brushes.Black, Rand_links, y)
                        Rand_links = Rand_links + 370
                        e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile + 1, ii), MeinFont1, Brushes.Black, Rand_links, y)
                        Rand_links = x
                        y = y + 13
                    Next
                    Druckzeile = Druckzeile + 2
                Else
                    For ii = 1 To 3
                        e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, ii), MeinFont1, Brushes.Black, Rand_links, y)
                        y = y + 13
                    Next
                    Druckzeile = Druckzeile + 1
                End If
            End If
            y = y + 30
        Loop While y + ZeilenHöhe <= e.MarginBounds.Bottom And Druckzeile <= Aufgabenzahl
        e.Graphics.DrawString("Seite " & Seitenzahl, MeinFont1, Brushes.Black, Rand_links + 300, Rand_unten + 30)

        ' Wenn mehrere Seiten zu drucken sind dann setzte hasmorepages auf true.
        If Druckzeile > Aufgabenzahl Then
            e.HasMorePages = False
            Druckzeile = 1
            Seitenzahl = 1
        Else
            e.HasMorePages = True
            Seitenzahl = Seitenzahl + 1
        End If

    End Sub

    ''' <summary>
    ''' Draws percentage and interest tasks in Arial. Each Druck text is split at CR and drawn 23
    ''' units per line, followed by a 23-unit gap.
    ''' </summary>
    Sub Drucken_PZ(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Aufgabenzahl As Int16
        ' Lege die gewünschte Größe fest
        PD_Vorschau.Width = 600
        PD_Vorschau.Height = 800

        ' Kontrolliere die Position des Formulars
        PD_Vorschau.SetDesktopLocation(0, 0)
        Dim MeinFont As New Font("Arial", 12)
        Dim ZeilenHöhe As Single = MeinFont.GetHeight(e.Graphics)
        Dim Rand_links, Rand_unten, y, x As Single
        Rand_links = e.MarginBounds.Left - 40
        y = e.MarginBounds.Top
        Rand_unten = e.MarginBounds.Bottom
        If Zeitgrenze Then Aufgabenzahl = bearbeitet(S_Zaehler) Else Aufgabenzahl = Anzahl_Aufgaben

        x = Rand_links
        If Seitenzahl = 1 Then
            If Arbeitsblatt_drucken Then
                ' The title is drawn in Courier, and the font goes back to Arial for the header
                ' and tasks.
                MeinFont = New Font("Courier New", 12)
                e.Graphics.DrawString(Drucktitel, MeinFont, Brushes.Black, Rand_links, y)
                y = y + 40
                MeinFont = New Font("Arial", 12)
                Rand_links = e.MarginBounds.Left - 20
                x = Rand_links
            End If

            Text_in_Array(Ausdruck)
            For i = 1 To Anz_Zeilen
                e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                y = y + 20
            Next i

        End If
        ' The fit test uses the line count of the task just drawn as an estimate for the next one.
        Do
            Text_in_Array(Druck(S_Zaehler, Druckzeile, 1))
            For i = 1 To Anz_Zeilen
                e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                y = y + 23
            Next i
            y = y + 23
            Druckzeile = Druckzeile + 1
        Loop While y + ZeilenHöhe * Anz_Zeilen <= e.MarginBounds.Bottom And Druckzeile <= Aufgabenzahl
        e.Graphics.DrawString("Seite " & Seitenzahl, MeinFont, Brushes.Black, Rand_links + 300, Rand_unten + 30)

        ' Wenn mehrere Seiten zu drucken sind dann setzte hasmorepages auf true.
        If Druckzeile > Aufgabenzahl Then
            e.HasMorePages = False
            Druckzeile = 1
            Seitenzahl = 1
        Else
            e.HasMorePages = True
            Seitenzahl = Seitenzahl + 1
        End If
    End Sub


    ''' <summary>
    ''' Like Drucken_PZ, but the page starts 20 units above the top margin. The shifted left margin
    ''' also applies on page 1 outside worksheet mode.
    ''' </summary>
    Sub Drucken_QuGl(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Aufgabenzahl As Int16
        ' Lege die gewünschte Größe fest
        PD_Vorschau.Width = 600
        PD_Vorschau.Height = 800

        ' Kontrolliere die Position des Formulars
        PD_Vorschau.SetDesktopLocation(0, 0)
        Dim MeinFont As New Font("Arial", 12)
        Dim ZeilenHöhe As Single = MeinFont.GetHeight(e.Graphics)
        Dim Rand_links, Rand_unten, y, x As Single
        Rand_links = e.MarginBounds.Left - 40
        ' The first line is drawn 20 units above the top margin.
        y = e.MarginBounds.Top - 20
        Rand_unten = e.MarginBounds.Bottom
        If Zeitgrenze Then Aufgabenzahl = bearbeitet(S_Zaehler) Else Aufgabenzahl = Anzahl_Aufgaben

        x = Rand_links
        If Seitenzahl = 1 Then
            If Arbeitsblatt_drucken Then
                MeinFont = New Font("Courier New", 12)
                e.Graphics.DrawString(Drucktitel, MeinFont, Brushes.Black, Rand_links, y)
                y = y + 40
            End If
            ' Unlike the other routines, page 1 always moves the text 20 units right, not only
            ' after a title.
            Rand_links = e.MarginBounds.Left - 20
            x = Rand_links

            Text_in_Array(Ausdruck)
            For i = 1 To Anz_Zeilen
                e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                y = y + 20
            Next i
            ' On page 1 the tasks switch to 14-point Arial after the header; later pages keep the
            ' 12-point font chosen at the start. ZeilenHöhe stays measured from the 12-point font.
            MeinFont = New Font("Arial", 14)
        End If
        Do
            Text_in_Array(Druck(S_Zaehler, Druckzeile, 1))
            For i = 1 To Anz_Zeilen
                e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                y = y + 23
            Next i
            y = y + 23
            Druckzeile = Druckzeile + 1
        Loop While y + ZeilenHöhe * Anz_Zeilen <= e.MarginBounds.Bottom And Druckzeile <= Aufgabenzahl
        e.Graphics.DrawString("Seite " & Seitenzahl, MeinFont, Brushes.Black, Rand_links + 300, Rand_unten + 30)

        ' Wenn mehrere Seiten zu drucken sind dann setzte hasmorepages auf true.
        If Druckzeile > Aufgabenzahl Then
            e.HasMorePages = False
            Druckzeile = 1
            Seitenzahl = 1
        Else
            e.HasMorePages = True
            Seitenzahl = Seitenzahl + 1
        End If
    End Sub

    ''' <summary>
    ''' Draws each task as five lines from Druck columns 1 to 5, 13 units apart, one task per row
    ''' with 30 units between tasks.
    ''' </summary>
    Sub Drucken_L_Bruch(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Aufgabenzahl As Int16
        ' Lege die gewünschte Größe fest
        PD_Vorschau.Width = 600
        PD_Vorschau.Height = 800

        ' Kontrolliere die Position des Formulars
        PD_Vorschau.SetDesktopLocation(0, 0)
        Dim MeinFont As New Font("Courier New", 12)
        Dim ZeilenHöhe As Single = MeinFont.GetHeight(e.Graphics)
        Dim Rand_links, Rand_unten, y, x As Single
        Rand_links = e.MarginBounds.Left - 40
        Rand_unten = e.MarginBounds.Bottom
        y = e.MarginBounds.Top
        If Zeitgrenze Then Aufgabenzahl = bearbeitet(S_Zaehler) Else Aufgabenzahl = Anzahl_Aufgaben

        x = Rand_links
        If Seitenzahl = 1 Then
            If Arbeitsblatt_drucken Then
                e.Graphics.DrawString(Drucktitel, MeinFont, Brushes.Black, Rand_links, y)
                y = y + 40
                Rand_links = e.MarginBounds.Left - 20
                x = Rand_links
            End If

            Text_in_Array(Ausdruck)
            For i = 1 To Anz_Zeilen
                e.Graphics.DrawString(DruckText(i), MeinFont, Brushes.Black, Rand_links, y)
                y = y + 20
            Next i
        End If
        Do
            For ii = 1 To 5
                e.Graphics.DrawString(Druck(S_Zaehler, Druckzeile, ii), MeinFont, Brushes.Black, Rand_links, y)
                y = y + 13
            Next
            Druckzeile = Druckzeile + 1
            y = y + 30
        Loop While y + ZeilenHöhe <= e.MarginBounds.Bottom And Druckzeile <= Aufgabenzahl
        e.Graphics.DrawString("Seite " & Seitenzahl, MeinFont, Brushes.Black, Rand_links + 300, Rand_unten + 30)

        ' Wenn mehrere Seiten zu drucken sind dann setzte hasmorepages auf true.
        If Druckzeile > Aufgabenzahl Then
            e.HasMorePages = False
            Druckzeile = 1
            Seitenzahl = 1
        Else
            e.HasMorePages = True
            Seitenzahl = Seitenzahl + 1
        End If

    End Sub
    ''' <summary>
    ''' Names the print job after the mode and prints to a physical printer after the user confirms
    ''' the printer dialog.
    ''' </summary>
    Sub Datei_drucken()
        If Arbeitsblatt_drucken Then
            PD_Drucken.DocumentName = "Arbeitsblatt"
        Else
            PD_Drucken.DocumentName = "Auswertung"
        End If
        ' Printing only goes to a printer. PD_Drucken.Print runs only when the dialog returns OK.
        ' The preview shares PD_Drucken, so the printer's controller is set before the dialog.
        PD_Drucken.PrintController = New System.Drawing.Printing.StandardPrintController
        PD_Dialog.AllowPrintToFile = False
        If PD_Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PD_Drucken.Print()
        End If
    End Sub
    ''' <summary>
    ''' Forwards to the percentage and interest writer, which is the only save format this form
    ''' produces.
    ''' </summary>
    Sub Datei_sichern(ByVal P As String)
        Datei_sichern_PZ(P)
    End Sub

    ''' <summary>
    ''' Writes the same content as the printout as plain text with CRLF line ends: the optional
    ''' title, the header lines from Ausdruck, then each task's lines followed by a blank line.
    ''' </summary>
    Sub Datei_sichern_PZ(ByVal P As String)
        Dim Aufgabenzahl As Int16
        ' Saves the same number of tasks as the printout does.
        If Zeitgrenze Then Aufgabenzahl = bearbeitet(S_Zaehler) Else Aufgabenzahl = Anzahl_Aufgaben
        If Arbeitsblatt_drucken Then
            ' Only worksheet mode first creates or overwrites the file with the title. Otherwise
            ' all writes go through AppendAllText, which creates the file if absent and adds to it
            ' if present.
            System.IO.File.WriteAllText(P, Drucktitel & vbCrLf & vbCrLf)
        End If

        Text_in_Array(Ausdruck)
        ' The first header line is written with its own line end before the loop over the
        ' remaining lines.
        System.IO.File.AppendAllText(P, DruckText(1) & vbCrLf)
        For i = 2 To Anz_Zeilen
            System.IO.File.AppendAllText(P, DruckText(i))
            System.IO.File.AppendAllText(P, vbCrLf)
        Next i
        ' Each task text is split at CR, so only lines that end in CR reach the file.
        For k = 1 To Aufgabenzahl
            Text_in_Array(Druck(S_Zaehler, k, 1))
            For i = 1 To Anz_Zeilen
                System.IO.File.AppendAllText(P, DruckText(i))
                System.IO.File.AppendAllText(P, vbCrLf)
            Next i
            System.IO.File.AppendAllText(P, vbCrLf)
        Next k
        ' Shows the confirmation box; its button re-enables the form.
        gb_fertig.Visible = True
    End Sub
    ''' <summary>
    ''' Month abbreviations at indices 1 to 12, matching the two-digit month of DateString used in
    ''' the file name.
    ''' </summary>
    Sub Monatsnamen_festlegen()
        Monatsnamen(1) = "Jan"
        Monatsnamen(2) = "Feb"
        Monatsnamen(3) = "März"
        Monatsnamen(4) = "Apr"
        Monatsnamen(5) = "Mai"
        Monatsnamen(6) = "Juni"
        Monatsnamen(7) = "Juli"
        Monatsnamen(8) = "Aug"
        Monatsnamen(9) = "Sep"
        Monatsnamen(10) = "Okt"
        Monatsnamen(11) = "Nov"
        Monatsnamen(12) = "Dez"
    End Sub
    Private Sub bn_Neues_Spiel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles bn_Neues_Spiel.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
        End If
    End Sub

    ''' <summary>
    ''' Plays the clip at Pfad &amp; Pfadname in the background and starts the picture animation.
    ''' Timer1 stops it once Soundzeit milliseconds have passed.
    ''' </summary>
    Sub Sprechen()
        If Musik Then
            My.Computer.Audio.Play(Pfad & Pfadname, _
                          AudioPlayMode.Background)
            ' Restart times each clip from its own start, also when the previous one still runs.
            StopUhr.Restart()
            Timer1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Each tick shows the next talking picture, cycling from 1 to 8. The first tick after
    ''' Soundzeit milliseconds stops the timer, clears the picture and resets the stopwatch.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        pb_Hinweis.Image = Bilder(Bildzaehler)
        Bildzaehler = Bildzaehler + 1
        ' After Bilder(8), the count wraps back to 1, so index 0 is never shown.
        If Bildzaehler = 9 Then Bildzaehler = 1
        Verstrichene_Zeit = StopUhr.ElapsedMilliseconds
        If Verstrichene_Zeit > Soundzeit Then
            Timer1.Enabled = False
            pb_Hinweis.Image = Nothing
            StopUhr.Reset()
        End If
    End Sub

    ''' <summary>
    ''' Reads the five feedback texts from files named Auswertung_1 to Auswertung_5 into indices 1
    ''' to 5. Anfangswerte later replaces them with the menu's copies.
    ''' </summary>
    Sub Texte_laden()

        For i = 1 To 5
            Text_Auswertung(i) = System.IO.File.ReadAllText(Pfad & "\Texte\Auswertung_" & i & ".txt")
        Next i

    End Sub

    ''' <summary>
    ''' Loads the eight talking pictures into indices 1 to 8; Anfangswerte later replaces
    ''' Bilder(0..8) with the menu's copies.
    ''' </summary>
    Sub Bilder_laden()
        For i = 1 To 8
            Bilder(i) = Image.FromFile(Pfad & "/Bilder/sprechen_" & i & ".jpg")
        Next i
    End Sub

    ''' <summary>
    ''' Prints the solutions by swapping in the solution header and reading Druck row 2. Setting
    ''' S_Zaehler back to 1 and calling Auswertung_anzeigen rebuilds Ausdruck as the task header
    ''' afterwards.
    ''' </summary>
    Private Sub Loesungen_drucken()
        For j = 1 To Anz_Zeilen
            DruckText(j) = ""
        Next j
        Ausdruck = Ausdruck_Lsg
        S_Zaehler = 2
        Datei_drucken()
        S_Zaehler = 1
        ' Rebuilding is needed because Ausdruck still holds the solution header at this point.
        Auswertung_anzeigen()
    End Sub
    ''' <summary>
    ''' Asks for a target file while the exit buttons are disabled. Cancel re-enables the buttons
    ''' and the menu; a chosen file leaves that to bn_fertig_Click after saving.
    ''' </summary>
    Sub Datei_speichern()
        Knoepfe_weg()

        Using dlg As New SaveFileDialog
            dlg.RestoreDirectory = False
            dlg.FileName = Dateiname & ".txt"
            dlg.Filter = "Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"

            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Speicherort = dlg.FileName
            Else
                Knoepfe_sichtbar()
                MenuStrip1.Enabled = True
                Exit Sub
            End If
        End Using
        If Speicherort = "" Then
            Knoepfe_sichtbar()
        Else
            Datei_sichern(Speicherort)
        End If
    End Sub

    ''' <summary>
    ''' Closes the confirmation, clears the split lines, and gives the buttons and menu back after a
    ''' save.
    ''' </summary>
    Private Sub bn_fertig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_fertig.Click
        gb_fertig.Visible = False
        For i = 1 To 20
            DruckText(i) = ""
        Next i
        Knoepfe_sichtbar()
        MenuStrip1.Enabled = True
    End Sub

    ''' <summary>
    ''' Same swap as Loesungen_drucken, but it opens the preview instead of the printer dialog.
    ''' </summary>
    Sub Vorschau_Loesungen()
        For j = 1 To Anz_Zeilen
            DruckText(j) = ""
        Next j
        Ausdruck = Ausdruck_Lsg
        S_Zaehler = 2
        Vorschau()
        S_Zaehler = 1
        Auswertung_anzeigen()
    End Sub
    ''' <summary>
    ''' Re-enables the exit buttons; Weiter only while players remain.
    ''' </summary>
    Sub Knoepfe_sichtbar()
        bn_Abbrechen.Enabled = True
        bn_Weiter.Enabled = S_Zaehler < AZ_Spieler
        bn_Neues_Spiel.Enabled = True
    End Sub

    Sub Knoepfe_weg()
        bn_Abbrechen.Enabled = False
        bn_Neues_Spiel.Enabled = False
        bn_Weiter.Enabled = False
    End Sub

    ''' <summary>
    ''' The menu stays disabled until the save is confirmed or cancelled.
    ''' </summary>
    Private Sub DateiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateiToolStripMenuItem.Click
        MenuStrip1.Enabled = False
        Datei_speichern()
    End Sub

    Private Sub DruckerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckerToolStripMenuItem.Click
        Datei_drucken()
    End Sub

    ''' <summary>
    ''' Saves the solutions by the same swap of Ausdruck and S_Zaehler that the solution printout
    ''' uses, then restores both.
    ''' </summary>
    Private Sub DateiToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateiToolStripMenuItem1.Click
        MenuStrip1.Enabled = False

        For j = 1 To 20
            DruckText(j) = ""
        Next j
        Ausdruck = Ausdruck_Lsg
        S_Zaehler = 2
        ' The suggested file name for the solutions gets "_LSG" appended, for this save only.
        Dateiname = Dateiname & "_LSG"
        Datei_speichern()
        ' Restoring from Menue_PZ undoes the "_LSG" suffix, because in worksheet mode Dateiname
        ' was taken from there in Anfangswerte.
        Dateiname = Menue_PZ.Dateiname
        S_Zaehler = 1
        Auswertung_anzeigen()

    End Sub

    Private Sub DruckerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckerToolStripMenuItem1.Click
        Loesungen_drucken()
    End Sub
    Private Sub VorschauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VorschauToolStripMenuItem.Click
        Vorschau()
    End Sub
    Private Sub VorschauLoesungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VorschauLoesungenToolStripMenuItem.Click
        Vorschau_Loesungen()
    End Sub
    ''' <summary>
    ''' Switches the shared PrintDocument to preview output before opening the preview dialog.
    ''' Datei_drucken switches it back to the printer controller.
    ''' </summary>
    Private Sub Vorschau()
        PD_Drucken.PrintController = New System.Drawing.Printing.PreviewPrintController
        PD_Vorschau.ShowDialog()
    End Sub

    ''' <summary>
    ''' The two tasks-per-row items act as a pair with exactly one checked; Drucken_Bruch_2 reads
    ''' the one-per-row item.
    ''' </summary>
    Private Sub AufgabenProZeile_1_ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AufgabenProZeile_1_ToolStripMenuItem1.Click
        AufgabenProZeile_1_ToolStripMenuItem1.Checked = True
        AufgabenProZeile_2_ToolStripMenuItem1.Checked = False
    End Sub

    Private Sub AufgabenProZeile_2_ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AufgabenProZeile_2_ToolStripMenuItem1.Click
        AufgabenProZeile_1_ToolStripMenuItem1.Checked = False
        AufgabenProZeile_2_ToolStripMenuItem1.Checked = True
    End Sub
    ''' <summary>
    ''' Maps fraction exercise codes to their German descriptions; an unknown code returns an empty
    ''' string.
    ''' </summary>
    Function TeilaufgabenKette(ByVal Art As Int16) As String
        Dim Wert As String = ""

        Select Case Art
            Case 11
                Wert = "Umrechnung von unechten Brüche in gemischte Zahlen"
            Case 12
                Wert = "Umrechnung von gemischten Zahlen in unechte Brüche"
            Case 13
                Wert = "Umrechnung von gemischten Zahlen in unechte Brüche und umgekehrt"
            Case 21
                Wert = "Kürzen von Brüchen"
            Case 22
                Wert = "Erweitern von Brüchen"
            Case 23
                Wert = "Kürzen und Erweitern von Brüchen"
            Case 30
                Wert = "Kürzen von Brüchen bis zur Grunddarstellung"
            Case 41
                Wert = "Gemeiner Bruch, Dezimalzahl, Prozentsatz. Gesucht sind Dezimalzahl und Prozentsatz."
            Case 42
                Wert = "Gemeiner Bruch, Dezimalzahl, Prozentsatz. Gesucht sind Gemeiner Bruch und Prozentsatz."
            Case 43
                Wert = "Gemeiner Bruch, Dezimalzahl, Prozentsatz. Gesucht sind Dezimalzahl und Gemeiner Bruch."
            Case 44
                Wert = "Gemeiner Bruch, Dezimalzahl, Prozentsatz, vermischte Aufgaben"
        End Select
        Return Wert
    End Function

    ''' <summary>
    ''' Joins the names of the sought quantities Auswahl(1) to Auswahl(Ende) into one phrase. For
    ''' example, Ende 2 with codes 10 and 11 gives "Prozentwert, Grundwert".
    ''' </summary>
    Function TeilaufgabenKette_PZ(ByVal Art As Int16) As String
        Dim Wert As String = ""
        ' Codes 10, 11, 20, 21 and 22 add a comma when not last; codes 12 and 23 never add one.
        For i As Int16 = 1 To Ende
            Select Case Auswahl(i)
                Case 10
                    Wert = Wert & "Prozentwert"
                    If i < Ende Then
                        Wert = Wert & ", "
                    End If
                Case 11
                    Wert = Wert & "Grundwert"
                    If i < Ende Then
                        Wert = Wert & ", "
                    End If
                Case 12
                    Wert = Wert & "Prozentsatz"
                Case 20
                    Wert = Wert & "Zinsen"
                    If i < Ende Then
                        Wert = Wert & ", "
                    End If
                Case 21
                    Wert = Wert & "Kapital"
                    If i < Ende Then
                        Wert = Wert & ", "
                    End If
                Case 22
                    Wert = Wert & "Zinssatz"
                    If i < Ende Then
                        Wert = Wert & ", "
                    End If
                Case 23
                    Wert = Wert & "Zeit"

            End Select
        Next i
        Return Wert
    End Function

    ''' <summary>
    ''' Selects the help topic by state: timed round; worksheet before or after the title; untimed
    ''' round below or at least at Wertungsgrenze. It then opens the help window.
    ''' </summary>
    Private Sub HilfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem.Click
        If Zeitgrenze Then
            Lernspielhilfe.Hilfekennung = 32
        Else
            If Arbeitsblatt_drucken Then
                If gb_Titel_Arbeitsblatt.Visible Then
                    Lernspielhilfe.Hilfekennung = 33
                Else
                    Lernspielhilfe.Hilfekennung = 34
                End If

            Else
                If Anzahl_Aufgaben < Wertungsgrenze Then
                    Lernspielhilfe.Hilfekennung = 30
                Else
                    Lernspielhilfe.Hilfekennung = 31
                End If
            End If
        End If
        Lernspielhilfe.Show()

    End Sub
End Class
