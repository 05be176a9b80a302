' Imports pictures from an archive folder into the numbered picture folder, with optional
' megapixel limiting and JPEG compression. On load the form docks beside Rahmen, reads the archive
' folder from the registry and configures the DL list control. The user can append the selected
' files after the last picture, insert them after picture BildNr1, or replace picture BildNr2 with
' a single file. Each path writes files through SaveSkalJPEG, then refreshes Rahmen's list and
' logs through PP. On close the folder DL ended in is written back to the registry in the same
' format it was read.
Option Strict Off
Option Explicit On

Imports System.IO
Imports Microsoft.Win32
Friend Class ImportBild
    Inherits System.Windows.Forms.Form
    Const DUMMY As String = "DUMMY"
    ''' <summary>
    ''' HI, WI, TI and LI hold the Bild preview box's height, width, top and left as captured on the
    ''' first successful load, and are handed to every preview.
    ''' </summary>
    Dim HI As Integer
    Dim WI As Integer
    Dim TI As Integer
    Dim LI As Integer
    ''' <summary>
    ''' Stays True until a load finishes without an exception, so the bounds capture and the MPLimit
    ''' default run only on that first successful load.
    ''' </summary>
    Dim formload As Boolean = True
    ''' <summary>
    ''' zielpfad and zielname describe the archive file currently selected in DL; Bild_MouseDown
    ''' joins them for the full-screen view.
    ''' </summary>
    Dim zielpfad As String
    Dim zielname As String
    ''' <summary>
    ''' Shared between the import handlers; Anfügen overwrites it with the lower-cased extension of
    ''' each file it copies, and Einfügen and Ersetzen build target names with whatever value it
    ''' last held.
    ''' </summary>
    Dim endung As String = ".jpg"
    Dim altname As String
    Dim neuname As String

    Const curhelp As String = "7.1."

#Region "Form"
    Private Sub ImportBild_Load() Handles MyBase.Load
        Try
            Tools.ScaleFont(Me)
            ' Places the form right of Rahmen when it fits, else flush with the right screen edge;
            ' e.g. screen 1920, Rahmen 1200, form 700, margin 10: 1930 > 1920, so Left = 1920 -
            ' 710 = 1210.
            If Haupt.SCREENWIDTH < Rahmen.Width + Me.Width + 3 * Haupt.RANDABSTAND Then
                Me.Left = Haupt.SCREENWIDTH - (Me.Width + Haupt.RANDABSTAND)
            Else
                Me.Left = Rahmen.Width + 2 * Haupt.RANDABSTAND
            End If
            Me.Top = Haupt.RANDABSTAND
            If formload Then
                HI = Bild.Height
                WI = Bild.Width
                TI = Bild.Top
                LI = Bild.Left
                MPLimit.Text = "4,915200"
            End If

            Label2.Text = ""

            ' Archivverzeichnis von der Registry in Haupt.TreePath_Arc übernehmen

            subkey = rkey.OpenSubKey("Software\Lorvoria", True)
            TreePath_Arc = CStr(subkey.GetValue("ArchivDir", "C:\"))
            subkey.Close()
            '
            ' Verzeichnis und Berechtigung bestimmen
            '
            TreeUser_Arc = False
            ' A leading "*" in the stored path is a flag, moved into TreeUser_Arc and stripped; an
            ' empty stored value makes Substring throw and ends in the Catch.
            If TreePath_Arc.Substring(0, 1) = "*" Then
                TreePath_Arc = TreePath_Arc.Substring(1)
                TreeUser_Arc = True
            End If
            ' Checked after the star is removed; a missing folder resets both path and flag.
            If Not Directory.Exists(TreePath_Arc) Then
                TreePath_Arc = "C:\"
                TreeUser_Arc = False
            End If

            '
            ' Parameter für das Listenmodul eintragen
            '
            DL.treepath = TreePath_Arc
            DL.treeuser = TreeUser_Arc
            DL.muster = "*.jpg"
            DL.deutsch = deutsch
            ' DL receives path, user flag, pattern and language before Splitten is called.
            DL.Splitten()
            Bild.Image = Nothing
            SpracheAnpassen()
            formload = False
        Catch ex As Exception
            If Haupt.deutsch Then
                Haupt.kom = "Fehler beim Laden der Form" & vbNewLine & ex.Message
            Else
                Haupt.kom = "Error by load form" & vbNewLine & ex.Message
            End If

            ' The error leaves formload True, so the next Load captures the bounds again.
            MessageBox.Show(kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub ImportBild_Activated() Handles MyBase.Activated
        ' SelectedIndex is 0-based, so both target fields get the 1-based number of the picture
        ' selected in Rahmen, or 0 when nothing is selected.
        Dim i As Integer = Rahmen.Dateien.SelectedIndex + 1
        BildNr1.Text = CStr(i)
        BildNr2.Text = CStr(i)
        Haupt.hilfecode = curhelp
        DL.Focus()
    End Sub

    Private Sub SpracheAnpassen()
        If Haupt.deutsch Then
            Me.Text = "Bildimport aus Archiv"
            Label4.Text = "nach Bild"
            Label5.Text = "anstelle Bild"
            Label6.Text = "Durch Anklicken Anzeige im Vollbildmodus"
            Label7.Text = "Begrenzung ausführen"
            Label8.Text = "Obergrenze Megapixel"
            Label9.Text = "Kompression"
            Gruppe1.Text = "Bilder beim Import begrenzen"
            Anfügen.Text = "Bilder hinten anfügen"
            Einfügen.Text = "Bilder einfügen"
            Ersetzen.Text = "Einzelnes Bild ersetzen"
        Else
            Me.Text = "Picture import from archive"
            Label4.Text = "after picture"
            Label5.Text = "instead of picture"
            Label6.Text = "By click full screen mode"
            Label7.Text = "Execute limitation"
            Label8.Text = "Upper limit Megapixel"
            Label9.Text = "Compression"
            Gruppe1.Text = "Pictures limit with the import"
            Anfügen.Text = "Add pictures behind"
            Einfügen.Text = "Insert pictures"
            Ersetzen.Text = "Substite single picture"
        End If
    End Sub
#End Region

#Region "Buttons"
    Private Sub Anfügen_Click() Handles Anfügen.Click
        Dim quellname As String
        Dim aktbildnr As Integer
        Dim i As Integer
        Dim zaehler As Integer
        Dim anzahl As Integer
        Dim letztesbild As Integer
        Try
            anzahl = DL.Dateien.SelectedItems.Count
            If anzahl = 0 Then
                If deutsch Then
                    PP("Es wurden keine Bilder selektiert", 0, "")
                    kom = "Es wurden keine Bilder selektiert!"
                Else
                    PP("No pictures selected", 0, "")
                    kom = "No pictures selected!"
                End If
                MessageBox.Show(kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            letztesbild = Rahmen.Dateien.Items.Count
            ' Rejects the whole batch if it would exceed the licensed maximum; e.g. 95 pictures
            ' plus 10 selected against 100 stops here, before any button is disabled.
            If letztesbild + anzahl > CType(Rahmen.maxbildanzahl.Text, Double) Then
                If deutsch Then
                    PP("Das Anfügen der Bilder wurde nicht ausgeführt", 0, "")
                    kom = "Es dürfen nicht mehr als " & Rahmen.maxbildanzahl.Text & " Bilder einbezogen werden"
                Else
                    PP("Adding of the pictures was not explained", 0, "")
                    kom = "Any more then " & Rahmen.maxbildanzahl.Text & " pictures may not be included"
                End If
                MessageBox.Show(kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Label2.Text = ""
            Anfügen.Enabled = False
            Einfügen.Enabled = False
            Ersetzen.Enabled = False
            Cursor = Cursors.WaitCursor
            zaehler = 0
            ' Numbering continues after the current last picture, so with 12 pictures the first
            ' new file becomes Bildname(13).
            aktbildnr = letztesbild
            ' Walks all items and tests GetSelected, so files are copied in list order, not in the
            ' order they were clicked.
            For i = 0 To DL.Dateien.Items.Count - 1
                If DL.Dateien.GetSelected(i) Then
                    zaehler = zaehler + 1
                    aktbildnr = aktbildnr + 1
                    quellname = DL.Dateien.Items(i).ToString
                    altname = DL.treepath & quellname
                    endung = LCase(Path.GetExtension(quellname))
                    neuname = bildverzeichnis & Bildname(aktbildnr) & endung
                    SaveSkalJPEG(Begrenzen.Checked, PB, MPLimit.Text, Kompression.Value, altname, neuname)
                    Label2.Text = zaehler & "/" & anzahl & "     " & quellname
                    Label2.Refresh()
                    Rahmen.ClearZeileBA(aktbildnr)
                End If
            Next
            ' Afterwards Rahmen's list is reloaded and its last entry, the last appended picture,
            ' is selected.
            If anzahl > 0 Then
                Rahmen.DateienRefresh()
                If Rahmen.Dateien.Items.Count > 0 Then
                    Rahmen.Dateien.SelectedIndex = Rahmen.Dateien.Items.Count - 1
                End If
            End If
            Rahmen.letztesbild.Text = Rahmen.Dateien.Items.Count
            If deutsch Then
                kom = anzahl & " mal ab " & Bildname(letztesbild + 1) & " eingefügt; Gesamtanzahl " & Rahmen.Dateien.Items.Count
            Else
                kom = anzahl & " times from " & Bildname(letztesbild + 1) & " inserted; Total count " & Rahmen.Dateien.Items.Count
            End If
            PP(kom, 0, "")
            ' Blocks the UI thread for one second after the log entry.
            System.Threading.Thread.Sleep(1000)
        Catch ex As Exception
            Rahmen.DateienRefresh()
            If deutsch Then
                kom = "Fehler beim Kopieren" & vbNewLine & ex.Message
            Else
                kom = "Error by copy function" & vbNewLine & ex.Message
            End If
            MessageBox.Show(kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Reached after success or a caught error; the early exits above return before anything
        ' was disabled.
        Cursor = Cursors.Default
        Label2.Text = ""
        Anfügen.Enabled = True
        Einfügen.Enabled = True
        Ersetzen.Enabled = True
    End Sub

    Private Sub Einfügen_Click() Handles Einfügen.Click
        Dim quellname As String
        Dim n As Integer
        Dim anzahl As Integer
        Dim zielnr As Integer
        Dim aktbildnr As Integer
        Dim letztesbild As Integer
        Try
            letztesbild = Rahmen.Dateien.Items.Count
            anzahl = DL.Dateien.SelectedItems.Count
            If anzahl = 0 Then
                If deutsch Then
                    PP("Es wurden keine Bilder selektiert", 0, "")
                    kom = "Es wurden keine Bilder selektiert!"
                Else
                    PP("No pictures selected", 0, "")
                    kom = "No pictures selected!"
                End If
                MessageBox.Show(kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Same licence limit as in Anfügen.
            If letztesbild + anzahl > CInt(Rahmen.maxbildanzahl.Text) Then
                If deutsch Then
                    PP("Das Einfügen der Bilder wurde nicht ausgeführt", 0, "")
                Else
                    PP("The insertion of the pictures was not explained", 0, "")
                End If
                If deutsch Then
                    kom = "Es dürfen nicht mehr als " & Rahmen.maxbildanzahl.Text & " Bilder einbezogen werden." & vbNewLine &
                        "Besorgen Sie eine andere Lizenz und schalten Sie auf dem zweiten Registerblatt die Bildabzahl frei."
                Else
                    kom = "Only " & Rahmen.maxbildanzahl.Text & " pictures may be included." & vbNewLine &
                        "Buy another licence and unlock on the second register tab."
                End If
                MessageBox.Show(kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' With Option Strict Off the text is compared numerically; inserting after the last
            ' picture is left to Anfügen.
            If BildNr1.Text > letztesbild Then
                If deutsch Then
                    kom = "Die Zielposition darf nicht nach dem letzten Bild liegen"
                Else
                    kom = "The target position may not after the last picture"
                End If
                MessageBox.Show(kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Pauses one second before the buttons are disabled.
            System.Threading.Thread.Sleep(1000)
            Label2.Text = ""
            Anfügen.Enabled = False
            Einfügen.Enabled = False
            Ersetzen.Enabled = False
            Cursor = Cursors.WaitCursor

            ' vorhandene Elemente nach hinten schieben

            aktbildnr = CShort(BildNr1.Text) + 1
            ' Runs from the last picture down to the first one after BildNr1, so each target
            ' number is free before it is written; e.g. 10 pictures, BildNr1 = 4, 3 selected:
            ' 10→13, 9→12 … 5→8. Running upwards would rename 5 onto the still existing 8.
            For n = letztesbild To aktbildnr Step -1
                zielnr = n + anzahl
                quellname = Bildname(n) & endung
                altname = bildverzeichnis & quellname
                ' quellname has no folder, so neuname is a bare file name, which RenameFile
                ' requires for its second argument.
                neuname = Stuff(quellname, 1, 4, Bildname(zielnr))
                My.Computer.FileSystem.RenameFile(altname, neuname)
                ' Rahmen is told each moved file's old and new name and number.
                Call Rahmen.ChangeMenu(altname, neuname)
                Call Rahmen.ChangeAuswahl(n, zielnr)
                Call Rahmen.ChangeZeile(n, zielnr, "BB")
            Next

            ' jetzt einfügen

            For n = 1 To anzahl
                quellname = DL.Dateien.SelectedItems.Item(n - 1).ToString
                ' New files take the numbers freed above: BildNr1 + 1 to BildNr1 + anzahl.
                zielnr = CShort(BildNr1.Text) + n
                Label2.Text = n & "/" & anzahl & "  " & quellname
                Label2.Refresh()
                altname = DL.treepath & quellname
                neuname = bildverzeichnis & Bildname(zielnr) & endung
                ' Each file passes through SaveSkalJPEG with the form's limit, megapixel and
                ' compression settings.
                SaveSkalJPEG(Begrenzen.Checked, PB, MPLimit.Text, Kompression.Value, altname, neuname)
                Label2.Text = n & "/" & anzahl & "     " & quellname
                Label2.Refresh()
                Rahmen.ClearZeileBA(zielnr)

            Next
            Rahmen.DateienRefresh()
            ' SelectedIndex is 0-based, so index BildNr1 selects picture BildNr1 + 1, the first
            ' inserted one. Rahmen's Bildwechsel then sets BildNr1 to that number, which the log names.
            Rahmen.Dateien.SelectedIndex = CShort(BildNr1.Text)
            Rahmen.letztesbild.Text = Rahmen.Dateien.Items.Count
            If deutsch Then
                kom = anzahl & " mal ab " & Bildname(CShort(BildNr1.Text)) & " eingefügt; Gesamtanzahl " & Rahmen.Dateien.Items.Count
            Else
                kom = anzahl & " times from " & Bildname(CShort(BildNr1.Text)) & " inserted; Total count " & Rahmen.Dateien.Items.Count
            End If
            PP(kom, 0, "")
        Catch ex As Exception
            Rahmen.DateienRefresh()
            If deutsch Then
                kom = "Fehler beim Einfügen" & vbNewLine & ex.Message
            Else
                kom = "Error by insert function" & vbNewLine & ex.Message
            End If
            MessageBox.Show(kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Cursor = Cursors.Default
        Label2.Text = ""
        Anfügen.Enabled = True
        Einfügen.Enabled = True
        Ersetzen.Enabled = True
    End Sub

    Private Sub Ersetzen_Click() Handles Ersetzen.Click
        Dim n As Integer = 0
        Dim quellname As String
        Dim i As Integer
        Dim i1 As Integer
        Dim anzeigename As String
        ' Checked before the Try, so nothing has been disabled when this returns.
        If DL.Dateien.SelectedItems.Count <> 1 Then
            If deutsch Then
                kom = "Es wurde kein Einzelbild selektiert"
            Else
                kom = "It's not selected a single picture"
            End If
            MessageBox.Show(kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            i = DL.Dateien.SelectedIndex
            ' Picture BildNr2 is overwritten in place; the count does not change, so no limit
            ' check is needed.
            i1 = CShort(CDbl(BildNr2.Text))
            Anfügen.Enabled = False
            Einfügen.Enabled = False
            Ersetzen.Enabled = False
            quellname = DL.Dateien.Items(i).ToString
            altname = DL.treepath & DL.Dateien.Items(i).ToString
            neuname = bildverzeichnis & Bildname(i1) & endung
            anzeigename = Path.GetFileNameWithoutExtension(neuname)
            SaveSkalJPEG(Begrenzen.Checked, PB, MPLimit.Text, Kompression.Value, altname, neuname)
            Label2.Text = 1 & "/" & 1 & "     " & quellname
            Label2.Refresh()
            Rahmen.DateienRefresh()
            ' i1 is 1-based while the list index is 0-based.
            Rahmen.Dateien.SetSelected(i1 - 1, True)
            If deutsch Then
                ' The log names the replaced picture and the full archive source path.
                kom = "Ersetzen " & anzeigename & " durch " & altname
            Else
                kom = "Substitution " & anzeigename & " with " & altname
            End If
            PP(kom, 0, "")
        Catch ex As Exception
            Rahmen.DateienRefresh()
            If deutsch Then
                kom = "Fehler beim Kopieren" & vbNewLine & ex.Message
            Else
                kom = "Error by copy function" & vbNewLine & ex.Message
            End If
            MessageBox.Show(kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Anfügen.Enabled = True
        Einfügen.Enabled = True
        Ersetzen.Enabled = True
    End Sub
#End Region

#Region "Bildanzeige"
    Private Sub Bild_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bild.MouseDown
        ' Full screen only opens when a file is selected and the preview box has a nonzero size.
        If DL.Dateien.SelectedItems.Count > 0 AndAlso (Bild.Width <> 0 And Bild.Height <> 0) Then
            bilddatei = zielpfad & zielname
            Vollbild.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Clicking in the folder tree drops the file part and blanks the preview until a file is
    ''' picked.
    ''' </summary>
    Private Sub TV_MouseClick() Handles DL.TV_MouseClick
        zielpfad = DL.treepath
        zielname = ""
        Bild.Image = Nothing
    End Sub

    Private Sub Dateien_SelectedIndexChanged() Handles DL.Dateien_SelIndChanged
        zielpfad = DL.treepath
        zielname = DL.filename
        If DL.Dateien.SelectedItems.Count > 0 Then
            ' The preview is drawn from the stored original bounds rather than the box's current
            ' size.
            VorschauImport(Bild, zielpfad & zielname, HI, WI, TI, LI)
        Else
            Bild.Image = Nothing

        End If
    End Sub

#End Region

#Region "Form schließen, Hilfe anzeigen"

    Private Sub ImportBild_FormClosed() Handles MyBase.FormClosed
        TreePath_Arc = DL.treepath
        TreeUser_Arc = DL.treeuser
        subkey = rkey.OpenSubKey("Software\Lorvoria", True)
        ' Mirrors the load format: a user folder is stored with a leading "*".
        subkey.SetValue("ArchivDir", IIf(TreeUser_Arc, "*" & TreePath_Arc, TreePath_Arc))
        subkey.Close()
        ' The help window is closed together with this form.
        Hilfe.Close()
    End Sub

    Private Sub HS1_Click() Handles HS1.Click
        Hilfe.Show()
    End Sub

    Private Sub ImportBild_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F1 opens the same help window as the HS1 control.
        If e.KeyCode = Keys.F1 Then
            Hilfe.Show()
        End If
    End Sub
#End Region

End Class
