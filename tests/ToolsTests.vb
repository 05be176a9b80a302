''' <summary>The rules in Tools that the show and import jobs rest on.</summary>
Public Class ToolsTests

    <Fact>
    Public Sub Zeichenketten()
        ' Token counts from 1: position 2 gives "B", and a position past the end or a Nothing
        ' input gives "".
        Assert.Equal("B", Token("A;B;C", 2, ";"))
        Assert.Equal("", Token("A;B;C", 10, ";"))
        Assert.Equal("", Token(Nothing, 1, ";"))
        ' The result is True only when every character of the first string is in the second.
        Assert.True(Enthalten("005", "0123456789"))
        Assert.False(Enthalten("0a5", "0123456789"))
        ' Stuff replaces 4 characters from position 1, counting from 1, so "B005" becomes "B008"
        ' and ".jpg" is kept.
        Assert.Equal("B008.jpg", Stuff("B005.jpg", 1, 4, "B008"))
        ' The number is padded to three digits, and 123 needs no padding.
        Assert.Equal("B005", Bildname(5))
        Assert.Equal("B123", Bildname(123))
    End Sub

    <Fact>
    Public Sub FlashFarbeWirdOleFarbe()
        ' "0x123456" is read as red 12, green 34, blue 56; an OLE colour stores these in the
        ' opposite byte order, and FromOle must bring back the same three parts.
        Assert.Equal(Color.FromArgb(&H12, &H34, &H56).ToArgb, ColorTranslator.FromOle(ColorFlashToVB("0x123456")).ToArgb)
    End Sub

    <Fact>
    Public Sub DateinamenFuersInternet()
        ' An empty result means the name is acceptable, while a space or an umlaut gives a
        ' non-empty message.
        Assert.Equal("", FileNameOk("bild_01-a.jpg"))
        Assert.NotEqual("", FileNameOk("mein bild.jpg"))
        Assert.NotEqual("", FileNameOk("bär.jpg"))
    End Sub

    <Fact>
    Public Sub DateienAuflistenSortiertUndFiltert()
        Dim d As String = NeuerOrdner()
        For Each n As String In {"B010.jpg", "B002.JPG", "B001.jpg", "notiz.txt"}
            File.WriteAllText(Path.Combine(d, n), "")
        Next
        Dim lb As New ListBox
        DateienAuflisten(lb, d & "\", "*.jpg")
        ' The filter ignores case, so B002.JPG is kept, notiz.txt is dropped, and the names come
        ' out sorted.
        Assert.Equal({"B001.jpg", "B002.JPG", "B010.jpg"}, lb.Items.Cast(Of String).ToArray)
    End Sub

    <Fact>
    Public Sub ShowDirOkVerlangtPictures()
        Dim d As String = NeuerOrdner()
        ' Both a folder without pictures and a folder that does not exist fail the check.
        Assert.False(ShowDirOk(d & "\"))
        Assert.False(ShowDirOk(d & "\fehlt\"))
        Directory.CreateDirectory(Path.Combine(d, "pictures"))
        Assert.True(ShowDirOk(d & "\"))
    End Sub

    <Fact>
    Public Sub SaveSkalJPEGBegrenztUndBehaeltSeitenverhaeltnis()
        Dim d As String = NeuerOrdner()
        Dim quelle As String = Path.Combine(d, "gross.jpg")
        Dim ziel As String = Path.Combine(d, "B001.jpg")
        JpegSchreiben(quelle, 2000, 1500)
        ' The target already exists with other content, so the call must overwrite it.
        File.WriteAllText(ziel, "alt")
        ' With a limit of 0,75 megapixels, a 4:3 picture may be at most 1000 × 750, since 1000 ×
        ' 750 = 750000; the range allows for rounding down.
        SaveSkalJPEG(True, Nothing, "0,75", 90, quelle, ziel)
        Using b As New Bitmap(ziel)
            Assert.True(b.Width * b.Height <= 750000)
            Assert.InRange(b.Width, 990, 1000)
            Assert.Equal(CDbl(4 / 3), b.Width / b.Height, 2)
        End Using
        ' When the first argument is False, no scaling is done and the full width of 2000 is kept.
        SaveSkalJPEG(False, Nothing, "0,75", 90, quelle, ziel)
        Using b As New Bitmap(ziel)
            Assert.Equal(2000, b.Width)
        End Using
    End Sub

End Class
