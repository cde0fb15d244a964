' Loads the player figures and the animation frames for the game board, switches speech output on
' and off, and runs a talking animation timed against a sound clip. Aufforderung_sprechen stores a
' clip name and a duration. Sprechen then restarts the Stopwatch, plays the WAV and enables
' Timer_sprechen. Each tick shows the next of eight frames until the elapsed time passes
' Soundzeit, then stops and clears itself, and Sprechen_abbrechen ends the same cycle early. Musik
' gates both starting and cancelling, and bn_Sprache_Click sets it, also pushing it to
' Rechenblatt_P, Rechenblatt_Z and Menue_PZ when Kennung is 6.
Option Strict On


Partial Public Class Spielbrett
    Inherits System.Windows.Forms.Form


    ' Spielfiguren- und Sprechbilder laden:

    Public Sub Spielfiguren_laden()                 ' Die Spielfiguren laden
        Dim hilf_pfad As String
        ' Player i fills slot i with its figure and slot i+3 with the underscore-prefixed variant,
        ' so slots 1 to 3 and 4 to 6 stay paired by player.
        For i As Short = 1 To AZ_Spieler            'AZ_Spieler entspricht der Anzahl der Spieler
            Select Case i
                Case 1
                    ' Without an own choice, column 0 of Spielerliste is used directly as the file
                    ' name. With an own choice, column 1 equal to "m" picks m_i and any other
                    ' value picks w_i. For example, player 2 with "w" loads w_2.jpg and _w_2.jpg.
                    If Eigene_Wahl = False Then hilf_pfad = Spielerliste(1, 0) Else If Spielerliste(1, 1) = "m" Then hilf_pfad = "m_1" Else hilf_pfad = "w_1"
                    ' FromFile returns an Image, so Option Strict requires the explicit cast to
                    ' Bitmap. A missing file raises an exception here and stops the loading.
                    Spielfiguren(1) = CType(Bitmap.FromFile(Pfad & "/Bilder/" & hilf_pfad & ".jpg"), Bitmap)
                    Spielfiguren(4) = CType(Bitmap.FromFile(Pfad & "/Bilder/_" & hilf_pfad & ".jpg"), Bitmap)
                Case 2
                    If Eigene_Wahl = False Then hilf_pfad = Spielerliste(2, 0) Else If Spielerliste(2, 1) = "m" Then hilf_pfad = "m_2" Else hilf_pfad = "w_2"
                    Spielfiguren(2) = CType(Bitmap.FromFile(Pfad & "/Bilder/" & hilf_pfad & ".jpg"), Bitmap)
                    Spielfiguren(5) = CType(Bitmap.FromFile(Pfad & "/Bilder/_" & hilf_pfad & ".jpg"), Bitmap)
                Case 3
                    If Eigene_Wahl = False Then hilf_pfad = Spielerliste(3, 0) Else If Spielerliste(3, 1) = "m" Then hilf_pfad = "m_3" Else hilf_pfad = "w_3"
                    Spielfiguren(3) = CType(Bitmap.FromFile(Pfad & "/Bilder/" & hilf_pfad & ".jpg"), Bitmap)
                    Spielfiguren(6) = CType(Bitmap.FromFile(Pfad & "/Bilder/_" & hilf_pfad & ".jpg"), Bitmap)
            End Select
        Next i
    End Sub

    Public Sub Sprechbilder_laden()                 ' Die Bilder für die Animation laden
        ' Indices 1 through 8 are copied because the tick handler cycles through exactly these
        ' eight frames.
        For i As Short = 1 To 8
            Sprechbilder(i) = Menue_PZ.Bilder(i)
        Next i
    End Sub

    'Sprachausgabe ein-und ausschalten
    Private Sub bn_Sprache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Sprache.Click
        ' The button caption doubles as the state: "Sprache aus" on the button means speech is
        ' currently on, so clicking turns it off and flips the caption.
        If bn_Sprache.Text = "Sprache aus" Then
            bn_Sprache.Text = "Sprache an"
            Musik = False
            ' Only Kennung 6 spreads the setting to the calculation forms and the menu. Every
            ' other value changes just this form's Musik flag.
            Select Case Kennung
                Case 6
                    'In allen Rechenformularen Musik ausschalten:
                    Rechenblatt_P.Musik = False
                    Rechenblatt_Z.Musik = False
                    Menue_PZ.Musik = False
                Case Else
                    'aktuelles Formular = Spielbrett: Musik ausschalten
            End Select
        Else
            bn_Sprache.Text = "Sprache aus"
            Musik = True
            Select Case Kennung
                Case 6
                    'Musik in allen Rechenformularen einschalten:
                    Rechenblatt_P.Musik = True
                    Rechenblatt_Z.Musik = True
                    Menue_PZ.Musik = True
                Case Else
                    'aktuelles Formular = Spielbrett: Musik einschalten
            End Select
        End If
    End Sub

    ' Die Soundzeit feststellen
    Function Sounddauer_feststellen(ByVal Id As String) As Object
        ' Any Id other than "w", "ng_", "_ng" or "n" falls through all cases and returns this
        ' default of 1000 ms.
        Dim Soundlaenge As String = "1000"
        ' The outer Select picks the clip kind and the inner one picks by the active player's name
        ' in column 0. Names not listed take each table's Case Else value, so Id "ng_" for "Mary
        ' Meister" yields "4300".
        Select Case Id
            Case "w"
                Select Case Spielerliste(aktiver_Spieler, 0)
                    Case "Chefin"
                        Soundlaenge = "2250"
                    Case "Merlin"
                        Soundlaenge = "2400"
                    Case "Mr. Big"
                        Soundlaenge = "2600"
                    Case "Einstein"
                        Soundlaenge = "2250"
                    Case "Schlaumaus"
                        Soundlaenge = "3000"
                    Case "Dr. Schlau"
                        Soundlaenge = "2500"
                    Case "Mary Meister"
                        Soundlaenge = "2500"
                    Case "Harry Hirn"
                        Soundlaenge = "2300"
                    Case "Gripsy"
                        Soundlaenge = "2200"
                    Case "Lara"
                        Soundlaenge = "2550"
                    Case "Madame Curie"
                        Soundlaenge = "2600"
                    Case "Boss"
                        Soundlaenge = "2300"
                    Case Else
                        Soundlaenge = "2200"
                End Select
            Case "ng_"
                Select Case Spielerliste(aktiver_Spieler, 0)
                    Case "Schlaumaus"
                        Soundlaenge = "3700"
                    Case "Chefin"
                        Soundlaenge = "3250"
                    Case "Merlin"
                        Soundlaenge = "3300"
                    Case "Einstein"
                        Soundlaenge = "3540"
                    Case "Mr. Big"
                        Soundlaenge = "3450"
                    Case "Dr. Schlau"
                        Soundlaenge = "3700"
                    Case "Mary Meister"
                        Soundlaenge = "4300"
                    Case "Harry Hirn"
                        Soundlaenge = "3200"
                    Case "Gripsy"
                        Soundlaenge = "3350"
                    Case "Lara"
                        Soundlaenge = "3230"
                    Case "Madame Curie"
                        Soundlaenge = "3600"
                    Case "Boss"
                        Soundlaenge = "3100"
                    Case Else
                        Soundlaenge = "3100"
                End Select
            ' "_ng" has its own table, separate from "ng_", even where the numbers coincide, such
            ' as "Einstein" at 3540 in both.
            Case "_ng"
                Select Case Spielerliste(aktiver_Spieler, 0)
                    Case "Schlaumaus"
                        Soundlaenge = "4000"
                    Case "Chefin"
                        Soundlaenge = "3400"
                    Case "Merlin"
                        Soundlaenge = "3400"
                    Case "Einstein"
                        Soundlaenge = "3540"
                    Case "Mr. Big"
                        Soundlaenge = "3500"
                    Case "Dr. Schlau"
                        Soundlaenge = "3450"
                    Case "Mary Meister"
                        Soundlaenge = "3150"
                    Case "Harry Hirn"
                        Soundlaenge = "3300"
                    Case "Gripsy"
                        Soundlaenge = "3350"
                    Case "Lara"
                        Soundlaenge = "3230"
                    Case "Madame Curie"
                        Soundlaenge = "3600"
                    Case "Boss"
                        Soundlaenge = "3300"
                    Case Else
                        Soundlaenge = "3200"
                End Select
            Case "n"
                Select Case Spielerliste(aktiver_Spieler, 0)
                    Case "Chefin"
                        Soundlaenge = "2400"
                    Case "Merlin"
                        Soundlaenge = "2600"
                    Case "Mr. Big"
                        Soundlaenge = "2700"
                    Case "Einstein"
                        Soundlaenge = "2600"
                    Case "Schlaumaus"
                        Soundlaenge = "2850"
                    Case "Dr. Schlau"
                        Soundlaenge = "2650"
                    Case "Mary Meister"
                        Soundlaenge = "2300"
                    Case "Harry Hirn"
                        Soundlaenge = "2500"
                    Case "Gripsy"
                        Soundlaenge = "2500"
                    Case "Lara"
                        Soundlaenge = "2700"
                    Case "Madame Curie"
                        Soundlaenge = "2850"
                    Case "Boss"
                        Soundlaenge = "2300"
                    Case Else
                        Soundlaenge = "2300"
                End Select
        End Select
        ' The duration leaves as a String inside an Object, so under Option Strict a caller must
        ' convert it before passing it as the Integer Zeit.
        Return Soundlaenge
    End Function

    ' Unterroutine um die Prozedur "Sprechen" in betriebsbereite Stellung zu bringen
    Public Sub Aufforderung_sprechen(ByVal Sounddatei As String, ByVal Zeit As Integer)
        Soundzeit = Zeit
        ' Pfadname is relative and is joined to Pfad only in Sprechen. The caller passes the clip
        ' name without the .wav extension.
        Pfadname = "\sound\" & Sounddatei & ".wav"
        ' Sprechen reads Soundzeit and Pfadname, so both must be set before this call.
        Sprechen()
    End Sub

    ' Die Prozedur zum Spielstart bereitmachen
    Public Sub Sprechen()
        If Musik = True Then
            ' Restart zeroes the watch, so a new prompt during a running one is timed from its own start.
            StopUhr.Restart()                                                                   ' Messung starten
            ' Background mode returns at once, so the animation timer runs while the clip is still
            ' sounding.
            My.Computer.Audio.Play(Pfad & Pfadname, AudioPlayMode.Background)                   ' Soundmeldung im Hintergund abspielen
            ' The timer is never disabled here; the tick handler switches it off once Soundzeit is
            ' exceeded.
            Timer_sprechen.Enabled = True                                                       ' Bild Timer freigeben (startet die Animation, wenn die Zeit abgelaufen ist)
        End If
    End Sub

    ' Sprechen abbrechen
    Public Sub Sprechen_abbrechen()
        If Musik = True Then
            Timer_sprechen.Enabled = False                                                      ' Timer anhalten
            pb_Hinweis.Image = Nothing                                                          ' Sprechanimation löschen
            StopUhr.Reset()                                                                     ' Messung zurück auf Anfang
            ' Playing the short Leer.wav in the background replaces the clip still sounding, which
            ' silences it along with the stopped animation.
            My.Computer.Audio.Play(Pfad & "\sound\Leer.wav", AudioPlayMode.Background)
        End If
    End Sub

    ' Animation steuern:

    Private Sub Timer_sprechen_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_sprechen.Tick
        ' Bildzaehler_spr must lie in 1 to 8 on entry, because Sprechbilder is filled only at
        ' those indices.
        pb_Hinweis.Image = Sprechbilder(Bildzaehler_spr)                                        ' Bild aufrufen
        Bildzaehler_spr += CShort(1)                                                            ' Zähler erhöhen
        ' The counter wraps after the eighth frame: 8 becomes 9, which is reset to 1 so the next
        ' tick shows frame 1.
        If Bildzaehler_spr = 9 Then Bildzaehler_spr = 1
        Verstrichene_Zeit = CInt(StopUhr.ElapsedMilliseconds)
        ' The check runs after a frame has been shown, so every started prompt shows at least one
        ' frame. With Soundzeit 2500, the animation stops on the first tick after 2500 ms have
        ' elapsed.
        If Verstrichene_Zeit > Soundzeit Then                                                   'Häufiger Abbruch des Timers. wegen kleineren Geschwindigkeitseinbruch beim Youtube
            Timer_sprechen.Enabled = False                                                      ' Timer anhalten
            ' Resetting the counter here makes the next prompt begin with the first frame.
            Bildzaehler_spr = 1                                                                 'Animation zurück auf Anfang
            pb_Hinweis.Image = Nothing                                                          ' Sprechanimation löschen
            StopUhr.Reset()                                                                     ' Messung zurück auf Anfang
        End If
    End Sub

    ' Hilfe anzeigen:

    Private Sub bn_Programmhilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Programmhilfe.Click
        ' The code is set before Show, so the help form already holds the value when it appears.
        Lernspielhilfe.Hilfekennung = 4 ' Hilfe anzeigen
        Lernspielhilfe.Show()
    End Sub

End Class
