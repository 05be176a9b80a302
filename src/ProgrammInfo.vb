''' <summary>
''' "Info": program name, version and the licence state (picture limit from LIZVAR, web show
''' from LIZWEB). Shows only; nothing is read afterwards (Rahmen.Menu.vb m_Info_Click).
''' </summary>
Public Class ProgrammInfo

    Private Sub ProgrammInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Formposition festlegen
            Left = Rahmen.Left + CInt(0.5 * (Rahmen.Width - Width))
            Top = Rahmen.Top + CInt(0.5 * (Rahmen.Height - Height))
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>The language and the licence may have changed since the last opening.</summary>
    Private Sub ProgrammInfo_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        Text = IIf(deutsch, "Info", "About")
        Programm.Text = PROGNAME
        Versionsnummer.Text = "Version " & PROGVERSION
        Lizenz.Text = LizenzText()
        Schließen.Text = IIf(deutsch, "Schließen", "Close")
    End Sub

    Private Sub Schließen_Click(sender As Object, e As EventArgs) Handles Schließen.Click
        Close()
    End Sub

    ''' <summary>
    ''' The licence in two lines, with the captions of Rahmen's "Globale Parameter" tab:
    ''' LIZVAR "L" = 125 pictures, "T" = 999 (as Rahmen_Load), LIZWEB "T" = web show.
    ''' </summary>
    Friend Shared Function LizenzText() As String
        Dim anzahl As String
        Select Case LIZVAR
            Case "L" : anzahl = "125"
            Case "T" : anzahl = "999"
            Case Else : anzahl = IIf(deutsch, "unbekannt", "unknown")
        End Select
        If deutsch Then
            Return "Maximale Bildanzahl: " & anzahl & vbCrLf & "Internet-Diaschau: " & IIf(LIZWEB = "T", "Ja", "Nein")
        Else
            Return "Max. number of pictures: " & anzahl & vbCrLf & "Internet slide show: " & IIf(LIZWEB = "T", "Yes", "No")
        End If
    End Function

End Class
