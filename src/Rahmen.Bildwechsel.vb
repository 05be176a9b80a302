' Localises the editor window between German and English and keeps its preview picture boxes in
' step with the selected picture and the title and menu position settings. SpracheAnpassen reads
' the language from the registry and sets the shared deutsch flag. ComboFüllen, MenüGeeignet and
' the error text in Bildwechsel all read that flag, so the language must be set before they run.
' Each selection change in Dateien runs Bildwechsel, which loads the picture file into a private
' copy, refreshes the preview and moves the import and explorer windows to the same one-based
' picture number. Dragging the rectangle in PB1 or PB2 writes its centre as 0–100 percentages into
' PosX/PosY. The shared mousechanged flag stops that write from redrawing the rectangle, while
' typed values redraw it through TIrect or MNrect. Every redraw waits until ladenok is set.
Partial Friend Class Rahmen
    Inherits Form

    ''' <summary>
    ''' Sets every menu, tab, label, button and tooltip caption for the chosen language in three
    ''' blocks: menu strip, tab 0, tab 1 and tab 2. It also stores in zusätzek the base caption that
    ''' Bildwechsel later extends with the picture name. Both branches of each block must set the
    ''' same controls, or a control keeps its text from the other language after a switch.
    ''' </summary>
    Private Sub SpracheAnpassen()

        ' OpenSubKey returns Nothing when the key does not exist, so Software\Lorvoria must
        ' already exist under rkey before this runs.
        subkey = rkey.OpenSubKey("Software\Lorvoria", True)
        ' When the value is missing, GetValue returns the default "0", so a fresh setup starts in
        ' German.
        sprache = subkey.GetValue("Sprache", "0")
        ' The key is closed at once because sprache already holds the value, and nothing else here
        ' reads from the registry.
        subkey.Close()
        ' Only the exact string "0" selects German; any other stored value, for example "1", gives
        ' English. deutsch is shared state that other methods of this class read later.
        deutsch = IIf(sprache = "0", True, False)

        '--------- MenüStrip deutsch/englisch -------------------

        If deutsch Then
            ' An ampersand marks the letter shown underlined as the Alt access key. m_ZusätzeCopy
            ' has none in either language, so it has no keyboard shortcut.
            m_Datei.Text = "&Datei"
            m_AndereShow.Text = "&Andere Show (Willkommen)"
            m_NeueBildShow.Text = "&Neue Bildshow"
            m_WählenBildShow.Text = "&Bildshow wählen"
            m_AktuelleBildShow.Text = "&Aktuelle Bildshow"
            m_BeispielWählen.Text = "Beispiel &wählen"
            m_KopieAkt.Text = "Kopiere &und aktiviere Bildshow"
            m_KopieErzeugen.Text = "&Kopiere Bildshow"
            m_BildshowLöschen.Text = "&Lösche Bildshow"
            m_Speichern.Text = "&Zustand zwischensichern"
            m_TestenB.Text = "Bild &testen"
            m_Testen.Text = "&Präsentation testen"
            m_Beenden.Text = "B&eenden"
            m_Bearbeiten.Text = "&Bearbeiten"
            m_BildimportLst.Text = "Bildimport aus &Liste"
            m_BildimportExp.Text = "Bildimport aus &Explorer"
            m_BildimportKomplett.Text = "Bildimport &komplett aus anderer Show"
            m_Verschieben.Text = "&Verschieben hinter Bild"
            m_Löschen.Text = "Bilder &löschen"
            m_Drehen.Text = "Bild &drehen"
            m_Zusammenstellung.Text = "&Zusammenstellung bearbeiten"
            m_Parameter.Text = "Globale &Parameter"
            m_Gliederung.Text = "&Gliederungsmenü"
            m_Extras.Text = "E&xtras"
            m_Sprache_0.Text = "&Deutsch"
            m_Sprache_1.Text = "&Englisch"
            m_Format_0.Text = "4 zu 3 (XG&A)"
            m_Format_1.Text = "16 zu 9 (HD&TV)"
            m_DateinamenPrüfen.Text = "Dateinamen &prüfen ein/aus"
            m_DateinamenNachträglichPrüfen.Text = "Dateinamen &nachträglich prüfen"
            m_Bildsprungliste.Text = "&Bildauswahl-Liste"
            m_Lizenz.Text = "&Lizenz"
            m_Hilfe.Text = "&Hilfe"
            m_FotoAnpassen.Text = "Fo&to an 16 : 9 anpassen"
            m_ZusätzeCopy.Text = "Kopiere Zusätze"
        Else
            m_Datei.Text = "&File"
            m_AndereShow.Text = "&Other picture show (Welcome)"
            m_NeueBildShow.Text = "&New picture show"
            m_WählenBildShow.Text = "&Select picture show"
            m_AktuelleBildShow.Text = "&Current picture show"
            m_BeispielWählen.Text = "&Example picture show"
            m_KopieAkt.Text = "Copy &and activate picture show"
            m_KopieErzeugen.Text = "Cop&y picture show"
            m_BildshowLöschen.Text = "&Delete picture show"
            m_Speichern.Text = "Save in &between"
            m_TestenB.Text = "&Test of picture"
            m_Testen.Text = "Test of &presentation"
            m_Beenden.Text = "E&xit"
            m_Bearbeiten.Text = "&Edit"
            m_BildimportLst.Text = "Picture import from &list"
            m_BildimportExp.Text = "Picture import from &explorer"
            m_BildimportKomplett.Text = "&Picture import completely from different show"
            m_Verschieben.Text = "&Shift behind picture"
            m_Löschen.Text = "&Clear pictures"
            m_Drehen.Text = "&Rotate picture"
            m_Zusammenstellung.Text = "&Work with collection"
            m_Parameter.Text = "&Global parameters"
            m_Gliederung.Text = "&Menu for structuring"
            m_Extras.Text = "E&xtras"
            m_Sprache_0.Text = "&German"
            m_Sprache_1.Text = "&English"
            m_Format_0.Text = "4 to 3 (XG&A)"
            m_Format_1.Text = "16 to 9 (HD&TV)"
            m_DateinamenPrüfen.Text = "Examine &file names on / off"
            m_DateinamenNachträglichPrüfen.Text = "Additional examination of file &names"
            m_Bildsprungliste.Text = "Picture &selection list"
            m_Lizenz.Text = "&Licence"
            m_Hilfe.Text = "&Help"
            m_FotoAnpassen.Text = "Picture &adapt to 16 : 9"
            m_ZusätzeCopy.Text = "Copy additions"
        End If

        ' --------- Register "Zusammenstellung bearbeiten" -------------------

        If deutsch Then
            ' TabPages are addressed by position (0, 1, 2), so reordering the tabs in the designer
            ' moves these captions onto other pages.
            Register.TabPages(0).Text = "Zusammenstellung bearbeiten"
            B_BildimportLst.Text = "Bildimport (Liste)"
            B_BildimportExp.Text = "Bildimport (Explorer)"
            Verschieben.Text = "Verschieben hinter Bild"
            Löschen.Text = "Bilder Löschen"
            Drehen.Text = "Bilder Drehen"
            Zusätze.Text = "Zusätze zum Bild "
            Label01.Text = "Menüzeile"
            Label02.Text = "Untertitel"
            Label03.Text = "Y-Position"
            Label04.Text = "Durch Anklicken Anzeige im Vollbildmodus"
            B_Einblenden.Text = "Einblenden"
            B_Sound.Text = "Sound"
            B_Animation.Text = "Animation"
            B_Teilbilder.Text = "Teilbilder"
            B_Panorama.Text = "Panorama"
            B_Dokument.Text = "Dokument"
            B_Massentext.Text = "Massentext"
            B_Video.Text = "Video"
            B_ZwTitel.Text = "Zwischentitel"
            B_Textspot.Text = "Textspot"
            B_Kommentar.Text = "Kommentar"
            Frame1.Text = "Bildfolge"
            ToolTip1.SetToolTip(Papierkorb, "Zum Löschen Anzeigefeld über Papierkorb ziehen")
            ' vbCrLf breaks the tooltip into two lines; the second line explains the special
            ' target value 0.
            ToolTip1.SetToolTip(Verschieben, "Einzelbilder oder Gruppen verschieben. " + vbCrLf + "Bei 0 wird an den Anfang verschoben.")
            ToolTip1.SetToolTip(Löschen, "Einzelbilder oder Gruppen löschen. " + vbCrLf + "Nachfolgende Bilder werden herangerückt.")
            ToolTip1.SetToolTip(Drehen, "Falsch ausgerichtete Einzelbilder aufrichten")
            ' The underscores continue one statement over several source lines; the parts are
            ' joined with + into a single paragraph.
            Hinweis.Text = "Mit '... Bild testen' und 'Präsentation starten' wird die Präsentation life aufgerufen." _
                + " Darin kann mit 'Bild auf' und 'Bild ab' beliebig geblättert werden." _
                + " Weitere Bedienfunktionen können mit der Taste 'H' angezeigt werden." _
                + " Die Rückkehr zum Entwurf erfolgt mit der Tastenkombination Shift + Ende."
            Speichern.Text = "Zustand zwischensichern"
            TestenB.Text = "Ausgewähltes Bild testen"
            Testen.Text = "Präsentation starten"
            OptionD0.Text = "Vollbilddarstellung"
            OptionD1.Text = "Internetbrowser"
            ' The caption just assigned, including its trailing space, is kept so that Bildwechsel
            ' can append the picture name, for example "Zusätze zum Bild " followed by
            ' Bildname(bnr).
            zusätzek = Zusätze.Text
            ' Only TB1TextDE is assigned here and only TB1TextEN in the other branch, so the text
            ' for the language not chosen keeps whatever value it already held.
            TB1TextDE = "Jedes Bild kann mit verschiedenen Zusätzen versehen werden. Manche Arten von Zusätzen schließen sich" _
                + " gegenseitig aus. Für die Vorbeitung von Sounds, Videos, Animationen u.a. sind geeignete Tools" _
                + " zum Schneiden und zum Entwurf zu nutzen. Detaillierte Informationen in der Hilfe für die Zusätze."

        Else
            Register.TabPages(0).Text = "Work with collection"
            B_BildimportLst.Text = "Picture import (list)"
            B_BildimportExp.Text = "Picture import (expl.)"
            Verschieben.Text = "Shift behind picture"
            Löschen.Text = "Clear pictures"
            Drehen.Text = "Rotate pictures"
            Zusätze.Text = "Additions to the picture "
            Label01.Text = "Menuline"
            Label02.Text = "Subtitle"
            Label03.Text = "Y-position"
            Label04.Text = "By click full screen mode"
            B_Einblenden.Text = "Cross Fading"
            B_Sound.Text = "Sound"
            B_Animation.Text = "Animation"
            B_Teilbilder.Text = "Charts"
            B_Panorama.Text = "Panorama"
            B_Dokument.Text = "Document"
            B_Massentext.Text = "Large text"
            B_Video.Text = "Video"
            B_ZwTitel.Text = "Subheading"
            B_Textspot.Text = "Text spot"
            B_Kommentar.Text = "Comment"
            Frame1.Text = "Picture sequence"
            ToolTip1.SetToolTip(Papierkorb, "For deleting drag the notification over the trash")
            ToolTip1.SetToolTip(Verschieben, "Shifting of single pictures or groups. " + vbCrLf + "By 0 shifting to the top.")
            ToolTip1.SetToolTip(Löschen, "Clearing of single pictures or groups. " + vbCrLf + "The follow pictures are approached.")
            ToolTip1.SetToolTip(Drehen, "Properly align misaligned pictures")
            Hinweis.Text = "With 'Test selected picture' and 'Start of presentation' the presentation" _
                + " in the current state is called. Paging is freely possible with 'Page Up' and" _
                + " 'Page Down'. Other operations can be displayed using the key 'H'. Return to" _
                + " the design occurs with the key combination 'Shift' + 'End'."
            Speichern.Text = "Save in between"
            TestenB.Text = "Test selected picture"
            Testen.Text = "Start of presentation"
            OptionD0.Text = "Full screen mode"
            OptionD1.Text = "Internet browser"
            zusätzek = Zusätze.Text
            ' The English text ends with a colon where the German ends with a full stop; code that
            ' appends to either sees that difference.
            TB1TextEN = "Each picture can be equipped with different additions, like sounds or" _
                + " animations. Some types of additions are mutually exclusive. For the preparation" _
                + " of sounds, videos, animations and others are to use appropriate tools for cutting" _
                + " and design. Detailed information in the help for the additions:"
        End If

        '--------- Register "Globale Parameter" -------------------

        If deutsch Then
            ' Captions for the second tab page, the global show parameters; the label numbers 11
            ' to 27 follow the order of the controls on that page.
            Register.TabPages(1).Text = "Globale Parameter"
            CheckStartbild.Text = "Startbild anzeigen"
            CheckTitel.Text = "Titel anzeigen"
            Label11.Text = "Variante"
            Label12.Text = "Variante"
            Label13.Text = "Titelgröße"
            Label14.Text = "Zeile 1"
            Label15.Text = "Zeile 2"
            Label16.Text = "Zeile 3"
            Label17.Text = "Bildschirmposition"
            Titelfarbe.Text = "Schriftfarbe"
            CheckMenu.Text = "Menü anzeigen"
            OptionM1.Text = "Eine Spalte"
            OptionM2.Text = "Zwei Spalten"
            Label18.Text = "Gestaltung"
            Label19.Text = "Schriftart"
            Schriftfarbe.Text = "Schriftfarbe"
            Label20.Text = "Bildschirmposition"
            CheckUtitel.Text = "Untertitel anzeigen"
            Label21.Text = "Variante"
            Label22.Text = "Schriftart"
            OptionU.Text = "Untertitel unten"
            OptionO.Text = "Untertitel oben"
            CheckModus.Text = "Automatisch abspielen"
            CheckEndlos.Text = "Zyklisch abspielen"
            CheckEndAni.Text = "Endanimation anzeigen"
            Label23.Text = "Variante"
            Label24.Text = "Automatikschaltzeit"
            Label25.Text = "Gesamtbildzahl"
            Label26.Text = "Maximale Bildanzahl"
            Label27.Text = "Internet-Diaschau"
            Freischalten.Text = "Lizenz erweitern"
        Else
            Register.TabPages(1).Text = "Global parameters"
            CheckStartbild.Text = "Show start picture"
            CheckTitel.Text = "Display title"
            Label11.Text = "Variant"
            Label12.Text = "Variant"
            Label13.Text = "Titel size"
            Label14.Text = "Line 1"
            Label15.Text = "Line 2"
            Label16.Text = "Line 3"
            Label17.Text = "Screen position"
            Titelfarbe.Text = "Text color"
            CheckMenu.Text = "Show menu"
            OptionM1.Text = "One column"
            OptionM2.Text = "Two columns"
            Label18.Text = "Design"
            Label19.Text = "Font"
            Schriftfarbe.Text = "Text color"
            Label20.Text = "Screen position"
            CheckUtitel.Text = "Show subtitles"
            Label21.Text = "Variant"
            Label22.Text = "Font"
            OptionU.Text = "Subtitles bottom"
            OptionO.Text = "Subtitles top"
            CheckModus.Text = "Automatic play back"
            CheckEndlos.Text = "Cyclic play back"
            CheckEndAni.Text = "Show end animation"
            Label23.Text = "Variant"
            Label24.Text = "Automatic interval"
            Label25.Text = "Number of pictures"
            Label26.Text = "Max. number of pictures"
            Label27.Text = "Internet slide show"
            Freischalten.Text = "Expand licence"
        End If

        '--------- Register "Anordnung Menüzeilen" -------------------

        If deutsch Then
            ' Third tab page; Label32/Label334 and Label31/Label33 are two text and target-picture
            ' header pairs with identical captions.
            Register.TabPages(2).Text = "Anordnung Menüzeilen"
            Label32.Text = "Text"
            Label31.Text = "Zielbild"
            Label334.Text = "Text"
            Label33.Text = "Zielbild"
            Anordnen.Text = "Automatisch anordnen"
            MenuA1.Text = "Individuell"
            MenuA2.Text = "Bedienhilfe"
            MenuA3.Text = "Automatik"
            MenuA4.Text = "Information"
            Hinweis3.Text = "Zum manuellen Anordnen Zeilen mit der Maus anfassen und ziehen"
        Else
            Register.TabPages(2).Text = "Arrangement of menu lines"
            Label32.Text = "Caption"
            Label31.Text = "Picture"
            Label334.Text = "Caption"
            Label33.Text = "Picture"
            Anordnen.Text = "Arrange automatically"
            MenuA1.Text = "Individual"
            MenuA2.Text = "Handling"
            MenuA3.Text = "Automatic"
            MenuA4.Text = "Information"
            Hinweis3.Text = "Manual arranging of lines by drag and drop"
        End If

    End Sub

    ''' <summary>
    ''' Refills seven combo boxes with numbered variant names in the current language. For all of
    ''' them except startbildvar, the current choice survives a language switch through its leading
    ''' number. Example: titelvar showing "3 Eingedrehte Buchstaben mit Schatten" gives teile(0) =
    ''' "3" and P = 2, and after the refill index 2 selects "3 Turned in letters with shaddow". An
    ''' empty Text selects the first entry.
    ''' </summary>
    Public Sub ComboFüllen()
        Dim P As Integer
        ' startbildvar does not keep its previous choice; it is always reset to its first entry
        ' below.
        startbildvar.Items.Clear()
        If deutsch Then
            startbildvar.Items.Add("1 Helle unregelmäßige Rechtecke")
            startbildvar.Items.Add("2 Grau mit farbigen Trennstreifen")
            startbildvar.Items.Add("3 Vorhang auf")
            startbildvar.Items.Add("4 Statische weinrote Ornamente")
        Else
            startbildvar.Items.Add("1 Bright irregular rectangles")
            startbildvar.Items.Add("2 Grey with colored medians")
            startbildvar.Items.Add("3 Curtain open")
            startbildvar.Items.Add("4 Static ruby colored ornaments")
        End If
        startbildvar.SelectedIndex = 0
        '----------------------------------------------------
        If Not titelvar.Text = "" Then
            ' The number before the first space identifies the variant in both languages, so it is
            ' the only part of the text that is used.
            Dim teile() As String = titelvar.Text.Split(" ")
            ' Entries are numbered from 1 while SelectedIndex counts from 0, hence the minus one.
            ' CInt raises an exception if the text does not start with a number.
            P = CInt(teile(0)) - 1
        Else
            P = 0
        End If
        ' Text is read before Clear because clearing the items removes the selected entry the text
        ' came from.
        titelvar.Items.Clear()
        If deutsch Then
            titelvar.Items.Add("1 Großflächig einfliegende Buchstaben")
            titelvar.Items.Add("2 Nach rechts ausgefranste Einblendung")
            titelvar.Items.Add("3 Eingedrehte Buchstaben mit Schatten")
            titelvar.Items.Add("4 Gekreuzt einfliegende Buchstaben")
        Else
            titelvar.Items.Add("1 Large area penetrating letters")
            titelvar.Items.Add("2 To right frayed masking")
            titelvar.Items.Add("3 Turned in letters with shaddow")
            titelvar.Items.Add("4 Cross flying letters")
        End If
        ' The number read earlier must lie between 1 and the new item count, four here. Otherwise
        ' assigning SelectedIndex raises ArgumentOutOfRangeException.
        titelvar.SelectedIndex = P
        '--------------------------------------------------------
        If Not titelgrößevar.Text = "" Then
            Dim teile() As String = titelgrößevar.Text.Split(" ")
            P = CInt(teile(0)) - 1
        Else
            P = 0
        End If
        titelgrößevar.Items.Clear()
        If deutsch Then
            titelgrößevar.Items.Add("1 Groß")
            titelgrößevar.Items.Add("2 Mittel")
            titelgrößevar.Items.Add("3 Klein")
        Else
            titelgrößevar.Items.Add("1 Big")
            titelgrößevar.Items.Add("2 Medium scale")
            titelgrößevar.Items.Add("3 Small")
        End If
        titelgrößevar.SelectedIndex = P
        '----------------------------------------------------
        If Not utitelvar.Text = "" Then
            Dim teile() As String = utitelvar.Text.Split(" ")
            P = CInt(teile(0)) - 1
        Else
            P = 0
        End If
        utitelvar.Items.Clear()
        If deutsch Then
            utitelvar.Items.Add("1 Gelbes transparentes Rechteck")
            utitelvar.Items.Add("2 Gelb in Ornamentform")
            utitelvar.Items.Add("3 Dunkel mit heller Schrift")
            utitelvar.Items.Add("4 Hell mit dunkler Schrift")
        Else
            utitelvar.Items.Add("1 Yellow transparent rectangle")
            utitelvar.Items.Add("2 Yellow in ornamental kind")
            utitelvar.Items.Add("3 Dark with bright letters")
            utitelvar.Items.Add("4 Bright with dark letters")
        End If
        utitelvar.SelectedIndex = P
        '----------------------------------------------------
        If Not utitelfontvar.Text = "" Then
            Dim teile() As String = utitelfontvar.Text.Split(" ")
            P = CInt(teile(0)) - 1
        Else
            P = 0
        End If
        utitelfontvar.Items.Clear()
        If deutsch Then
            utitelfontvar.Items.Add("1 Zierschrift")
            utitelfontvar.Items.Add("2 Dekorative Schrift")
            utitelfontvar.Items.Add("3 Normale Schrift")
            utitelfontvar.Items.Add("4 Handschrift")
        Else
            utitelfontvar.Items.Add("1 Fancy type")
            utitelfontvar.Items.Add("2 Decorative font")
            utitelfontvar.Items.Add("3 Normal font")
            utitelfontvar.Items.Add("4 Hand writing")
        End If
        utitelfontvar.SelectedIndex = P
        '-------------------------------------------------------
        If Not endanivar.Text = "" Then
            Dim teile() As String = endanivar.Text.Split(" ")
            P = CInt(teile(0)) - 1
        Else
            P = 0
        End If
        endanivar.Items.Clear()
        If deutsch Then
            endanivar.Items.Add("1 Eingedrehte Buchstaben ENDE")
            endanivar.Items.Add("2 Nach rechts ausgefranst ENDE")
            endanivar.Items.Add("3 Vorhang zu")
            endanivar.Items.Add("4 Gekreuzt einfliegend ENDE")
            ' endanivar has five entries, so stored numbers 1 to 5 are valid for it, one more than
            ' the title and subtitle lists.
            endanivar.Items.Add("5 Werbespot LORVORIA")
        Else
            endanivar.Items.Add("1 Turned in letters END")
            endanivar.Items.Add("2 To right frayed END")
            endanivar.Items.Add("3 Curtain close")
            endanivar.Items.Add("4 Crossing flying ENDE")
            endanivar.Items.Add("5 Advertising spot LORVORIA")
        End If
        endanivar.SelectedIndex = P
        '-------------------------------------------------------
        If Not menufontvar.Text = "" Then
            Dim teile() As String = menufontvar.Text.Split(" ")
            P = CInt(teile(0)) - 1
        Else
            P = 0
        End If
        menufontvar.Items.Clear()
        If deutsch Then
            menufontvar.Items.Add("1 Zierschrift")
            menufontvar.Items.Add("2 Dekorative Schrift")
            menufontvar.Items.Add("3 Normale Schrift")
            menufontvar.Items.Add("4 Handschrift")
            ' menufontvar has a fifth font that utitelfontvar lacks, so the same number can be
            ' valid here and out of range there.
            menufontvar.Items.Add("5 Breite Schrift")
        Else
            menufontvar.Items.Add("1 Fancy type")
            menufontvar.Items.Add("2 Decorative font")
            menufontvar.Items.Add("3 Normal font")
            menufontvar.Items.Add("4 Hand writing")
            menufontvar.Items.Add("5 Large font")
        End If
        menufontvar.SelectedIndex = P
        '-------------------------------------------------------
        If Not menuskinvar.Text = "" Then
            Dim teile() As String = menuskinvar.Text.Split(" ")
            P = CInt(teile(0)) - 1
        Else
            P = 0
        End If
        menuskinvar.Items.Clear()
        If deutsch Then
            menuskinvar.Items.Add("1 Dreidimensional")
            menuskinvar.Items.Add("2 Formal")
            menuskinvar.Items.Add("3 Dekorativ")
            menuskinvar.Items.Add("4 Modern")
        Else
            menuskinvar.Items.Add("1 Three dimensional")
            menuskinvar.Items.Add("2 Formal")
            menuskinvar.Items.Add("3 Decorative")
            menuskinvar.Items.Add("4 Modern")
        End If
        menuskinvar.SelectedIndex = P
        '-------------------------------------------------------
    End Sub

    '-------------------------------- PB1/2-Breite aendern wg. 4zu3 / 16zu9 --------------------------------

    Private Sub PB12Umschalten()
        ' On the first call, PB1's height and horizontal centre are captured once. Every later
        ' call computes from these fixed values, so switching formats back and forth does not
        ' change the size. The height never changes; only the width and left edge do.
        If beginn Then
            beginn = False
            PBH = PB1.Height
            pbxm = PB1.Left + 0.5 * PB1.Width
        End If

        If hdtv Then
            ' Width is 16/9 of the height and the left edge is half the width left of the centre.
            ' Example: PBH = 270 and pbxm = 400 give PBW = 480 and PBL = 160.
            PBL = pbxm - 8 * PBH / 9
            PBW = 16 * PBH / 9
        Else
            ' Width is 12/9, which is 4/3, of the height. With PBH = 270 and pbxm = 400, this
            ' gives PBW = 360 and PBL = 220, so the centre stays at 400.
            PBL = pbxm - 6 * PBH / 9
            PBW = 12 * PBH / 9
        End If
        PB1.Left = PBL
        PB1.Width = PBW
        ' PB2 takes PB1's left edge and width, so both previews always share the same geometry and
        ' PB2's own original position is not used.
        PB2.Left = PBL
        PB2.Width = PBW
    End Sub

    '------------------------------------ Sub bei Bilderliste Index Changed ------------------------------------------------

    Private Sub Dateien_SelectedIndexChanged() Handles Dateien.SelectedIndexChanged
        ' Every selection change in the picture list, made by the user or by code, goes through
        ' Bildwechsel.
        Bildwechsel()
    End Sub

    '------------------------------------ Bild wechseln ------------------------------------------------

    Private Sub Bildwechsel()

        ' Until ladenok is set, selection changes are ignored entirely, including the preview, the
        ' addition display and the window synchronisation below.
        If ladenok = False Then Exit Sub
        Try
            ' The path is the picture directory, passed through BSlash, joined with the list
            ' item's text. Any failure inside the Try, such as a missing or unreadable file, ends
            ' in the message box below.
            selbilddatei = BSlash(bildverzeichnis) & Dateien.SelectedItem.ToString
            If selbilddatei = "" Then Exit Sub
            ' Bitmap loaded from a file keeps that file open until it is disposed. Drawing it into
            ' the fresh bitmap b2 and disposing b1 leaves a copy that no longer depends on the
            ' file.
            Dim b1 As New Bitmap(selbilddatei)
            Dim b2 As New Bitmap(b1.Width, b1.Height)
            Dim g As Graphics = Graphics.FromImage(b2)
            g.DrawImage(b1, 0, 0, b1.Width, b1.Height)
            ' BBB and, for the first picture, BM1 receive clones because b2 itself is disposed
            ' further down.
            BBB = b2.Clone
            g.Dispose()
            b1.Dispose()
            ' zeigcut follows the 16:9 mode and is set before VorschauBild is given the Bild
            ' control.
            Bild.zeigcut = hdtv
            Bild.Image = VorschauBild(Bild)
            Bild.Invalidate()
            ' bnr is one-based, unlike SelectedIndex. Bildname, ImportBild and Explorer all
            ' take one-based picture numbers.
            bnr = Dateien.SelectedIndex + 1
            ' In test mode, each selection is written to the protocol with its one-based row
            ' number.
            If showtest Then PP("Positionierung auf Zeile " & bnr, 0, "")
            ZeigeZusätze()
            BearbeitenJa()
            ' The group caption becomes the language-specific base text stored by SpracheAnpassen
            ' followed by the name of picture bnr.
            Zusätze.Text = zusätzek & Bildname(bnr)
            ImportBild.BildNr1.Text = bnr
            ImportBild.BildNr2.Text = bnr
            ZeichneAllRectsBild()
            ' BM1 is refreshed only when the first list entry is selected, so it holds a copy of
            ' picture 1 from the last time that picture was shown.
            If Dateien.SelectedIndex = 0 Then BM1 = b2.Clone
            ' b2 is disposed only after both clones were taken from it.
            b2.Dispose()
            ' The photo-adapt menu item and its separator are shown only in 16:9 mode with exactly
            ' one selected picture. With several selected pictures, or in 4:3 mode, both are
            ' hidden.
            If hdtv Then
                If Dateien.SelectedItems.Count = 1 Then
                    ToolStripSeparator7.Visible = True
                    m_FotoAnpassen.Visible = True
                Else
                    ToolStripSeparator7.Visible = False
                    m_FotoAnpassen.Visible = False
                End If
            Else
                ToolStripSeparator7.Visible = False
                m_FotoAnpassen.Visible = False
            End If
            ' The explorer's range fields are set only for a single selection and only while that
            ' window is visible, with start and end on the same one-based number.
            If Dateien.SelectedItems.Count = 1 Then
                If Explorer.Visible Then
                    Explorer.BildNr1.Value = Dateien.SelectedIndex + 1
                    Explorer.BildNr2.Value = Dateien.SelectedIndex + 1
                End If
            End If
        Catch ex As Exception
            If deutsch Then
                ' The message keeps the spelling "SeletedIndexChanged" in both languages, followed
                ' by the exception's own text.
                Kom = "Fehler bei SeletedIndexChanged" & vbCrLf & ex.Message
            Else
                Kom = "Error by SeletedIndexChanged" & vbCrLf & ex.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------- GroupBox 1 ---------------------------

    '-------------------- Register GroupBox "CheckTitel / Titelposition" -----------------------

    Private Sub CheckTitel_CheckedChanged(sender As Object, e As EventArgs) Handles CheckTitel.CheckedChanged
        ' Toggling the title checkbox shows or hides the title rectangle in PB1 through the same
        ' drawing routine.
        ZeichneRectTitelPB1()
    End Sub

    ''' <summary>
    ''' Turns the dragged rectangle's centre into percentages of PB1's client area. Example: client
    ''' width 480 with zusrect.X = 200 and Width = 80 gives a centre of 240 and X = 50. mousechanged
    ''' is set first so that the ValueChanged events from the assignments below do not redraw the
    ''' rectangle being dragged.
    ''' </summary>
    Private Sub PB1Changed() Handles PB1.zusrectChanged
        mousechanged = True
        ' CInt rounds halves to the nearest even number, so 12.5 becomes 12 and 13.5 becomes 14.
        Dim X As Integer = CInt(100 * (PB1.zusrect.X + 0.5 * PB1.zusrect.Width) / PB1.ClientSize.Width)
        Dim Y As Integer = CInt(100 * (PB1.zusrect.Y + 0.5 * PB1.zusrect.Height) / PB1.ClientSize.Height)
        ' A rectangle dragged partly outside the box can put its centre below 0 or above 100, so
        ' both coordinates are limited to that range.
        If X < 0 Then X = 0
        If X > 100 Then X = 100
        If Y < 0 Then Y = 0
        If Y > 100 Then Y = 100
        PosX1.Value = X
        PosY1.Value = Y
    End Sub

    ''' <summary>
    ''' Focusing either numeric field ends the mouse mode, so values typed from then on redraw the
    ''' rectangle.
    ''' </summary>
    Private Sub Pos1_GotFocus(sender As Object, e As EventArgs) Handles PosX1.GotFocus, PosY1.GotFocus
        mousechanged = False
    End Sub

    ''' <summary>
    ''' Leaving PB1 ends the mouse mode as well, even if neither numeric field receives focus.
    ''' </summary>
    Private Sub PB1_LostFocus(sender As Object, e As EventArgs) Handles PB1.LostFocus
        mousechanged = False
    End Sub

    ''' <summary>
    ''' ValueChanged fires for typed values and for values written by PB1Changed alike; only the
    ''' first kind may redraw.
    ''' </summary>
    Private Sub PosTitelChanged(sender As Object, e As EventArgs) Handles PosX1.ValueChanged, PosY1.ValueChanged
        If Not mousechanged Then ZeichneRectTitelPB1()
    End Sub

    ''' <summary>
    ''' Recomputes the title rectangle from the two percentage fields and the client size through
    ''' TIrect. It shows the rectangle only when the list has pictures and the title checkbox is
    ''' ticked.
    ''' </summary>
    Private Sub ZeichneRectTitelPB1()
        '---------- Titelfläche zeichnen -------------
        If ladenok Then

            ' And evaluates both operands; both are plain property reads here, so the result
            ' equals AndAlso.
            If Dateien.Items.Count > 0 And CheckTitel.Checked Then
                PB1.zusrect = TIrect(PB1.ClientSize.Width, PB1.ClientSize.Height, PosX1.Value, PosY1.Value)
                PB1.zeigrect = True
            Else  '-- Rechteck nicht zeichnen --
                PB1.zeigrect = False
            End If
            ' winkel is reset to 0 on every redraw, whether or not the rectangle is shown.
            PB1.winkel = 0
            PB1.Invalidate()
        End If
    End Sub

    '------------------------- Menü-Optionen RadioButton -------------------------

    Private Sub OptionM1M2_Click(sender As Object, e As EventArgs) Handles OptionM1.Click, OptionM2.Click
        ' DirectCast is used because this handler is wired only to the two radio buttons.
        Dim rb As RadioButton = DirectCast(sender, RadioButton)
        ' Clicking a button that is already checked switches to the other layout. Moving to one
        ' column always goes through MenüGeeignet and is refused when it returns False; moving to
        ' two columns never is. MenuArrayFüllen runs only when the layout actually changes.
        ' Mono toggles rb before Click despite AutoCheck off; the other button still shows the
        ' state before the click, so rb is set back to it.
        rb.Checked = Not If(rb Is OptionM1, OptionM2, OptionM1).Checked
        ' Example: with two columns active, OptionM1 clicked leaves rb.Checked False here, so this
        ' is a request for one column and depends on MenüGeeignet. The branches match on the
        ' control's Name string, so renaming a button in the designer stops its branch from
        ' running.
        If rb.Name = "OptionM1" Then
            If Not rb.Checked Then
                If MenüGeeignet() Then
                    rb.Checked = True
                    OptionM2.Checked = False
                    MenuArrayFüllen()
                End If
            Else
                rb.Checked = False
                OptionM2.Checked = True
                MenuArrayFüllen()
            End If
        End If
        ' Example: with one column active, OptionM2 clicked finds OptionM1 checked, so rb.Checked
        ' is False and the else branch switches to two columns without any check.
        If rb.Name = "OptionM2" Then
            If rb.Checked Then
                If MenüGeeignet() Then
                    rb.Checked = False
                    OptionM1.Checked = True
                    MenuArrayFüllen()
                End If
            Else
                rb.Checked = True
                OptionM1.Checked = False
                MenuArrayFüllen()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True for up to 18 menu lines (MenuLines below 19). On refusal, it writes the message
    ''' to the protocol, brings that window up, restores it if minimised and beeps at 1000 Hz for
    ''' 200 ms. The result is returned by assigning to the function's name.
    ''' </summary>
    Private Function MenüGeeignet() As Boolean
        If MenuLines < 19 Then
            MenüGeeignet = True
        Else
            MenüGeeignet = False
            If deutsch Then
                Kom = "Ein 1-spaltiges Menü erlaubt maximal 18 Einträge"
            Else
                Kom = "A 1-column menu allows a maximum of 18 entries"
            End If
            PP(Kom, 0, "R")
            ' The protocol window is shown and restored so the user sees why the one-column layout
            ' was refused.
            If Not Protokoll.Visible Then Protokoll.Show()
            If Protokoll.WindowState = FormWindowState.Minimized Then Protokoll.WindowState = FormWindowState.Normal
            Console.Beep(1000, 200)
        End If
    End Function

    '-------------------- Register GroupBox "CheckMenu / MenuePosition" -----------------------

    Private Sub CheckMenu_CheckedChanged(sender As Object, e As EventArgs) Handles CheckMenu.CheckedChanged
        ' Toggling the menu checkbox shows or hides the menu rectangle in PB2.
        ZeichneRectMenuPB2()
    End Sub

    Private Sub OptionM1_CheckedChanged(sender As Object, e As EventArgs) Handles OptionM1.CheckedChanged
        ' In OptionM1M2_Click the two buttons change together, so listening to OptionM1 alone
        ' catches each layout switch.
        ZeichneRectMenuPB2()
    End Sub

    ''' <summary>
    ''' Same conversion and clamping as PB1Changed, applied to PB2 and the menu position fields
    ''' PosX2 and PosY2.
    ''' </summary>
    Private Sub PB2Changed() Handles PB2.zusrectChanged
        mousechanged = True
        Dim X As Integer = CInt(100 * (PB2.zusrect.X + 0.5 * PB2.zusrect.Width) / PB2.ClientSize.Width)
        Dim Y As Integer = CInt(100 * (PB2.zusrect.Y + 0.5 * PB2.zusrect.Height) / PB2.ClientSize.Height)
        If X < 0 Then X = 0
        If X > 100 Then X = 100
        If Y < 0 Then Y = 0
        If Y > 100 Then Y = 100
        PosX2.Value = X
        PosY2.Value = Y
    End Sub

    ''' <summary>
    ''' Focusing a menu position field ends the mouse mode for PB2.
    ''' </summary>
    Private Sub Pos2_GotFocus(sender As Object, e As EventArgs) Handles PosX2.GotFocus, PosY2.GotFocus
        mousechanged = False
    End Sub

    ''' <summary>
    ''' Leaving PB2 clears the shared flag, just as leaving PB1 does.
    ''' </summary>
    Private Sub PB2_LostFocus(sender As Object, e As EventArgs) Handles PB2.LostFocus
        mousechanged = False
    End Sub

    ''' <summary>
    ''' Redraws only for changes that did not come from dragging in PB2.
    ''' </summary>
    Private Sub PositionMenuChanged(sender As Object, e As EventArgs) Handles PosX2.ValueChanged, PosY2.ValueChanged
        If Not mousechanged Then ZeichneRectMenuPB2()
    End Sub

    ''' <summary>
    ''' Builds the menu rectangle through MNrect from PB2's client size and the two percentages. It
    ''' compares CheckState with Checked, so an indeterminate checkbox hides the rectangle.
    ''' </summary>
    Private Sub ZeichneRectMenuPB2()
        '-------- Menüfläche zeichnen ------------
        If ladenok Then
            If Dateien.Items.Count > 0 And CheckMenu.CheckState = CheckState.Checked Then
                PB2.zusrect = MNrect(PB2.ClientSize.Width, PB2.ClientSize.Height, PosX2.Value, PosY2.Value)
                PB2.zeigrect = True
            Else '-- Rechteck nicht zeichnen --
                PB2.zeigrect = False
            End If
            ' As with PB1, winkel is reset to 0 before PB2 is repainted.
            PB2.winkel = 0
            PB2.Invalidate()
        End If
    End Sub

End Class
