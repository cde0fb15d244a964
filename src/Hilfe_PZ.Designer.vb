<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hilfe_PZ
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
        ' The help picture is loaded from file on each load and released with the form.
        If disposing AndAlso Bild IsNot Nothing Then Bild.Dispose()
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hilfe_PZ))
        Me.bn_zurueck = New System.Windows.Forms.Button
        Me.pb_hilfe = New System.Windows.Forms.PictureBox
        CType(Me.pb_hilfe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bn_zurueck
        '
        Me.bn_zurueck.Enabled = False
        Me.bn_zurueck.Location = New System.Drawing.Point(273, 502)
        Me.bn_zurueck.Name = "bn_zurueck"
        Me.bn_zurueck.Size = New System.Drawing.Size(221, 36)
        Me.bn_zurueck.TabIndex = 0
        Me.bn_zurueck.Text = "Zurück zur Aufgabe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.bn_zurueck.UseVisualStyleBackColor = True
        '
        'pb_hilfe
        '
        Me.pb_hilfe.BackColor = System.Drawing.Color.Transparent
        Me.pb_hilfe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_hilfe.Location = New System.Drawing.Point(45, 45)
        Me.pb_hilfe.Name = "pb_hilfe"
        Me.pb_hilfe.Size = New System.Drawing.Size(694, 445)
        Me.pb_hilfe.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_hilfe.TabIndex = 1
        Me.pb_hilfe.TabStop = False
        Me.pb_hilfe.Visible = False
        '
        'Hilfe_PZ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(790, 566)
        Me.Controls.Add(Me.bn_zurueck)
        Me.Controls.Add(Me.pb_hilfe)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Hilfe_PZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hilfe"
        CType(Me.pb_hilfe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bn_zurueck As System.Windows.Forms.Button
    Friend WithEvents pb_hilfe As System.Windows.Forms.PictureBox
End Class
