<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportBildExp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportBildExp))
        Me.SC = New System.Windows.Forms.SplitContainer()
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Importieren_B = New System.Windows.Forms.Button()
        Me.Dateien = New System.Windows.Forms.ListBox()
        Me.PB = New System.Windows.Forms.PictureBox()
        Me.Worker = New System.ComponentModel.BackgroundWorker()
        Me.ToolTipLabel = New System.Windows.Forms.ToolTip(Me.components)
        Me.Rand = New System.Windows.Forms.Panel()
        Me.Steuerung = New System.Windows.Forms.Panel()
        Me.MZur3 = New System.Windows.Forms.PictureBox()
        Me.MVor3 = New System.Windows.Forms.PictureBox()
        Me.MZur2 = New System.Windows.Forms.PictureBox()
        Me.MVor2 = New System.Windows.Forms.PictureBox()
        Me.MZur1 = New System.Windows.Forms.PictureBox()
        Me.MVor1 = New System.Windows.Forms.PictureBox()
        Me.MPar = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.VB = New LORVORIA.VerzBaumExp()
        CType(Me.SC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC.Panel1.SuspendLayout()
        Me.SC.SuspendLayout()
        Me.Parameter.SuspendLayout()
        Me.PanTest.SuspendLayout()
        CType(Me.HS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gruppe1.SuspendLayout()
        CType(Me.Kompression, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BildNr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BildNr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Rand.SuspendLayout()
        Me.Steuerung.SuspendLayout()
        CType(Me.MZur3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MVor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MZur2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MVor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MZur1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MVor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MPar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SC
        '
        Me.SC.Dock = System.Windows.Forms.DockStyle.Left
        Me.SC.IsSplitterFixed = True
        Me.SC.Location = New System.Drawing.Point(0, 0)
        Me.SC.Name = "SC"
        '
        'SC.Panel1
        '
        Me.SC.Panel1.Controls.Add(Me.Parameter)
        Me.SC.Panel1.Controls.Add(Me.Dateien)
        Me.SC.Panel1.Controls.Add(Me.PB)
        Me.SC.Panel1.Controls.Add(Me.VB)
        Me.SC.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SC.Panel1MinSize = 270
        '
        'SC.Panel2
        '
        Me.SC.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SC.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SC.Size = New System.Drawing.Size(766, 615)
        Me.SC.SplitterDistance = 270
        Me.SC.SplitterWidth = 5
        Me.SC.TabIndex = 0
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
        Me.Parameter.Controls.Add(Me.Label2)
        Me.Parameter.Controls.Add(Me.Importieren_B)
        Me.Parameter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Parameter.Location = New System.Drawing.Point(0, 310)
        Me.Parameter.Name = "Parameter"
        Me.Parameter.Size = New System.Drawing.Size(270, 305)
        Me.Parameter.TabIndex = 2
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
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(59, 145)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(194, 17)
        Me.Label2.TabIndex = 310
        Me.Label2.Text = "12/34"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Dateien
        '
        Me.Dateien.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Dateien.FormattingEnabled = True
        Me.Dateien.Location = New System.Drawing.Point(137, 20)
        Me.Dateien.Name = "Dateien"
        Me.Dateien.Size = New System.Drawing.Size(100, 251)
        Me.Dateien.TabIndex = 4
        Me.Dateien.Visible = False
        '
        'PB
        '
        Me.PB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB.Location = New System.Drawing.Point(35, 154)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(73, 117)
        Me.PB.TabIndex = 5
        Me.PB.TabStop = False
        Me.PB.Visible = False
        '
        'Worker
        '
        Me.Worker.WorkerReportsProgress = True
        Me.Worker.WorkerSupportsCancellation = True
        '
        'ToolTipLabel
        '
        Me.ToolTipLabel.AutoPopDelay = 5000
        Me.ToolTipLabel.InitialDelay = 750
        Me.ToolTipLabel.ReshowDelay = 100
        '
        'Rand
        '
        Me.Rand.BackColor = System.Drawing.Color.Ivory
        Me.Rand.Controls.Add(Me.Steuerung)
        Me.Rand.Controls.Add(Me.MPar)
        Me.Rand.Dock = System.Windows.Forms.DockStyle.Right
        Me.Rand.Location = New System.Drawing.Point(784, 0)
        Me.Rand.Name = "Rand"
        Me.Rand.Size = New System.Drawing.Size(50, 615)
        Me.Rand.TabIndex = 4
        '
        'Steuerung
        '
        Me.Steuerung.Controls.Add(Me.MZur3)
        Me.Steuerung.Controls.Add(Me.MVor3)
        Me.Steuerung.Controls.Add(Me.MZur2)
        Me.Steuerung.Controls.Add(Me.MVor2)
        Me.Steuerung.Controls.Add(Me.MZur1)
        Me.Steuerung.Controls.Add(Me.MVor1)
        Me.Steuerung.Location = New System.Drawing.Point(3, 143)
        Me.Steuerung.Name = "Steuerung"
        Me.Steuerung.Size = New System.Drawing.Size(37, 224)
        Me.Steuerung.TabIndex = 7
        '
        'MZur3
        '
        Me.MZur3.Image = My.Resources.Resources.MZur3
        Me.MZur3.Location = New System.Drawing.Point(3, 4)
        Me.MZur3.Name = "MZur3"
        Me.MZur3.Size = New System.Drawing.Size(30, 30)
        Me.MZur3.TabIndex = 5
        Me.MZur3.TabStop = False
        '
        'MVor3
        '
        Me.MVor3.Image = My.Resources.Resources.MVor3
        Me.MVor3.Location = New System.Drawing.Point(0, 189)
        Me.MVor3.Name = "MVor3"
        Me.MVor3.Size = New System.Drawing.Size(30, 30)
        Me.MVor3.TabIndex = 4
        Me.MVor3.TabStop = False
        '
        'MZur2
        '
        Me.MZur2.Image = My.Resources.Resources.MZur2
        Me.MZur2.Location = New System.Drawing.Point(3, 38)
        Me.MZur2.Name = "MZur2"
        Me.MZur2.Size = New System.Drawing.Size(30, 30)
        Me.MZur2.TabIndex = 3
        Me.MZur2.TabStop = False
        '
        'MVor2
        '
        Me.MVor2.Image = My.Resources.Resources.MVor2
        Me.MVor2.Location = New System.Drawing.Point(3, 155)
        Me.MVor2.Name = "MVor2"
        Me.MVor2.Size = New System.Drawing.Size(30, 30)
        Me.MVor2.TabIndex = 2
        Me.MVor2.TabStop = False
        '
        'MZur1
        '
        Me.MZur1.Image = My.Resources.Resources.MZur1
        Me.MZur1.Location = New System.Drawing.Point(3, 72)
        Me.MZur1.Name = "MZur1"
        Me.MZur1.Size = New System.Drawing.Size(30, 30)
        Me.MZur1.TabIndex = 1
        Me.MZur1.TabStop = False
        '
        'MVor1
        '
        Me.MVor1.Image = My.Resources.Resources.MVor1
        Me.MVor1.Location = New System.Drawing.Point(3, 121)
        Me.MVor1.Name = "MVor1"
        Me.MVor1.Size = New System.Drawing.Size(30, 30)
        Me.MVor1.TabIndex = 0
        Me.MVor1.TabStop = False
        '
        'MPar
        '
        Me.MPar.Image = My.Resources.Resources.MPar
        Me.MPar.Location = New System.Drawing.Point(6, 13)
        Me.MPar.Name = "MPar"
        Me.MPar.Size = New System.Drawing.Size(30, 30)
        Me.MPar.TabIndex = 6
        Me.MPar.TabStop = False
        '
        'VB
        '
        Me.VB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.VB.deutsch = True
        Me.VB.Dock = System.Windows.Forms.DockStyle.Top
        Me.VB.gefunden = True
        Me.VB.Location = New System.Drawing.Point(0, 0)
        Me.VB.Name = "VB"
        Me.VB.NodeTag = ""
        Me.VB.pathOk = True
        Me.VB.Size = New System.Drawing.Size(270, 304)
        Me.VB.SubNodeSize = 200
        Me.VB.SubNodeStart = 0
        Me.VB.SubNodeText = ""
        Me.VB.TabIndex = 1
        Me.VB.Tag = "0"
        Me.VB.treefehler = ""
        Me.VB.treepath = "C:\"
        Me.VB.treeuser = False
        '
        'ImportBildExp
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(834, 615)
        Me.Controls.Add(Me.Rand)
        Me.Controls.Add(Me.SC)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ImportBildExp"
        Me.Text = "Bildauswahl"
        Me.SC.Panel1.ResumeLayout(False)
        CType(Me.SC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC.ResumeLayout(False)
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
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Rand.ResumeLayout(False)
        Me.Steuerung.ResumeLayout(False)
        CType(Me.MZur3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MVor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MZur2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MVor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MZur1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MVor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MPar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SC As System.Windows.Forms.SplitContainer
    Friend WithEvents VB As LORVORIA.VerzBaumExp
    Friend WithEvents Worker As System.ComponentModel.BackgroundWorker
    Friend WithEvents Dateien As System.Windows.Forms.ListBox
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents Parameter As System.Windows.Forms.Panel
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
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Importieren_B As System.Windows.Forms.Button
    Friend WithEvents ToolTipLabel As System.Windows.Forms.ToolTip
    Friend WithEvents PanTest As System.Windows.Forms.Panel
    Friend WithEvents Minus_B As System.Windows.Forms.TextBox
    Friend WithEvents Plus_B As System.Windows.Forms.TextBox
    Friend WithEvents Sprung As System.Windows.Forms.TextBox
    Friend WithEvents Rand As System.Windows.Forms.Panel
    Friend WithEvents Steuerung As System.Windows.Forms.Panel
    Friend WithEvents MZur3 As System.Windows.Forms.PictureBox
    Friend WithEvents MVor3 As System.Windows.Forms.PictureBox
    Friend WithEvents MZur2 As System.Windows.Forms.PictureBox
    Friend WithEvents MVor2 As System.Windows.Forms.PictureBox
    Friend WithEvents MZur1 As System.Windows.Forms.PictureBox
    Friend WithEvents MVor1 As System.Windows.Forms.PictureBox
    Friend WithEvents MPar As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
