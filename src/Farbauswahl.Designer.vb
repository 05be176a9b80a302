<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Farbauswahl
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
        Me.LRot = New System.Windows.Forms.Label()
        Me.LGrün = New System.Windows.Forms.Label()
        Me.LBlau = New System.Windows.Forms.Label()
        Me.Rot = New System.Windows.Forms.NumericUpDown()
        Me.Grün = New System.Windows.Forms.NumericUpDown()
        Me.Blau = New System.Windows.Forms.NumericUpDown()
        Me.Vorschau = New System.Windows.Forms.Panel()
        Me.Vorgaben = New System.Windows.Forms.FlowLayoutPanel()
        Me.OK = New System.Windows.Forms.Button()
        Me.Abbrechen = New System.Windows.Forms.Button()
        CType(Me.Rot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grün, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LRot
        '
        Me.LRot.Location = New System.Drawing.Point(12, 14)
        Me.LRot.Name = "LRot"
        Me.LRot.Size = New System.Drawing.Size(45, 16)
        Me.LRot.TabIndex = 10
        Me.LRot.Text = "Rot"
        '
        'LGrün
        '
        Me.LGrün.Location = New System.Drawing.Point(12, 40)
        Me.LGrün.Name = "LGrün"
        Me.LGrün.Size = New System.Drawing.Size(45, 16)
        Me.LGrün.TabIndex = 11
        Me.LGrün.Text = "Grün"
        '
        'LBlau
        '
        Me.LBlau.Location = New System.Drawing.Point(12, 66)
        Me.LBlau.Name = "LBlau"
        Me.LBlau.Size = New System.Drawing.Size(45, 16)
        Me.LBlau.TabIndex = 12
        Me.LBlau.Text = "Blau"
        '
        'Rot
        '
        Me.Rot.Location = New System.Drawing.Point(60, 12)
        Me.Rot.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Rot.Name = "Rot"
        Me.Rot.Size = New System.Drawing.Size(55, 20)
        Me.Rot.TabIndex = 1
        Me.Rot.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Grün
        '
        Me.Grün.Location = New System.Drawing.Point(60, 38)
        Me.Grün.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Grün.Name = "Grün"
        Me.Grün.Size = New System.Drawing.Size(55, 20)
        Me.Grün.TabIndex = 2
        Me.Grün.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Blau
        '
        Me.Blau.Location = New System.Drawing.Point(60, 64)
        Me.Blau.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Blau.Name = "Blau"
        Me.Blau.Size = New System.Drawing.Size(55, 20)
        Me.Blau.TabIndex = 3
        Me.Blau.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Vorschau
        '
        Me.Vorschau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Vorschau.Location = New System.Drawing.Point(130, 12)
        Me.Vorschau.Name = "Vorschau"
        Me.Vorschau.Size = New System.Drawing.Size(158, 72)
        Me.Vorschau.TabIndex = 13
        '
        'Vorgaben
        '
        Me.Vorgaben.Location = New System.Drawing.Point(12, 94)
        Me.Vorgaben.Name = "Vorgaben"
        Me.Vorgaben.Size = New System.Drawing.Size(276, 28)
        Me.Vorgaben.TabIndex = 14
        '
        'OK
        '
        Me.OK.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OK.Location = New System.Drawing.Point(124, 132)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(79, 22)
        Me.OK.TabIndex = 4
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = False
        '
        'Abbrechen
        '
        Me.Abbrechen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Abbrechen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Abbrechen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Abbrechen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Abbrechen.Location = New System.Drawing.Point(209, 132)
        Me.Abbrechen.Name = "Abbrechen"
        Me.Abbrechen.Size = New System.Drawing.Size(79, 22)
        Me.Abbrechen.TabIndex = 5
        Me.Abbrechen.Text = "Abbrechen"
        Me.Abbrechen.UseVisualStyleBackColor = False
        '
        'Farbauswahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(300, 166)
        Me.ControlBox = False
        Me.Controls.Add(Me.Abbrechen)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Vorgaben)
        Me.Controls.Add(Me.Vorschau)
        Me.Controls.Add(Me.Blau)
        Me.Controls.Add(Me.Grün)
        Me.Controls.Add(Me.Rot)
        Me.Controls.Add(Me.LBlau)
        Me.Controls.Add(Me.LGrün)
        Me.Controls.Add(Me.LRot)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Farbauswahl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Farbauswahl"
        CType(Me.Rot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grün, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LRot As System.Windows.Forms.Label
    Friend WithEvents LGrün As System.Windows.Forms.Label
    Friend WithEvents LBlau As System.Windows.Forms.Label
    Friend WithEvents Rot As System.Windows.Forms.NumericUpDown
    Friend WithEvents Grün As System.Windows.Forms.NumericUpDown
    Friend WithEvents Blau As System.Windows.Forms.NumericUpDown
    Friend WithEvents Vorschau As System.Windows.Forms.Panel
    Friend WithEvents Vorgaben As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Abbrechen As System.Windows.Forms.Button
End Class
