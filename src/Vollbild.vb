' Shows one picture over the whole screen and closes again on a simple user action. On load the
' form drops its border, maximizes, moves the close button near the bottom right corner and passes
' the picture box, the image file and the screen size to VorschauImport. Escape, PageDown, Enter,
' a mouse press on the picture or the close button each end the display.
Imports System: Imports System.string
Imports System.Runtime.InteropServices 'für Bildschirmrand
Imports VB = Microsoft.VisualBasic

Friend Class Vollbild
    '*********auf den vollen Bildschirm*****************
    'Parameter, die zum Ändern der Größe des Clientbereichs notwendig sind.
    Private Declare Function SetWindowPos Lib "user32" (ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    'Parameter, die zum Suchen des Fensterhandles des Dialogfensters benötigt werden
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

    Const SWP_SHOWWINDOW As Integer = &H40
    Const SWP_HIDEWINDOW As Integer = &H80

    '*****************************************************************
    '*****************FORM LADEN/ENTLADEN******************************
    '*****************************************************************

    Private Sub Vollbild_Load() Handles MyBase.Load
        Try
            'keinen Rahmen
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            'Fenster maximisieren
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

            'Button am Schirmrand unterhalb
            Schließen.Top = SCREENHEIGHT - 2 * Schließen.Height
            ' The button sits two of its own sizes in from the screen edges, e.g. a 30 pixel high
            ' button on a 1080 pixel screen gets Top 1020.
            Schließen.Left = SCREENWIDTH - 2 * Schließen.Width
            'Bild im Vollbild zeigen
            VorschauImport(Bild, bilddatei, SCREENHEIGHT, SCREENWIDTH, 0, 0)
        Catch ex As Exception
            ' The message language follows the shared deutsch flag, and the text goes through the
            ' shared Kom variable, which is overwritten here.
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Schließen_Click() Handles Schließen.Click
        Me.Close()
    End Sub
    Private Sub Vollbild_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Each of these three keys closes the form, so the user can leave full screen with
        ' whichever key is at hand.
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then Me.Close()
        If e.KeyCode = System.Windows.Forms.Keys.PageDown Then Me.Close()
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then Me.Close()
    End Sub

    ''' <summary>
    ''' Any mouse button pressed on the picture closes the view.
    ''' </summary>
    Private Sub Bild_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Bild.MouseDown
        Me.Close()
    End Sub
End Class
