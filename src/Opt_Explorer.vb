''' <summary>
''' Optionen des Bildimport-Explorers: ThumbSize ("1"/"2"/"3" klein/mittel/groß), SpeedVar ("S"
''' schnelle Vorschau über GetThumbnailImage, "L" skaliert über DrawImage), ExpVar ("Rollen" oder
''' ein anderer Wert für den Zeilen-Explorer ImportBildExp), Zeilensprung (1 oder 2 Zeilen) und
''' SubNodeSize (Bilder je Teilverzeichnis). OK schreibt sie unter den Namen, die Rahmen_Load
''' liest, nach Software\Lorvoria und setzt OptExpChanged nur, wenn sich ein Wert geändert hat.
''' </summary>
Public Class Opt_Explorer

    ''' <summary>
    ''' Explorer nutzt die Standardinstanz mit ShowDialog wieder, ImportBildExp mit Show; darum
    ''' holt jedes Anzeigen Lage, Sprache und Werte neu.
    ''' </summary>
    Private Sub Opt_Explorer_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Try
            SpracheAnpassen()
            AcceptButton = OK
            CancelButton = Abbrechen
            Anzeigen()
            ' Mittig über Rahmen, wie Entscheiden (zuletzt, damit die Werte auch ohne Rahmen stehen).
            Left = Rahmen.Left + CInt(0.5 * (Rahmen.Width - Width))
            Top = Rahmen.Top + CInt(0.5 * (Rahmen.Height - Height))
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message Else Kom = "Error by load form" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SpracheAnpassen()
        If deutsch Then
            Text = "Optionen des Explorers"
            GrößeG.Text = "Größe der Vorschaubilder"
            Klein.Text = "klein" : Mittel.Text = "mittel" : Groß.Text = "groß"
            SpeedG.Text = "Vorschaubilder erzeugen"
            Schnell.Text = "schnell" : Genau.Text = "genau"
            ExpG.Text = "Bildlauf im Explorer"
            Rollen.Text = "rollend" : Zeilen.Text = "zeilenweise"
            LSprung.Text = "Zeilen je Sprung"
            LKnoten.Text = "Bilder je Teilverzeichnis"
            Abbrechen.Text = "Abbrechen"
        Else
            Text = "Explorer options"
            GrößeG.Text = "Size of the thumbnails"
            Klein.Text = "small" : Mittel.Text = "medium" : Groß.Text = "large"
            SpeedG.Text = "Making the thumbnails"
            Schnell.Text = "quick" : Genau.Text = "exact"
            ExpG.Text = "Scrolling in the explorer"
            Rollen.Text = "rolling" : Zeilen.Text = "line by line"
            LSprung.Text = "Rows per jump"
            LKnoten.Text = "Pictures per subdirectory"
            Abbrechen.Text = "Cancel"
        End If
    End Sub

    ''' <summary>
    ''' Stellt die Felder auf die globalen Werte. Unbekannte Werte zeigen mittel, schnell bzw.
    ''' zeilenweise; Zeilensprung und SubNodeSize werden auf den Bereich der Felder begrenzt.
    ''' </summary>
    Friend Sub Anzeigen()
        OptExpChanged = False
        Klein.Checked = (ThumbSize = "1")
        Groß.Checked = (ThumbSize = "3")
        Mittel.Checked = Not (Klein.Checked Or Groß.Checked)
        Genau.Checked = (SpeedVar = "L")
        Schnell.Checked = Not Genau.Checked
        Rollen.Checked = (ExpVar = "Rollen")
        Zeilen.Checked = Not Rollen.Checked
        Sprung.Value = Math.Max(Sprung.Minimum, Math.Min(Sprung.Maximum, Zeilensprung))
        Knoten.Value = Math.Max(Knoten.Minimum, Math.Min(Knoten.Maximum, SubNodeSize))
    End Sub

    ''' <summary>
    ''' Übernimmt die Felder in die globalen Werte, setzt OptExpChanged, wenn einer sich ändert, und
    ''' schreibt alle nach Software\Lorvoria.
    ''' </summary>
    Friend Sub Übernehmen()
        Dim neuThumb As String = If(Klein.Checked, "1", If(Groß.Checked, "3", "2"))
        Dim neuSpeed As String = If(Genau.Checked, "L", "S")
        ' Jeder Wert außer "Rollen" bedeutet den Zeilen-Explorer; ein solcher Wert bleibt erhalten.
        Dim neuExp As String = If(Rollen.Checked, "Rollen", If(ExpVar <> "Rollen", ExpVar, "Zeilen"))
        Dim neuSprung As Integer = CInt(Sprung.Value)
        Dim neuKnoten As Integer = CInt(Knoten.Value)
        OptExpChanged = neuThumb <> ThumbSize OrElse neuSpeed <> SpeedVar OrElse neuExp <> ExpVar _
            OrElse neuSprung <> Zeilensprung OrElse neuKnoten <> SubNodeSize
        ThumbSize = neuThumb
        SpeedVar = neuSpeed
        ExpVar = neuExp
        Zeilensprung = neuSprung
        SubNodeSize = neuKnoten
        Try
            subkey = rkey.OpenSubKey("Software\Lorvoria", True)
            ' Die Namen genau so, wie Rahmen_Load sie liest (Groß-/Kleinschreibung zählt).
            subkey.SetValue("ThumbSize", ThumbSize)
            subkey.SetValue("Speedvar", SpeedVar)
            subkey.SetValue("ExpVar", ExpVar)
            subkey.SetValue("Zeilensprung", CStr(Zeilensprung))
            subkey.SetValue("SubNodeSize", CStr(SubNodeSize))
            subkey.Close()
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Speichern der Optionen" & vbNewLine & ex.Message Else Kom = "Error by saving the options" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Übernehmen()
        Me.Close()
    End Sub

    Private Sub Abbrechen_Click(sender As Object, e As EventArgs) Handles Abbrechen.Click
        OptExpChanged = False
        Me.Close()
    End Sub

End Class
