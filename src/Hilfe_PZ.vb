Public Class Hilfe_PZ
    Dim Pfad As String                      ' Enhält Pfad zum Programm um den Pfad zu den Bildern und Sounddateien zu erhalten
    Dim Kennzahl As String                  ' Enthält die Kennzahl, die den Aufgabentyp identifiziert / 1.Ziffer: Typ (1=P,2=Z) 2.Ziffer:Art der Rechnung (0-3)
    Dim Bild As Image                       ' Enthält das auf der Hilfeseite zu zeigende Bild 
    Dim Nr As Short                         ' Nummer der Sounddatei
    Dim Pfadname As String                  ' Enthält den vollständigen Pfad und Name der Sounddatei
    Dim Bildname As String                  ' Enthält den Dateinamen zum Bild der Animationsfigur
    Dim Soundzeit As Integer                ' Enthält die Laufzeit der Sounddatei
    Dim Musik As Boolean                    ' Kennzeichen: Sound ein/aus ( weil Ton zur Animation gehört)
    Dim StopUhr As New Stopwatch            ' Zeitmessung

    ''' <summary>
    ''' Pfad, Kennzahl and Musik are copied from Menue_PZ once per load, so changes made while the
    ''' window is open are not seen. Close disposes a form shown with Show, so the next use of the
    ''' default instance loads again with the current Kennzahl.
    ''' </summary>
    Private Sub Hilfe_PZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Pfad = Menue_PZ.Pfad                                        ' Den aktuellen Pfad laden um die Po ststellung/Animationsfigur darzustellen
        Kennzahl = Menue_PZ.Kennzahl                                ' Die Kennzahl  des Rechenfensters ermitteln
        Musik = Menue_PZ.Musik
        ' Kennzahl is a two-character string, e.g. "21" shows Hilfe_Kapital.jpg. Any other value
        ' leaves Bild Nothing and the title "Hilfe", so the box shows no picture.
        Select Case Kennzahl                                        ' Die Aufgabenart nach der Kennzahl ermitteln und passende Informationen laden
            Case "10"                                               ' Die Kennzahl 10 = Prozenrechnung / Prozentwert gesucht
                Me.Text = "Prozentrechnung/Prozentwert gesucht/Hilfe"
                ' Image.FromFile throws if the file is missing and keeps the file locked while the
                ' image is in use.
                Bild = Image.FromFile(Pfad & "/Bilder/Hilfe_PW.jpg")
            Case "11"                                               ' Die Kennzahl 11 = Prozenrechnung / Grundwert gesucht
                Me.Text = "Prozentrechnung/Grundwert gesucht/Hilfe"
                Bild = Image.FromFile(Pfad & "/Bilder/Hilfe_G.jpg")
            Case "12"                                               ' Die Kennzahl 12 = Prozenrechnung / Prozentsatz gesucht
                Me.Text = "Prozentrechnung/Prozentsatz gesucht/Hilfe"
                Bild = Image.FromFile(Pfad & "/Bilder/Hilfe_PS.jpg")
            Case "20"                                               ' Die Kennzahl 20 = Zinsrechnung / Zinsen gesucht
                Me.Text = "Zinsrechnung/Zinsen gesucht/Hilfe"
                Bild = Image.FromFile(Pfad & "/Bilder/Hilfe_Zinsen.jpg")
            Case "21"                                               ' Die Kennzahl 21 = Zinsrechnung / Kapital gesucht
                Me.Text = "Zinsrechnung/Kapital gesucht/Hilfe"
                Bild = Image.FromFile(Pfad & "/Bilder/Hilfe_Kapital.jpg")
            Case "22"                                               ' Die Kennzahl 22 = Zinsrechnung / Zinssatz gesucht
                Me.Text = "Zinsrechnung/Zinssatz gesucht/Hilfe"
                Bild = Image.FromFile(Pfad & "/Bilder/Hilfe_Zinssatz.jpg")
            Case "23"                                               ' Die Kennzahl 23 = Zinsrechnung / Zeit gesucht
                Me.Text = "Zinsrechnung/Zeit gesucht/Hilfe"
                Bild = Image.FromFile(Pfad & "/Bilder/Hilfe_Zeit.jpg")
        End Select
        pb_hilfe.BackgroundImage = Bild
        ' The picture box and the button become usable only here, after the image is set. If
        ' loading throws, the button stays disabled.
        pb_hilfe.Visible = True
        bn_zurueck.Enabled = True
    End Sub

    Private Sub bn_zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_zurueck.Click
        Me.Close()
    End Sub

End Class
