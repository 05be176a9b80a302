' Holds the main form's menu handlers and the 36-slot menu grid on the second tab page. The
' handlers switch language and picture format, store some choices in the registry, delete import
' files that no slide refers to, check file names and open the secondary dialogs. CreateMenuFields
' builds pairs of labels kept in the MB and MT arrays, indexed 1 to 36. MenuArrayFüllen fills
' those pairs from the slide table BA, and the mouse and drag handlers let the user move an entry
' from one slot to another. That drag sequence passes its state between handlers through shared
' fields such as mdown, vonz, nachz, istz and oldcolor. CreateMenuFields must run before anything
' indexes MB or MT.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.Win32.Registry

Partial Friend Class Rahmen
    Inherits System.Windows.Forms.Form

    Public WithEvents _Register_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Zusätze As System.Windows.Forms.GroupBox
    Protected WithEvents Register As System.Windows.Forms.TabControl

#Region "Menüarray füllen etc."

    ' *** Menüarray füllen etc. ***

    Public Sub m_Sprache_Click() Handles m_Sprache_0.Click, m_Sprache_1.Click

        ' Both menu items share this handler. Whichever one is clicked, item 0 flips and item 1
        ' takes the opposite value, so exactly one language stays checked and each click switches
        ' the language.
        m_Sprache_0.Checked = Not m_Sprache_0.Checked
        m_Sprache_1.Checked = Not m_Sprache_0.Checked
        If m_Sprache_0.Checked Then sprache = "0" : PP("Umschaltung der Sprache auf 'Deutsch'", 1, "B")
        If m_Sprache_1.Checked Then sprache = "1" : PP("Switch language to 'English'", 1, "B")
        deutsch = IIf(sprache = "0", True, False)
        ' The choice is written as "0" or "1" under the program's subkey of rkey, which is opened
        ' writable and closed again straight away.
        subkey = rkey.OpenSubKey("Software\Lorvoria", True)
        subkey.SetValue("Sprache", sprache)
        subkey.Close()
        ' KorrParameterSprache reads the combo boxes' current item lists, so it runs after the
        ' interface and the combos are rebuilt, and only when bearbeitet is set.
        SpracheAnpassen()           ' Die Oberfläche anpassen und alle Texte übertragen
        ComboFüllen()
        If bearbeitet Then KorrParameterSprache()
    End Sub

    ''' <summary>
    ''' Applies the same item-number correction to eight parameter combos in turn. The first
    ''' exception shows one message box, and any combos after the failing one keep their old text.
    ''' </summary>
    Private Sub KorrParameterSprache()
        Try
            KorrigiereComboText(startbildvar)
            KorrigiereComboText(titelvar)
            KorrigiereComboText(titelgrößevar)
            KorrigiereComboText(menuskinvar)
            KorrigiereComboText(menufontvar)
            KorrigiereComboText(utitelvar)
            KorrigiereComboText(utitelfontvar)
            KorrigiereComboText(endanivar)
        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei KorrParameterSprache" & vbCrLf & ex.Message Else Kom = "Error by KorrParameterSprache" & vbCrLf & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The first character of the combo text is taken as a 1-based item number, and the text is
    ''' replaced by that item in the current language. For example, text "3 ..." becomes Items(2).
    ''' Empty text is left as it is. A non-digit first character or a "0" throws, and the caller
    ''' catches that.
    ''' </summary>
    Private Sub KorrigiereComboText(ByRef ctl As ComboBox)
        With ctl
            If .Text.Length > 0 Then ctl.Text = .Items.Item(CInt(.Text.Substring(0, 1)) - 1)
        End With
    End Sub


    Public Sub m_Format_Click() Handles m_Format_0.Click, m_Format_1.Click
        Try
            ' The guard is checked before the toggle, so it sees the current state. If the format
            ' is still XGA and OptionD1 is selected, the switch to HDTV is refused with a red log
            ' line, the log window and a beep.
            If m_Format_0.Checked Then
                If OptionD1.Checked Then
                    If deutsch Then Kom = "Umschaltung auf das Format 'HDTV' nicht möglich." & vbCrLf & _
                        "Stellen Sie erst auf Vollbilddarstellung um." Else Kom = "Switch to the format 'HDTV' is not possible.    " & vbCrLf & _
                        "First select full scereen mode."
                    PP(Kom, 0, "R")
                    If Not Protokoll.Visible Then Protokoll.Show()
                    Console.Beep(1000, 200)

                    Exit Sub
                End If
            End If
            ' Both items are flipped on their own, so they stay opposite only as long as they
            ' started opposite. The checks below then act on the new state.
            m_Format_0.Checked = Not m_Format_0.Checked
            m_Format_1.Checked = Not m_Format_1.Checked
            If m_Format_0.Checked Then
                hdtv = False
                If deutsch Then Kom = "Umschaltung des Formats auf 'XGA'" Else Kom = "Switch format to 'XGA'"
                PP(Kom, 0, "B")
                ' Each format writes a different program name through WriteAutorun.
                WriteAutorun("Start.exe")
                OptionD1.Enabled = True
                Bild.zeigcut = False                ' Cut-Rect ausblenden
                m_FotoAnpassen.Visible = False
                ToolStripSeparator7.Visible = False
            End If
            If m_Format_1.Checked Then
                hdtv = True
                If deutsch Then Kom = "Umschaltung des Formats auf 'HDTV'" Else Kom = "Switch format to 'HDTV'"
                PP(Kom, 0, "B")
                WriteAutorun("TVShow.exe")
                ' HDTV forces OptionD0 and disables OptionD1, which matches the refusal guard
                ' above. XGA enables OptionD1 again.
                OptionD0.Checked = True
                OptionD1.Enabled = False
                Bild.zeigcut = True                 ' Cut-Rect einblenden
                ' The photo-adjust entry and its separator appear only when exactly one file is
                ' selected. XGA always hides them.
                If Dateien.SelectedItems.Count = 1 Then
                    m_FotoAnpassen.Visible = True
                    ToolStripSeparator7.Visible = True
                End If
            End If
            If hdtv Then
                Label03.Visible = True
                P_Vpos.Visible = True
            Else
                Label03.Visible = False
                P_Vpos.Visible = False
            End If
            ' The order matters: the preview boxes are switched first, then the previews are
            ' regenerated if the additions group is enabled, and only then are the rectangles
            ' drawn on top.
            PB12Umschalten()                                ' PB1 als Querformatbild mit Hilfslinie
            If Zusätze.Enabled Then
                PB1.Image = VorschauInZusatz(PB1)           '        anzeigen.
                PB2.Image = VorschauInZusatz(PB2)
            End If
            ZeichneAllRectsBild()                       ' Zeichnet zu sehende Rects auf Bild
            ZeichneRectTitelPB1()
            ZeichneRectMenuPB2()
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Umschalten" & vbCrLf & ex.Message Else Kom = "Error by switching" & vbCrLf & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Builds three lists. namen holds the files in animations and sounds, sname holds the files in
    ''' fscommand other than .exe and .txt, and szu holds every file name referenced in BA. Any
    ''' listed file missing from szu is deleted and logged.
    ''' </summary>
    Public Sub Bereinigen()
        ' Dient zum löschen von Bilder, welche nicht in der Anzeige stehen.
        Dim namen As New ArrayList
        Dim sname As New ArrayList
        Dim szu As New ArrayList
        ' fs, fe and ft serve first as a cell value and extension, and later as full paths.
        Dim fs, fe, ft As String
        Dim w As Integer

        ' Lies alle Dateinamen aus den Verzeichnissen 'animations' und 'sounds' in namen, aus 'fscommand' in sname
        For Each f As String In My.Computer.FileSystem.GetFiles(PathShow & "animations")
            namen.Add(Path.GetFileName(f).ToLower)
        Next
        For Each f As String In My.Computer.FileSystem.GetFiles(PathShow & "fscommand")
            ft = Path.GetExtension(f).ToLower
            If ft <> ".exe" And ft <> ".txt" Then sname.Add(Path.GetFileName(f).ToLower)
        Next
        For Each f As String In My.Computer.FileSystem.GetFiles(PathShow & "sounds")
            namen.Add(Path.GetFileName(f).ToLower)
        Next

        ' Lies alle Dateinamen aus der Datensammlung in Semtliche Unterarrays in szu
        namen.Sort()
        Dim zähler As Integer = 0
        For z = 1 To Dateien.Items.Count            ' Ab hier Zuspielfelder durchsuchen
            ' Columns 2 to 15 are read, but only columns 4 to 10 add names. The cell is
            ' lower-cased so it matches the lower-cased disk names.
            For w = 2 To 15
                fs = BA(z, w).ToString.ToLower
                If fs <> "" Then
                    Select Case w                       ' Zuspielfelder durchsuchen
                        Case 4
                            szu.Add(Token(fs, 1, "|"))  ' Hochgahbe links
                        Case 5
                            szu.Add(Token(fs, 1, "|"))  ' Hochgahbe rechts
                        Case 6
                            ' Column 6 can hold two references, token 2 and token 10, and token 10
                            ' is added only when it is present.
                            szu.Add(Token(fs, 2, ";"))  ' Hintergrundbild immer Index 2, Soundfiles am Ende, also Index 10 erst prüfen
                            If Token(fs, 10, ";") <> Nothing Then szu.Add(Token(fs, 10, ";"))
                        Case 7
                            szu.Add(Token(fs, 2, ";"))  ' Startbild
                        Case 8
                            szu.Add(Token(fs, 2, ";")) ' Endbild (wenn leer, dann nichts anzeigen)
                        Case 9
                            szu.Add(Token(fs, 2, ";")) ' Android (wenn leer, dann nichts anzeigen)
                        Case 10
                            szu.Add(Token(fs, 2, ";")) ' Iphone (wenn leer, dann nichts anzeigen)
                    End Select
                End If
            Next
        Next

        ' BinarySearch needs a sorted list, and Sort and BinarySearch both use the default
        ' comparer, so the lookups below stay consistent.
        szu.Sort()

        Dim fn As String
        Dim oki As Boolean
        For i = 0 To namen.Count - 1
            fn = namen(i).ToString
            oki = False
            ' The names mini01.jpg to mini10.jpg, and any base name ending in "xxx", are never
            ' deleted, even when no slide refers to them.
            If fn = "mini01.jpg" Then oki = True
            If fn = "mini02.jpg" Then oki = True
            If fn = "mini03.jpg" Then oki = True
            If fn = "mini04.jpg" Then oki = True
            If fn = "mini05.jpg" Then oki = True
            If fn = "mini06.jpg" Then oki = True
            If fn = "mini07.jpg" Then oki = True
            If fn = "mini08.jpg" Then oki = True
            If fn = "mini09.jpg" Then oki = True
            If fn = "mini10.jpg" Then oki = True
            Dim bn As String = Path.GetFileNameWithoutExtension(fn)
            If bn.EndsWith("xxx") Then oki = True           ' Kennung, damit temporäre Dateien nicht gelöscht werden. 
            If Not oki Then
                ' A negative result means no slide references the file.
                w = szu.BinarySearch(fn)                    ' Binäre Suche über szu auf fn
                If w < 0 Then
                    zähler += 1
                    ' The folder is chosen by extension alone: .mp3 is deleted from sounds and any
                    ' other name from animations.
                    If Path.GetExtension(fn).ToLower = ".mp3" Then My.Computer.FileSystem.DeleteFile(PathShow & "sounds\" & fn) Else _
                            My.Computer.FileSystem.DeleteFile(PathShow & "animations\" & fn)
                    If deutsch Then Kom = "Importdatei " & fn & " gelöscht" Else Kom = "Import file " & fn & " deleted"
                    PP(Kom, 0, "")
                End If
            End If
        Next
        ' The same check is done for fscommand entries, but each unreferenced file also takes its
        ' same-named .exe and .txt with it. For example, an unreferenced intro.swf deletes
        ' intro.swf, intro.exe and intro.txt.
        For i = 0 To sname.Count - 1
            fn = sname(i).ToString
            w = szu.BinarySearch(fn)
            If w < 0 Then
                zähler += 1
                fs = PathShow & "fscommand\" & fn
                fe = PathShow & "fscommand\" & Path.GetFileNameWithoutExtension(fn) & ".exe"
                ft = PathShow & "fscommand\" & Path.GetFileNameWithoutExtension(fn) & ".txt"
                My.Computer.FileSystem.DeleteFile(fs)
                My.Computer.FileSystem.DeleteFile(fe)
                My.Computer.FileSystem.DeleteFile(ft)
                If deutsch Then Kom = "Importdatei " & fn & " gelöscht" Else Kom = "Import file " & fn & " deleted"
                PP(Kom, 0, "")
            End If
        Next
    End Sub

    ''' <summary>
    ''' The item's Checked value at click time decides the mode. It is kept as "J" or "N" both in
    ''' CheckFileName and under the registry value CheckFileName.
    ''' </summary>
    Private Sub m_DateinamenPrüfen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_DateinamenPrüfen.Click
        If m_DateinamenPrüfen.Checked Then
            CheckFileName = "J"
            If deutsch Then
                Kom = "Prüfung der Dateinamen auf volle Tauglichkeit für Internet ein"
            Else
                Kom = "Examination of the file names on full fitness for the Internet on"

            End If
            PP(Kom, 1, "B")
            subkey = rkey.OpenSubKey("Software\Lorvoria", True)
            subkey.SetValue("CheckFileName", "J")
            subkey.Close()
        Else
            CheckFileName = "N"
            If deutsch Then
                Kom = "Prüfung der Dateinamen auf volle Tauglichkeit für Internet aus"
            Else
                Kom = "Examination of the file names on full fitness for the Internet off"

            End If
            PP(Kom, 1, "B")
            subkey = rkey.OpenSubKey("Software\Lorvoria", True)
            subkey.SetValue("CheckFileName", "N")
            subkey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs only while file-name checking is switched on. Every file in animations goes through
    ''' FileNameOk, and a non-empty result counts as an error and is logged in red with its reason.
    ''' </summary>
    Private Sub m_DateinamenNachträglichPrüfen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_DateinamenNachträglichPrüfen.Click
        Dim fe As String = ""
        If m_DateinamenPrüfen.Checked = False Then
            If deutsch Then
                fe = "Bitte aktivieren Sie zuerst die Prüfung der Dateinamen " & vbCrLf & _
                "unter Extras => Dateinamen prüfen ein / aus"
            Else
                fe = "Please activate first the examination of the file names " & vbCrLf & _
                     "under Extras => Examine file names on / off"

            End If
            MessageBox.Show(fe, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If deutsch Then
            fe = "Nachträgliche Prüfung der Dateinamen auf volle Tauglichkeit für Internet ein"
        Else
            fe = "Additional Examination of the file names on full fitness for the Internet on"
        End If
        PP(fe, 0, "B")
        Dim fehler As Boolean = False
        For Each f As String In My.Computer.FileSystem.GetFiles(PathShow & "animations")
            Dim n As String = Path.GetFileName(f).ToLower
            Dim erg As String = FileNameOk(n)
            If erg <> "" Then
                fehler = True
                If deutsch Then
                    fe = "Kritischer Dateiname " & n & "   (" & erg & ")"
                Else
                    fe = "Kritical filename " & n & "   (" & erg & ")"
                End If
                PP(fe, 0, "R")
            End If
        Next
        ' Finishes with a red log line and an error box if any name failed, otherwise with a
        ' normal log line.
        If fehler Then
            If deutsch Then
                fe = "Prüfung der Dateinamen mit Fehlern abgeschlossen"
            Else
                fe = "Examination of the file with errors finished"
            End If
            PP(fe, 1, "R")
            If deutsch Then
                fe = "Prüfung der Dateinamen ergab Fehler" & vbCrLf & _
                "(Siehe Laufprotokoll)"
            Else
                fe = "Examination of the file names resulted in errors" & vbCrLf & _
                "(Show log protocol)"

            End If
            MessageBox.Show(fe, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If deutsch Then
                fe = "Prüfung der Dateinamen ohne Fehler abgeschlossen"
            Else
                fe = "Examination of the file without errors finished"
            End If
            PP(fe, 1, "B")
        End If
    End Sub

    Public Sub m_Lizenz_Click() Handles m_Lizenz.Click, Freischalten.Click
        ' The main form is disabled for the whole modal dialog and enabled again afterwards. The
        ' same pattern is used for the tips and info dialogs.
        Me.Enabled = False
        Freischaltung.ShowDialog()
        Me.Enabled = True
    End Sub

    Public Sub m_Hilfe_Click() Handles m_Hilfe.Click, HS1.Click
        ' The help window gets the current help context before it is shown.
        hilfecode = curhelp
        Hilfe.Show()
        ' Setting TopMost on and then off brings the help window to the front without leaving it
        ' always on top.
        Hilfe.TopMost = True
        Hilfe.TopMost = False
    End Sub

    Private Sub m_Tips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Tips.Click
        Me.Enabled = False
        ' The flag is cleared before the dialog opens, so the tips dialog can read it when it
        ' starts.
        zeigealletips = False
        AlleTips.ShowDialog()
        Me.Enabled = True
    End Sub

    Public Sub m_Info_Click() Handles m_Info.Click
        Me.Enabled = False
        ProgrammInfo.ShowDialog()
        Me.Enabled = True
    End Sub
    Private Sub m_FotoAnpassen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_FotoAnpassen.Click
        FotoAnpassen.ShowDialog()
        ' Bildwechsel runs after the modal dialog closes so the display picks up the adjustment.
        Bildwechsel()
    End Sub

    Private Sub m_ZusätzeCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ZusätzeCopy.Click
        ' Copying additions needs exactly one source picture, and zero or several selected items
        ' only show an error.
        If Dateien.SelectedItems.Count <> 1 Then
            If deutsch Then
                Kom = "Bitte wählen Sie erst genau ein Bild aus, von welchem die Zusätze entnommen werden sollen!"
            Else
                Kom = "Please select only one picture, from which the additions should be taken!"
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ZusätzeCopy.ShowDialog()
        End If
    End Sub
    Public Sub m_Gliederung_Click() Handles m_Gliederung.Click
        ' Index 2 selects the third tab page.
        Register.SelectedIndex = 2
    End Sub

#Region "MenuArray füllen"

    ''' <summary>
    ''' Creates the 36 slot pairs. Slots 1 to 18 form the left column (x = 60 and 108) and slots 19
    ''' to 36 the right column (x = 452 and 500). Each row is 21 pixels lower than the one above:
    ''' slot 20 is row 2, so y = 51 + 21 = 72.
    ''' </summary>
    Public Sub CreateMenuFields()
        Dim n As Integer
        For n = 1 To 36
            If n < 19 Then
                AddControlMB(n, New Rectangle(60, 51 + 21 * (n - 1), 38, 20), "B" & n)
                ' AddControl stores each new label in the shared field MBild or MText, so it has
                ' to be copied into the array right away, before the next call overwrites it.
                MB(n) = MBild
                AddControlMT(n, New Rectangle(108, 51 + 21 * (n - 1), 305, 20), "Text" & n)
                MT(n) = MText
            Else
                AddControlMB(n, New Rectangle(452, 51 + 21 * (n - 19), 38, 20), "B" & n)
                MB(n) = MBild
                AddControlMT(n, New Rectangle(500, 51 + 21 * (n - 19), 305, 20), "Text" & n)
                MT(n) = MText
            End If
        Next
    End Sub

    ''' <summary>
    ''' The Tag holds the slot number as text, and the drag handlers turn it back into an index for
    ''' MB and MT. The label pairs share the same handlers, so a drag works from either label of a
    ''' slot.
    ''' </summary>
    Private Sub AddControlMT(ByVal n As Integer, ByVal r As Rectangle, ByVal eintrag As String)
        MText = New Label
        MText.Bounds = r
        MText.BorderStyle = BorderStyle.Fixed3D
        MText.TextAlign = ContentAlignment.MiddleLeft
        MText.Tag = CStr(n)
        MText.AllowDrop = True
        AddHandler MText.MouseDown, AddressOf Me.Menu_MouseDown
        AddHandler MText.MouseMove, AddressOf Me.Menu_MouseMove
        AddHandler MText.DragEnter, AddressOf Menu_Dragenter
        AddHandler MText.DragDrop, AddressOf Menu_DragDrop
        AddHandler MText.DragLeave, AddressOf Menu_DragLeave
        AddHandler MText.MouseUp, AddressOf Menu_MouseUp
        ' Slots 1 and 2 are created but hidden. MenuArrayFüllen starts placing entries at slot 3.
        If n < 3 Then MText.Visible = False Else MText.BackColor = ColorTranslator.FromOle(RGB(224, 192, 255))
        _Register_TabPage2.Controls.Add(MText)
    End Sub
    Private Sub AddControlMB(ByVal n As Integer, ByVal r As Rectangle, ByVal eintrag As String)
        MBild = New Label
        MBild.Bounds = r
        MBild.BorderStyle = BorderStyle.Fixed3D
        MBild.TextAlign = ContentAlignment.MiddleLeft
        MBild.Tag = CStr(n)
        MBild.AllowDrop = True
        AddHandler MBild.MouseDown, AddressOf Me.Menu_MouseDown
        AddHandler MBild.MouseMove, AddressOf Me.Menu_MouseMove
        AddHandler MBild.DragEnter, AddressOf Menu_Dragenter
        AddHandler MBild.DragDrop, AddressOf Menu_DragDrop
        AddHandler MBild.DragLeave, AddressOf Menu_DragLeave
        AddHandler MBild.MouseUp, AddressOf Menu_MouseUp
        If n < 3 Then MBild.Visible = False Else MBild.BackColor = ColorTranslator.FromOle(RGB(224, 192, 255))
        _Register_TabPage2.Controls.Add(MBild)
    End Sub

    ''' <summary>
    ''' Marks the press and records the source slot and its color. The next mouse move starts the
    ''' drag.
    ''' </summary>
    Private Sub Menu_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim b As Label = sender
        mdown = True
        vonz = b.Tag
        oldcolor = b.BackColor
    End Sub
    Private Sub Menu_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mdown = False
    End Sub
    Private Sub Menu_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim b As Label = sender
        ' A drag starts on the first move after a press. Resetting mdown allows only one drag per
        ' press; it is reset first, since Mono runs pending mouse moves inside DoDragDrop.
        If mdown Then
            mdown = False
            DoDragDrop(b.Text, DragDropEffects.Copy)
        End If
    End Sub

    ''' <summary>
    ''' Highlights the slot under the cursor, both labels, unless it is the source slot. Its
    ''' previous color is saved first so that leave or drop can restore it.
    ''' </summary>
    Private Sub Menu_Dragenter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim hz As Label = sender
        e.Effect = DragDropEffects.Copy
        oldcolor = hz.BackColor
        istz = CShort(hz.Tag)
        If istz <> vonz Then
            MB(istz).BackColor = ColorTranslator.FromOle(RGB(192, 255, 255))
            MT(istz).BackColor = ColorTranslator.FromOle(RGB(192, 255, 255))
        End If
    End Sub

    ''' <summary>
    ''' The dragged text is not read. The move goes through the arrays from slot vonz to the slot
    ''' that receives the drop, and dropping on the source slot does nothing.
    ''' </summary>
    Private Sub Menu_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim hz As Label = sender
        nachz = CShort(hz.Tag)
        If vonz <> nachz Then
            MB(nachz).BackColor = oldcolor    ' Label nachz wieder zurücksetzen
            MT(nachz).BackColor = oldcolor
            MoveWerte(vonz, nachz)          ' Zeile verschieben altes Label vonz nach nachz
        End If
    End Sub

    ''' <summary>
    ''' Restores the color of the slot the drag is leaving.
    ''' </summary>
    Private Sub Menu_DragLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim hz As Label = sender
        nachz = CShort(hz.Tag)
        MB(nachz).BackColor = oldcolor
        MT(nachz).BackColor = oldcolor
    End Sub

    ''' <summary>
    ''' Copies both texts to the target and then clears the source. Any text already in the target
    ''' slot is overwritten.
    ''' </summary>
    Private Sub MoveWerte(ByVal vz As Short, ByVal nz As Short)
        MB(nz).Text = MB(vz).Text
        MT(nz).Text = MT(vz).Text
        MB(vz).Text = ""
        MT(vz).Text = ""
    End Sub

    Public Sub MenuArrayFüllen()
        Dim tarr1(36), tarr2(36) As String
        Dim z, i As Integer
        ' Column mode (OptionM1) colors the left column with mcolor1 and the right column with
        ' mcolor2. Row mode uses mcolor1 everywhere. Both modes clear every text first.
        If OptionM1.Checked Then
            For z = 1 To 18
                MB(z).BackColor = mcolor1
                MT(z).BackColor = mcolor1
                MB(z).Text = ""
                MT(z).Text = ""
            Next
            For z = 19 To 36
                MB(z).BackColor = mcolor2
                MT(z).BackColor = mcolor2
                MB(z).Text = ""
                MT(z).Text = ""
            Next
        Else
            For z = 1 To 36
                MB(z).BackColor = mcolor1
                MT(z).BackColor = mcolor1
                MB(z).Text = ""
                MT(z).Text = ""
            Next
        End If
        ' MenuLines counts the heading lines plus one for each slide with a non-empty title in
        ' column 1.
        MenuLines = 2                       ' Es muß die Überschrift im ersten Feld stehen.
        Dim hz, mz As Integer
        For hz = 1 To Dateien.Items.Count
            If BA(hz, 1) <> "" Then MenuLines += 1
        Next
        ' Example in row mode: 10 slides with titles give MenuLines = 12 and mz = 6. Entries 1 to
        ' 4 go to slots 3 to 6, and entries 5 to 10 go to slots 19 to 24.
        ' Only 36 slots exist, so the left column ends at slot 18 at the latest.
        mz = (1 + Math.Min(MenuLines, 36)) \ 2
        ' i is the last slot filled and hz counts titled slides from 3. hz < 37 caps the menu at
        ' 34 entries, one for each visible slot.
        i = 2                               ' Überschrift steht schon
        hz = 2
        For z = 1 To Dateien.Items.Count
            If BA(z, 1) <> "" Then
                hz += 1
                If hz < 37 Then
                    ' In column mode i stays equal to hz, so the entries fill slots 3 upward and
                    ' run on into the right column after slot 18. For example, 5 titled slides
                    ' fill slots 3 to 7.
                    If OptionM1.Checked Then        ' Spalten
                        i += 1                      ' "Laufindex" der Labels von hier kontrolliertweiter erhöhen
                    Else                            ' Zeilen
                        If i = mz Then              ' wenn Zeile voll dann vorletzte Zeile um eine Zeile nach rechts weiter abarbeiten.
                            i = 19
                        Else
                            i += 1
                        End If
                    End If
                    ' The image label shows the slide's column 0 and the text label shows its
                    ' title.
                    MB(i).Text = BA(z, 0)           ' Label jetzt ausdrucken
                    MT(i).Text = BA(z, 1)
                End If
            End If
        Next
        ' The preview rectangles are redrawn once, after all slots are filled.
        ZeichneRectMenuPB2()
        ZeichneAllRectsBild()
    End Sub

#End Region

    ''' <summary>
    ''' Same press-then-move drag pattern as the menu slots, for text boxes and labels. The source's
    ''' name and text are kept in dragname and dragtext.
    ''' </summary>
    Private Sub P_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mdown = True
        If TypeOf (sender) Is TextBox Then
            Dim t As TextBox = sender
            dragname = t.Name
            dragtext = t.Text
        End If
        If TypeOf (sender) Is Label Then
            Dim l As Label = sender
            dragname = l.Name
            dragtext = l.Text
        End If
    End Sub

    ''' <summary>
    ''' Clearing mdown before DoDragDrop allows only one drag per press. Senders that are neither a
    ''' TextBox nor a Label start no drag.
    ''' </summary>
    Private Sub P_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mdown Then
            mdown = False
            If TypeOf (sender) Is TextBox Then
                Dim t As TextBox = sender
                DoDragDrop(t.Text, DragDropEffects.Copy)
            End If
            If TypeOf (sender) Is Label Then
                Dim l As Label = sender
                DoDragDrop(l.Text, DragDropEffects.Copy)
            End If
        End If
    End Sub
    Private Sub P_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mdown = False
    End Sub

    ''' <summary>
    ''' Every drag over these controls is accepted as a copy, whatever data it carries.
    ''' </summary>
    Private Sub P_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        e.Effect = DragDropEffects.Copy
    End Sub
#End Region

End Class
