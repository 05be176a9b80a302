<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgrammInfo
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Programm = New System.Windows.Forms.Label()
        Me.Versionsnummer = New System.Windows.Forms.Label()
        Me.Lizenz = New System.Windows.Forms.Label()
        Me.Schließen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Programm
        '
        Me.Programm.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Programm.Location = New System.Drawing.Point(12, 12)
        Me.Programm.Name = "Programm"
        Me.Programm.Size = New System.Drawing.Size(296, 28)
        Me.Programm.TabIndex = 0
        Me.Programm.Text = "LORVORIA"
        '
        'Versionsnummer
        '
        Me.Versionsnummer.Location = New System.Drawing.Point(12, 44)
        Me.Versionsnummer.Name = "Versionsnummer"
        Me.Versionsnummer.Size = New System.Drawing.Size(296, 18)
        Me.Versionsnummer.TabIndex = 1
        Me.Versionsnummer.Text = "Version"
        '
        'Lizenz
        '
        Me.Lizenz.Location = New System.Drawing.Point(12, 72)
        Me.Lizenz.Name = "Lizenz"
        Me.Lizenz.Size = New System.Drawing.Size(296, 40)
        Me.Lizenz.TabIndex = 2
        Me.Lizenz.Text = "Lizenz"
        '
        'Schließen
        '
        Me.Schließen.Location = New System.Drawing.Point(228, 122)
        Me.Schließen.Name = "Schließen"
        Me.Schließen.Size = New System.Drawing.Size(80, 24)
        Me.Schließen.TabIndex = 3
        Me.Schließen.Text = "Schließen"
        Me.Schließen.UseVisualStyleBackColor = True
        '
        'ProgrammInfo
        '
        Me.AcceptButton = Me.Schließen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Schließen
        Me.ClientSize = New System.Drawing.Size(320, 158)
        Me.Controls.Add(Me.Programm)
        Me.Controls.Add(Me.Versionsnummer)
        Me.Controls.Add(Me.Lizenz)
        Me.Controls.Add(Me.Schließen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProgrammInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Programm As System.Windows.Forms.Label
    Friend WithEvents Versionsnummer As System.Windows.Forms.Label
    Friend WithEvents Lizenz As System.Windows.Forms.Label
    Friend WithEvents Schließen As System.Windows.Forms.Button
End Class
