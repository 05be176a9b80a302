Imports Microsoft.Win32

''' <summary>The main window: start, and the jobs on a whole show.</summary>
Public Class RahmenTests

    <Fact>
    Public Sub StartMitLeererRegistry()
        ' Passing False makes DeleteSubKeyTree skip the error when the key is absent, so the test
        ' starts from an empty Lorvoria key whether or not an earlier run created one.
        Registry.CurrentUser.DeleteSubKeyTree("Software\Lorvoria", False)
        ' Setting the default instance to Nothing makes My.Forms build a new Rahmen on its next
        ' use, so start-up runs again instead of reusing the window from an earlier test.
        LORVORIA.My.MyProject.Forms.Rahmen = Nothing
        Gestartet()
        Assert.True(CBool(Feld("ladenok")))
        Using k = Registry.CurrentUser.OpenSubKey("Software\Lorvoria")
            Assert.NotNull(k)
            ' Start-up with no stored settings must write a TreePathExp value, and that value must
            ' name a directory that exists.
            Assert.True(Directory.Exists(CStr(k.GetValue("TreePathExp"))))
        End Using
        Assert.True(LORVORIA.My.MyProject.Forms.Protokoll.Visible)
    End Sub

    <Fact>
    Public Sub BeispielZeigtBilderTitelUndMenue()
        Gestartet()
        OhneMeldungen(Sub() R.BeispielWählen())
        ' The items are compared in order, so the picture list must come out sorted by name.
        Assert.Equal({"B001.jpg", "B002.jpg", "B003.jpg", "B004.jpg"}, R.Dateien.Items.Cast(Of String).ToArray)
        Assert.Equal("Willkommen", R.titelz1.Text)
        ' Index 3 holds the first menu entry, as in MenueInZeilenMitMehrAls34Titeln, where picture
        ' i is written under key menuline(i + 2).
        Assert.Equal("Anfang", R.MT(3).Text)
        Assert.Equal("B001", R.MB(3).Text)
        ' Choosing the example counts as an edit: bearbeitet is set and saving is enabled.
        Assert.True(bearbeitet)
        Assert.True(R.m_Speichern.Enabled)
    End Sub

    ''' <summary>What is saved is read back the same: BA rows, parameter controls and menu slots.</summary>
    <Fact>
    Public Sub SpeichernUndWiederEinlesen()
        ' Two separate copies are needed so that opening b in between replaces everything held in
        ' memory before a is read again.
        Dim a As String = BeispielKopie()
        Dim b As String = BeispielKopie()
        Öffne(a)
        R.titelz2.Text = "geändert"
        R.CheckEndlos.Checked = True
        R.PosX2.Value = 40
        ' The two options act as a group, so clicking OptionM2 must clear OptionM1.
        R.OptionM2.PerformClick()
        Assert.False(R.OptionM1.Checked)
        ' gauswahl is set directly, and SprungListeToBA has to run before the state is taken so
        ' that the value reaches the saved data.
        gauswahl = "2,4"
        R.SprungListeToBA()
        Dim vorher As String = Zustand()
        R.Speichern.PerformClick()
        ' The jump list must reach param.txt as a line of the form &gauswahl=2,4.
        Assert.Contains("&gauswahl=2,4", File.ReadAllText(a & "param.txt"))
        Öffne(b)
        ' The state must differ after opening b, so the equality two steps later shows a real
        ' reread and not leftover memory.
        Assert.NotEqual(vorher, Zustand())
        Öffne(a)
        Assert.Equal(vorher, Zustand())
        ' Saving must also leave sounds/stille.mp3 in the show folder.
        Assert.True(File.Exists(a & "sounds/stille.mp3"))
    End Sub

    ''' <summary>
    ''' Builds one string from everything a save must keep: the BA values, the check boxes, the text
    ''' of the parameter controls, the option states with hdtv and gauswahl, and the 36 menu slots,
    ''' joined by ";".
    ''' </summary>
    Private Function Zustand() As String
        Dim s As New List(Of String)
        ' The loop runs up to Items.Count inclusive, so it takes one row past the last picture:
        ' with 4 pictures that is rows 0 to 4, 16 values each, 80 entries.
        For z As Integer = 0 To R.Dateien.Items.Count
            For j As Integer = 0 To 15
                s.Add(BA(z, j))
            Next
        Next
        For Each c As Control In {R.CheckTitel, R.CheckMenu, R.CheckUtitel, R.CheckEndAni, R.CheckModus, R.CheckEndlos, R.CheckStartbild}
            s.Add(CType(c, CheckBox).Checked.ToString)
        Next
        For Each c As Control In {R.titelvar, R.titelgrößevar, R.titelcolorvar, R.titelz1, R.titelz2, R.titelz3, R.PosX1, R.PosY1, R.PosX2, R.PosY2,
                                   R.menuskinvar, R.menufontvar, R.menucolorvar, R.utitelvar, R.utitelfontvar, R.endanivar, R.haltezeit, R.startbildvar}
            s.Add(c.Text)
        Next
        ' The four values go into one entry with no separator, for example "TrueFalseFalse2,4".
        s.Add(R.OptionM1.Checked.ToString & R.OptionU.Checked.ToString & hdtv.ToString & gauswahl)
        For i As Integer = 1 To 36
            ' Each slot adds its MB text and its MT text, joined by "|", for slots 1 to 36.
            s.Add(R.MB(i).Text & "|" & R.MT(i).Text)
        Next
        Return String.Join(";", s)
    End Function

    ''' <summary>An empty C line and a bare V value do not end the read; a skipped text 2 ("X") still lets the later areas show.</summary>
    <Fact>
    Public Sub ParamTxtMitLeerenUndKurzenZeilenUndUebersprungenemText2()
        Dim a As String = BeispielKopie()
        ' Appends an empty C line, a V003 line with one field, a V002 line whose first field is X,
        ' and a U004 line after the sample's own lines.
        File.AppendAllText(a & "param.txt", "&C001=" & vbCrLf & "&V003=kurz" & vbCrLf & "&V002=X;1;50;;;;50;50;;1.778" & vbCrLf & "&U004=gelesen" & vbCrLf)
        ' Öffne returns the texts of the messages shown, and none of them may name param.txt, so
        ' these lines must not raise a read error.
        Assert.DoesNotContain(Öffne(a), Function(t) t.Contains("param.txt"))
        Assert.Equal("X;kurz;;;;;;;99", BA(3, 10))
        ' The U004 line after the short lines must still be read, which shows that reading did not
        ' stop early.
        Assert.Equal("gelesen", BA(4, 2))
        ' Selecting index 1 and then clearing index 0 leaves the second picture as the only
        ' selection; its preview must show area 1 but not area 4.
        R.Dateien.SelectedIndex = 1
        R.Dateien.SetSelected(0, False)
        Assert.True(R.Bild.zeigrect1)
        Assert.False(R.Bild.zeigrect4)
    End Sub

    ''' <summary>In rows, 34 titled pictures fill the left column to slot 18 and the right one from 19, none lost.</summary>
    <Fact>
    Public Sub MenueInZeilenMitMehrAls34Titeln()
        Dim d As String = ShowMitBildern(36)
        Dim titel = Enumerable.Range(1, 36).Select(Function(i) "T" & i).ToArray
        ' Writes only menu lines, and picture i goes under key menuline(i + 2) with two digits: i
        ' = 1 gives "&menuline03=B001|T1", and i = 36 gives "&menuline38=B036|T36".
        File.WriteAllLines(d & "param.txt", Enumerable.Range(1, 36).Select(Function(i) "&menuline" & (i + 2).ToString("00") & "=" & Bildname(i) & "|" & titel(i - 1)))
        Öffne(d)
        ' The row layout is chosen first, then the slots are refilled from the loaded data.
        R.OptionM2.PerformClick()
        R.MenuArrayFüllen()
        ' Slots 3 to 36 must hold T1 to T34 in order; T35 and T36 are not checked here.
        Assert.Equal(titel.Take(34), Enumerable.Range(3, 34).Select(Function(i) R.MT(i).Text))
    End Sub

    <Fact>
    Public Sub FormatWechselSchreibtAutorun()
        Dim a As String = BeispielKopie()
        Öffne(a)
        Assert.False(hdtv)
        ' Switching to 16:9 must set hdtv and rewrite autorun.inf to start TVShow.exe, and
        ' switching back must restore Start.exe.
        OhneMeldungen(Sub() R.m_Format_1.PerformClick())
        Assert.True(hdtv)
        Assert.Contains("open=TVShow.exe", File.ReadAllText(a & "autorun.inf"))
        OhneMeldungen(Sub() R.m_Format_0.PerformClick())
        Assert.False(hdtv)
        Assert.Contains("open=Start.exe", File.ReadAllText(a & "autorun.inf"))
        ' A 4:3 show opened after a 16:9 one shows no 16:9 band.
        OhneMeldungen(Sub() R.m_Format_1.PerformClick())
        Öffne(BeispielKopie())
        Assert.False(R.Bild.zeigcut)
    End Sub

    <Fact>
    Public Sub ShowUeberDerLizenzGrenzeBleibtGesperrt()
        ' 126 pictures go over the limit, so the show opens read-only.
        Dim d As String = ShowMitBildern(126)
        Dim texte = Öffne(d)
        Assert.Contains(texte, Function(t) t.Contains("ohne Lizenz"))
        Assert.False(bearbeitet)
        Assert.False(R.m_Speichern.Enabled)
        ' Opening a locked show must not create param.txt in its folder.
        Assert.False(File.Exists(Path.Combine(d, "param.txt")))
    End Sub

    <Fact>
    Public Sub NeueShowWirdAngelegtUndBearbeitet()
        Gestartet()
        Dim ziel As String = Path.Combine(NeuerOrdner(), "Neue Show")
        OhneMeldungen(Sub() R.m_NeueBildShow.PerformClick(),
                      Sub(f)
                          ' The second action receives the dialog that opens, and it fills the
                          ' dialog in as a user would.
                          Dim s As ShowNew = f
                          s.Ordner.Text = ziel
                          ' Choosing Format1 is what later makes hdtv True and puts TVShow.exe
                          ' into the new folder.
                          s.Format1.Checked = True
                          s.Anlegen.PerformClick()
                      End Sub)
        For Each d As String In {"pictures", "animations", "sounds", "fscommand"}
            Assert.True(Directory.Exists(Path.Combine(ziel, d)))
        Next
        Assert.True(bearbeitet)
        Assert.True(hdtv)
        Assert.True(R.m_BildimportLst.Enabled)
        ' The window title is "LORVORIA - " followed by the folder as BSlash returns it.
        Assert.Equal("LORVORIA - " & BSlash(ziel), R.Text)
        Assert.True(File.Exists(Path.Combine(ziel, "TVShow.exe")))
    End Sub

    <Fact>
    Public Sub SpracheWechseltTexteUndWirdGespeichert()
        Gestartet()
        ' Switching to English must clear deutsch, relabel the menus, and store "1" as the Sprache
        ' registry value.
        OhneMeldungen(Sub() R.m_Sprache_1.PerformClick())
        Assert.False(deutsch)
        Assert.Equal("&File", R.m_Datei.Text)
        Using k = Registry.CurrentUser.OpenSubKey("Software\Lorvoria")
            Assert.Equal("1", k.GetValue("Sprache"))
        End Using
        OhneMeldungen(Sub() R.m_Sprache_0.PerformClick())
        Assert.True(deutsch)
        Assert.Equal("&Datei", R.m_Datei.Text)
    End Sub

    <Fact>
    Public Sub DateinamenNachtraeglichPruefenMeldetUntauglicheNamen()
        Dim a As String = BeispielKopie()
        Öffne(a)
        ' The new file has a space in its name, so the check must report it.
        File.WriteAllText(a & "animations/Mein Bild.png", "")
        R.m_DateinamenPrüfen.Checked = True
        Dim texte = OhneMeldungen(Sub() R.m_DateinamenNachträglichPrüfen.PerformClick())
        ' Exactly one message is shown for the whole check.
        Assert.Single(texte)
        Dim log As String = LORVORIA.My.MyProject.Forms.Protokoll.Liste.Text
        ' The log gives the offending name in lower case.
        Assert.Contains("mein bild.png", log)
        ' The log must not hold the critical-name entry for stern.png, so only the newly added
        ' file is flagged.
        Assert.DoesNotContain("Kritischer Dateiname stern.png", log)
    End Sub

    <Fact>
    Public Sub FotoWirdAuf16zu9Aufgefuellt()
        Dim a As String = BeispielKopie()
        Öffne(a)
        OhneMeldungen(Sub() R.m_Format_1.PerformClick())
        Assert.True(R.m_FotoAnpassen.Available)
        ' Each repaint of the preview releases the scaled picture of the one before.
        Dim vorige As New List(Of Bitmap)
        OhneMeldungen(Sub() R.m_FotoAnpassen.PerformClick(),
                      Sub(f)
                          ' Reflection reads the private B2 field so the test can keep the scaled
                          ' bitmap of each repaint.
                          Dim feld = GetType(FotoAnpassen).GetField("B2", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                          For i As Integer = 1 To 2
                              ' Refresh forces a repaint at once, so each pass stores the bitmap
                              ' of that repaint.
                              f.Controls.Find("Bild", True)(0).Refresh()
                              vorige.Add(CType(feld.GetValue(f), Bitmap))
                          Next
                          Knopf(f, "Ausführen_B").PerformClick()
                      End Sub)
        ' GDI+ throws ArgumentException on a disposed Bitmap, so this proves the first repaint's
        ' bitmap was released.
        Assert.Throws(Of ArgumentException)(Function() vorige(0).Width)
        Using b As New Bitmap(a & "pictures/B001.jpg")
            ' A 1536-pixel-high photo filled out to 16:9 gives a width of 1536 × 16 / 9 = 2730.67,
            ' which rounds to 2731, and the file on disk must have that size.
            Assert.Equal(New Size(2731, 1536), b.Size)
        End Using
        Assert.Equal(New Size(2731, 1536), BBB.Size)
    End Sub

    <Fact>
    Public Sub BildshowWaehlenOeffnetDenGewaehltenOrdner()
        Dim a As String = BeispielKopie()
        Gestartet()
        OhneMeldungen(Sub() R.m_WählenBildShow.PerformClick(),
                      Sub(f)
                          Dim s As ShowSelect = f
                          ' Setting treepath and calling Splitten selects the folder in the tree
                          ' the way a user's click would, before OK is pressed.
                          s.VB.treepath = a
                          s.VB.Splitten()
                          s.Ok_B.PerformClick()
                      End Sub)
        ' PathShow must equal the copy's path exactly, including its trailing separator.
        Assert.Equal(a, PathShow)
        Assert.Equal(4, R.Dateien.Items.Count)
        ' The title text comes from the copied show's parameters, which proves the chosen folder
        ' was really loaded.
        Assert.Equal("zur Beispielshow", R.titelz2.Text)
        Assert.True(bearbeitet)
    End Sub

End Class
