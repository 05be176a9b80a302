<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Freischaltung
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
        Me.Lizenz = New System.Windows.Forms.Label()
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.Code = New System.Windows.Forms.TextBox()
        Me.Prüfen = New System.Windows.Forms.Button()
        Me.Schließen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lizenz
        '
        Me.Lizenz.Location = New System.Drawing.Point(12, 12)
        Me.Lizenz.Name = "Lizenz"
        Me.Lizenz.Size = New System.Drawing.Size(336, 40)
        Me.Lizenz.TabIndex = 0
        Me.Lizenz.Text = "Lizenz"
        '
        'LabelCode
        '
        Me.LabelCode.Location = New System.Drawing.Point(12, 60)
        Me.LabelCode.Name = "LabelCode"
        Me.LabelCode.Size = New System.Drawing.Size(336, 17)
        Me.LabelCode.TabIndex = 1
        Me.LabelCode.Text = "Freischaltcode"
        '
        'Code
        '
        Me.Code.Location = New System.Drawing.Point(12, 80)
        Me.Code.Name = "Code"
        Me.Code.Size = New System.Drawing.Size(336, 20)
        Me.Code.TabIndex = 2
        '
        'Prüfen
        '
        Me.Prüfen.Location = New System.Drawing.Point(182, 114)
        Me.Prüfen.Name = "Prüfen"
        Me.Prüfen.Size = New System.Drawing.Size(80, 24)
        Me.Prüfen.TabIndex = 3
        Me.Prüfen.Text = "Freischalten"
        Me.Prüfen.UseVisualStyleBackColor = True
        '
        'Schließen
        '
        Me.Schließen.Location = New System.Drawing.Point(268, 114)
        Me.Schließen.Name = "Schließen"
        Me.Schließen.Size = New System.Drawing.Size(80, 24)
        Me.Schließen.TabIndex = 4
        Me.Schließen.Text = "Schließen"
        Me.Schließen.UseVisualStyleBackColor = True
        '
        'Freischaltung
        '
        Me.AcceptButton = Me.Prüfen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Schließen
        Me.ClientSize = New System.Drawing.Size(360, 150)
        Me.Controls.Add(Me.Lizenz)
        Me.Controls.Add(Me.LabelCode)
        Me.Controls.Add(Me.Code)
        Me.Controls.Add(Me.Prüfen)
        Me.Controls.Add(Me.Schließen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Freischaltung"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Lizenz"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lizenz As System.Windows.Forms.Label
    Friend WithEvents LabelCode As System.Windows.Forms.Label
    Friend WithEvents Code As System.Windows.Forms.TextBox
    Friend WithEvents Prüfen As System.Windows.Forms.Button
    Friend WithEvents Schließen As System.Windows.Forms.Button
End Class
