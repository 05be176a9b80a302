' Computes on-screen rectangles for captions and pictures, and opens picture shows into the Rahmen
' form. The four *rect functions place a box by its centre, given by PX and PY in percent of the
' stage size PBw×PBh with 50 as the middle, and ZTrect and MTrect scale against a stage 768 pixels
' high. The menu handlers pick a show folder (new, selected, last used from the registry, or the
' demo), call Ausgeben first when bearbeitet is set, list pictures\*.jpg into Dateien and then
' call Beginnen. Beginnen checks the picture count and numbering, stores the path, loads the show
' and shows the first row's extras through ZeigeZusätze. It then refreshes the player files from
' the Muster folder.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports System.IO
Partial Friend Class Rahmen
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' ZeigeZusätze fills this box from column 2 of the current BA row, and LöscheZusätze clears
    ''' it.
    ''' </summary>
    Public WithEvents P_Untertitel As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ZeigeZusätze sets this box from column 1 of the current BA row, but only when that column is
    ''' not empty.
    ''' </summary>
    Public WithEvents P_Menuline As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Beginnen converts this text with CShort outside any Try to get the largest picture count
    ''' allowed, so it must hold a whole number in Short range.
    ''' </summary>
    Public WithEvents maxbildanzahl As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Returns the box a caption of ztitelvar takes up on the stage. The box is centred at PX/PY
    ''' percent of PBw/PBh. On any exception it shows a message box and returns an empty Rectangle,
    ''' the function's default value.
    ''' </summary>
    Public Function ZTrect(ByVal PBw As Single, ByVal PBh As Single, ByVal PX As Integer, ByVal PY As Integer, ByVal zgrößevar As String, ByVal rotvar As String, ByVal fontvar As String, _
                                ByVal ztitelvar As String) As Rectangle
        Try
            Dim zfakt_x As Single
            Dim ganzmitte As Single = 68 'relative Textgröße bei 100% bei 768p
            Dim fontfakt_x, fontfakt_y As Single
            ' Scales the font to the stage height. At PBh = 1080 the factor is 1080/768 = 1.40625.
            Dim fakt_y As Single = PBh / 768 ' relativer Faktor zur Bildhöhe bezogen auf 768p

            ' Size codes "1" to "5" map to 50% to 150% of the base size. Any other value,
            ' including empty, falls back to 100%.
            Select Case zgrößevar
                Case "1"
                    zfakt_x = 0.5 ' relative Textgröße 50%
                Case "2"
                    zfakt_x = 0.8
                Case "3"
                    zfakt_x = 1.0
                Case "4"
                    zfakt_x = 1.2
                Case "5"
                    zfakt_x = 1.5
                Case Else
                    zfakt_x = 1.0
            End Select


            ' Width and height corrections for each font style. Unknown codes get the same values
            ' as code "3".
            Select Case fontvar
                Case "1"
                    ' Font Console.New = Ahead & Standard
                    fontfakt_x = 0.85 ' Verhältnis-Zeichen-Fontbox in %
                    fontfakt_y = 1.12
                Case "2"
                    ' Font Console.New = Ahead & Classic
                    fontfakt_x = 0.76
                    fontfakt_y = 1.04
                Case "3"
                    ' Font Segoe ScriptBz = Kabarett
                    fontfakt_x = 0.95
                    fontfakt_y = 0.99
                Case "4"
                    ' Font Arguada = Gothic
                    fontfakt_x = 0.66
                    fontfakt_y = 1.07
                Case Else
                    fontfakt_x = 0.95
                    fontfakt_y = 0.99
            End Select

            ' Textgröße im Bild
            Dim ganz As Single = fakt_y * zfakt_x * ganzmitte ' Textgröße im Bild

            ' Bitmap erzeugen
            Dim Zbmp As New Bitmap(CInt(PBw), CInt(PBh))
            ' The bitmap is only a surface for MeasureString. A width or height that rounds to
            ' zero or below makes the Bitmap constructor throw, and the Catch then handles it.
            Dim Zg As Graphics = Graphics.FromImage(Zbmp)
            Zg.PageUnit = GraphicsUnit.Pixel   ' nach einfügung von Kom-Folie unumgänglich!!!              
            ' The size is given in the graphics' page unit, which is Pixel here, so ganz is a
            ' pixel height and not a point size.
            Dim zf As New Font("Arial", ganz, FontStyle.Regular, Zg.PageUnit)
            ' Größe des gescriebenen Textes ausmessen
            Dim prSize As SizeF = Zg.MeasureString(ztitelvar, zf)
            ' The font, graphics and bitmap are disposed of right after measuring, because only
            ' prSize is needed.
            zf.Dispose()
            Zg.Dispose()
            Zbmp.Dispose()
            ' Zeilenabstand korrigieren
            Dim zspac As Single = 0.75 ' Zeilenabstand
            ' Größe des Textes im Rechteck
            Dim Zwidth As Integer = CInt(fontfakt_x * prSize.Width)
            ' The measured line height is reduced to 75% and corrected per font, so the box fits
            ' the glyphs rather than the full line spacing.
            Dim ZHeight As Integer = CInt(zspac * fontfakt_y * prSize.Height)
            ' obere linke Ecke des Rechteckes
            Dim ZX As Single = CSng(0.01 * (PX - 50) * PBw)
            ' Offset of the centre from the stage middle. PX = 50 gives 0, and PX = 75 gives a
            ' quarter of PBw.
            Dim ZY As Single = CSng(0.01 * (PY - 50) * PBh)
            ' Mittelwerte auf ganzzahlige Werte rechnen, links oben
            Dim iZX As Integer = CInt(ZX - 0.5 * Zwidth + 0.5 * PBw)
            Dim iZY As Integer = CInt(ZY - 0.5 * ZHeight + 0.5 * PBh)
            Return New Rectangle(iZX, iZY, Zwidth, ZHeight)

        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei Funktion ZTrect" & vbCrLf & ex.Message Else Kom = "Error by function ZTrect" & vbCrLf & ex.Message
            System.Windows.Forms.MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function

    ''' <summary>
    ''' Returns the largest picture frame for full view. The frame is AY percent of the stage
    ''' height, with its width set by the aspect ratio, and it is centred at PX/PY percent of the
    ''' stage.
    ''' </summary>
    Public Function VIrect(ByVal PBw As Single, ByVal PBh As Single, ByVal PX As Integer, ByVal PY As Integer, ByVal AY As Integer, ByVal rotvar As String, ByVal formvar As String) As Rectangle
        Try
            ' Vollansicht: Normalbild oder Hochbild
            ' größte Bildfläche in die Bühne zeichnen
            Dim VPHmodbh As Integer = CInt(0.01 * AY * PBh)
            ' Aufgrund von Bildverhältnissen im Bildraum, die größtmögliche Breite der Bildes 
            Dim VPWmodbh As Integer
            ' Only the exact string "1.333" selects 4:3. Every other value gives 16:9, so on a
            ' 768-pixel stage with AY = 100 the width is 1024 or 1365.
            If formvar = "1.333" Then
                VPWmodbh = CInt(12 * VPHmodbh / 9.0) 'passend zum PB-Bild
            Else
                VPWmodbh = CInt((16 * VPHmodbh) / 9.0)
            End If
            ' For orientation codes "V" and "U" the picture is upright, so width and height swap.
            ' The 4:3 example then becomes 768 wide and 1024 high.
            If rotvar = "V" Or rotvar = "U" Then
                Dim ha As Integer = VPWmodbh : VPWmodbh = VPHmodbh : VPHmodbh = ha
            End If
            ' obere linke Ecke des Rechteckes
            Dim VpX As Single = CSng(0.01 * (PX - 50) * PBw)
            Dim VpY As Single = CSng(0.01 * (PY - 50) * PBh)
            ' Mittelwerte auf ganzzahlige Werte rechnen, links oben
            Dim iVpX As Integer = CInt(VpX - 0.5 * VPWmodbh + 0.5 * PBw)
            ' Same centring as in ZTrect: the centre offset plus half the stage, minus half the
            ' frame.
            Dim iVpY As Integer = CInt(VpY - 0.5 * VPHmodbh + 0.5 * PBh)
            Return New Rectangle(iVpX, iVpY, VPWmodbh, VPHmodbh)

        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei Funktion VIrect" & vbCrLf & ex.Message Else Kom = "Error by function VIrect" & vbCrLf & ex.Message
            System.Windows.Forms.MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function

    ''' <summary>
    ''' Returns a box AX percent of the stage wide and AY percent high, centred at PX/PY percent.
    ''' With PBw = 1024, PBh = 768 and all four values at 50, it is 512×384 at (256, 192).
    ''' </summary>
    Public Function PDrect(ByVal PBw As Single, ByVal PBh As Single, ByVal PX As Integer, ByVal PY As Integer, ByVal AX As Integer, ByVal AY As Integer) As Rectangle
        Try
            Dim PDWform As Integer = CInt(AX * PBw / 100)
            Dim PDHform As Integer = CInt(AY * PBh / 100)
            ' obere linke Ecke des Rechteckes
            Dim PDX As Single = CSng(0.01 * (PX - 50) * PBw)
            Dim PDY As Single = CSng(0.01 * (PY - 50) * PBh)
            ' Mittelwerte auf ganzzahlige Werte rechnen, links oben
            Dim iPDX As Integer = CInt(PDX - 0.5 * PDWform + 0.5 * PBw)
            Dim iPDY As Integer = CInt(PDY - 0.5 * PDHform + 0.5 * PBh)
            Return New Rectangle(iPDX, iPDY, PDWform, PDHform)

        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei Funktion PDrect" & vbCrLf & ex.Message Else Kom = "Error by function PDrect" & vbCrLf & ex.Message
            System.Windows.Forms.MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function

    ''' <summary>
    ''' Like PDrect, but it adds a margin scaled to stage height: 30 pixels wider and 60 pixels
    ''' higher on a 768 stage, with the centre moved 15 pixels down. At 1024×768 with all values 50,
    ''' the box is 542×444 at (241, 177).
    ''' </summary>
    Public Function MTrect(ByVal PBw As Single, ByVal PBh As Single, ByVal PX As Integer, ByVal PY As Integer, ByVal AX As Integer, ByVal AY As Integer) As Rectangle
        Try
            ' The width margin uses PBh, not PBw, so it grows with the stage height only.
            Dim PDWform As Integer = CInt(AX * PBw / 100 + 30 * PBh / 768)
            Dim PDHform As Integer = CInt(AY * PBh / 100 + 60 * PBh / 768)
            ' obere linke Ecke des Rechteckes
            Dim PDX As Single = CSng(0.01 * (PX - 50) * PBw)
            Dim PDY As Single = CSng(0.01 * (PY - 50) * PBh + 15 * PBh / 768)
            ' Mittelwerte auf ganzzahlige Werte rechnen, links oben
            Dim iPDX As Integer = CInt(PDX - 0.5 * PDWform + 0.5 * PBw)
            Dim iPDY As Integer = CInt(PDY - 0.5 * PDHform + 0.5 * PBh)
            Return New Rectangle(iPDX, iPDY, PDWform, PDHform)
        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei Funktion MTrect" & vbCrLf & ex.Message Else Kom = "Error by function MTrect" & vbCrLf & ex.Message
            System.Windows.Forms.MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function
    ''' <summary>
    ''' Edits are written out first when bearbeitet is set. The main form stays disabled while the
    ''' modal ShowNew dialog runs, and exitok decides whether a show gets opened.
    ''' </summary>
    Public Sub NeueBildShow() Handles m_NeueBildShow.Click
        If deutsch Then Kom = "Die Funktion 'Neue Bildshow' wurde gewählt" Else Kom = "The function 'New picture show' selected"
        PP(Kom, 1, "B")
        If bearbeitet Then Ausgeben()
        Me.Enabled = False
        ShowNew.ShowDialog()
        Me.Enabled = True
        If Not exitok Then WillkommenDg() : Exit Sub

        ' Before the new show is loaded, the extras boxes and BA rows 0 to 1000 are cleared, so
        ' nothing from the previous show survives.
        If ShowDirOk(ShowDir) Then
            LöscheZusätze()
            Dim k As Integer
            For k = 0 To 1000
                ClearZeileBA(k)
            Next k
            Me.Text = "LORVORIA - " & PathShow
            bildverzeichnis = PathShow & "pictures\"
            ' Dateien must hold the picture list before Beginnen, which checks and numbers its
            ' entries.
            DateienAuflisten(Dateien, bildverzeichnis, "*.jpg")
            If deutsch Then Kom = "Die Show " & PathShow & " wurde aktiviert" Else Kom = "The show " & PathShow & " activated"
            PP(Kom, 0, "")
            ' Notwendig  nach einer vorhergehenden Neuen Datei, denn sonst wird Beginne nicht ausgefüht, weil bearbeitet = True
            oldshow = True   ' ohne Abfrage selektiv anfügen
            Beginnen()
        Else
            WillkommenDg()

        End If
    End Sub

    ''' <summary>
    ''' Same sequence as NeueBildShow, except that ShowSelect supplies the folder and the check uses
    ''' PathShow.
    ''' </summary>
    Public Sub WählenBildShow() Handles m_WählenBildShow.Click
        If deutsch Then Kom = "Die Function 'Bildshow wählen' wurde gewählt" Else Kom = "The function 'Select picture show' selected"
        PP(Kom, 1, "B")
        If bearbeitet Then Ausgeben()
        Me.Enabled = False
        ShowSelect.ShowDialog()
        Me.Enabled = True
        If Not exitok Then WillkommenDg() : Exit Sub
        If ShowDirOk(PathShow) Then
            LöscheZusätze()
            Dim k As Integer
            For k = 0 To 1000
                ClearZeileBA(k)
            Next k
            Me.Text = "LORVORIA - " & PathShow
            bildverzeichnis = PathShow & "pictures\"
            DateienAuflisten(Dateien, bildverzeichnis, "*.jpg")
            If deutsch Then Kom = "Die Show " & PathShow & " wurde aktiviert" Else Kom = "The show " & PathShow & " is activated"

            PP(Kom, 1, "B")
            ' Notwendig  nach einer vorhergehenden Neuen Datei, denn sonst wird Beginne nicht ausgefüht, weil bearbeitet = True
            oldshow = True   ' ohne Abfrage selektiv anfügen
            Beginnen()
        Else
            WillkommenDg()
        End If
    End Sub
    Public Sub AktuelleBildshow() Handles m_AktuelleBildShow.Click
        If deutsch Then Kom = "Die Funktion 'Aktuelle Bildshow' wurde gewählt" Else Kom = "The function 'Current picture show' selected"
        PP(Kom, 1, "B")
        If bearbeitet Then Ausgeben()
        ' Reopens the last show stored in the registry. The defaults "C:\" and "Drive" apply when
        ' the values are missing. Unlike the two handlers above, it does not clear BA rows first.
        subkey = rkey.OpenSubKey("Software\Lorvoria", True)
        PathShow = CStr(subkey.GetValue("PathShow", "C:\"))
        GroupShow = CStr(subkey.GetValue("GroupShow", "Drive"))
        subkey.Close()
        If ShowDirOk(PathShow) Then
            Me.Text = "LORVORIA - " & PathShow
            bildverzeichnis = PathShow & "pictures\"
            DateienAuflisten(Dateien, bildverzeichnis, "*.jpg")
            If deutsch Then Kom = "Die Show " & PathShow & " wurde aktiviert" Else Kom = "The Show " & PathShow & " is activated"
            PP(Kom, 1, "B")
            oldshow = True
            Beginnen()
        Else
            WillkommenDg()

        End If
    End Sub

    ''' <summary>
    ''' IsDemo is set before Beginnen, so Beginnen skips the registry write and the demo folder does
    ''' not become the show that AktuelleBildshow reopens.
    ''' </summary>
    Public Sub BeispielWählen() Handles m_BeispielWählen.Click
        If deutsch Then Kom = "Die Funktion  'Beispiel wählen' wurde gewählt" Else Kom = "The function 'Example picture Show' selected"
        PP(Kom, 1, "B")
        If bearbeitet Then Ausgeben()
        IsDemo = True
        DemoSprache = sprache

        If deutsch Then
            ' The demo folder follows the current UI language, and DemoSprache records which
            ' language was active.
            PathShow = DemoDir_DE
        Else
            PathShow = DemoDir_EN
        End If
        If ShowDirOk(PathShow) Then
            Me.Text = "LORVORIA - " & PathShow
            bildverzeichnis = PathShow & "pictures\"
            DateienAuflisten(Dateien, bildverzeichnis, "*.jpg")
            If deutsch Then Kom = "Die Show " & PathShow & " wurde aktiviert" Else Kom = "The show " & PathShow & " is activated"
            PP(Kom, 1, "B")
            oldshow = True
            Beginnen()
        Else
            WillkommenDg()
        End If
    End Sub

    ''' <summary>
    ''' Only returns the user to the welcome dialog, with no save step of its own.
    ''' </summary>
    Public Sub m_AndereShow_Click() Handles m_AndereShow.Click
        WillkommenDg()
    End Sub

    ''' <summary>
    ''' Resets every extras display box. P_Vpos gets "0" instead of empty.
    ''' </summary>
    Private Sub LöscheZusätze()
        P_Menuline.Text = ""
        P_Untertitel.Text = ""
        P_Maske.Text = ""
        P_Sound.Text = ""
        P_Animation.Text = ""
        P_Teilbilder.Text = ""
        P_Panorama.Text = ""
        P_Dokument.Text = ""
        P_Massentext.Text = ""
        P_Video.Text = ""
        P_ZwTitel.Text = ""
        P_TextSpot.Text = ""
        P_Kommentar.Text = ""
        P_Vpos.Text = "0"
    End Sub

    ''' <summary>
    ''' Shows the extras of BA row bnr, columns 1 to 14, in the display boxes. Fields within a
    ''' column are split with Token on "|" or ";". Clearing first keeps values from a previously
    ''' shown row from staying visible.
    ''' </summary>
    Private Sub ZeigeZusätze()
        LöscheZusätze()
        Dim s, s1, Tmp, T1, T2 As String

        ' in String s steht die jeweilige Zeile
        ' in String s1 der Wert des Items
        ' in String Tmp der temporäre Wert der weiteren Items
        ' in String T1 Trennzeichen des Items
        ' in String T2 Trennzeichen des nächsten Items

        s1 = BA(bnr, 1)
        If s1 <> "" Then P_Menuline.Text = BA(bnr, 1)
        P_Untertitel.Text = BA(bnr, 2)
        P_Maske.Text = BA(bnr, 3)
        s1 = BA(bnr, 4)

        If s1 <> "" Then
            If deutsch Then
                T1 = "   (" : T2 = " Bilder)"
            Else
                T1 = "   (" : T2 = " pictures)"
            End If
            ' The display is Token 1, then "   (", Token 2 and a unit word. With "|" fields this
            ' is the sound entry followed by its picture count.
            P_Sound.Text = Token(s1, 1, "|") & T1 & Token(s1, 2, "|") & T2
        End If
        s1 = BA(bnr, 5)
        If s1 <> "" Then
            If deutsch Then
                T1 = "   (" : T2 = " Sekunden)"
            Else
                T1 = "   (" : T2 = " seconds)"
            End If
            P_Animation.Text = Token(s1, 1, "|") & T1 & Token(s1, 2, "|") & T2
        End If

        s1 = BA(bnr, 6)
        If s1 <> "" Then
            ' Column 6 shows field 2, and adds field 10 after a comma when it is not empty.
            P_Teilbilder.Text = Token(s1, 2, ";")
            If Token(s1, 10, ";") <> "" Then P_Teilbilder.Text = P_Teilbilder.Text & ", " & Token(s1, 10, ";")
        End If
        s1 = BA(bnr, 7)
        If s1 <> "" Then
            P_Panorama.Text = Token(s1, 2, ";")
        End If
        s1 = BA(bnr, 8)
        If s1 <> "" Then
            P_Dokument.Text = Token(s1, 2, ";")
        End If
        s1 = BA(bnr, 9)
        If s1 <> "" Then
            P_Massentext.Text = Token(s1, 2, ";")
        End If
        s1 = BA(bnr, 10)
        If s1 <> "" Then
            If deutsch Then
                T1 = "   (" : T2 = " Sekunden)"
            Else
                T1 = "   (" : T2 = " seconds)"
            End If
            If Token(s1, 9, ";") = Nothing Then
                P_Video.Text = Token(s1, 2, ";")
            Else
                P_Video.Text = Token(s1, 2, ";")
            End If
        End If
        s1 = BA(bnr, 11)
        If s1 <> "" Then
            Dim iSp As Integer
            ' Only the first non-empty field among 11 to 16 is shown. If the column's text starts
            ' with "X", the fixed word "Kombination" replaces that field.
            For iSp = 11 To 16
                Tmp = Token(s1, iSp, ";")
                If Tmp <> "" Then
                    If s1.Substring(0, 1) <> "X" Then
                        P_TextSpot.Text = Tmp & " . . ."
                    Else
                        P_TextSpot.Text = "Kombination"
                    End If
                    Exit For
                End If
            Next
        End If
        s1 = BA(bnr, 12)
        If s1 <> "" Then
            P_Kommentar.Text = Token(s1, 1, "|") & " . . ."
        End If
        s1 = BA(bnr, 13)
        If s1 <> "" Then
            P_ZwTitel.Text = Token(s1, 8, ";")
        End If
        s1 = BA(bnr, 14)
        ' Column 14 is copied unchanged, so an empty value overwrites the "0" set by
        ' LöscheZusätze.
        P_Vpos.Text = BA(bnr, 14)
    End Sub

    ''' <summary>
    ''' Loads the show in PathShow after checking it. bearbeitet goes False at the start and becomes
    ''' True only when everything succeeds, so after a failed load the next menu action skips
    ''' Ausgeben.
    ''' </summary>
    Private Sub Beginnen()
        Dim i As Short
        Dim WzDat As String
        Dim HstErr As Boolean = False

        bearbeitet = False

        ' A count above the limit, for example 51 files with a limit of 50, only sets HstErr. The
        ' numbering loop still runs, so all problems reach the protocol before the abort.
        If Dateien.Items.Count > CShort(maxbildanzahl.Text) Then
            If deutsch Then Kom = "Eine größere Bildshow soll ohne Lizenz geöffnet werden" Else Kom = "You try to open a larger picture show without a licence"
            PP(Kom, 1, "R")
            If Protokoll.Visible = False Then Protokoll.Show()
            Console.Beep(1000, 200)
            System.Windows.Forms.MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            HstErr = True
        End If

        Dim Bildpfad As String = PathShow + "pictures\"

        Try
            For i = 0 To Dateien.Items.Count - 1

                Dim aktdateiname As String = Dateien.Items(i).ToString.ToUpper
                ' Entries that do not match the pattern B, three characters and .JPG are renamed
                ' to their name minus the last four characters.
                If Not Dateien.Items(i).ToString.ToUpper Like "B???.JPG" Then
                    Dim lang As String = Dateien.Items(i).ToString.ToUpper
                    Dim kurz = lang.Substring(0, lang.Length - 4)
                    My.Computer.FileSystem.RenameFile(Bildpfad & lang, kurz)
                End If
                ' Prüfen So ja, dann wird geprüft, ob die Zahl ein relevanter Zahlenwert ist (Numerierung)
                WzDat = Dateien.Items(i).ToString.Substring(1, 3)
                If Enthalten(WzDat, "0123456789") Then
                    ' The number must equal the list position plus one, so the seventh entry (i =
                    ' 6) must carry 007. The first gap stops the loop.
                    If CShort(WzDat) <> i + 1 Then ' für explorer-Datei-Sortierung
                        If deutsch Then
                            Kom = "Bei Datei " & PathShow & Dateien.Items(i).ToString & " keine fortlaufende Numerierung"
                        Else
                            Kom = "By file " & PathShow & Dateien.Items(i).ToString & " not consecutive number"
                        End If
                        PP(Kom, 0, "R")

                        HstErr = True
                        Exit For

                    End If

                End If

            Next

        Catch
            ' i still holds the index of the entry that failed, so the message names that file.
            If deutsch Then
                Kom = "Datei " & PathShow & Dateien.Items(i).ToString & " fehlerhaft"
            Else
                Kom = "file " & PathShow & Dateien.Items(i).ToString & " erroneous"
            End If
            PP(Kom, 0, "R")
            HstErr = True
        End Try
        If HstErr Then
            If deutsch Then
                Kom = "Die Bearbeitung wird aufgrund von Fehlern abgebrochen"
                PP(Kom, 0, "R")
                Kom = Kom & vbCrLf & "Überprüfen Sie anhand des Protokolls die Konsistenz der Show!"
                System.Windows.Forms.MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Kom = "The treatment is interrupted due to errors"
                PP(Kom, 0, "R")
                Kom = Kom & vbCrLf & "Examine with the help of protocol the consistency of the show!"
                System.Windows.Forms.MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' The refused show stays locked, also when it was opened from the menu.
            BearbeitenNein()
            ' Picture import stays off along with editing, so nothing can be added to the refused
            ' show.
            m_BildimportLst.Enabled = False
            B_BildimportLst.Enabled = False
            Exit Sub
        End If

        If deutsch Then
            PP("Im Bildverzeichnis wurden keine Fehler gefunden", 0, "")
        Else
            PP("In directory 'pictures' no errors found", 0, "")
        End If
        Try
            ' PathShow and GroupShow are stored only for real shows, so AktuelleBildshow reopens
            ' the last one.
            If Not IsDemo Then
                subkey = rkey.OpenSubKey("Software\Lorvoria", True)
                subkey.SetValue("PathShow", PathShow)
                subkey.SetValue("GroupShow", GroupShow)
                subkey.Close()
            End If

            Me.Text = "LORVORIA - " & PathShow
            ComboFüllen()
            ' Auffüllen der Spotliste und Kombinationsliste und Bildtitel einlesen falls vorhanden
            Einlesen("")

            ' The order matters: editing is enabled before the first row is selected and its
            ' extras are shown.
            BearbeitenJa()
            ' nach BearbeitenJa setzt "Bearbeiten Start/Ende" in der Reihenfolge Selbst/Kombination
            ' Combo_DateiName auf 1.Zeile un ruft Combo_DateiName_SelectedIndexChanged auf
            If Dateien.Items.Count > 0 Then
                Dateien.SelectedIndex = 0
                ZeigeZusätze()

            Else
                ' With no pictures, all three picture boxes are cleared so no image from the
                ' previous show remains.
                Bild.Image = Nothing : PB1.Image = Nothing : PB2.Image = Nothing
            End If

            If korrsprache Then
                KorrParameterSprache()
                ' Wird später mit Exit OG aufgerufen
            End If

            Dim musterverzeichnis, aktverzeichnis, bilderverzeichnis, animverzeichnis, FScmdverzeichnis, Filename As String
            Dim TxtVeraltet, TxtFehlt As String
            musterverzeichnis = Tools.BSlash(My.Application.Info.DirectoryPath) & "Muster\" : aktverzeichnis = PathShow
            animverzeichnis = PathShow & "animations\"
            FScmdverzeichnis = PathShow & "fscommand\"
            Filename = "Start.exe"
            Dim Datei1 As String = "TVShow.exe"
            Dim Datei2 As String = "WebShow.html"
            Dim Datei3 As String = "WebShow.swf"
            Dim Datei4 As String = "extApp.exe"

            If deutsch Then
                TxtVeraltet = " veraltet: " : TxtFehlt = " fehlt"
            Else
                TxtVeraltet = " older: " : TxtFehlt = " missing"
            End If
            Dim aktuell As Boolean = True
            ' Player prüfen, in jedem Bildshow
            ' prüfen, ob Player vorhanden
            ' prüfen, ob Player aktuell
            ' ggf. kopieren
            If File.Exists(aktverzeichnis & Filename) Then
                Dim mustertm As Date = (FileDateTime(musterverzeichnis & Filename)) ' Standard Veränderungszeit
                ' aktuell starts True, and any player file that is missing or older sets it
                ' False. The 5-second allowance keeps a copy whose time is only a
                ' few seconds behind from counting as outdated, e.g. a template 4 s newer than the
                ' show copy passes.
                Dim aktiontm As Date = FileDateTime(aktverzeichnis & Filename).AddSeconds(5)  ' Veränderungszeit
                If mustertm > aktiontm Then aktuell = False : PP(Filename & TxtVeraltet & mustertm.ToString & " > " & aktiontm.ToString, 0, "")
            Else
                PP(Filename & TxtFehlt, 0, "") : aktuell = False
            End If
            If File.Exists(aktverzeichnis & Datei1) Then
                Dim mustertm As Date = (FileDateTime(musterverzeichnis & Datei1)) ' Standard Veränderungszeit
                Dim aktiontm As Date = FileDateTime(aktverzeichnis & Datei1).AddSeconds(5)  ' Veränderungszeit
                If mustertm > aktiontm Then aktuell = False : PP(Datei1 & TxtVeraltet & mustertm.ToString & " > " & aktiontm.ToString, 0, "")
            Else
                PP(Datei1 & TxtFehlt, 0, "") : aktuell = False
            End If
            If File.Exists(aktverzeichnis & Datei2) Then
                Dim mustertm As Date = (FileDateTime(musterverzeichnis & Datei2)) ' Standard Veränderungszeit
                Dim aktiontm As Date = FileDateTime(aktverzeichnis & Datei2).AddSeconds(5)  ' Veränderungszeit
                If mustertm > aktiontm Then aktuell = False : PP(Datei2 & TxtVeraltet & mustertm.ToString & " > " & aktiontm.ToString, 0, "")
            Else
                PP(Datei2 & TxtFehlt, 0, "") : aktuell = False
            End If
            If File.Exists(aktverzeichnis & Datei3) Then
                Dim mustertm As Date = (FileDateTime(musterverzeichnis & Datei3)) ' Standard Veränderungszeit
                Dim aktiontm As Date = FileDateTime(aktverzeichnis & Datei3).AddSeconds(5)  ' Veränderungszeit
                If mustertm > aktiontm Then aktuell = False : PP(Datei3 & TxtVeraltet & mustertm.ToString & " > " & aktiontm.ToString, 0, "")
            Else
                PP(Datei3 & TxtFehlt, 0, "") : aktuell = False
            End If
            If File.Exists(FScmdverzeichnis & Datei4) Then
                Dim mustertm As Date = (FileDateTime(musterverzeichnis & Datei4)) ' Standard Veränderungszeit
                Dim aktiontm As Date = FileDateTime(FScmdverzeichnis & Datei4).AddSeconds(5)  ' Veränderungszeit
                If mustertm > aktiontm Then aktuell = False : PP(Datei4 & TxtVeraltet & mustertm.ToString & " > " & aktiontm.ToString, 0, "")
            Else
                PP(Datei4 & TxtFehlt, 0, "") : aktuell = False
            End If
            ' If any single file failed, all five are copied over from Muster with overwrite, not
            ' just the stale ones.
            If Not aktuell Then

                If deutsch Then Kom = "Die Show " & PathShow & " besitzt einen veralteten Player. Er wird automatisch aktualisiert." _
                               Else Kom = "The show " & PathShow & " has an obsolete player. He is automatically updatet."

                FehlerMldg(Kom, MessageBoxIcon.Information)
                If deutsch Then Kom = "Automatische Aktualisierung und Ergänzung des Players" _
                                 Else Kom = "Automatic actualization and completion of player"
                PP(Kom, 0, "B")
                My.Computer.FileSystem.CopyFile(musterverzeichnis & Filename, aktverzeichnis & Filename, True)
                My.Computer.FileSystem.CopyFile(musterverzeichnis & Datei1, aktverzeichnis & Datei1, True)
                My.Computer.FileSystem.CopyFile(musterverzeichnis & Datei2, aktverzeichnis & Datei2, True)
                My.Computer.FileSystem.CopyFile(musterverzeichnis & Datei3, aktverzeichnis & Datei3, True)
                My.Computer.FileSystem.CopyFile(musterverzeichnis & Datei4, FScmdverzeichnis & Datei4, True)

            End If
            If deutsch Then Kom = "Bildshow " & PathShow & " ist bereit" Else Kom = "Picture show " & PathShow & " ready"
            PP(Kom, 0, "G")
            ' Set only after every step succeeded. An exception in this block leaves it False and
            ' shows the error instead.
            bearbeitet = True

        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei Funktion Beginnen" & vbCrLf & ex.Message Else Kom = "Error by function begin" & vbCrLf & ex.Message
            System.Windows.Forms.MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
