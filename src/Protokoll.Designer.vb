<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Protokoll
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Liste = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'Liste
        '
        Me.Liste.BackColor = System.Drawing.Color.White
        Me.Liste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Liste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Liste.Location = New System.Drawing.Point(0, 0)
        Me.Liste.Name = "Liste"
        Me.Liste.ReadOnly = True
        Me.Liste.Size = New System.Drawing.Size(420, 560)
        Me.Liste.TabIndex = 0
        Me.Liste.Text = ""
        '
        'Protokoll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 560)
        Me.Controls.Add(Me.Liste)
        Me.Name = "Protokoll"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Protokoll"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Liste As System.Windows.Forms.RichTextBox
End Class
