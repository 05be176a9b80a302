Imports Microsoft.Win32

''' <summary>The jobs of the dialogs, run without showing them modally.</summary>
Public Class DialogTests

    <Fact>
    Public Sub ShowNewLegtShowOrdnerAnUndMeldetIhnRahmen()
        Dim neu As String = Path.Combine(NeuerOrdner(), "meine_show")
        ' The globals are set to known values first, so each assert below shows what Übernehmen
        ' changed: PathShow from "C:\" to the new folder, and GroupShow from "Tree" to "Drive".
        exitok = False : neueshow = False : PathShow = "C:\" : ShowDir = "" : GroupShow = "Tree"
        Using f As New ShowNew
            f.Ordner.Text = neu & "\"
            f.Format1.Checked = True
            ' Übernehmen must return True without raising any message.
            Assert.Empty(OhneMeldungen(Sub() Assert.True(f.Übernehmen())))
        End Using
        ' Each of the four subfolders must be created under the new show folder.
        For Each u As String In {"pictures", "animations", "sounds", "fscommand"}
            Assert.True(Directory.Exists(Path.Combine(neu, u)), u)
        Next
        Assert.Equal(BSlash(neu), ShowDir)
        Assert.Equal(ShowDir, PathShow)
        Assert.True(ShowDirOk(ShowDir))
        Assert.Equal("Drive", GroupShow)
        Assert.True(neueshow)
        Assert.True(exitok)
    End Sub

    <Fact>
    Public Sub ShowNewLehntLeerenNamenUndVorhandenenOrdnerAb()
        Dim vorhanden As String = NeuerOrdner()
        exitok = False : neueshow = False : PathShow = "alt"
        Using f As New ShowNew
            ' The inputs are empty, blank, an existing folder with and without a trailing
            ' backslash, and a relative name. Each must be refused with exactly one message while
            ' the dialog stays undisposed.
            For Each eingabe As String In {"", "  ", vorhanden, vorhanden & "\", "relativ"}
                f.Ordner.Text = eingabe
                Dim meldungen As List(Of String) = OhneMeldungen(Sub() Assert.False(f.Übernehmen()))
                Assert.Single(meldungen)
                Assert.False(f.IsDisposed)          ' der Dialog bleibt offen
            Next
            ' exitok is set to True just before Verwerfen, so the assert below shows that
            ' Verwerfen resets it to False.
            exitok = True
            f.Verwerfen()
        End Using
        Assert.False(exitok)
        Assert.False(neueshow)
        Assert.Equal("alt", PathShow)
        ' The existing folder stays empty and no relative folder is created, so a refused input
        ' writes nothing to disk.
        Assert.Empty(Directory.GetFileSystemEntries(vorhanden))
        Assert.False(Directory.Exists("relativ"))
    End Sub

    <Fact>
    Public Sub FreischaltungLehntJedenCodeAbUndLaesstLizenzStehen()
        ' rkey can still be Nothing when no earlier test has set it. The key is created so that
        ' Lizenzwerte can open it, because OpenSubKey yields Nothing for a missing key.
        If rkey Is Nothing Then rkey = Registry.CurrentUser
        rkey.CreateSubKey("Software\Lorvoria").Close()
        Dim vorher() As Object = Lizenzwerte()
        LIZVAR = "L" : LIZWEB = "F"
        Using f As New Freischaltung
            ' Every code, from empty to 64 nines, must raise exactly one message and change
            ' neither the registry values nor LIZVAR and LIZWEB.
            For Each code As String In {"", "1234-5678-9012", "T", "StudioDS=T", New String("9"c, 64)}
                f.Code.Text = code
                Assert.Single(OhneMeldungen(Sub() f.CodePrüfen()))
            Next
        End Using
        Assert.Equal(vorher, Lizenzwerte())
        Assert.Equal("L", LIZVAR)
        Assert.Equal("F", LIZWEB)
    End Sub

    ''' <summary>
    ''' GetValue returns Nothing for a name that was never written, so the before-and-after
    ''' comparison also holds when no licence values exist.
    ''' </summary>
    Private Function Lizenzwerte() As Object()
        Using k As RegistryKey = rkey.OpenSubKey("Software\Lorvoria")
            Return {k.GetValue("StudioDS"), k.GetValue("StudioW")}
        End Using
    End Function

    <Fact>
    Public Sub HilfeZeigtDasKapitelVonHilfecodeUndFolgtIhm()
        deutsch = True
        hilfecode = "7.1.2."
        Dim h As New Hilfe
        Try
            ' The German title prefix is "Hilfe - " and the English one is "Help - ". Each Show on
            ' the already shown form reloads the chapter for the current hilfecode.
            Assert.Empty(OhneMeldungen(Sub() h.Show()))
            Assert.Equal("Hilfe - Bildimport aus Explorer", h.Text)
            hilfecode = "7.1."
            h.Show()
            Assert.Equal("Hilfe - Bildimport", h.Text)
            Assert.Contains("Zeilensprung", h.Inhalt.Text)
            deutsch = False
            hilfecode = "0."
            h.Show()
            Assert.Equal("Help - The main window", h.Text)
            ' Ein Code ohne eigenes Kapitel zeigt das übergeordnete.
            hilfecode = "7.1.9."
            h.Show()
            Assert.Equal("Help - Picture import", h.Text)
        Finally
            h.Close()
            deutsch = True
            hilfecode = "0."
        End Try
    End Sub

    <Fact>
    Public Sub AlleTipsZeigtDieTipsDerAktuellenSprache()
        Dim r As Rahmen = LORVORIA.My.MyProject.Forms.Rahmen
        r.TB1TextDE = "Tip eins"
        ' The English tip text is left empty. The assert then shows that the English list does not
        ' repeat the German tip but is still not empty.
        r.TB1TextEN = ""
        Dim t As New AlleTips
        Try
            deutsch = True
            Assert.Empty(OhneMeldungen(Sub() t.Show()))
            Assert.Equal("Tip eins", t.Tips.Text)
            ' The form is hidden first, so the second Show makes it visible again and its text is
            ' filled for the new language.
            t.Hide()
            deutsch = False
            t.Show()
            Assert.DoesNotContain("Tip eins", t.Tips.Text)
            Assert.NotEqual("", t.Tips.Text)
        Finally
            t.Close()
            deutsch = True
        End Try
    End Sub

End Class
