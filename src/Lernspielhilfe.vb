''' <summary>
''' Shows picture-based help topics that the user can page through, pick from a list and print. On
''' load, the topic names are copied from the combo box into Inhalt, and the Hilfekennung code picks
''' the first topic. Hilfenummer then holds the index of the current topic for navigation, display
''' and printing. Hilfe_aufrufen loads the JPG named after the current entry from the Hilfe folder
''' under Pfad, so each list entry must match an image file name.
''' </summary>
Public Class Lernspielhilfe
    ''' <summary>
    ''' Inhalt mirrors the combo box entries by index; only indices 0 to 60 exist, so the list can
    ''' hold at most 61 topics.
    ''' </summary>
    Private Inhalt(60) As String 'Ausweiten für das Umbauen in dem Hilfeteil
    Private Pfad As String
    Private Hilfenummer As Short
    ''' <summary>
    ''' Last valid index into Inhalt, i.e. the entry count minus one; an empty list leaves it at -1.
    ''' </summary>
    Private Max_Hilfenummer As Short
    Friend Hilfekennung As Short

    Private Sub Lernspielhilfe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Item_Hilfe As Object

        Pfad = Menue_PZ.Pfad 'Übergabe des Pfadwertes

        Max_Hilfenummer = 0
        For Each Item_Hilfe In cb_Inhalt.Items 'Alle Einträge der Combobox mit Hilfen durchlaufen
            ' Indexing Items by the running counter copies the entries in list order, so Inhalt(i)
            ' always matches combo index i.
            Inhalt(Max_Hilfenummer) = cb_Inhalt.Items(Max_Hilfenummer) 'Hilfeliste erstellen
            Max_Hilfenummer = Max_Hilfenummer + 1
        Next
        Max_Hilfenummer = Max_Hilfenummer - 1

        'Hier kann die Kennung für die erste Hilfeanzeige als Parameter übergeben werden
        ' The caller sets Hilfekennung before the form loads. Each code picks a topic whose image
        ' name matches its list entry. An unknown code leaves the box text and the picture
        ' unchanged.
        Select Case Hilfekennung
            Case 1 'Startfenster'
                cb_Inhalt.Text = "Startfenster"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Startfenster.jpg")

            Case 10 'Anzahl der Lernwilligen'
                cb_Inhalt.Text = "Anzahl der Lernwilligen"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Anzahl der Lernwilligen.jpg")

            Case 15  'Lernspiel-Prozent-Zins'
                cb_Inhalt.Text = "Lernspiel-Prozent-Zins"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Lernspiel-Prozent-Zins.jpg")

            Case 20  'Übungen-beendet'
                cb_Inhalt.Text = "Übungen-beendet"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Übungen-beendet.jpg")

            Case 201  'Arbeitsblatt drucken-Übungen'
                cb_Inhalt.Text = "Arbeitsblatt drucken-Übungen"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Arbeitsblatt drucken-Übungen.jpg")

            Case 25 'Übungen-Prozentrechnung'
                cb_Inhalt.Text = "Übungen-Prozentrechnen"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Übungen-Prozentrechnen.jpg")
            Case 251 'Übungen-Zinsrechnen'
                cb_Inhalt.Text = "Übungen-Zinsrechnen"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Übungen-Zinsrechnen.jpg")

            Case 30 'Auswertungsfenster'
                cb_Inhalt.Text = "Auswertungsfenster"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Auswertungsfenster.jpg")

            Case 31 ' Auswertung-Übung'
                cb_Inhalt.Text = "Auswertung-Übung"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Auswertung-Übung.jpg")

            Case 32 'Auswertung-Test'
                cb_Inhalt.Text = "Auswertung-Test"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Auswertung-Test.jpg")

            Case 33 'Arbeitsblatt drucken-Titel'
                cb_Inhalt.Text = "Arbeitsblatt drucken-Titel"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Arbeitsblatt drucken-Titel.jpg")

            Case 34 'Arbeitsblatt drucken-Auswertung'
                cb_Inhalt.Text = "Arbeitsblatt drucken-Auswertung"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Arbeitsblatt drucken-Auswertung.jpg")

            Case 35 'Arbeitsblatt drucken'
                cb_Inhalt.Text = "Arbeitsblatt drucken"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Arbeitsblatt drucken.jpg")

            Case 4 'Würfelspiel Start'
                cb_Inhalt.Text = "Würfelspiel"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Würfelspiel.jpg")

            Case 55  'Grundeinstellungen-Prozent-Zins'
                cb_Inhalt.Text = "Grundeinstellungen-Prozent-Zins"
                pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/Grundeinstellungen-Prozent-Zins.jpg")


        End Select
        ' If the box text matches no entry, for example after an unknown code, the lookup yields 0
        ' and navigation starts at the first topic.
        Hilfenummer = CShort(Nummer_feststellen(cb_Inhalt.Text))
    End Sub
    Private Sub cb_Inhalt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Inhalt.SelectedIndexChanged
        ' The combo index can be used directly because Inhalt was filled from the same list in the
        ' same order.
        Hilfenummer = cb_Inhalt.SelectedIndex
        Hilfe_aufrufen()
    End Sub
    ''' <summary>
    ''' The image path is built from the topic name: "Startfenster" gives Pfad &amp;
    ''' "/Hilfe/Startfenster.jpg". The old image is disposed only after the new one is assigned, so
    ''' the picture box never shows a disposed image and the old file is released.
    ''' </summary>
    Sub Hilfe_aufrufen()

        cb_Inhalt.Text = Inhalt(Hilfenummer)
        cb_Inhalt.SelectAll()
        Dim altes_Bild As Image = pb_Hilfe.Image
        pb_Hilfe.Image = Image.FromFile(Pfad & "/Hilfe/" & Inhalt(Hilfenummer) & ".jpg")
        If altes_Bild IsNot Nothing Then altes_Bild.Dispose()
    End Sub
    ''' <summary>
    ''' Linear search from index 0 to Max_Hilfenummer that stops at the first match; the local Short
    ''' starts at 0, which is the result when no entry matches.
    ''' </summary>
    Function Nummer_feststellen(ByVal Text As String)
        Dim Hilfenummer As Short

        For i As Short = 0 To Max_Hilfenummer
            If Inhalt(i) = Text Then
                Hilfenummer = i
                Exit For
            End If

        Next
        Return (Hilfenummer)

    End Function

    Sub Leer()
        Dim Item As Object

        Item = cb_Inhalt.SelectedItem
    End Sub

    Private Sub bn_zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_zurueck.Click
        ' Back wraps around: with 15 topics (Max_Hilfenummer 14), pressing back at index 0 jumps
        ' to 14.
        If Hilfenummer > 0 Then  'Min Hilfenummer
            Hilfenummer = Hilfenummer - 1
        Else
            Hilfenummer = Max_Hilfenummer
        End If
        Hilfe_aufrufen()

    End Sub
    Private Sub bn_vor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_vor.Click
        ' Forward wraps the same way: at index 14 of 15 topics, it returns to 0.
        If Hilfenummer < Max_Hilfenummer Then 'Max Hilfenummer
            Hilfenummer = Hilfenummer + 1
        Else
            Hilfenummer = 0
        End If
        Hilfe_aufrufen()
    End Sub

    Sub Datei_drucken()
        ' Printing to a file is turned off, and the page handler runs only when the dialog is
        ' confirmed with OK.
        PD_Dialog.AllowPrintToFile = False
        If PD_Dialog.ShowDialog = DialogResult.OK Then
            Hilfe_drucken.Print()
        End If
    End Sub
    Private Sub Hilfe_drucken_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Hilfe_drucken.PrintPage
        ' Under Mono a printer's Graphics takes the program's 1/100 inch as points (1/72 inch) and hands the
        ' same Graphics to every page, so the transform is reset and scaled by 72/100 on each page.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not Hilfe_drucken.PrintController.IsPreview Then
            e.Graphics.ResetTransform()
            e.Graphics.ScaleTransform(0.72, 0.72)
        End If
        Dim HilfeSchrift As New Font("Microsoft Sans Serif", 12)
        Dim Schriftabstand As Single = 25
        Dim Spalte, Zeile As Single

        ' The heading goes at the top-left margin, and the current help image goes 50 units below
        ' it. HasMorePages is never set, so each print job is a single page. The font is created
        ' and disposed on every page.
        Spalte = e.MarginBounds.Left
        Zeile = e.MarginBounds.Top
        e.Graphics.DrawString("Hilfe zu: " & Inhalt(Hilfenummer), HilfeSchrift, Brushes.Black, Spalte, Zeile)
        e.Graphics.DrawImage(pb_Hilfe.Image, Spalte, Zeile + 50)
        HilfeSchrift.Dispose()
    End Sub

    Private Sub bn_Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Drucken.Click
        Datei_drucken()
    End Sub

    Private Sub bn_Ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bn_Ende.Click
        ' Closing the form ends the help display; the next topic must be chosen through
        ' Hilfekennung before the form loads again.
        Me.Close()
    End Sub
End Class
