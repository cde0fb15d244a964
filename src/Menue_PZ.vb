<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Menue_PZ
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other forms in the assembly reach these controls; WithEvents lets handlers
    ''' attach with Handles, and assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ÜbungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Kleines1x1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Kleines1x1DivisionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Großes1x1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Großes1x1DivisionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MusikuntermalungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZeitgrenzeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LösungsversucheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LernspielToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProzentToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinstellungenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpielerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nd_Zaehler As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bn_Spielerzahl As System.Windows.Forms.Button
    Friend WithEvents lb_Spielerzahl As System.Windows.Forms.Label
    Friend WithEvents lb_Professor As System.Windows.Forms.Label
    Friend WithEvents bn_Spieler_ein As System.Windows.Forms.Button
    Friend WithEvents tb_SNamen As System.Windows.Forms.TextBox
    Friend WithEvents lb_Zeitwahl As System.Windows.Forms.Label
    Friend WithEvents nd_Zeitwahl As System.Windows.Forms.NumericUpDown
    Friend WithEvents bn_Zeitwahl As System.Windows.Forms.Button
    Friend WithEvents gb_Spieler As System.Windows.Forms.GroupBox
    Friend WithEvents gb_Zeit As System.Windows.Forms.GroupBox
    Friend WithEvents lb_Wuerfelspiel As System.Windows.Forms.Label
    Friend WithEvents lb_AZahl As System.Windows.Forms.Label
    Friend WithEvents lb_LoesungsV As System.Windows.Forms.Label
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÜberDasLernspielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeitereProdukteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lb_Info1 As System.Windows.Forms.Label
    Friend WithEvents gb_Einstellungen As System.Windows.Forms.GroupBox
    Friend WithEvents bn_Einstellung As System.Windows.Forms.Button
    Friend WithEvents lb_Einstellungen As System.Windows.Forms.Label
    Friend WithEvents lb_Textaufgaben As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents bn_Alle As System.Windows.Forms.Button
    Friend WithEvents lb_Info2 As System.Windows.Forms.Label
    Friend WithEvents TestenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZinsrechnungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lb_Musik As System.Windows.Forms.Label
    Friend WithEvents lb_mw As System.Windows.Forms.Label
    Friend WithEvents pb_w As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents AufgabenDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lb_Datei As System.Windows.Forms.Label
    Friend WithEvents LevelEinstellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents lb_w_5 As System.Windows.Forms.Label
    Friend WithEvents lb_w_4 As System.Windows.Forms.Label
    Friend WithEvents lb_w_3 As System.Windows.Forms.Label
    Friend WithEvents lb_w_2 As System.Windows.Forms.Label
    Friend WithEvents lb_w_1 As System.Windows.Forms.Label
    Friend WithEvents lb_m_6 As System.Windows.Forms.Label
    Friend WithEvents lb_m_5 As System.Windows.Forms.Label
    Friend WithEvents lb_m_4 As System.Windows.Forms.Label
    Friend WithEvents lb_m_3 As System.Windows.Forms.Label
    Friend WithEvents lb_m_2 As System.Windows.Forms.Label
    Friend WithEvents lb_m_1 As System.Windows.Forms.Label
    Friend WithEvents pb_w_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_m_1 As System.Windows.Forms.PictureBox
    Friend WithEvents lb_Mitspieler As System.Windows.Forms.Label

    ' Auflistung aller Variablen, die in der gesamten Klasse deklariert und verwendet werden
    Friend Rechenart As Short '0=Prozent, 1=Zinsrechnung, 2=gemischt
    Friend Eigene_Wahl As Boolean ' gibt an, ob Grundeinstellungen manuell verändert worden sind
    ''' <summary>
    ''' Auswahl_Umrechnung, Auswahl_Prozent, Auswahl_Zins and Auswahl_Zeit all have six slots,
    ''' indices 0 to 5.
    ''' </summary>
    Friend Auswahl_Umrechnung(5) As String ' Auswahl der einsetzbaren Operationen
    Friend Dateiname As String ' gibt den Namen der Datei mit den Spielerdaten an
    Friend Anfang As Short ' Bild, mit dem das Spiel beginnt
    ''' <summary>
    ''' Eight pictures, indices 0 to 7.
    ''' </summary>
    Friend Spielfiguren(7) As Bitmap ' Bilder der Spielfiguren
    Friend Auswahl_Prozent(5) As String
    Friend Auswahl_Zins(5) As String
    Friend Auswahl_Zeit(5) As String
    Friend Ende As Short ' Zustand am Ende der Aufgaben
    Friend Brettspiel As Boolean ' gibt an, ob ein Brettspiel eingebaut werden soll
    ''' <summary>
    ''' Short arithmetic is overflow-checked by default in VB, so counting past 32767 throws an
    ''' OverflowException instead of wrapping.
    ''' </summary>
    Friend Zaehler As Short ' Zähler für Aufgaben
    Friend S_Zaehler As Short ' Zähler für Spieler
    ''' <summary>
    ''' The player count is held twice, as text here and as a number in AZ_Spieler; when one
    ''' changes, the other must follow.
    ''' </summary>
    Friend Spielerzahl As String ' Anzahl der Spieler
    Friend AZ_Spieler As Integer ' Anzahl der Spieler als Integer
    ''' <summary>
    ''' VB array bounds are inclusive, so this is 7 rows of 2 strings, indices 0 to 6. geloest and
    ''' bearbeitet also span 0 to 6, so a player index valid here is valid there; resize all three
    ''' together.
    ''' </summary>
    Friend Spielerliste(6, 1) As String ' Liste mit Namen der Spieler
    Friend Anzahl_Aufgaben As Short ' Anzahl der zu bearbeitenden Aufgaben
    Friend Zeitgrenze As Boolean ' gibt an, ob eine Zeitgrenze eingestellt werden soll
    ''' <summary>
    ''' Short caps the limit at 32767 seconds.
    ''' </summary>
    Friend Zeit As Short ' Zeitgrenze in Sekunden
    Friend Kennung As Short
    Friend Aufgaben_wiederholen As Boolean ' gibt an, ob falsch gelöste Aufgaben wiederholt werden sollen
    Friend Musik As Boolean ' gibt an, ob Musik eingebaut werden soll oder nicht
    Friend Kopfrechnen As Boolean ' gibt an, ob Kopfrechnen-Aufgaben eingebaut werden sollen oder nicht
    Friend geloest(6) As Short ' Anzahl gelöster Aufgaben für jeden Spieler
    Friend bearbeitet(6) As Short ' Anzahl bearbeiteter Aufgaben für jeden Spieler
    Friend Textaufgaben As Boolean ' gibt an, ob Textaufgaben eingebaut werden sollen oder nicht
    Friend Pfad As String ' gibt den Pfad an, in dem die Namensdatei steht
    Friend Kennzahl As String ' Kennzahl für das Level
    ''' <summary>
    ''' Only 360 and 365 are meant. The choice changes day interest: 1000 at 5 % for 90 days gives
    ''' 12.50 with 360 days but about 12.33 with 365.
    ''' </summary>
    Friend Tage_Zinsjahr As Short ' definiert das Zinsjahr als 360 oder 365 Tage
    ''' <summary>
    ''' Double so rates below one fit: 0.5 means one task every two minutes.
    ''' </summary>
    Friend moegl_Aufgaben_Minute As Double ' maximale Anzahl an Aufgaben pro Minute
    ''' <summary>
    ''' 11 rows of 2 strings. The length is kept as text and must be parsed before any timing
    ''' arithmetic.
    ''' </summary>
    Friend Sound_und_Laenge(10, 1) As String ' zu jedem Sound gibt es die Länge des Soundstücks
    Friend Soundzeiten As String
    ''' <summary>
    ''' 11 tasks with 5 strings each, indices 0 to 10 and 0 to 4.
    ''' </summary>
    Friend Aufgabentexte(10, 4) As String ' Texte der Aufgaben des zu druckenden Arbeitsblattes
    ''' <summary>
    ''' 6 x 101 x 8 = 4848 strings are allocated up front; every slot is Nothing until written.
    ''' </summary>
    Friend Druck(5, 100, 7) As String ' enthält alle Daten, die ausgedruckt werden sollen
    Friend Loesung_drucken As Boolean ' gibt an, ob die Lösung gedruckt werden soll
    Friend Arbeitsblatt_drucken As Boolean ' gibt an, ob ein Arbeitsblatt ohne Lösungen gedruckt werden soll
    Friend Zufallswahl As Boolean ' gibt an, ob die Aufgaben in zufälliger Reihenfolge abgerufen werden sollen
    ''' <summary>
    ''' Declared As Object, so the six slots can hold any type and each read needs a cast or late
    ''' binding.
    ''' </summary>
    Friend Text_Auswertung(5) As Object
    ''' <summary>
    ''' Twelve pictures, indices 0 to 11.
    ''' </summary>
    Friend Bilder(11) As Bitmap ' Bilder, die benötigt werden, um Regeln auf der Tafel aufzubauen
    Friend Aufforderungen(10) As String ' kleiner Text, der zur Förderung des Sprechens eingesetzt wird
    ''' <summary>
    ''' 6 x 4 bitmaps, indices 0 to 5 and 0 to 3.
    ''' </summary>
    Friend Mitspieler(5, 3) As Bitmap ' Avatare der Mitspieler
    Friend Sprechbilder(8) As Bitmap ' Avatar, der spricht und eine Aufgabe stellt
    Private Bildzaehler As Short 'für die Animation
    Private Aufgabenzahl As Short ' Anzahl der zu lösenden Aufgaben
    Private gewaehlt As Short
    Private Hilfekennung As Short ' Thema der Programmhilfe
    ''' <summary>
    ''' Eleven pictures, indices 0 to 10.
    ''' </summary>
    Private Titelbilder(10) As Bitmap ' Bilder für den Hintergrund zu Beginn des Lernspiels
    ''' <summary>
    ''' Twelve pictures, indices 0 to 11.
    ''' </summary>
    Private Startbilder(11) As Bitmap ' Bilder für die Auswahlfunktion
    Private Anfang_Spiel As Boolean
    Private Anf_Prozent As Boolean
    Private Anf_Zins As Boolean

    ''' <summary>
    ''' InitializeComponent must run first: until it does, every WithEvents field above is Nothing
    ''' and no Handles clause is wired.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call; on the finalizer path it is False
        ' and other managed objects must be left alone. components can be Nothing, hence the
        ' check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must run in both cases; it releases the window handle and disposes the
        ' child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
