Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

''' <summary>
''' Routines shared by the forms: log, strings, file names and pictures.
''' </summary>
Public Module Tools

    '------------------------------ Protokoll ------------------------------

    ''' <summary>
    ''' Appends one line to the log window Protokoll. farbe: "" normal, "B" blue, "R" red, "G"
    ''' green, "L" purple; level 1 is bold. Works before the window is shown and from a worker
    ''' thread, and never shows the window itself.
    ''' </summary>
    Public Sub PP(ByVal text As String, ByVal level As Integer, ByVal farbe As String)
        Protokoll.Schreibe(text, level, farbe)
    End Sub

    '------------------------------ Zeichenketten ------------------------------

    ''' <summary>The n-th field (1-based) of s split at sep, "" when there is none.</summary>
    Public Function Token(ByVal s As String, ByVal n As Integer, ByVal sep As String) As String
        If s Is Nothing Or n < 1 Then Return ""
        Dim teile() As String = s.Split(CChar(sep))
        If n > teile.Length Then Return ""
        Return teile(n - 1)
    End Function

    ''' <summary>True when every character of s occurs in zeichen.</summary>
    Public Function Enthalten(ByVal s As String, ByVal zeichen As String) As Boolean
        For Each c As Char In s
            If zeichen.IndexOf(c) < 0 Then Return False
        Next
        Return True
    End Function

    ''' <summary>Replaces laenge characters of s from the 1-based position start by neu.</summary>
    Public Function Stuff(ByVal s As String, ByVal start As Integer, ByVal laenge As Integer, ByVal neu As String) As String
        Return s.Substring(0, start - 1) & neu & s.Substring(start - 1 + laenge)
    End Function

    ''' <summary>The file stem of picture n, e.g. 5 gives "B005".</summary>
    Public Function Bildname(ByVal n As Integer) As String
        Return "B" & n.ToString(Format000)
    End Function

    ''' <summary>
    ''' The path with exactly one trailing separator. Backslashes become this machine's separator,
    ''' so the result also works where a path is handed to GDI+ (on Windows nothing changes).
    ''' </summary>
    Public Function BSlash(ByVal pfad As String) As String
        pfad = NormPfad(pfad)
        If pfad.EndsWith(Path.DirectorySeparatorChar) Then Return pfad
        Return pfad & Path.DirectorySeparatorChar
    End Function

    ''' <summary>The path with backslashes written as this machine's separator.</summary>
    Friend Function NormPfad(ByVal s As String) As String
        Return s.Replace("\"c, Path.DirectorySeparatorChar)
    End Function

    ''' <summary>"" when the name is fit for the internet (a-z, 0-9, "_", "-", "."), else the reason.</summary>
    Public Function FileNameOk(ByVal name As String) As String
        If name.Contains(" ") Then Return IIf(deutsch, "Leerzeichen", "blank")
        If name <> name.ToLower Then Return IIf(deutsch, "Großbuchstaben", "capital letters")
        If Not Enthalten(name, "abcdefghijklmnopqrstuvwxyz0123456789_-.") Then _
            Return IIf(deutsch, "Umlaut oder Sonderzeichen", "umlaut or special character")
        Return ""
    End Function

    ''' <summary>A Flash colour "0xRRGGBB" as an OLE colour (&amp;HBBGGRR).</summary>
    Public Function ColorFlashToVB(ByVal flashColor As String) As Integer
        Dim rgb As Integer = Convert.ToInt32(flashColor.Trim.Substring(2), 16)
        Return ((rgb And &HFF) << 16) Or (rgb And &HFF00) Or ((rgb >> 16) And &HFF)
    End Function

    '------------------------------ Dateien ------------------------------

    ''' <summary>Lists the bare names of the files in verz matching muster, sorted.</summary>
    Public Sub DateienAuflisten(ByVal lb As ListBox, ByVal verz As String, ByVal muster As String)
        lb.Items.Clear()
        If Not Directory.Exists(NormPfad(verz)) Then Exit Sub
        Dim namen As New List(Of String)
        For Each f As String In Directory.GetFiles(NormPfad(verz))
            Dim n As String = Path.GetFileName(f)
            If n.ToLower Like muster.ToLower Then namen.Add(n)
        Next
        namen.Sort(StringComparer.OrdinalIgnoreCase)
        For Each n As String In namen
            lb.Items.Add(n)
        Next
    End Sub

    ''' <summary>
    ''' True when pfad is a show folder with a pictures folder; otherwise the reason is logged.
    ''' </summary>
    Public Function ShowDirOk(ByVal pfad As String) As Boolean
        If pfad = "" OrElse Not Directory.Exists(NormPfad(pfad)) Then
            If deutsch Then Kom = "Das Showverzeichnis " & pfad & " existiert nicht" _
                Else Kom = "The show folder " & pfad & " does not exist"
        ElseIf Not Directory.Exists(BSlash(pfad) & "pictures") Then
            If deutsch Then Kom = "Im Verzeichnis " & pfad & " fehlt der Ordner 'pictures'" _
                Else Kom = "The folder " & pfad & " has no folder 'pictures'"
        Else
            Return True
        End If
        PP(Kom, 0, "R")
        Return False
    End Function

    ''' <summary>Writes autorun.inf into the open show so that a CD starts the player exe.</summary>
    Public Sub WriteAutorun(ByVal exe As String)
        If Not ShowDirOk(PathShow) Then Exit Sub
        File.WriteAllText(BSlash(PathShow) & "autorun.inf", "[autorun]" & vbCrLf & "open=" & exe & vbCrLf)
    End Sub

    Public Sub FehlerMldg(ByVal text As String, ByVal icon As MessageBoxIcon)
        MessageBox.Show(text, My.Application.Info.Title, MessageBoxButtons.OK, icon)
    End Sub

    Public Function MyUserPath() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
    End Function

    ''' <summary>Removes the child controls and disposes them, so their window handles are freed.</summary>
    Public Sub ControlsFreigeben(ByVal c As Control)
        Dim alte() As Control = c.Controls.Cast(Of Control).ToArray
        c.Controls.Clear()
        For Each alt As Control In alte
            alt.Dispose()
        Next
    End Sub

    Public Sub FlushMemory()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ''' <summary>Gives the form the font size of the user's scaling step.</summary>
    Public Sub ScaleFont(ByVal frm As Form)
        If FormSkalieren <> "j" Then Exit Sub
        frm.Font = New Font(frm.Font.FontFamily, ffsize(FormFontIndex + 3))
    End Sub

    '------------------------------ Bilder ------------------------------

    ''' <summary>Loads a picture without keeping its file locked.</summary>
    Private Function LadeBild(ByVal datei As String) As Bitmap
        Using fs As New FileStream(NormPfad(datei), FileMode.Open, FileAccess.Read)
            Using b As Image = Image.FromStream(fs)
                Return New Bitmap(b)
            End Using
        End Using
    End Function

    Private Sub SpeichereJPEG(ByVal datei As String, ByVal bmp As Image, ByVal qualitaet As Integer)
        Dim codec As ImageCodecInfo = Array.Find(ImageCodecInfo.GetImageEncoders, Function(c) c.FormatID = ImageFormat.Jpeg.Guid)
        Dim ep As New EncoderParameters(1)
        ep.Param(0) = New EncoderParameter(Encoder.Quality, CLng(qualitaet))
        Using ms As New MemoryStream
            bmp.Save(ms, codec, ep)
            File.WriteAllBytes(NormPfad(datei), ms.ToArray)
        End Using
    End Sub

    ''' <summary>
    ''' Copies the JPEG quelle to ziel at the quality kompression. With begrenzen it is scaled
    ''' down, keeping its shape, to at most mpLimit megapixels (written with a decimal comma).
    ''' </summary>
    Public Sub SaveSkalJPEG(ByVal begrenzen As Boolean, ByVal pb As PictureBox, ByVal mpLimit As String, _
                            ByVal kompression As Integer, ByVal quelle As String, ByVal ziel As String)
        Using b As Bitmap = LadeBild(quelle)
            Dim grenze As Double = 1000000 * Double.Parse(mpLimit, Globalization.CultureInfo.GetCultureInfo("de-DE"))
            If begrenzen And CDbl(b.Width) * b.Height > grenze Then
                Dim f As Double = Math.Sqrt(grenze / (CDbl(b.Width) * b.Height))
                Using s As Bitmap = SkalBmp(b, f, f)
                    SpeichereJPEG(ziel, s, kompression)
                End Using
            Else
                SpeichereJPEG(ziel, b, kompression)
            End If
        End Using
    End Sub

    Public Sub SaveCompJPEG(ByVal datei As String, ByVal bmp As Bitmap, ByVal qualitaet As Integer)
        SpeichereJPEG(datei, bmp, qualitaet)
    End Sub

    ''' <summary>A new bitmap of bmp scaled by sx and sy.</summary>
    Public Function SkalBmp(ByVal bmp As Bitmap, ByVal sx As Single, ByVal sy As Single) As Bitmap
        Dim b As New Bitmap(Math.Max(1, CInt(Math.Floor(bmp.Width * sx))), Math.Max(1, CInt(Math.Floor(bmp.Height * sy))))
        Using g As Graphics = Graphics.FromImage(b)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(bmp, 0, 0, b.Width, b.Height)
        End Using
        Return b
    End Function

    ''' <summary>Turns the photo upright by its EXIF orientation, in place.</summary>
    Public Function FotoAusrichten(ByVal bmp As Bitmap) As Bitmap
        If Array.IndexOf(bmp.PropertyIdList, &H112) < 0 Then Return bmp
        Select Case bmp.GetPropertyItem(&H112).Value(0)
            Case 2 : bmp.RotateFlip(RotateFlipType.RotateNoneFlipX)
            Case 3 : bmp.RotateFlip(RotateFlipType.Rotate180FlipNone)
            Case 4 : bmp.RotateFlip(RotateFlipType.Rotate180FlipX)
            Case 5 : bmp.RotateFlip(RotateFlipType.Rotate90FlipX)
            Case 6 : bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Case 7 : bmp.RotateFlip(RotateFlipType.Rotate270FlipX)
            Case 8 : bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
        End Select
        Return bmp
    End Function

    ''' <summary>
    ''' Shows datei in pb, as large as fits the box breite x hoehe at (links, oben), centred and
    ''' keeping its shape. An empty or missing file clears pb.
    ''' </summary>
    Public Sub VorschauImport(ByVal pb As PictureBox, ByVal datei As String, ByVal hoehe As Integer, _
                              ByVal breite As Integer, ByVal oben As Integer, ByVal links As Integer)
        pb.Image = Nothing
        If datei = "" OrElse Not File.Exists(NormPfad(datei)) Then Exit Sub
        Dim b As Bitmap = LadeBild(datei)
        Dim f As Double = Math.Min(breite / b.Width, hoehe / b.Height)
        pb.SizeMode = PictureBoxSizeMode.StretchImage
        pb.Width = CInt(b.Width * f)
        pb.Height = CInt(b.Height * f)
        pb.Left = links + (breite - pb.Width) \ 2
        pb.Top = oben + (hoehe - pb.Height) \ 2
        pb.Image = b
    End Sub

    ''' <summary>The selected picture BBB as large as fits the main preview, centred (a 16:9 picture fills its band).</summary>
    Public Function VorschauBild(ByVal pb As PictureBox) As Image
        If BBB Is Nothing Then Return Nothing
        Dim w As Integer = pb.ClientSize.Width
        Dim h As Integer = pb.ClientSize.Height
        Dim f As Single = Math.Min(w / BBB.Width, h / BBB.Height)
        Dim b As New Bitmap(Math.Max(1, w), Math.Max(1, h))
        Using g As Graphics = Graphics.FromImage(b)
            g.Clear(SystemColors.ButtonFace)
            g.DrawImage(BBB, 0.5F * (w - f * BBB.Width), 0.5F * (h - f * BBB.Height), f * BBB.Width, f * BBB.Height)
        End Using
        Return b
    End Function

    ''' <summary>
    ''' The first picture BM1 as the title and menu previews see it: at the box width, and in
    ''' HDTV the 16:9 band shifted by the picture's Y position (BA column 14, in 768 lines).
    ''' </summary>
    Public Function VorschauTitelMenu(ByVal pb As PictureBox) As Image
        If BM1 Is Nothing Then Return Nothing
        Dim w As Integer = pb.ClientSize.Width
        Dim h As Integer = pb.ClientSize.Height
        Dim bh As Single = CSng(w * BM1.Height / BM1.Width)
        Dim y As Single = 0.5F * (h - bh)
        If hdtv And Val(BA(1, 14)) <> 0 Then y -= CSng(Val(BA(1, 14)) * h / 768)
        Dim b As New Bitmap(Math.Max(1, w), Math.Max(1, h))
        Using g As Graphics = Graphics.FromImage(b)
            g.Clear(SystemColors.ButtonFace)
            g.DrawImage(BM1, 0, y, w, bh)
        End Using
        Return b
    End Function

    ''' <summary>VorschauTitelMenu with guide lines through the centre, the reference of the positions.</summary>
    Public Function VorschauInZusatz(ByVal pb As PictureBox) As Image
        Dim b As Image = VorschauTitelMenu(pb)
        If b Is Nothing Then Return Nothing
        Using g As Graphics = Graphics.FromImage(b), p As New Pen(Color.White)
            p.DashStyle = DashStyle.Dash
            g.DrawLine(p, 0, b.Height \ 2, b.Width, b.Height \ 2)
            g.DrawLine(p, b.Width \ 2, 0, b.Width \ 2, b.Height)
        End Using
        Return b
    End Function

End Module
