' Start dialog that lets the user pick how a picture show is opened and hands that choice back
' through the shared einstieg value. On load it centres itself over the Rahmen form, sets German
' or English captions and enables the current show entry only when a show path is set. It then
' puts "X" into einstieg, so closing after a completed load without a choice leaves "X". Clicking
' one of the four labels writes a letter code and closes the dialog.
Imports System: Imports System.string

Friend Class Willkommen

    Private Sub Willkommen_Load() Handles MyBase.Load
        'Formposition festlegen
        Me.Top = Rahmen.Top + 0.5 * (Rahmen.Height - Me.Height)
        Me.Left = Rahmen.Left + 0.5 * (Rahmen.Width - Me.Width)
        SpracheAnpassen()
        'Form anzeigen 
        Rahmen.Refresh()
        Try
            'prüfe, ob eine Bildshow vorhanden ist
            If Not PathShow.ToUpper = "C:\" Then
                Label1.Enabled = True
                AktuelleBildshow.Enabled = True
                ' The tooltip shows the full path of the current show.
                ToolTip1.SetToolTip(AktuelleBildshow, PathShow)
            Else
                Label1.Enabled = False
                AktuelleBildshow.Enabled = False
            End If
            'die Willkommen-Form holt die Bildshow-Auswahl-Form , denn einstieg = X
            einstieg = "X"
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SpracheAnpassen()
        If deutsch Then
            Me.Text = "Willkommen bei LORVORIA"
            Label2.Text = "Neue Bildshow"
            Label4.Text = "Bildshow wählen"
            Label1.Text = "Aktuelle Bildshow"
            Label3.Text = "Beispiel wählen"
        Else
            Me.Text = "Welcome by LORVORIA"
            ' The English captions are split over two lines with vbNewLine, while the German
            ' captions stay on one line.
            Label2.Text = "New " & vbNewLine & "picture show"
            Label4.Text = "Select " & vbNewLine & "picture show"
            Label1.Text = "Current " & vbNewLine & "picture show"
            Label3.Text = "Example " & vbNewLine & "picture show"
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four choices, and the cast assumes that every handled control is a
    ''' Label.
    ''' </summary>
    Private Sub Wählen_Click(sender As Object, e As EventArgs) Handles NeueBildshow.Click, AktuelleBildshow.Click, WählenBildshow.Click, Beispielwählen.Click
        Dim Auswahl As Label = sender
        ' The choice is matched by control name, so renaming a control silently drops its case and
        ' leaves einstieg at "X".
        Select Case Auswahl.Name
            Case "Beispielwählen"
                'DIGITUDIO-Form will Form Bildshow mit Beispielen
                einstieg = "D"
            Case "WählenBildshow"
                einstieg = "B"
            Case "AktuelleBildshow"
                'DIGITUDIO-Form will Form Bildshow mit aktueller Bildshow
                einstieg = "A"
            Case "NeueBildshow"
                'DIGITUDIO-Form will Form Bildshow mit neuer Bildshow
                einstieg = "N"
        End Select
        ' Closing right after setting einstieg lets the caller read the choice once the dialog is
        ' gone.
        Me.Close()
    End Sub

End Class
