Imports WindowsApplication1.My

''' <summary>Die Auswertung am Ende der Übungen und das Drucken (Vorschau, Drucker, Datei).</summary>
Public Class AuswertungTests
    ''' <summary>Spielt alle Aufgaben mit einem Lösungsversuch; Richtig(Spieler, Aufgabe) entscheidet.</summary>
    Private Shared Function Auswertung_nach(Aufgaben As Integer, Figuren As Func(Of Menue_PZ, PictureBox()), Richtig As Func(Of Integer, Integer, Boolean), Optional Einstellen As Action(Of Menue_PZ) = Nothing) As Auswertung
        ' Builds the evaluation by really playing a game: it chooses the players, clicks the
        ' attempts label and applies any extra setting, then starts percentage calculation and
        ' answers every task right or wrong as Richtig decides. It ends by opening the evaluation
        ' form.
        Dim m = Ui.Hauptfenster()
        Spieler_waehlen(m, Aufgaben, Figuren(m))
        ' This click comes before Einstellen, so a setting a test adds, such as text problems, is
        ' applied on top of it.
        Klick(m.lb_LoesungsV)
        If Einstellen IsNot Nothing Then Einstellen(m)
        Prozentrechnung_starten(m)
        Dim b = MyProject.Forms.Rechenblatt_P
        ' The loop has no count of its own. It ends only when the sheet shows bn_Auswertung, so
        ' the number of rounds follows from the sheet, not from Aufgaben.
        Do Until b.bn_Auswertung.Visible
            ' Richtig gets the player and task counters as they stand before the answer is given.
            ' In the first test, s = 1 Or n <= 3 makes player 1 right every time and player 2
            ' right on tasks 1 to 3 of 5, which is the 60 percent asserted there.
            Prozent_loesen(b, Richtig(b.S_Zaehler, b.A_Zaehler))
            b.bn_Naechste_A.PerformClick()
        Loop
        b.bn_Auswertung.PerformClick()
        Return MyProject.Forms.Auswertung
    End Function

    ''' <summary>
    ''' Makes a worksheet instead of a game: one player, the print-tasks menu item switched on, and
    ''' bn_Loesung clicked once per task to step through them.
    ''' </summary>
    Private Shared Function Arbeitsblatt(Optional Aufgaben As Integer = 3) As Auswertung
        Dim m = Ui.Hauptfenster()
        Spieler_waehlen(m, Aufgaben, m.pb_m_2)
        m.AufgabenDruckenToolStripMenuItem.PerformClick()
        Prozentrechnung_starten(m)
        Dim b = MyProject.Forms.Rechenblatt_P
        For i = 1 To Aufgaben : b.bn_Loesung.PerformClick() : Next
        Return MyProject.Forms.Auswertung
    End Function

    <Fact>
    Sub Bewertung_fuer_jeden_Spieler_mit_Lob()
        Ui.Run(Sub()
                   ' Two players with five tasks each. Mr. Big answers all five correctly, which
                   ' is 100 percent. Gripsy answers 3 of 5 correctly, which is 60 percent.
                   Dim a = Auswertung_nach(5, Function(m) {m.pb_m_2, m.pb_w_3}, Function(s, n) s = 1 Or n <= 3)
                   Assert.StartsWith("Lieber Mr. Big,", a.lb_Auswertung.Text)
                   Assert.EndsWith("das sind 100 Prozent.", a.lb_Auswertung.Text)
                   Assert.Equal(Texte("Auswertung_2"), a.lb_Note.Text)
                   Assert.True(a.bn_Weiter.Enabled)
                   ' Weiter leads to a praise screen for the current player first. The next
                   ' player's result only appears after a click on the praise picture.
                   a.bn_Weiter.PerformClick()
                   Assert.True(a.pb_Lob_bn.Visible And Not a.bn_Weiter.Visible)
                   Assert.StartsWith("Gratuliere, lieber Mr. Big", a.lb_Note.Text)
                   Klick(a.pb_Lob_bn)
                   Assert.StartsWith("Liebe Gripsy,", a.lb_Auswertung.Text)
                   Assert.EndsWith("das sind 60 Prozent.", a.lb_Auswertung.Text)
                   Assert.Equal(Texte("Auswertung_4"), a.lb_Note.Text)
                   ' Gripsy is the last player, so Weiter stays disabled and only a new game is
                   ' offered.
                   Assert.False(a.bn_Weiter.Enabled)
                   Assert.True(a.bn_Neues_Spiel.Visible)
               End Sub)
    End Sub

    ''' <summary>Unter fünf Aufgaben gibt es keine Note; Textaufgaben heißen auch so.</summary>
    <Fact>
    Sub Zu_wenige_Textaufgaben_werden_nicht_bewertet()
        Ui.Run(Sub()
                   ' Four tasks, all answered correctly, in text-problem mode. That is below the
                   ' five-task minimum, so a hint is shown instead of a grade.
                   Dim a = Auswertung_nach(4, Function(m) {m.pb_m_2}, Function(s, n) True, Sub(m) Klick(m.lb_Textaufgaben))
                   Assert.EndsWith("weniger als 5 Textaufgaben bearbeitet.", a.lb_Auswertung.Text)
                   Assert.Equal(Texte("Auswertung_1") & vbCr & "(5 Aufgaben)!", a.lb_Note.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Neues_Spiel_behaelt_Spieler_und_Einstellungen()
        Ui.Run(Sub()
                   Dim a = Auswertung_nach(5, Function(m) {m.pb_m_2}, Function(s, n) n = 1)
                   Dim b = MyProject.Forms.Rechenblatt_P
                   Dim h = MyProject.Forms.Menue_PZ
                   a.bn_Neues_Spiel.PerformClick()
                   ' A new game disposes both the evaluation and the calculation sheet. It keeps
                   ' the same menu instance, with its player name and attempts setting.
                   Assert.True(a.IsDisposed And b.IsDisposed)
                   Assert.True(h.Visible)
                   Assert.Same(h, MyProject.Forms.Menue_PZ)
                   Assert.Equal("Mr. Big", h.lb_Spieler_1.Text)
                   Assert.Equal("Lösungsversuche: 1", h.lb_LoesungsV.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Titel_des_Arbeitsblatts_gibt_das_Drucken_frei()
        Ui.Run(Sub()
                   Dim a = Arbeitsblatt()
                   ' Until a title is confirmed, preview, printing and Weiter are all disabled.
                   Assert.False(a.VorschauToolStripMenuItem.Enabled Or a.DruckenToolStripMenuItem.Enabled Or a.bn_Weiter.Enabled)
                   ' Main placement means the help item is shown in the strip itself, not in its
                   ' overflow menu.
                   Assert.Equal(ToolStripItemPlacement.Main, a.HilfeToolStripMenuItem.Placement)
                   a.HilfeToolStripMenuItem.PerformClick()
                   Assert.Equal("Arbeitsblatt drucken-Titel", MyProject.Forms.Lernspielhilfe.cb_Inhalt.Text)
                   a.tb_Titel_Arbeitsblatt.Text = "Klasse 7b"
                   ' Confirming the title hides its group box and enables all three print actions.
                   a.bn_Titel_Arbeitsblatt.PerformClick()
                   Assert.False(a.gb_Titel_Arbeitsblatt.Visible)
                   Assert.True(a.VorschauToolStripMenuItem.Enabled And a.DruckenToolStripMenuItem.Enabled And a.DruckenLoesungenToolStripMenuItem.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub Vorschau_der_Aufgaben_und_der_Loesungen()
        Ui.Run(Sub()
                   Dim a = Arbeitsblatt()
                   a.bn_Titel_Arbeitsblatt.PerformClick()
                   Dim Saetze As New List(Of Short)
                   ' S_Zaehler is read by reflection on every printed page. The tasks preview
                   ' records 1 and the solutions preview records 2, so the counter tells the two
                   ' sheets apart while they print.
                   AddHandler a.PD_Drucken.PrintPage, Sub(s, e) Saetze.Add(Feld(Of Short)(a, "S_Zaehler"))
                   Assert.True(Vorschau_Seiten(Sub() a.VorschauToolStripMenuItem.PerformClick()) > 0)
                   ' A single entry means the three tasks fit on one page.
                   Assert.Equal({1S}, Saetze)
                   Assert.Contains("Bearbeite bitte folgende Aufgaben:", Feld(Of String)(a, "Ausdruck"))
                   Saetze.Clear()
                   Assert.True(Vorschau_Seiten(Sub() a.VorschauLoesungenToolStripMenuItem.PerformClick()) > 0)
                   Assert.Equal({2S}, Saetze)
               End Sub)
    End Sub

    ''' <summary>
    ''' Vorschau und Drucker teilen ein Dokument: erst Vorschau, dann Druck, und umgekehrt.
    ''' Gedruckt stehen alle zehn Aufgaben in ganzen Zeilen auf zwei Seiten.
    ''' </summary>
    <Fact>
    Sub Druck_auf_den_Drucker()
        Ui.Run(Sub()
                   Dim a = Arbeitsblatt(10)
                   a.tb_Titel_Arbeitsblatt.Text = "Klasse 7b"
                   a.bn_Titel_Arbeitsblatt.PerformClick()
                   ' Previewing first and printing afterwards checks that the shared document can
                   ' be printed again after a preview.
                   Assert.True(Vorschau_Seiten(Sub() a.VorschauToolStripMenuItem.PerformClick()) > 0)
                   Dim Aufgaben = PDF_Text(Drucken(Sub() a.DruckerToolStripMenuItem.PerformClick()))
                   Assert.Contains("Klasse 7b", Aufgaben)
                   Assert.Contains("Bearbeite bitte folgende Aufgaben:", Aufgaben)
                   Assert.Contains("Lösung: Prozentwert = ____________", Aufgaben)
                   Dim Loesungen = PDF_Text(Drucken(Sub() a.DruckerToolStripMenuItem1.PerformClick()))
                   For Each Blatt In {Aufgaben, Loesungen}
                       ' With Multiline, $ matches at each line end, so 10 matches mean each task
                       ' stands on one whole line in the extracted text.
                       Assert.Equal(10, Text.RegularExpressions.Regex.Matches(Blatt, "\d+\) Grundwert: .*berechne den Prozentwert!$", Text.RegularExpressions.RegexOptions.Multiline).Count)
                       Assert.Contains("Seite 1", Blatt) : Assert.Contains("Seite 2", Blatt)
                   Next
                   Assert.Contains("Lösung: Prozentwert =", Loesungen)
                   ' The folder snapshot and lpstat -o, which lists pending print jobs, together
                   ' show that the solutions preview created no print job and no file.
                   Dim Vorher = IO.Directory.GetFiles(PDF_Ordner)
                   Assert.True(Vorschau_Seiten(Sub() a.VorschauLoesungenToolStripMenuItem.PerformClick()) > 0)
                   Ui.Pause(3000)
                   Assert.Equal("", Ui.Befehl("lpstat", "-o"))
                   Assert.Equal(Vorher, IO.Directory.GetFiles(PDF_Ordner))
               End Sub)
    End Sub

    <Fact>
    Sub Aufgaben_und_Loesungen_in_Dateien()
        Ui.Run(Sub()
                   Dim a = Arbeitsblatt()
                   a.tb_Titel_Arbeitsblatt.Text = "Klasse 7b"
                   a.bn_Titel_Arbeitsblatt.PerformClick()
                   ' A GUID in N format gives a fresh folder name for every run, so leftovers from
                   ' earlier runs cannot collide.
                   Dim Ordner = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "Blatt" & Guid.NewGuid().ToString("N"))).FullName
                   ' The helper's return value is compared with Prozentrechnung.txt. The path
                   ' given here is where the file is saved and read back.
                   Assert.Equal("Prozentrechnung.txt", Speichern_unter(Sub() a.DateiToolStripMenuItem.PerformClick(), Ordner & "/Aufgaben.txt"))
                   Dim Aufgaben = IO.File.ReadAllText(Ordner & "/Aufgaben.txt")
                   Assert.StartsWith("Klasse 7b", Aufgaben)
                   Assert.Contains("3)   Grundwert:", Aufgaben)
                   ' Saving shows gb_fertig. Closing it with bn_fertig does not enable Weiter.
                   Assert.True(a.gb_fertig.Visible)
                   a.bn_fertig.PerformClick()
                   Assert.False(a.bn_Weiter.Enabled)
                   Assert.Equal("Prozentrechnung_LSG.txt", Speichern_unter(Sub() a.DateiToolStripMenuItem1.PerformClick(), Ordner & "/Loesungen.txt"))
                   Assert.Contains("Lösung: Prozentwert = ", IO.File.ReadAllText(Ordner & "/Loesungen.txt"))
                   a.bn_fertig.PerformClick()
                   ' Saving the tasks a second time still offers the same name, so a save can be
                   ' repeated after bn_fertig.
                   Assert.Equal("Prozentrechnung.txt", Speichern_unter(Sub() a.DateiToolStripMenuItem.PerformClick(), Ordner & "/Aufgaben2.txt"))
                   ' Recursive delete removes the saved files together with the folder.
                   IO.Directory.Delete(Ordner, True)
               End Sub)
    End Sub

    <Fact>
    Sub Programmhilfe_drucken()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   m.HilfeToolStripMenuItem.PerformClick()
                   Dim h = MyProject.Forms.Lernspielhilfe
                   Assert.Contains("Hilfe zu: Startfenster", PDF_Text(Drucken(Sub() h.bn_Drucken.PerformClick())))
               End Sub)
    End Sub

    ''' <summary>
    ''' Öffnet die Vorschau, schließt sie, sobald sie ihre Seitenbilder hat, und gibt deren Zahl zurück.
    ''' Andere Dialoge, etwa eine Fehlermeldung der Vorschau, schließt sie gleich mit.
    ''' </summary>
    Private Shared Function Vorschau_Seiten(Schritt As Action) As Integer
        ' Stays Nothing until the preview has rendered its pages, which is why 0 is returned when
        ' no pages ever appeared.
        Dim Seiten As Drawing.Printing.PreviewPageInfo() = Nothing
        ' A Windows Forms timer ticks on the UI thread, so it keeps running inside the message
        ' loop of the modal dialog while Schritt is blocked.
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 ' Counting down keeps the indexes valid while forms close during
                                 ' the loop.
                                 For i = Application.OpenForms.Count - 1 To 0 Step -1
                                     Dim f = Application.OpenForms(i)
                                     If Not (f.Modal And f.Visible) Then Continue For
                                     Dim Vorschau = TryCast(f, PrintPreviewDialog)
                                     ' Reads the preview control's private page_infos field, which
                                     ' holds the rendered page images.
                                     If Vorschau IsNot Nothing Then Seiten = Feld(Of Drawing.Printing.PreviewPageInfo())(Vorschau.PrintPreviewControl, "page_infos")
                                     ' Any other modal dialog is closed at once. The preview is
                                     ' closed only after its pages exist, which lets Schritt
                                     ' return.
                                     If Vorschau Is Nothing OrElse Seiten IsNot Nothing Then f.Close()
                                 Next
                             End Sub
        Uhr.Start()
        Schritt()
        Uhr.Dispose()
        Return If(Seiten Is Nothing, 0, Seiten.Length)
    End Function

    Private Shared Function PDF_Text(Datei As String) As String
        ' The trailing - makes pdftotext write to standard output, and -enc UTF-8 keeps umlauts
        ' such as in Lösung intact.
        Return Befehl("pdftotext", "-enc UTF-8 """ & Datei & """ -")
    End Function
End Class
