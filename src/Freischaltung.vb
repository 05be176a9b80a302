''' <summary>
''' Licence dialog: shows the current licence and takes an activation code. There is no key in
''' this program, so every code is refused; the registry values StudioDS/StudioW and the globals
''' LIZVAR/LIZWEB are never changed here.
''' </summary>
Public Class Freischaltung

    Private Sub Freischaltung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Formposition festlegen
            Left = Rahmen.Left + CInt(0.5 * (Rahmen.Width - Width))
            Top = Rahmen.Top + CInt(0.5 * (Rahmen.Height - Height))
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Freischaltung_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        If deutsch Then
            Text = "Lizenz"
            LabelCode.Text = "Freischaltcode"
            Prüfen.Text = "Freischalten"
            Schließen.Text = "Schließen"
        Else
            Text = "Licence"
            LabelCode.Text = "Activation code"
            Prüfen.Text = "Activate"
            Schließen.Text = "Close"
        End If
        Lizenz.Text = ProgrammInfo.LizenzText()
        Code.Text = ""
        Code.Focus()
    End Sub

    Private Sub Prüfen_Click(sender As Object, e As EventArgs) Handles Prüfen.Click
        CodePrüfen()
    End Sub

    Private Sub Schließen_Click(sender As Object, e As EventArgs) Handles Schließen.Click
        Close()
    End Sub

    ''' <summary>
    ''' Refuses the code in Code with a message and leaves the licence as it is; the dialog stays
    ''' open.
    ''' </summary>
    Friend Sub CodePrüfen()
        If Code.Text.Trim = "" Then
            If deutsch Then Kom = "Bitte geben Sie einen Freischaltcode ein." Else Kom = "Please enter an activation code."
        Else
            If deutsch Then Kom = "Der Freischaltcode wurde nicht angenommen." & vbNewLine & "Die Lizenz bleibt unverändert." _
                Else Kom = "The activation code was not accepted." & vbNewLine & "The licence stays unchanged."
            PP(Kom.Replace(vbNewLine, " "), 0, "R")
        End If
        MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Code.Focus()
        Code.SelectAll()
    End Sub

End Class
