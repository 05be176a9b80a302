' Works out, for the current picture, the pixel rectangles that mark where each overlay element
' sits in the preview, and hands them to the Bild control to draw. A tab change on tab 0 runs
' ZeichneAllRectsBild, which clears all nine show flags on Bild. For each element whose checkbox
' is set, or whose column in BA(bnr, …) holds data, it calls one of the rect functions and then
' invalidates Bild. Most of these functions read PX/PY as percentages, where 50 is the centre, and
' turn them into a top-left corner. On any exception each function shows a localized message box
' and returns an all-zero Rectangle. Shared state read here includes hdtv, bnr, BA, P_Vpos,
' deutsch and Kom.
Partial Class Rahmen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so handlers can attach; the rect functions below read these controls'
    ''' Checked and Text values directly each time they run.
    ''' </summary>
    Public WithEvents CheckMenu As System.Windows.Forms.CheckBox
    Public WithEvents OptionM2 As System.Windows.Forms.RadioButton
    Public WithEvents CheckUtitel As System.Windows.Forms.CheckBox
    Public WithEvents utitelvar As System.Windows.Forms.ComboBox
    Public WithEvents OptionU As System.Windows.Forms.RadioButton
    Public WithEvents CheckTitel As System.Windows.Forms.CheckBox
    Public WithEvents titelz2 As System.Windows.Forms.TextBox
    Public WithEvents titelz1 As System.Windows.Forms.TextBox
    Public WithEvents titelz3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TIrect parses the first character as the digit 1, 2 or 3 to choose the title scale; a
    ''' non-digit throws inside TIrect's Try.
    ''' </summary>
    Public WithEvents titelgrößevar As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Compared as an integer with bnr to decide whether the end-animation area belongs to the
    ''' current picture.
    ''' </summary>
    Public WithEvents letztesbild As System.Windows.Forms.TextBox
    Public WithEvents endanivar As System.Windows.Forms.ComboBox
    Public WithEvents CheckEndAni As System.Windows.Forms.CheckBox



    ''' <summary>
    ''' Tab 0 recomputes the overlay rectangles on Bild. Tab 1 replaces both preview images before
    ''' the title and menu frame routines run. Any other tab index does nothing.
    ''' </summary>
    Private Sub Register_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Register.SelectedIndexChanged
        Dim tab As TabControl = sender
        If tab.SelectedIndex = 0 Then
            ZeichneAllRectsBild()
        End If
        If tab.SelectedIndex = 1 Then
            PB1.Image = VorschauTitelMenu(PB1)
            PB2.Image = VorschauTitelMenu(PB2)
            ZeichneRectTitelPB1()
            ZeichneRectMenuPB2()
        End If
    End Sub


    ''' <summary>
    ''' Recomputes every overlay area for picture bnr in one pass, from settings and the BA row.
    ''' Several areas share one drawrect slot (8, 4 and 3), so when both sources are filled, the
    ''' branch that runs later wins.
    ''' </summary>
    Private Sub ZeichneAllRectsBild()
        Dim PBw As Integer = Bild.ClientSize.Width
        Dim PBh As Integer = Bild.ClientSize.Height
        Try
            ' Clearing every flag first hides any element without data for this picture, instead
            ' of leaving it on from the previous picture.
            Bild.zeigrect1 = False
            Bild.zeigrect2 = False
            Bild.zeigrect3 = False
            Bild.zeigrect4 = False
            Bild.zeigrect5 = False
            Bild.zeigrect6 = False
            Bild.zeigrect7 = False
            Bild.zeigrect8 = False
            Bild.zeigrect9 = False

            Dim h As Integer
            Dim fakt As Single
            If hdtv Then
                ' In widescreen mode h is the height of a 16:9 frame at the box width, e.g. 640
                ' wide gives 360. Otherwise it is the full client height. Every rect function
                ' receives h as its height.
                h = 9 * PBw / 16
                ' Used only by the two pilz branches below to shrink their box.
                fakt = 4.5
            Else
                h = PBh
                fakt = 6
            End If
            ' titel
            If (Dateien.Items.Count > 0) And (bnr = 1) Then
                If CheckTitel.Checked Then
                    Bild.zeigrect5 = True
                    ' Every branch sends the same value: the P_Vpos setting in widescreen mode,
                    ' otherwise 0.
                    Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                    Bild.drawrect5 = TIrect(PBw, h, CInt(PosX1.Value), CInt(PosY1.Value))
                Else
                    Bild.zeigrect5 = False
                End If
            End If
            ' menü
            If (Dateien.Items.Count > 0) And (bnr = 1) Then
                If CheckMenu.Checked Then
                    Bild.zeigrect6 = True
                    Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                    Bild.drawrect6 = MNrect(PBw, h, CInt(PosX2.Value), CInt(PosY2.Value))
                Else
                    Bild.zeigrect6 = False
                End If
            End If
            ' untertitel
            If (CheckUtitel.Checked) Then
                If BA(bnr, 2) <> "" Then
                    Bild.zeigrect7 = True
                    Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                    Bild.drawrect7 = UTrect(PBw, h)
                End If
            End If
            ' endanimation
            If CheckEndAni.Checked And (bnr = CInt(letztesbild.Text)) Then
                Dim sx As Single
                Dim sy As Single
                Dim zeigen As Boolean = True
                ' The first space-separated word of the selection picks the size factors passed to
                ' EArect. Any value other than 1, 2, 4 or 5 hides the area.
                Select Case Token(endanivar.Text, 1, " ")
                    Case "1", "2"
                        sx = 13.7
                        sy = 3.9
                    Case "4"
                        sx = 12.3
                        sy = 4.9
                    Case "5"
                        sx = 17.5
                        sy = 10.8
                    Case Else
                        zeigen = False
                End Select
                If zeigen Then
                    Bild.zeigrect9 = True
                    Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                    Bild.drawrect9 = EArect(PBw, h, sx, sy)
                End If
            End If
            ' pilz 1
            If BA(bnr, 7) <> "" Then
                Dim F1 As Integer = 75 + fakt
                Dim F2 As Integer = 50
                Dim breit As Integer = 150
                Dim hoch As Integer = 100 - 2 * fakt * PBw / h
                Bild.zeigrect8 = True
                Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                Bild.drawrect8 = PDrect(PBw, h, F1, F2, breit, hoch)
            End If
            ' pilz 2
            If BA(bnr, 8) <> "" Then
                Dim F1 As Integer = 50
                Dim F2 As Integer = 75 + fakt * PBw / h
                Dim breit As Integer = 100 - 2 * fakt
                Dim hoch As Integer = 150
                Bild.zeigrect8 = True
                Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                Bild.drawrect8 = PDrect(PBw, h, F1, F2, breit, hoch)
            End If
            ' Text 1
            If BA(bnr, 9) <> "" Then
                Dim F1 As Integer = Token(BA(bnr, 9), 3, ";")
                Dim F2 As Integer = Token(BA(bnr, 9), 4, ";")
                Dim breit As Integer = Token(BA(bnr, 9), 5, ";")
                Dim hoch As Integer = Token(BA(bnr, 9), 6, ";")
                Bild.zeigrect4 = True
                Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                Bild.drawrect4 = MTrect(PBw, h, F1, F2, breit, hoch)
            End If
            ' Text 2
            If BA(bnr, 10) <> "" Then
                Dim rotvar As String = Token(BA(bnr, 10), 1, ";")
                ' A skipped entry ("X") sets no area, and the areas after it are still set.
                If rotvar <> "X" Then
                    ' Text 2 also writes drawrect4, so when both text columns are filled, this
                    ' rectangle replaces the one from Text 1.
                    Dim hoch As Integer = Token(BA(bnr, 10), 3, ";")
                    Dim F1 As Integer = Token(BA(bnr, 10), 7, ";")
                    Dim F2 As Integer = Token(BA(bnr, 10), 8, ";")
                    Dim formvar As String = Token(BA(bnr, 10), 10, ";")
                    Bild.zeigrect4 = True
                    Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                    Bild.drawrect4 = VIrect(PBw, h, F1, F2, hoch, rotvar, formvar)
                End If
            End If
            ' zeitdadatum
            If BA(bnr, 13) <> "" Then
                ' Field 6 serves twice: as rotvar for ZTrect and as the angle stored on Bild.
                Dim ZP1 As Integer = Token(BA(bnr, 13), 2, ";")
                Dim ZP2 As Integer = Token(BA(bnr, 13), 3, ";")
                Dim zgrößevar As String = Token(BA(bnr, 13), 1, ";")
                Dim rotvar As String = Token(BA(bnr, 13), 6, ";")
                Dim fontvar As String = Token(BA(bnr, 13), 7, ";")
                Dim ztitelvar As String = Token(BA(bnr, 13), 8, ";")
                Bild.zeigrect3 = True
                Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                ' setzen des Winkels für schriftrichtung
                Bild.winkelZT = Token(BA(bnr, 13), 6, ";")
                Bild.drawrect3 = ZTrect(PBw, h, ZP1, ZP2, zgrößevar, rotvar, fontvar, ztitelvar)
            End If
            ' Spruch
            If BA(bnr, 11) <> "" Then
                ' The check at the line above guarantees at least one character, so Substring
                ' cannot fail here.
                If BA(bnr, 11).Substring(0, 1) <> "X" Then
                    Dim größevar As String = Token(BA(bnr, 11), 1, ";")
                    Dim Sp1 As Integer = Token(BA(bnr, 11), 2, ";")
                    Dim Sp2 As Integer = Token(BA(bnr, 11), 3, ";")
                    Dim fontvar As String = Token(BA(bnr, 11), 6, ";")
                    Dim sprtext As String = ""
                    ' Fields 11 to 20 hold up to ten lines of text; empty ones are dropped and the
                    ' rest are joined with newlines, e.g. "A", "", "B" gives "A" newline "B".
                    For dx = 11 To 20
                        Dim zs As String = Token(BA(bnr, 11), dx, ";")
                        If zs <> "" Then
                            If sprtext <> "" Then sprtext &= vbNewLine
                            sprtext &= zs
                        End If
                    Next
                    Bild.zeigrect3 = True
                    Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                    ' setzen des Winkels für schriftrichtung
                    Bild.winkelZT = 0
                    Bild.drawrect3 = SPrect(PBw, h, Sp1, Sp2, größevar, fontvar, sprtext)
                End If
            End If
            ' animation 1 und 2
            If BA(bnr, 6) <> "" Then
                ' animation 1 rect
                Dim antext1 As String = Token(BA(bnr, 6), 2, ";")
                If antext1 <> "" Then
                    ' The image file is opened only to read its aspect ratio, then released at
                    ' once; a missing file throws into the Catch below.
                    Dim bmp1 As New Bitmap(PathShow & "animations/" & antext1)
                    Dim aspect1 As Single = bmp1.Width / bmp1.Height
                    bmp1.Dispose()
                    Dim skal1 As String = Token(BA(bnr, 6), 3, ";")
                    Dim F1 As Integer = Token(BA(bnr, 6), 8, ";")
                    Dim F2 As Integer = Token(BA(bnr, 6), 9, ";")
                    Bild.zeigrect1 = True
                    Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                    Bild.drawrect1 = TBrect(PBw, h, F1, F2, aspect1, skal1)
                End If
                ' animation 2 rect
                Dim antext2 As String = Token(BA(bnr, 6), 10, ";")
                If antext2 <> "" Then
                    Dim bmp2 As New Bitmap(PathShow & "animations/" & antext2)
                    Dim aspect2 As Single = bmp2.Width / bmp2.Height
                    bmp2.Dispose()
                    Dim skal2 As String = Token(BA(bnr, 6), 11, ";")
                    Dim F1 As Integer = Token(BA(bnr, 6), 16, ";")
                    Dim F2 As Integer = Token(BA(bnr, 6), 17, ";")
                    Bild.zeigrect2 = True
                    Bild.vertpos = IIf(hdtv, P_Vpos.Value, 0)
                    Bild.drawrect2 = TBrect(PBw, h, F1, F2, aspect2, skal2)
                End If
            End If
            ' Requests a repaint so Bild draws using the new flags and rectangles.
            Bild.Invalidate()
        Catch ex As Exception
            If deutsch Then
                Kom = "Fehler bei ZeichneAllRectsBild" & vbNewLine & ex.Message
            Else
                Kom = "Error by ZeichneAllRectsBild" & vbNewLine & ex.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Estimates the title block from three text lines. Width is the largest per-line sum of
    ''' character widths from arrc, and height is 100 units per line, both scaled by PBh/768 and the
    ''' size factor. Example: PBw 640, PBh 360, cmax 500, two lines, size 2 gives 234x94 at
    ''' PX=PY=50, corner (203, 133).
    ''' </summary>
    Function TIrect(ByVal PBw As Integer, ByVal PBh As Integer, ByVal PX As Integer, ByVal PY As Integer) As Rectangle
        Try
            Dim cmax As Integer = 0
            Dim ctmp As Integer = 0
            ' arrc is indexed by character code; codes of 125 and above count as a flat 30.
            For n = 0 To titelz1.Text.Length - 1
                Dim cn = Asc(titelz1.Text.Substring(n, 1))
                If cn < 125 Then
                    ctmp += CInt(arrc(cn))
                Else
                    ctmp += 30
                End If
            Next
            If cmax < ctmp Then cmax = ctmp
            ctmp = 0
            For n = 0 To titelz2.Text.Length - 1
                Dim cn = Asc(titelz2.Text.Substring(n, 1))
                If cn < 125 Then
                    ctmp += CInt(arrc(cn))
                Else
                    ctmp += 30
                End If
            Next
            If cmax < ctmp Then cmax = ctmp
            ctmp = 0
            For n = 0 To titelz3.Text.Length - 1
                Dim cn = Asc(titelz3.Text.Substring(n, 1))
                If cn < 125 Then
                    ctmp += CInt(arrc(cn))
                Else
                    ctmp += 30
                End If
            Next
            If cmax < ctmp Then cmax = ctmp
            Dim ct As Integer = 1
            Dim ts As String = titelz1.Text
            If (titelz2.Text <> "") Or (titelz3.Text <> "") Then
                ct += 1
                ts &= vbNewLine & titelz2.Text
            End If
            If titelz3.Text <> "" Then
                ct += 1
                ts &= vbNewLine & titelz3.Text
            End If

            Dim fakt As Single
            ' Values other than 1 to 3 leave fakt at 0, giving a zero-size rectangle.
            Select Case CInt(titelgrößevar.Text.Substring(0, 1))
                Case 1
                    fakt = 1.25
                Case 2
                    fakt = 1.0
                Case 3
                    fakt = 0.75
            End Select
            Dim textbreit As Integer
            Dim texthoch As Integer
            Dim zfaktor As Single
            zfaktor = PBh / 768
            textbreit = cmax * zfaktor * fakt
            texthoch = 100 * ct * zfaktor * fakt
            ' Offset from the centre: PX = 50 gives 0, and PX = 100 shifts by half the width.
            Dim F1 As Single = 0.01 * (PX - 50) * PBw
            Dim F2 As Single = 0.01 * (PY - 50) * PBh
            Dim x As Integer = F1 - 0.5 * textbreit + 0.5 * PBw
            Dim y As Integer = F2 - 0.5 * texthoch + 0.5 * PBh
            Return New Rectangle(x, y, textbreit, texthoch)
        Catch ex As Exception
            If deutsch Then
                Kom = "Fehler bei Funktion TIrect" & vbNewLine & ex.Message
            Else
                Kom = "Error by function TIrect" & vbNewLine & ex.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Sizes the menu block from the column count (2 when OptionM2 is checked) and MenuLines.
    ''' Column width is 373.3 units on a 1366- or 1024-wide reference frame, and row height is 36.4
    ''' units per 768 of height.
    ''' </summary>
    Function MNrect(ByVal PBw As Integer, ByVal PBh As Integer, ByVal PX As Integer, ByVal PY As Integer) As Rectangle
        Try
            Dim mlspal As Single
            If hdtv Then
                mlspal = 373.3 * PBw / 1366
            Else
                mlspal = 373.3 * PBw / 1024
            End If
            Dim mishoe As Single = 36.4 * PBh / 768
            Dim mbrei As Integer = 0
            Dim mhoe As Integer = 0
            Dim sp As Integer
            Dim zl As Integer
            sp = IIf(OptionM2.Checked, 2, 1)
            zl = MenuLines
            ' One column: exactly 2 lines gets half width and double row height; otherwise full
            ' width, with at most 18 rows counted.
            If sp = 1 Then
                If zl = 2 Then
                    mbrei = 1 / 2 * mlspal
                    mhoe = 2 * zl * mishoe
                Else
                    mbrei = sp * mlspal
                    If zl > 18 Then zl = 18
                    mhoe = zl * mishoe
                End If
            End If
            ' Two columns: 2 lines uses one column width; 3 or 4 lines uses double width without
            ' splitting rows. From 5 lines on, rows are split in half rounding up, e.g. 7 gives 4.
            ' At 640x480 this gives 467x91.
            If sp = 2 Then
                If zl = 2 Then
                    mbrei = 1 * mlspal
                    mhoe = zl * mishoe
                Else
                    If zl < 5 Then
                        mbrei = 2 * mlspal
                        mhoe = zl * mishoe
                    Else
                        mbrei = sp * mlspal
                        zl = (1 + zl) \ 2
                        mhoe = zl * mishoe
                    End If
                End If
            End If
            Dim F1 As Single = 0.01 * (PX - 50) * PBw
            Dim F2 As Single = 0.01 * (PY - 50) * PBh
            ' In VB, / always divides in floating point, so 1 / 2 is 0.5 here.
            Dim x As Integer = F1 - 1 / 2 * mbrei + 1 / 2 * PBw
            Dim y As Integer = F2 - 1 / 2 * mhoe + 1 / 2 * PBh
            Return New Rectangle(x, y, mbrei, mhoe)
        Catch ex As Exception
            If deutsch Then
                Kom = "Fehler bei Funktion MNrect" & vbNewLine & ex.Message
            Else
                Kom = "Error by function MNrect" & vbNewLine & ex.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Places the subtitle band, centred horizontally: at the bottom when OptionU is checked,
    ''' otherwise at the top. The first character of utitelvar chooses its width.
    ''' </summary>
    Function UTrect(ByVal PBw As Integer, ByVal PBh As Integer) As Rectangle
        Dim z1 As Integer
        Dim zu As Integer
        Dim fplat As Single = 1
        Try
            ' The string-to-Integer conversion throws on a non-digit; values below 1 leave z1 at
            ' 0, giving a zero-width band.
            Dim uw As Integer = utitelvar.Text.Substring(0, 1)
            If hdtv Then
                If uw = 1 Then z1 = PBw * 48.1 / 53.3
                If uw = 2 Then z1 = PBw * 50.9 / 53.3
            Else
                If uw = 1 Then z1 = PBw * 916 / 1024
                If uw = 2 Then z1 = PBw * 967.6 / 1024
            End If
            ' Above 2 the band spans the full width, and q = 0 below puts it flush against the
            ' edge.
            If uw > 2 Then z1 = PBw
            Dim z2 As Integer = 1 / 2 * (PBw - z1)
            ' unten
            If hdtv Then
                zu = PBh * 2 / 30
            Else
                zu = PBh * 1.4 / 30
            End If
            Dim q As Integer
            If uw > 2 Then
                q = 0
            Else
                If hdtv Then
                    q = PBh * 0.95 / 30
                Else
                    q = PBh * 0.7 / 30
                End If
            End If
            ' Example (widescreen, 640x360, choice 1): z1 = 578, z2 = 31, zu = 24, q = 11, so the
            ' bottom band starts at y = 360 - 24 - 11 = 325.
            Return New Rectangle(z2, IIf(OptionU.Checked, PBh - zu - q, q), z1, zu)
        Catch ex As Exception
            If deutsch Then
                Kom = "Fehler bei Funktion UTrect" & vbNewLine & ex.Message
            Else
                Kom = "Error by function UTrect" & vbNewLine & ex.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Builds a centred box. Both sides derive from PBw, so its size follows the frame width only;
    ''' widescreen scales it by 0.75. Example (640x480, 13.7/3.9): 219x62 at (210, 209).
    ''' </summary>
    Function EArect(ByVal PBw As Single, ByVal PBh As Single, ByVal AX As Single, ByVal AY As Single) As Rectangle
        Try
            Dim fa As Single = IIf(hdtv, 0.75, 1)
            Dim wi As Integer = fa * PBw * AX / 40
            Dim hoe As Integer = fa * PBw * AY / 40
            Dim X0 As Single = 0.5 * PBw
            Dim Y0 As Single = 0.5 * PBh
            Dim X1 As Integer = X0 - 0.5 * wi
            Dim Y1 As Integer = Y0 - 0.5 * hoe
            Return New Rectangle(X1, Y1, wi, hoe)
        Catch ex As Exception
            If deutsch Then
                Kom = "Fehler bei Funktion EArect" & vbNewLine & ex.Message
            Else
                Kom = "Error by function EArect" & vbNewLine & ex.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Sizes an animation from its aspect ratio q. Wider-than-tall images take skal percent of the
    ''' frame width, and the rest take skal percent of the height, so q = 1 uses the height.
    ''' Example: PBw 640, skal "25", q 1.333 gives 160x120.
    ''' </summary>
    Function TBrect(ByVal PBw As Single, ByVal PBh As Single, ByVal PX As Integer, ByVal PY As Integer, ByVal q As Single, ByVal skal As String) As Rectangle
        Try
            Dim wi As Integer
            Dim ho As Integer
            If q > 1 Then
                ' skal is converted implicitly from text; a non-numeric value throws and the
                ' function returns an empty rectangle.
                wi = PBw * skal / 100
                ho = wi / q
            Else
                ho = PBh * skal / 100
                wi = q * ho
            End If
            Dim F1 As Single = 0.01 * (PX - 50) * PBw
            Dim F2 As Single = 0.01 * (PY - 50) * PBh
            Dim x As Integer = F1 - 1 / 2 * wi + 1 / 2 * PBw
            Dim y As Integer = F2 - 1 / 2 * ho + 1 / 2 * PBh
            Return New Rectangle(x, y, wi, ho)
        Catch ex As Exception
            If deutsch Then
                Kom = "Fehler bei Funktion TBrect" & vbNewLine & ex.Message
            Else
                Kom = "Error by function TBrect" & vbNewLine & ex.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Measures the quote's real text with Arial at the chosen size, scaled to the frame. The
    ''' measured width and height are multiplied by per-font factors, and a margin of 50 units per
    ''' 768 is added. Example: PBh 768, size 3, font 1, measured 300x40 gives 266x91.
    ''' </summary>
    Function SPrect(ByVal PBw As Single, ByVal PBh As Single, ByVal PX As Integer, ByVal PY As Integer, _
                                      ByVal größevar As String, ByVal fontvar As String, ByVal textvar As String) As Rectangle
        Try
            Dim gr As Single
            Dim emsize As Single = 24
            Dim zfaktor As Single = PBh / 768
            Select Case größevar
                Case "1"
                    gr = 0.4
                Case "2"
                    gr = 0.7
                Case "3"
                    gr = 1.0
                Case "4"
                    gr = 1.3
                Case "5"
                    gr = 1.6
                Case "6"
                    gr = 2.0
                Case Else
                    gr = 1.0
            End Select
            Dim fa1 As Single
            Dim fa2 As Single
            Select Case fontvar
                Case "1"
                    fa1 = 0.72
                    fa2 = 1.02
                Case "2"
                    fa1 = 0.72
                    fa2 = 1.12
                Case "3"
                    fa1 = 0.69
                    fa2 = 0.86
                Case "4"
                    fa1 = 0.62
                    fa2 = 1.12
                Case Else
                    fa1 = 0.72
                    fa2 = 0.88
            End Select
            Dim emsize1 As Single = zfaktor * gr * emsize

            ' The bitmap exists only to get a Graphics for MeasureString and is disposed right
            ' after; a zero frame size throws here.
            Dim bg As New Bitmap(CInt(PBw), CInt(PBh))
            Dim G1 As Graphics = Graphics.FromImage(bg)
            G1.PageUnit = GraphicsUnit.Pixel
            Dim fontx As New Font("Arial", emsize1, FontStyle.Regular, G1.PageUnit)


            Dim gro As SizeF = G1.MeasureString(textvar, fontx)
            fontx.Dispose()
            G1.Dispose()
            bg.Dispose()

            Dim fsx As Single = 50 * PBh / 768
            Dim breit As Integer = fa1 * gro.Width + fsx
            Dim hoch As Integer = fa2 * gro.Height + fsx
            Dim F1 As Single = 0.01 * (PX - 50) * PBw
            Dim F2 As Single = 0.01 * (PY - 50) * PBh
            Dim x As Integer = F1 - 0.5 * breit + 0.5 * PBw 'links oben
            Dim y As Integer = F2 - 0.5 * hoch + 0.5 * PBh 'links oben
            Return New Rectangle(x, y, breit, hoch)
        Catch ex As Exception
            If deutsch Then
                Kom = "Fehler bei Funktion SPrect" & vbNewLine & ex.Message
            Else
                Kom = "Error by function SPrect" & vbNewLine & ex.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


End Class
