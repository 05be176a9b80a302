<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Willkommen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Willkommen))
        Me.NeueBildshow = New System.Windows.Forms.Label()
        Me.AktuelleBildshow = New System.Windows.Forms.Label()
        Me.WählenBildshow = New System.Windows.Forms.Label()
        Me.Beispielwählen = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'NeueBildshow
        '
        Me.NeueBildshow.BackColor = System.Drawing.Color.Transparent
        Me.NeueBildshow.Cursor = System.Windows.Forms.Cursors.Default
        Me.NeueBildshow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NeueBildshow.Location = New System.Drawing.Point(336, 195)
        Me.NeueBildshow.Name = "NeueBildshow"
        Me.NeueBildshow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NeueBildshow.Size = New System.Drawing.Size(264, 156)
        Me.NeueBildshow.TabIndex = 7
        '
        'AktuelleBildshow
        '
        Me.AktuelleBildshow.BackColor = System.Drawing.Color.Transparent
        Me.AktuelleBildshow.Cursor = System.Windows.Forms.Cursors.Default
        Me.AktuelleBildshow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AktuelleBildshow.Location = New System.Drawing.Point(33, 195)
        Me.AktuelleBildshow.Name = "AktuelleBildshow"
        Me.AktuelleBildshow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AktuelleBildshow.Size = New System.Drawing.Size(287, 156)
        Me.AktuelleBildshow.TabIndex = 6
        '
        'WählenBildshow
        '
        Me.WählenBildshow.BackColor = System.Drawing.Color.Transparent
        Me.WählenBildshow.Cursor = System.Windows.Forms.Cursors.Default
        Me.WählenBildshow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WählenBildshow.Location = New System.Drawing.Point(315, 33)
        Me.WählenBildshow.Name = "WählenBildshow"
        Me.WählenBildshow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WählenBildshow.Size = New System.Drawing.Size(277, 151)
        Me.WählenBildshow.TabIndex = 5
        '
        'Beispielwählen
        '
        Me.Beispielwählen.BackColor = System.Drawing.Color.Transparent
        Me.Beispielwählen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Beispielwählen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Beispielwählen.Location = New System.Drawing.Point(33, 33)
        Me.Beispielwählen.Name = "Beispielwählen"
        Me.Beispielwählen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Beispielwählen.Size = New System.Drawing.Size(265, 151)
        Me.Beispielwählen.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(466, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(134, 41)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Bildshow wählen"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(187, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(122, 41)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Beispiel wählen"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(309, 282)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(132, 42)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Neue Bildshow"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 245)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(155, 49)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Aktuelle Bildshow"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Willkommen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(624, 379)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WählenBildshow)
        Me.Controls.Add(Me.AktuelleBildshow)
        Me.Controls.Add(Me.NeueBildshow)
        Me.Controls.Add(Me.Beispielwählen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Willkommen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "Willkommen bei LORVORIA"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents NeueBildshow As System.Windows.Forms.Label
    Public WithEvents AktuelleBildshow As System.Windows.Forms.Label
    Public WithEvents WählenBildshow As System.Windows.Forms.Label
    Public WithEvents Beispielwählen As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
