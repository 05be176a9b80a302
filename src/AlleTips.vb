''' <summary>
''' "Tips": all tip texts of the program in the current language, read-only. The tips are
''' Rahmen's TB1TextDE/TB1TextEN (set in Rahmen.Bildwechsel.vb SpracheAnpassen); empty ones are left out.
''' </summary>
Public Class AlleTips

    Private Sub AlleTips_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Formposition festlegen
            Left = Rahmen.Left + CInt(0.5 * (Rahmen.Width - Width))
            Top = Rahmen.Top + CInt(0.5 * (Rahmen.Height - Height))
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Filled on every opening: the language may have changed since.</summary>
    Private Sub AlleTips_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        Try
            Text = "Tips"
            Schließen.Text = IIf(deutsch, "Schließen", "Close")
            Dim liste As New List(Of String)
            If deutsch Then liste.Add(Rahmen.TB1TextDE) Else liste.Add(Rahmen.TB1TextEN)
            liste.RemoveAll(Function(t) String.IsNullOrEmpty(t))
            If liste.Count = 0 Then liste.Add(IIf(deutsch, "Keine Tips vorhanden.", "No tips available."))
            Tips.Text = String.Join(vbCrLf & vbCrLf, liste)
            Tips.Select(0, 0)
            Schließen.Focus()
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Anzeigen der Tips" & vbNewLine & ex.Message Else Kom = "Error by showing the tips" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Schließen_Click(sender As Object, e As EventArgs) Handles Schließen.Click
        Close()
    End Sub

End Class
