' Loads a show's parameter file into the form's shared tables and controls. Einlesen first resets
' the picture table BA and sets default parameter strings. It then reads the file line by line:
' named keys replace those strings, and older "&Xnnn=" lines go straight into BA columns. Next it
' splits the parameter strings into fields that set the combo boxes, text boxes, check boxes,
' format and language, and writes the display mode to the registry. Last it rebuilds the menu
' array and redraws the preview rectangles. Any exception along this path lands in the one Catch,
' which logs and shows the last line read.
Partial Friend Class Rahmen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' m_Sprache_0 and m_Sprache_1 hold the program's language choice; Einlesen changes the loaded
    ''' show's sprache to match whichever of them is checked.
    ''' </summary>
    Public WithEvents m_Sprache_0 As ToolStripMenuItem
    Public WithEvents m_Sprache_1 As ToolStripMenuItem
    ''' <summary>
    ''' Einlesen checks m_Format_0 for XGA and m_Format_1 for HDTV, and always unchecks the other.
    ''' </summary>
    Public WithEvents m_Format_0 As ToolStripMenuItem
    Public WithEvents m_Format_1 As ToolStripMenuItem
    Public WithEvents Label03 As Label
    Public WithEvents OptionM1 As RadioButton
    ''' <summary>
    ''' The three combo boxes menuskinvar, menufontvar and utitelfontvar are set by list position
    ''' from fields of the menu and subtitle parameter strings.
    ''' </summary>
    Public WithEvents menuskinvar As ComboBox
    Public WithEvents menufontvar As ComboBox
    Public WithEvents menucolorvar As TextBox
    Public WithEvents utitelfontvar As ComboBox
    Public WithEvents OptionO As RadioButton
    Public WithEvents titelcolorvar As TextBox
    Public WithEvents titelvar As ComboBox
    Public WithEvents CheckEndlos As CheckBox
    Public WithEvents CheckModus As CheckBox
    Public WithEvents CheckStartbild As CheckBox
    Public WithEvents startbildvar As ComboBox
    ''' <summary>
    ''' haltezeit defaults to "4", and a "haltezeit" key replaces it with the raw value from the
    ''' file.
    ''' </summary>
    Public WithEvents haltezeit As TextBox

    'für Show_Einlesen
    'Parameter

    Public Sub Einlesen(Optional ByVal fname As String = "")
        ' Einlesen takes an optional path, and an empty one means param.txt in PathShow. linie is
        ' declared outside the Try so the Catch can report it: for an error raised after the loop
        ' it is the file's last line, and it is empty if nothing was read.
        Dim datei As Integer
        Dim linie As String = ""
        Try

            Dim art As String
            Dim p As Integer
            Dim t As String
            Dim k As String
            Dim v As String
            Dim b As Integer
            Dim c As Integer
            Dim by As Integer
            Dim ssw As Integer
            Dim param As String
            Dim nummer As String
            Dim titelpar As String
            Dim menupar As String
            Dim utitelpar As String
            Dim endanipar As String
            '=========================================================================
            by = Dateien.Items.Count
            ' Every BA row from 0 to 1000 is cleared, and rows 1 to the number of listed files get
            ' the picture name in column 0. Row 0 and the rows past the list stay empty.
            For b = 0 To 1000
                ClearZeileBA(b)
                If b > 0 And b <= by Then
                    BA(b, 0) = Bildname(b)
                End If
            Next
            ' These defaults apply when the file is missing or lacks a key. For example, param
            ' "N;3;" means no start picture, with the third entry of startbildvar selected.
            param = "N;3;"
            titelpar = "J;2;1;0xFFFF80;Gestalten Sie;Titel und Menü;mit LORVORIA;33;33"
            menupar = "J;V;80;80;3;5;0x6A0000;0"
            menuline01 = "Individuell|Bedienhilfe"
            menuline02 = "Automatik|Information"
            utitelpar = "J;2;2;U"
            endanipar = "N;4"
            modus = "user"
            scformat = "XGA"
            endlos = "N"
            erstesbild = "B000"
            letztesbild.Text = Dateien.Items.Count.ToString
            haltezeit.Text = "4"
            sprache = "0"
            showprot = "N"
            prgversion = PROGVERSION
            gauswahl = ""
            zgef = 0
            zfeh = 0
            ssw = 0
            korrsprache = False
            ' MenuLines is reset to 2 whether or not the file exists.
            If fname = "" Then fname = PathShow + "param.txt"
            MenuLines = 2
            If System.IO.File.Exists(fname) Then
                datei = FreeFile()
                FileOpen(datei, fname, OpenMode.Input, OpenAccess.Read)
                While Not EOF(datei)
                    linie = LineInput(datei)
                    p = linie.IndexOf("=")
                    ' Lines without "=" or shorter than six characters are skipped without error.
                    If p < 0 Or linie.Length < 6 Then Continue While
                    ' The first character of a line is not part of the key. In "&gtitel=...", "="
                    ' sits at index 7, so the key is the six characters from index 1, "gtitel",
                    ' and the value is everything after "=". A line with "=" at index 0 gives a
                    ' negative length and ends in the Catch.
                    t = linie.Substring(1, p - 1)
                    v = linie.Substring(p + 1)
                    ' k and nummer matter only for the old "&Xnnn=" lines: in "&U012=text", k is
                    ' "U" and nummer is "012".
                    k = linie.Substring(1, 1)
                    nummer = linie.Substring(2, 3)
                    ' Named keys only replace the defaults. If a key appears twice, its last value
                    ' wins.
                    If t = "gstart" Then param = v
                    If t = "gtitel" Then titelpar = v
                    If t = "gmenu" Then menupar = v
                    If t = "gutitel" Then utitelpar = v
                    If t = "gendani" Then endanipar = v
                    If t = "gauswahl" Then gauswahl = v
                    If t = "modus" Then modus = v
                    If t = "format" Then scformat = v
                    If t = "endlos" Then endlos = v
                    If t = "haltezeit" Then haltezeit.Text = v
                    If t = "sprache" Then sprache = v
                    If t = "showprot" Then showprot = v
                    If t = "prgversion" Then prgversion = v
                    ' "menuline**" matches any key that begins with "menuline", and characters 8
                    ' and 9 give its number, so "menuline03" gives 3. Only numbers above 2 are
                    ' stored. For those, characters 1 to 3 of the value pick the BA row, and the
                    ' text after the first "|" goes to column 1. A key too short for Substring
                    ' throws into the Catch.
                    If t Like "menuline**" Then
                        'Neue Abfrage zum Einlesen der Menüstruktur
                        'wird erst ab Version 7.2 beschrieben
                        b = CType(t.Substring(8, 2), Short)
                        c = v.IndexOf("|")
                        If b > 2 Then
                            zeile = CType(v.Substring(1, 3), Short)
                            BA(zeile, 1) = v.Substring(c + 1)
                        End If
                        Continue While
                    End If
                    If t = "Finish" Then
                    End If
                    'nur für alte Versionen
                    If linie.Substring(0, 1) <> "&" Or Not Enthalten(k, "USATFOKCVYZ") _
                    Or linie.Substring(5, 1) <> "=" Or Not Enthalten(nummer, "0123456789") Then Continue While
                    ' Numbers above the file count are ignored, so only rows that received a
                    ' picture name at the top are filled.
                    If CShort(nummer) > Dateien.Items.Count Then Continue While
                    zeile = CShort(nummer)
                    ' The letters map to BA columns: U→2, C→3, S→4, A→5, O→6 to 9 by its first
                    ' character, V→10, T and F→11, K→12, Z→13, Y→14.
                    Select Case k
                        Case "U"
                            BA(zeile, 2) = v
                        Case "C"
                            ' A "C" value is kept only if it starts with a digit; anything else is
                            ' stored as empty.
                            If v <> "" AndAlso Not Enthalten(v.Substring(0, 1), "0123456789") Then v = ""
                            BA(zeile, 3) = v
                        Case "S"
                            BA(zeile, 4) = v
                        Case "A"
                            BA(zeile, 5) = v
                        Case "O"
                            art = v.Substring(0, 1)
                            ' Short "O" values are padded with ";1". A "P" or "D" value with no
                            ' third field gains one. An "M" value gets ";1" when field 10 is
                            ' empty, and again when field 15 is still empty.
                            If art = "P" Or art = "D" Then If Token(v, 3, ";") = "" Then v = v + ";1"
                            If art = "M" Then
                                If Token(v, 10, ";") = "" Then v = v + ";1"
                                If Token(v, 15, ";") = "" Then v = v + ";1"
                            End If
                            Select Case art
                                Case "T"
                                    BA(zeile, 6) = v
                                Case "P"
                                    BA(zeile, 7) = v
                                Case "D"
                                    BA(zeile, 8) = v
                                Case "M"
                                    BA(zeile, 9) = v
                            End Select
                        Case "V"
                            ' A value without ";" gets an "X" first field. For example, "5"
                            ' becomes "X;5", is widened to nine fields and is stored as
                            ' "X;5;;;;;;;99".
                            If Not v.Contains(";") Then v = "X;" + v
                            Dim teile() As String = Split(v, ";")
                            ' The ninth field is always overwritten with "99". A value with fewer
                            ' than nine fields gets empty fields up to the ninth first.
                            If teile.Length < 9 Then ReDim Preserve teile(8)
                            teile(8) = "99"
                            v = Join(teile, ";")
                            BA(zeile, 10) = v
                        Case "T"
                            BA(zeile, 11) = v
                        Case "F"
                            ' "F" shares column 11 with "T" but is stored with an "X;" first
                            ' field, so the later line wins.
                            BA(zeile, 11) = "X;" + v
                        Case "K"
                            BA(zeile, 12) = v
                        Case "Z"
                            BA(zeile, 13) = v
                        Case "Y"
                            BA(zeile, 14) = v
                    End Select
                End While
                FileClose(datei)
            End If
            '==========================================================================================
            'für stumpf-kompatibilität in übergabestrings
            'an param Automatikflag
            'an titel Flashflag
            'an menur Automatikflag
            'an utitel Flasgflag
            '================================================================================
            'Starbild
            startbild = Token(param, 1, ";")
            ' Each list field is a 1-based position, so p - 1 indexes Items. With the default
            ' "N;3;", Items(2) is shown. A position of 0 or past the list's end throws into the
            ' Catch.
            p = CInt(Token(param, 2, ";"))
            startbildvar.Text = CStr(startbildvar.Items.Item(p - 1))
            '=====================================================================================
            'Titel
            p = CType(Token(titelpar, 2, ";"), Integer)
            titel = Token(titelpar, 1, ";")
            titelvar.Text = CStr(titelvar.Items.Item(p - 1)) 'funktion
            p = CType(Token(titelpar, 3, ";"), Integer)
            titelgrößevar.Text = CStr(titelgrößevar.Items.Item(p - 1)) 'Größe
            titelcolorvar.Text = Token(titelpar, 4, ";")
            titelz1.Text = Token(titelpar, 5, ";")
            titelz2.Text = Token(titelpar, 6, ";")
            titelz3.Text = Token(titelpar, 7, ";")
            PosX1.Text = Token(titelpar, 8, ";") 'Pos x
            PosY1.Text = Token(titelpar, 9, ";") 'Pos y
            ' ForeColor and BackColor get the same color, so the box shows as a plain swatch of
            ' the stored color.
            titelcolorvar.ForeColor = ColorTranslator.FromOle(ColorFlashToVB(titelcolorvar.Text))
            titelcolorvar.BackColor = ColorTranslator.FromOle(ColorFlashToVB(titelcolorvar.Text))
            '========================================================================
            'Menü
            menur = Token(menupar, 1, ";") 'nur für kompatibilität!
            menuvar = Token(menupar, 2, ";") 'Menü video
            PosX2.Value = CDec(Token(menupar, 3, ";")) 'Pos x
            PosY2.Value = CDec(Token(menupar, 4, ";")) 'Pos y
            p = CType(Token(menupar, 5, ";"), Integer)
            menuskinvar.Text = CStr(menuskinvar.Items.Item(p - 1))
            p = CType(Token(menupar, 6, ";"), Integer)
            menufontvar.Text = CStr(menufontvar.Items.Item(p - 1)) 'fontauswahl
            menucolorvar.Text = Token(menupar, 7, ";") 'Color
            menucolorvar.ForeColor = ColorTranslator.FromOle(ColorFlashToVB(menucolorvar.Text))
            menucolorvar.BackColor = ColorTranslator.FromOle(ColorFlashToVB(menucolorvar.Text))
            '========================================================================
            utitel = Token(utitelpar, 1, ";") 'ausschalten
            p = CType(Token(utitelpar, 2, ";"), Integer)
            utitelvar.Text = CStr(utitelvar.Items.Item(p - 1)) 'format
            p = CType(Token(utitelpar, 3, ";"), Integer)
            utitelfontvar.Text = CStr(utitelfontvar.Items.Item(p - 1)) 'follow-fontsize
            utitelpos = Token(utitelpar, 4, ";") 'postion
            '==========================================================================
            'Endlos-Animation
            endani = Token(endanipar, 1, ";")
            ' endanipar holds the flag and the list position of the ending animation.
            endanivar.Text = CStr(endanivar.Items.Item(CInt(Token(endanipar, 2, ";")) - 1))
            '==========================================================================
            If neueshow Then
                neueshow = False
                scformat = CType(IIf(ShowNew.Format0.Checked, "XGA", "HDTV"), String)
            End If
            ' HDTV forces OptionD0 and disables OptionD1. XGA re-enables OptionD1 but keeps the
            ' current selection.
            If scformat = "HDTV" Then
                hdtv = True
                m_Format_0.Checked = False
                m_Format_1.Checked = True
                Label03.Visible = True
                P_Vpos.Visible = True
                OptionD0.Checked = True
                OptionD1.Enabled = False
            Else
                hdtv = False
                m_Format_0.Checked = True
                m_Format_1.Checked = False
                Label03.Visible = False
                P_Vpos.Visible = False
                OptionD1.Enabled = True
            End If
            PB12Umschalten()
            ' Darstellung is "V" or "I" depending on the selected radio button. If neither is
            ' checked, it keeps its earlier value before it is saved.
            If OptionD0.Checked Then Darstellung = "V"
            If OptionD1.Checked Then Darstellung = "I"
            ' If OpenSubKey finds no subkey it returns Nothing, and SetValue then throws into the
            ' Catch.
            subkey = rkey.OpenSubKey("Software\Lorvoria", True)
            subkey.SetValue("Darstellung", Darstellung)
            subkey.Close()
            ' The show's language follows the program menu. With sprache "0" and m_Sprache_1
            ' checked, sprache becomes "1" and korrsprache is set. Only an oldshow gets a message
            ' about it.
            If sprache = "0" And m_Sprache_1.Checked Then
                If oldshow Then
                    If deutsch Then
                        Kom = "Die Sprache der Show weicht von der Programmsprache ab und wird angeglichen"
                    Else
                        Kom = "The language of show is different to the language of the program surface and is adapted"
                    End If
                    MessageBox.Show(Kom, My.Application.Info.Title, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                sprache = "1"
                korrsprache = True
            End If
            If sprache = "1" And m_Sprache_0.Checked Then
                If oldshow Then
                    If deutsch Then
                        Kom = "Die Sprache der Show weicht von der Programmsprache ab und wird angeglichen"
                    Else
                        Kom = "The language of show is different to the language of the program surface and is adapted"
                    End If
                    MessageBox.Show(Kom, My.Application.Info.Title, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                sprache = "0"
                korrsprache = True
            End If
            ' deutsch is set only after the adaptation, so every later message uses the adapted
            ' language.
            If sprache = "0" Then
                deutsch = True
            Else
                deutsch = False
            End If
            'Checkboxen setzen================================================================
            If titel = "N" Then
                CheckTitel.CheckState = CheckState.Unchecked
            Else
                CheckTitel.CheckState = CheckState.Checked : End If
            If titelz1.Text + titelz2.Text + titelz3.Text = "" Then _
                CheckTitel.CheckState = CheckState.Unchecked
            If startbild = "N" Then
                CheckStartbild.CheckState = CheckState.Unchecked
            Else
                CheckStartbild.CheckState = CheckState.Checked : End If
            If endani = "N" Then
                CheckEndAni.CheckState = CheckState.Unchecked
            Else
                CheckEndAni.CheckState = CheckState.Checked : End If
            ' modus "user" unchecks CheckModus, and any other mode checks it.
            If modus = "user" Then
                CheckModus.CheckState = CheckState.Unchecked
            Else
                CheckModus.CheckState = CheckState.Checked : End If
            If endlos = "N" Then
                CheckEndlos.CheckState = CheckState.Unchecked
            Else
                CheckEndlos.CheckState = CheckState.Checked : End If
            If menur = "N" Then
                CheckMenu.CheckState = CheckState.Unchecked
            Else
                CheckMenu.CheckState = CheckState.Checked : End If
            If utitel = "N" Then
                CheckUtitel.CheckState = CheckState.Unchecked
            Else
                CheckUtitel.CheckState = CheckState.Checked : End If
            ' utitelpos "U" or "O" selects a radio button, and any other value leaves both
            ' unchecked. menuvar "H" and "V" work the same way below.
            If utitelpos = "U" Then
                OptionU.Checked = True
            Else
                OptionU.Checked = False : End If
            If utitelpos = "O" Then
                OptionO.Checked = True
            Else
                OptionO.Checked = False : End If
            If menuvar = "H" Then 'be kompatible
                OptionM2.Checked = True
            Else
                OptionM2.Checked = False : End If
            If menuvar = "V" Then
                OptionM1.Checked = True
            Else
                OptionM1.Checked = False : End If
            'Menüarray füllen : So wirds in Show_Auswahl genutzt
            MenuArrayFüllen()
            SprungListeToBA()
            If ssw > 0 Then
                If deutsch Then
                    PP("Menüfehler beim Einlesen der Datei param.txt", 0, "")
                    Kom = "Menüfehler beim Einlesen der Datei param.txt. Bitte überarbeiten Sie das Menü!"
                Else
                    PP("Menu errors by reading of the file param.txt", 0, "")
                    Kom = "Menu errors by reading of the file param.txt. The menu needs a manual reworking"
                End If
                MessageBox.Show(Kom, My.Application.Info.Title, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            '==========================================================================================

            If titel = "J" Or menur = "J" Then
                Dim p1() As String = prgversion.Split("."c)
                Dim v1 As String = CInt(p1(0)).ToString("00") + CInt(p1(1)).ToString("00") + CInt(p1(2)).ToString("00")
                If CInt(v1) < 90203 Then
                    If deutsch Then
                        Kom = "Sie haben eine ältere Präsentation geöffnet." _
                        + ControlChars.CrLf + "Inzwischen hat sich der Bezugspunkt für Titel und Menü geändert." _
                        + ControlChars.CrLf + ControlChars.CrLf + "Bitte überprüfen Sie die Positionen von Titel und Menü!"
                    Else
                        Kom = "You opened an older presentation." _
                        + ControlChars.CrLf + "In the meantime the reference point for titles and menu is changed." _
                        + ControlChars.CrLf + ControlChars.CrLf + "Please examine therefore the positions of title and menu!"
                    End If
                    MessageBox.Show(Kom, My.Application.Info.Title, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            If zfeh = 0 And ssw = 0 Then
                If deutsch Then
                    Kom = "In der Steuerdatei wurden keine Fehler gefunden"
                Else
                    Kom = "In the parameter file no errors found"
                End If
                PP(Kom, 0, "")
            End If
            ' The preview is redrawn only after all values and the format are set, so the
            ' rectangles use the loaded state.
            Bild.zeigcut = hdtv
            ZeichneAllRectsBild()
            ZeichneRectTitelPB1()
            ZeichneRectMenuPB2()
            AutoUpdate()
        Catch ex As Exception
            ' The offending line is logged with flag "R" and then shown along with the exception
            ' text.
            PP(linie, 0, "R")
            FileClose(datei)
            If deutsch Then
                Kom = "Fehler beim Einlesen von 'param.txt'" + ControlChars.CrLf _
                + ex.Message + ControlChars.CrLf + "Parameter " + linie
            Else
                Kom = "Error by the read in of 'param.txt'" + ControlChars.CrLf _
                + ex.Message + ControlChars.CrLf + "Parameter " + linie
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
