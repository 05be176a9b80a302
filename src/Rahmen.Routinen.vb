Imports Microsoft.Win32
Imports System.IO

Partial Friend Class Rahmen

#Region "Start"

    ''' <summary>
    ''' First step of Rahmen_Load: the registry key of the program, the screen size, the arrays of
    ''' the menu slots and character widths, and the folders of the example shows. Start folders
    ''' of the import windows that were never stored point at the user's folder, which exists on
    ''' every machine.
    ''' </summary>
    Private Sub Init()
        rkey = Registry.CurrentUser
        subkey = rkey.CreateSubKey("Software\Lorvoria")
        For Each wert As String In {"TreePathExp", "ArchivDir"}
            If subkey.GetValue(wert) Is Nothing Then subkey.SetValue(wert, BSlash(MyUserPath()))
        Next
        subkey.Close()
        Path_Ein = BSlash(MyUserPath())
        SCREENWIDTH = Screen.PrimaryScreen.Bounds.Width
        SCREENHEIGHT = Screen.PrimaryScreen.Bounds.Height
        ReDim MB(36)
        ReDim MT(36)
        ReDim arrc(124)
        ' The slots keep the colour they are created with; in one column the unused right column
        ' is grey.
        mcolor1 = ColorTranslator.FromOle(RGB(224, 192, 255))
        mcolor2 = SystemColors.Control
        beginn = True
        DemoDir_DE = BSlash(BSlash(My.Application.Info.DirectoryPath) & "Beispiel_DE")
        DemoDir_EN = BSlash(BSlash(My.Application.Info.DirectoryPath) & "Beispiel_EN")
    End Sub

#End Region

#Region "Bildliste und Zusätze"

    ''' <summary>Lists the pictures of the show anew and renumbers column 0 of BA.</summary>
    Public Sub DateienRefresh()
        DateienAuflisten(Dateien, bildverzeichnis, "*.jpg")
        For z As Integer = 1 To Dateien.Items.Count
            BA(z, 0) = Bildname(z)
        Next
    End Sub

    Public Sub ClearZeileBA(ByVal k As Integer)
        For j As Integer = 0 To 15
            BA(k, j) = ""
        Next
    End Sub

    ''' <summary>Marks the pictures of the jump list gauswahl in BA column 15.</summary>
    Public Sub SprungListeToBA()
        For z As Integer = 0 To 1000
            BA(z, 15) = ""
        Next
        For Each s As String In Split(gauswahl, ",")
            If IsNumeric(s) Then BA(CInt(s), 15) = "J"
        Next
    End Sub

    ''' <summary>Rebuilds gauswahl from the marks in BA column 15, which move with their pictures.</summary>
    Public Sub SprungListeFromBA()
        Dim liste As New List(Of String)
        For z As Integer = 1 To Dateien.Items.Count
            If BA(z, 15) <> "" Then liste.Add(CStr(z))
        Next
        gauswahl = String.Join(",", liste)
    End Sub

    ''' <summary>Moves the extras of picture von to picture nach (ImportBild's insert).</summary>
    Public Sub ChangeZeile(ByVal von As Integer, ByVal nach As Integer, ByVal art As String)
        For j As Integer = 1 To 15
            BA(nach, j) = BA(von, j)
        Next
        BA(nach, 0) = Bildname(nach)
    End Sub

    ''' <summary>Gives the menu slot of the renamed picture file its new picture name.</summary>
    Public Sub ChangeMenu(ByVal altname As String, ByVal neuname As String)
        Dim altid As String = Path.GetFileNameWithoutExtension(altname)
        For i As Integer = 1 To 36
            If MB(i).Text = altid Then MB(i).Text = Path.GetFileNameWithoutExtension(neuname)
        Next
    End Sub

    ''' <summary>Renumbers picture von to nach in the jump list.</summary>
    Public Sub ChangeAuswahl(ByVal von As Integer, ByVal nach As Integer)
        Dim teile() As String = Split(gauswahl, ",")
        For i As Integer = 0 To teile.Length - 1
            If teile(i) = CStr(von) Then teile(i) = CStr(nach)
        Next
        gauswahl = Join(teile, ",")
    End Sub

    ''' <summary>Copies the extras ticked in ZusätzeCopy from VonBild to NachBild.</summary>
    Public Sub CopyZusätze()
        Dim von As Integer = CInt(ZusätzeCopy.VonBild.Value)
        Dim nach As Integer = CInt(ZusätzeCopy.NachBild.Value)
        With ZusätzeCopy
            ' In the order of the BA columns 1 to 13.
            Dim kästchen() As CheckBox = {.P_Menüzeile, .P_Untertitel, .P_Einblenden, .P_Sound, .P_Animation, _
                .P_Teilbilder, .P_Panorama, .P_Dokument, .P_Massentext, .P_Video, .P_Textspot, .P_Kommentar, .P_ZwTitel}
            For j As Integer = 1 To 13
                If kästchen(j - 1).Checked Then BA(nach, j) = BA(von, j)
            Next
        End With
        MenuArrayFüllen()
        If deutsch Then Kom = "Zusätze von " & Bildname(von) & " nach " & Bildname(nach) & " kopiert" _
            Else Kom = "Additions copied from " & Bildname(von) & " to " & Bildname(nach)
        PP(Kom, 0, "")
    End Sub

    ''' <summary>
    ''' A field dropped on the Papierkorb: after a yes in Entscheiden its extra is cleared from the
    ''' current picture.
    ''' </summary>
    Private Sub P_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs)
        ' In the order of the BA columns 1 to 13.
        Dim felder() As String = {"P_Menuline", "P_Untertitel", "P_Maske", "P_Sound", "P_Animation", "P_Teilbilder", _
            "P_Panorama", "P_Dokument", "P_Massentext", "P_Video", "P_TextSpot", "P_Kommentar", "P_ZwTitel"}
        Dim spalte As Integer = Array.IndexOf(felder, dragname) + 1
        If spalte = 0 Then Exit Sub
        If deutsch Then Kom = "Soll der Zusatz '" & dragtext & "' von " & Bildname(bnr) & " gelöscht werden?" _
            Else Kom = "Shall the addition '" & dragtext & "' of " & Bildname(bnr) & " be deleted?"
        AntwortJa = False
        Entscheiden.ShowDialog()
        If Not AntwortJa Then Exit Sub
        BA(bnr, spalte) = ""
        ZeigeZusätze()
        ZusätzeJa()
        MenuArrayFüllen()
        If deutsch Then Kom = "Zusatz '" & dragtext & "' von " & Bildname(bnr) & " gelöscht" _
            Else Kom = "Addition '" & dragtext & "' of " & Bildname(bnr) & " deleted"
        PP(Kom, 0, "")
    End Sub

#End Region

#Region "Parameterdatei"

    ''' <summary>
    ''' Writes PathShow\param.txt in the format Einlesen reads: the global keys from the parameter
    ''' controls, the menu lines in the order of the menu slots, and the extras of every picture.
    ''' </summary>
    Public Sub Ausgeben()
        Dim datei As Integer = FreeFile()
        Try
            FileOpen(datei, PathShow & "param.txt", OpenMode.Output, OpenAccess.Write)
            PrintLine(datei, "&gstart=" & JN(CheckStartbild.Checked) & ";" & Nr(startbildvar) & ";")
            PrintLine(datei, "&gtitel=" & JN(CheckTitel.Checked) & ";" & Nr(titelvar) & ";" & Nr(titelgrößevar) & ";" & _
                titelcolorvar.Text & ";" & titelz1.Text & ";" & titelz2.Text & ";" & titelz3.Text & ";" & PosX1.Value & ";" & PosY1.Value)
            PrintLine(datei, "&gmenu=" & JN(CheckMenu.Checked) & ";" & IIf(OptionM1.Checked, "V", "H") & ";" & PosX2.Value & ";" & _
                PosY2.Value & ";" & Nr(menuskinvar) & ";" & Nr(menufontvar) & ";" & menucolorvar.Text & ";0")
            PrintLine(datei, "&gutitel=" & JN(CheckUtitel.Checked) & ";" & Nr(utitelvar) & ";" & Nr(utitelfontvar) & ";" & IIf(OptionO.Checked, "O", "U"))
            PrintLine(datei, "&gendani=" & JN(CheckEndAni.Checked) & ";" & Nr(endanivar))
            PrintLine(datei, "&gauswahl=" & gauswahl)
            PrintLine(datei, "&modus=" & IIf(CheckModus.Checked, "auto", "user"))
            PrintLine(datei, "&format=" & IIf(hdtv, "HDTV", "XGA"))
            PrintLine(datei, "&endlos=" & JN(CheckEndlos.Checked))
            PrintLine(datei, "&haltezeit=" & haltezeit.Text)
            PrintLine(datei, "&sprache=" & sprache)
            PrintLine(datei, "&showprot=" & showprot)
            PrintLine(datei, "&prgversion=" & PROGVERSION)
            PrintLine(datei, "&menuline01=" & menuline01)
            PrintLine(datei, "&menuline02=" & menuline02)
            ' The slot number keeps the arrangement made on the third tab.
            For i As Integer = 3 To 36
                If MB(i).Text <> "" Then PrintLine(datei, "&menuline" & i.ToString("00") & "=" & MB(i).Text & "|" & MT(i).Text)
            Next
            ' Columns 2 to 14 in the keys Einlesen gives them; T, P, D and M share "O", and column
            ' 11 is written as "F" when Einlesen marked it with "X;".
            Dim keys As String = " UCSAOOOOVTKZY"
            For z As Integer = 1 To Dateien.Items.Count
                For j As Integer = 2 To 14
                    Dim v As String = BA(z, j)
                    If v = "" Then Continue For
                    Dim k As String = keys.Substring(j - 1, 1)
                    If j = 11 And v.StartsWith("X;") Then k = "F" : v = v.Substring(2)
                    PrintLine(datei, "&" & k & z.ToString(Format000) & "=" & v)
                Next
            Next
            PrintLine(datei, "&Finish=J")
            FileClose(datei)
            If deutsch Then Kom = "Die Show " & PathShow & " wurde gesichert" Else Kom = "The show " & PathShow & " is saved"
            PP(Kom, 0, "")
        Catch ex As Exception
            FileClose(datei)
            If deutsch Then Kom = "Fehler beim Schreiben von 'param.txt'" & vbCrLf & ex.Message _
                Else Kom = "Error by writing 'param.txt'" & vbCrLf & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function JN(ByVal ja As Boolean) As String
        Return IIf(ja, "J", "N")
    End Function

    ''' <summary>The 1-based item number at the start of a combo text, e.g. "3 Klein" gives "3".</summary>
    Private Function Nr(ByVal cb As ComboBox) As String
        Return Token(cb.Text, 1, " ")
    End Function

    ''' <summary>
    ''' Last step of Einlesen: a show whose param.txt is missing or was written by another program
    ''' version is written anew in the current format.
    ''' </summary>
    Private Sub AutoUpdate()
        If prgversion = PROGVERSION And File.Exists(PathShow & "param.txt") Then Exit Sub
        If deutsch Then Kom = "Die Parameterdatei wird auf Version " & PROGVERSION & " aktualisiert" _
            Else Kom = "The parameter file is updated to version " & PROGVERSION
        PP(Kom, 0, "B")
        Ausgeben()
        prgversion = PROGVERSION
    End Sub

#End Region

#Region "Bildimport"

    ''' <summary>Opens the thumbnail import chosen by ExpVar: "Rollen" the scrolling Explorer, else ImportBildExp.</summary>
    Private Sub BildimportExp() Handles m_BildimportExp.Click, B_BildimportExp.Click
        If ExpVar = "Rollen" Then
            Explorer.Show()
        Else
            ' ImportBildExp enables the main window again when it closes.
            Me.Enabled = False
            ImportBildExp.Show()
        End If
    End Sub

    ''' <summary>Reopens the explorer import after its options changed.</summary>
    Public Sub Neustart()
        If OptExpChanged Then BildimportExp()
    End Sub

#End Region

#Region "Menü und Knöpfe"

    Private Sub Speichern_Click() Handles Speichern.Click, m_Speichern.Click
        Try
            Ausgeben()
            Bereinigen()
        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Zwischensichern" & vbCrLf & ex.Message Else Kom = "Error by saving" & vbCrLf & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub m_Beenden_Click() Handles m_Beenden.Click
        Me.Close()
    End Sub

    ''' <summary>Leaving the program leaves the show, which is saved as before another show is opened.</summary>
    Private Sub Rahmen_FormClosing() Handles Me.FormClosing
        If bearbeitet Then Ausgeben()
    End Sub

    Private Sub m_Zusammenstellung_Click() Handles m_Zusammenstellung.Click
        Register.SelectedIndex = 0
    End Sub

    Private Sub m_Parameter_Click() Handles m_Parameter.Click
        Register.SelectedIndex = 1
    End Sub

    Private Sub BildimportLst() Handles m_BildimportLst.Click, B_BildimportLst.Click
        ImportBild.Show()
    End Sub

    Private Sub Bild_Click() Handles Bild.Click
        If Dateien.SelectedItems.Count = 0 Then Exit Sub
        bilddatei = selbilddatei
        Vollbild.ShowDialog()
    End Sub

    ''' <summary>The jump list is edited in Bildauswahl and then marked in BA, so it follows moved pictures.</summary>
    Private Sub m_Bildsprungliste_Click() Handles m_Bildsprungliste.Click
        Me.Enabled = False
        Bildauswahl.ShowDialog()
        Me.Enabled = True
        SprungListeToBA()
    End Sub

    ''' <summary>Titelfarbe and Schriftfarbe: the colour chosen in Farbauswahl goes into the field as "0xRRGGBB".</summary>
    Private Sub Farbe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Titelfarbe.Click, Schriftfarbe.Click
        Dim feld As TextBox = IIf(sender Is Titelfarbe, titelcolorvar, menucolorvar)
        commoncolor = feld.BackColor
        Me.Enabled = False
        Farbauswahl.ShowDialog()
        Me.Enabled = True
        feld.Text = "0x" & commoncolor.R.ToString("X2") & commoncolor.G.ToString("X2") & commoncolor.B.ToString("X2")
        feld.ForeColor = ColorTranslator.FromOle(ColorFlashToVB(feld.Text))
        feld.BackColor = feld.ForeColor
    End Sub

    Private Sub Glühlampe1_Click() Handles Glühlampe1.Click
        TB.Text = IIf(deutsch, TB1TextDE, TB1TextEN)
        Tip.Visible = Not Tip.Visible
    End Sub

    ''' <summary>Shift+F10 opens the overview of all extras, which closes itself on the same keys.</summary>
    Private Sub Rahmen_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.Shift And e.KeyCode = Keys.F10 Then Zusaetze.Show()
    End Sub

    ''' <summary>What the user types into the menu line or subtitle belongs to the selected picture.</summary>
    Private Sub P_Text_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles P_Menuline.KeyUp, P_Untertitel.KeyUp
        If sender Is P_Menuline Then
            BA(bnr, 1) = P_Menuline.Text
            MenuArrayFüllen()
        Else
            BA(bnr, 2) = P_Untertitel.Text
            ZeichneAllRectsBild()
        End If
    End Sub

    ''' <summary>True while Zahl_TextChanged carries a Text set in code into Value.</summary>
    Private textgesetzt As Boolean

    Private Sub P_Vpos_ValueChanged() Handles P_Vpos.ValueChanged
        ' The user (arrows or typing) and FotoAnpassen, which resets it, change the position;
        ' ZeigeZusätze only shows it, by setting Text.
        If textgesetzt And Not P_Vpos.ContainsFocus Then Exit Sub
        BA(bnr, 14) = CStr(P_Vpos.Value)
        ZeichneAllRectsBild()
    End Sub

    ''' <summary>
    ''' Einlesen and ZeigeZusätze set these fields as Text; Mono, unlike .NET, does not carry such
    ''' a Text into Value, which the drawing and Ausgeben read.
    ''' </summary>
    Private Sub Zahl_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles P_Vpos.TextChanged, PosX1.TextChanged, PosY1.TextChanged
        Dim n As NumericUpDown = sender
        If Not IsNumeric(n.Text) Then Exit Sub
        Dim v As Decimal = Math.Max(n.Minimum, Math.Min(n.Maximum, CDec(n.Text)))
        ' On .NET reading Value takes the Text over; on Mono setting it does.
        textgesetzt = True
        If n.Value <> v Then n.Value = v
        textgesetzt = False
    End Sub

#End Region

End Class
