Imports System.IO

''' <summary>
''' "Neue Bildshow": the user names the folder of a new show (full path) and picks its format.
''' Anlegen creates the folder with pictures, animations, sounds and fscommand and hands it to
''' Rahmen.NeueBildShow through ShowDir, PathShow, GroupShow, neueshow and exitok. Rahmen.Einlesen
''' reads Format0 later, so the default instance is only hidden (ShowDialog + Close), not disposed.
''' </summary>
Public Class ShowNew

    ' Die Ordner jeder Bildshow; Bereinigen (Rahmen.Menu.vb) listet animations, sounds und fscommand
    ' und setzt voraus, dass es sie gibt.
    Private ReadOnly Unterordner() As String = {"pictures", "animations", "sounds", "fscommand"}

    ''' <summary>
    ''' Runs on every opening of the kept instance, not only the first: position, texts, a free
    ''' folder as suggestion, and exitok = False until Anlegen succeeds (also for closing by the
    ''' window's cross).
    ''' </summary>
    Private Sub ShowNew_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        exitok = False
        Try
            'Formposition festlegen
            Left = Rahmen.Left + CInt(0.5 * (Rahmen.Width - Width))
            Top = Rahmen.Top + CInt(0.5 * (Rahmen.Height - Height))
            SpracheAnpassen()
            Ordner.Text = Vorschlag()
            ' Nur der Name ist markiert, so überschreibt Tippen nur ihn.
            Dim n As Integer = Path.GetFileName(Ordner.Text).Length
            Ordner.Select(Ordner.TextLength - n, n)
            Ordner.Focus()
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SpracheAnpassen()
        If deutsch Then
            Text = "Neue Bildshow"
            LabelOrdner.Text = "Ordner der neuen Bildshow (vollständiger Pfad)"
            Bildformat.Text = "Bildformat"
            Anlegen.Text = "Anlegen"
            Abbrechen.Text = "Abbrechen"
        Else
            Text = "New picture show"
            LabelOrdner.Text = "Folder of the new picture show (full path)"
            Bildformat.Text = "Picture format"
            Anlegen.Text = "Create"
            Abbrechen.Text = "Cancel"
        End If
    End Sub

    ''' <summary>
    ''' A folder that does not exist yet: "Bildshow1", "Bildshow2" ... next to the current show,
    ''' or in the user folder when there is no current show (PathShow "C:\" has no parent).
    ''' </summary>
    Private Function Vorschlag() As String
        Dim ort As String = MyUserPath()
        Dim akt As String = NormPfad(PathShow).TrimEnd(Path.DirectorySeparatorChar)
        If akt <> "" AndAlso Directory.Exists(akt) Then
            Dim eltern As DirectoryInfo = Directory.GetParent(akt)
            If eltern IsNot Nothing Then ort = eltern.FullName
        End If
        Return FreierName(ort)
    End Function

    Private Function FreierName(ByVal ort As String) As String
        Dim stamm As String = IIf(deutsch, "Bildshow", "Pictureshow")
        Dim n As Integer = 1
        Do While Directory.Exists(Path.Combine(ort, stamm & n)) Or File.Exists(Path.Combine(ort, stamm & n))
            n += 1
        Loop
        Return Path.Combine(ort, stamm & n)
    End Function

    ''' <summary>Chooses the place; the name typed so far is kept.</summary>
    Private Sub Durchsuchen_Click(sender As Object, e As EventArgs) Handles Durchsuchen.Click
        Try
            Dim pfad As String = NormPfad(Ordner.Text.Trim).TrimEnd(Path.DirectorySeparatorChar)
            Dim name As String = If(pfad.IndexOfAny(Path.GetInvalidPathChars) < 0, Path.GetFileName(pfad), "")
            Using dlg As New FolderBrowserDialog
                dlg.Description = IIf(deutsch, "Ort der neuen Bildshow wählen", "Select the place of the new picture show")
                dlg.ShowNewFolderButton = True
                Dim ort As String = If(pfad = "", "", Path.GetDirectoryName(pfad))
                If ort <> "" AndAlso Directory.Exists(ort) Then dlg.SelectedPath = ort Else dlg.SelectedPath = MyUserPath()
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                If name = "" Then
                    Ordner.Text = FreierName(dlg.SelectedPath)
                Else
                    Ordner.Text = Path.Combine(dlg.SelectedPath, name)
                End If
            End Using
        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei der Ordnerwahl" & vbNewLine & ex.Message Else Kom = "Error by selecting the folder" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Anlegen_Click(sender As Object, e As EventArgs) Handles Anlegen.Click
        Übernehmen()
    End Sub

    Private Sub Abbrechen_Click(sender As Object, e As EventArgs) Handles Abbrechen.Click
        Verwerfen()
    End Sub

    ''' <summary>
    ''' Creates the show folder named in Ordner and closes. An empty name, a relative path or a
    ''' folder that exists already is refused with a message, and the dialog stays open.
    ''' </summary>
    Friend Function Übernehmen() As Boolean
        Try
            Dim pfad As String = NormPfad(Ordner.Text.Trim).TrimEnd(Path.DirectorySeparatorChar)
            Kom = ""
            If pfad = "" Then
                If deutsch Then Kom = "Bitte geben Sie den Namen der neuen Bildshow an." Else Kom = "Please enter the name of the new picture show."
            ElseIf pfad.IndexOfAny(Path.GetInvalidPathChars) >= 0 OrElse Path.GetFileName(pfad).IndexOfAny(Path.GetInvalidFileNameChars) >= 0 Then
                If deutsch Then Kom = "Der Ordnername " & pfad & " enthält unzulässige Zeichen." Else Kom = "The folder name " & pfad & " contains invalid characters."
            ElseIf Path.GetFileName(pfad) = "" Then
                If deutsch Then Kom = "Bitte geben Sie den Namen der neuen Bildshow an." Else Kom = "Please enter the name of the new picture show."
            ElseIf Not Path.IsPathRooted(pfad) Then
                If deutsch Then Kom = "Bitte geben Sie den vollständigen Pfad des neuen Ordners an," & vbNewLine & "z. B. " & Vorschlag() _
                    Else Kom = "Please enter the full path of the new folder," & vbNewLine & "e.g. " & Vorschlag()
            ElseIf Directory.Exists(pfad) Or File.Exists(pfad) Then
                If deutsch Then Kom = "Der Ordner " & pfad & " existiert bereits." & vbNewLine & "Bitte wählen Sie einen neuen Namen." _
                    Else Kom = "The folder " & pfad & " already exists." & vbNewLine & "Please choose a new name."
            End If
            If Kom <> "" Then
                MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Ordner.Focus()
                Return False
            End If

            Directory.CreateDirectory(pfad)
            For Each u As String In Unterordner
                Directory.CreateDirectory(Path.Combine(pfad, u))
            Next
            ' NeueBildShow prüft ShowDir und arbeitet dann mit PathShow & "pictures\" weiter.
            ShowDir = BSlash(pfad)
            PathShow = ShowDir
            GroupShow = "Drive"
            ' Eine neue Show ist kein Beispiel: Beginnen soll PathShow in der Registry merken.
            IsDemo = False
            ' Einlesen übernimmt das Format aus Format0, weil es noch keine param.txt gibt.
            neueshow = True
            exitok = True
            If deutsch Then Kom = "Die neue Bildshow " & PathShow & " wurde angelegt" Else Kom = "The new picture show " & PathShow & " created"
            PP(Kom, 0, "G")
            Close()
            Return True
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Anlegen der Bildshow" & vbNewLine & ex.Message Else Kom = "Error by creating the picture show" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Friend Sub Verwerfen()
        exitok = False
        Close()
    End Sub

End Class
