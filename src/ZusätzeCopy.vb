''' <summary>
''' Dialog for copying additions from one picture to another. On load it lays itself over RZ, sets
''' both picture numbers to the current list entry, and ticks each addition checkbox whose matching
''' field on Rahmen holds text. Captions follow the global deutsch flag. Ok rejects equal source and
''' target numbers; otherwise the copying is done by Rahmen.CopyZusätze and the dialog closes.
''' </summary>
Public Class ZusätzeCopy

    Private Sub ZusätzeCopy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Takes RZ's position and size, so the dialog covers exactly the same screen area.
        Me.Left = RZ.Left
        Me.Top = RZ.Top
        Me.Width = RZ.Width
        Me.Height = RZ.Height


        ' SelectedIndex counts from 0 and the picture numbers count from 1, so the first entry
        ' (index 0) becomes 1; with nothing selected (-1) the result is 0.
        Dim akt As Integer = Rahmen.Dateien.SelectedIndex + 1
        VonBild.Value = akt
        NachBild.Value = akt

        ' Clearing every box first means that only the fields found non-empty below end up ticked.
        P_Menüzeile.Checked = False
        P_Untertitel.Checked = False
        P_Einblenden.Checked = False
        P_Sound.Checked = False
        P_Animation.Checked = False
        P_ZwTitel.Checked = False
        P_Textspot.Checked = False
        P_Teilbilder.Checked = False
        P_Video.Checked = False
        P_Panorama.Checked = False
        P_Dokument.Checked = False
        P_Massentext.Checked = False
        P_Kommentar.Checked = False

        ' Each box is ticked only when its Rahmen field is not empty, so an empty Rahmen.P_Sound
        ' leaves Sound unticked. The names do not always match: Rahmen.P_Maske drives
        ' P_Einblenden.
        If Rahmen.P_Menuline.Text <> "" Then P_Menüzeile.Checked = True
        If Rahmen.P_Untertitel.Text <> "" Then P_Untertitel.Checked = True
        If Rahmen.P_Maske.Text <> "" Then P_Einblenden.Checked = True
        If Rahmen.P_Sound.Text <> "" Then P_Sound.Checked = True
        If Rahmen.P_Animation.Text <> "" Then P_Animation.Checked = True
        If Rahmen.P_ZwTitel.Text <> "" Then P_ZwTitel.Checked = True
        If Rahmen.P_TextSpot.Text <> "" Then P_Textspot.Checked = True
        If Rahmen.P_Teilbilder.Text <> "" Then P_Teilbilder.Checked = True
        If Rahmen.P_Video.Text <> "" Then P_Video.Checked = True
        If Rahmen.P_Panorama.Text <> "" Then P_Panorama.Checked = True
        If Rahmen.P_Dokument.Text <> "" Then P_Dokument.Checked = True
        If Rahmen.P_Massentext.Text <> "" Then P_Massentext.Checked = True
        If Rahmen.P_Kommentar.Text <> "" Then P_Kommentar.Checked = True

        ' Runs after the checkbox states are set and changes only captions, so the ticks are kept.
        SpracheAnpassen()

    End Sub
    Private Sub SpracheAnpassen()
        ' deutsch is a global flag; any value other than True selects the English captions.
        If deutsch Then
            P_Menüzeile.Text = "Menüzeile"
            P_Untertitel.Text = "Untertitel"
            P_Einblenden.Text = "Einblenden"
            P_Sound.Text = "Sound"
            P_Animation.Text = "Animation"
            P_Teilbilder.Text = "Teilbilder"
            P_Panorama.Text = "Panorama"
            P_Dokument.Text = "Dokument"
            P_Massentext.Text = "Massentext"
            P_Video.Text = "Video"
            P_ZwTitel.Text = "Zwischentitel"
            P_Textspot.Text = "Textspot"
            Label1.Text = "Zusätze kopieren"
            Label2.Text = "Von Bild"
            Label3.Text = "Nach Bild"
            Abbruch.Text = "Abbruch"
            Ok.Text = "Ok"
            Hinweis.Text = "Bei Bedarf können die Zusätze in dem Von-Bild auf übliche Weise nachträglich gelöscht werden"
        Else
            P_Menüzeile.Text = "Menu line"
            P_Untertitel.Text = "Subtitle"
            P_Einblenden.Text = "Cross Fading"
            P_Sound.Text = "Sound"
            P_Animation.Text = "Animation"
            P_Teilbilder.Text = "Charts"
            P_Panorama.Text = "Panorama"
            P_Dokument.Text = "Document"
            P_Massentext.Text = "Large text"
            P_Video.Text = "Video"
            P_ZwTitel.Text = "Subheading"
            P_Textspot.Text = "Text spot"
            P_Kommentar.Text = "Comment"
            Label1.Text = "Copy additions"
            Label2.Text = "From picture"
            Label3.Text = "To picture"
            Abbruch.Text = "Cancel"
            Ok.Text = "Ok"
            Hinweis.Text = "If necessary, the additions in the 'From picture' can be subsequently deleted in the usual way"
        End If
    End Sub

    Private Sub Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Abbruch.Click

        ' Closes without calling Rahmen.CopyZusätze, so nothing is copied.
        Me.Close()

    End Sub

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click

        ' With From 3 and To 3 the user gets an error box and the dialog stays open, so the
        ' numbers can be corrected.
        If VonBild.Value = NachBild.Value Then
            If deutsch Then
                Kom = "'Nach Bild' muss sich 'Von Bild' unterscheiden"
            Else
                Kom = "'To picture' must be fifferent 'From picture"
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The dialog closes only after Rahmen.CopyZusätze returns.
        Rahmen.CopyZusätze()
        Me.Close()

    End Sub
End Class
