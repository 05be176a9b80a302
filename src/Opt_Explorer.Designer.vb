<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Opt_Explorer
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
        Me.LSprung = New System.Windows.Forms.Label()
        Me.LKnoten = New System.Windows.Forms.Label()
        Me.Sprung = New System.Windows.Forms.NumericUpDown()
        Me.Knoten = New System.Windows.Forms.NumericUpDown()
        Me.GrößeG = New System.Windows.Forms.GroupBox()
        Me.SpeedG = New System.Windows.Forms.GroupBox()
        Me.ExpG = New System.Windows.Forms.GroupBox()
        Me.Klein = New System.Windows.Forms.RadioButton()
        Me.Mittel = New System.Windows.Forms.RadioButton()
        Me.Groß = New System.Windows.Forms.RadioButton()
        Me.Schnell = New System.Windows.Forms.RadioButton()
        Me.Genau = New System.Windows.Forms.RadioButton()
        Me.Rollen = New System.Windows.Forms.RadioButton()
        Me.Zeilen = New System.Windows.Forms.RadioButton()
        Me.OK = New System.Windows.Forms.Button()
        Me.Abbrechen = New System.Windows.Forms.Button()
        Me.GrößeG.SuspendLayout()
        Me.SpeedG.SuspendLayout()
        Me.ExpG.SuspendLayout()
        CType(Me.Sprung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knoten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrößeG
        '
        Me.GrößeG.Controls.Add(Me.Klein)
        Me.GrößeG.Controls.Add(Me.Mittel)
        Me.GrößeG.Controls.Add(Me.Groß)
        Me.GrößeG.Location = New System.Drawing.Point(12, 8)
        Me.GrößeG.Name = "GrößeG"
        Me.GrößeG.Size = New System.Drawing.Size(306, 46)
        Me.GrößeG.TabIndex = 1
        Me.GrößeG.TabStop = False
        Me.GrößeG.Text = "Größe der Vorschaubilder"
        '
        'Klein
        '
        Me.Klein.Location = New System.Drawing.Point(12, 19)
        Me.Klein.Name = "Klein"
        Me.Klein.Size = New System.Drawing.Size(90, 18)
        Me.Klein.TabIndex = 0
        Me.Klein.Text = "klein"
        '
        'Mittel
        '
        Me.Mittel.Location = New System.Drawing.Point(108, 19)
        Me.Mittel.Name = "Mittel"
        Me.Mittel.Size = New System.Drawing.Size(90, 18)
        Me.Mittel.TabIndex = 1
        Me.Mittel.Text = "mittel"
        '
        'Groß
        '
        Me.Groß.Location = New System.Drawing.Point(204, 19)
        Me.Groß.Name = "Groß"
        Me.Groß.Size = New System.Drawing.Size(90, 18)
        Me.Groß.TabIndex = 2
        Me.Groß.Text = "groß"
        '
        'SpeedG
        '
        Me.SpeedG.Controls.Add(Me.Schnell)
        Me.SpeedG.Controls.Add(Me.Genau)
        Me.SpeedG.Location = New System.Drawing.Point(12, 60)
        Me.SpeedG.Name = "SpeedG"
        Me.SpeedG.Size = New System.Drawing.Size(306, 46)
        Me.SpeedG.TabIndex = 2
        Me.SpeedG.TabStop = False
        Me.SpeedG.Text = "Vorschaubilder erzeugen"
        '
        'Schnell
        '
        Me.Schnell.Location = New System.Drawing.Point(12, 19)
        Me.Schnell.Name = "Schnell"
        Me.Schnell.Size = New System.Drawing.Size(140, 18)
        Me.Schnell.TabIndex = 0
        Me.Schnell.Text = "schnell"
        '
        'Genau
        '
        Me.Genau.Location = New System.Drawing.Point(156, 19)
        Me.Genau.Name = "Genau"
        Me.Genau.Size = New System.Drawing.Size(140, 18)
        Me.Genau.TabIndex = 1
        Me.Genau.Text = "genau"
        '
        'ExpG
        '
        Me.ExpG.Controls.Add(Me.Rollen)
        Me.ExpG.Controls.Add(Me.Zeilen)
        Me.ExpG.Location = New System.Drawing.Point(12, 112)
        Me.ExpG.Name = "ExpG"
        Me.ExpG.Size = New System.Drawing.Size(306, 46)
        Me.ExpG.TabIndex = 3
        Me.ExpG.TabStop = False
        Me.ExpG.Text = "Bildlauf im Explorer"
        '
        'Rollen
        '
        Me.Rollen.Location = New System.Drawing.Point(12, 19)
        Me.Rollen.Name = "Rollen"
        Me.Rollen.Size = New System.Drawing.Size(140, 18)
        Me.Rollen.TabIndex = 0
        Me.Rollen.Text = "rollend"
        '
        'Zeilen
        '
        Me.Zeilen.Location = New System.Drawing.Point(156, 19)
        Me.Zeilen.Name = "Zeilen"
        Me.Zeilen.Size = New System.Drawing.Size(140, 18)
        Me.Zeilen.TabIndex = 1
        Me.Zeilen.Text = "zeilenweise"
        '
        'LSprung
        '
        Me.LSprung.Location = New System.Drawing.Point(12, 170)
        Me.LSprung.Name = "LSprung"
        Me.LSprung.Size = New System.Drawing.Size(240, 16)
        Me.LSprung.TabIndex = 10
        Me.LSprung.Text = "Zeilen je Sprung"
        '
        'Sprung
        '
        Me.Sprung.Location = New System.Drawing.Point(258, 168)
        Me.Sprung.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Sprung.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Sprung.Name = "Sprung"
        Me.Sprung.Size = New System.Drawing.Size(60, 20)
        Me.Sprung.TabIndex = 4
        Me.Sprung.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Sprung.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LKnoten
        '
        Me.LKnoten.Location = New System.Drawing.Point(12, 196)
        Me.LKnoten.Name = "LKnoten"
        Me.LKnoten.Size = New System.Drawing.Size(240, 16)
        Me.LKnoten.TabIndex = 11
        Me.LKnoten.Text = "Bilder je Teilverzeichnis"
        '
        'Knoten
        '
        Me.Knoten.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Knoten.Location = New System.Drawing.Point(258, 194)
        Me.Knoten.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Knoten.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Knoten.Name = "Knoten"
        Me.Knoten.Size = New System.Drawing.Size(60, 20)
        Me.Knoten.TabIndex = 5
        Me.Knoten.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Knoten.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'OK
        '
        Me.OK.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OK.Location = New System.Drawing.Point(154, 230)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(79, 22)
        Me.OK.TabIndex = 6
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = False
        '
        'Abbrechen
        '
        Me.Abbrechen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Abbrechen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Abbrechen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Abbrechen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Abbrechen.Location = New System.Drawing.Point(239, 230)
        Me.Abbrechen.Name = "Abbrechen"
        Me.Abbrechen.Size = New System.Drawing.Size(79, 22)
        Me.Abbrechen.TabIndex = 7
        Me.Abbrechen.Text = "Abbrechen"
        Me.Abbrechen.UseVisualStyleBackColor = False
        '
        'Opt_Explorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(330, 264)
        Me.ControlBox = False
        Me.Controls.Add(Me.Abbrechen)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Knoten)
        Me.Controls.Add(Me.LKnoten)
        Me.Controls.Add(Me.Sprung)
        Me.Controls.Add(Me.LSprung)
        Me.Controls.Add(Me.ExpG)
        Me.Controls.Add(Me.SpeedG)
        Me.Controls.Add(Me.GrößeG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Opt_Explorer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Optionen des Explorers"
        CType(Me.Sprung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knoten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrößeG.ResumeLayout(False)
        Me.SpeedG.ResumeLayout(False)
        Me.ExpG.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LSprung As System.Windows.Forms.Label
    Friend WithEvents LKnoten As System.Windows.Forms.Label
    Friend WithEvents Sprung As System.Windows.Forms.NumericUpDown
    Friend WithEvents Knoten As System.Windows.Forms.NumericUpDown
    Friend WithEvents GrößeG As System.Windows.Forms.GroupBox
    Friend WithEvents SpeedG As System.Windows.Forms.GroupBox
    Friend WithEvents ExpG As System.Windows.Forms.GroupBox
    Friend WithEvents Klein As System.Windows.Forms.RadioButton
    Friend WithEvents Mittel As System.Windows.Forms.RadioButton
    Friend WithEvents Groß As System.Windows.Forms.RadioButton
    Friend WithEvents Schnell As System.Windows.Forms.RadioButton
    Friend WithEvents Genau As System.Windows.Forms.RadioButton
    Friend WithEvents Rollen As System.Windows.Forms.RadioButton
    Friend WithEvents Zeilen As System.Windows.Forms.RadioButton
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Abbrechen As System.Windows.Forms.Button
End Class
