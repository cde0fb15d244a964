Namespace My

    ' Startet das Programm mit Menue_PZ. Es endet erst, wenn alle Fenster geschlossen sind, so dass
    ' Auswertung.Beenden das Hauptfenster schließen und neu zeigen kann.
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.Menue_PZ
        End Sub
    End Class
End Namespace
