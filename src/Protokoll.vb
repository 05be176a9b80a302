''' <summary>
''' The run log. PP writes into the first instance, from any thread; closing only hides the window,
''' so the log is kept.
''' </summary>
Public Class Protokoll

    ''' <summary>
    ''' Created on the first Schreibe and then kept, so every line goes into the same window, even
    ''' while it is hidden.
    ''' </summary>
    Private Shared Fenster As Protokoll

    Friend Shared Sub Schreibe(ByVal text As String, ByVal level As Integer, ByVal farbe As String)
        If Fenster Is Nothing Then Fenster = My.Forms.Protokoll
        If Fenster.InvokeRequired Then
            ' From another thread, the line is queued to the window's UI thread without waiting
            ' for it to be written.
            Fenster.BeginInvoke(New Action(Of String, Integer, String)(AddressOf Fenster.Zeile), text, level, farbe)
        Else
            Fenster.Zeile(text, level, farbe)
        End If
    End Sub

    Private Sub Zeile(ByVal text As String, ByVal level As Integer, ByVal farbe As String)
        ' Putting the caret at the end first makes the colour and font below apply to the text
        ' appended next.
        Liste.SelectionStart = Liste.TextLength
        Select Case farbe
            Case "B" : Liste.SelectionColor = Color.Blue
            Case "R" : Liste.SelectionColor = Color.Red
            Case "G" : Liste.SelectionColor = Color.Green
            Case "L" : Liste.SelectionColor = Color.Purple
            ' Any other code, including an empty string, writes black.
            Case Else : Liste.SelectionColor = Color.Black
        End Select
        ' Level 1 lines are bold and all other levels are regular.
        Liste.SelectionFont = New Font(Liste.Font, IIf(level = 1, FontStyle.Bold, FontStyle.Regular))
        Liste.AppendText(text & vbLf)
        Liste.ScrollToCaret()
    End Sub

    Private Sub Protokoll_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' At the right screen edge.
        Me.Left = SCREENWIDTH - (Me.Width + RANDABSTAND)
        Me.Top = RANDABSTAND
        If deutsch Then Me.Text = "Protokoll" Else Me.Text = "Log protocol"
    End Sub

    Private Sub Protokoll_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close by the user becomes a Hide; other reasons still close the form.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

End Class
