' Prepares the main form at startup and switches its controls between a locked state and an
' editable state. The Load handler sizes the preview and progress bars, reads saved settings from
' the registry into shared fields, and wires shared mouse and drag handlers onto many controls.
' When the form is shown, the welcome dialog runs and the entry choice it leaves in einstieg
' selects the next step. BearbeitenJa and BearbeitenNein set the menu entries and buttons for the
' whole form, and each ends by calling ZusätzeJa or ZusätzeNein for the extras panel. ZusätzeJa
' falls back to ZusätzeNein when the file list is empty.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Partial Friend Class Rahmen
    Inherits System.Windows.Forms.Form

    Private Sub Rahmen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Wird erst nach vollständigem Laden des Formulars aufgerufen.
        Try
            ' Init and CreateMenuFields run before anything below, so the controls and fields they
            ' prepare exist before they are resized and filled.
            Init()
            CreateMenuFields()
            TB.Font = New System.Drawing.Font("Microsoft Sans Serif", ffsize(FormFontIndex + 3), System.Drawing.FontStyle.Regular)
            Top = RANDABSTAND
            Left = RANDABSTAND
            Bild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
            Bild.BackColor = System.Drawing.SystemColors.ButtonFace
            Bild.BorderStyle = System.Windows.Forms.BorderStyle.None
            ' Sets the height to three quarters of the width: a 400 px wide box becomes 300 px
            ' high. This happens before the 3D border is applied.
            Bild.Height = 3 * Bild.Width / 4
            Bild.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            ' BorderWI is the total width taken by the left and right borders, measured only after
            ' Fixed3D is set, because with BorderStyle.None the outer and client widths are equal.
            BorderWI = Bild.Width - Bild.ClientSize.Width
            ' Adding BorderWI to both sides gives the client area back its original width, and its
            ' height too if the top and bottom borders are as thick as the side borders. With a 4
            ' px border total, 400×300 becomes 404×304.
            Bild.Width = Bild.Width + BorderWI
            Bild.Height = Bild.Height + BorderWI
            Bild.zeigcut = False
            ' The client size and the position of Bild are kept in HI, WI, TI and LI once the
            ' final size has been set.
            HI = Bild.ClientRectangle.Height
            WI = Bild.ClientRectangle.Width
            TI = Bild.Top
            LI = Bild.Left
            ' PB1's original height and horizontal centre are captured only while beginn is true.
            ' Later runs reuse those first values instead of the already resized bar, so the bars
            ' do not drift.
            If beginn Then
                beginn = False
                PBH = PB1.Height
                pbxm = PB1.Left + 0.5 * PB1.Width
            End If
            ' Both bars are centred on pbxm with a width fixed by their height: 16:9 when hdtv is
            ' set, otherwise 12:9 (4:3). With PBH = 90 this gives PBW = 160 and PBL = pbxm − 80,
            ' or PBW = 120 and PBL = pbxm − 60.
            If hdtv Then
                PBL = pbxm - (8 * PBH) / 9
                PBW = (16 * PBH) / 9
            Else
                PBL = pbxm - (6 * PBH) / 9
                PBW = (12 * PBH) / 9
            End If
            PB1.Left = PBL
            PB1.Width = PBW
            PB2.Left = PBL
            PB2.Width = PBW
            ' The key is opened writable and stays open until subkey.Close below. Every value has
            ' a default, so a fresh install still loads.
            subkey = rkey.OpenSubKey("Software\Lorvoria", True)
            sprache = CStr(subkey.GetValue("Sprache", "0"))
            deutsch = IIf(sprache = "0", True, False)
            ' Language "0" means German. Any other stored value selects the second language, and
            ' deutsch picks the text of every later message.
            If sprache = "0" Then
                m_Sprache_0.Checked = True
                m_Sprache_1.Checked = False
                deutsch = True
            Else
                m_Sprache_0.Checked = False
                m_Sprache_1.Checked = True
                deutsch = False
            End If
            If deutsch Then Kom = "Logprotokoll " Else Kom = "Log protocol "
            PP(Kom & PROGNAME & " " & PROGVERSION, 0, "")
            PP(Now, 0, "")
            If deutsch Then Kom = "Einlesen der letzten Einstellungen" Else Kom = "Reading of last Settings"
            PP(Kom, 1, "B")
            ' The tree path is lowercased on read. The per-media paths and groups below are kept
            ' exactly as stored.
            TreePathExp = CStr(subkey.GetValue("TreePathExp", "C:\")).ToLower
            TreeGroupExp = CStr(subkey.GetValue("TreeGroupExp", "Drive"))
            TreeTypExp = CStr(subkey.GetValue("TreeTypExp", "N"))
            PathShow = CStr(subkey.GetValue("PathShow", "C:\"))
            PathDBild = CStr(subkey.GetValue("PathDBild", "C:\"))
            PathSound = CStr(subkey.GetValue("PathSound", "C:\"))
            PathAni = CStr(subkey.GetValue("PathAni", "C:\"))
            PathBild = CStr(subkey.GetValue("PathBild", "C:\"))
            PathPan = CStr(subkey.GetValue("PathPan", "C:\"))
            PathDok = CStr(subkey.GetValue("PathDok", "C:\"))
            PathText = CStr(subkey.GetValue("PathText", "C:\"))
            PathVideo = CStr(subkey.GetValue("PathVideo", "C:\"))
            GroupShow = CStr(subkey.GetValue("GroupShow", "Drive"))
            GroupDBild = CStr(subkey.GetValue("GroupDBild", "Drive"))
            GroupSound = CStr(subkey.GetValue("GroupSound", "Drive"))
            GroupAni = CStr(subkey.GetValue("GroupAni", "Drive"))
            GroupBild = CStr(subkey.GetValue("GroupBild", "Drive"))
            GroupPan = CStr(subkey.GetValue("GroupPan", "Drive"))
            GroupDok = CStr(subkey.GetValue("GroupDok", "Drive"))
            GroupText = CStr(subkey.GetValue("GroupText", "Drive"))
            GroupVideo = CStr(subkey.GetValue("GroupVideo", "Drive"))
            CheckFileName = CStr(subkey.GetValue("CheckFileName", "N"))
            Darstellung = CStr(subkey.GetValue("Darstellung", "V"))
            FAPosX = CInt(subkey.GetValue("FAPosX", "50"))
            FAPosY = CInt(subkey.GetValue("FAPosY", "50"))
            FASkal = CInt(subkey.GetValue("FASkal", "100"))
            Dim fc As System.Drawing.Color = System.Drawing.Color.DarkGray
            ' The colour is stored as "R, G, B" text, and the default is built from DarkGray in
            ' the same form. If a part cannot be converted by CShort, an exception jumps to the
            ' Catch, and the rest of the settings are not read.
            varwert = CStr(subkey.GetValue("FAfarbe", (fc.R.ToString & ", " & fc.G.ToString & ", " & fc.B.ToString)))
            Dim r As Short = CShort(Token(varwert, 1, ","))
            Dim g As Short = CShort(Token(varwert, 2, ","))
            Dim b As Short = CShort(Token(varwert, 3, ","))
            FAFarbe = System.Drawing.Color.FromArgb(r, g, b)
            'Textboxbereich
            varwert = "0,122,113|23,76,112|118,91,50|79,98,102|0,92,161|153,29,120|242,174,146"
            FormFontIndex = CInt(subkey.GetValue("Skalierung", "1"))
            FormSkalieren = CStr(subkey.GetValue("SkalierenJ", "j"))
            Darstellung = CStr(subkey.GetValue("Darstellung", "V"))
            LIZVAR = CStr(subkey.GetValue("StudioDS", "L"))
            ' Only "L" and "T" set the limit text, to 125 and 999. Any other value leaves
            ' maxbildanzahl unchanged.
            Select Case LIZVAR
                Case "L"
                    maxbildanzahl.Text = CStr(125)
                Case "T"
                    maxbildanzahl.Text = CStr(999)
            End Select
            LIZWEB = CStr(subkey.GetValue("StudioW", "F"))
            webshow.Text = CStr(IIf(LIZWEB = "T", "Ja", "Nein"))
            ' The saved display mode is honoured only when StudioW is "T". Otherwise the mode is
            ' forced to "V" and OptionD1 is disabled, so it cannot be picked.
            If LIZWEB = "T" Then
                webshow.Text = "Ja"
                If Darstellung = "V" Then OptionD0.Checked = True Else OptionD1.Checked = True
            Else
                webshow.Text = "Nein"
                OptionD0.Checked = True
                OptionD1.Enabled = False
                Darstellung = "V"
            End If
            ExpVar = CStr(subkey.GetValue("ExpVar", "Rollen"))
            SpeedVar = CStr(subkey.GetValue("Speedvar", "S"))
            NoCDRom = CStr(subkey.GetValue("NoCDRom", "J"))
            ThumbSize = CStr(subkey.GetValue("ThumbSize", "2"))
            Zeilensprung = CInt(subkey.GetValue("Zeilensprung", "1"))
            SubNodeSize = CInt(subkey.GetValue("SubNodeSize", "100"))
            subkey.Close()
            Papierkorb.AllowDrop = True
            ' Every P_ field shares one set of mouse handlers, so those handlers must find the
            ' control they act on from the sender. P_Vpos gets no handlers here.
            AddHandler P_Menuline.MouseDown, AddressOf P_MouseDown
            AddHandler P_Menuline.MouseMove, AddressOf P_MouseMove
            AddHandler P_Menuline.MouseUp, AddressOf P_MouseUp
            AddHandler P_Untertitel.MouseDown, AddressOf P_MouseDown
            AddHandler P_Untertitel.MouseMove, AddressOf P_MouseMove
            AddHandler P_Untertitel.MouseUp, AddressOf P_MouseUp

            AddHandler P_Maske.MouseDown, AddressOf P_MouseDown
            AddHandler P_Maske.MouseMove, AddressOf P_MouseMove
            AddHandler P_Maske.MouseUp, AddressOf P_MouseUp

            AddHandler P_Sound.MouseDown, AddressOf P_MouseDown
            AddHandler P_Sound.MouseMove, AddressOf P_MouseMove
            AddHandler P_Sound.MouseUp, AddressOf P_MouseUp
            AddHandler P_Animation.MouseDown, AddressOf P_MouseDown
            AddHandler P_Animation.MouseMove, AddressOf P_MouseMove
            AddHandler P_Animation.MouseUp, AddressOf P_MouseUp

            AddHandler P_ZwTitel.MouseDown, AddressOf P_MouseDown
            AddHandler P_ZwTitel.MouseMove, AddressOf P_MouseMove
            AddHandler P_ZwTitel.MouseUp, AddressOf P_MouseUp
            AddHandler P_TextSpot.MouseDown, AddressOf P_MouseDown
            AddHandler P_TextSpot.MouseMove, AddressOf P_MouseMove
            AddHandler P_TextSpot.MouseUp, AddressOf P_MouseUp
            AddHandler P_Teilbilder.MouseDown, AddressOf P_MouseDown
            AddHandler P_Teilbilder.MouseMove, AddressOf P_MouseMove
            AddHandler P_Teilbilder.MouseUp, AddressOf P_MouseUp
            AddHandler P_Video.MouseDown, AddressOf P_MouseDown
            AddHandler P_Video.MouseMove, AddressOf P_MouseMove
            AddHandler P_Video.MouseUp, AddressOf P_MouseUp

            AddHandler P_Panorama.MouseDown, AddressOf P_MouseDown
            AddHandler P_Panorama.MouseMove, AddressOf P_MouseMove
            AddHandler P_Panorama.MouseUp, AddressOf P_MouseUp

            AddHandler P_Dokument.MouseDown, AddressOf P_MouseDown
            AddHandler P_Dokument.MouseMove, AddressOf P_MouseMove
            AddHandler P_Dokument.MouseUp, AddressOf P_MouseUp

            AddHandler P_Massentext.MouseDown, AddressOf P_MouseDown
            AddHandler P_Massentext.MouseMove, AddressOf P_MouseMove
            AddHandler P_Massentext.MouseUp, AddressOf P_MouseUp

            AddHandler P_Kommentar.MouseDown, AddressOf P_MouseDown
            AddHandler P_Kommentar.MouseMove, AddressOf P_MouseMove
            AddHandler P_Kommentar.MouseUp, AddressOf P_MouseUp

            ' The bin and the file list share one pair of drag handlers. AllowDrop is switched on
            ' here only for Papierkorb.
            AddHandler Papierkorb.DragEnter, AddressOf P_DragEnter
            AddHandler Papierkorb.DragDrop, AddressOf P_DragDrop
            AddHandler Dateien.DragEnter, AddressOf P_DragEnter
            AddHandler Dateien.DragDrop, AddressOf P_DragDrop
            m_Format_0.Checked = False
            m_Format_1.Checked = True
            OptionM1.AutoCheck = False
            OptionM2.AutoCheck = False
            Frame1b.Top = Frame1.Top
            Frame1b.Left = Frame1.Left
            SpracheAnpassen()
            m_DateinamenPrüfen.Checked = CBool(IIf(CheckFileName = "J", True, False))
            ' BearbeitenNein enables the list-import entries through ZusätzeNein, so they are
            ' disabled again right after the call until a show is opened.
            BearbeitenNein()
            m_BildimportLst.Enabled = False
            B_BildimportLst.Enabled = False
            ComboFüllen()
            MyPath = MyUserPath()
            MyName = Environment.UserName
            ' RZ starts in form client coordinates: to the right of Zusätze, 280 px wide, and
            ' moved down by the tab header height (Register height minus page height).
            ' RectangleToScreen then turns it into screen coordinates.
            RZ = New System.Drawing.Rectangle(Register.Left + Zusätze.Right, _
            Register.Top + Zusätze.Top + (Register.Height - _Register_TabPage0.Height), 280, Zusätze.Height)

            RZ = RectangleToScreen(RZ)
            Zeichenbreiten()
            hilfecode = curhelp
            Me.Text = "LORVORIA - " & PathShow
            If deutsch Then Kom = "Programm geladen" Else Kom = "Program loaded"
            PP(Kom, 0, "G")
            ' ladenok is set only when every step above has succeeded. After an exception it keeps
            ' its earlier value, and the error is shown in a message box.
            ladenok = True
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden der Form" & vbCrLf & ex.Message _
                Else Kom = "Error by form load" & vbCrLf & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, _
              MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Sets all 125 entries of arrc, indices 0 to 124, to "30" and then overwrites selected indices
    ''' with other values. Indices that are not listed, such as 37, 43, 45, 94, 96, 123 and 124,
    ''' keep "30".
    ''' </summary>
    Private Sub Zeichenbreiten()
        For i = 0 To 124
            arrc(i) = "30"
        Next
        arrc(32) = "23" : arrc(33) = "25" : arrc(34) = "28" : arrc(35) = "42" : arrc(36) = "37"
        arrc(39) = "17" : arrc(40) = "28" : arrc(41) = "28" : arrc(42) = "40" : arrc(44) = "23"
        arrc(46) = "23" : arrc(47) = "23" : arrc(48) = "42"
        arrc(49) = "28" : arrc(50) = "37" : arrc(51) = "36" : arrc(52) = "40" : arrc(53) = "36"
        arrc(54) = "40" : arrc(55) = "33" : arrc(56) = "37" : arrc(57) = "40" : arrc(58) = "23"
        arrc(64) = "68"
        arrc(65) = "42" : arrc(66) = "45" : arrc(67) = "39" : arrc(68) = "44" : arrc(69) = "39"
        arrc(70) = "34" : arrc(71) = "44" : arrc(72) = "45" : arrc(73) = "26" : arrc(74) = "33"
        arrc(75) = "42" : arrc(76) = "33" : arrc(77) = "55"
        arrc(78) = "47" : arrc(79) = "45" : arrc(80) = "37" : arrc(81) = "45" : arrc(82) = "45"
        arrc(83) = "37" : arrc(84) = "33" : arrc(85) = "45" : arrc(86) = "39" : arrc(87) = "58"
        arrc(88) = "39" : arrc(89) = "37" : arrc(90) = "39" : arrc(91) = "26" : arrc(92) = "23"
        arrc(93) = "26"
        arrc(95) = "42" : arrc(97) = "29" : arrc(98) = "33" : arrc(99) = "29" : arrc(100) = "33"
        arrc(101) = "31" : arrc(102) = "25" : arrc(103) = "33" : arrc(104) = "33" : arrc(105) = "22"
        arrc(106) = "22" : arrc(107) = "31"
        arrc(108) = "22" : arrc(109) = "47" : arrc(110) = "33" : arrc(111) = "31" : arrc(112) = "33"
        arrc(113) = "33" : arrc(114) = "25" : arrc(115) = "28" : arrc(116) = "25" : arrc(117) = "33"
        arrc(118) = "26" : arrc(119) = "39"
        arrc(120) = "29" : arrc(121) = "28" : arrc(122) = "28"
    End Sub
    ''' <summary>
    ''' Runs after Load once the form is visible. The log window opens first, then the modal welcome
    ''' dialog, and focus comes back to this form when the dialog closes.
    ''' </summary>
    Private Sub Rahmen_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            Protokoll.Show()
            WillkommenDg()
            Me.Focus()
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Aktivieren der Form" & vbCrLf & ex.Message _
                Else Kom = "Error by form activate" & vbCrLf & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, _
           MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Resets to the first tab in locked state before the dialog opens. After ShowDialog returns,
    ''' einstieg chooses sample, existing, current or new show, and any other value leaves the form
    ''' locked.
    ''' </summary>
    Private Sub WillkommenDg()
        Register.SelectedIndex = 0
        ' The import entries are disabled after BearbeitenNein because it re-enables them through
        ' ZusätzeNein.
        BearbeitenNein()
        m_BildimportLst.Enabled = False
        B_BildimportLst.Enabled = False
        IsDemo = False
        Willkommen.ShowDialog()
        Select Case einstieg
            Case "D"
                BeispielWählen()
            Case "B"
                WählenBildShow()
            Case "A"
                AktuelleBildshow()
            Case "N"
                NeueBildShow()
        End Select
    End Sub
    Private Sub BearbeitenJa()
        Register.Enabled = True
        m_Speichern.Enabled = True
        m_KopieAkt.Enabled = True
        m_KopieErzeugen.Enabled = True
        m_TestenB.Enabled = True
        m_Testen.Enabled = True
        m_Zusammenstellung.Enabled = True
        m_Parameter.Enabled = True
        m_Gliederung.Enabled = True
        Dateien.BackColor = System.Drawing.SystemColors.Info
        Dateien.Enabled = True
        BildNr.BackColor = System.Drawing.Color.White
        BildNr.ReadOnly = False
        Speichern.Enabled = True
        TestenB.Enabled = True
        Testen.Enabled = True
        OptionD0.Enabled = True
        ' OptionD1 is disabled in HDTV mode, and also when StudioW is "F". In any other case it
        ' keeps its earlier Enabled state, which may still be False from the Load handler or
        ' BearbeitenNein.
        If hdtv Then
            OptionD1.Enabled = False
        Else
            If LIZWEB = "F" Then
                OptionD1.Enabled = False
            End If
        End If
        ZusätzeJa()
    End Sub
    Private Sub ZusätzeJa()
        m_BildimportLst.Enabled = True
        B_BildimportLst.Enabled = True
        ' The extra controls are unlocked only when the file list has entries. With an empty list
        ' the whole panel is locked through ZusätzeNein.
        If Dateien.Items.Count > 0 Then
            m_Verschieben.Enabled = True
            m_Löschen.Enabled = True
            m_Drehen.Enabled = True
            Verschieben.Enabled = True
            Löschen.Enabled = True
            Drehen.Enabled = True
            Zusätze.Enabled = True
            Label01.Enabled = True
            P_Menuline.BackColor = System.Drawing.Color.White
            P_Menuline.ReadOnly = False
            Label03.Enabled = True
            P_Vpos.BackColor = System.Drawing.Color.White
            P_Vpos.ReadOnly = False
            Label02.Enabled = True
            P_Untertitel.BackColor = System.Drawing.Color.White
            P_Untertitel.ReadOnly = False
            B_Einblenden.Enabled = True
            B_Sound.Enabled = True
            B_Animation.Enabled = True
            B_Teilbilder.Enabled = True
            B_Panorama.Enabled = True
            B_Dokument.Enabled = True
            B_Massentext.Enabled = True
            B_ZwTitel.Enabled = True
            B_Textspot.Enabled = True
            B_Kommentar.Enabled = True
            B_Video.Enabled = True
            ' The six media extras exclude each other. As soon as one has text, the buttons of the
            ' empty ones are disabled. For example, if only P_Video has text, B_Video is the only
            ' one of the six that stays enabled.
            Dim v As Boolean = False
            If P_Animation.Text <> "" Then v = True
            If P_Teilbilder.Text <> "" Then v = True
            If P_Panorama.Text <> "" Then v = True
            If P_Dokument.Text <> "" Then v = True
            If P_Massentext.Text <> "" Then v = True
            If P_Video.Text <> "" Then v = True
            If v Then
                If P_Animation.Text = "" Then B_Animation.Enabled = False
                If P_Teilbilder.Text = "" Then B_Teilbilder.Enabled = False
                If P_Panorama.Text = "" Then B_Panorama.Enabled = False
                If P_Dokument.Text = "" Then B_Dokument.Enabled = False
                If P_Massentext.Text = "" Then B_Massentext.Enabled = False
                If P_Video.Text = "" Then B_Video.Enabled = False
            End If
            ' The same exclusion applies within the pair of intertitle and text spot. Sound,
            ' fade-in and comment are not part of either group.
            v = False
            If P_ZwTitel.Text <> "" Then v = True
            If P_TextSpot.Text <> "" Then v = True
            If v Then
                If P_ZwTitel.Text = "" Then B_ZwTitel.Enabled = False
                If P_TextSpot.Text = "" Then B_Textspot.Enabled = False
            End If
            Papierkorb.Visible = True
        Else
            ZusätzeNein()
        End If
    End Sub
    Public Sub BearbeitenNein()
        Register.Enabled = False
        m_Verschieben.Enabled = False
        m_Löschen.Enabled = False
        m_Drehen.Enabled = False
        m_Speichern.Enabled = False
        m_KopieAkt.Enabled = False
        m_KopieErzeugen.Enabled = False
        m_TestenB.Enabled = False
        m_Testen.Enabled = False
        m_Zusammenstellung.Enabled = False
        m_Parameter.Enabled = False
        m_Gliederung.Enabled = False
        Dateien.BackColor = System.Drawing.SystemColors.Control
        Dateien.Enabled = False
        Verschieben.Enabled = False
        Löschen.Enabled = False
        Drehen.Enabled = False
        BildNr.BackColor = System.Drawing.SystemColors.Control
        BildNr.ReadOnly = True
        Speichern.Enabled = False
        TestenB.Enabled = False
        Testen.Enabled = False
        OptionD0.Enabled = False
        OptionD1.Enabled = False
        ' Darstellung is read again from the registry each time, so the radio buttons show the
        ' saved mode rather than an unsaved change. Values other than "V" and "I" leave both
        ' buttons as they were.
        subkey = rkey.OpenSubKey("Software\Lorvoria", True)
        Darstellung = CStr(subkey.GetValue("Darstellung", "V"))
        subkey.Close()
        Select Case Darstellung
            Case "V"
                OptionD0.Checked = True
            Case "I"
                OptionD1.Checked = True
        End Select
        ZusätzeNein()
    End Sub
    Private Sub ZusätzeNein()
        ' The list-import entries are enabled even in this locked state. Only the file-dependent
        ' actions and the extras panel are switched off.
        m_BildimportLst.Enabled = True
        B_BildimportLst.Enabled = True
        m_Verschieben.Enabled = False
        m_Löschen.Enabled = False
        m_Drehen.Enabled = False
        Verschieben.Enabled = False
        Löschen.Enabled = False
        Drehen.Enabled = False
        Zusätze.Enabled = False
        Label01.Enabled = False
        P_Menuline.BackColor = System.Drawing.SystemColors.Control
        P_Menuline.ReadOnly = True
        Label03.Enabled = False
        P_Vpos.BackColor = System.Drawing.SystemColors.Control
        P_Vpos.ReadOnly = True
        Label02.Enabled = False
        P_Untertitel.BackColor = System.Drawing.SystemColors.Control
        P_Untertitel.ReadOnly = True
        B_Einblenden.Enabled = False
        B_Sound.Enabled = False
        B_Animation.Enabled = False
        B_Teilbilder.Enabled = False
        B_Panorama.Enabled = False
        B_Dokument.Enabled = False
        B_Massentext.Enabled = False
        B_ZwTitel.Enabled = False
        B_Textspot.Enabled = False
        B_Kommentar.Enabled = False
        B_Video.Enabled = False
        ' The bin is hidden together with the extras, so drops onto it are only possible while
        ' files can be edited.
        Papierkorb.Visible = False
    End Sub

End Class
