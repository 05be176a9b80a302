<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FotoAnpassen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FotoAnpassen))
        Me.Bild = New System.Windows.Forms.PictureBox()
        Me.BackFarbe_B = New System.Windows.Forms.Button()
        Me.BackFarbe = New System.Windows.Forms.TextBox()
        Me.Skalierung = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PositionX = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ausführen_B = New System.Windows.Forms.Button()
        Me.PositionY = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Skalierung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PositionX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PositionY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bild
        '
        Me.Bild.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Bild.Location = New System.Drawing.Point(27, 26)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(404, 229)
        Me.Bild.TabIndex = 0
        Me.Bild.TabStop = False
        '
        'BackFarbe_B
        '
        Me.BackFarbe_B.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BackFarbe_B.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BackFarbe_B.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BackFarbe_B.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BackFarbe_B.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackFarbe_B.Image = CType(resources.GetObject("BackFarbe_B.Image"), System.Drawing.Image)
        Me.BackFarbe_B.Location = New System.Drawing.Point(238, 271)
        Me.BackFarbe_B.Name = "BackFarbe_B"
        Me.BackFarbe_B.Size = New System.Drawing.Size(104, 24)
        Me.BackFarbe_B.TabIndex = 3
        Me.BackFarbe_B.Text = "Hintergrundfarbe"
        Me.BackFarbe_B.UseVisualStyleBackColor = False
        '
        'BackFarbe
        '
        Me.BackFarbe.AcceptsReturn = True
        Me.BackFarbe.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackFarbe.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BackFarbe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BackFarbe.Location = New System.Drawing.Point(356, 274)
        Me.BackFarbe.MaxLength = 0
        Me.BackFarbe.Name = "BackFarbe"
        Me.BackFarbe.ReadOnly = True
        Me.BackFarbe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BackFarbe.Size = New System.Drawing.Size(54, 20)
        Me.BackFarbe.TabIndex = 15
        Me.BackFarbe.TabStop = False
        Me.BackFarbe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Skalierung
        '
        Me.Skalierung.Location = New System.Drawing.Point(152, 328)
        Me.Skalierung.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Skalierung.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Skalierung.Name = "Skalierung"
        Me.Skalierung.Size = New System.Drawing.Size(50, 20)
        Me.Skalierung.TabIndex = 2
        Me.Skalierung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Skalierung.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.Skalierung.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(36, 328)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(95, 17)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Skalierung"
        '
        'PositionX
        '
        Me.PositionX.Location = New System.Drawing.Point(152, 275)
        Me.PositionX.Name = "PositionX"
        Me.PositionX.Size = New System.Drawing.Size(50, 20)
        Me.PositionX.TabIndex = 0
        Me.PositionX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PositionX.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.PositionX.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(36, 277)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(114, 17)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Horizontale Position"
        '
        'Ausführen_B
        '
        Me.Ausführen_B.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Ausführen_B.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Ausführen_B.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ausführen_B.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Ausführen_B.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ausführen_B.Image = CType(resources.GetObject("Ausführen_B.Image"), System.Drawing.Image)
        Me.Ausführen_B.Location = New System.Drawing.Point(306, 322)
        Me.Ausführen_B.Name = "Ausführen_B"
        Me.Ausführen_B.Size = New System.Drawing.Size(104, 24)
        Me.Ausführen_B.TabIndex = 4
        Me.Ausführen_B.Text = "Ausführen"
        Me.Ausführen_B.UseVisualStyleBackColor = False
        '
        'PositionY
        '
        Me.PositionY.Location = New System.Drawing.Point(152, 302)
        Me.PositionY.Name = "PositionY"
        Me.PositionY.Size = New System.Drawing.Size(50, 20)
        Me.PositionY.TabIndex = 1
        Me.PositionY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PositionY.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.PositionY.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(36, 304)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(114, 17)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Vertikale Position"
        '
        'FotoAnpassen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 362)
        Me.Controls.Add(Me.PositionY)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ausführen_B)
        Me.Controls.Add(Me.PositionX)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Skalierung)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BackFarbe_B)
        Me.Controls.Add(Me.BackFarbe)
        Me.Controls.Add(Me.Bild)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FotoAnpassen"
        Me.Text = "Foto an 16:9 anpassen"
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Skalierung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PositionX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PositionY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bild As System.Windows.Forms.PictureBox
    Friend WithEvents BackFarbe_B As System.Windows.Forms.Button
    Public WithEvents BackFarbe As System.Windows.Forms.TextBox
    Friend WithEvents Skalierung As System.Windows.Forms.NumericUpDown
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PositionX As System.Windows.Forms.NumericUpDown
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Ausführen_B As System.Windows.Forms.Button
    Friend WithEvents PositionY As System.Windows.Forms.NumericUpDown
    Public WithEvents Label2 As System.Windows.Forms.Label
End Class
