''' <summary>Editing jobs on the main window, each through the control the user works with.</summary>
Public Class BearbeitenTests

    ''' <summary>
    ''' Opens a fresh copy of the German example show and leaves only picture 2 selected. It returns
    ''' the show folder, to which callers append file names such as "param.txt" directly.
    ''' </summary>
    Private Function Geöffnet() As String
        Dim a As String = BeispielKopie()
        Öffne(a)
        ' As a click on the second picture: it alone stays selected.
        R.Dateien.SelectedIndex = 1
        R.Dateien.SetSelected(0, False)
        Return a
    End Function

    <Fact>
    Public Sub MenuezeileUndUntertitelUeberlebenSpeichernUndOeffnen()
        Dim a As String = Geöffnet()
        R.P_Menuline.Text = "Neue Zeile"
        ' Setting Text alone is not the user's input path, so KeyUp is raised to commit the typed
        ' menu line. Any key will do; the subtitle below is committed the same way.
        Auslösen(R.P_Menuline, "OnKeyUp", New KeyEventArgs(Keys.E))
        R.P_Untertitel.Text = "Neuer Untertitel"
        Auslösen(R.P_Untertitel, "OnKeyUp", New KeyEventArgs(Keys.R))
        ' The format menu item may raise message boxes, which OhneMeldungen closes so the test
        ' cannot block.
        OhneMeldungen(Sub() R.m_Format_1.PerformClick())
        R.P_Vpos.UpButton()
        ' MT(4) is expected to show the new menu line as soon as it is committed, before any save.
        Assert.Equal("Neue Zeile", R.MT(4).Text)
        ' Opening a different copy between saving and reopening discards what is held in memory,
        ' so the asserts below read what was written and read back.
        R.Speichern.PerformClick()
        Öffne(BeispielKopie())
        Öffne(a)
        Assert.Equal("Neue Zeile", BA(2, 1))
        Assert.Equal("Neuer Untertitel", BA(2, 2))
        ' Column 14 of picture 2 is expected to hold "1" after the format choice and the one step
        ' of P_Vpos.
        Assert.Equal("1", BA(2, 14))
    End Sub

    <Fact>
    Public Sub ZusatzAufDenPapierkorbNurNachJa()
        Geöffnet()
        ' The drop below carries no data (Nothing), so dragname alone tells the recycle bin which
        ' extra is dropped.
        dragname = "P_Sound"
        Dim antwort As String = "Nein"
        ' The lambda reads antwort when it runs, so changing antwort changes the answer of the
        ' next drop. The confirmation is a modal form with buttons named "Ja" and "Nein", not a
        ' message box: OhneMeldungen passes only such forms to the dialog action, and Knopf clicks
        ' the button by its control name.
        Dim fallen = Sub() OhneMeldungen(Sub() Auslösen(R.Papierkorb, "OnDragDrop", New DragEventArgs(Nothing, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)),
                                         Sub(f) Knopf(f, antwort).PerformClick())
        fallen()
        ' After "Nein" the sound entry in column 4 is unchanged.
        Assert.Equal("stille.mp3|2", BA(2, 4))
        antwort = "Ja"
        fallen()
        Assert.Equal("", BA(2, 4))
        Assert.Equal("", R.P_Sound.Text)
        ' After "Ja" only the dropped sound is removed; column 6 of the same picture stays filled.
        Assert.NotEqual("", BA(2, 6))
    End Sub

    <Fact>
    Public Sub ZusaetzeAufAnderesBildKopieren()
        Geöffnet()
        OhneMeldungen(Sub() R.m_ZusätzeCopy.PerformClick(),
                      Sub(f)
                          Dim z As ZusätzeCopy = f
                          z.NachBild.Value = 4
                          ' With P_Teilbilder unchecked, column 6 of picture 4 is expected to stay
                          ' empty, while columns 4 and 12 are copied from picture 2.
                          z.P_Teilbilder.Checked = False
                          z.Ok.PerformClick()
                      End Sub)
        Assert.Equal("stille.mp3|2", BA(4, 4))
        Assert.Equal("", BA(4, 6))
        Assert.Equal("Kommentar zum letzten Bild|nur im Entwurf", BA(4, 12))
    End Sub

    <Fact>
    Public Sub SprunglisteAusBildauswahlInBAUndParamTxt()
        Dim a As String = Geöffnet()
        OhneMeldungen(Sub() R.m_Bildsprungliste.PerformClick(),
                      Sub(f)
                          Dim b As Bildauswahl = f
                          b.BildNr.Value = 4
                          b.Ergänzen_B.PerformClick()
                          ' The selection dialog stays open after adding a number, so it is closed
                          ' here; otherwise the modal call would not return.
                          b.Close()
                      End Sub)
        ' The example show's jump list "1,3" gains 4 at its end, and column 15 of picture 4 marks
        ' its membership.
        Assert.Equal("1,3,4", gauswahl)
        Assert.NotEqual("", BA(4, 15))
        R.Speichern.PerformClick()
        Assert.Contains("&gauswahl=1,3,4", File.ReadAllText(a & "param.txt"))
    End Sub

    <Fact>
    Public Sub TitelfarbeAlsFlashFarbeInParamTxt()
        Dim a As String = Geöffnet()
        ' The parameter item is clicked first, so the title colour button works on the parameter
        ' settings.
        R.m_Parameter.PerformClick()
        OhneMeldungen(Sub() R.Titelfarbe.PerformClick(),
                      Sub(f)
                          Dim fa As Farbauswahl = f
                          fa.Rot.Value = &H12
                          fa.Grün.Value = &H34
                          fa.Blau.Value = &HAB
                          fa.OK.PerformClick()
                      End Sub)
        ' Red 0x12, green 0x34 and blue 0xAB are written as "0x" followed by RRGGBB. The field's
        ' back colour shows the same colour, and param.txt stores the text between semicolons.
        Assert.Equal("0x1234AB", R.titelcolorvar.Text)
        Assert.Equal(Color.FromArgb(&H12, &H34, &HAB).ToArgb, R.titelcolorvar.BackColor.ToArgb)
        R.Speichern.PerformClick()
        Assert.Contains(";0x1234AB;", File.ReadAllText(a & "param.txt"))
    End Sub

    <Fact>
    Public Sub ZiehenInPB1SetztTitelposition()
        Geöffnet()
        R.Dateien.SelectedIndex = 0
        ' Picture 1 is selected instead, because the drag below needs its title outline (zusrect),
        ' which must not be empty.
        R.Dateien.SetSelected(1, False)
        Dim r0 As Rectangle = R.PB1.zusrect
        Assert.False(r0.IsEmpty)
        Dim x As Integer = r0.X + r0.Width \ 2
        Dim y As Integer = r0.Y + r0.Height \ 2
        Auslösen(R.PB1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Auslösen(R.PB1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, x + 30, y + 20, 0))
        Auslösen(R.PB1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, x + 30, y + 20, 0))
        Dim z As Rectangle = R.PB1.zusrect
        ' A drag from the outline's centre by (30, 20) moves the outline by exactly that.
        Assert.Equal(New Point(r0.X + 30, r0.Y + 20), z.Location)
        ' PosX1 and PosY1 become the outline's centre as a percentage of the client size. For
        ' example, with a client 200 wide, X 60 and width 60 give a centre at 90 and PosX1 45.
        Assert.Equal(CInt(100 * (z.X + 0.5 * z.Width) / R.PB1.ClientSize.Width), CInt(R.PosX1.Value))
        Assert.Equal(CInt(100 * (z.Y + 0.5 * z.Height) / R.PB1.ClientSize.Height), CInt(R.PosY1.Value))
    End Sub

    <Fact>
    Public Sub GluehlampeZeigtUndVerbirgtDenTip()
        ' Only a shown main window is needed here, not an opened show.
        Gestartet()
        Auslösen(R.Glühlampe1, "OnClick", EventArgs.Empty)
        Assert.True(R.Tip.Visible)
        ' With the German setting the tip box shows TB1TextDE; a second click hides the tip again.
        Assert.Equal(R.TB1TextDE, R.TB.Text)
        Auslösen(R.Glühlampe1, "OnClick", EventArgs.Empty)
        Assert.False(R.Tip.Visible)
    End Sub

    <Fact>
    Public Sub UmschaltF10OeffnetDieUebersichtDerZusaetze()
        Geöffnet()
        ' Shift+F10 is raised on the main form's own KeyDown, not on a child control.
        Auslösen(R, "OnKeyDown", New KeyEventArgs(Keys.F10 Or Keys.Shift))
        Dim z As Zusaetze = LORVORIA.My.MyProject.Forms.Zusaetze
        Assert.True(z.Visible)
        ' Grid row 1, cell 4 carries the same sound entry that BA(2, 4) holds in the other tests.
        Assert.Equal("stille.mp3|2", z.Grid.Rows(1).Cells(4).Value)
        z.Close()
    End Sub

End Class
