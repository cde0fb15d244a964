Imports WindowsApplication1.My

''' <summary>Übungen zur Zinsrechnung (Rechenblatt_Z).</summary>
Public Class ZinsTests
    ''' <summary>
    ''' Opens a fresh main window and chooses the figures with the given number of tasks. It then
    ''' runs the optional setting click and starts interest practice with the given boxes. An empty
    ''' box array leaves the checkboxes as they were, because Zinsrechnung_starten sets them only
    ''' when boxes are passed.
    ''' </summary>
    Private Shared Function Blatt(Aufgaben As Integer, Figuren As Func(Of Menue_PZ, PictureBox()), Optional Einstellen As Action(Of Menue_PZ) = Nothing, Optional Kaesten As Func(Of Menue_PZ, CheckBox()) = Nothing) As Rechenblatt_Z
        Dim m = Ui.Hauptfenster()
        Spieler_waehlen(m, Aufgaben, Figuren(m))
        If Einstellen IsNot Nothing Then Einstellen(m)
        Zinsrechnung_starten(m, If(Kaesten Is Nothing, {}, Kaesten(m)))
        Return MyProject.Forms.Rechenblatt_Z
    End Function

    ''' <summary>
    ''' CDbl parses the box text with the current culture.
    ''' </summary>
    Private Shared Function Zahl(t As TextBox) As Double
        Return CDbl(t.Text)
    End Function

    <Fact>
    Sub Zinsen_in_zwei_Schritten_mit_zwei_Spielern()
        Ui.Run(Sub()
                   Dim b = Blatt(1, Function(m) {m.pb_m_2, m.pb_w_3})
                   ' Capital, rate and time are read from the sheet before any answer changes it.
                   Dim K = Zahl(b.tb_Grundwert), p = Zahl(b.tb_Prozentsatz), t = Zahl(b.tb_Zeit)
                   Assert.Equal("Tage", b.lb_Benennung_Zeit.Text)
                   ' A non-numeric answer must leave the text of Aufforderung_4 as the prompt.
                   Zins_eingeben(b, "viel")
                   Assert.Equal(IO.File.ReadAllText("Texte/Aufforderung_4.txt"), b.lb_Aufforderung.Text)
                   ' The first step asks for the annual interest K·p/100, rounded to cents. For
                   ' example, K=2500 and p=3.5 give Int(8750+0.5)/100 = 87.5.
                   Zins_eingeben(b, CStr(Int(K * p + 0.5) / 100))
                   Assert.StartsWith("Richtig, lieber Mr. Big, berechne jetzt die Zinsen", b.lb_Aufforderung.Text)
                   ' The second step asks for the interest on a 360-day year. For example, with
                   ' K=2500, p=3.5 and t=72, K·p·t/360 = 1750, which gives 17.5 after rounding and
                   ' dividing by 100.
                   Zins_eingeben(b, CStr(Int(K * p * t / 360 + 0.5) / 100))
                   Assert.StartsWith("Richtig Mr. Big", b.lb_Aufforderung.Text)
                   ' Next moves on to the second chosen figure, so S_Zaehler becomes 2.
                   b.bn_Naechste_A.PerformClick()
                   Assert.Equal(2S, b.S_Zaehler)
                   ' Two wrong answers still leave the solve button visible. The third wrong
                   ' answer hides it and shows Next, so only player 1 has a solved task.
                   Zins_eingeben(b, "1") : Zins_eingeben(b, "1")
                   Assert.True(b.bn_Loesung.Visible)
                   Zins_eingeben(b, "1")
                   Assert.True(b.bn_Naechste_A.Visible And Not b.bn_Loesung.Visible)
                   b.bn_Naechste_A.PerformClick()
                   Assert.True(b.bn_Auswertung.Visible)
                   Assert.Equal({1S, 0S}, {MyProject.Forms.Menue_PZ.geloest(1), MyProject.Forms.Menue_PZ.geloest(2)})
                   b.bn_Auswertung.PerformClick()
                   Assert.True(MyProject.Forms.Auswertung.Visible)
               End Sub)
    End Sub

    ''' <summary>Das Zinsjahr wird nach der Wahl der Zeitangabe umgestellt.</summary>
    <Fact>
    Sub Tage_im_365_Tage_Jahr_nach_Umstellen_des_Zinsjahrs()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Spieler_waehlen(m, 5, m.pb_m_2)
                   ' Boxes 1 and 5 are chosen and the sheet is closed. Clicking lb_Zinsjahr then
                   ' changes the interest year, and box 5 must still be checked when the settings
                   ' are opened again.
                   Zinsrechnung_starten(m, m.CheckBox1, m.CheckBox5)
                   MyProject.Forms.Rechenblatt_Z.Close()
                   m.Show()
                   Klick(m.lb_Zinsjahr)
                   m.GesuchteGrößeToolStripMenuItem1.PerformClick()
                   Assert.True(m.CheckBox5.Checked)
                   m.bn_Einstellung.PerformClick()
                   m.bn_LSP_Start.PerformClick()
                   Dim b = MyProject.Forms.Rechenblatt_Z
                   Assert.Equal("Zinsjahr: 365 Tage", b.lb_Zeitangabe.Text)
                   For i = 1 To 3
                       Assert.Equal("Tage", b.lb_Benennung_Zeit.Text)
                       Dim K = Zahl(b.tb_Grundwert), p = Zahl(b.tb_Prozentsatz), t = Zahl(b.tb_Zeit)
                       ' With a 365-day year, the interest is K·p·t/36500. For example, K=1000,
                       ' p=5 and t=73 give 10. The tolerance of 0.0051 allows rounding to cents.
                       Assert.InRange(K * p * t / 36500 - Feld(Of Double)(b, "Loesung2"), -0.0051, 0.0051)
                       Zins_loesen(b)
                       b.bn_Naechste_A.PerformClick()
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub Monate_teilen_durch_12()
        Ui.Run(Sub()
                   Dim b = Blatt(5, Function(m) {m.pb_m_2}, Kaesten:=Function(m) {m.CheckBox2, m.CheckBox6})
                   For i = 1 To 3
                       Assert.StartsWith("Monat", b.lb_Benennung_Zeit.Text)
                       Dim p = Zahl(b.tb_Prozentsatz), Z = Zahl(b.tb_Zinsen), t = Zahl(b.tb_Zeit)
                       ' Times given in months must lie between 1 and 12.
                       Assert.InRange(t, 1, 12)
                       ' The capital is recovered from interest over months as Z·1200/(p·t). For
                       ' example, Z=25, p=5 and t=6 give 30000/30 = 1000.
                       Assert.InRange(Z * 1200 / (p * t) - Feld(Of Double)(b, "Loesung2"), -0.0051, 0.0051)
                       Zins_loesen(b)
                       b.bn_Naechste_A.PerformClick()
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub Kopfrechnen_mit_runden_Zahlen()
        Ui.Run(Sub()
                   Dim b = Blatt(6, Function(m) {m.pb_m_2}, Sub(m) Klick(m.lb_Kopfrechnen), Function(m) {m.CheckBox1, m.CheckBox2, m.CheckBox3, m.CheckBox5})
                   For i = 1 To 6
                       ' In mental-arithmetic mode, the annual interest Loesung1 must divide
                       ' evenly by 30.
                       Assert.Equal(0.0, Feld(Of Double)(b, "Loesung1") Mod 30)
                       ' When RechenartTemp is 22, the rate is what is being asked for, so it is
                       ' read from Loesung2. Otherwise it stands in the rate box.
                       Dim Satz = If(Feld(Of Short)(b, "RechenartTemp") = 22, Feld(Of Double)(b, "Loesung2"), Zahl(b.tb_Prozentsatz))
                       Assert.Contains(Satz, {2.0, 3, 4, 5, 6, 8, 10, 12, 15, 20})
                       Zins_loesen(b)
                       b.bn_Naechste_A.PerformClick()
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub Textaufgaben_aller_Arten()
        Ui.Run(Sub()
                   Dim b = Blatt(40, Function(m) {m.pb_m_2}, Sub(m) Klick(m.lb_Textaufgaben), Function(m) {m.CheckBox1, m.CheckBox2, m.CheckBox3, m.CheckBox4, m.CheckBox5})
                   For i = 1 To 40
                       ' The placeholders kx, px, tx and zx must all be replaced in each task
                       ' text.
                       For Each Platz In {"kx", "px", "tx", "zx"}
                           Assert.DoesNotContain(Platz, b.lb_Aufgabe.Text)
                       Next
                       Zins_loesen(b)
                       ' Each task is solved correctly, so player 1's solved count equals the loop
                       ' index.
                       Assert.Equal(CShort(i), b.geloest(1))
                       b.bn_Naechste_A.PerformClick()
                   Next
               End Sub)
    End Sub

    ''' <summary>Die gesuchte Zeit einer Textaufgabe wird in Tagen ausgegeben.</summary>
    <Fact>
    Sub Textaufgabe_Zeit_gesucht_wird_in_Tagen_gedruckt()
        Ui.Run(Sub()
                   Dim b = Blatt(1, Function(m) {m.pb_m_2}, Sub(m) Klick(m.lb_Textaufgaben), Function(m) {m.CheckBox4, m.CheckBox5})
                   ' The expected time is read before solving, because Next loads a new task.
                   Dim t = Feld(Of Double)(b, "Loesung2")
                   Zins_loesen(b)
                   b.bn_Naechste_A.PerformClick()
                   ' The first print line must end with the time in days, followed by a carriage
                   ' return.
                   Assert.EndsWith("Zeit = " & t & " Tage." & vbCr, MyProject.Forms.Menue_PZ.Druck(1, 1, 1))
               End Sub)
    End Sub

    <Fact>
    Sub Testmodus_und_Arbeitsblatt()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Spieler_waehlen(m, 1, m.pb_m_2)
                   m.TestenToolStripMenuItem.PerformClick()
                   Zinsrechnung_starten(m)
                   m.bn_Zeitwahl.PerformClick()
                   Dim b = MyProject.Forms.Rechenblatt_Z
                   Assert.True(b.lb_Zeitanzeige.Visible And Not b.bn_Hilfe.Visible)
                   Zins_loesen(b)
                   ' Aufgabe 101: nur die ersten 100 Aufgaben kommen in den Druck.
                   b.A_Zaehler = 100
                   b.bn_Naechste_A.PerformClick()
                   Zins_loesen(b)
                   ' The array is read by reflection and its element 1 is set to 200 before the
                   ' last Next.
                   Feld(Of Integer())(b, "Zeit_pro_Spieler")(1) = 200
                   b.bn_Naechste_A.PerformClick()
                   b.bn_Naechster_Spieler.PerformClick()
                   Assert.True(b.bn_Auswertung.Visible)
                   b.Close()
                   m.Show()
                   ' The second run turns on test mode and task printing. The solve button is then
                   ' clicked without input, so print sheet 1 shows a blank line and sheet 2 shows
                   ' the annual interest.
                   m.TestenToolStripMenuItem.PerformClick()
                   m.AufgabenDruckenToolStripMenuItem.PerformClick()
                   Zinsrechnung_starten(m)
                   b = MyProject.Forms.Rechenblatt_Z
                   b.bn_Loesung.PerformClick()
                   Assert.Contains("Jahreszins =  ____________", m.Druck(1, 1, 1))
                   Assert.Contains("Jahreszins = " & b.tb_Prozentwert.Text, m.Druck(2, 1, 1))
                   Assert.True(MyProject.Forms.Auswertung.gb_Titel_Arbeitsblatt.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Hilfe_und_Sprache()
        Ui.Run(Sub()
                   Dim b = Blatt(1, Function(m) {m.pb_m_2}, Sub(m) Klick(m.lb_Musik), Function(m) {m.CheckBox3, m.CheckBox5})
                   Assert.True(b.Timer1.Enabled)
                   b.bn_Hilfe.PerformClick()
                   Assert.Equal("Zinsrechnung/Zinssatz gesucht/Hilfe", MyProject.Forms.Hilfe_PZ.Text)
                   MyProject.Forms.Hilfe_PZ.bn_zurueck.PerformClick()
                   b.bn_Programmhilfe.PerformClick()
                   Assert.Equal("Übungen-Zinsrechnen", MyProject.Forms.Lernspielhilfe.cb_Inhalt.Text)
                   ' An invalid answer is followed by the correct annual interest. Three wrong
                   ' answers then end the second step.
                   Zins_eingeben(b, "x")
                   Zins_eingeben(b, CStr(Feld(Of Double)(b, "Loesung1")))
                   Zins_eingeben(b, "0") : Zins_eingeben(b, "0") : Zins_eingeben(b, "0")
                   b.bn_Naechste_A.PerformClick()
                   b.bn_Auswertung.PerformClick()
                   ' Pending window messages are handled for 300 ms before the step returns.
                   Ui.Pause(300)
               End Sub)
    End Sub
End Class
