Imports WindowsApplication1.My

''' <summary>Übungen zur Prozentrechnung (Rechenblatt_P) und die Aufgabenhilfe (Hilfe_PZ).</summary>
Public Class ProzentTests
    ''' <summary>Startet das Blatt; Einstellen läuft vor dem Start im Hauptfenster.</summary>
    Private Shared Function Blatt(Aufgaben As Integer, Figuren As Func(Of Menue_PZ, PictureBox()), Optional Einstellen As Action(Of Menue_PZ) = Nothing) As Rechenblatt_P
        ' Tests percentage practice on Rechenblatt_P: Blatt chooses players and the task count,
        ' optionally changes settings and starts the sheet, while Arten fixes which quantities are
        ' asked for. The tests then answer with Prozent_loesen, move on with bn_Naechste_A and
        ' check prompts, counters, the order of task types, the wording of text tasks, test-mode
        ' time, worksheet entries, help windows and leaving the sheet. Results are kept on the
        ' forms in MyProject.Forms, so assertions read both the sheet and Menue_PZ (geloest,
        ' Druck, Aufgabentexte).
        Dim m = Ui.Hauptfenster()
        Spieler_waehlen(m, Aufgaben, Figuren(m))
        ' Einstellen runs after the players are chosen but before the start, so whatever it
        ' changes applies from the first task on.
        If Einstellen IsNot Nothing Then Einstellen(m)
        Prozentrechnung_starten(m)
        Return MyProject.Forms.Rechenblatt_P
    End Function

    Private Shared Sub Arten(m As Menue_PZ, ParamArray Kaesten As CheckBox())
        m.GesuchteGrößeToolStripMenuItem.PerformClick()
        ' Every box not passed in is unchecked, so passing no boxes clears all three.
        For Each k In {m.CheckBox1, m.CheckBox2, m.CheckBox3}
            k.Checked = Kaesten.Contains(k)
        Next
        m.bn_Einstellung.PerformClick()
        m.rb_Start_nein.Checked = True
        m.bn_LSP_Start.PerformClick()
    End Sub

    <Fact>
    Sub Zahlenaufgaben_mit_zwei_Spielern_bis_zur_Auswertung()
        Ui.Run(Sub()
                   ' Two tasks for each of two players, so four tasks are asked in turn before the
                   ' evaluation.
                   Dim b = Blatt(2, Function(m) {m.pb_m_2, m.pb_w_3})
                   Assert.Equal({"Mr. Big", "Gripsy"}, {b.lb_Prof1.Text, b.lb_Prof2.Text})
                   ' Input that is not a number gives the Aufforderung_4 prompt and does not count
                   ' as an attempt.
                   Prozent_eingeben(b, "zwölf")
                   Assert.Equal(Texte("Aufforderung_4"), b.lb_Aufforderung.Text)
                   ' With the default three attempts, two wrong answers reveal bn_Loesung, and the
                   ' third ends the task with Aufforderung_5.
                   Prozent_loesen(b, False)
                   Prozent_loesen(b, False)
                   Assert.True(b.bn_Loesung.Visible)
                   Assert.StartsWith(Texte("Aufforderung_3"), b.lb_Aufforderung.Text)
                   Prozent_loesen(b, False)
                   Assert.StartsWith(Texte("Aufforderung_5"), b.lb_Aufforderung.Text)
                   Assert.True(b.bn_Naechste_A.Visible And Not b.bn_Loesung.Visible)
                   b.bn_Naechste_A.PerformClick()
                   ' After the next task S_Zaehler is 2, because the players take turns task by
                   ' task.
                   Assert.Equal(2S, b.S_Zaehler)
                   Prozent_loesen(b)
                   ' A correct answer shows "Richtig", the player's name and one of the ten texts
                   ' Kommentar_1 to Kommentar_10.
                   Dim Kommentare = Enumerable.Range(1, 10).Select(Function(i) "Richtig Gripsy" & Texte("Kommentar_" & i))
                   Assert.Contains(b.lb_Aufforderung.Text, Kommentare)
                   ' The turns are player 1 wrong, player 2 right, then two right answers, so the
                   ' counts end as 1 for player 1 and 2 for player 2.
                   For i = 1 To 2
                       b.bn_Naechste_A.PerformClick()
                       Prozent_loesen(b)
                   Next
                   b.bn_Naechste_A.PerformClick()
                   Assert.True(b.bn_Auswertung.Visible)
                   Assert.Equal({1S, 2S}, {MyProject.Forms.Menue_PZ.geloest(1), MyProject.Forms.Menue_PZ.geloest(2)})
                   b.bn_Auswertung.PerformClick()
                   Assert.True(MyProject.Forms.Auswertung.Visible And Not b.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Ein_Versuch_zeigt_gleich_die_Loesung()
        Ui.Run(Sub()
                   ' Clicking lb_LoesungsV switches to one attempt, so a single wrong answer ends
                   ' the task at once.
                   Dim b = Blatt(5, Function(m) {m.pb_m_2}, Sub(m) Klick(m.lb_LoesungsV))
                   Prozent_loesen(b, False)
                   Assert.True(b.bn_Naechste_A.Visible And Not b.bn_Loesung.Visible)
                   Assert.StartsWith(Texte("Aufforderung_5"), b.lb_Aufforderung.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Kopfrechnen_und_feste_Reihenfolge()
        Ui.Run(Sub()
                   Dim b = Blatt(12, Function(m) {m.pb_m_2}, Sub(m)
                                                                  Klick(m.lb_Kopfrechnen)
                                                                  Arten(m, m.CheckBox1, m.CheckBox2, m.CheckBox3)
                                                              End Sub)
                   Dim Folge As New List(Of Short)
                   For i = 1 To 6
                       ' RechenartTemp is the type of the current task; the test below shows that
                       ' CheckBox2 and CheckBox3 give types 11 and 12.
                       Folge.Add(Feld(Of Short)(b, "RechenartTemp"))
                       ' Kopfrechnen: Prozentsätze in Fünferschritten, Prozentwerte in Zehnerschritten.
                       Dim Satz = CDbl(If(Folge.Last() = 12, Feld(Of Double)(b, "Loesung1"), CDbl(b.tb_Prozentsatz.Text)))
                       Assert.Equal(0.0, Satz Mod 5)
                       Prozent_loesen(b)
                       ' Type 10 is left out of the multiple-of-ten check on tb_Prozentwert.
                       If Folge.Last() <> 10 Then Assert.Equal(0.0, CDbl(b.tb_Prozentwert.Text) Mod 10)
                       b.bn_Naechste_A.PerformClick()
                   Next
                   ' A fixed order with three types repeats every three tasks, so tasks 4 to 6
                   ' equal tasks 1 to 3, and all three types occur.
                   Assert.Equal(Folge.Skip(3), Folge.Take(3))
                   Assert.Equal(3, Folge.Distinct().Count())
               End Sub)
    End Sub

    <Fact>
    Sub Zufallswahl_zieht_nur_die_gewaehlten_Arten()
        Ui.Run(Sub()
                   Dim b = Blatt(30, Function(m) {m.pb_m_2}, Sub(m)
                                                                  Arten(m, m.CheckBox2, m.CheckBox3)
                                                                  m.GrundeinstellungenToolStripMenuItem.PerformClick()
                                                                  m.rb_zufall_ja.Checked = True
                                                                  m.bn_Grundeinstellungen_OK.PerformClick()
                                                              End Sub)
                   Dim Folge As New List(Of Short)
                   For i = 1 To 30
                       Folge.Add(Feld(Of Short)(b, "RechenartTemp"))
                       Prozent_loesen(b)
                       b.bn_Naechste_A.PerformClick()
                   Next
                   ' Only the two chosen types are ever drawn.
                   Assert.Equal({11S, 12S}, Folge.Distinct().OrderBy(Function(x) x))
                   ' Zufällig, nicht im Wechsel.
                   Assert.Contains(Enumerable.Range(1, 29), Function(i) Folge(i) = Folge(i - 1))
               End Sub)
    End Sub

    <Fact>
    Sub Textaufgaben_aller_Arten_werden_gestellt_und_geloest()
        Ui.Run(Sub()
                   Dim b = Blatt(60, Function(m) {m.pb_m_2}, Sub(m)
                                                                  Klick(m.lb_Textaufgaben)
                                                                  Arten(m, m.CheckBox1, m.CheckBox2, m.CheckBox3)
                                                              End Sub)
                   ' Text tasks use the question label and a single answer box instead of the
                   ' three value boxes.
                   Assert.True(b.lb_Aufgabe.Visible And b.tb_Antwort.Visible And Not b.tb_Grundwert.Visible)
                   For i = 1 To 60
                       Dim Aufgabe = b.lb_Aufgabe.Text
                       ' The placeholders gg, ps and pw must all be replaced by numbers in the
                       ' task text.
                       Assert.DoesNotContain("gg", Aufgabe) : Assert.DoesNotContain("ps", Aufgabe) : Assert.DoesNotContain("pw", Aufgabe)
                       Assert.Contains(b.lb_Benennung.Text, {"€", "kg", "m", "cm", "%"})
                       Prozent_loesen(b)
                       ' geloest(1) counts up by one per task, so it equals i after task i.
                       Assert.Equal(CShort(i), b.geloest(1))
                       b.bn_Naechste_A.PerformClick()
                   Next
               End Sub)
    End Sub

    ''' <summary>Die Regeln der Textaufgaben: "+", "-" und "MwSt" mit dem Satz am Ende.</summary>
    <Fact>
    Sub Textaufgaben_mit_Aufschlag_Abschlag_und_MwSt()
        Ui.Run(Sub()
                   Dim b = Blatt(10, Function(m) {m.pb_m_2}, Sub(m)
                                                                  Klick(m.lb_Textaufgaben)
                                                                  Arten(m, m.CheckBox1)
                                                              End Sub)
                   Dim h = MyProject.Forms.Menue_PZ
                   ' Stelle returns the numbers in a sentence in reading order, taken from its
                   ' space-separated words.
                   Dim Stelle = Function(Satz As String) Satz.Split(" "c).Where(Function(w) IsNumeric(w)).Select(Function(w) CDbl(w)).ToArray()
                   ' Each template starts with "1€", and a trailing "+", "-" or " 19" chooses the
                   ' rule; the last template has no marker and asks for the plain share.
                   For Each Fall In {"1€Preis gg € mit ps % Aufschlag, neuer Preis?+", "1€Preis gg € mit ps % Abschlag, neuer Preis?-", "1€Preis gg € und ps % MwSt, wie viel MwSt? 19", "1€Preis gg €, davon ps %?"}
                       For z = 1 To 10
                           ' The template is written over entries 1 to 10, so whichever index the
                           ' next task uses, it is built from this template.
                           h.Aufgabentexte(z, 0) = Fall
                       Next
                       ' The current task was built before the template was set, so it is solved
                       ' and the test moves on; the following task is the one checked.
                       Prozent_loesen(b)
                       b.bn_Naechste_A.PerformClick()
                       Dim Werte = Stelle(b.lb_Aufgabe.Text)
                       ' For example Preis 200 € with 10 % Aufschlag gives 200 × 110 / 100 = 220,
                       ' with Abschlag 200 × 90 / 100 = 180, and a plain share 200 × 10 / 100 =
                       ' 20.
                       Dim Faktor = If(Fall.EndsWith("+"), 100 + Werte(1), If(Fall.EndsWith("-"), 100 - Werte(1), Werte(1)))
                       ' For MwSt the rate in the text is always 19, whatever ps was drawn.
                       If Fall.Contains("MwSt") Then Assert.Equal(19.0, Werte(1))
                       Assert.InRange(Werte(0) * Faktor / 100 - Feld(Of Double)(b, "Loesung1"), -0.01, 0.01)
                       ' The marker at the end of the template must not show up in the displayed
                       ' question.
                       Assert.False(b.lb_Aufgabe.Text.EndsWith("+") Or b.lb_Aufgabe.Text.EndsWith("-") Or b.lb_Aufgabe.Text.EndsWith("19"))
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub Testmodus_scheidet_Spieler_nach_Ablauf_der_Zeit_aus()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Spieler_waehlen(m, 5, m.pb_m_2)
                   m.TestenToolStripMenuItem.PerformClick()
                   ' In test mode the start asks for the time first; here 1 minute.
                   Prozentrechnung_starten(m)
                   m.nd_Zeitwahl.Value = 1
                   m.bn_Zeitwahl.PerformClick()
                   Dim b = MyProject.Forms.Rechenblatt_P
                   ' Test mode shows the remaining time and hides the task help.
                   Assert.True(b.lb_Zeitanzeige.Visible And Not b.bn_Hilfe.Visible)
                   Prozent_loesen(b)
                   ' Zeit_pro_Spieler holds each player's remaining time; after one answer player
                   ' 1 has less than 60000 left.
                   Dim Rest = Feld(Of Double())(b, "Zeit_pro_Spieler")
                   Assert.True(Rest(1) < 60000)
                   ' Aufgabe 101: nur die ersten 100 Aufgaben kommen in den Druck.
                   b.A_Zaehler = 100
                   b.bn_Naechste_A.PerformClick()
                   Prozent_loesen(b)
                   ' Almost no time is left, so the next click ends player 1's turn with
                   ' Aufforderung_7.
                   Rest(1) = 300
                   b.bn_Naechste_A.PerformClick()
                   Assert.True(b.bn_Naechster_Spieler.Visible)
                   Assert.EndsWith(Texte("Aufforderung_7"), b.lb_Aufforderung.Text)
                   b.bn_Naechster_Spieler.PerformClick()
                   Assert.True(b.bn_Auswertung.Visible)
                   b.bn_Auswertung.PerformClick()
                   Dim a = MyProject.Forms.Auswertung
                   ' Two tasks were solved, so the evaluation reports 2 tasks in 1 minute.
                   Assert.Contains("in 1 Minute 2 Aufgaben gelöst", a.lb_Auswertung.Text)
                   Assert.Contains("Prozent einer sehr guten Leistung", a.lb_Auswertung.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Arbeitsblatt_nimmt_Aufgaben_auf_oder_ueberspringt_sie()
        Ui.Run(Sub()
                   Dim b = Blatt(2, Function(m) {m.pb_m_2}, Sub(m) m.AufgabenDruckenToolStripMenuItem.PerformClick())
                   ' In printing mode the answer box is disabled and already holds the solution
                   ' taken from Loesung1.
                   Assert.False(b.tb_Prozentwert.Enabled)
                   Assert.Equal(Feld(Of Double)(b, "Loesung1"), CDbl(b.tb_Prozentwert.Text))
                   ' bn_Naechste_A skips the task without counting it, while bn_Loesung takes it
                   ' onto the sheet and raises geloest(1) to 1.
                   b.bn_Naechste_A.PerformClick()
                   Assert.Equal(0S, b.geloest(1))
                   b.bn_Loesung.PerformClick()
                   Assert.Equal(1S, b.geloest(1))
                   Dim Aufgabe = b.tb_Grundwert.Text
                   b.bn_Loesung.PerformClick()
                   Dim h = MyProject.Forms.Menue_PZ
                   ' Druck(1, 2, 1) must hold the captured Grundwert text followed by an answer
                   ' blank, and Druck(2, 1, 1) a solution line.
                   Assert.Contains(Aufgabe, h.Druck(1, 2, 1))
                   Assert.Contains("____________", h.Druck(1, 2, 1))
                   Assert.Contains("Lösung: Prozentwert = ", h.Druck(2, 1, 1))
                   Assert.True(MyProject.Forms.Auswertung.gb_Titel_Arbeitsblatt.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Hilfe_zur_Aufgabe_und_Programmhilfe()
        Ui.Run(Sub()
                   ' Only CheckBox2, type 11, is chosen, so the task help opens on "Grundwert
                   ' gesucht".
                   Dim b = Blatt(5, Function(m) {m.pb_m_2}, Sub(m) Arten(m, m.CheckBox2))
                   b.bn_Hilfe.PerformClick()
                   Dim h = MyProject.Forms.Hilfe_PZ
                   Assert.True(h.Visible)
                   Assert.Equal("Prozentrechnung/Grundwert gesucht/Hilfe", h.Text)
                   Assert.NotNull(h.pb_hilfe.BackgroundImage)
                   ' bn_zurueck disposes of the help form.
                   h.bn_zurueck.PerformClick()
                   Assert.True(h.IsDisposed)
                   b.bn_Programmhilfe.PerformClick()
                   ' The program help opens on the page for the percentage exercises.
                   Assert.Equal("Übungen-Prozentrechnen", MyProject.Forms.Lernspielhilfe.cb_Inhalt.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Abbruch_fuehrt_zum_Hauptfenster()
        Ui.Run(Sub()
                   Dim b = Blatt(5, Function(m) {m.pb_m_2})
                   ' bn_Ende asks for confirmation and meanwhile disables the solution button;
                   ' without rb_ja, bn_Schluss returns to the sheet.
                   b.bn_Ende.PerformClick()
                   Assert.True(b.gb_Ende.Visible And Not b.bn_Loesung.Enabled)
                   b.bn_Schluss.PerformClick()
                   Assert.True(b.Visible And b.bn_Loesung.Enabled)
                   b.bn_Ende.PerformClick()
                   ' With rb_ja confirmed the sheet is disposed and the main window is shown
                   ' again.
                   b.rb_ja.Checked = True
                   b.bn_Schluss.PerformClick()
                   Assert.True(b.IsDisposed And MyProject.Forms.Menue_PZ.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Sprache_laesst_die_Figur_sprechen()
        Ui.Run(Sub()
                   ' Turning speech on starts Timer1, and the hint image appears within the wait.
                   Dim b = Blatt(2, Function(m) {m.pb_m_2}, Sub(m) Klick(m.lb_Musik))
                   Assert.True(b.Timer1.Enabled)
                   Ui.Warten(Function() b.pb_Hinweis.Image IsNot Nothing, 5)
                   Assert.NotNull(b.pb_Hinweis.Image)
                   ' Wrong input, three wrong answers, a right answer and the evaluation are run
                   ' through so that each prompt the figure speaks is reached.
                   Prozent_eingeben(b, "x")
                   Prozent_loesen(b, False) : Prozent_loesen(b, False) : Prozent_loesen(b, False)
                   b.bn_Naechste_A.PerformClick()
                   Prozent_loesen(b)
                   b.bn_Naechste_A.PerformClick()
                   b.bn_Auswertung.PerformClick()
                   Ui.Pause(300)
               End Sub)
    End Sub
End Class
