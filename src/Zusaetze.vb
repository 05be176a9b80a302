''' <summary>
''' Shows the BA table in a grid, with Rahmen's top and size, right-aligned on screen by
''' RANDABSTAND, and closes on Shift+F10.
''' </summary>
Public Class Zusaetze

    Private Sub Zusätze_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Top = Rahmen.Top
        Me.Width = Rahmen.Width
        Me.Height = Rahmen.Height
        Me.Left = SCREENWIDTH - (Me.Width + RANDABSTAND)
        Aktualisieren()
        ' Switching TopMost on and then off brings the form to the front without keeping it above
        ' other windows.
        TopMost = True
        TopMost = False

    End Sub

    Private Sub Aktualisieren()

        Dim i, j As Integer
        Dim strings(16) As String

        Try
            ' The row count is read once, so removing row 0 that many times empties the grid.
            For i = 0 To Grid.Rows.Count - 1
                Grid.Rows.Remove(Grid.Rows(0))
            Next

            ' Each Rahmen.Dateien item adds one row of BA columns 0 to 15, with BA rows counted
            ' from 1.
            For i = 1 To Rahmen.Dateien.Items.Count
                For j = 0 To 15
                    strings(j) = BA(i, j)
                Next
                Grid.Rows.Add(strings)
            Next

        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" + vbNewLine + ex.Message Else Kom = "Error by load form" + vbNewLine + ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Shift And e.KeyCode = Keys.F10 Then Me.Close()
    End Sub

    Private Sub Zusaetze_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The grid is rebuilt on every activation, so it shows the current BA values.
        Aktualisieren()
    End Sub
End Class
