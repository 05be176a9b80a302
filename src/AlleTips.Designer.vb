<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlleTips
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
        Me.Tips = New System.Windows.Forms.TextBox()
        Me.Schließen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Tips
        '
        Me.Tips.BackColor = System.Drawing.SystemColors.Window
        Me.Tips.Location = New System.Drawing.Point(12, 12)
        Me.Tips.Name = "Tips"
        Me.Tips.Size = New System.Drawing.Size(416, 216)
        Me.Tips.TabIndex = 0
        Me.Tips.Multiline = True
        Me.Tips.ReadOnly = True
        Me.Tips.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Schließen
        '
        Me.Schließen.Location = New System.Drawing.Point(348, 238)
        Me.Schließen.Name = "Schließen"
        Me.Schließen.Size = New System.Drawing.Size(80, 24)
        Me.Schließen.TabIndex = 1
        Me.Schließen.Text = "Schließen"
        Me.Schließen.UseVisualStyleBackColor = True
        '
        'AlleTips
        '
        Me.AcceptButton = Me.Schließen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Schließen
        Me.ClientSize = New System.Drawing.Size(440, 274)
        Me.Controls.Add(Me.Tips)
        Me.Controls.Add(Me.Schließen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AlleTips"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Tips"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tips As System.Windows.Forms.TextBox
    Friend WithEvents Schließen As System.Windows.Forms.Button
End Class
