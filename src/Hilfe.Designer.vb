<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hilfe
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
        Me.Inhalt = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Inhalt
        '
        Me.Inhalt.BackColor = System.Drawing.SystemColors.Window
        Me.Inhalt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Inhalt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Inhalt.Location = New System.Drawing.Point(0, 0)
        Me.Inhalt.Multiline = True
        Me.Inhalt.Name = "Inhalt"
        Me.Inhalt.ReadOnly = True
        Me.Inhalt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Inhalt.Size = New System.Drawing.Size(480, 460)
        Me.Inhalt.TabIndex = 0
        '
        'Hilfe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 460)
        Me.Controls.Add(Me.Inhalt)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "Hilfe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Hilfe"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Inhalt As System.Windows.Forms.TextBox
End Class
