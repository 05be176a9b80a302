''' <summary>Verzeichnisbaum, Dateiliste und der Dialog "Bildshow wählen" auf selbst angelegten Ordnern.</summary>
Public Class TreeTests

    ' Fünf Bilder mit Endung .jpg (eines groß geschrieben), dazu .jpeg, .txt und ein Unterordner.
    Private Function Bilderordner() As String
        Dim d As String = NeuerOrdner()
        ' Only five names end in .jpg when case is ignored; f.jpeg and g.txt let the tests check
        ' that they are left out.
        For Each n As String In {"a.jpg", "b.JPG", "c.jpg", "d.jpg", "e.jpg", "f.jpeg", "g.txt"}
            File.WriteAllText(Path.Combine(d, n), "")
        Next
        Directory.CreateDirectory(Path.Combine(d, "Unter"))
        Return d
    End Function

    ' Mit Fenster, damit der TreeView eine programmatische Auswahl meldet wie einen Klick.
    Private Function Gezeigt(ByVal c As Control) As Form
        Dim f As New Form
        f.Controls.Add(c)
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub SplittenOeffnetPfadOhneRuecksichtAufSchreibweise()
        Dim d As String = NeuerOrdner()
        Dim strand As String = Path.Combine(d, "Urlaub", "Strand")
        Directory.CreateDirectory(strand)
        Dim vb As New VerzBaumExp
        Dim gemeldet As New List(Of String)
        ' Records treepath at every AfterSelect, so the test can see both the number of selections
        ' and the path each one reported.
        AddHandler vb.AfterSelect, Sub() gemeldet.Add(vb.treepath)

        ' The path is upper-cased but must still be found, and it is reported with its real casing
        ' and a trailing backslash.
        vb.treepath = (d & "\urlaub\STRAND").ToUpper
        vb.Splitten()
        Assert.True(vb.gefunden)
        Assert.Equal({strand & "\"}, gemeldet)

        ' Ein verschwundener Unterordner öffnet den nächsten vorhandenen darüber.
        vb.treepath = strand & "\weg\tiefer\"
        vb.Splitten()
        Assert.True(vb.gefunden)
        Assert.Equal({strand & "\", strand & "\"}, gemeldet)

        ' Existiert kein Teil des Pfades, gibt es kein AfterSelect.
        vb.treepath = "Q:\nirgends\"
        vb.Splitten()
        Assert.False(vb.gefunden)
        Assert.NotEqual("", vb.treefehler)
        Assert.Equal(2, gemeldet.Count)
    End Sub

    <Fact>
    Public Sub BereichsknotenFuerExplorer()
        Dim d As String = Bilderordner()
        ' SubNodeSize 2 groups the pictures in pairs of numbers.
        Dim vb As New VerzBaumExp With {.SubNodeSize = 2, .treegroup = "Drive", .treetyp = "N", .treepath = d, .deutsch = True}
        Dim anzahl As Integer
        Using fenster As Form = Gezeigt(vb)
            ' Wie Explorer.VB_AfterSelect: zu viele Bilder, also den Knoten öffnen.
            AddHandler vb.AfterSelect, Sub()
                                           anzahl += 1
                                           If vb.treetyp <> "V" Then vb.ÖffneKnoten()
                                       End Sub
            vb.Splitten()
            Assert.Equal(1, anzahl)
            Dim ordner As TreeNode = vb.TV.SelectedNode
            Assert.True(ordner.IsExpanded)
            ' Five pictures in pairs give the ranges 1-2, 3-4 and 5-5, with the subfolder listed
            ' after them; f.jpeg does not count.
            Assert.Equal({"Bild 0001-0002", "Bild 0003-0004", "Bild 0005-0005", "Unter"},
                         ordner.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)

            ' Selecting a range node in code must raise AfterSelect just as a click would, and it
            ' switches treetyp to "V".
            vb.TV.SelectedNode = ordner.Nodes(1)
            Assert.Equal(2, anzahl)
            Assert.Equal("V", vb.treetyp)
            ' Gelesen wie Explorer.FiltereDateien und Explorer.VB_AfterSelect.
            Dim teile() As String = vb.treepath.Split("\")
            ' treepath ends in a backslash, so the last split part is empty and the range name is
            ' the one before it: "Bild 0003-0004" gives 3 from Substring(5, 4) and 4 from
            ' Substring(10, 4).
            Dim aa As String = teile(teile.Length - 2)
            Assert.Equal(3, CInt(aa.Substring(5, 4)))
            Assert.Equal(4, CInt(aa.Substring(10, 4)))
            Assert.Equal(d, New DirectoryInfo(vb.treepath).Parent.FullName)

            ' Der gespeicherte Bereich (Rahmen liest TreePathExp klein geschrieben) öffnet wieder.
            Dim gemerkt As String = vb.treepath
            ' The lower-cased path must reopen the same range and give back the original casing.
            vb.treepath = gemerkt.ToLower
            vb.Splitten()
            Assert.Equal(3, anzahl)
            Assert.Equal("V", vb.treetyp)
            Assert.Equal(gemerkt, vb.treepath)

            ' Ein gespeicherter Bereich, den es nicht mehr gibt, öffnet seinen realen Ordner.
            vb.treepath = d & "\Bild 0007-0008\"
            vb.treetyp = "V"
            vb.Splitten()
            Assert.True(vb.gefunden)
            Assert.Equal("N", vb.treetyp)
            Assert.Equal(d & "\", vb.treepath)
        End Using
    End Sub

    <Fact>
    Public Sub BereichsknotenFuerImportBildExp()
        Dim d As String = Bilderordner()
        Dim vb As New VerzBaumExp With {.SubNodeSize = 2, .treepath = d, .deutsch = False}
        Using fenster As Form = Gezeigt(vb)
            vb.Splitten()
            ' ÖffneKnoten is called directly here, since no handler is attached yet.
            vb.ÖffneKnoten()
            Dim gemeldet As Integer
            AddHandler vb.AfterSelect, Sub() gemeldet += 1
            ' Nodes(2) is the third range, 5-5, so both numbers read from its text are 5.
            vb.TV.SelectedNode = vb.TV.SelectedNode.Nodes(2)
            Assert.Equal(1, gemeldet)
            Assert.Equal("F", vb.NodeTag)
            ' Gelesen wie ImportBildExp.Timer1_Tick.
            Assert.Equal(5, CInt(vb.SubNodeText.Substring(5, 4)))
            Assert.Equal(5, CInt(vb.SubNodeText.Substring(10, 4)))
            ' Selecting a range node here leaves treepath on the real folder and marks the node
            ' with NodeTag "F".
            Assert.Equal(d & "\", vb.treepath)
        End Using
    End Sub

    <Fact>
    Public Sub DateilisteZeigtNurMusterUndMeldetDateiname()
        Dim d As String = Bilderordner()
        Dim dl As New Dateiliste With {.treepath = d & "\", .muster = "*.jpg"}
        Dim namen As New List(Of String)
        AddHandler dl.Dateien_SelIndChanged, Sub() namen.Add(dl.filename)
        dl.Splitten()
        ' Only the .jpg files are listed, with case ignored, so b.JPG stays while f.jpeg and g.txt
        ' are left out.
        Assert.Equal({"a.jpg", "b.JPG", "c.jpg", "d.jpg", "e.jpg"}, dl.Dateien.Items.Cast(Of String).ToArray)
        ' Selecting index 3 must report exactly one file name, d.jpg.
        dl.Dateien.SetSelected(3, True)
        Assert.Equal({"d.jpg"}, namen)
        Assert.Equal(d & "\", dl.treepath)
    End Sub

    <Fact>
    Public Sub ShowSelectOkUebernimmtGewaehltenOrdner()
        Dim d As String = NeuerOrdner()
        Directory.CreateDirectory(Path.Combine(d, "Alt"))
        Directory.CreateDirectory(Path.Combine(d, "Neu"))
        ' PathShow is preset so that the dialog opens with Alt selected; its sibling at index 1 is
        ' Neu.
        PathShow = d & "\Alt\"
        GroupShow = ""
        Dim meldungen As List(Of String) = OhneMeldungen(
            Sub()
                Using f As New ShowSelect
                    f.Show()
                    ' Der Anwender wählt im Baum die andere Show.
                    f.VB.TV.SelectedNode = f.VB.TV.SelectedNode.Parent.Nodes(1)
                    f.Ok_B.PerformClick()
                End Using
            End Sub)
        Assert.Empty(meldungen)
        Assert.True(exitok)
        ' The path that is taken over ends with a separator, and GroupShow becomes "Drive".
        Assert.Equal(Path.Combine(d, "Neu") & Path.DirectorySeparatorChar, PathShow)
        Assert.Equal("Drive", GroupShow)

        meldungen = OhneMeldungen(
            Sub()
                Using f As New ShowSelect
                    f.Show()
                    ' exitok is set to True before Cancel is pressed, so the check below proves
                    ' that Cancel clears it.
                    exitok = True
                    f.Abbruch_B.PerformClick()
                End Using
            End Sub)
        Assert.Empty(meldungen)
        Assert.False(exitok)
    End Sub

End Class
