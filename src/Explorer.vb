' Shows the .jpg files of a chosen directory as a scrollable grid of thumbnail cells and copies
' the marked pictures into the numbered picture folder used by Rahmen. A selection in VB runs
' VB_AfterSelect, which rebuilds the file, thumbnail and mark arrays under ArrayLock and wakes the
' Worker. The Worker renders one thumbnail into IMGA per pass, while NewLayout builds only enough
' Zelle controls to fill the visible height plus one row. Scrolling recycles whole rows through
' ShiftLine and renames each cell to the image index it now shows, so a cell's name links it to
' the arrays. Clicks mark images in IMGMark, and the import button appends, inserts or replaces
' them through SaveSkalJPEG, with the window rectangle and tree selection kept in the registry.
Imports System.IO
Imports System.Threading
Imports LORVORIA.Haupt

Public Class Explorer

    ''' <summary>
    ''' Payload for Worker.ReportProgress; WorkerState fills Typ with "NewPos", Ind with 0 and Txt
    ''' with the message.
    ''' </summary>
    Public Class BGWState
        Public Typ As String
        Public Ind As Integer
        Public Txt As String
    End Class

#Region "Deklarationen"

    ''' <summary>
    ''' Kept as "Left;Top;Width;Height", the format Me_Load splits and Me_FormClosing writes back to
    ''' the registry.
    ''' </summary>
    Private RectWahlExp As String                ' Sichern der Fenstergröße  
    Private WState As FormWindowState = FormWindowState.Normal   ' Zustand des Fensters 
    ''' <summary>
    ''' Set only at the very end of a successful Me_Load; the AfterSelect and resize handlers do
    ''' nothing until then, so they never run against a half-initialised form.
    ''' </summary>
    Private ladenok As Boolean = False

    ' Für alle Verfahren
    Private Ex As Panel
    ''' <summary>
    ''' Number of cell columns that fit the panel width minus the scroll bar, at least 1.
    ''' </summary>
    Private Spalten As Integer
    Private HeiExp As Integer
    ''' <summary>
    ''' Rows needed for all images; sets where the Unten spacer goes and so the whole scroll range,
    ''' though far fewer rows of cells exist.
    ''' </summary>
    Private ZeiAll As Integer
    Private ZeiBas As Integer
    ''' <summary>
    ''' Visible rows plus one, so a partly scrolled view still has a row of cells ready at the
    ''' bottom edge.
    ''' </summary>
    Private ZeiPlus As Integer
    ''' <summary>
    ''' Cells GenerateCells creates at most; fewer when AnzImg is smaller.
    ''' </summary>
    Private Zellen As Integer
    Private VSR As Integer
    Private ZeiNeu As Integer
    ''' <summary>
    ''' Next index the Worker renders; written by the UI thread (reset to 0 on a new directory or
    ''' layout) and by the Worker as it advances.
    ''' </summary>
    Private iWork As Integer
    ''' <summary>
    ''' Running count of thumbnails rendered; it is not reset between directories.
    ''' </summary>
    Private zWork As Integer
    Private ANZworker As Integer
    Private AnzImg As Integer = 0
    ''' <summary>
    ''' Number of .jpg files found before the "V" range is cut out of them.
    ''' </summary>
    Private AnzAll As Integer
    ''' <summary>
    ''' While True the Worker only sleeps in 25 ms steps; VB_AfterSelect clears it and the Worker
    ''' sets it again once iWork reaches AnzImg.
    ''' </summary>
    Private WorkerSleep As Boolean = True
    Private NewPaint As Boolean = True
    Private Oben As Panel
    Private Unten As Panel
    Private WorkStart As Boolean = False 'True nach dem ersten Start des Workers
    ''' <summary>Held by the worker for one pass and by VB_AfterSelect while it rebuilds the arrays.</summary>
    Private ReadOnly ArrayLock As New Object


    ' Bilderimport
    Private IMGPfad As String
    Private IMGDir As DirectoryInfo
    Private d1 As Date
    Private d2 As Date
    Private FlagCtrl As Boolean
    Private FlagShft As Boolean
    ''' <summary>
    ''' Set on closing so the cell-building loop in GenerateCells stops at its next check.
    ''' </summary>
    Private Abbrechen As Boolean = False
    ''' <summary>
    ''' MarkiereKomplex decides whether a cell is marked by comparing its BackColor with CMark, so
    ''' these two colours must stay different.
    ''' </summary>
    Private CExp As Color = Color.Ivory
    Private CMark As Color = Color.Pink
    Private Winstate As FormWindowState
    ''' <summary>
    ''' Set by Me_KeyDown on a Windows key; lets Me_Resize lay out again even when WindowState did
    ''' not change.
    ''' </summary>
    Private WinTaste As Boolean
    Private ZellRest As Integer
    Private ScrollPos As Point
    Private ScrollNew As Integer
    ''' <summary>
    ''' Scroll offset, in pixels, that the current cell positions match; ShiftLine moves it by one
    ''' HZelle per recycled row.
    ''' </summary>
    Private ScrollAlt As Integer
    Private ScrollDiff As Integer
    Private ScrollVZ As Integer
    Private NormalPath As String
    ''' <summary>
    ''' Image indices of the first and last cell in the recycled window; both move by Spalten per
    ''' ShiftLine step.
    ''' </summary>
    Private iFirst As Integer
    Private iLast As Integer
    ''' <summary>
    ''' -99999 means no anchor for a Shift range has been set; plain clicks set it, and
    ''' FiltereDateien resets it for each directory.
    ''' </summary>
    Private iFirstM As Integer = -99999
    Private iLastM As Integer
    Private IDSum As Integer
    ''' <summary>
    ''' Distance a recycled row jumps: the height of all ZeiPlus rows, so a row leaving at the top
    ''' lands just below the last row.
    ''' </summary>
    Private yMove As Integer
    ''' <summary>
    ''' Index jump of a recycled cell, Spalten * ZeiPlus, matching the yMove jump in rows.
    ''' </summary>
    Private cMove As Integer
    Private AnzFill As Integer
    ''' <summary>
    ''' When True, SC_Paint clears the panel and draws the hint text instead of cells.
    ''' </summary>
    Private ZeigeHinweis As Boolean
    ''' <summary>
    ''' Width kept free for the vertical scroll bar when columns and spacer widths are worked out.
    ''' </summary>
    Private SBW As Integer
    Private MarkTop As Integer
    Private DeltaWheel As Integer
    ''' <summary>
    ''' Number of marked images; the import button is enabled only while it is above 0.
    ''' </summary>
    Private AnzahlMark As Integer
    Private Const SplitDist As Integer = 280
    Private Const Zuschlag As Integer = 1                 ' Der Panel1 soll etwas breiter sein als die beiden passiven Verzeichnisbäume
    ''' <summary>
    ''' Height of the top spacer panel; every cell Top is offset by it.
    ''' </summary>
    Private Const AbstandOben As Integer = 10
    Private Const AbstandUnten As Integer = 50
    Private fname, altname, neuname As String
    ''' <summary>
    ''' Form field, so the extension Anfügen last set is also what Einfügen and Ersetzen use for
    ''' their target names.
    ''' </summary>
    Private endung As String = ".jpg"
    ''' <summary>
    ''' Set by a Ctrl click and cleared by a plain click; while True, a Shift click is refused.
    ''' </summary>
    Private CtrlUsed As Boolean
    Private Const curhelp As String = "7.1.2."

#End Region

    ''' <summary>
    ''' Restores the saved window rectangle and tree selection from the registry, then sets up the
    ''' split layout; any failure shows a message and leaves ladenok False.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            subkey = rkey.OpenSubKey("Software\LORVORIA", True)
            RectWahlExp = subkey.GetValue("RectWahlExp", IniFormgröße)
            Dim r() As String = RectWahlExp.Split(";")
            ' falls Mensch Konsole verschiebt, verschwindet AW
            If CInt(r(0)) = -32000 Or CInt(r(1)) = -32000 Then
                RectWahlExp = IniFormgröße()
                r = RectWahlExp.Split(";")
            End If
            Left = r(0)
            Top = r(1)
            Width = r(2)
            Height = r(3)
            TreePathExp = subkey.GetValue("TreePathExp", "C:\")
            TreeGroupExp = subkey.GetValue("TreeGroupExp", "Drive")
            TreeTypExp = subkey.GetValue("TreeTypExp", "N")
            subkey.Close()

            ' The value shown in MPLimit depends only on the hdtv setting and is passed as text to
            ' SaveSkalJPEG on import.
            If hdtv Then
                MPLimit.Text = "3,6864"
            Else
                MPLimit.Text = "4,9152"
            End If


            ' Flackern beseitigen
            Me.SetStyle(ControlStyles.UserPaint Or _
                        ControlStyles.AllPaintingInWmPaint Or _
                        ControlStyles.OptimizedDoubleBuffer Or _
                        ControlStyles.Opaque, True)

            ' Lets the F1 key and the help button open the help page for this window.
            hilfecode = curhelp
            BackColor = SystemColors.Control
            VB.Height = SC.Panel1.Height - Parameter.Height - 5

            Importieren_B.Enabled = False           ' Importbutton abschalten

            ' Besser gleich setzen vor Panel2Collapsed
            SC.Dock = DockStyle.Left
            ' The width is set before SplitterDistance so the fixed distance of 280 fits inside
            ' the container.
            SC.Width = Me.ClientSize.Width
            SC.SplitterDistance = SplitDist
            SC.IsSplitterFixed = True
            SC.Panel2.BackColor = CExp
            ' Ex is the right-hand panel that holds all cells, the spacer panels and the hint
            ' text.
            Ex = SC.Panel2
            ' Read once here; CalculateLayout and GenerateCells subtract it from the panel width.
            SBW = SystemInformation.VerticalScrollBarWidth
            Optionen.Top = 12
            Optionen.Left = 220
            VB.SubNodeSize = Haupt.SubNodeSize
            VB.Height = ClientSize.Height - Parameter.Height - SC.SplitterWidth

            WorkerSleep = True

            SpracheAnpassen()
            DoubleBuffered = True                   ' Flackern weg         
            ' Reached only if every step above succeeded; the catch below leaves ladenok False.
            ladenok = True
        Catch exc As Exception
            If deutsch Then
                Kom = "Fehler beim Laden ExplorerNeu" & vbCrLf & exc.Message
            Else
                Kom = "Error by loading ExplorerNeu" & vbCrLf & exc.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Default rectangle: 816 x 639, placed RANDABSTAND from the top and from the right edge of a
    ''' SCREENWIDTH-wide screen, for example left = 1920 - (816 + 10) = 1094 for a width of 1920 and
    ''' a margin of 10.
    ''' </summary>
    Public Function IniFormgröße() As String
        Dim r(3) As Integer                     ' Panel-Größe      
        r(2) = 816
        r(3) = 639
        r(0) = SCREENWIDTH - (r(2) + RANDABSTAND)
        r(1) = RANDABSTAND
        Return r(0) & ";" & r(1) & ";" & r(2) & ";" & r(3)
    End Function

    Private Sub SpracheAnpassen()
        If deutsch Then
            Text = "Explorer"
            ToolTip1.SetToolTip(Optionen, "Einstellungen")
        Else
            Text = "Explorer"
            ToolTip1.SetToolTip(Optionen, "Settings")
        End If
    End Sub

    ''' <summary>
    ''' Hands the saved path, group and type to VB and calls Splitten; if VB reports the path as not
    ''' found, the message goes to PP, the Protokoll window is restored and this form closes.
    ''' </summary>
    Private Sub Me_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        VB.treepath = TreePathExp               ' Pfad von der Registry
        VB.treetyp = TreeTypExp
        VB.treegroup = TreeGroupExp
        VB.deutsch = deutsch
        VB.Splitten()
        If Not VB.gefunden Then
            If deutsch Then
                Kom = "Exp.Shown " & VB.treepath & " wurde nicht gefunden"
            Else
                Kom = "Exp.Shown " & VB.treepath & " not found"
            End If
            PP(Kom, 0, "R")
            Protokoll.WindowState = FormWindowState.Normal
            Console.Beep(1000, 200)
            exitok = False
            Close()
        End If

        ' With exactly one picture selected in Rahmen, both target numbers start at it;
        ' SelectedIndex is 0-based and picture numbers start at 1.
        If Rahmen.Dateien.SelectedItems.Count = 1 Then
            BildNr1.Value = Rahmen.Dateien.SelectedIndex + 1
            BildNr2.Value = Rahmen.Dateien.SelectedIndex + 1
        End If
        ' Setting TopMost on and off at once brings the form to the front without keeping it on
        ' top.
        Me.TopMost = True
        Me.TopMost = False
    End Sub

    ''' <summary>
    ''' Runs each time VB reports a new selection, and this is where the whole view for a directory
    ''' is built. The arrays are rebuilt under ArrayLock, then one of three paths follows: no
    ''' matching files, more than SubNodeSize files (VB opens its node and a hint is drawn), or a
    ''' normal layout with the Worker woken.
    ''' </summary>
    Private Sub VB_AfterSelect() Handles VB.AfterSelect
        If Not ladenok Then Exit Sub
        ' An invalid path empties the view and sets AnzImg to 0, so the resize handlers skip
        ' NewLayout.
        If Not VB.pathOk Then
            AnzImg = 0
            ControlsFreigeben(Ex)
            Exit Sub
        End If

        Try
            TreePathExp = VB.treepath
            TreeGroupExp = VB.treegroup
            TreeTypExp = VB.treetyp

            If deutsch Then
                Kom = "Gewähltes Verzeichnis " & VB.treepath
            Else
                Kom = "Selected directory " & VB.treepath
            End If
            PP(Kom, 0, "B")

            ' A "V" path is not a real folder; its files are read from the parent directory and
            ' FiltereDateien picks out the range named by the folder.
            If VB.treetyp = "V" Then        ' Für virtuelle Verzeichnisse den Umweg über das Stammverzeichnis
                Dim treevirt As New DirectoryInfo(VB.treepath)
                IMGPfad = BSlash(treevirt.Parent.FullName)   ' Das übergeordnete reale Stammverzeichnis
            Else
                IMGPfad = VB.treepath
            End If
            IMGDir = New DirectoryInfo(IMGPfad)
            ' Taking ArrayLock waits for any Worker pass in progress, so the Worker never reads
            ' IFlA or IMGA while they are being replaced.
            SyncLock ArrayLock
                FiltereDateien()            ' erstellt Array IFlA
            End SyncLock
            ' nochmals prüfen
            If AnzImg = 0 Then
                If deutsch Then
                    PP("Gewähltes Verzeichnis " & VB.treepath & " enthält keine relevanten Dateien", 0, "R")
                Else
                    PP("Selected directory " & VB.treepath & " contains no relevant files", 0, "R")
                End If
                Protokoll.WindowState = FormWindowState.Normal
                Console.Beep(1000, 200)
                ControlsFreigeben(Ex)
                ZeigeHinweis = False
                Ex.Invalidate()
                Exit Sub
            End If
            ' Too many pictures for one grid: nothing is laid out, VB opens the node so a smaller
            ' subdirectory can be picked, and the hint is drawn on the next paint.
            If AnzImg > SubNodeSize Then
                AnzImg = 0
                ControlsFreigeben(Ex)
                ' Beim erneuten Call kehrt er zu diesem Punkt zurück
                VB.ÖffneKnoten()
                ZeigeHinweis = True
                Ex.Invalidate()
                Exit Sub
            End If
            ZeigeHinweis = False
            ' geht nur einmal
            Ex.Invalidate()


            ' Restarts the Worker's scan at index 0 for the new arrays; NewLayout resets it too.
            iWork = 0
            ' RunWorkerAsync may only be called once while the Worker is busy, and DoWork never
            ' ends on its own, so it is started on the first directory only and later woken
            ' through WorkerSleep.
            If Not WorkStart Then
                WorkStart = True
                Worker.RunWorkerAsync()
            End If
            ' Wakes the Worker before NewLayout, because GenerateCells waits in ImageReady for
            ' thumbnails the Worker is producing.
            WorkerSleep = False
            NewLayout()

        Catch exc As Exception

            If deutsch Then
                Kom = "Fehler bei AfterSelect" & vbCrLf & exc.Message
            Else
                Kom = "Error by AfterSelect" & vbCrLf & exc.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Redraws the hint over an emptied panel on every paint while ZeigeHinweis is set, so it
    ''' survives resizing and covering.
    ''' </summary>
    Private Sub SC_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SC.Panel2.Paint
        If ZeigeHinweis Then
            Ex.Controls.Clear()
            HinweisEff()
        End If
    End Sub

    ''' <summary>
    ''' Draws the bilingual hint centred in Ex with a graphics object taken from the panel's handle;
    ''' it is not kept, so it is drawn again on each paint.
    ''' </summary>
    Private Sub HinweisEff()

        If deutsch Then
            Kom = "Nutzen Sie die effektiven" & vbCrLf & "virtuellen Unterverzeichnisse"
        Else
            Kom = "Use the virtual subdirectories" & vbCrLf & "to improve the effectiveness"
        End If

        ' Every GDI object made here is disposed at the end, as this runs on each paint.
        Dim grafik As Graphics = Graphics.FromHwnd(Ex.Handle)
        grafik.PageUnit = GraphicsUnit.Pixel
        grafik.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        grafik.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        Dim xmitte As Single = 0.5 * Ex.ClientSize.Width
        Dim ymitte As Single = 0.5 * Ex.ClientSize.Height
        Const MyFont As String = "Microsoft Sans Serif"              ' sicherer
        Dim MyFontstyle As FontStyle = FontStyle.Bold
        Dim drawFont As New Font(MyFont, 16, MyFontstyle)
        Dim drawFormat As New StringFormat()
        drawFormat.LineAlignment = StringAlignment.Center
        drawFormat.Alignment = StringAlignment.Center
        Dim drawBrush As New SolidBrush(Color.DimGray)
        grafik.DrawString(Kom, drawFont, drawBrush, xmitte, ymitte, drawFormat)
        drawBrush.Dispose()
        drawFormat.Dispose()
        drawFont.Dispose()
        grafik.Dispose()
    End Sub


    ''' <summary>
    ''' Rebuilds IFlA with the directory's .jpg files sorted by full path and sizes IMGA and IMGMark
    ''' to match, so all three arrays share one index per image. For a "V" path only a numbered
    ''' slice is kept. It must run under ArrayLock, and it resets the Shift anchor and the Worker
    ''' index.
    ''' </summary>
    Public Sub FiltereDateien()               ' Listet die Bilddateien auf
        Dim i, ANZFILES, j, k, AnzT, VonT, BisT, AnzZ, VonZ, BisZ, ZeiZ As Integer
        ANZFILES = IMGDir.GetFiles.Length                      '  Anzahl aller Dateien 
        ' Sized to the count of all files, which bounds the number of .jpg files; VB bounds are
        ' inclusive, so there is one spare slot.
        Dim IFL(ANZFILES) As IO.FileInfo                         ' Maximal erforderliche Feldanzahl
        AnzAll = 0
        For Each datei As FileInfo In IMGDir.GetFiles
            ' Only the lower-cased extension ".jpg" is accepted, so "A.JPG" counts but "A.jpeg"
            ' does not.
            Select Case Path.GetExtension(datei.FullName).ToLower
                Case ".jpg"     'sonst nur eine Auswahl
                    IFL(AnzAll) = datei
                    AnzAll += 1
            End Select
        Next datei
        ' With no .jpg file, this makes an empty array (upper bound -1) and AnzImg ends at 0,
        ' which VB_AfterSelect tests.
        ReDim Preserve IFL(0 To AnzAll - 1)        ' Das Feld kürzen 
        Array.Sort(IFL, Function(x, y) x.FullName.CompareTo(y.FullName))
        Dateien.Items.Clear()
        Select Case VB.treetyp
            Case "V"
                ' The folder name is the second-last part of the path because a trailing backslash
                ' leaves the last part empty.
                Dim teile As String() = VB.treepath.Split("\")
                Dim ordner As String = teile(teile.Length - 2)    'der letzte kann wegen des abschließenden \ leer sein
                ' The four characters at offsets 5 and 10 of the folder name are read as 1-based
                ' picture numbers; for example, 0101 and 0200 copy IFL(100) through IFL(199) into
                ' IFlA(0..99), 100 images.
                VonZ = CInt(ordner.Substring(5, 4))
                BisZ = CInt(ordner.Substring(10, 4))
                AnzZ = BisZ - VonZ
                ReDim IFlA(AnzZ)
                AnzImg = 0
                For j = VonZ To BisZ
                    AnzImg += 1
                    IFlA(AnzImg - 1) = IFL(j - 1)
                Next
            Case Else

                ' Normal folder: IFlA becomes a full copy of the sorted list.
                ReDim IFlA(0 To IFL.Length - 1)               'Die intern benutzten Bilderarrays A 
                AnzImg = 0
                For j = 0 To IFL.Length - 1                     ' Import.Dateien füllen        
                    AnzImg += 1
                    IFlA(AnzImg - 1) = IFL(j)
                Next

        End Select
        ' New, empty thumbnail and mark arrays; a null IMGA entry is what tells the Worker and
        ' ImageReady that a thumbnail is still missing.
        ReDim IMGA(0 To AnzImg - 1)
        ReDim IMGMark(0 To AnzImg - 1)
        iFirstM = -99999
        iWork = 0
    End Sub

    ''' <summary>
    ''' Shows the options dialog modally; if OptExpChanged is set this form closes, and
    ''' Rahmen.Neustart runs in either case.
    ''' </summary>
    Private Sub Optionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Optionen.Click

        Opt_Explorer.ShowDialog()
        If OptExpChanged Then Me.Close()
        Rahmen.Neustart()

    End Sub

    ''' <summary>
    ''' The order matters: cell sizes feed CalculateLayout, whose row and column counts
    ''' GenerateCells uses to place the cells.
    ''' </summary>
    Public Sub NewLayout()
        iWork = 0
        AnzFill = 0
        SetZellGröße()              ' ThumbSize aktuell setzen
        CalculateLayout()           ' Parameter
        GenerateCells()             ' Zellen generieren
    End Sub

    ''' <summary>
    ''' Sets the shared picture, label and cell sizes for ThumbSize "1", "2" or "3"; any other value
    ''' keeps the sizes set before.
    ''' </summary>
    Private Sub SetZellGröße()                   ' Global setzen

        Select Case ThumbSize
            Case "1"
                WPic = 64
                HPic = 48
                HLab = 14
                ZLab = 10
                FSize = 7
            Case "2"
                WPic = 100
                HPic = 75
                HLab = 16
                ZLab = 14
                FSize = 7
            Case "3"
                WPic = 160
                HPic = 120
                HLab = 16
                ZLab = 21
                FSize = 8
        End Select
        ' Cell size is the picture plus PADPAN on each side, with the label height added to the
        ' height.
        WZelle = WPic + 2 * PADPAN
        HZelle = HPic + HLab + 2 * PADPAN
    End Sub


    ''' <summary>
    ''' Works out the grid from the panel size and AnzImg and resets the row window to the top; for
    ''' example, a 600-pixel panel with HZelle 120 and 7 columns gives ZeiBas 5, ZeiPlus 6, Zellen
    ''' 42, cMove 42 and yMove 720.
    ''' </summary>
    Private Sub CalculateLayout()

        Try
            ' Parameter
            ControlsFreigeben(Ex)
            ' A panel narrower than one cell still gets one column, so the divisions below never
            ' divide by 0.
            If Ex.ClientSize.Width - SBW < WZelle Then            ' Spalten
                Spalten = 1
            Else
                Spalten = (Ex.ClientSize.Width - SBW) \ WZelle
            End If

            HeiExp = Ex.ClientSize.Height
            ' Rounded up so a part-filled last row counts; 100 images in 7 columns give 15 rows.
            ZeiAll = CInt(Math.Ceiling(AnzImg / Spalten))
            ' Rounded up so a partly visible row at the bottom is included.
            ZeiBas = CInt(Math.Ceiling(HeiExp / HZelle))

            ZeiPlus = ZeiBas + 1
            Zellen = ZeiPlus * Spalten
            ' Images in a part-filled last row, such as 100 Mod 7 = 2.
            ZellRest = AnzImg Mod Spalten
            iFirst = 0
            iLast = Zellen - 1

            ' The recycling step is one full set of rows, so a row leaving at the top moves
            ' exactly below the current last row.
            yMove = HZelle * ZeiPlus       ' Ausrichtung unten
            cMove = Spalten * ZeiPlus
            ScrollAlt = 0

        Catch exc As Exception
            If deutsch Then
                Kom = "Fehler bei CalculateLayout" & vbCrLf & exc.Message
            Else
                Kom = "Error by CalculateLayout" & vbCrLf & exc.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the two spacer panels and then fills the panel row by row with up to ZeiPlus * Spalten
    ''' cells, cell M showing image M. Each cell waits in ImageReady for its thumbnail, so building
    ''' the view waits on the Worker. It stops early after the last image or when Abbrechen is set.
    ''' </summary>
    Private Sub GenerateCells()

        Try
            Cursor = Cursors.WaitCursor
            Dim M As Integer
            Dim Ob As New Panel
            Ob.Name = "Oben"
            Ob.BackColor = CExp
            ' The spacers leave room for the scroll bar so they never force a horizontal scroll.
            Ob.Width = Ex.ClientSize.Width - SBW
            Ob.Height = AbstandOben
            Ob.Left = 0
            Ob.Top = 0
            Ex.Controls.Add(Ob)
            Dim Ub As New Panel
            Ub.Name = "Unten"
            Ub.BackColor = CExp
            Ub.Width = Ex.ClientSize.Width - SBW
            Ub.Height = AbstandUnten
            Ub.Left = 0
            ' Placed below the last of all ZeiAll rows, this spacer extends the scrollable area of
            ' the panel to cover every image, though only ZeiPlus rows of cells exist.
            Ub.Top = ZeiAll * HZelle + AbstandOben
            Ex.Controls.Add(Ub)
            '-------------------------------------Füllen
            If Not IMGA(0) Is Nothing Then GoTo Fuellen_jetzt

            ' The first thumbnail is rendered here on the UI thread when the Worker has not yet
            ' made it, so the first cell does not wait.
            IMGA(0) = GetThumb(IFlA(0).FullName)

Fuellen_jetzt:
            M = 0

            ' Cell index M runs row by row, so the cell at row j and column i shows image
            ' (j-1)*Spalten + (i-1).
            For j = 1 To ZeiPlus
                If Abbrechen Then Exit For
                For i = 1 To Spalten
                    Try
                        ' DoEvents keeps the window responsive during a slow build and lets a
                        ' close request set Abbrechen; any exception it raises is ignored.
                        Application.DoEvents()
                    Catch
                    End Try
                    If Abbrechen Then Exit For
                    Dim Z As New Zelle
                    ' The name "Z" plus the 4-digit index is the only link from a cell to its
                    ' image; IvonZ and ZvonI depend on it, and ShiftLine renames it.
                    Z.Name = Zellname(M)
                    Z.LN.Text = Z.Name
                    Z.Tag = ""
                    ' The cell takes its colour from IMGMark, so marks made earlier survive a new
                    ' layout.
                    If Not IMGMark(M) Then                              '  Markierung setzen
                        Z.BackColor = CExp
                        Z.LN.BackColor = CExp
                        Z.LB.BackColor = CExp
                    Else
                        Z.BackColor = CMark
                        Z.LN.BackColor = CMark
                        Z.LB.BackColor = CMark
                    End If
                    Z.Margin = New System.Windows.Forms.Padding(0)

                    ' Positions are absolute within the panel, pushed down by the top spacer
                    ' height.
                    Z.Top = HZelle * (j - 1) + AbstandOben
                    Z.Left = WZelle * (i - 1)

                    ' Thumbs einfügen

                    If ImageReady(M) Then
                        Z.LB.Text = IFlA(M).Name
                        Z.PB.BackgroundImage = IMGA(M)
                        AnzFill += 1


                    Else
                        Z.LB.Text = ""          '  Label
                        Z.PB.BackgroundImage = Nothing
                    End If

                    Ex.Controls.Add(Z)
                    Z.Refresh()

                    ' Handlers go on the cell and both inner controls so a click or hover anywhere
                    ' on the cell reaches the same code.
                    AddHandler Z.MouseDown, AddressOf ZelleDown
                    AddHandler Z.PB.MouseDown, AddressOf ZelleDown
                    AddHandler Z.LB.MouseDown, AddressOf ZelleDown

                    AddHandler Z.MouseHover, AddressOf ZelleMouseHover
                    AddHandler Z.PB.MouseHover, AddressOf ZelleMouseHover
                    AddHandler Z.LB.MouseHover, AddressOf ZelleMouseHover

                    ' With fewer images than cells, building stops after the cell for the last
                    ' image.
                    If M >= AnzImg - 1 Then
                        FlushMemory()
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                    M += 1
                Next

            Next

        Catch exc As Exception
            If deutsch Then
                Kom = "Fehler bei GenerateCells " & vbCrLf & exc.Message
            Else
                Kom = "Error by GenerateCells " & vbCrLf & exc.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Converts wheel scrolling into row recycling: while the view has moved more than one cell
    ''' height down from ScrollAlt, or above it, ShiftLine moves one row and ScrollAlt follows by
    ''' HZelle.
    ''' </summary>
    Private Sub Ex_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SC.Panel2.MouseWheel

        ' A delta of 0 has no direction and is ignored.
        DeltaWheel = -1 * e.Delta
        If DeltaWheel = 0 Then Exit Sub

        ' AutoScrollPosition.Y is negative once the panel is scrolled, so it is negated to get a
        ' positive offset in pixels.
        ScrollNew = -SC.Panel2.AutoScrollPosition.Y        ' Ursache der leeren Zeile am Anfang
        ScrollDiff = ScrollNew - ScrollAlt
        ' For example, ScrollAlt 0, ScrollNew 250 and HZelle 120: two rows move (ScrollAlt 120,
        ' then 240) and the loop stops at a difference of 10.
        If ScrollDiff > 0 Then                  ' nach unten
            ScrollVZ = 1
            Do While ScrollDiff > HZelle
                ShiftLine(ScrollVZ)
                ScrollNew = -SC.Panel2.AutoScrollPosition.Y        ' Ursache der leeren Zeile am Anfang
                ScrollDiff = ScrollNew - ScrollAlt
            Loop
        Else
            ScrollVZ = -1                       ' nach oben
            ' Upwards, rows move until ScrollAlt is no longer above the view; ScrollAlt 240 with
            ' ScrollNew 100 moves two rows back to ScrollAlt 0.
            Do While ScrollDiff < 0
                ShiftLine(ScrollVZ)
                ScrollNew = -SC.Panel2.AutoScrollPosition.Y        ' Ursache der leeren Zeile am Anfang
                ScrollDiff = ScrollNew - ScrollAlt
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Same row recycling as Ex_MouseWheel, started by the scroll bar.
    ''' </summary>
    Private Sub Ex_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SC.Panel2.Scroll
        If e.NewValue = e.OldValue Then Exit Sub
        ScrollNew = -SC.Panel2.AutoScrollPosition.Y        ' Ursache der leeren Zeile am Anfang
        ScrollDiff = ScrollNew - ScrollAlt
        ' When the cells already cover every image there is nothing to recycle.
        If iFirst = 0 And iLast = AnzImg - 1 Then Exit Sub
        If ScrollDiff > 0 Then                  ' nach unten
            ScrollVZ = 1
            Do While ScrollDiff > HZelle
                ShiftLine(ScrollVZ)
                ScrollNew = -SC.Panel2.AutoScrollPosition.Y        ' Ursache der leeren Zeile am Anfang
                ScrollDiff = ScrollNew - ScrollAlt
            Loop
        Else
            ScrollVZ = -1                       ' nach oben
            Do While ScrollDiff < 0
                ShiftLine(ScrollVZ)
                ScrollNew = -SC.Panel2.AutoScrollPosition.Y        ' Ursache der leeren Zeile am Anfang
                ScrollDiff = ScrollNew - ScrollAlt
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Moves one row of cells across the window: for 1, the top row moves down by yMove and takes
    ''' indices cMove higher; for -1, the bottom row moves up and takes indices cMove lower. Each
    ''' moved cell is renamed, given its new thumbnail and name when ImageReady succeeds, and
    ''' recoloured from IMGMark.
    ''' </summary>
    Private Sub ShiftLine(ByVal VZ As Integer)
        Dim i, Vorher, Z As Integer
        Select Case VZ
            Case 1
                ' Guards the down step: it only runs when at least one full cell height of
                ' scrolling is pending.
                If ScrollDiff < HZelle Then Exit Sub
                ScrollAlt += HZelle
                For Vorher = iFirst To iFirst + Spalten - 1
                    ' For example, with 7 columns and 6 rows, the cell for image 0 becomes the
                    ' cell for image 42.
                    i = Vorher + cMove
                    ' A target past the last image leaves the rest of that row's cells where they
                    ' are, still named for their old indices.
                    If i > IFlA.Length - 1 Then Exit For
                    Dim Zezw As Zelle
                    ' obere-Zelle

                    Zezw = ZvonI(Vorher)
                    ' ZvonI returns Nothing when no cell has that name, which ends the row.
                    If Zezw Is Nothing Then Exit For
                    Zezw.Name = Zellname(i)
                    Zezw.LN.Text = Zezw.Name
                    ' Cell positions are absolute, so moving by yMove puts the row directly below
                    ' the current bottom row.
                    Zezw.Top += yMove

                    ' Untere-Zelle
                    If ImageReady(i) Then
                        Zezw.LB.Text = IFlA(i).Name
                        Zezw.PB.BackgroundImage = IMGA(i)
                    End If
                    ' The renamed cell is found again by its new name and coloured from IMGMark
                    ' for the new index.
                    If IMGMark(i) Then MarkOne(ZvonI(i)) Else DeMarkOne(ZvonI(i))
                Next
                ' The window moves by a whole row even when the row above was cut short.
                iFirst += Spalten
                iLast += Spalten

            Case -1
                ' Guards the up step: it only runs when the view is above ScrollAlt.
                If ScrollDiff >= 0 Then Exit Sub

                ScrollAlt -= HZelle
                ' The bottom row of the window moves up, as the mirror of the down case.
                For Vorher = iLast - Spalten + 1 To iLast
                    i = Vorher - cMove
                    If i < 0 Then Exit For
                    Dim Zezw As Zelle
                    ' obere-Zelle

                    Zezw = ZvonI(Vorher)
                    If Zezw Is Nothing Then Exit For
                    Zezw.Name = Zellname(i)
                    Zezw.LN.Text = Zezw.Name
                    Zezw.Top -= yMove

                    ' Untere-Zelle
                    If ImageReady(i) Then
                        Zezw.LB.Text = IFlA(i).Name
                        Zezw.PB.BackgroundImage = IMGA(i)
                    End If
                    If IMGMark(i) Then MarkOne(ZvonI(i)) Else DeMarkOne(ZvonI(i))
                Next
                iFirst -= Spalten
                iLast -= Spalten
        End Select

    End Sub

    ''' <summary>
    ''' Waits for the Worker to put image i into IMGA, checking every 25 ms for up to 200 tries,
    ''' about 5 s, on the calling thread. A timeout sends a message to PP and returns False.
    ''' </summary>
    Private Function ImageReady(ByVal i As Integer) As Boolean
        Dim versuche As Integer = 0
        ImageReady = False
        Do
            If IMGA(i) Is Nothing Then
                If versuche < 200 Then
                    versuche += 1
                    Thread.Sleep(25)
                Else
                    Exit Do
                End If
            Else
                ImageReady = True
                Exit Do
            End If
        Loop
        ' After a timeout the caller leaves the label and image unchanged; the thumbnail appears
        ' only if the cell is filled again later.
        If Not ImageReady Then
            If deutsch Then
                Kom = "Zeitüberschreitung bei " & i & "   " & IFlA(i).Name
            Else
                Kom = "Timeout by " & i & "   " & IFlA(i).Name
            End If
            PP(Kom, 0, "")
        End If

    End Function

    ''' <summary>
    ''' Runs for the whole life of the form: when awake, each pass renders the one missing thumbnail
    ''' at iWork and moves on, and at the end of the arrays it goes back to sleep. It ends only on a
    ''' cancel request, which is checked once per pass.
    ''' </summary>
    Private Sub Worker_DoWork(ByVal sender As Object, _
        ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Worker.DoWork

        Dim bgw As System.ComponentModel.BackgroundWorker = _
            CType(sender, System.ComponentModel.BackgroundWorker)

        Do
            ' Exit loop/thread if we have a cancel request
            If bgw.CancellationPending Then
                e.Cancel = True
                Exit Do
            End If
            ' Sleeping is polling: the flag is checked again every 25 ms.
            If WorkerSleep Then
                Thread.Sleep(25)
            Else
                Try

                    ' Bounds are checked on every pass because AnzImg and the arrays change
                    ' whenever another directory is chosen. A pass holds ArrayLock, so
                    ' VB_AfterSelect rebuilds the arrays only between two passes.
                    SyncLock ArrayLock
                        ' The bounds are read inside the lock, so a shrunk AnzImg from a new
                        ' directory can never index past the rebuilt arrays.
                        If iWork >= 0 And iWork < AnzImg Then
                            If IMGA(iWork) Is Nothing Then
                                IMGA(iWork) = GetThumb(IFlA(iWork).FullName)
                                zWork += 1
                            End If
                            ' Indices that already have a thumbnail, such as image 0 made by
                            ' GenerateCells, are skipped at once.
                            iWork += 1
                        Else
                            ' All images are done, so the Worker sleeps until VB_AfterSelect wakes
                            ' it.
                            WorkerState("Fin bei " & zWork & " / " & AnzImg - 1)
                            WorkerSleep = True
                        End If
                    End SyncLock
                Catch exc As Exception
                    If deutsch Then
                        Kom = "Fehler im Worker bei Index " & iWork & vbCrLf & exc.Message
                    Else
                        Kom = "Error in worker by index " & iWork & vbCrLf & exc.Message
                    End If
                    WorkerState(Kom)
                End Try

            End If
        Loop
    End Sub

    Private Sub WorkerState(ByVal txt As String)
        Dim debug As Boolean = False
        If debug Then Worker.ReportProgress(0, New BGWState With {.Typ = "NewPos", .Ind = 0, .Txt = txt})
    End Sub

    Private Sub Worker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles Worker.ProgressChanged
    End Sub

    ''' <summary>
    ''' Loads an image, rotates it with FotoAusrichten and draws it scaled into a WPic x HPic
    ''' bitmap, centred so the whole picture fits. An unreadable file uses the ThumbErr resource
    ''' instead, and a failure while scaling returns ThumbErr and shows a message.
    ''' </summary>
    Private Function GetThumb(ByVal ImagePath As String) As Image


        Dim fs As FileStream = Nothing
        Dim OriginalBild As Bitmap = Nothing
        Dim ThumbBild As Bitmap = Nothing
        Dim g As Graphics = Nothing



        Try
            ' FileShare.Read lets other readers open the file at the same time.
            fs = New FileStream(ImagePath, FileMode.Open, FileAccess.Read, FileShare.Read)
            ' GDI+ needs the stream open for the life of an image made from it, so fs is closed
            ' only after OriginalBild is disposed at the end.
            OriginalBild = CType(Bitmap.FromStream(fs, False, False), Bitmap)
            OriginalBild = FotoAusrichten(OriginalBild)
        Catch
            OriginalBild = My.Resources.ThumbErr
        End Try

        Try
            Dim W0 As Integer = OriginalBild.Width
            Dim H0 As Integer = OriginalBild.Height
            ThumbBild = New Bitmap(WPic, HPic)                      ' Thumbbitmap initialisieren

            g = Graphics.FromImage(ThumbBild)                       ' Graphics-Objekt für das Thumbbild 
            g.InterpolationMode = Drawing2D.InterpolationMode.Bicubic

            ' Compares the image's height-to-width ratio with the box's: below 1 the image is
            ' relatively wider and fills the width, otherwise it fills the height.
            Dim division As Double = (H0 * WPic) / (W0 * HPic)
            Dim fakt As Double
            Dim ho, vo As Integer
            ' For example, 4000 x 2000 into 100 x 75: division 0.67, fakt 0.025, a 100 x 50
            ' picture and vo = CInt(12.5) = 12 with banker's rounding; 3000 x 4000 gives fakt
            ' 0.01875, width 56.25 and ho 22.
            If division < 1 Then
                fakt = WPic / W0
                ho = 0
                vo = CInt(0.5 * (HPic - fakt * H0))
            Else
                fakt = HPic / H0
                ho = CInt(0.5 * (WPic - fakt * W0))
                vo = 0
            End If

            ' Bildmitte ins Rechteckzentrum
            If SpeedVar = "L" Then
                ' "L" scales the full image with bicubic interpolation straight into the
                ' thumbnail.
                g.DrawImage(OriginalBild, New Rectangle(ho, vo, fakt * W0, fakt * H0))
            End If

            ' "S" first shrinks the image with GetThumbnailImage and then draws the small copy
            ' unscaled at the centring offset.
            If SpeedVar = "S" Then
                Dim Kleinbild As Bitmap
                Kleinbild = CType(OriginalBild.GetThumbnailImage(CInt(fakt * W0), _
                                      CInt(fakt * H0), _
                                    Nothing, _
                                           IntPtr.Zero), Bitmap)
                g.DrawImage(Kleinbild, New Point(ho, vo))
                Kleinbild.Dispose()
            End If

            ' The result is a copy, so ThumbBild can be disposed below with the other working
            ' objects.
            GetThumb = New Bitmap(ThumbBild)  ' neue sitzungssensible bitmap erzeugen
        Catch
            GetThumb = My.Resources.ThumbErr
            If deutsch Then
                Kom = "Fehler bei GetThumb, Datei " & Path.GetFileName(ImagePath).ToLower
            Else
                Kom = "Error by GetThumb, file " & Path.GetFileName(ImagePath).ToLower
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Cleanup runs on both the success and the error path, with the stream closed last.
        If Not OriginalBild Is Nothing Then
            OriginalBild.Dispose()
            OriginalBild = Nothing
        End If
        If Not ThumbBild Is Nothing Then
            ThumbBild.Dispose()
            ThumbBild = Nothing
        End If
        If Not g Is Nothing Then
            g.Dispose()
            g = Nothing
        End If
        ' Closed only after OriginalBild was disposed, as the stream must outlive the bitmap made
        ' from it.
        If Not fs Is Nothing Then
            fs.Close()
            fs.Dispose()
        End If


    End Function

    ''' <summary>
    ''' Shows an error the Worker ended with; otherwise passes e.UserState to PP.
    ''' </summary>
    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, _
        ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Worker.RunWorkerCompleted

        ' Check for errors
        If (e.Error IsNot Nothing) Then
            MessageBox.Show(e.Error.Message)
        Else
            PP(e.UserState, 0, "")
            Protokoll.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Records the window state at the start of a drag so Me_Resize can tell a drag from a state
    ''' change.
    ''' </summary>
    Private Sub Me_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        Winstate = Me.WindowState
    End Sub

    ''' <summary>
    ''' ResizeBegin and ResizeEnd cover dragging the border; this handler lays out again for
    ''' maximising and restoring, where only WindowState changes, and after a Windows-key press.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        If ladenok Then
            ' A change of state or a Windows key also updates the stored rectangle and rebuilds
            ' the grid when images are shown.
            If Me.WindowState <> Winstate Or WinTaste Then
                Winstate = Me.WindowState
                SC.Width = Me.ClientSize.Width
                SC.SplitterDistance = SplitDist
                Optionen.Left = 220
                If Not Oben Is Nothing Then Oben.Width = Ex.ClientSize.Width
                If Not Unten Is Nothing Then Unten.Width = Ex.ClientSize.Width
                RectWahlExp = Me.Left & ";" & Me.Top & ";" & Me.Width & ";" & Me.Height
                ' With AnzImg 0 there are no arrays to lay out.
                If AnzImg > 0 Then NewLayout()
            End If
            ' The tree height follows the client height on every resize.
            VB.Height = ClientSize.Height - Parameter.Height - SC.SplitterWidth
        End If
    End Sub

    ''' <summary>
    ''' Runs after a border drag and rebuilds the grid only when width or height changed, so moving
    ''' the window keeps its cells.
    ''' </summary>
    Private Sub Me_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        If ladenok Then
            SC.Width = Me.ClientSize.Width
            SC.SplitterDistance = SplitDist
            VB.Height = ClientSize.Height - Parameter.Height - SC.SplitterWidth
            Optionen.Left = 220
            If Not Oben Is Nothing Then Oben.Width = Ex.ClientSize.Width
            If Not Unten Is Nothing Then Unten.Width = Ex.ClientSize.Width
            ' The previous rectangle is read before it is overwritten, to compare sizes.
            Dim RectAlt() As String = RectWahlExp.Split(";")
            RectWahlExp = Me.Left & ";" & Me.Top & ";" & Me.Width & ";" & Me.Height

            ' Compared as numbers; only parts 2 and 3, the size, count.
            If CInt(RectAlt(2)) <> Me.Width Or CInt(RectAlt(3)) <> Me.Height Then
                If AnzImg > 0 Then NewLayout()
            End If
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Handles a mouse press on a cell's picture or label, finds the owning cell and passes it to
    ''' MarkiereKomplex when it is fully visible. A press on another control type gives no cell and
    ''' does nothing.
    ''' </summary>
    Private Sub ZelleDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) ' Mausklick auf die Zelle ausführen
        Dim t As Type = sender.GetType
        Dim Z As Zelle = Nothing
        FlagShft = False
        FlagCtrl = False
        If (Control.ModifierKeys And Keys.Shift) <> 0 Then FlagShft = True
        If (Control.ModifierKeys And Keys.Control) <> 0 Then FlagCtrl = True

        ' The control is identified by its type name, and its parent is taken as the cell.
        If t.Name = "PictureBox" Then
            Dim P As PictureBox = CType(sender, PictureBox)
            Z = CType(P.Parent, Zelle)
        End If

        If t.Name = "Label" Then
            Dim L As Label = CType(sender, Label)
            Z = CType(L.Parent, Zelle)
        End If
        ' A press on the cell itself, not on one of its inner controls, leaves Z as Nothing and is
        ' ignored.
        If Z Is Nothing Then Exit Sub

        ' An empty label means the thumbnail never arrived, so the cell has no image to mark.
        If Z.LB.Text = "" Then Exit Sub


        ' Child positions are relative to the visible part of the scrolled panel, so this accepts
        ' only cells shown completely.
        If Z.Bottom <= Ex.ClientSize.Height And Z.Top >= 0 Then ' nur volle aussenzelle steuert

            MarkiereKomplex(Z)
        Else
            If deutsch Then
                Kom = "Wählen Sie ein voll sichtbares Symbol oder ändern Sie den sichtbaren Abschnitt!"
            Else
                Kom = "Please select a fully visible icon or change the visible segment!"
            End If
            PP(Kom, 0, "R")
            Protokoll.WindowState = FormWindowState.Normal
            Console.Beep(1000, 200)
        End If
    End Sub

    Private Sub MarkierungTop(ByVal Z As Zelle)                    ' Abgleich früherer Positionen falls nötig
        If Not Z Is Nothing Then
            MarkTop = Z.Top
        End If
    End Sub

    ''' <summary>
    ''' Applies the selection rules to the clicked cell. A plain click marks only it and sets the
    ''' Shift anchor; Shift marks the range from the anchor; Ctrl toggles one cell. Shift and Ctrl
    ''' together do nothing.
    ''' </summary>
    Private Sub MarkiereKomplex(ByVal Z As Zelle)
        Try
            ' Shift and Ctrl held together skip all rules, including the import button update.
            If Not (FlagShft And FlagCtrl) Then
                ' A Shift click needs an anchor from an earlier plain click.
                If FlagShft And iFirstM = -99999 Then
                    If iFirstM = -99999 Then
                        If deutsch Then
                            Kom = "Die Shift-Taste nur nach vorheriger einzelner Markierung wirksam!"
                        Else
                            Kom = "The shift key only after previous single marking effective!"
                        End If
                        PP(Kom, 0, "R")
                        Console.Beep(1000, 200)
                        Exit Sub
                    End If
                End If

                If Z.Name = "" Then Exit Sub
                Dim i, j As Integer
                ' A plain click clears every mark in IMGMark and on every existing cell before
                ' marking the clicked one.
                If Not FlagShft And Not FlagCtrl Then                   ' 2 Shift- Ctrl- entmarkieren
                    Fortschritt.Text = ""
                    For i = 0 To AnzImg - 1
                        IMGMark(i) = False                              ' True/False
                    Next
                    ' All images, not only iFirst..iLast: a cell a partial last row left behind
                    ' keeps an index outside that range and comes back into view when scrolling up.
                    For i = 0 To AnzImg - 1
                        If i >= 0 And i <= AnzImg - 1 Then
                            DeMarkOne(ZvonI(i))
                        Else
                            Exit For
                        End If                                          ' Alle demarkieren
                    Next
                    ' The clicked cell becomes the only marked image and the anchor, and CtrlUsed
                    ' is cleared so Shift can be used again.
                    MarkOne(Z)                                          ' Zelle markieren
                    AnzahlMark = 1
                    i = IvonZ(Z)                                        ' Zelle markieren
                    IMGMark(i) = True                                   ' Global
                    iFirstM = i
                    iLastM = -1
                    CtrlUsed = False
                End If

                ' A Shift click after any Ctrl click is refused, as the range would drop the
                ' toggled marks.
                If FlagShft And Not FlagCtrl Then                       ' 3 Shift- Markierung
                    If CtrlUsed Then
                        If deutsch Then
                            Kom = "Unzulässige Reihenfolge von Shift-Taste nach Strg-Taste"
                        Else
                            Kom = "Illegal combination of Shift key after Ctrl key"
                        End If
                        PP(Kom, 1, "R")
                        Protokoll.WindowState = FormWindowState.Normal
                        Console.Beep(1000, 200)
                        Exit Sub
                    End If
                    i = IvonZ(Z)
                    iLastM = i
                    ' False only while the anchor is still the -99999 sentinel.
                    If iFirstM > -1 Then                        ' Anfang wurde schon markiert
                        ' The range is kept in ascending order in iFirstM..iLastM.
                        If i > iFirstM Then
                            iLastM = i
                        Else
                            ' Clicking at or before the anchor swaps the ends: anchor 10 and click
                            ' 4 give range 4..10, seven images, and iFirstM, the anchor for the
                            ' next Shift click, becomes 4.
                            Dim IX As Integer = iLastM
                            iLastM = iFirstM
                            iFirstM = IX
                        End If
                        ' IMGMark is rewritten for every image, so any mark outside the new range
                        ' is dropped.
                        AnzahlMark = iLastM - iFirstM + 1
                        For j = 0 To AnzImg - 1
                            IMGMark(j) = j >= iFirstM And j <= iLastM
                            ' Every image that has a cell is recoloured, also one a partial last
                            ' row left outside iFirst..iLast. Other marks live in IMGMark, and
                            ' ShiftLine applies them when it recycles a cell.
                            If ZvonI(j) IsNot Nothing Then
                                Z = ZvonI(j)
                                If IMGMark(j) Then MarkOne(Z) Else DeMarkOne(Z)
                            End If
                        Next
                    End If
                End If

                ' Ctrl flips one image and keeps the count in step; CtrlUsed then blocks Shift
                ' until the next plain click.
                If Not FlagShft And FlagCtrl Then                       ' 4 Strg. einzeln invertieren 
                    CtrlUsed = True
                    ' The current state is read from the cell colour.
                    If Z.BackColor = CMark Then
                        DeMarkOne(Z)
                        IMGMark(IvonZ(Z)) = False
                        AnzahlMark -= 1
                    Else
                        MarkOne(Z)
                        IMGMark(IvonZ(Z)) = True
                        AnzahlMark += 1
                    End If
                End If
                ' The import button follows the count of marked images.
                If AnzahlMark > 0 Then
                    Importieren_B.Enabled = True                         ' Übertragen
                Else
                    Importieren_B.Enabled = False
                End If
            End If
        Catch exc As Exception
            If deutsch Then
                Kom = "Fehler bei MarkiereKomplex, Bild " & Z.Tag.ToString & vbCrLf & exc.Message
            Else
                Kom = "Error by MarkiereKomplex, Bild " & Z.Tag.ToString & vbCrLf & exc.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Colours a cell and its two inner controls as marked and repaints at once; Nothing, for an
    ''' index without a cell, is ignored.
    ''' </summary>
    Private Sub MarkOne(ByVal Z As Zelle)
        If Z Is Nothing Then Exit Sub
        Z.BackColor = CMark
        Z.LN.BackColor = CMark
        Z.LB.BackColor = CMark
        Z.Refresh()
    End Sub


    ''' <summary>
    ''' Puts back the normal colour on a cell; Nothing is ignored.
    ''' </summary>
    Private Sub DeMarkOne(ByVal Z As Zelle)
        If Z Is Nothing Then Exit Sub
        Z.BackColor = CExp
        Z.LN.BackColor = CExp
        Z.LB.BackColor = CExp
        Z.Refresh()
    End Sub

    ''' <summary>
    ''' While Shift is held, hovering over a cell's picture or label sends its file name to PP.
    ''' </summary>
    Public Sub ZelleMouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Hover without Shift does nothing, so plain mouse movement is not reported.
        If Not My.Computer.Keyboard.ShiftKeyDown Then Exit Sub
        Dim alt As String = ""
        ' Anzeige falscher Dateiname, falscher Doppelklick
        Dim t As Type = sender.GetType
        Dim Z As Zelle = Nothing

        If t.Name = "PictureBox" Then
            Dim P As PictureBox = CType(sender, PictureBox)
            Z = CType(P.Parent, Zelle)
        End If
        If t.Name = "Label" Then
            Dim L As Label = CType(sender, Label)
            Z = CType(L.Parent, Zelle)
        End If
        If Not Z Is Nothing Then
            If Not Z.LB.Text Is Nothing Then
                If Z.LB.Text <> "" And Z.LB.Text <> alt Then
                    If deutsch Then
                        Kom = Z.LB.Text
                    Else
                        Kom = Z.LB.Text
                    End If
                    PP(Kom, 0, "L")
                    alt = Z.LB.Text
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reads the index from the digits after the leading "Z", as Zellname writes it; "Z0042" gives
    ''' 42.
    ''' </summary>
    Private Function IvonZ(ByVal Z As Zelle) As Integer
        Return CInt(Z.Name.Substring(1))
    End Function

    ''' <summary>
    ''' Finds the cell that currently shows image i by its name, or returns Nothing for an index out
    ''' of range or one no cell shows at present.
    ''' </summary>
    Private Function ZvonI(ByVal i As Integer) As Zelle
        If i >= 0 And i <= AnzImg - 1 Then

            ' The collection's string indexer looks a control up by Name and gives Nothing when
            ' none matches.
            Return CType(Ex.Controls(Zellname(i)), Zelle)
        End If

        Return Nothing
    End Function


    ''' <summary>
    ''' Lists the marked file names in index order in Dateien, works out the real source folder and
    ''' runs the import mode chosen by the option buttons.
    ''' </summary>
    Private Sub Importieren_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Importieren_B.Click
        Try
            Dateien.Items.Clear()
            ' Index order keeps the imported pictures in the sorted file order.
            For i = 0 To AnzImg - 1
                If IMGMark(i) Then

                    fname = IFlA(i).Name
                    Dateien.Items.Add(fname)
                End If
            Next
            If Dateien.Items.Count > 0 Then
                Cursor = Cursors.WaitCursor
                Importieren_B.Enabled = False
                ' altname bereitstellen
                If VB.treetyp = "V" Then                                'für virtuelle Verzeichnisse den Umweg über das Stammverzeichnis
                    ' As in VB_AfterSelect, a "V" path reads its files from the real parent
                    ' folder.
                    Dim treevirt As New DirectoryInfo(VB.treepath)
                    NormalPath = BSlash(treevirt.Parent.FullName)       ' Das übergeordnete reale Stammverzeichnis
                Else
                    NormalPath = VB.treepath
                End If

                ' Each mode is tested separately; whichever option is checked decides the mode.
                If Anfügen_OB.Checked Then Anfügen()
                If Einfügen_OB.Checked Then Einfügen()
                If Ersetzen_OB.Checked Then Ersetzen()
                Importieren_B.Enabled = True
                Cursor = Cursors.Default
                Rahmen.Focus()
            End If

        Catch exc As Exception
            If deutsch Then
                Kom = "Fehler bei Import " & vbCrLf & exc.Message
            Else
                Kom = "Error by Import " & vbCrLf & exc.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the listed pictures after the last picture in Rahmen, numbered on from its count,
    ''' through SaveSkalJPEG with the size limit and compression set on the form, then refreshes
    ''' Rahmen and selects the new last picture.
    ''' </summary>
    Private Sub Anfügen()

        Try

            Dim i, j, Anz, ZIA, Anfang, Ende As Integer
            Anz = Dateien.Items.Count                                  ' Quantität Dateien
            If Anz = 0 Then
                If deutsch Then
                    PP("Es wurden keine Bilder selektiert", 0, "")
                    Kom = "Es wurden keine Bilder selektiert!"
                Else
                    PP("No pictures selected", 0, "")
                    Kom = "No pictures selected!"
                End If
                MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ZIA = Rahmen.Dateien.Items.Count
            ' The whole batch is refused when it would go over maxbildanzahl, so no partial import
            ' happens.
            If ZIA + Anz > CDbl(Rahmen.maxbildanzahl.Text) Then
                If deutsch Then
                    PP("Das Anfügen der Bilder wurde nicht ausgeführt", 0, "")
                    Kom = "Es dürfen nicht mehr als " & Rahmen.maxbildanzahl.Text & " Bilder einbezogen werden"
                Else
                    PP("Adding Of the pictures was Not explained", 0, "")
                    Kom = "Any more Then " & Rahmen.maxbildanzahl.Text & " pictures may Not be included"
                End If
                MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            j = 0
            ' With 20 pictures in Rahmen and 3 to add, they become pictures 21, 22 and 23.
            Anfang = ZIA
            Ende = Anfang
            For i = 0 To Dateien.Items.Count - 1
                j += 1
                Ende += 1
                Dim datei As String = Dateien.Items(i).ToString
                altname = NormalPath & datei
                ' Taken from the source name; as only .jpg files are listed, it stays ".jpg", and
                ' Einfügen and Ersetzen use this same field.
                endung = LCase(Path.GetExtension(datei))
                neuname = bildverzeichnis & Bildname(Ende) & endung   ' Die neue Dateibezeichnung
                SaveSkalJPEG(Begrenzen.Checked, PB, MPLimit.Text, Kompression.Value, altname, neuname)
                Fortschritt.Text = j & "/" & Anz & "     " & datei
                Fortschritt.Refresh()
                ' A new picture starts with cleared columns in BA; only column 0, its name, is
                ' filled.
                Rahmen.ClearZeileBA(Ende)
                BA(Ende, 0) = Bildname(Ende)

            Next
            If Anz > 0 Then
                Rahmen.DateienRefresh()
                If Rahmen.Dateien.Items.Count > 0 Then Rahmen.Dateien.SelectedIndex = Rahmen.Dateien.Items.Count - 1
            End If
            Rahmen.letztesbild.Text = Rahmen.Dateien.Items.Count.ToString

            If deutsch Then
                Kom = Anz & " mal ab " & Bildname(ZIA + 1) & " eingefügt; Gesamtanzahl " & Rahmen.Dateien.Items.Count
            Else
                Kom = Anz & " times from " & Bildname(ZIA + 1) & " inserted; Total count " & Rahmen.Dateien.Items.Count
            End If
            PP(Kom, 0, "")

        Catch exc As Exception

            Rahmen.DateienRefresh()
            If deutsch Then
                Kom = "Fehler beim Kopieren" & vbCrLf & exc.Message
            Else
                Kom = "Error by copy Function" & vbCrLf & exc.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the listed pictures after picture BildNr1. Existing files from the end down to
    ''' BildNr1 + 1 are renamed Anz numbers higher with their BA columns 1 to 15, the new pictures
    ''' fill the gap, and BA column 0 is renamed for all pictures.
    ''' </summary>
    Private Sub Einfügen()

        Try
            Dim i, j, Anz, ZIA, Limit, Free As Integer

            ZIA = Rahmen.Dateien.Items.Count
            Anz = Dateien.Items.Count                                  ' Quantität Dateien
            Limit = ZIA + Anz
            If Anz = 0 Then
                If deutsch Then
                    PP("Es wurden keine Bilder selektiert", 0, "")
                    Kom = "Es wurden keine Bilder selektiert!"
                Else
                    PP("No pictures selected", 0, "")
                    Kom = "No pictures selected!"
                End If
                MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                If ZIA + Anz > CInt(Rahmen.maxbildanzahl.Text) Then
                    If deutsch Then
                        PP("Das Einfügen der Bilder wurde nicht ausgeführt", 0, "")
                    Else
                        PP("The insertion Of the pictures was Not explained", 0, "")
                    End If
                    If deutsch Then
                        Kom = "Es dürfen nicht mehr als " & Rahmen.maxbildanzahl.Text & " Bilder einbezogen werden." & vbCrLf & "Besorgen Sie eine andere Lizenz und schalten Sie auf dem zweiten Registerblatt die Bildabzahl frei."
                    Else
                        Kom = "Only " & Rahmen.maxbildanzahl.Text & " pictures may be included." & vbCrLf & "Buy another licence And unlock On the second register tab."
                    End If
                    MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    ' BildNr1 equal to the count is allowed and inserts after the last picture
                    ' with nothing to shift.
                    If BildNr1.Text > ZIA Then
                        If deutsch Then
                            Kom = "Die Zielposition darf nicht nach dem letzten Bild liegen"
                        Else
                            Kom = "The target position may Not after the last picture"
                        End If
                        MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
            End If


            Dim Altindex, Neuindex As Integer
            ' For example, 10 pictures, 3 new and BildNr1 = 4: pictures 10 down to 5 become 13
            ' down to 8, and the new ones get 5, 6 and 7.
            Dim Ende As Integer = CShort(BildNr1.Text) + 1
            Dim dateiname As String
            ' Bisherige Bilder ab Ende nach rechts kopieren
            For Altindex = ZIA To Ende Step -1
                ' Renaming from the highest number down keeps each new name free, because its old
                ' owner has already moved.
                Neuindex = Altindex + Anz
                dateiname = Bildname(Altindex) & endung
                altname = bildverzeichnis & dateiname
                neuname = Stuff(dateiname, 1, 4, Bildname(Neuindex))
                ' RenameFile takes only the new file name, not a path, so neuname comes from the
                ' bare dateiname.
                My.Computer.FileSystem.RenameFile(altname, neuname)

                ' Columns 1 to 15 move with the file; the source row keeps its values until it is
                ' overwritten or cleared.
                For j = 1 To 15
                    BA(Neuindex, j) = BA(Altindex, j)
                Next


            Next

            ' Neue Bilder an Lücke einfügen
            For i = 1 To Anz
                dateiname = Dateien.Items(i - 1).ToString
                ' The new pictures take numbers BildNr1 + 1 to BildNr1 + Anz.
                Neuindex = CShort(BildNr1.Text) + i
                Fortschritt.Text = i & "/" & Anz & "  " & dateiname
                Fortschritt.Refresh()
                altname = NormalPath & dateiname
                neuname = bildverzeichnis & Bildname(Neuindex) & endung
                SaveSkalJPEG(Begrenzen.Checked, PB, MPLimit.Text, Kompression.Value, altname, neuname)
                Fortschritt.Text = i & "/" & Anz & "     " & dateiname
                Fortschritt.Refresh()
                ' Kopieren kann bleiben, Bearbeitung der Anzeige
                Rahmen.ClearZeileBA(Neuindex)


            Next
            ' Column 0 is rewritten for every number up to the new count so names match positions
            ' after the shift.
            For i = 1 To Limit
                BA(i, 0) = Bildname(i)
            Next

            With Rahmen
                .DateienRefresh()
                ' SelectedIndex is 0-based, so index BildNr1 is the first inserted picture, which
                ' has number BildNr1 + 1. Rahmen's Bildwechsel then sets BildNr1 to that number.
                .Dateien.SelectedIndex = CShort(BildNr1.Text)
                .letztesbild.Text = Rahmen.Dateien.Items.Count.ToString
                .MenuArrayFüllen()
                .SprungListeFromBA()
            End With


            If deutsch Then
                Kom = Anz & " mal ab " & Bildname(CShort(BildNr1.Text)) & " eingefügt; Gesamtanzahl " & Rahmen.Dateien.Items.Count
            Else
                Kom = Anz & " times from " & Bildname(CShort(BildNr1.Text)) & " inserted; Total count " & Rahmen.Dateien.Items.Count
            End If
            PP(Kom, 0, "")


        Catch exc As Exception
            Rahmen.DateienRefresh()
            If deutsch Then
                Kom = "Fehler beim Einfügen" & vbCrLf & exc.Message
            Else
                Kom = "Error by insert Function" & vbCrLf & exc.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the picture numbered BildNr2 in Rahmen with the one marked picture, then selects
    ''' it.
    ''' </summary>
    Private Sub Ersetzen()
        Dim Anz As Integer = 0
        Dim datei, dat As String

        ' Exactly one picture must be marked; the check runs before anything is written.
        If Dateien.Items.Count <> 1 Then
            If deutsch Then
                Kom = "Es wurde kein Einzelbild selektiert"
            Else
                Kom = "It's not selected a single picture"
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            Dim i, Neuindex As Integer
            ' The target keeps its number and name; only its content is written again.
            Neuindex = CShort(BildNr2.Text)
            i = 0
            datei = Dateien.Items(i).ToString
            altname = NormalPath & Dateien.Items(i).ToString
            neuname = bildverzeichnis & Bildname(Neuindex) & endung
            dat = Path.GetFileNameWithoutExtension(neuname)

            ' Bildimport in den Rahmen
            SaveSkalJPEG(Begrenzen.Checked, PB, MPLimit.Text, Kompression.Value, altname, neuname)
            Fortschritt.Text = 1 & "/" & 1 & "     " & datei
            Fortschritt.Refresh()

            Rahmen.DateienRefresh()
            ' Picture numbers are 1-based and list indices 0-based.
            Rahmen.Dateien.SetSelected(Neuindex - 1, True)
            If deutsch Then
                Kom = "Ersetzen " & dat & " durch " & altname
            Else
                Kom = "Substitution " & dat & " with " & altname
            End If
            PP(Kom, 0, "")

        Catch exc As Exception

            Rahmen.DateienRefresh()
            If deutsch Then
                Kom = "Fehler beim Kopieren" & vbCrLf & exc.Message
            Else
                Kom = "Error by copy function" & vbCrLf & exc.Message
            End If
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Function F4(ByVal zahl As Integer) As String
        Return Format(zahl, "0000")
    End Function

    ''' <summary>
    ''' Builds the cell name for index zahl, such as "Z0042"; IvonZ reads it back, and an index
    ''' above 9999 just gets more digits.
    ''' </summary>
    Private Function Zellname(ByVal zahl As Integer) As String
        Return "Z" & Format(zahl, "0000")
    End Function

    ''' <summary>
    ''' Remembers whether the last key was a Windows key for Me_Resize, and opens help on F1.
    ''' </summary>
    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Erkennung des letzten Vorgangs Antippen des Kreuzchens und Doppelklick des Systemknopfs vorher aktivieren
        If e.KeyCode = Keys.LWin Or e.KeyCode = Keys.RWin Then
            ' Any other key clears the flag, so only a resize right after a Windows key is
            ' affected.
            WinTaste = True
        Else
            WinTaste = False
        End If
        If e.KeyCode = Keys.F1 Then
            hilfecode = curhelp
            Hilfe.Show()
        End If
    End Sub

    Private Sub HS1_Click() Handles HS1.Click
        hilfecode = curhelp
        Hilfe.Show()
    End Sub

    ''' <summary>
    ''' Saves the rectangle, tree selection and splitter distance, then stops cell building and asks
    ''' the Worker to end.
    ''' </summary>
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Hilfe.Close()
        subkey = rkey.OpenSubKey("Software\LORVORIA", True)
        subkey.SetValue("RectWahlExp", RectWahlExp)
        subkey.SetValue("TreeGroupExp", TreeGroupExp)
        subkey.SetValue("TreePathExp", TreePathExp)
        subkey.SetValue("TreeTypExp", TreeTypExp)
        subkey.SetValue("SplitDist", SC.SplitterDistance)
        subkey.Close()
        ' Ends the GenerateCells loop at its next check.
        Abbrechen = True
        ' The Worker sees the request at the top of its next pass, after at most one more
        ' thumbnail.
        Worker.CancelAsync()
        Worker.Dispose()
    End Sub

    ''' <summary>
    ''' Gives focus back to Rahmen once this window is closed.
    ''' </summary>
    Private Sub Me_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Rahmen.Focus()              'Veranlasst zur Thumbaktualisierung

    End Sub

End Class
