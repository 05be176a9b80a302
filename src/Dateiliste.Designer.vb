<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dateiliste
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TV = New System.Windows.Forms.TreeView()
        Me.Dateien = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'TV
        '
        Me.TV.Dock = System.Windows.Forms.DockStyle.Left
        Me.TV.HideSelection = False
        Me.TV.Location = New System.Drawing.Point(0, 0)
        Me.TV.Name = "TV"
        Me.TV.Size = New System.Drawing.Size(190, 221)
        Me.TV.TabIndex = 0
        '
        'Dateien
        '
        Me.Dateien.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dateien.IntegralHeight = False
        Me.Dateien.Location = New System.Drawing.Point(190, 0)
        Me.Dateien.Name = "Dateien"
        Me.Dateien.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.Dateien.Size = New System.Drawing.Size(192, 221)
        Me.Dateien.TabIndex = 1
        '
        'Dateiliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Dateien)
        Me.Controls.Add(Me.TV)
        Me.Name = "Dateiliste"
        Me.Size = New System.Drawing.Size(382, 221)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TV As System.Windows.Forms.TreeView
    Friend WithEvents Dateien As System.Windows.Forms.ListBox
End Class
