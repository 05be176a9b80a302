''' <summary>
''' The help window. It shows the chapter named by the global hilfecode ("0." main window, "7.1."
''' picture import, "7.1.2." explorer import) in the current language. The callers set hilfecode
''' and call Show(), also while the window is open; Show() on a visible form runs no Load, so the
''' chapter is looked up again on every Show() (shadowed below), on Activated and on VisibleChanged.
''' The texts are the string entries of Hilfe.resx (embedded as LORVORIA.Hilfe.resources).
''' </summary>
Public Class Hilfe

    Private Shared Texte As System.Resources.ResourceManager
    ' hilfecode und Sprache des angezeigten Kapitels
    Private gezeigt As String = ""

    Private Sub Hilfe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Formposition festlegen: rechts im Hauptfenster, unter dem Menü
            Left = Rahmen.Left + Rahmen.Width - Width - RANDABSTAND
            Top = Rahmen.Top + 6 * RANDABSTAND
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The callers call Show() on the open window after changing hilfecode. Show() on a visible
    ''' form runs no Load and, under Mono, no VisibleChanged, so this Show looks the chapter up
    ''' itself and brings the window to the front.
    ''' </summary>
    Public Shadows Sub Show()
        MyBase.Show()
        KapitelZeigen()
        BringToFront()
    End Sub

    Private Sub Hilfe_Folgen(sender As Object, e As EventArgs) Handles MyBase.Activated, MyBase.VisibleChanged
        If Visible Then KapitelZeigen()
    End Sub

    Private Sub Hilfe_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>Shows the chapter of hilfecode unless it is shown already.</summary>
    Friend Sub KapitelZeigen()
        Dim schluessel As String = hilfecode & IIf(deutsch, "|DE", "|EN")
        If schluessel = gezeigt Then Exit Sub
        Try
            Dim t As String = Kapitel(hilfecode, deutsch).Replace(vbCrLf, vbLf)
            Dim i As Integer = t.IndexOf(vbLf)
            If i < 0 Then i = t.Length
            ' Die erste Zeile ist der Titel des Kapitels.
            Text = IIf(deutsch, "Hilfe", "Help") & " - " & t.Substring(0, i)
            Inhalt.Text = t.Substring(i).Trim(ChrW(10)).Replace(vbLf, vbCrLf)
            Inhalt.Select(0, 0)
            gezeigt = schluessel
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Hilfe" & vbNewLine & ex.Message Else Kom = "Error by loading the help" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The text of the chapter code ("7.1.2."): entry "H7_1_2_DE" or "H7_1_2_EN". A code without
    ''' a chapter of its own falls back to its parent chapter ("7.1.", "7.") and at last to "0.".
    ''' </summary>
    Friend Shared Function Kapitel(ByVal code As String, ByVal de As Boolean) As String
        If Texte Is Nothing Then Texte = New System.Resources.ResourceManager(GetType(Hilfe))
        Dim teile As List(Of String) = (code & "").Split("."c).Where(Function(x) x.Trim <> "").ToList
        Do
            Dim name As String = "H" & IIf(teile.Count = 0, "0", String.Join("_", teile)) & IIf(de, "_DE", "_EN")
            Dim s As String = Texte.GetString(name)
            If s IsNot Nothing Then Return s
            If teile.Count = 0 Then Return ""
            teile.RemoveAt(teile.Count - 1)
        Loop
    End Function

End Class
