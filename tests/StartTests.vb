Imports WindowsApplication1.My

Public Class StartTests
    <Fact>
    Sub Vorspann_endet_bei_der_Spielerwahl()
        Ui.Run(Sub()
                   Dim m = Ui.Hauptfenster()
                   Assert.False(m.Timer_Start.Enabled Or m.Timer_Startbild.Enabled Or m.Timer1.Enabled)
                   Assert.False(m.LernspielToolStripMenuItem1.Enabled)
                   Assert.False(m.pb_Prozent.Visible)
                   Assert.Equal(IO.Directory.GetCurrentDirectory(), m.Pfad)
               End Sub)
    End Sub

    ''' <summary>
    ''' Im laufenden Programm: "Abbrechen" in der Auswertung schließt Blatt und Hauptfenster und
    ''' zeigt ein neues Hauptfenster; das Programm endet dabei nicht.
    ''' </summary>
    <Fact>
    Sub Abbrechen_in_der_Auswertung_beendet_das_Programm_nicht()
        ' Ui.Neustart disposes every open form and clears the default instances. Without it,
        ' Application.Run would reuse windows left over from earlier tests.
        Ui.Run(Sub()
                   Ui.Neustart()
                   Dim Schritt = 0
                   Dim Erstes As Menue_PZ = Nothing
                   Dim Uhr = Stopwatch.StartNew()
                   Dim Ablauf As New System.Windows.Forms.Timer With {.Interval = 50}
                   AddHandler Ablauf.Tick,
                       Sub()
                           ' Each tick stops the timer first, so that modal windows pumping
                           ' messages during the clicks cannot start a second tick. The timer
                           ' restarts at the end unless a branch returns.
                           Ablauf.Stop()
                           Dim m = MyProject.Forms.Menue_PZ
                           If Schritt = 0 AndAlso m.gb_Spieler_Bild.Visible Then
                               Erstes = m
                               Spieler_waehlen(m, 1, m.pb_m_2)
                               Prozentrechnung_starten(m)
                               Dim b = MyProject.Forms.Rechenblatt_P
                               Prozent_loesen(b)
                               b.bn_Naechste_A.PerformClick()
                               b.bn_Auswertung.PerformClick()
                               MyProject.Forms.Auswertung.bn_Abbrechen.PerformClick()
                               Klick(MyProject.Forms.Auswertung.pb_Lob_bn)
                               Schritt = 1
                           ElseIf Schritt = 1 AndAlso m IsNot Erstes AndAlso m.gb_Spieler_Bild.Visible Then
                               Schritt = 2
                               ' Closing the second main window ends Application.Run, so the
                               ' assertion after it can run.
                               m.Close()
                               Return
                           ElseIf Uhr.Elapsed.TotalSeconds > 60 Then
                               Ui.Neustart()
                               Return
                           End If
                           Ablauf.Start()
                       End Sub
                   Ablauf.Start()
                   ' The intro timer is shortened before Application.Run shows the form.
                   MyProject.Forms.Menue_PZ.Timer_Start.Interval = 10
                   MyProject.Application.Run(New String() {})
                   Ablauf.Dispose()
                   ' Schritt becomes 2 only in the branch that found the second main window.
                   Assert.Equal(2, Schritt)
               End Sub)
    End Sub
End Class
