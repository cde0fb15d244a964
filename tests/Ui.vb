Imports System.Collections.Concurrent
Imports System.IO
Imports System.Linq
Imports System.Threading
Imports WindowsApplication1.My

''' <summary>
''' Führt die Schritte der Tests auf einem einzigen Fenster-Thread aus, wie das Programm selbst,
''' im Projektordner mit den Daten (Bilder, sound, Texte, Hilfe, Anweisungen).
''' </summary>
Public Module Ui
    Private ReadOnly Auftraege As New BlockingCollection(Of Action)
    Private Faden As Thread

    Sub Run(Schritt As Action)
        SyncLock Auftraege
            If Faden Is Nothing Then
                Dim Wurzel = AppDomain.CurrentDomain.BaseDirectory
                Do Until Directory.Exists(Path.Combine(Wurzel, "Bilder"))
                    Wurzel = Directory.GetParent(Wurzel.TrimEnd("/"c)).FullName
                Loop
                Directory.SetCurrentDirectory(Wurzel)
                Faden = New Thread(Sub()
                                       For Each a In Auftraege.GetConsumingEnumerable()
                                           a()
                                       Next
                                   End Sub) With {.IsBackground = True}
                Faden.SetApartmentState(ApartmentState.STA)
                Faden.Start()
            End If
        End SyncLock
        Dim Fehler As Exception = Nothing
        Dim Fertig As New ManualResetEventSlim
        Auftraege.Add(Sub()
                          Try
                              Schritt()
                          Catch ex As Exception
                              Fehler = ex
                          End Try
                          Fertig.Set()
                      End Sub)
        Fertig.Wait()
        If Fehler IsNot Nothing Then Throw New Exception(Fehler.ToString(), Fehler)
    End Sub

    ''' <summary>Lässt die Fenster arbeiten, bis die Bedingung gilt (höchstens Sekunden lang).</summary>
    Function Warten(Bedingung As Func(Of Boolean), Optional Sekunden As Integer = 20) As Boolean
        Dim Uhr = Stopwatch.StartNew()
        Do Until Bedingung()
            If Uhr.Elapsed.TotalSeconds > Sekunden Then Return False
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        Return True
    End Function

    Sub Pause(Millisekunden As Integer)
        Dim Uhr = Stopwatch.StartNew()
        Warten(Function() Uhr.ElapsedMilliseconds >= Millisekunden)
    End Sub

    ''' <summary>Schließt alle Fenster; die Standardinstanzen entstehen danach neu.</summary>
    Sub Neustart()
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        With MyProject.Forms
            .Menue_PZ = Nothing : .Auswertung = Nothing : .Hilfe_PZ = Nothing : .Lernspielhilfe = Nothing
            .Rechenblatt_P = Nothing : .Rechenblatt_Z = Nothing : .Spielbrett = Nothing
        End With
    End Sub

    ''' <summary>Startet das Hauptfenster wie das Programm, mit kurzen Pausen im Vorspann.</summary>
    Function Hauptfenster() As Menue_PZ
        Neustart()
        Dim m = MyProject.Forms.Menue_PZ
        m.Timer_Start.Interval = 10 : m.Timer_Startbild.Interval = 10 : m.Timer1.Interval = 10
        m.Show()
        Assert.True(Warten(Function() m.gb_Spieler_Bild.Visible))
        Return m
    End Function

    ''' <summary>Führt den Schritt aus und schließt die Meldung, die er zeigt; gibt ihren Text zurück.</summary>
    Function Meldung(Schritt As Action) As String
        Dim Text As String = Nothing
        Im_Dialog(Schritt, Sub(f)
                               Text = CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                               f.Close()
                           End Sub)
        Return Text
    End Function

    ''' <summary>Ein Text aus dem Ordner Texte.</summary>
    Function Texte(Datei As String) As String
        Return File.ReadAllText("Texte/" & Datei & ".txt")
    End Function

    ''' <summary>Führt ein Programm aus und gibt seine Ausgabe (UTF-8) zurück.</summary>
    Function Befehl(Datei As String, Argumente As String) As String
        Dim p = Process.Start(New ProcessStartInfo(Datei, Argumente) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = System.Text.Encoding.UTF8})
        Dim Ausgabe = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return Ausgabe.Trim()
    End Function
End Module

''' <summary>Bedienschritte, wie ein Spieler sie mit der Maus macht.</summary>
Public Module Bedienung
    Private Const Alle = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance

    ''' <summary>Klick auf ein Bild oder ein Beschriftungsfeld.</summary>
    Sub Klick(Ziel As Control)
        GetType(Control).GetMethod("OnClick", Alle).Invoke(Ziel, {EventArgs.Empty})
    End Sub

    ''' <summary>Liest einen Wert, den das Fenster für sich hält.</summary>
    Function Feld(Of T)(Fenster As Object, Name As String) As T
        Return CType(Fenster.GetType().GetField(Name, Alle).GetValue(Fenster), T)
    End Function

    Sub Setzen(Fenster As Object, Name As String, Wert As Object)
        Fenster.GetType().GetField(Name, Alle).SetValue(Fenster, Wert)
    End Sub

    ''' <summary>Wählt Spielfiguren, bestätigt mit OK und die ersten Grundeinstellungen mit OK.</summary>
    Sub Spieler_waehlen(m As Menue_PZ, Aufgaben As Integer, ParamArray Figuren As PictureBox())
        For Each f In Figuren
            Klick(f)
        Next
        m.bn_Spielerzahl_Bild.PerformClick()
        m.nd_Aufgabenzahl.Value = Aufgaben
        m.bn_Grundeinstellungen_OK.PerformClick()
    End Sub

    ''' <summary>Lernspiel > Prozentrechnung > Gesuchte Größe, OK und "ja" beim Start.</summary>
    Sub Prozentrechnung_starten(m As Menue_PZ)
        m.GesuchteGrößeToolStripMenuItem.PerformClick()
        m.bn_Einstellung.PerformClick()
        m.bn_LSP_Start.PerformClick()
    End Sub

    ''' <summary>Trägt die Lösung der gestellten Prozentaufgabe ein und klickt OK.</summary>
    Sub Prozent_loesen(b As Rechenblatt_P, Optional Richtig As Boolean = True)
        Dim Wert = If(Richtig, Feld(Of Double)(b, "Loesung1"), Feld(Of Double)(b, "Loesung1") + 1)
        Prozent_eingeben(b, CStr(Wert))
    End Sub

    Sub Prozent_eingeben(b As Rechenblatt_P, Eingabe As String)
        If b.tb_Antwort.Visible Then
            b.tb_Antwort.Text = Eingabe
        Else
            Select Case Feld(Of Short)(b, "RechenartTemp")
                Case 10 : b.tb_Prozentwert.Text = Eingabe
                Case 11 : b.tb_Grundwert.Text = Eingabe
                Case 12 : b.tb_Prozentsatz.Text = Eingabe
            End Select
        End If
        b.bn_Loesung.PerformClick()
    End Sub
End Module

''' <summary>Schritte im Zinsblatt.</summary>
Public Module Zinsbedienung
    ''' <summary>Lernspiel > Zinsrechnung > Gesuchte Größe mit den Kästen, OK und "ja".</summary>
    Sub Zinsrechnung_starten(m As Menue_PZ, ParamArray Kaesten As CheckBox())
        m.GesuchteGrößeToolStripMenuItem1.PerformClick()
        If Kaesten.Length > 0 Then
            For Each k In {m.CheckBox1, m.CheckBox2, m.CheckBox3, m.CheckBox4, m.CheckBox5, m.CheckBox6}
                k.Checked = Kaesten.Contains(k)
            Next
        End If
        m.bn_Einstellung.PerformClick()
        m.bn_LSP_Start.PerformClick()
    End Sub

    Function Antwortfeld(b As Rechenblatt_Z) As TextBox
        If b.tb_Antwort.Visible Then Return b.tb_Antwort
        If Feld(Of Short)(b, "Nr_Durchlauf") = 1 Then Return b.tb_Prozentwert
        Select Case Feld(Of Short)(b, "RechenartTemp")
            Case 20 : Return b.tb_Zinsen
            Case 21 : Return b.tb_Grundwert
            Case 22 : Return b.tb_Prozentsatz
            Case Else : Return b.tb_Zeit
        End Select
    End Function

    Sub Zins_eingeben(b As Rechenblatt_Z, Eingabe As String)
        Antwortfeld(b).Text = Eingabe
        b.bn_Loesung.PerformClick()
    End Sub

    ''' <summary>Löst die Aufgabe ganz: erst den Jahreszins, dann die gesuchte Größe.</summary>
    Sub Zins_loesen(b As Rechenblatt_Z)
        If Not b.tb_Antwort.Visible Then Zins_eingeben(b, CStr(Feld(Of Double)(b, "Loesung1")))
        Zins_eingeben(b, CStr(Feld(Of Double)(b, "Loesung2")))
    End Sub
End Module

''' <summary>Dialoge (Druck, Vorschau, Speichern), die ein Schritt öffnet.</summary>
Public Module Dialoge
    ''' <summary>Führt den Schritt aus und bedient den ersten Dialog, den er zeigt.</summary>
    Function Im_Dialog(Schritt As Action, Bedienen As Action(Of Form)) As Boolean
        Dim Gesehen = False
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                 If f IsNot Nothing Then
                                     Uhr.Stop()
                                     Gesehen = True
                                     Bedienen(f)
                                 End If
                             End Sub
        Uhr.Start()
        Schritt()
        Uhr.Dispose()
        Return Gesehen
    End Function

    Function Alle(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(Alle(k)))
    End Function

    Sub Knopf(f As Form, Text As String)
        Alle(f).OfType(Of Button)().First(Function(b) b.Text = Text).PerformClick()
    End Sub

    ''' <summary>Speichert im Dialog unter Pfad und gibt den vorgeschlagenen Namen zurück.</summary>
    Function Speichern_unter(Schritt As Action, Pfad As String) As String
        Dim Vorschlag As String = Nothing
        Assert.True(Im_Dialog(Schritt, Sub(f)
                                           Dim Name = Alle(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox))
                                           Vorschlag = Name.Text
                                           Name.Text = Pfad
                                           Knopf(f, "Save")
                                       End Sub))
        Return Vorschlag
    End Function

    ReadOnly Property PDF_Ordner As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>Druckt mit OK im Druckdialog und wartet auf die neue PDF-Datei des PDF-Druckers.</summary>
    Function Drucken(Schritt As Action) As String
        Dim Vorher = If(IO.Directory.Exists(PDF_Ordner), IO.Directory.GetFiles(PDF_Ordner), {})
        Assert.True(Im_Dialog(Schritt, Sub(f) Knopf(f, "OK")))
        Dim Neu As String = Nothing
        Ui.Warten(Function()
                      Neu = If(IO.Directory.Exists(PDF_Ordner), IO.Directory.GetFiles(PDF_Ordner, "*.pdf").Except(Vorher).FirstOrDefault(), Nothing)
                      Return Neu IsNot Nothing AndAlso New IO.FileInfo(Neu).Length > 0
                  End Function, 60)
        Assert.NotNull(Neu)
        ' Der PDF-Drucker schreibt die Datei nach und nach; fertig ist sie, wenn CUPS keinen Auftrag mehr hat.
        Ui.Warten(Function() Ui.Befehl("lpstat", "-o") = "", 60)
        Ui.Pause(500)
        Return Neu
    End Function
End Module
