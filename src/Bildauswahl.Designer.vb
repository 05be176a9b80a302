<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bildauswahl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bildauswahl))
        Me.Auswahl = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BildNr = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Ergänzen_B = New System.Windows.Forms.Button()
        Me.Löschen_B = New System.Windows.Forms.Button()
        CType(Me.BildNr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Auswahl
        '
        Me.Auswahl.Location = New System.Drawing.Point(40, 50)
        Me.Auswahl.Multiline = True
        Me.Auswahl.Name = "Auswahl"
        Me.Auswahl.ReadOnly = True
        Me.Auswahl.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Auswahl.Size = New System.Drawing.Size(307, 77)
        Me.Auswahl.TabIndex = 0
        Me.Auswahl.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(37, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(74, 17)
        Me.Label1.TabIndex = 122
        Me.Label1.Text = "Ausgewählt"
        '
        'BildNr
        '
        Me.BildNr.Location = New System.Drawing.Point(84, 152)
        Me.BildNr.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.BildNr.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.BildNr.Name = "BildNr"
        Me.BildNr.Size = New System.Drawing.Size(48, 20)
        Me.BildNr.TabIndex = 1
        Me.BildNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BildNr.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(37, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(41, 17)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "Bild"
        '
        'Ergänzen_B
        '
        Me.Ergänzen_B.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Ergänzen_B.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ergänzen_B.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Ergänzen_B.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ergänzen_B.Image = CType(resources.GetObject("Ergänzen_B.Image"), System.Drawing.Image)
        Me.Ergänzen_B.Location = New System.Drawing.Point(176, 148)
        Me.Ergänzen_B.Name = "Ergänzen_B"
        Me.Ergänzen_B.Size = New System.Drawing.Size(76, 24)
        Me.Ergänzen_B.TabIndex = 2
        Me.Ergänzen_B.Text = "Ergänzen"
        Me.Ergänzen_B.UseVisualStyleBackColor = False
        '
        'Löschen_B
        '
        Me.Löschen_B.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Löschen_B.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Löschen_B.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Löschen_B.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Löschen_B.Image = CType(resources.GetObject("Löschen_B.Image"), System.Drawing.Image)
        Me.Löschen_B.Location = New System.Drawing.Point(271, 148)
        Me.Löschen_B.Name = "Löschen_B"
        Me.Löschen_B.Size = New System.Drawing.Size(76, 24)
        Me.Löschen_B.TabIndex = 3
        Me.Löschen_B.Text = "Löschen"
        Me.Löschen_B.UseVisualStyleBackColor = False
        '
        'Bildauswahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 199)
        Me.Controls.Add(Me.Löschen_B)
        Me.Controls.Add(Me.Ergänzen_B)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BildNr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Auswahl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bildauswahl"
        Me.Text = "Bildauswahl"
        CType(Me.BildNr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Auswahl As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BildNr As System.Windows.Forms.NumericUpDown
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ergänzen_B As System.Windows.Forms.Button
    Friend WithEvents Löschen_B As System.Windows.Forms.Button

End Class
