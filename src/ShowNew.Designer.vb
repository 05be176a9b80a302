<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShowNew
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
        Me.LabelOrdner = New System.Windows.Forms.Label()
        Me.Ordner = New System.Windows.Forms.TextBox()
        Me.Durchsuchen = New System.Windows.Forms.Button()
        Me.Bildformat = New System.Windows.Forms.GroupBox()
        Me.Format0 = New System.Windows.Forms.RadioButton()
        Me.Format1 = New System.Windows.Forms.RadioButton()
        Me.Anlegen = New System.Windows.Forms.Button()
        Me.Abbrechen = New System.Windows.Forms.Button()
        Me.Bildformat.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelOrdner
        '
        Me.LabelOrdner.Location = New System.Drawing.Point(12, 12)
        Me.LabelOrdner.Name = "LabelOrdner"
        Me.LabelOrdner.Size = New System.Drawing.Size(416, 17)
        Me.LabelOrdner.TabIndex = 0
        Me.LabelOrdner.Text = "Ordner der neuen Bildshow (vollständiger Pfad)"
        '
        'Ordner
        '
        Me.Ordner.Location = New System.Drawing.Point(12, 32)
        Me.Ordner.Name = "Ordner"
        Me.Ordner.Size = New System.Drawing.Size(378, 20)
        Me.Ordner.TabIndex = 1
        '
        'Durchsuchen
        '
        Me.Durchsuchen.Location = New System.Drawing.Point(396, 31)
        Me.Durchsuchen.Name = "Durchsuchen"
        Me.Durchsuchen.Size = New System.Drawing.Size(32, 22)
        Me.Durchsuchen.TabIndex = 2
        Me.Durchsuchen.Text = "..."
        Me.Durchsuchen.UseVisualStyleBackColor = True
        '
        'Bildformat
        '
        Me.Bildformat.Controls.Add(Me.Format0)
        Me.Bildformat.Controls.Add(Me.Format1)
        Me.Bildformat.Location = New System.Drawing.Point(12, 64)
        Me.Bildformat.Name = "Bildformat"
        Me.Bildformat.Size = New System.Drawing.Size(416, 50)
        Me.Bildformat.TabIndex = 3
        Me.Bildformat.TabStop = False
        Me.Bildformat.Text = "Bildformat"
        '
        'Format0
        '
        Me.Format0.Checked = True
        Me.Format0.Location = New System.Drawing.Point(12, 20)
        Me.Format0.Name = "Format0"
        Me.Format0.Size = New System.Drawing.Size(180, 20)
        Me.Format0.TabIndex = 0
        Me.Format0.TabStop = True
        Me.Format0.Text = "4:3 (XGA)"
        Me.Format0.UseVisualStyleBackColor = True
        '
        'Format1
        '
        Me.Format1.Location = New System.Drawing.Point(208, 20)
        Me.Format1.Name = "Format1"
        Me.Format1.Size = New System.Drawing.Size(180, 20)
        Me.Format1.TabIndex = 1
        Me.Format1.Text = "16:9 (HDTV)"
        Me.Format1.UseVisualStyleBackColor = True
        '
        'Anlegen
        '
        Me.Anlegen.Location = New System.Drawing.Point(262, 128)
        Me.Anlegen.Name = "Anlegen"
        Me.Anlegen.Size = New System.Drawing.Size(80, 24)
        Me.Anlegen.TabIndex = 4
        Me.Anlegen.Text = "Anlegen"
        Me.Anlegen.UseVisualStyleBackColor = True
        '
        'Abbrechen
        '
        Me.Abbrechen.Location = New System.Drawing.Point(348, 128)
        Me.Abbrechen.Name = "Abbrechen"
        Me.Abbrechen.Size = New System.Drawing.Size(80, 24)
        Me.Abbrechen.TabIndex = 5
        Me.Abbrechen.Text = "Abbrechen"
        Me.Abbrechen.UseVisualStyleBackColor = True
        '
        'ShowNew
        '
        Me.AcceptButton = Me.Anlegen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Abbrechen
        Me.ClientSize = New System.Drawing.Size(440, 164)
        Me.Controls.Add(Me.LabelOrdner)
        Me.Controls.Add(Me.Ordner)
        Me.Controls.Add(Me.Durchsuchen)
        Me.Controls.Add(Me.Bildformat)
        Me.Controls.Add(Me.Anlegen)
        Me.Controls.Add(Me.Abbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ShowNew"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Neue Bildshow"
        Me.Bildformat.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelOrdner As System.Windows.Forms.Label
    Friend WithEvents Ordner As System.Windows.Forms.TextBox
    Friend WithEvents Durchsuchen As System.Windows.Forms.Button
    Friend WithEvents Bildformat As System.Windows.Forms.GroupBox
    Friend WithEvents Format0 As System.Windows.Forms.RadioButton
    Friend WithEvents Format1 As System.Windows.Forms.RadioButton
    Friend WithEvents Anlegen As System.Windows.Forms.Button
    Friend WithEvents Abbrechen As System.Windows.Forms.Button
End Class
