<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZusätzeCopy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZusätzeCopy))
        Me.P_Menüzeile = New System.Windows.Forms.CheckBox
        Me.P_Untertitel = New System.Windows.Forms.CheckBox
        Me.P_Sound = New System.Windows.Forms.CheckBox
        Me.P_Einblenden = New System.Windows.Forms.CheckBox
        Me.P_Teilbilder = New System.Windows.Forms.CheckBox
        Me.P_Textspot = New System.Windows.Forms.CheckBox
        Me.P_ZwTitel = New System.Windows.Forms.CheckBox
        Me.P_Animation = New System.Windows.Forms.CheckBox
        Me.P_Massentext = New System.Windows.Forms.CheckBox
        Me.P_Dokument = New System.Windows.Forms.CheckBox
        Me.P_Panorama = New System.Windows.Forms.CheckBox
        Me.P_Video = New System.Windows.Forms.CheckBox
        Me.P_Kommentar = New System.Windows.Forms.CheckBox
        Me.Abbruch = New System.Windows.Forms.Button
        Me.Ok = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.VonBild = New System.Windows.Forms.NumericUpDown
        Me.NachBild = New System.Windows.Forms.NumericUpDown
        Me.Hinweis = New System.Windows.Forms.Label
        CType(Me.VonBild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NachBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'P_Menüzeile
        '
        Me.P_Menüzeile.AutoSize = True
        Me.P_Menüzeile.Location = New System.Drawing.Point(23, 13)
        Me.P_Menüzeile.Name = "P_Menüzeile"
        Me.P_Menüzeile.Size = New System.Drawing.Size(74, 17)
        Me.P_Menüzeile.TabIndex = 1
        Me.P_Menüzeile.Text = "Menüzeile"
        Me.P_Menüzeile.UseVisualStyleBackColor = True
        '
        'P_Untertitel
        '
        Me.P_Untertitel.AutoSize = True
        Me.P_Untertitel.Location = New System.Drawing.Point(23, 37)
        Me.P_Untertitel.Name = "P_Untertitel"
        Me.P_Untertitel.Size = New System.Drawing.Size(68, 17)
        Me.P_Untertitel.TabIndex = 2
        Me.P_Untertitel.Text = "Untertitel"
        Me.P_Untertitel.UseVisualStyleBackColor = True
        '
        'P_Sound
        '
        Me.P_Sound.AutoSize = True
        Me.P_Sound.Location = New System.Drawing.Point(23, 87)
        Me.P_Sound.Name = "P_Sound"
        Me.P_Sound.Size = New System.Drawing.Size(57, 17)
        Me.P_Sound.TabIndex = 4
        Me.P_Sound.Text = "Sound"
        Me.P_Sound.UseVisualStyleBackColor = True
        '
        'P_Einblenden
        '
        Me.P_Einblenden.AutoSize = True
        Me.P_Einblenden.Location = New System.Drawing.Point(23, 63)
        Me.P_Einblenden.Name = "P_Einblenden"
        Me.P_Einblenden.Size = New System.Drawing.Size(79, 17)
        Me.P_Einblenden.TabIndex = 3
        Me.P_Einblenden.Text = "Einblenden"
        Me.P_Einblenden.UseVisualStyleBackColor = True
        '
        'P_Teilbilder
        '
        Me.P_Teilbilder.AutoSize = True
        Me.P_Teilbilder.Location = New System.Drawing.Point(23, 185)
        Me.P_Teilbilder.Name = "P_Teilbilder"
        Me.P_Teilbilder.Size = New System.Drawing.Size(68, 17)
        Me.P_Teilbilder.TabIndex = 8
        Me.P_Teilbilder.Text = "Teilbilder"
        Me.P_Teilbilder.UseVisualStyleBackColor = True
        '
        'P_Textspot
        '
        Me.P_Textspot.AutoSize = True
        Me.P_Textspot.Location = New System.Drawing.Point(23, 161)
        Me.P_Textspot.Name = "P_Textspot"
        Me.P_Textspot.Size = New System.Drawing.Size(67, 17)
        Me.P_Textspot.TabIndex = 7
        Me.P_Textspot.Text = "Textspot"
        Me.P_Textspot.UseVisualStyleBackColor = True
        '
        'P_ZwTitel
        '
        Me.P_ZwTitel.AutoSize = True
        Me.P_ZwTitel.Location = New System.Drawing.Point(23, 136)
        Me.P_ZwTitel.Name = "P_ZwTitel"
        Me.P_ZwTitel.Size = New System.Drawing.Size(88, 17)
        Me.P_ZwTitel.TabIndex = 6
        Me.P_ZwTitel.Text = "Zwischentitel"
        Me.P_ZwTitel.UseVisualStyleBackColor = True
        '
        'P_Animation
        '
        Me.P_Animation.AutoSize = True
        Me.P_Animation.Location = New System.Drawing.Point(23, 111)
        Me.P_Animation.Name = "P_Animation"
        Me.P_Animation.Size = New System.Drawing.Size(72, 17)
        Me.P_Animation.TabIndex = 5
        Me.P_Animation.Text = "Animation"
        Me.P_Animation.UseVisualStyleBackColor = True
        '
        'P_Massentext
        '
        Me.P_Massentext.AutoSize = True
        Me.P_Massentext.Location = New System.Drawing.Point(23, 281)
        Me.P_Massentext.Name = "P_Massentext"
        Me.P_Massentext.Size = New System.Drawing.Size(80, 17)
        Me.P_Massentext.TabIndex = 12
        Me.P_Massentext.Text = "Massentext"
        Me.P_Massentext.UseVisualStyleBackColor = True
        '
        'P_Dokument
        '
        Me.P_Dokument.AutoSize = True
        Me.P_Dokument.Location = New System.Drawing.Point(23, 257)
        Me.P_Dokument.Name = "P_Dokument"
        Me.P_Dokument.Size = New System.Drawing.Size(75, 17)
        Me.P_Dokument.TabIndex = 11
        Me.P_Dokument.Text = "Dokument"
        Me.P_Dokument.UseVisualStyleBackColor = True
        '
        'P_Panorama
        '
        Me.P_Panorama.AutoSize = True
        Me.P_Panorama.Location = New System.Drawing.Point(23, 231)
        Me.P_Panorama.Name = "P_Panorama"
        Me.P_Panorama.Size = New System.Drawing.Size(74, 17)
        Me.P_Panorama.TabIndex = 10
        Me.P_Panorama.Text = "Panorama"
        Me.P_Panorama.UseVisualStyleBackColor = True
        '
        'P_Video
        '
        Me.P_Video.AutoSize = True
        Me.P_Video.Location = New System.Drawing.Point(23, 207)
        Me.P_Video.Name = "P_Video"
        Me.P_Video.Size = New System.Drawing.Size(53, 17)
        Me.P_Video.TabIndex = 0
        Me.P_Video.Text = "Video"
        Me.P_Video.UseVisualStyleBackColor = True
        '
        'P_Kommentar
        '
        Me.P_Kommentar.AutoSize = True
        Me.P_Kommentar.Location = New System.Drawing.Point(23, 303)
        Me.P_Kommentar.Name = "P_Kommentar"
        Me.P_Kommentar.Size = New System.Drawing.Size(79, 17)
        Me.P_Kommentar.TabIndex = 13
        Me.P_Kommentar.Text = "Kommentar"
        Me.P_Kommentar.UseVisualStyleBackColor = True
        '
        'Abbruch
        '
        Me.Abbruch.Image = CType(resources.GetObject("Abbruch.Image"), System.Drawing.Image)
        Me.Abbruch.Location = New System.Drawing.Point(142, 258)
        Me.Abbruch.Name = "Abbruch"
        Me.Abbruch.Size = New System.Drawing.Size(96, 25)
        Me.Abbruch.TabIndex = 42
        Me.Abbruch.Text = "Abbruch"
        Me.Abbruch.UseVisualStyleBackColor = True
        '
        'Ok
        '
        Me.Ok.Image = CType(resources.GetObject("Ok.Image"), System.Drawing.Image)
        Me.Ok.Location = New System.Drawing.Point(142, 291)
        Me.Ok.Name = "Ok"
        Me.Ok.Size = New System.Drawing.Size(96, 25)
        Me.Ok.TabIndex = 43
        Me.Ok.Text = "Ok"
        Me.Ok.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(128, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Von Bild"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(128, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Nach Bild"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(128, 161)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Zusätze verschieben"
        '
        'VonBild
        '
        Me.VonBild.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.VonBild.Enabled = False
        Me.VonBild.Location = New System.Drawing.Point(197, 184)
        Me.VonBild.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.VonBild.Name = "VonBild"
        Me.VonBild.Size = New System.Drawing.Size(47, 20)
        Me.VonBild.TabIndex = 14
        Me.VonBild.TabStop = False
        Me.VonBild.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'NachBild
        '
        Me.NachBild.Location = New System.Drawing.Point(197, 210)
        Me.NachBild.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NachBild.Name = "NachBild"
        Me.NachBild.Size = New System.Drawing.Size(47, 20)
        Me.NachBild.TabIndex = 15
        Me.NachBild.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Hinweis
        '
        Me.Hinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hinweis.ForeColor = System.Drawing.Color.Blue
        Me.Hinweis.Location = New System.Drawing.Point(128, 12)
        Me.Hinweis.Name = "Hinweis"
        Me.Hinweis.Size = New System.Drawing.Size(115, 130)
        Me.Hinweis.TabIndex = 51
        Me.Hinweis.Text = "Hinweis"
        '
        'ZusätzeCopy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(264, 335)
        Me.ControlBox = False
        Me.Controls.Add(Me.Hinweis)
        Me.Controls.Add(Me.NachBild)
        Me.Controls.Add(Me.VonBild)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Abbruch)
        Me.Controls.Add(Me.Ok)
        Me.Controls.Add(Me.P_Kommentar)
        Me.Controls.Add(Me.P_Massentext)
        Me.Controls.Add(Me.P_Dokument)
        Me.Controls.Add(Me.P_Panorama)
        Me.Controls.Add(Me.P_Video)
        Me.Controls.Add(Me.P_Teilbilder)
        Me.Controls.Add(Me.P_Textspot)
        Me.Controls.Add(Me.P_ZwTitel)
        Me.Controls.Add(Me.P_Animation)
        Me.Controls.Add(Me.P_Sound)
        Me.Controls.Add(Me.P_Einblenden)
        Me.Controls.Add(Me.P_Untertitel)
        Me.Controls.Add(Me.P_Menüzeile)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ZusätzeCopy"
        CType(Me.VonBild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NachBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents P_Menüzeile As System.Windows.Forms.CheckBox
    Friend WithEvents P_Untertitel As System.Windows.Forms.CheckBox
    Friend WithEvents P_Sound As System.Windows.Forms.CheckBox
    Friend WithEvents P_Einblenden As System.Windows.Forms.CheckBox
    Friend WithEvents P_Teilbilder As System.Windows.Forms.CheckBox
    Friend WithEvents P_Textspot As System.Windows.Forms.CheckBox
    Friend WithEvents P_ZwTitel As System.Windows.Forms.CheckBox
    Friend WithEvents P_Animation As System.Windows.Forms.CheckBox
    Friend WithEvents P_Massentext As System.Windows.Forms.CheckBox
    Friend WithEvents P_Dokument As System.Windows.Forms.CheckBox
    Friend WithEvents P_Panorama As System.Windows.Forms.CheckBox
    Friend WithEvents P_Video As System.Windows.Forms.CheckBox
    Friend WithEvents P_Kommentar As System.Windows.Forms.CheckBox
    Friend WithEvents Abbruch As System.Windows.Forms.Button
    Friend WithEvents Ok As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents VonBild As System.Windows.Forms.NumericUpDown
    Friend WithEvents NachBild As System.Windows.Forms.NumericUpDown
    Friend WithEvents Hinweis As System.Windows.Forms.Label

End Class
