<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportLimit
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Gruppe1 = New System.Windows.Forms.GroupBox
        Me.MPLimit = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Begrenzen = New System.Windows.Forms.CheckBox
        Me.PB = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Kompression = New System.Windows.Forms.NumericUpDown
        Me.Gruppe1.SuspendLayout()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kompression, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Gruppe1.Location = New System.Drawing.Point(3, 3)
        Me.Gruppe1.Name = "Gruppe1"
        Me.Gruppe1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Gruppe1.Size = New System.Drawing.Size(326, 123)
        Me.Gruppe1.TabIndex = 28
        Me.Gruppe1.TabStop = False
        Me.Gruppe1.Text = "Bilder beim Import begrenzen"
        '
        'MPLimit
        '
        Me.MPLimit.Location = New System.Drawing.Point(189, 54)
        Me.MPLimit.Name = "MPLimit"
        Me.MPLimit.Size = New System.Drawing.Size(69, 20)
        Me.MPLimit.TabIndex = 34
        Me.MPLimit.Text = "3"
        Me.MPLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(55, 30)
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
        Me.Begrenzen.Location = New System.Drawing.Point(214, 29)
        Me.Begrenzen.Name = "Begrenzen"
        Me.Begrenzen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Begrenzen.Size = New System.Drawing.Size(44, 17)
        Me.Begrenzen.TabIndex = 32
        Me.Begrenzen.Tag = "   "
        Me.Begrenzen.Text = "      "
        Me.Begrenzen.UseVisualStyleBackColor = True
        '
        'PB
        '
        Me.PB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB.Location = New System.Drawing.Point(269, 73)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(36, 29)
        Me.PB.TabIndex = 31
        Me.PB.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(55, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Kompression"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(55, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Obergrenze Megapixel"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Kompression
        '
        Me.Kompression.Location = New System.Drawing.Point(214, 80)
        Me.Kompression.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Kompression.Name = "Kompression"
        Me.Kompression.Size = New System.Drawing.Size(43, 20)
        Me.Kompression.TabIndex = 27
        Me.Kompression.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Kompression.Value = New Decimal(New Integer() {95, 0, 0, 0})
        '
        'ImportLimit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Gruppe1)
        Me.Name = "ImportLimit"
        Me.Size = New System.Drawing.Size(336, 134)
        Me.Gruppe1.ResumeLayout(False)
        Me.Gruppe1.PerformLayout()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kompression, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Gruppe1 As System.Windows.Forms.GroupBox
    Friend WithEvents MPLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Begrenzen As System.Windows.Forms.CheckBox
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Kompression As System.Windows.Forms.NumericUpDown

End Class
