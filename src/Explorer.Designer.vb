<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Explorer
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Explorer))
        Me.SC = New System.Windows.Forms.SplitContainer()
        Me.PB = New System.Windows.Forms.PictureBox()
        Me.Parameter = New System.Windows.Forms.Panel()
        Me.PanTest = New System.Windows.Forms.Panel()
        Me.Minus_B = New System.Windows.Forms.TextBox()
        Me.Plus_B = New System.Windows.Forms.TextBox()
        Me.Sprung = New System.Windows.Forms.TextBox()
        Me.HS1 = New System.Windows.Forms.PictureBox()
        Me.Ersetzen_OB = New System.Windows.Forms.RadioButton()
        Me.Einfügen_OB = New System.Windows.Forms.RadioButton()
        Me.Anfügen_OB = New System.Windows.Forms.RadioButton()
        Me.Gruppe1 = New System.Windows.Forms.GroupBox()
        Me.MPLimit = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Begrenzen = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Kompression = New System.Windows.Forms.NumericUpDown()
        Me.BildNr2 = New System.Windows.Forms.NumericUpDown()
        Me.BildNr1 = New System.Windows.Forms.NumericUpDown()
        Me.Fortschritt = New System.Windows.Forms.Label()
        Me.Importieren_B = New System.Windows.Forms.Button()
        Me.Optionen = New System.Windows.Forms.PictureBox()
        Me.Dateien = New System.Windows.Forms.ListBox()
        Me.Auswahlname = New System.Windows.Forms.Label()
        Me.Worker = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.VB = New LORVORIA.VerzBaumExp()
        CType(Me.SC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC.Panel1.SuspendLayout()
        Me.SC.SuspendLayout()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Parameter.SuspendLayout()
        Me.PanTest.SuspendLayout()
        CType(Me.HS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gruppe1.SuspendLayout()
        CType(Me.Kompression, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BildNr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BildNr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Optionen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SC
        '
        Me.SC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SC.Location = New System.Drawing.Point(0, 0)
        Me.SC.Name = "SC"
        '
        'SC.Panel1
        '
        Me.SC.Panel1.Controls.Add(Me.PB)
        Me.SC.Panel1.Controls.Add(Me.Parameter)
        Me.SC.Panel1.Controls.Add(Me.Optionen)
        Me.SC.Panel1.Controls.Add(Me.Dateien)
        Me.SC.Panel1.Controls.Add(Me.Auswahlname)
        Me.SC.Panel1.Controls.Add(Me.VB)
        Me.SC.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SC.Panel1MinSize = 200
        '
        'SC.Panel2
        '
        Me.SC.Panel2.AutoScroll = True
        Me.SC.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SC.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SC.Size = New System.Drawing.Size(884, 615)
        Me.SC.SplitterDistance = 280
        Me.SC.SplitterWidth = 5
        Me.SC.TabIndex = 0
        '
        'PB
        '
        Me.PB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB.Location = New System.Drawing.Point(25, 158)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(99, 74)
        Me.PB.TabIndex = 303
        Me.PB.TabStop = False
        Me.PB.Visible = False
        '
        'Parameter
        '
        Me.Parameter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Parameter.Controls.Add(Me.PanTest)
        Me.Parameter.Controls.Add(Me.HS1)
        Me.Parameter.Controls.Add(Me.Ersetzen_OB)
        Me.Parameter.Controls.Add(Me.Einfügen_OB)
        Me.Parameter.Controls.Add(Me.Anfügen_OB)
        Me.Parameter.Controls.Add(Me.Gruppe1)
        Me.Parameter.Controls.Add(Me.BildNr2)
        Me.Parameter.Controls.Add(Me.BildNr1)
        Me.Parameter.Controls.Add(Me.Fortschritt)
        Me.Parameter.Controls.Add(Me.Importieren_B)
        Me.Parameter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Parameter.Location = New System.Drawing.Point(0, 310)
        Me.Parameter.Name = "Parameter"
        Me.Parameter.Size = New System.Drawing.Size(280, 305)
        Me.Parameter.TabIndex = 302
        '
        'PanTest
        '
        Me.PanTest.Controls.Add(Me.Minus_B)
        Me.PanTest.Controls.Add(Me.Plus_B)
        Me.PanTest.Controls.Add(Me.Sprung)
        Me.PanTest.Location = New System.Drawing.Point(34, 140)
        Me.PanTest.Name = "PanTest"
        Me.PanTest.Size = New System.Drawing.Size(134, 26)
        Me.PanTest.TabIndex = 327
        Me.PanTest.Visible = False
        '
        'Minus_B
        '
        Me.Minus_B.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Minus_B.Cursor = System.Windows.Forms.Cursors.Default
        Me.Minus_B.Location = New System.Drawing.Point(107, 3)
        Me.Minus_B.Name = "Minus_B"
        Me.Minus_B.ReadOnly = True
        Me.Minus_B.Size = New System.Drawing.Size(20, 20)
        Me.Minus_B.TabIndex = 328
        Me.Minus_B.Text = "-"
        Me.Minus_B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Plus_B
        '
        Me.Plus_B.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Plus_B.Cursor = System.Windows.Forms.Cursors.Default
        Me.Plus_B.Location = New System.Drawing.Point(7, 3)
        Me.Plus_B.Name = "Plus_B"
        Me.Plus_B.ReadOnly = True
        Me.Plus_B.Size = New System.Drawing.Size(20, 20)
        Me.Plus_B.TabIndex = 327
        Me.Plus_B.Text = "+"
        Me.Plus_B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sprung
        '
        Me.Sprung.Location = New System.Drawing.Point(41, 3)
        Me.Sprung.Name = "Sprung"
        Me.Sprung.Size = New System.Drawing.Size(52, 20)
        Me.Sprung.TabIndex = 324
        Me.Sprung.Text = "1000"
        Me.Sprung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HS1
        '
        Me.HS1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HS1.Image = CType(resources.GetObject("HS1.Image"), System.Drawing.Image)
        Me.HS1.Location = New System.Drawing.Point(185, 255)
        Me.HS1.Name = "HS1"
        Me.HS1.Size = New System.Drawing.Size(54, 31)
        Me.HS1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HS1.TabIndex = 318
        Me.HS1.TabStop = False
        '
        'Ersetzen_OB
        '
        Me.Ersetzen_OB.AutoSize = True
        Me.Ersetzen_OB.Location = New System.Drawing.Point(24, 215)
        Me.Ersetzen_OB.Name = "Ersetzen_OB"
        Me.Ersetzen_OB.Size = New System.Drawing.Size(155, 17)
        Me.Ersetzen_OB.TabIndex = 3
        Me.Ersetzen_OB.Text = "Einz. Bild ersetzen an Stelle"
        Me.Ersetzen_OB.UseVisualStyleBackColor = True
        '
        'Einfügen_OB
        '
        Me.Einfügen_OB.AutoSize = True
        Me.Einfügen_OB.Location = New System.Drawing.Point(24, 192)
        Me.Einfügen_OB.Name = "Einfügen_OB"
        Me.Einfügen_OB.Size = New System.Drawing.Size(142, 17)
        Me.Einfügen_OB.TabIndex = 2
        Me.Einfügen_OB.Text = "Bilder einfügen nach Bild"
        Me.Einfügen_OB.UseVisualStyleBackColor = True
        '
        'Anfügen_OB
        '
        Me.Anfügen_OB.AutoSize = True
        Me.Anfügen_OB.Checked = True
        Me.Anfügen_OB.Location = New System.Drawing.Point(24, 168)
        Me.Anfügen_OB.Name = "Anfügen_OB"
        Me.Anfügen_OB.Size = New System.Drawing.Size(125, 17)
        Me.Anfügen_OB.TabIndex = 1
        Me.Anfügen_OB.TabStop = True
        Me.Anfügen_OB.Text = "Bilder hinten anfügen"
        Me.Anfügen_OB.UseVisualStyleBackColor = True
        '
        'Gruppe1
        '
        Me.Gruppe1.Controls.Add(Me.MPLimit)
        Me.Gruppe1.Controls.Add(Me.Label7)
        Me.Gruppe1.Controls.Add(Me.Begrenzen)
        Me.Gruppe1.Controls.Add(Me.Label9)
        Me.Gruppe1.Controls.Add(Me.Label8)
        Me.Gruppe1.Controls.Add(Me.Kompression)
        Me.Gruppe1.Location = New System.Drawing.Point(24, 29)
        Me.Gruppe1.Name = "Gruppe1"
        Me.Gruppe1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Gruppe1.Size = New System.Drawing.Size(224, 103)
        Me.Gruppe1.TabIndex = 0
        Me.Gruppe1.TabStop = False
        Me.Gruppe1.Text = "Bilder beim Import begrenzen"
        '
        'MPLimit
        '
        Me.MPLimit.Location = New System.Drawing.Point(152, 47)
        Me.MPLimit.Name = "MPLimit"
        Me.MPLimit.Size = New System.Drawing.Size(50, 20)
        Me.MPLimit.TabIndex = 1
        Me.MPLimit.Text = "3"
        Me.MPLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Tag = "0"
        Me.Label7.Text = "Begrenzung ausführen"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Begrenzen
        '
        Me.Begrenzen.AutoSize = True
        Me.Begrenzen.Checked = True
        Me.Begrenzen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Begrenzen.Location = New System.Drawing.Point(152, 26)
        Me.Begrenzen.Name = "Begrenzen"
        Me.Begrenzen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Begrenzen.Size = New System.Drawing.Size(44, 17)
        Me.Begrenzen.TabIndex = 0
        Me.Begrenzen.Tag = "   "
        Me.Begrenzen.Text = "      "
        Me.Begrenzen.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 73)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Kompression"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Obergrenze Megapixel"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Kompression
        '
        Me.Kompression.Location = New System.Drawing.Point(152, 71)
        Me.Kompression.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Kompression.Name = "Kompression"
        Me.Kompression.Size = New System.Drawing.Size(50, 20)
        Me.Kompression.TabIndex = 2
        Me.Kompression.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Kompression.Value = New Decimal(New Integer() {95, 0, 0, 0})
        '
        'BildNr2
        '
        Me.BildNr2.Location = New System.Drawing.Point(200, 215)
        Me.BildNr2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.BildNr2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BildNr2.Name = "BildNr2"
        Me.BildNr2.Size = New System.Drawing.Size(50, 20)
        Me.BildNr2.TabIndex = 5
        Me.BildNr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BildNr2.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.BildNr2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'BildNr1
        '
        Me.BildNr1.Location = New System.Drawing.Point(200, 192)
        Me.BildNr1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.BildNr1.Name = "BildNr1"
        Me.BildNr1.Size = New System.Drawing.Size(50, 20)
        Me.BildNr1.TabIndex = 4
        Me.BildNr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BildNr1.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'Fortschritt
        '
        Me.Fortschritt.BackColor = System.Drawing.Color.Transparent
        Me.Fortschritt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Fortschritt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Fortschritt.Location = New System.Drawing.Point(59, 145)
        Me.Fortschritt.Name = "Fortschritt"
        Me.Fortschritt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fortschritt.Size = New System.Drawing.Size(194, 17)
        Me.Fortschritt.TabIndex = 310
        Me.Fortschritt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Importieren_B
        '
        Me.Importieren_B.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Importieren_B.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Importieren_B.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Importieren_B.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Importieren_B.Image = CType(resources.GetObject("Importieren_B.Image"), System.Drawing.Image)
        Me.Importieren_B.Location = New System.Drawing.Point(32, 257)
        Me.Importieren_B.Name = "Importieren_B"
        Me.Importieren_B.Size = New System.Drawing.Size(120, 24)
        Me.Importieren_B.TabIndex = 7
        Me.Importieren_B.Tag = "4"
        Me.Importieren_B.Text = "Bilder importieren"
        Me.Importieren_B.UseVisualStyleBackColor = False
        '
        'Optionen
        '
        Me.Optionen.BackgroundImage = My.Resources.Resources.MPar
        Me.Optionen.Location = New System.Drawing.Point(202, 12)
        Me.Optionen.Name = "Optionen"
        Me.Optionen.Size = New System.Drawing.Size(30, 30)
        Me.Optionen.TabIndex = 301
        Me.Optionen.TabStop = False
        '
        'Dateien
        '
        Me.Dateien.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Dateien.FormattingEnabled = True
        Me.Dateien.Location = New System.Drawing.Point(142, 48)
        Me.Dateien.Name = "Dateien"
        Me.Dateien.Size = New System.Drawing.Size(125, 251)
        Me.Dateien.TabIndex = 4
        Me.Dateien.Visible = False
        '
        'Auswahlname
        '
        Me.Auswahlname.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Auswahlname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Auswahlname.Location = New System.Drawing.Point(25, 252)
        Me.Auswahlname.Name = "Auswahlname"
        Me.Auswahlname.Size = New System.Drawing.Size(99, 19)
        Me.Auswahlname.TabIndex = 299
        Me.Auswahlname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Auswahlname.Visible = False
        '
        'Worker
        '
        Me.Worker.WorkerReportsProgress = True
        Me.Worker.WorkerSupportsCancellation = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 750
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'VB
        '
        Me.VB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.VB.deutsch = True
        Me.VB.Dock = System.Windows.Forms.DockStyle.Top
        Me.VB.gefunden = True
        Me.VB.Location = New System.Drawing.Point(0, 0)
        Me.VB.Name = "VB"
        Me.VB.pathOk = True
        Me.VB.Size = New System.Drawing.Size(280, 304)
        Me.VB.SubNodeSize = 0
        Me.VB.TabIndex = 300
        Me.VB.treefehler = ""
        Me.VB.treegroup = "Drive"
        Me.VB.treepath = "C:\"
        Me.VB.treetyp = ""
        '
        'Explorer
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(884, 615)
        Me.Controls.Add(Me.SC)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Explorer"
        Me.Text = "Bildauswahl"
        Me.SC.Panel1.ResumeLayout(False)
        CType(Me.SC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC.ResumeLayout(False)
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Parameter.ResumeLayout(False)
        Me.Parameter.PerformLayout()
        Me.PanTest.ResumeLayout(False)
        Me.PanTest.PerformLayout()
        CType(Me.HS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gruppe1.ResumeLayout(False)
        Me.Gruppe1.PerformLayout()
        CType(Me.Kompression, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BildNr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BildNr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Optionen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SC As System.Windows.Forms.SplitContainer
    Friend WithEvents Auswahlname As System.Windows.Forms.Label
    Friend WithEvents Worker As System.ComponentModel.BackgroundWorker
    Friend WithEvents Dateien As System.Windows.Forms.ListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents VB As LORVORIA.VerzBaumExp
    Friend WithEvents Optionen As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Parameter As System.Windows.Forms.Panel
    Friend WithEvents PanTest As System.Windows.Forms.Panel
    Friend WithEvents Minus_B As System.Windows.Forms.TextBox
    Friend WithEvents Plus_B As System.Windows.Forms.TextBox
    Friend WithEvents Sprung As System.Windows.Forms.TextBox
    Public WithEvents HS1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ersetzen_OB As System.Windows.Forms.RadioButton
    Friend WithEvents Einfügen_OB As System.Windows.Forms.RadioButton
    Friend WithEvents Anfügen_OB As System.Windows.Forms.RadioButton
    Friend WithEvents Gruppe1 As System.Windows.Forms.GroupBox
    Friend WithEvents MPLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Begrenzen As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Kompression As System.Windows.Forms.NumericUpDown
    Friend WithEvents BildNr2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents BildNr1 As System.Windows.Forms.NumericUpDown
    Public WithEvents Fortschritt As System.Windows.Forms.Label
    Friend WithEvents Importieren_B As System.Windows.Forms.Button
    Friend WithEvents PB As System.Windows.Forms.PictureBox

End Class
