<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Spielbrett
    Inherits System.Windows.Forms.Form

    'Öffentliche Objekte
    Dim RND As New System.Random(Now.Millisecond)   '---> für Zufallszahlengenerator (Millisekunden)
    Dim Fachgebiet As String                        '---> str. Variable zum Einlesen des für das Sq. ausgew. Fachgebietes
    Dim Aufgabenart As Short                        '---> Kennung, welche Aufgabenart das Sq. anzeigen (darstellen) soll
    Dim Pfad As String                              '---> String zum Festlegen des Pfades, woher die Bilder stammen
    Dim Sounddatei As String                        '---> str. Variable zum Auslesen der Sounddatei aus der Ini-Datei
    Dim Pfadname As String                          '---> str. Variable zum Angeben, Sprecher
    Dim Rechenart As Short                          '---> Kennung, 1=Add., 2=Subtr., 3=Multipl., 4=Division
    ''' <summary>
    ''' Upper bound 6 gives 7 entries, indices 0 to 6.
    ''' </summary>
    Dim Zufallszahlen(6) As Short                   '---> Zufallszahlen zum Auswürfeln der Bilder
    ''' <summary>
    ''' 9 by 3 gives 27 bitmap slots, indices 0..8 and 0..2. All of them are Nothing until assigned.
    ''' </summary>
    Dim Wuerfel(8, 2) As Bitmap                     '---> Array für Liste der Bilder
    ''' <summary>
    ''' 57 rows by 11 columns gives 627 strings, indices 0..56 and 0..10. All of them start as
    ''' Nothing, not as empty strings.
    ''' </summary>
    Dim Platznummern(56, 10) As String              '---> Array für Liste der Platznummern
    Dim Bildzaehler As Short                        '---> Variable für Bildzähler
    Dim B_Zaehler As Short                          '---> Variable zum besseren Zählen der Sounddateien
    Dim Bildzaehler_spr As Short                    '---> Variable, damit man gehörte Anzahl sehen kann
    Dim Anf_Wuerfel_1X As Integer                   '---> Anfangskoordinaten des ersten Würfels X-, ...
    Dim Anf_Wuerfel_1Y As Integer                   '--->... und Y-Koordinate
    Dim Anf_Wuerfel_2X As Integer                   '---> Anfangskoordinaten des zweiten Würfels X-, ...
    Dim Anf_Wuerfel_2Y As Integer                   '---> ... und Y-Koordinate
    Dim Augenzahl As Short                          '---> Variable zum Hochzählen der Augenzahl der beiden Würfel
    Dim Feldzaehler As Short                        '---> Variable zum Hochzählen der gehörten Felder
    Dim Zugende As Short                            '---> Kennung, wird beim Würfeln gesetzt, Schleife wiederholt
    ''' <summary>
    ''' 4 rows by 2 columns, indices 0..3 and 0..1. All entries start as Nothing.
    ''' </summary>
    Dim Spielerliste(3, 1) As String                '---> Array zum Einlesen der Spielerdaten
    Dim Anrede As String                            '---> Variable zur Anrede des in die Sperre kommenden Spielers
    Dim Fr_Zaehler As Short                         '---> Variable zum Fragen
    Dim Hindernis As Boolean                        '---> Kennung, wenn "wahr" so ist Hindernis vorhanden, wenn "falsch" nicht
    ''' <summary>
    ''' 56 entries, indices 0 to 55, all starting at 0. Any index above 55 raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Dim Sperrenliste(55) As Short                   '---> Liste zum Abspeichern, welche von wie vielen Figuren gesperrt sind
    ''' <summary>
    ''' Without an As clause this field is Object, so a stored Short is boxed and any comparison or
    ''' arithmetic with it is resolved at run time. This only compiles with Option Strict Off.
    ''' </summary>
    Dim Feldzaehlerspeicher                         '---> Variable zum Abspeichern des Feldzaehlers (bzw. Platzzaehlers)
    ''' <summary>
    ''' Also typed Object for lack of an As clause, with the same run-time binding as
    ''' Feldzaehlerspeicher.
    ''' </summary>
    Dim Zugendespeicher                             '---> Variable zum Abspeichern der Kennung Zugende
    Dim Ereigniszaehler As Short                    '---> Variable zum Hochzählen der 5 Ereignisse
    ''' <summary>
    ''' Like the other Erststart flags, this starts as False when the form is created. It keeps its
    ''' value for the life of this form instance.
    ''' </summary>
    Dim Erststart_1x1 As Boolean                    '---> Variable zum Festhalten, ob Sq. gestartet wird
    Dim Erststart_AS As Boolean                     '---> Variable zum Festhalten, ob Sq. gestartet wird
    Dim Erststart_AS_s As Boolean                   '---> Variable zum Festhalten, ob Sq. gestartet wird, ja = Sprache
    Dim Erststart_Br2 As Boolean                    '---> Variable zum Festhalten, ob Sq. gestartet wird
    Dim Erststart_P As Boolean                      '---> Variable zum Festhalten, ob Sq. gestartet wird
    Dim Erststart_Z As Boolean                      '---> Variable zum Festhalten, ob Sq. gestartet wird
    Dim Erststart_GB As Boolean                     '---> Variable zum Festhalten, ob Sq. gestartet wird
    Dim Erststart_KE As Boolean                     '---> Variable zum Festhalten, ob Sq. gestartet wird
    Dim Erststart_K As Boolean                      '---> Variable zum Festhalten, ob Sq. gestartet wird
    Dim Erststart_Dez As Boolean                    '---> Variable zum Festhalten, ob Sq. gestartet wird
    Dim Erststart_Gleichung As Boolean              '---> Variable zum Festhalten ob gestartet
    ''' <summary>
    ''' Upper bound 5 gives 6 entries, indices 0 to 5.
    ''' </summary>
    Dim Ereignisse(5) As String                     '---> Array zum Abspeichern der Ereignisfragen
    ''' <summary>
    ''' Upper bound 9 gives 10 bitmap slots, indices 0 to 9.
    ''' </summary>
    Dim Spielfiguren(9) As Bitmap                   '---> Array zum Abspeichern der Spielfiguren
    Dim rausgeworfen_Ereignis As Boolean            '---> Kennung, ob Spielfigur rausgeworfen wird (Ereignis)
    Dim Eigene_Wahl As Boolean                      '---> Kennung, ob eigenes Aufstellen oder automatisch ist
    Dim Loch As Bitmap                              '---> Bild für Lücke aufstellen
    Dim Ereignisfeld As Bitmap                      '---> Bild für Ereignisfeld
    Dim Soundzeit As Integer                        '---> Variable zum Abfragen der Dauer des Sounds
    Dim Wuerfelton As Boolean                       '---> Kennung, ob Würfelton eingeschaltet
    Dim Bild As Bitmap                              '---> temp. darzustellendes Bild
    Dim Verstrichene_Zeit As Integer                '---> Variable für Timer
    Dim Musik As Boolean                            '---> Kennung, wenn Musik eingeschaltet ist, dann "wahr"
    ''' <summary>
    ''' New Stopwatch does not start it. Elapsed stays zero until Start is called.
    ''' </summary>
    Dim StopUhr As New Stopwatch                    '---> Erstellen einer Stoppuhr, zum Messen der Dauer der Änderung
    Dim Sounddauer As String                        '---> Für den Sound wird die Dauer des Sounds abgespeichert
    Dim geworfener_Spieler As Short                 '---> Speichert Index des geworfenen Spielers
    Dim AZ_Spieler As Short                         '---> AntwortZähler von Spielern
    ''' <summary>
    ''' Upper bound 8 gives 9 slots, indices 0 to 8.
    ''' </summary>
    Dim Sprechbilder(8) As Bitmap                   '---> Array zum Abspeichern, welche Figur angesagt wird
    ''' <summary>
    ''' VB array bounds are upper indices, so Punkte holds 4 values, 0 to 3. A Short tops out at
    ''' 32767. With default overflow checking, adding past that raises OverflowException.
    ''' </summary>
    Dim Punkte(3) As Short                          '---> Array zum Abspeichern der Punkte der Spieler
    Dim Zahlwoerter(6) As String                    '---> Array zum Abspeichern der Zahlwörter zum Vorsprechen
    Dim Aufgaben_schriftlich As Boolean             '---> Kennung, wenn ja "wahr"
    ''' <summary>
    ''' Upper bound 20 gives 21 strings, indices 0 to 20.
    ''' </summary>
    Dim Anweisungen_Brettspiel(20) As String        '---> Anweisungen
    ''' <summary>
    ''' The Friend fields from here on can be read and set by any class in the same assembly, not
    ''' only by this form.
    ''' </summary>
    Friend Kennung As Short                         '---> Für Entscheidung, ob automatisches Startfeld ausgewählt wird
    ''' <summary>
    ''' Upper bound 3 gives 4 entries, indices 0 to 3, all starting at 0.
    ''' </summary>
    Friend Platzzaehler(3) As Short                 '---> Array zum Abspeichern der gerade gewählten Startfelder der Sp.
    Friend aktiver_Spieler As Short                 '---> Speichert den Index, welcher Sp. momentan dran ist
    Friend Aufgabe As String                        '---> Variable zum Abfragen der AZ und Spieler
    Friend Aufgabe_richtig As Boolean               '---> Kennung, ob richtig oder falsch beantwortet (Ereignis)
    ''' <summary>
    ''' 4 rows by 3 columns, indices 0..3 and 0..2, all starting at 0.
    ''' </summary>
    Friend Anfang(3, 2) As Short                    '---> Array zum Abspeichern des Startfeldes
    Friend rausgeworfen As Boolean                  '---> Kennung, wenn gerade rausgeworfen worden ist
    Friend Ereignis_gewesen As Boolean              '---> Kennung, wenn gerade ein Ereignis geworfen worden ist
    Friend Ende_Uebungsblatt As Boolean             '---> Kennung, wenn ein Spiel beendet ist!!!

    ''' <summary>
    ''' Field initializers such as RND and StopUhr run before this line. The WithEvents controls
    ''' stay Nothing until InitializeComponent assigns them, so nothing that touches a control may
    ''' run ahead of this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are only released when disposing is True. On the finalizer path they
        ' are left alone. components stays Nothing if no component was ever added to it, hence the
        ' check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must come last so the form's own handle and child controls are released
        ' after the components.
        MyBase.Dispose(disposing)
    End Sub

End Class
