<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShowSelect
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
        Me.VB = New LORVORIA.VerzBaumExp()
        Me.Ok_B = New System.Windows.Forms.Button()
        Me.Abbruch_B = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'VB
        '
        Me.VB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.VB.deutsch = True
        Me.VB.gefunden = True
        Me.VB.Location = New System.Drawing.Point(12, 12)
        Me.VB.Name = "VB"
        Me.VB.pathOk = True
        Me.VB.Size = New System.Drawing.Size(296, 360)
        Me.VB.SubNodeSize = 0
        Me.VB.TabIndex = 0
        Me.VB.treefehler = ""
        Me.VB.treegroup = "Drive"
        Me.VB.treepath = "C:\"
        Me.VB.treetyp = "N"
        '
        'Ok_B
        '
        Me.Ok_B.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_B.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Ok_B.Location = New System.Drawing.Point(144, 384)
        Me.Ok_B.Name = "Ok_B"
        Me.Ok_B.Size = New System.Drawing.Size(79, 22)
        Me.Ok_B.TabIndex = 1
        Me.Ok_B.Text = "OK"
        Me.Ok_B.UseVisualStyleBackColor = False
        '
        'Abbruch_B
        '
        Me.Abbruch_B.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Abbruch_B.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Abbruch_B.Location = New System.Drawing.Point(229, 384)
        Me.Abbruch_B.Name = "Abbruch_B"
        Me.Abbruch_B.Size = New System.Drawing.Size(79, 22)
        Me.Abbruch_B.TabIndex = 2
        Me.Abbruch_B.Text = "Abbrechen"
        Me.Abbruch_B.UseVisualStyleBackColor = False
        '
        'ShowSelect
        '
        Me.AcceptButton = Me.Ok_B
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Abbruch_B
        Me.ClientSize = New System.Drawing.Size(320, 418)
        Me.Controls.Add(Me.Abbruch_B)
        Me.Controls.Add(Me.Ok_B)
        Me.Controls.Add(Me.VB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(240, 240)
        Me.Name = "ShowSelect"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Bildshow wählen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VB As LORVORIA.VerzBaumExp
    Friend WithEvents Ok_B As System.Windows.Forms.Button
    Friend WithEvents Abbruch_B As System.Windows.Forms.Button
End Class
