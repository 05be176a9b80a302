''' <summary>
''' Shows a yes/no prompt with the text in Kom, centred on Rahmen and labelled in German or English
''' by deutsch; the clicked button sets AntwortJa before the dialog closes, so callers read
''' AntwortJa afterwards.
''' </summary>
Public Class Entscheiden

    Private Rahmengrafik As System.Drawing.Graphics
    Private Entscheidung As String

    Private Sub Entscheiden_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Offsets by half the size difference, e.g. Rahmen Left 100 and Width 800 with a dialog
        ' Width of 300 gives Left 350.
        Left = Rahmen.Left + CInt(0.5 * (Rahmen.Width - Width))
        Top = Rahmen.Top + CInt(0.5 * (Rahmen.Height - Height))
        If deutsch Then
            Text = "Entscheidung"
            Ja.Text = "Ja"
            Nein.Text = "Nein"
        Else
            Text = "Decision"
            Ja.Text = "Yes"
            Nein.Text = "No"
        End If
        Kommentar.Text = Kom
        AcceptButton = Ja
    End Sub

    Private Sub Entscheiden_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles Nein.Click, Ja.Click
        Dim Knopf As Button = CType(sender, Button)
        ' Only the button named "Ja" yields True, so Nein yields False.
        If Knopf.Name = "Ja" Then AntwortJa = True Else AntwortJa = False
        Me.Close()
    End Sub

End Class
