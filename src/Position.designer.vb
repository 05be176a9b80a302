<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Position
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
        Me.udy = New System.Windows.Forms.NumericUpDown()
        Me.udx = New System.Windows.Forms.NumericUpDown()
        Me.Pic = New System.Windows.Forms.Panel()
        Me.Pic_ = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.udy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pic.SuspendLayout()
        CType(Me.Pic_, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'udy
        '
        Me.udy.Location = New System.Drawing.Point(142, 151)
        Me.udy.Name = "udy"
        Me.udy.Size = New System.Drawing.Size(46, 20)
        Me.udy.TabIndex = 2
        Me.udy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.udy.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'udx
        '
        Me.udx.Location = New System.Drawing.Point(90, 151)
        Me.udx.Name = "udx"
        Me.udx.Size = New System.Drawing.Size(46, 20)
        Me.udx.TabIndex = 1
        Me.udx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.udx.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'Pic
        '
        Me.Pic.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic.Controls.Add(Me.Pic_)
        Me.Pic.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic.Location = New System.Drawing.Point(1, 1)
        Me.Pic.Name = "Pic"
        Me.Pic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pic.Size = New System.Drawing.Size(187, 140)
        Me.Pic.TabIndex = 199
        '
        'Pic_
        '
        Me.Pic_.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Pic_.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Pic_.Location = New System.Drawing.Point(67, 54)
        Me.Pic_.Name = "Pic_"
        Me.Pic_.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pic_.Size = New System.Drawing.Size(33, 33)
        Me.Pic_.TabIndex = 17
        Me.Pic_.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 200
        Me.Label1.Text = "Bildschirmpos."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Position
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Info
        Me.Controls.Add(Me.udy)
        Me.Controls.Add(Me.udx)
        Me.Controls.Add(Me.Pic)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Position"
        Me.Size = New System.Drawing.Size(192, 175)
        CType(Me.udy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pic.ResumeLayout(False)
        CType(Me.Pic_, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents udy As System.Windows.Forms.NumericUpDown
    Friend WithEvents udx As System.Windows.Forms.NumericUpDown
    Public WithEvents Pic As System.Windows.Forms.Panel
    Public WithEvents Pic_ As System.Windows.Forms.PictureBox
    Public WithEvents Label1 As System.Windows.Forms.Label

End Class
