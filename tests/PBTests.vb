Imports Microsoft.Win32

''' <summary>Vorschaubilder mit Zusatzflächen (MyPBBild, MyPBZusätze) und die Explorer-Optionen.</summary>
Public Class PBTests

    ''' <summary>Macht die geschützten Maus-Methoden aufrufbar, wie das Framework sie aufruft.</summary>
    Private Class ZiehPB
        Inherits PBZusätze.MyPBZusätze
        ''' <summary>
        ''' These wrappers call the protected mouse methods directly, with the left button and the
        ''' given client coordinates.
        ''' </summary>
        Sub Drücken(ByVal x As Integer, ByVal y As Integer)
            OnMouseDown(New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        End Sub
        Sub Ziehen(ByVal x As Integer, ByVal y As Integer)
            OnMouseMove(New MouseEventArgs(MouseButtons.Left, 0, x, y, 0))
        End Sub
        Sub Loslassen(ByVal x As Integer, ByVal y As Integer)
            OnMouseUp(New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        End Sub
    End Class

    Private Shared Function ZiehPBAufForm(ByVal f As Form) As ZiehPB
        ' The control is 200 × 150 with its outline at (50, 40), 60 wide and 30 high; the drag
        ' tests below compute from these numbers.
        Dim pb As New ZiehPB With {.Size = New Size(200, 150), .zusrect = New Rectangle(50, 40, 60, 30)}
        f.Controls.Add(pb)
        ' Ein zweites Feld, das den Fokus vorher hat.
        f.Controls.Add(New TextBox With {.Top = 160})
        f.Show()
        ' Controls(1) is the text box added second, so focus starts outside the picture box.
        ' DoEvents lets the Show and the Focus take effect.
        f.Controls(1).Focus()
        Application.DoEvents()
        Return pb
    End Function

    <Fact>
    Public Sub ZiehenVerschiebtZusrectUmDieMausbewegungUndMeldetJedeBewegung()
        Using f As New Form With {.ShowInTaskbar = False}
            Dim pb As ZiehPB = ZiehPBAufForm(f)
            Dim gemeldet As New List(Of Rectangle)
            ' Each change event records the outline at that moment, so the test sees both how many
            ' moves were reported and where they went.
            AddHandler pb.zusrectChanged, Sub() gemeldet.Add(pb.zusrect)

            ' Ein Druck außerhalb des Umrisses zieht nicht, ebenso einer bei verborgenem Umriss.
            pb.Drücken(10, 10) : pb.Ziehen(30, 30) : pb.Loslassen(30, 30)
            pb.zeigrect = False
            pb.Drücken(60, 50) : pb.Ziehen(70, 60) : pb.Loslassen(70, 60)
            Assert.Empty(gemeldet)
            Assert.Equal(New Rectangle(50, 40, 60, 30), pb.zusrect)

            pb.zeigrect = True
            ' Rahmen braucht später LostFocus, also muss die PictureBox den Fokus annehmen.
            Assert.True(pb.CanSelect)
            Assert.False(pb.Focused)
            ' The press at (60, 50) holds the outline 10 right of its left edge and 10 below its
            ' top edge, and it must also move focus to the picture box.
            pb.Drücken(60, 50)
            Assert.True(pb.Focused)
            pb.Ziehen(70, 45)
            ' The first move by (10, -5) gives (60, 35). Repeating the same point changes nothing
            ' and is not reported. The move to (75, 60) gives (65, 50). Releasing at that point
            ' adds no report.
            pb.Ziehen(70, 45)
            pb.Ziehen(75, 60)
            pb.Loslassen(75, 60)
            Assert.Equal({New Rectangle(60, 35, 60, 30), New Rectangle(65, 50, 60, 30)}, gemeldet)
            ' Nach dem Loslassen bewegt die Maus nichts mehr.
            pb.Ziehen(100, 100)
            Assert.Equal(2, gemeldet.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ZiehenHältDieMitteImClient()
        Using f As New Form With {.ShowInTaskbar = False}
            Dim pb As ZiehPB = ZiehPBAufForm(f)
            Dim w As Integer = pb.ClientSize.Width
            ' Griff 10 rechts der linken Kante; weit nach links und unten gezogen bleibt die Mitte
            ' auf dem linken und dem unteren Rand, das Rechteck ragt halb hinaus.
            pb.Drücken(60, 50)
            ' The outline's centre is held inside the client. At x -500 and y 900, the centre
            ' clamps to x 0 and y ClientSize.Height, so the rectangle's left edge is -30 and its
            ' top is the height minus 15.
            pb.Ziehen(-500, 900)
            Assert.Equal(New Rectangle(-30, pb.ClientSize.Height - 15, 60, 30), pb.zusrect)
            ' Zurück im Client folgt es wieder dem Griffpunkt.
            pb.Ziehen(w - 20, 20)
            pb.Loslassen(w - 20, 20)
            Assert.Equal(New Rectangle(w - 30, 10, 60, 30), pb.zusrect)
        End Using
    End Sub

    ''' <summary>True, wenn in Spalte x zwischen y1 und y2 ein Punkt die Farbe c hat.</summary>
    Private Shared Function FarbeInSpalte(ByVal bmp As Bitmap, ByVal x As Integer, ByVal y1 As Integer, ByVal y2 As Integer, ByVal c As Color) As Boolean
        For y As Integer = y1 To y2
            ' ToArgb is compared because Color equality also compares names, and a pixel read from
            ' a bitmap never equals a named colour.
            If bmp.GetPixel(x, y).ToArgb = c.ToArgb Then Return True
        Next
        Return False
    End Function

    Private Shared Function Zeichnen(ByVal pb As PBBild.MyPBBild) As Bitmap
        Dim bmp As New Bitmap(pb.Width, pb.Height)
        ' DrawToBitmap renders the control's own painting off screen, so the test needs no screen
        ' capture.
        pb.DrawToBitmap(bmp, New Rectangle(0, 0, pb.Width, pb.Height))
        Return bmp
    End Function

    <Fact>
    Public Sub BildZeichntGezeigteRechteckeAmBandIn16zu9()
        Dim rot As Color = PBBild.MyPBBild.RectFarbe(5)
        Dim grün As Color = PBBild.MyPBBild.RectFarbe(6)
        Using f As New Form With {.ShowInTaskbar = False}
            Dim pb As New PBBild.MyPBBild With {.Size = New Size(320, 240), .BackColor = Color.White}
            f.Controls.Add(pb)
            f.Show()
            pb.drawrect5 = New Rectangle(100, 20, 80, 40)
            pb.zeigrect5 = True
            pb.drawrect6 = New Rectangle(100, 100, 80, 40)
            pb.zeigrect6 = False
            ' 16:9: Band 9*320/16 = 180 hoch, Oberkante (240-180)/2 + 128*180/768 = 30 + 30 = 60.
            pb.zeigcut = True
            pb.vertpos = 128
            Using bmp As Bitmap = Zeichnen(pb)
                Assert.True(FarbeInSpalte(bmp, 10, 59, 61, PBBild.MyPBBild.CutFarbe))
                ' Rectangle 5's top edge is expected near y 80, 20 below the band top, and not at
                ' its plain y 20.
                Assert.True(FarbeInSpalte(bmp, 140, 79, 81, rot))
                Assert.False(FarbeInSpalte(bmp, 140, 10, 30, rot))
                ' Rectangle 6 is hidden, so no green appears anywhere below y 90.
                Assert.False(FarbeInSpalte(bmp, 140, 90, 239, grün))
            End Using
            ' 4:3: der ganze Client ist der Rahmen, vertpos zählt nicht.
            pb.zeigcut = False
            Using bmp As Bitmap = Zeichnen(pb)
                ' Without the band, rectangle 5's top edge sits at y 20, and no edge appears
                ' around y 80.
                Assert.True(FarbeInSpalte(bmp, 140, 19, 21, rot))
                Assert.False(FarbeInSpalte(bmp, 140, 70, 90, rot))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BildDrehtNurRechteck3UmSeineMitte()
        Dim farbe As Color = PBBild.MyPBBild.RectFarbe(3)
        Using f As New Form With {.ShowInTaskbar = False}
            Dim pb As New PBBild.MyPBBild With {.Size = New Size(320, 240), .BackColor = Color.White}
            f.Controls.Add(pb)
            f.Show()
            ' 100x20 um die Mitte (160,110), um 90° gedreht: 20 breit, 100 hoch, linke Kante x = 150.
            pb.drawrect3 = New Rectangle(110, 100, 100, 20)
            pb.zeigrect3 = True
            pb.winkelZT = 90
            Using bmp As Bitmap = Zeichnen(pb)
                ' Columns 148 to 152 at row 70 allow for rounding of the left edge at x 150.
                Assert.True(Enumerable.Range(148, 5).Any(Function(x) FarbeInSpalte(bmp, x, 70, 70, farbe)))
                ' Column 115, rows 95 to 125, would cross the unrotated top and bottom edges at y
                ' 100 and 120, so finding no colour there shows that only the rotated form is
                ' drawn.
                Assert.False(FarbeInSpalte(bmp, 115, 95, 125, farbe))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub OptionenSchreibenDieWerteUndMeldenNurEineÄnderung()
        ' The tuple saves the globals this test changes, and the Finally block restores them for
        ' the other tests.
        Dim alt = (ThumbSize, SpeedVar, ExpVar, Zeilensprung, SubNodeSize, rkey)
        Try
            ' As Init leaves it: the current user's registry with the program's key.
            rkey = Registry.CurrentUser
            ' With False, DeleteSubKeyTree does not throw when the key is missing, so the test
            ' starts from an empty program key.
            Registry.CurrentUser.DeleteSubKeyTree("Software\Lorvoria", False)
            Registry.CurrentUser.CreateSubKey("Software\Lorvoria").Close()
            ThumbSize = "2" : SpeedVar = "S" : ExpVar = "Rollen" : Zeilensprung = 1 : SubNodeSize = 100
            Using f As New Opt_Explorer
                f.Anzeigen()
                ' Accepting unchanged values reports no change but still writes the values to the
                ' registry.
                Assert.Empty(OhneMeldungen(Sub() f.Übernehmen()))
                Assert.False(OptExpChanged)
                Using k As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Lorvoria")
                    Assert.Equal("S", k.GetValue("Speedvar"))
                    Assert.Equal(100, CInt(k.GetValue("SubNodeSize")))
                End Using

                f.Groß.Checked = True
                f.Genau.Checked = True
                f.Zeilen.Checked = True
                f.Sprung.Value = 2
                f.Knoten.Value = 250
                Assert.Empty(OhneMeldungen(Sub() f.Übernehmen()))
                Assert.True(OptExpChanged)
                ' Groß gives ThumbSize "3", Genau gives SpeedVar "L", and Zeilen moves ExpVar away
                ' from "Rollen".
                Assert.Equal(("3", "L", 2), (ThumbSize, SpeedVar, Zeilensprung))
                ' Die Namen, unter denen Rahmen_Load liest.
                Using k As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Lorvoria")
                    Assert.Equal("3", k.GetValue("ThumbSize"))
                    Assert.Equal("L", k.GetValue("Speedvar"))
                    Assert.NotEqual("Rollen", k.GetValue("ExpVar"))
                    Assert.Equal(2, CInt(k.GetValue("Zeilensprung")))
                    Assert.Equal(250, CInt(k.GetValue("SubNodeSize")))
                End Using

                ' Erneutes Anzeigen setzt die Meldung zurück.
                f.Anzeigen()
                Assert.False(OptExpChanged)
            End Using
        Finally
            ThumbSize = alt.ThumbSize : SpeedVar = alt.SpeedVar : ExpVar = alt.ExpVar
            Zeilensprung = alt.Zeilensprung : SubNodeSize = alt.SubNodeSize : rkey = alt.rkey
        End Try
    End Sub

End Class
