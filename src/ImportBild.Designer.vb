<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportBild
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents HS1 As System.Windows.Forms.PictureBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Bild As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportBild))
        Me.HS1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Bild = New System.Windows.Forms.PictureBox()
        Me.Einfügen = New System.Windows.Forms.Button()
        Me.Ersetzen = New System.Windows.Forms.Button()
        Me.Anfügen = New System.Windows.Forms.Button()
        Me.BildNr1 = New System.Windows.Forms.NumericUpDown()
        Me.BildNr2 = New System.Windows.Forms.NumericUpDown()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Gruppe1 = New System.Windows.Forms.GroupBox()
        Me.MPLimit = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Begrenzen = New System.Windows.Forms.CheckBox()
        Me.PB = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Kompression = New System.Windows.Forms.NumericUpDown()
        Me.DL = New LORVORIA.Dateiliste()
        CType(Me.HS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BildNr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BildNr2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gruppe1.SuspendLayout()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kompression, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HS1
        '
        Me.HS1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HS1.Image = CType(resources.GetObject("HS1.Image"), System.Drawing.Image)
        Me.HS1.Location = New System.Drawing.Point(573, 265)
        Me.HS1.Name = "HS1"
        Me.HS1.Size = New System.Drawing.Size(54, 31)
        Me.HS1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HS1.TabIndex = 10
        Me.HS1.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(466, 383)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(90, 17)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "anstelle Bild"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(466, 347)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(90, 17)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "nach Bild"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(466, 310)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(161, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "12/34"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(415, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(233, 21)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Durch Anklicken Anzeige im Vollbildmodus"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bild
        '
        Me.Bild.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Bild.Cursor = System.Windows.Forms.Cursors.Default
        Me.Bild.Location = New System.Drawing.Point(432, 36)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(200, 200)
        Me.Bild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bild.TabIndex = 18
        Me.Bild.TabStop = False
        '
        'Einfügen
        '
        Me.Einfügen.Image = CType(resources.GetObject("Einfügen.Image"), System.Drawing.Image)
        Me.Einfügen.Location = New System.Drawing.Point(305, 341)
        Me.Einfügen.Name = "Einfügen"
        Me.Einfügen.Size = New System.Drawing.Size(137, 24)
        Me.Einfügen.TabIndex = 3
        Me.Einfügen.Text = "Einfügen"
        Me.Einfügen.UseVisualStyleBackColor = True
        '
        'Ersetzen
        '
        Me.Ersetzen.Image = CType(resources.GetObject("Ersetzen.Image"), System.Drawing.Image)
        Me.Ersetzen.Location = New System.Drawing.Point(305, 377)
        Me.Ersetzen.Name = "Ersetzen"
        Me.Ersetzen.Size = New System.Drawing.Size(137, 24)
        Me.Ersetzen.TabIndex = 5
        Me.Ersetzen.Text = "Ersetzen"
        Me.Ersetzen.UseVisualStyleBackColor = True
        '
        'Anfügen
        '
        Me.Anfügen.Image = CType(resources.GetObject("Anfügen.Image"), System.Drawing.Image)
        Me.Anfügen.Location = New System.Drawing.Point(305, 305)
        Me.Anfügen.Name = "Anfügen"
        Me.Anfügen.Size = New System.Drawing.Size(137, 24)
        Me.Anfügen.TabIndex = 2
        Me.Anfügen.Text = "Anfügen"
        Me.Anfügen.UseVisualStyleBackColor = True
        '
        'BildNr1
        '
        Me.BildNr1.Location = New System.Drawing.Point(573, 345)
        Me.BildNr1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.BildNr1.Name = "BildNr1"
        Me.BildNr1.Size = New System.Drawing.Size(54, 20)
        Me.BildNr1.TabIndex = 4
        Me.BildNr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BildNr1.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'BildNr2
        '
        Me.BildNr2.Location = New System.Drawing.Point(573, 381)
        Me.BildNr2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.BildNr2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BildNr2.Name = "BildNr2"
        Me.BildNr2.Size = New System.Drawing.Size(54, 20)
        Me.BildNr2.TabIndex = 6
        Me.BildNr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BildNr2.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.BildNr2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Ordner1.bmp")
        Me.ImageList1.Images.SetKeyName(1, "Open.bmp")
        Me.ImageList1.Images.SetKeyName(2, "OrangeBall.GIF")
        Me.ImageList1.Images.SetKeyName(3, "Music.GIF")
        Me.ImageList1.Images.SetKeyName(4, "Save.bmp")
        '
        'Gruppe1
        '
        Me.Gruppe1.Controls.Add(Me.MPLimit)
        Me.Gruppe1.Controls.Add(Me.Label7)
        Me.Gruppe1.Controls.Add(Me.Begrenzen)
        Me.Gruppe1.Controls.Add(Me.PB)
        Me.Gruppe1.Controls.Add(Me.Label9)
        Me.Gruppe1.Controls.Add(Me.Label8)
        Me.Gruppe1.Controls.Add(Me.Kompression)
        Me.Gruppe1.Location = New System.Drawing.Point(24, 265)
        Me.Gruppe1.Name = "Gruppe1"
        Me.Gruppe1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Gruppe1.Size = New System.Drawing.Size(253, 137)
        Me.Gruppe1.TabIndex = 1
        Me.Gruppe1.TabStop = False
        Me.Gruppe1.Text = "Bilder beim Import begrenzen"
        '
        'MPLimit
        '
        Me.MPLimit.Location = New System.Drawing.Point(171, 60)
        Me.MPLimit.Name = "MPLimit"
        Me.MPLimit.Size = New System.Drawing.Size(50, 20)
        Me.MPLimit.TabIndex = 1
        Me.MPLimit.Text = "3"
        Me.MPLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(27, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Begrenzung ausführen"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Begrenzen
        '
        Me.Begrenzen.AutoSize = True
        Me.Begrenzen.Checked = True
        Me.Begrenzen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Begrenzen.Location = New System.Drawing.Point(171, 35)
        Me.Begrenzen.Name = "Begrenzen"
        Me.Begrenzen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Begrenzen.Size = New System.Drawing.Size(44, 17)
        Me.Begrenzen.TabIndex = 0
        Me.Begrenzen.Tag = "   "
        Me.Begrenzen.Text = "      "
        Me.Begrenzen.UseVisualStyleBackColor = True
        '
        'PB
        '
        Me.PB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB.Location = New System.Drawing.Point(236, 23)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(36, 29)
        Me.PB.TabIndex = 31
        Me.PB.TabStop = False
        Me.PB.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(27, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Kompression"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(27, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Obergrenze Megapixel"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Kompression
        '
        Me.Kompression.Location = New System.Drawing.Point(171, 88)
        Me.Kompression.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Kompression.Name = "Kompression"
        Me.Kompression.Size = New System.Drawing.Size(50, 20)
        Me.Kompression.TabIndex = 2
        Me.Kompression.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Kompression.Value = New Decimal(New Integer() {95, 0, 0, 0})
        '
        'DL
        '
        Me.DL.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DL.deutsch = True
        Me.DL.filename = ""
        Me.DL.gefunden = True
        Me.DL.Location = New System.Drawing.Point(25, 15)
        Me.DL.muster = "*.*"
        Me.DL.Name = "DL"
        Me.DL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DL.Size = New System.Drawing.Size(382, 221)
        Me.DL.TabIndex = 0
        Me.DL.treepath = "C:\"
        Me.DL.treeuser = False
        '
        'ImportBild
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(656, 426)
        Me.Controls.Add(Me.DL)
        Me.Controls.Add(Me.Gruppe1)
        Me.Controls.Add(Me.BildNr2)
        Me.Controls.Add(Me.BildNr1)
        Me.Controls.Add(Me.Anfügen)
        Me.Controls.Add(Me.Einfügen)
        Me.Controls.Add(Me.Ersetzen)
        Me.Controls.Add(Me.HS1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Bild)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "ImportBild"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "Bildimport vom Archiv"
        CType(Me.HS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BildNr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BildNr2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gruppe1.ResumeLayout(False)
        Me.Gruppe1.PerformLayout()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kompression, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Einfügen As System.Windows.Forms.Button
    Friend WithEvents Ersetzen As System.Windows.Forms.Button
    Friend WithEvents Anfügen As System.Windows.Forms.Button
    Friend WithEvents BildNr1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents BildNr2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Gruppe1 As System.Windows.Forms.GroupBox
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Kompression As System.Windows.Forms.NumericUpDown
    Friend WithEvents Begrenzen As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DL As LORVORIA.Dateiliste
    Friend WithEvents MPLimit As System.Windows.Forms.TextBox
End Class
