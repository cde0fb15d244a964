Imports WindowsApplication1.My

''' <summary>Die Aufgaben des Hauptfensters, wie ein Spieler sie auslöst.</summary>
Public Class MenueTests
    ''' <summary>
    ''' Drives the main window Menue_PZ the way a player would and checks what each action leaves
    ''' behind in labels, visible and enabled states and the form's public setting fields. Each test
    ''' gets its window from Ui.Hauptfenster inside Ui.Run, and most begin by choosing players, by
    ''' picture, by name through Namen_eingeben, or with Spieler_waehlen. The choice comes first
    ''' because the board game, the test mode and worksheet printing are allowed or refused
    ''' according to the number of players. The last test starts the built program under mono and
    ''' closes it through its menu using xdotool.
    ''' </summary>
    <Fact>
    Sub Spieler_per_Bild_waehlen_und_Abbruch()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   ' Picking a figure disables its picture so the same figure cannot be chosen
                   ' twice; Button1 then undoes the pick, which makes pb_m_1 clickable again.
                   Klick(m.pb_m_1)
                   Assert.False(m.pb_m_1.Enabled)
                   m.Button1.PerformClick()
                   Assert.True(m.pb_m_1.Enabled)
                   Assert.Equal("Schlaumaus", m.lb_m_1.Text)
                   ' The figures become players in click order: pb_m_2 is player 1 (Mr. Big) and
                   ' pb_w_3 is player 2 (Gripsy).
                   Klick(m.pb_m_2) : Klick(m.pb_w_3)
                   m.bn_Spielerzahl_Bild.PerformClick()
                   Assert.Equal("Es spielen jetzt:", m.lb_Wer_spielt.Text)
                   Assert.Equal("Mr. Big", m.lb_Spieler_1.Text)
                   Assert.Equal("Gripsy", m.lb_Spieler_2.Text)
                   ' Only as many player pictures are shown as figures were picked, here two of
                   ' them.
                   Assert.True(m.pb_Spieler_2.Visible And Not m.pb_Spieler_3.Visible)
                   ' With two players confirmed, the settings panel opens and the board game group
                   ' can be chosen.
                   Assert.True(m.gb_Grundeinstellungen.Visible)
                   Assert.True(m.gb_Brettspiel.Enabled)
               End Sub)
    End Sub

    ''' <summary>
    ''' Enters the players by name; the first character of each string is a gender code and the rest
    ''' is the name, so "mTom" enters "Tom" and then clicks pb_m, while any other first letter
    ''' clicks pb_w.
    ''' </summary>
    Private Sub Namen_eingeben(m As Menue_PZ, ParamArray Spieler As String())
        Klick(m.pb_direkt)
        ' The player count must be set before bn_Spielerzahl is pressed, because that button reads
        ' nd_Zaehler.
        m.nd_Zaehler.Value = Spieler.Length
        m.bn_Spielerzahl.PerformClick()
        For Each s In Spieler
            m.tb_SNamen.Text = s.Substring(1)
            m.bn_Spieler_ein.PerformClick()
            ' The name is confirmed first and the gender picture is clicked afterwards; the test
            ' below shows the pictures only appear once a name was accepted.
            Klick(If(s(0) = "m"c, m.pb_m, m.pb_w))
        Next
    End Sub

    <Fact>
    Sub Spieler_per_Namen_eingeben()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Klick(m.pb_direkt)
                   m.nd_Zaehler.Value = 2
                   m.bn_Spielerzahl.PerformClick()
                   ' An empty name is not accepted, so the gender pictures stay hidden.
                   m.tb_SNamen.Text = ""
                   m.bn_Spieler_ein.PerformClick()
                   Assert.False(m.pb_m.Visible)
                   m.tb_SNamen.Text = "anna"
                   m.bn_Spieler_ein.PerformClick()
                   Assert.True(m.pb_w.Visible)
                   Klick(m.pb_w)
                   m.tb_SNamen.Text = "ben"
                   m.bn_Spieler_ein.PerformClick()
                   Klick(m.pb_m)
                   ' Entered names come back capitalised: "anna" becomes "Anna".
                   Assert.Equal("Anna", m.lb_Spieler_1.Text)
                   Assert.Equal("Ben", m.lb_Spieler_2.Text)
                   Assert.Equal("Es spielen jetzt:", m.lb_Wer_spielt.Text)
                   ' Spielerliste(i, 1) holds the gender letter of player i in the order of entry.
                   Assert.Equal({"w", "m"}, {m.Spielerliste(1, 1), m.Spielerliste(2, 1)})
                   ' Wie bei der Wahl per Bild ist das Würfelspiel für zwei Spieler wählbar.
                   Assert.True(m.gb_Grundeinstellungen.Visible And m.gb_Brettspiel.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub Ein_Spieler_per_Namen_schaltet_das_Wuerfelspiel_ab()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   ' Two players by picture, so switching the board game on is allowed.
                   Spieler_waehlen(m, 5, m.pb_m_2, m.pb_w_3)
                   Klick(m.lb_Wuerfelspiel)
                   Assert.True(m.Brettspiel)
                   ' Choosing players again with a single named player must switch the board game
                   ' off that was on before.
                   m.SpielerToolStripMenuItem1.PerformClick()
                   Namen_eingeben(m, "mTom")
                   Assert.False(m.Brettspiel)
                   Assert.False(m.gb_Brettspiel.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub Grundeinstellungen_uebernehmen_und_abbrechen()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Klick(m.pb_m_2) : Klick(m.pb_w_3)
                   m.bn_Spielerzahl_Bild.PerformClick()
                   ' Every option is set away from its default before confirming, so each
                   ' assertion below can tell whether the value was taken over.
                   m.rb_Kopfrechnen_ja.Checked = True : m.rb_Textaufgaben_ja.Checked = True
                   m.rb_Zinsjahr_365.Checked = True : m.rb_1_Versuch.Checked = True
                   m.rb_Sprache_ja.Checked = True : m.rb_zufall_ja.Checked = True
                   m.rb_Brettspiel_ja.Checked = True : m.nd_Aufgabenzahl.Value = 7
                   m.bn_Grundeinstellungen_OK.PerformClick()
                   Assert.False(m.gb_Grundeinstellungen.Visible)
                   Assert.True(m.Kopfrechnen And m.Textaufgaben And m.Musik And m.Zufallswahl And m.Brettspiel)
                   ' One solving attempt (rb_1_Versuch) means tasks are not repeated, so the flag
                   ' is False.
                   Assert.False(m.Aufgaben_wiederholen)
                   Assert.Equal(365S, m.Tage_Zinsjahr)
                   Assert.Equal(7S, m.Anzahl_Aufgaben)
                   Assert.Equal({"Kopfrechnen", "Textaufgaben: ja", "Zinsjahr: 365 Tage", "Lösungsversuche: 1", "Sprache: ein", "Aufgabenzahl: 7"},
                                {m.lb_Kopfrechnen.Text, m.lb_Textaufgaben.Text, m.lb_Zinsjahr.Text, m.lb_LoesungsV.Text, m.lb_Musik.Text, m.lb_AZahl.Text})
                   ' Clicking the task-count label reopens the settings, and aborting then resets
                   ' everything to the defaults instead of going back to the values confirmed
                   ' above: every flag is False, the interest year is 360 days, there are 10 tasks
                   ' and 3 attempts.
                   Klick(m.lb_AZahl)
                   m.bn_Abbruch_Einst.PerformClick()
                   Assert.False(m.Kopfrechnen Or m.Textaufgaben Or m.Musik Or m.Zufallswahl Or m.Brettspiel)
                   Assert.Equal(360S, m.Tage_Zinsjahr)
                   Assert.Equal("Aufgabenzahl: 10", m.lb_AZahl.Text)
                   Assert.True(m.rb_3_Versuche.Checked And m.LernspielToolStripMenuItem1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub Statusfelder_schalten_um()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Spieler_waehlen(m, 5, m.pb_m_2)
                   ' Each status label is a toggle: one click flips the setting and selects the
                   ' matching radio button, as the five assertions below check.
                   Klick(m.lb_Kopfrechnen) : Klick(m.lb_Zinsjahr) : Klick(m.lb_LoesungsV)
                   Klick(m.lb_Musik) : Klick(m.lb_Textaufgaben)
                   Assert.True(m.Kopfrechnen And m.rb_Kopfrechnen_ja.Checked)
                   Assert.True(m.Tage_Zinsjahr = 365 And m.rb_Zinsjahr_365.Checked)
                   Assert.True(Not m.Aufgaben_wiederholen And m.rb_1_Versuch.Checked)
                   Assert.True(m.Musik And m.rb_Sprache_ja.Checked)
                   Assert.True(m.Textaufgaben And m.rb_Textaufgaben_ja.Checked)
                   ' A second click flips the interest year and the attempts back to 360 days and
                   ' 3 attempts.
                   Klick(m.lb_Zinsjahr) : Klick(m.lb_LoesungsV)
                   Assert.Equal("Zinsjahr: 360 Tage", m.lb_Zinsjahr.Text)
                   Assert.Equal("Lösungsversuche: 3", m.lb_LoesungsV.Text)
                   ' Ein Spieler: kein Würfelspiel.
                   Assert.NotNull(Ui.Meldung(Sub() Klick(m.lb_Wuerfelspiel)))
                   ' With a single player the refused board game stays off.
                   Assert.False(m.Brettspiel)
                   ' Testmodus: keine Sprache.
                   Klick(m.lb_Musik)
                   m.TestenToolStripMenuItem.PerformClick()
                   Assert.NotNull(Ui.Meldung(Sub() Klick(m.lb_Musik)))
                   Assert.False(m.Musik)
               End Sub)
    End Sub

    <Fact>
    Sub Level_einstellen()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Spieler_waehlen(m, 5, m.pb_m_2)
                   m.LevelEinstellenToolStripMenuItem.PerformClick()
                   Assert.True(m.gb_Level.Visible)
                   ' Level 12 is expected to give 2.4 possible tasks per minute, compared to six
                   ' decimal places.
                   m.nd_Level.Value = 12
                   m.bn_Level.PerformClick()
                   Assert.Equal(2.4, m.moegl_Aufgaben_Minute, 6)
               End Sub)
    End Sub

    <Fact>
    Sub Testmodus_fragt_nach_der_Zeit()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Klick(m.pb_m_2) : Klick(m.pb_w_3)
                   m.bn_Spielerzahl_Bild.PerformClick()
                   ' The board game is switched on first so that entering test mode is refused.
                   m.rb_Brettspiel_ja.Checked = True
                   m.bn_Grundeinstellungen_OK.PerformClick()
                   Assert.NotNull(Ui.Meldung(Sub() m.TestenToolStripMenuItem.PerformClick()))
                   Assert.False(m.Zeitgrenze)
                   ' Switching the board game off allows test mode: the menu item then reads
                   ' "Testmodus", the time limit is set and the board game group is disabled.
                   Klick(m.lb_Wuerfelspiel)
                   m.TestenToolStripMenuItem.PerformClick()
                   Assert.Equal("Testmodus", m.TestenToolStripMenuItem.Text)
                   Assert.True(m.Zeitgrenze And Not m.gb_Brettspiel.Enabled)
                   ' GesuchteGrößeToolStripMenuItem leads to percentage practice; in test mode the
                   ' time group is shown before the worksheet opens.
                   m.GesuchteGrößeToolStripMenuItem.PerformClick()
                   m.bn_Einstellung.PerformClick()
                   m.bn_LSP_Start.PerformClick()
                   Assert.True(m.gb_Zeit.Visible)
                   ' The chosen 3 minutes are stored in Zeit, and only then does Rechenblatt_P
                   ' appear, named "Prozentrechnung".
                   m.nd_Zeitwahl.Value = 3
                   m.bn_Zeitwahl.PerformClick()
                   Assert.Equal(3S, m.Zeit)
                   Assert.True(MyProject.Forms.Rechenblatt_P.Visible)
                   Assert.Equal("Prozentrechnung", m.Dateiname)
               End Sub)
    End Sub

    <Fact>
    Sub Arbeitsblatt_nur_fuer_einen_Spieler()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Spieler_waehlen(m, 5, m.pb_m_2, m.pb_w_3)
                   ' With two players, printing a worksheet is refused and the flag stays off.
                   Assert.NotNull(Ui.Meldung(Sub() m.AufgabenDruckenToolStripMenuItem.PerformClick()))
                   Assert.False(m.Arbeitsblatt_drucken)
                   ' Choosing players again with the single figure pb_w_1 makes printing allowed.
                   m.SpielerToolStripMenuItem1.PerformClick()
                   Klick(m.pb_w_1)
                   m.bn_Spielerzahl_Bild.PerformClick()
                   m.AufgabenDruckenToolStripMenuItem.PerformClick()
                   Assert.True(m.Arbeitsblatt_drucken And m.AufgabenDruckenToolStripMenuItem.Checked And m.lb_Datei.Visible)
                   ' Beim Start über die Startfrage bekommt das Arbeitsblatt seinen Namen.
                   m.GesuchteGrößeToolStripMenuItem1.PerformClick()
                   ' Starting through the menu item ending in 1 leads to interest practice, and
                   ' the worksheet takes its name "Zinsrechnung".
                   m.bn_Einstellung.PerformClick()
                   m.bn_LSP_Start.PerformClick()
                   Assert.Equal("Zinsrechnung", m.Dateiname)
                   ' The interest sheet is closed so that the second menu click reaches the main
                   ' window and switches printing off again.
                   MyProject.Forms.Rechenblatt_Z.Close()
                   m.AufgabenDruckenToolStripMenuItem.PerformClick()
                   Assert.False(m.Arbeitsblatt_drucken Or m.lb_Datei.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Info_zeigt_die_Texte_und_schliesst_per_Klick()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Spieler_waehlen(m, 5, m.pb_m_2)
                   ' While an info text is shown the menu strip is disabled; clicking the label
                   ' hides it and enables the menu again.
                   m.ÜberDasLernspielToolStripMenuItem.PerformClick()
                   Assert.True(m.lb_Info1.Visible And Not m.MenuStrip1.Enabled)
                   Assert.Equal(Texte("PZ_Info_1"), m.lb_Info1.Text)
                   Klick(m.lb_Info1)
                   Assert.True(Not m.lb_Info1.Visible And m.MenuStrip1.Enabled)
                   m.WeitereProdukteToolStripMenuItem.PerformClick()
                   Assert.Equal(Texte("PZ_Info_2"), m.lb_Info2.Text)
                   Klick(m.lb_Info2)
                   Assert.False(m.lb_Info2.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Programmhilfe_blaettert_im_Kreis()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Spieler_waehlen(m, 5, m.pb_m_2)
                   m.HilfeToolStripMenuItem.PerformClick()
                   Dim h = MyProject.Forms.Lernspielhilfe
                   Assert.True(h.Visible)
                   ' Help opens on the page "Lernspiel-Prozent-Zins".
                   Assert.Equal("Lernspiel-Prozent-Zins", h.cb_Inhalt.Text)
                   ' From the first entry, going back wraps to the last one, "Würfelspiel
                   ' Spielverlauf", and going forward from there wraps to the first,
                   ' "Startfenster".
                   h.cb_Inhalt.SelectedIndex = 0
                   h.bn_zurueck.PerformClick()
                   Assert.Equal("Würfelspiel Spielverlauf", h.cb_Inhalt.Text)
                   h.bn_vor.PerformClick()
                   Assert.Equal("Startfenster", h.cb_Inhalt.Text)
                   Assert.NotNull(h.pb_Hilfe.Image)
                   ' bn_Ende disposes of the help form rather than only hiding it.
                   h.bn_Ende.PerformClick()
                   Assert.True(h.IsDisposed)
               End Sub)
    End Sub

    ''' <summary>Startet das Programm und klickt im Menü auf "Beenden" (mit xdotool).</summary>
    <Fact>
    Sub Beenden_schliesst_das_Programm()
        ' Alles auf dem Fenster-Thread: so öffnet kein anderer Test ein Hauptfenster, das xdotool treffen könnte.
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   ' Bounds is relative to the menu strip, so the centre of the close item goes
                   ' through MenuStrip1.PointToScreen and then has the window's Left and Top
                   ' subtracted; the result is a position inside the window that can be used on
                   ' the window of the separately started program.
                   Dim Feld = m.BeendenToolStripMenuItem1.Bounds
                   Dim Schirm = m.MenuStrip1.PointToScreen(New Drawing.Point(Feld.X + Feld.Width \ 2, Feld.Y + Feld.Height \ 2))
                   Dim Stelle = New Drawing.Point(Schirm.X - m.Left, Schirm.Y - m.Top)
                   Ui.Neustart()
                   ' Window ids that already carry the title are recorded so that only windows of
                   ' the new process are clicked (Except below).
                   Dim Vorher = Befehl("xdotool", "search --name ""Prozent- und Zinsrechnung""").Split(ChrW(10))
                   ' The built executable is started under mono from the test output folder; the
                   ' path is quoted so that spaces in it survive.
                   Dim Programm = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe") & """") With {.UseShellExecute = False})
                   Try
                       ' Klickt, bis das Programm endet: das Fenster kann beim Start noch einmal neu entstehen.
                       Dim Uhr = Stopwatch.StartNew()
                       ' Each round waits up to 1.5 seconds for the program to exit, and the loop
                       ' gives up after 40 seconds.
                       Do Until Programm.WaitForExit(1500) OrElse Uhr.Elapsed.TotalSeconds > 40
                           For Each Fenster In Befehl("xdotool", "search --name ""Prozent- und Zinsrechnung""").Split(ChrW(10)).Except(Vorher)
                               ' The window is raised and the pointer first moves to 1,1 and then
                               ' to the close item before clicking, with short pauses between the
                               ' steps.
                               Befehl("xdotool", $"windowraise {Fenster} mousemove --window {Fenster} 1 1 sleep 0.2 mousemove --window {Fenster} {Stelle.X} {Stelle.Y} sleep 0.2 click 1")
                           Next
                       Loop
                       Assert.True(Programm.HasExited)
                       ' Exit code 0 means the program ended through the close item and not
                       ' through the kill below.
                       Assert.Equal(0, Programm.ExitCode)
                   Finally
                       ' If the program is still running when an assertion fails, it is killed so
                       ' that no window stays open.
                       If Not Programm.HasExited Then Programm.Kill()
                   End Try
               End Sub)
    End Sub
End Class
