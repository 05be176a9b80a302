''' <summary>Picture import jobs, through the import windows as the main window opens them.</summary>
Public Class ImportTests

    ''' <summary>
    ''' These flags reach the private fields and methods of the import windows, such as FlagShft,
    ''' MarkiereKomplex and Ex_Scroll.
    ''' </summary>
    Private Const Privat As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>A folder with n pictures Foto1.jpg ... of the given size.</summary>
    Private Function Quelle(ByVal n As Integer, ByVal breite As Integer, ByVal hoehe As Integer) As String
        Dim d As String = NeuerOrdner()
        For i As Integer = 1 To n
            JpegSchreiben(Path.Combine(d, "Foto" & i & ".jpg"), breite, hoehe)
        Next
        ' The plain temp path is returned without BSlash, so callers convert it where a registry
        ' value needs that separator.
        Return d
    End Function

    ''' <summary>ImportBild opened from the menu on the folder q, with the first n files selected.</summary>
    Private Function Liste(ByVal q As String, ByVal n As Integer) As ImportBild
        ' ImportBild lists the files of the folder stored under ArchivDir, so the source folder is
        ' set there before the menu opens the window.
        Einstellen("ArchivDir", q)
        R.m_BildimportLst.PerformClick()
        ' This is the default instance, the same object the menu item just opened.
        Dim ib As ImportBild = LORVORIA.My.MyProject.Forms.ImportBild
        For i As Integer = 0 To n - 1
            ib.DL.Dateien.SetSelected(i, True)
        Next
        Return ib
    End Function

    ''' <summary>Lets the window work until fertig holds (the background worker makes the thumbnails), 20 s at most.</summary>
    Private Sub Warte(ByVal fertig As Func(Of Boolean))
        ' The loop pumps messages with DoEvents so that the worker's completion reaches the UI
        ' thread. After 20 s it returns anyway, so a stuck worker makes the asserts fail rather
        ' than hang the run.
        Dim bis As Date = Now.AddSeconds(20)
        While Now < bis AndAlso Not fertig()
            Application.DoEvents()
        End While
    End Sub

    <Fact>
    Public Sub ListeHaengtZweiBegrenzteBilderAn()
        Dim a As String = BeispielKopie()
        Öffne(a)
        Dim ib As ImportBild = Liste(Quelle(2, 2000, 1500), 2)
        ib.Begrenzen.Checked = True
        ' The limit uses a decimal comma: 0,75 megapixels is 750000 pixels, while each source has
        ' 2000 × 1500 = 3000000 pixels.
        ib.MPLimit.Text = "0,75"
        OhneMeldungen(Sub() ib.Anfügen.PerformClick())
        ib.Close()
        ' The example's four pictures plus the two appended give six, and the last one is B006.
        Assert.Equal(6, R.Dateien.Items.Count)
        Assert.Equal("6", R.letztesbild.Text)
        Using b As New Bitmap(a & "pictures/B006.jpg")
            Assert.True(b.Width * b.Height <= 750000)
        End Using
    End Sub

    <Fact>
    Public Sub EinfuegenNachBild1VerschiebtZusaetzeUndSprungliste()
        Dim a As String = BeispielKopie()
        Öffne(a)
        gauswahl = "2"
        ' The jump list "2" is written into the table before the insert, so the insert has to move
        ' it.
        R.SprungListeToBA()
        Dim ib As ImportBild = Liste(Quelle(1, 400, 300), 1)
        ib.BildNr1.Value = 1
        ' Inserting one picture after picture 1 makes it the new B002. The old picture 2, with its
        ' sound, its menu line and its place in the jump list, moves to 3.
        OhneMeldungen(Sub() ib.Einfügen.PerformClick())
        ib.Close()
        Assert.Equal(5, R.Dateien.Items.Count)
        Assert.Contains("1 mal ab B002 eingefügt", LORVORIA.My.MyProject.Forms.Protokoll.Liste.Text)
        Assert.Equal("", BA(2, 4))
        Assert.Equal("stille.mp3|2", BA(3, 4))
        Assert.Equal("Stern und Musik", BA(3, 1))
        Assert.Equal("3", gauswahl)
        Assert.Equal("B003", R.MB(4).Text)
        R.Speichern.PerformClick()
        Dim param As String = File.ReadAllText(a & "param.txt")
        Assert.Contains("&menuline04=B003|Stern und Musik", param)
        Assert.Contains("&S003=stille.mp3|2", param)
        ' The trailing vbCrLf makes sure the saved jump list is exactly "3" and not a longer
        ' number.
        Assert.Contains("&gauswahl=3" & vbCrLf, param)
    End Sub

    <Fact>
    Public Sub ExplorerImportiertZweiMarkierteBilder()
        Dim a As String = BeispielKopie()
        Öffne(a)
        ' The Explorer's source is a folder of three pictures, of which only two get marked.
        Einstellen("TreePathExp", BSlash(Quelle(3, 400, 300)))
        Einstellen("TreeTypExp", "N")
        ExpVar = "Rollen"
        R.m_BildimportExp.PerformClick()
        Dim ex As Explorer = LORVORIA.My.MyProject.Forms.Explorer
        Dim zelle = Function(i As Integer) CType(ex.SC.Panel2.Controls("Z" & i.ToString("0000")), Zelle)
        ' Cell names are "Z" plus four digits. The wait ends once cell 1's label is filled, that
        ' is, once its thumbnail is done.
        Warte(Function() zelle(1) IsNot Nothing AndAlso zelle(1).LB.Text <> "")
        ' A plain press on cell 0 sets the anchor. With FlagShft set, MarkiereKomplex on cell 1
        ' then marks the range 0 to 1, as a click with Shift held would.
        Auslösen(zelle(0).PB, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        ' A click with Shift held marks the range from the first one.
        GetType(Explorer).GetField("FlagShft", Privat).SetValue(ex, True)
        GetType(Explorer).GetMethod("MarkiereKomplex", Privat).Invoke(ex, {zelle(1)})
        ex.Anfügen_OB.Checked = True
        OhneMeldungen(Sub() ex.Importieren_B.PerformClick())
        ex.Close()
        Assert.Equal(6, R.Dateien.Items.Count)
        Assert.True(File.Exists(a & "pictures/B006.jpg"))
        ' B006 exists but B007 does not, so exactly the two marked pictures were appended after
        ' the four of the example.
        Assert.False(File.Exists(a & "pictures/B007.jpg"))
    End Sub

    ''' <summary>
    ''' A plain click after scrolling to a partial last row also clears the mark of a cell that row
    ''' left behind; a new layout releases the cells it replaces.
    ''' </summary>
    <Fact>
    Public Sub ExplorerEinfacherKlickNachDemRollenUndNeuesLayout()
        Öffne(BeispielKopie())
        Einstellen("TreePathExp", BSlash(Quelle(1, 40, 30)))
        Einstellen("TreeTypExp", "N")
        Einstellen("RectWahlExp", "0;0;1000;640")
        ExpVar = "Rollen"
        R.m_BildimportExp.PerformClick()
        Dim ex As Explorer = LORVORIA.My.MyProject.Forms.Explorer
        Dim feld = Function(name As String) CInt(GetType(Explorer).GetField(name, Privat).GetValue(ex))
        Dim zelle = Function(i As Integer) CType(ex.SC.Panel2.Controls("Z" & i.ToString("0000")), Zelle)
        Dim klick = Sub(z As Zelle) GetType(Explorer).GetMethod("MarkiereKomplex", Privat).Invoke(ex, {z})
        ' Two rows more than the cells hold, the last with one picture.
        Dim sp As Integer = feld("Spalten")
        ' For example, with 5 columns and ZeiPlus 3 this gives 5 * 4 + 1 = 21 pictures, so the
        ' last row holds a single picture.
        Dim n As Integer = sp * (feld("ZeiPlus") + 1) + 1
        ex.VB.treepath = BSlash(Quelle(n, 40, 30))
        ' Splitten reloads the cells from the new treepath.
        ex.VB.Splitten()
        Warte(Function() zelle(sp + 1) IsNot Nothing AndAlso zelle(sp + 1).LB.Text <> "")
        Dim zurueck As Zelle = zelle(sp + 1)
        ' A cell in the second row is marked before scrolling, so that scrolling leaves a marked
        ' cell behind.
        klick(zurueck)
        ex.SC.Panel2.AutoScrollPosition = New Point(0, 2 * HZelle + 1)
        ' Setting AutoScrollPosition does not raise Scroll, so the handler is invoked directly.
        ' Scrolling past two rows must set iFirst to the first cell of the third row.
        GetType(Explorer).GetMethod("Ex_Scroll", Privat).Invoke(ex, {ex.SC.Panel2, New ScrollEventArgs(ScrollEventType.ThumbPosition, 0, 1)})
        Assert.Equal(2 * sp, feld("iFirst"))
        klick(zelle(n - 1))
        ' The plain click on the last cell must also return the cell marked before scrolling to
        ' Ivory.
        Assert.Equal(Color.Ivory, zurueck.BackColor)
        ex.NewLayout()
        Assert.True(zurueck.IsDisposed)
        ' The cell created by the new layout gets a thumbnail as wide as WPic.
        Assert.Equal(WPic, zelle(0).PB.BackgroundImage.Width)
        ex.Close()
    End Sub

    ''' <summary>A Shift click with no plain click before it marks nothing; a new layout releases the cells it replaces.</summary>
    <Fact>
    Public Sub ImportBildExpShiftKlickOhneAnkerUndNeuesLayout()
        Öffne(BeispielKopie())
        Path_Ein = BSlash(Quelle(3, 40, 30))
        ExpVar = "Zeilen"
        R.m_BildimportExp.PerformClick()
        Dim ie As ImportBildExp = LORVORIA.My.MyProject.Forms.ImportBildExp
        Dim zelle = Function(i As Integer) CType(ie.SC.Panel2.Controls("Z" & i.ToString("0000")), Zelle)
        ' The wait ends once cell 3 has a Tag, so its thumbnail is done before marking.
        Warte(Function() zelle(3) IsNot Nothing AndAlso zelle(3).Tag.ToString <> "")
        GetType(ImportBildExp).GetField("FlagShft", Privat).SetValue(ie, True)
        GetType(ImportBildExp).GetMethod("Markierung", Privat).Invoke(ie, {zelle(3)})
        ' A Shift click with no earlier plain click leaves the import button disabled.
        Assert.False(ie.Importieren_B.Enabled)
        Dim alt As Zelle = zelle(1)
        ie.NewLayout()
        Assert.True(alt.IsDisposed)
        ie.Close()
    End Sub

    <Fact>
    Public Sub ImportBildExpLaesstSichSchliessen()
        Öffne(BeispielKopie())
        ExpVar = "Zeilen"
        R.m_BildimportExp.PerformClick()
        Dim ie As ImportBildExp = LORVORIA.My.MyProject.Forms.ImportBildExp
        ' The window must still close with focus in the MPLimit field, and the main window must
        ' remain enabled afterwards.
        ie.MPLimit.Focus()
        ie.Close()
        Assert.False(ie.Visible)
        Assert.True(R.Enabled)
    End Sub

    <Fact>
    Public Sub LizenzgrenzeVerweigertImport()
        Dim d As String = ShowMitBildern(124)
        Öffne(d)
        Dim ib As ImportBild = Liste(Quelle(2, 40, 30), 2)
        Dim texte = OhneMeldungen(Sub() ib.Anfügen.PerformClick())
        ib.Close()
        ' With 124 pictures present, the first picture to be added would be number 125, and the
        ' refusal message names that number.
        Assert.Contains(texte, Function(t) t.Contains("125"))
        Assert.Equal(124, R.Dateien.Items.Count)
        ' Neither the picture list nor the pictures folder changes, so the refusal happens before
        ' any file is written.
        Assert.False(File.Exists(Path.Combine(d, "pictures", "B125.jpg")))
    End Sub

End Class
