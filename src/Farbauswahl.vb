''' <summary>
''' Farbwahl über Rot, Grün und Blau (0..255) mit Vorschau und einer Reihe Vorgabefarben. Beginnt
''' bei der globalen commoncolor; OK schreibt die gewählte Farbe dorthin zurück, Abbrechen lässt
''' sie unverändert.
''' </summary>
Public Class Farbauswahl

    Private Shared ReadOnly Vorgabefarben() As Color = {Color.Black, Color.White, Color.DarkGray,
        Color.Red, Color.Orange, Color.Yellow, Color.Green, Color.Blue, Color.Navy}

    Private Sub Farbauswahl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Die Vorgabefelder werden einmal je Formular angelegt; ein Klick übernimmt die Farbe.
            If Vorgaben.Controls.Count = 0 Then
                For Each c As Color In Vorgabefarben
                    Dim feld As New Panel With {.BackColor = c, .Size = New Size(24, 22),
                        .BorderStyle = BorderStyle.FixedSingle, .Cursor = Cursors.Hand}
                    AddHandler feld.Click, AddressOf Vorgabe_Click
                    Vorgaben.Controls.Add(feld)
                Next
            End If
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Die Standardinstanz wird nach ShowDialog wieder verwendet, darum holt jedes Anzeigen
    ''' Lage, Sprache und Farbe neu.
    ''' </summary>
    Private Sub Farbauswahl_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Try
            If deutsch Then
                Text = "Farbauswahl"
                LRot.Text = "Rot"
                LGrün.Text = "Grün"
                LBlau.Text = "Blau"
                Abbrechen.Text = "Abbrechen"
            Else
                Text = "Colour selection"
                LRot.Text = "Red"
                LGrün.Text = "Green"
                LBlau.Text = "Blue"
                Abbrechen.Text = "Cancel"
            End If
            AcceptButton = OK
            CancelButton = Abbrechen
            FarbeZeigen(commoncolor)
            ' Mittig über Rahmen, wie Entscheiden (zuletzt, damit die Werte auch ohne Rahmen stehen).
            Left = Rahmen.Left + CInt(0.5 * (Rahmen.Width - Width))
            Top = Rahmen.Top + CInt(0.5 * (Rahmen.Height - Height))
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FarbeZeigen(ByVal c As Color)
        Rot.Value = c.R
        Grün.Value = c.G
        Blau.Value = c.B
        Vorschau.BackColor = GewählteFarbe()
    End Sub

    Private Function GewählteFarbe() As Color
        Return Color.FromArgb(CInt(Rot.Value), CInt(Grün.Value), CInt(Blau.Value))
    End Function

    Private Sub Wert_ValueChanged(sender As Object, e As EventArgs) Handles Rot.ValueChanged, Grün.ValueChanged, Blau.ValueChanged
        Vorschau.BackColor = GewählteFarbe()
    End Sub

    Private Sub Vorgabe_Click(sender As Object, e As EventArgs)
        FarbeZeigen(CType(sender, Panel).BackColor)
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        commoncolor = GewählteFarbe()
        Me.Close()
    End Sub

    Private Sub Abbrechen_Click(sender As Object, e As EventArgs) Handles Abbrechen.Click
        Me.Close()
    End Sub

End Class
