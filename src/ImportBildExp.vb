' Shows the JPEG files of a folder chosen in VB, or a numbered range of them, as a grid of
' thumbnail cells, and copies the marked files into the numbered picture sequence under
' BildVerzeichnis by appending, inserting or replacing. Choosing a folder fills IMGFls and clears
' IMG, then NewLayout sizes the grid, builds one Zelle per slot and fills it; the scroll buttons
' only move IIO, the file index shown in the first cell, and refill the same cells through
' AttachImages. A BackgroundWorker started in Me_Load creates missing thumbnails in IMG while
' WorkerSleep is False, walking from IIO in direction IVZ, while FillCell on the UI thread polls
' IMG for each cell. IIO, IVZ, Zellen, Spalten, ANZ and IMG are therefore read by both threads,
' and Abbrechen ends the waiting loops when the form closes. Marks are kept per file in IMGMark,
' so they return when a marked file scrolls back into view.
Imports System.IO
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.ComponentModel               'für BackgroundWorker

Public Class ImportBildExp

    ''' <summary>
    ''' Last window state seen by Me_Resize, either Normal or Maximized; the grid is rebuilt only
    ''' when the form switches between these two.
    ''' </summary>
    Private WState As FormWindowState = FormWindowState.Normal
    ''' <summary>
    ''' Becomes True only when Me_Load runs to its end without an exception; before that, the resize
    ''' handlers never rebuild the layout.
    ''' </summary>
    Private ladenok As Boolean = False
    ''' <summary>
    ''' Panel that holds the thumbnail cells, taken from SC.Panel2 in Me_Load; every cell lookup by
    ''' an N4 name goes through its Controls collection.
    ''' </summary>
    Dim Ex As Panel
    ''' <summary>
    ''' Grid metrics set by CalculateLayout: Spalten cells per row, HeiExp panel height, ZeiAll rows
    ''' needed for all ANZ files, ZeiBas rows of cells built (a partly visible last row included),
    ''' ZeiExp fully visible rows, Zellen = Spalten * ZeiBas, Rest empty slots in the last file row,
    ''' ZeiMax the highest top row number that still enables forward jumps.
    ''' </summary>
    Dim Spalten, HeiExp As Integer
    Dim ZeiAll, ZeiBas, ZeiExp As Integer
    Dim Zellen, Rest, ZeiMax As Integer
    ''' <summary>
    ''' Start index the worker is walking from; GenerateCells sets it to -1 so that it differs from
    ''' any real start and the worker restarts at IIO.
    ''' </summary>
    Dim NWorker As Integer
    ''' <summary>
    ''' Scroll direction, 1 forward or -1 backward; it sets the fill order in AttachImages and the
    ''' walk direction in the worker.
    ''' </summary>
    Dim IVZ As Integer
    ''' <summary>
    ''' Rows per jump, one or two times Zeilensprung; Moving turns it into the index offset ID.
    ''' </summary>
    Dim IDZ As Integer
    Dim ID As Integer
    ''' <summary>
    ''' Zero-based index of the file shown in cell Z0001; every path that sets it keeps it a
    ''' multiple of Spalten, and CalculateLayout resets it to 0.
    ''' </summary>
    Dim IIO As Integer
    ''' <summary>
    ''' Number of marked files; the import button is enabled exactly when it is above zero.
    ''' </summary>
    Dim AnzMark As Integer
    ''' <summary>
    ''' Folder chosen in VB_AfterSelect; IMGDir is what Timer1_Tick lists the JPEG files from.
    ''' </summary>
    Dim IMGPfad As String
    Dim IMGDir As DirectoryInfo
    ''' <summary>
    ''' Guards both resize handlers; it is True as initialised.
    ''' </summary>
    Dim DoResize As Boolean = True
    Dim d1 As Date
    Dim d2 As Date
    ''' <summary>
    ''' Background of unmarked and marked cells; the Ctrl toggle in Markierung decides by comparing
    ''' the cell colour with ColorMark, so the two colours must differ.
    ''' </summary>
    Dim ColorExp As Color = Color.Ivory
    Dim ColorMark As Color = Color.Pink
    ''' <summary>
    ''' Scratch names shared by the import routines; Anfügen, Einfügen and Ersetzen declare their
    ''' own local fname, but they write altname and neuname here.
    ''' </summary>
    Dim fname, altname, neuname As String
    ''' <summary>
    ''' Extension for target file names; Anfügen overwrites it with the lower-cased extension of
    ''' each source file, and Einfügen and Ersetzen use whatever value it holds at that moment.
    ''' </summary>
    Dim endung As String = ".jpg"
    ''' <summary>
    ''' Set by Zellclick from the modifier keys at click time, just before Markierung reads them.
    ''' </summary>
    Dim FlagCtrl, FlagShft As Boolean
    ''' <summary>
    ''' Zero-based file indexes bounding the marked range; -1 means no anchor. A plain click sets
    ''' iFirst, and a Shift click is ignored while it is -1.
    ''' </summary>
    Dim iFirst As Integer = -1, iLast As Integer = -1
    ''' <summary>
    ''' Set in FormClosing and reset on each folder selection; GenerateCells, FillCell and
    ''' ImageReady stop as soon as they see it True.
    ''' </summary>
    Dim Abbrechen As Boolean = False
    Private Const curhelp As String = "7.1."
    ''' <summary>
    ''' The worker preloads from IIO up to BFaktor * Zellen files, so two screens ahead of the first
    ''' cell.
    ''' </summary>
    Private Const BFaktor As Integer = 2


    ' *** Klasse für den Austausch von Informationen zwischen Worker und Hauptsatz ***
    Public Class BGWState
        ''' <summary>
        ''' Only Txt is read, by Worker_ProgressChanged.
        ''' </summary>
        Public Typ As String
        Public Ind As Integer
        Public Txt As String
    End Class


    ' Beim Laden des Formulars
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The window rectangle is stored as "left;top;width;height"; when the value is absent,
            ' GetValue returns the given default and IniImportBildExp supplies a rectangle.
            subkey = rkey.OpenSubKey("Software\LORVORIA", True)
            RectWahlExp = CStr(subkey.GetValue("RectWahlExp", ""))
            subkey.Close()

            If RectWahlExp = "" Then
                IniImportBildExp()
            End If

            ' Exactly four numbers are expected; a malformed stored value makes CInt throw, the
            ' Catch shows the error and ladenok stays False.
            Dim r() As String = RectWahlExp.Split(CChar(";"))

            Left = CInt(r(0))
            Top = CInt(r(1))
            Width = CInt(r(2))
            Height = CInt(r(3))


            '**    für 2K4 **
            If hdtv Then
                MPLimit.Text = "3,6864"
            Else
                MPLimit.Text = "4,9152"
            End If

            ' The form paints itself completely and double-buffered, without a separate background
            ' pass.
            Me.SetStyle(ControlStyles.UserPaint Or _
                ControlStyles.Opaque Or _
                ControlStyles.AllPaintingInWmPaint Or _
                ControlStyles.OptimizedDoubleBuffer, True)


            'abhängig von der Bildgröße die Konstanten setzen
            Select Case ThumbSize
                ' ThumbSize picks the thumbnail size, the label height, the number of name
                ' characters shown (ZLab) and the font size; any value other than "1", "2" or "3"
                ' leaves the previous values in place.
                Case "1"
                    WPic = 64 : HPic = 48 : HLab = 14 : ZLab = 10 : FSize = 6
                Case "2"
                    WPic = 100 : HPic = 75 : HLab = 16 : ZLab = 14 : FSize = 7
                Case "3"
                    WPic = 160 : HPic = 120 : HLab = 16 : ZLab = 21 : FSize = 8
            End Select
            ' Each cell adds PADPAN on both sides; for size "2", WZelle = 100 + 2*PADPAN and
            ' HZelle = 75 + 16 + 2*PADPAN. All grid arithmetic in CalculateLayout divides by
            ' these.
            WZelle = WPic + 2 * PADPAN
            HZelle = HPic + HLab + 2 * PADPAN


            Me.BackColor = SystemColors.Control
            VB.Height = SC.Panel1.Height - Parameter.Height - 5
            Importieren_B.Enabled = False

            'Panels einstellen
            SC.Dock = DockStyle.Left

            ' Ex has to be set here, before any layout or worker code touches it.
            Ex = SC.Panel2
            Ex.BackColor = ColorExp

            hilfecode = curhelp
            If deutsch Then
                ToolTipLabel.SetToolTip(MPar, "Einstellungen")
                ToolTipLabel.SetToolTip(MZur3, "Sprung an den Anfang")
                ToolTipLabel.SetToolTip(MZur2, "Doppelter Zeilensprung rückwärts")
                ToolTipLabel.SetToolTip(MZur1, "Zeilensprung rückwärts")
                ToolTipLabel.SetToolTip(MVor1, "Zeilensprung vorwärts")
                ToolTipLabel.SetToolTip(MVor2, "Doppelter Zeilensprung vorwärts")
                ToolTipLabel.SetToolTip(MVor3, "Sprung an das Ende")
            Else
                ToolTipLabel.SetToolTip(MPar, "Settings")
                ToolTipLabel.SetToolTip(MZur3, "Jump to the Beginning")
                ToolTipLabel.SetToolTip(MZur2, "Double line jump back")
                ToolTipLabel.SetToolTip(MZur1, "Line jump back")
                ToolTipLabel.SetToolTip(MVor1, "Line jump forward")
                ToolTipLabel.SetToolTip(MVor2, "Double line jump forward")
                ToolTipLabel.SetToolTip(MVor3, "Jump to the End")
            End If

            ' The worker starts idle; it begins creating thumbnails only after GenerateCells
            ' clears WorkerSleep for a chosen folder.
            WorkerSleep = True
            Worker.RunWorkerAsync()
            SpracheAnpassen()

            ' Reached only if nothing above threw, which lets the resize handlers rebuild the grid
            ' from now on.
            ladenok = True

        Catch ex As Exception
            If deutsch Then Kom = "Fehler beim Laden ImportBildExp" & vbNewLine & ex.Message _
            Else Kom = "Error by loading ImportBildExp" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' Vorgabewerte des Forms
    Sub IniImportBildExp()
        Dim r(3) As Integer

        ' Default window of 500 x 644 placed at the right screen edge; with SCREENWIDTH 1920 and
        ' RANDABSTAND 10 the stored string becomes "1410;10;500;644".
        r(2) = 500
        r(3) = 644
        r(0) = SCREENWIDTH - (r(2) + RANDABSTAND)
        r(1) = RANDABSTAND

        RectWahlExp = CStr(r(0)) & ";" & CStr(r(1)) & ";" & CStr(r(2)) & ";" & CStr(r(3))
    End Sub


    ' Sprache des Formulars einstellen
    Private Sub SpracheAnpassen()
        If deutsch Then
            Me.Text = "Bildimport"
            Gruppe1.Text = "Bilder beim Import begrenzen"
            Label7.Text = "Begrenzung ausführen"
            Label8.Text = "Obergrenze Megapixel"
            Label9.Text = "Kompression"
            Anfügen_OB.Text = "Bilder hinten anfügen"
            Einfügen_OB.Text = "Bilder einfügen nach Bild"
            Ersetzen_OB.Text = "Einz. Bild ersetzen an Stelle"
            Importieren_B.Text = "Bilder importieren"
        Else
            Me.Text = "Picture import"
            Gruppe1.Text = "Pictures limit by the import"
            Label7.Text = "Perform limitation"
            Label8.Text = "Upper limit megapixels"
            Label9.Text = "Compression"
            Anfügen_OB.Text = "Add pictures at the end"
            Einfügen_OB.Text = "Insert pictures after"
            Ersetzen_OB.Text = "Replace single picture instead"
            Importieren_B.Text = "Import pictures"
        End If
    End Sub


    ' l o a d e r   b e e n d e t
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim I As Integer

        ' Both target numbers start at the 1-based position of the picture currently selected in
        ' Rahmen.Dateien; with no selection, SelectedIndex -1 gives 0.
        I = Rahmen.Dateien.SelectedIndex + 1
        BildNr1.Text = CStr(I)
        BildNr2.Text = CStr(I)

        ' VB is given the last used path and user before Splitten; if the path cannot be found,
        ' the form closes at once with exitok set to False.
        VB.treepath = Path_Ein
        VB.treeuser = User_Ein
        VB.deutsch = deutsch
        VB.Splitten()
        If VB.gefunden = False Then
            If deutsch Then Kom = VB.treepath & " wurde nicht gefunden" _
            Else Kom = VB.treepath & " not found"
            PP(Kom, 0, "")
            exitok = False
            Close()
        End If
    End Sub


    ' AfterSelect im VerzBaum
    Private Sub VB_AfterSelect() Handles VB.AfterSelect
        ' Cleared so that the loops stopped by an earlier close request run again for the new
        ' folder.
        Abbrechen = False

        Try
            ' The worker is stopped first, because Timer1_Tick replaces IMGFls and IMG, which the
            ' worker indexes.
            WorkerSleep = True
            Importieren_B.Enabled = False

            ' The chosen path goes back into Path_Ein, which Me_Shown hands to VB the next time
            ' the form opens.
            Path_Ein = VB.treepath
            User_Ein = VB.treeuser

            If deutsch Then Kom = "Gewähltes Verzeichnis: " & VB.treepath & VB.SubNodeText _
            Else Kom = "Selected directory: " & VB.treepath & VB.SubNodeText
            PP(Kom, 0, "B")

            IMGPfad = VB.treepath
            IMGDir = New DirectoryInfo(VB.treepath)
            ' A one-millisecond timer moves the folder scan and grid build into Timer1_Tick, after
            ' this handler has returned.
            Timer1.Interval = 1
            Timer1.Start()
        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei AfterSelect" & vbNewLine & ex.Message _
            Else Kom = "Error by AfterSelect" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Cursor = Cursors.Default
    End Sub


    ' suche alle Bilder im akt. Pfad, erzeuge Image-Objekte und starte Newlayout
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim I As Integer

        Dim s As String
        Dim Dateien1() As System.IO.FileInfo
        ' Stopping at once makes each selection trigger exactly one scan.
        Timer1.Stop()
        ControlsFreigeben(Ex)


        If VB.NodeTag = "F" Then 'es ist ein Wertebereich gewählt
            ' For a range node, SubNodeText carries the first number in characters 6 to 9 and the
            ' last in 11 to 14; "0021" and "0040" give ANZ = 20 and files 21 to 40, taken in the
            ' order GetFiles returns them (the -1 turns the 1-based number into an array index).
            s = VB.SubNodeText
            ANZ = CInt(s.Substring(10, 4)) - CInt(s.Substring(5, 4)) + 1
            Dateien1 = IMGDir.GetFiles("*.jpg")
            ReDim IMGFls(ANZ - 1)
            For I = 0 To ANZ - 1
                IMGFls(I) = Dateien1(I + CInt(s.Substring(5, 4)) - 1)
            Next
        Else ' nur eine Bildesnummer
            ' For a plain folder, all JPEGs are used and sorted by full path, so the grid order is
            ' alphabetical.
            ANZ = IMGDir.GetFiles("*.jpg").Length
            If ANZ > 0 Then
                ReDim IMGFls(ANZ - 1)
                IMGFls = IMGDir.GetFiles("*.jpg")
                Array.Sort(IMGFls, Function(x, y) x.FullName.CompareTo(y.FullName))
            Else
                ' With no pictures, the method reports, beeps and returns before the arrays are
                ' replaced, so no new grid is built.
                If deutsch Then Kom = VB.treepath & " ohne Bilder" _
                Else Kom = VB.treepath & " without pictures"
                PP(Kom, 0, "R")
                Console.Beep(1000, 200)
                Exit Sub
            End If
        End If

        ' Fresh arrays: every IMG entry is Nothing, so the worker creates all thumbnails anew, and
        ' all marks and the range anchor are cleared.
        ReDim IMG(ANZ - 1)
        ReDim IMGMark(ANZ - 1)
        iFirst = -1 : iLast = -1

        Parameter.Refresh()

        ' Layout aufbauen
        NewLayout()
    End Sub


    ' Prüfung auf zulässige Werte
    Private Sub MPLimit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles MPLimit.Validating

        ' Parsed with German culture so that "3,6864" reads as a decimal; setting e.Cancel keeps
        ' the focus in the box until the value is within the limit. The message is always German.
        Dim z As Double = Double.Parse(MPLimit.Text, Globalization.CultureInfo.GetCultureInfo("de-DE"))

        If hdtv Then
            If z > 3.6864 Then
                Console.Beep(1000, 200)
                PP("Die 'Obergrenze Megapixel' darf den Wert 3,6864 nicht überschreiten", 0, "R")
                e.Cancel = True
            End If
        Else
            If z > 4.9152 Then
                Console.Beep(1000, 200)
                PP("Die 'Obergrenze Megapixel' darf den Wert 4,9152 nicht überschreiten", 0, "R")
                e.Cancel = True
            End If
        End If
    End Sub


    ' Optionen aufrufen
    Private Sub MPar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MPar.Click
        Opt_Explorer.Show()
    End Sub


    ' Vollständig zurück
    Private Sub MZur3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MZur3.Click
        ' Jump to the start: IIO 0 with direction -1, so the cells are filled from the last one
        ' back to the first and the worker walks backward from the last visible file.
        IVZ = -1
        IIO = 0
        WorkerSleep = False
        AttachImages()
    End Sub


    ' Zurück mit zweifachen Zeilensprung
    Private Sub MZur2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MZur2.Click
        ' Backward by two steps of Zeilensprung rows; Moving refuses the jump if it would go
        ' before the first file.
        IVZ = -1
        IDZ = 2 * Zeilensprung
        Moving()
    End Sub


    ' Zurück mit einfachem kleinen Zeilensprung
    Private Sub MZur1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MZur1.Click
        IVZ = -1
        IDZ = 1 * Zeilensprung
        Moving()
    End Sub


    ' Vorwärts mit einfachem kleinen Zeilensprung
    Private Sub MVor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MVor1.Click
        IVZ = 1
        IDZ = 1 * Zeilensprung
        Moving()
    End Sub


    ' Vorwärs mit zweifachen Zeilensprung
    Private Sub MVor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MVor2.Click
        IVZ = 1
        IDZ = 2 * Zeilensprung
        Moving()
    End Sub


    ' Sprung zum Ende (vollständig vorwärts)
    Private Sub MVor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MVor3.Click
        ' Only when the files fill more than all but one row of cells. Example: Spalten 6, ANZ 25,
        ' ZeiAll 5, ZeiBas 4, Zellen 24 gives IIO = 6*6 - 24 = 12, showing files 13 to 25 in the
        ' first three rows with the fourth row empty.
        If ANZ > (Zellen - Spalten) Then
            IVZ = 1
            ' wo soll am Ende rechts oben anfangen (1. Zeile endet äußerst rechts)
            IIO = (ZeiAll + 1) * Spalten - Zellen
            WorkerSleep = False
            AttachImages()
        End If
    End Sub


    ' um IDZ Zeilen in Richtung IVZ verschieben, wenn im zulässigen Bereich
    Private Sub Moving()
        ' The offset is a whole number of rows. Example: Spalten 6, ANZ 25, Rest 5, Zellen 24
        ' gives an upper limit of 25 + 5 - 24 + 6 = 12, so one-row steps from 0 reach 6 and 12,
        ' and 18 is refused.
        ID = IVZ * IDZ * Spalten
        ' A jump that would leave the range is dropped entirely, not shortened to the limit; the
        ' upper limit equals the IIO that MVor3 sets.
        If IIO + ID >= 0 And IIO + ID <= ANZ + Rest - Zellen + Spalten Then
            IIO += ID
            WorkerSleep = False
            AttachImages()
        End If
    End Sub


    ' button-Status bei scrollen ermitteln (vorwärts)
    Private Sub ButtonsEnable()
        Dim Z As Integer

        ' Buttons are only switched on when the files fill at least the fully visible rows; below
        ' that, all stay disabled from the preceding ButtonsDisable, which must always run first
        ' because this method never disables.
        If ANZ >= ZeiExp * Spalten Then
            ' Z is the 1-based row of the file in the first cell. With ZeiMax 3 and Zeilensprung
            ' 1, Z 1 and 2 enable forward, Z 3 does not, and the back buttons need Z above 1.
            Z = (IIO + Spalten) / Spalten
            ' rückwärts
            If Z > Zeilensprung Then
                MZur3.Enabled = True : MZur3.Image = My.Resources.MZur3
                MZur1.Enabled = True : MZur1.Image = My.Resources.MZur1
            End If
            If Z > 2 * Zeilensprung Then
                MZur2.Enabled = True : MZur2.Image = My.Resources.MZur2
            End If
            ' vorwärts
            If Z < ZeiMax - Zeilensprung + 1 Then
                MVor1.Enabled = True : MVor1.Image = My.Resources.MVor1
                MVor3.Enabled = True : MVor3.Image = My.Resources.MVor3
            End If
            If Z < ZeiMax - 2 * Zeilensprung + 1 Then
                MVor2.Enabled = True : MVor2.Image = My.Resources.MVor2
            End If

            Steuerung.Refresh()
        End If
    End Sub


    ' button disablen
    Private Sub ButtonsDisable()

        ' Each button shows its greyed "b" image while disabled.
        MZur3.Enabled = False : MZur3.Image = My.Resources.MZur3b
        MZur2.Enabled = False : MZur2.Image = My.Resources.MZur2b
        MZur1.Enabled = False : MZur1.Image = My.Resources.MZur1b
        MVor1.Enabled = False : MVor1.Image = My.Resources.MVor1b
        MVor2.Enabled = False : MVor2.Image = My.Resources.MVor2b
        MVor3.Enabled = False : MVor3.Image = My.Resources.MVor3b
        Steuerung.Refresh()
    End Sub

    ' *** neuer Aufbau des Monitors ***
    Public Sub NewLayout()

        ' The order matters: CalculateLayout resets IIO to 0, and GenerateCells relies on that
        ' when it puts file Z-1 into cell Z. Direction is forward so the worker loads from the
        ' top.
        IVZ = 1
        Zellen = 0 : NWorker = 0

        ' Buttons stay disabled while cells are built and are enabled again from the new metrics.
        ButtonsDisable()
        CalculateLayout()
        GenerateCells()
        ButtonsEnable()
    End Sub


    ' Berechne Layout wenn Menüleiste aufgebaut ist, Basis enspricht der Zwischenablage
    Private Sub CalculateLayout()
        Try
            ' Clientsize des Parent (oder maximale Size) bekannt
            SC.Width = ClientSize.Width - Rand.Width

            ' abhängig von Panelgröße die Anzahl der Spalten  und Zeilen ermitteln
            ' rechnen auf Basis der Bildschirmmitte (Existenz der Menüzeile vorausgesetzt???)
            Spalten = CInt(IIf(Ex.Width < WZelle, 1, Ex.Width \ WZelle)) 'Solldaten Sichtbarkeit
            HeiExp = Ex.Height 'Bereinigung wenn eingefügt wurde
            ' Example: panel 700 x 400, cell 110 x 100, ANZ 25 gives Spalten 6, ZeiAll 5, ZeiBas
            ' 4, ZeiExp 4, Zellen 24, Rest (6 - 1) Mod 6 = 5 and ZeiMax Max(5 + 2 - 4, 1) = 3.
            ZeiAll = Math.Ceiling(ANZ / Spalten) 'vorhandene Anzahl Zeilen
            ZeiBas = Math.Ceiling(HeiExp / HZelle) 'Anzahl Zeilen, berechnet auf die Mitte der Bildschirmhöhe
            ZeiExp = HeiExp \ HZelle 'sichtbare Zeilen (gerannt)
            Zellen = Spalten * ZeiBas 'Anzahl Zellen mit Zeilen in Bildmitte
            Rest = (Spalten - ANZ Mod Spalten) Mod Spalten 'Anzahl freier Platz am Zeilenende
            ZeiMax = Math.Max(ZeiAll + 2 - ZeiBas, 1)

            ' Every new layout starts at the first file.
            IIO = 0
        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei CalculateLayout" & vbNewLine & ex.Message _
            Else Kom = "Error by CalculateLayout" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' erzeugt die bastellose Ansicht der Bilder (ohne Bilder)
    Private Sub GenerateCells()
        Dim Z As Integer      'ab 1 hochlaufend

        Try
            ' The previous cells are handed to ControlsFreigeben before the new ones are added.
            ControlsFreigeben(Ex)
            ' -1 forces the worker to restart from IIO, and clearing WorkerSleep lets it start
            ' creating thumbnails while the cells are built.
            NWorker = -1
            WorkerSleep = False
            Z = 1
            For tz = 1 To ZeiBas
                Try
                    ' DoEvents after every row and cell keeps the form responsive and lets a close
                    ' request set Abbrechen, which ends both loops; any exception it raises is
                    ' ignored.
                    Application.DoEvents()
                Catch
                End Try
                If Abbrechen = True Then Exit For

                For sp = 1 To Spalten
                    Try
                        Application.DoEvents()
                    Catch
                    End Try
                    If Abbrechen = True Then Exit For

                    ' Cells are named by N4, so the seventh cell is "Z0007"; AttachImages,
                    ' Markierung and ZellevonImage find cells only by these names, so names and
                    ' Zellen must agree.
                    Dim N As New LORVORIA.Zelle
                    N.Name = N4(Z)
                    N.Tag = ""
                    If Z = iLast Then N.BackColor = ColorMark Else N.BackColor = ColorExp
                    N.Margin = New Padding(0)
                    ' Cells lie in a fixed grid from the panel's top left corner, row tz and
                    ' column sp counted from 1.
                    N.Top = HZelle * (tz - 1)
                    N.Left = WZelle * (sp - 1)
                    ' Clicks on the cell, its picture and its label all go to Zellclick, which
                    ' finds the owning cell.
                    AddHandler N.Click, AddressOf Zellclick
                    AddHandler N.PB.Click, AddressOf Zellclick
                    AddHandler N.LB.Click, AddressOf Zellclick
                    SC.Panel2.Controls.Add(N)
                    ' With IIO 0, cell Z shows file Z-1; the call can block for up to about a
                    ' second per cell until the worker has that thumbnail.
                    FillCell(N, Z - 1)
                    Z += 1

                Next
            Next
        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei GenerateCells " & vbNewLine & ex.Message _
            Else Kom = "Error by GenerateCells " & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' Ausgangsbild (rechts oben = IIO) auf die Zellen verteilen und Bilder senden
    Private Sub AttachImages()
        Dim W As Integer
        Dim I As Integer
        Dim Z As Zelle

        ButtonsDisable()

        Try
            ' The fill order follows IVZ, so cells are filled in the same order in which the
            ' worker creates thumbnails and each wait is as short as possible.
            If IVZ > 0 Then     'von i = 1 bis z vorwärts
                For I = 1 To Zellen Step IVZ
                    W = I + IIO - 1
                    Z = Ex.Controls(N4(I))
                    FillCell(Z, W)
                Next
            Else                'von i = z bis 1 rückwärts
                For I = Zellen To 1 Step IVZ
                    W = I + IIO - 1
                    Z = Ex.Controls(N4(I))
                    FillCell(Z, W)
                Next
            End If
        Catch ex As Exception
            ' Errors here go to PP rather than a message box; the German text also names the file
            ' index W.
            If deutsch Then Kom = "Fehler bei AttachImages " & CStr(W) & "   " & vbNewLine & ex.Message _
            Else Kom = "Error by AttachImages " & vbNewLine & ex.Message
            PP(Kom, 0, "")

        End Try

        ButtonsEnable()
    End Sub


    ' einzelne Zelle mit Bild belegen
    Private Sub FillCell(ByVal Z As Zelle, ByVal i As Integer)

        ' Once the form is closing, the cell is left as it is.
        If Abbrechen = True Then Exit Sub

        Try
            ' Slots past the last file are cleared, and the empty Tag makes Markierung ignore
            ' clicks on them.
            If i >= 0 And i < ANZ Then
                ' If the thumbnail is not ready within the wait, the cell keeps its previous
                ' picture, name and colour.
                If ImageReady(i) = True Then 'füllen nur wenn image bereit
                    ' The Tag holds the file name, which ImagevonZelle and ZellevonImage use to
                    ' map between cells and file indexes.
                    Z.Tag = IMGFls(i).Name
                    Z.PB.Image = IMG(i)

                    Dim s As String = IMGFls(i).Name
                    ToolTipLabel.SetToolTip(Z, s)

                    ' Only the last ZLab characters are shown; with ZLab 14,
                    ' "Urlaubsfoto_0012.jpg" becomes "sfoto_0012.jpg". The full name is in the
                    ' tooltip.
                    If s.Length > ZLab Then s = s.Substring(s.Length - ZLab)
                    Z.LB.Text = s ' gekürzter Name

                    ' The colour is taken from IMGMark, so marks reappear when a marked file
                    ' scrolls back into a cell.
                    If IMGMark(i) = True Then
                        Z.BackColor = ColorMark
                    Else
                        Z.BackColor = ColorExp
                    End If
                End If
            Else
                Z.Tag = ""
                Z.PB.Image = Nothing 'bleibt leer
                Z.LB.Text = ""
            End If
            Z.Refresh()
        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei FillCell " & vbNewLine & ex.Message _
            Else Kom = "Error by FillCell " & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' Bild bereit
    Private Function ImageReady(ByVal i As Integer) As Boolean
        ' Polls IMG(i) on the calling thread: at most 40 pauses of 25 ms, about one second,
        ' returning True as soon as the worker has stored the thumbnail.
        Dim J As Integer = 0

        ImageReady = False
        While True
            ' A close request returns False without any message.
            If Abbrechen = True Then Exit Function
            If IMG(i) IsNot Nothing Then Exit While
            ' After the last pause the loop jumps past the success assignment, so the result stays
            ' False and the message below is shown.
            If J >= 40 Then GoTo gehraus
            J += 1
            Thread.Sleep(25)
        End While

        ImageReady = True
gehraus:
        If ImageReady = False Then
            If deutsch Then Kom = "Bewegung zu schnell bei Image " & CStr(i + 1) _
            Else Kom = "Moving too fast by image " & CStr(i + 1)
            PP(Kom, 0, "")
        End If
    End Function


    ' Hintergrundteil
    Private Sub Worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
    Handles Worker.DoWork

        Dim datei, wrkIND As Integer

        ' Runs on the worker thread for the whole life of the form, ending only when CancelAsync
        ' in FormClosing sets CancellationPending.
        Dim CurBGW As BackgroundWorker = CType(sender, BackgroundWorker)
        While Not CurBGW.CancellationPending 'während nicht Abbruch beantragt
            If WorkerSleep Then
                ' Idle polling at 25 ms while there is nothing to load.
                Thread.Sleep(25)
            Else
                Try
                    ' ermittelt ersten Bildindex in der Bilddatei, der zu IIO gehört
                    ' IIO kann durch Scrollen fortlaufend verändert werden
                    If IVZ > 0 Then
                        ' Going forward, the walk starts at the file in the first cell.
                        wrkIND = Math.Max(IIO, 0)               'von i = 1 bis z vorwärts
                    Else
                        ' Going backward, it starts at the file in the last cell, capped at the
                        ' last file: IIO 0, ZeiBas 4, Spalten 6 and ANZ 25 give Min(23, 24) = 23.
                        wrkIND = Math.Min(IIO + ZeiBas * Spalten - 1, ANZ - 1)    'von i = z bis 1 rückwärts
                    End If

                    ' When a scroll or a new layout changes the start, the walk restarts; setting
                    ' datei one step behind makes the increment below land exactly on the new
                    ' start.
                    If NWorker <> wrkIND Then
                        NWorker = wrkIND
                        datei = NWorker - IVZ
                        WorkerState(" ")
                    End If

                    ' One file per pass; the window runs from IIO over BFaktor * Zellen files, so
                    ' with IIO 12 and Zellen 24 it covers 12 to 59, and with ANZ 25 the walk stops
                    ' at 25.
                    datei += IVZ
                    If InBereich(datei, IIO, IIO + BFaktor * Zellen - 1) Then
                        If datei >= 0 And datei <= ANZ - 1 Then
                            ' Existing thumbnails are kept, so scrolling back reuses them;
                            ' ANZworker counts the newly created ones.
                            If IMG(datei) Is Nothing Then
                                IMG(datei) = GetThumb(IMGFls(datei).FullName)
                                WorkerState("Neu " & IMGFls(datei).Name & " => " & CStr(datei + 1))
                                ANZworker += 1
                            End If
                        Else
                            ' Past the last file or before the first, the worker sleeps until a
                            ' scroll or a new layout clears WorkerSleep.
                            WorkerSleep = True 'oberhalb des erlaubten Rahmens
                        End If
                    Else
                        WorkerSleep = True 'oberhalb des erlaubten Rahmens
                    End If
                Catch ex As Exception
                    If deutsch Then Kom = "Fehler im Worker bei Index " & CStr(datei) & vbNewLine & ex.Message _
                    Else Kom = "Error in worker by index " & CStr(datei) & vbNewLine & ex.Message
                    PP(Kom, 0, "")
                End Try
            End If
        End While
        ' Marks the run as cancelled once the loop ends.
        e.Cancel = True
    End Sub


    ' Bereiche testen
    Private Function InBereich(ByVal z As Integer, ByVal z1 As Integer, ByVal z2 As Integer) As Boolean
        InBereich = False
        ' Inclusive, with the bounds in either order: InBereich(5, 10, 3) and InBereich(5, 3, 10)
        ' are both True.
        If (z >= z1 And z <= z2) Or (z >= z2 And z <= z1) Then InBereich = True
    End Function


    ' Hauptsatz fragt Worker-Status ab
    Private Sub WorkerState(ByVal txt As String)
    End Sub


    ' empfängt Workerbericht und stellt abhängig vom Typ dar
    Private Sub Worker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
    Handles Worker.ProgressChanged
        ' UserState is expected to be a BGWState; only its text is passed on, with "Worker " in
        ' front.
        Dim S As BGWState = CType(e.UserState, BGWState)

        PP("Worker " & S.Txt, 0, "")
    End Sub


    ' Bild einlesen, wandeln und skallieren
    ' Ausgang: Thumbnail als neuer Bildpfad
    Private Function GetThumb(ByVal ImagePath As String) As Image
        Dim bmd, bm As Bitmap
        ' Nothing until opened, so the cleanup below can tell whether there is a stream to close.
        Dim f As FileStream = Nothing
        Dim FR As Graphics
        Dim WT, HT As Integer
        bmd = Nothing : bm = Nothing

        Try
            ' temporäre Kopie
            f = New FileStream(ImagePath, FileMode.Open, FileAccess.Read)
            ' Loaded without embedded colour management and without image data validation.
            bmd = CType(Image.FromStream(f, False, False), Bitmap)

            ' das Bild liegt jetzt im Speicher vom Typ bitmap
            ' nun noch ausrichten wegen Orientation
            ' Funktion ist aus VFW
            bmd = FotoAusrichten(bmd)

            ' aktuelle Größen feststellen
            WT = bmd.Width : HT = bmd.Height
            ' The thumbnail always has exactly the cell picture size; any area the scaled image
            ' leaves uncovered stays as the new bitmap left it.
            bm = New Bitmap(WPic, HPic)
            'Originalverhältnisse nicht verändern
            Dim rat As Double
            Dim X As Integer
            Dim Y As Integer
            FR = Graphics.FromImage(bm)
            FR.InterpolationMode = InterpolationMode.Bicubic

            ' Compares aspect ratios to fit the image inside the cell. A 4000 x 2000 picture into
            ' 100 x 75 gives 0.667, so rat = 0.025 and it is drawn 100 x 50 at Y 12; a 3000 x 4000
            ' picture gives 1.78, so rat = 0.01875 and it is drawn 56 x 75 at X 22.
            If (HT * WPic) / (WT * HPic) < 1 Then
                rat = WPic / WT
                X = 0
                Y = 0.5 * (HPic - (rat * HT))
            Else
                rat = HPic / HT
                X = 0.5 * (WPic - (rat * WT))
                Y = 0
            End If

            ' Skallieren und als Thumbnail ausgeben gemäß Einstellung
            If SpeedVar = "L" Then
                ' "L" scales the full image with bicubic interpolation.
                FR.DrawImage(bmd, New Rectangle(X, Y, CInt(rat * WT), CInt(rat * HT)))     'Alternative 1
            End If

            ' "S" draws from GetThumbnailImage at the scaled size instead; for any other SpeedVar
            ' nothing is drawn and the thumbnail stays blank.
            If SpeedVar = "S" Then
                Dim bmt As Bitmap = _
                    bmd.GetThumbnailImage(CInt(rat * WT), CInt(rat * HT), Nothing, IntPtr.Zero)
                FR.DrawImage(bmt, New Point(X, Y))                                         'Alternative 2
                bmt.Dispose()
            End If

            ' A clone is returned so that bm can be disposed below without affecting the result.
            GetThumb = CType(bm.Clone, Image)
            FR.Dispose()
        Catch ex As Exception
            ' On failure a 4 x 4 bitmap is returned; it is not Nothing, so the worker does not
            ' retry the file and ImageReady treats it as ready. The cleanup after the Try runs on
            ' both paths.
            GetThumb = New Bitmap(4, 4)
            If deutsch Then Kom = "Fehler bei GetThumb" & vbNewLine & ex.Message _
            Else Kom = "Error by GetThumb" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Speicher freimachen
        If bmd IsNot Nothing Then bmd.Dispose()
        If bm IsNot Nothing Then bm.Dispose()
        If f IsNot Nothing Then
            f.Close()
            f.Dispose()
        End If

        bmd = Nothing : bm = Nothing
    End Function


    ' Thread beendet  ohne unbehandelte Exceptions, dann hier reagiert werden
    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles Worker.RunWorkerCompleted

        ' An error from DoWork is shown as a message; otherwise the completion state is passed to
        ' PP.
        If Not e.Error Is Nothing Then
            MessageBox.Show(e.Error.Message)
        Else
            PP(CStr(e.UserState), 0, "")
            Protokoll.Refresh()
        End If
    End Sub


    ' wenn Form in der Größe verändert wird
    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The tree height and splitter follow every size change; the splitter is reset to 270 each
        ' time.
        If DoResize Then
            VB.Height = SC.Panel1.Height - Parameter.Height - 5
            ' SC is widened to the client area minus Rand before any rebuild, because
            ' CalculateLayout derives the columns from Ex.Width.
            SC.SplitterDistance = 270 'Stamm
            SC.Width = ClientSize.Width - Rand.Width
            Steuerung.Top = 0.5 * (Rand.Height - Steuerung.Height)

            If ladenok Then
                ' Only a switch between Normal and Maximized rebuilds the grid here; dragging the
                ' border is handled in Me_ResizeEnd.
                If WState = FormWindowState.Normal And WindowState = FormWindowState.Maximized Then
                    WState = WindowState
                    SC.SplitterDistance = 270 'Import
                    NewLayout()
                End If
                If WState = FormWindowState.Maximized And WindowState = FormWindowState.Normal Then
                    WState = WindowState
                    SC.SplitterDistance = 270 'Import
                    NewLayout()
                End If
            End If
        End If
    End Sub


    ' Formular ist wieder 'normal'
    Private Sub Me_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        If DoResize Then
            ' The previous rectangle is kept to compare sizes; the new one is stored even after a
            ' pure move, and FormClosing writes it to the registry.
            Dim RectAlt() As String = RectWahlExp.Split(CChar(";"))
            RectWahlExp = CStr(Left) & ";" & CStr(Top) & ";" & CStr(Width) & ";" & CStr(Height)

            'Wenn eine Größenänderung effektiv stattgefunden hat
            If ladenok AndAlso (CInt(RectAlt(2)) <> Width Or CInt(RectAlt(3)) <> Height) Then
                ' A rebuild happens only if width or height really changed, so moving the window
                ' keeps IIO and the cells.
                NewLayout()
            End If

            VB.Height = SC.Panel1.Height - Parameter.Height - 5
            SC.SplitterDistance = 270 'Stamm
            SC.Width = ClientSize.Width - Rand.Width
        End If
    End Sub


    ' Bildzelle ist angeklickt worden
    Private Sub Zellclick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender may be the cell itself or its picture box or label, told apart by type name.
        Dim s As Type = sender.GetType
        Dim pz As Zelle = Nothing

        FlagShft = False : FlagCtrl = False
        ' The modifiers are read when the click arrives and stored in fields for Markierung.
        If ModifierKeys And Keys.Shift Then FlagShft = True
        If ModifierKeys And Keys.Control Then FlagCtrl = True

        ' Picture box and label sit directly inside a Zelle, so their Parent is the clicked cell.
        If s.Name = "PictureBox" Then
            pz = CType(CType(sender, PictureBox).Parent, Zelle)
        End If

        If s.Name = "Label" Then
            pz = CType(CType(sender, Label).Parent, Zelle)
        End If

        If s.Name = "Zelle" Then pz = CType(sender, Zelle)

        ' If the sender is none of the three types, pz stays Nothing.
        Markierung(pz)
    End Sub


    ' Bild markieren
    Private Sub Markierung(ByVal Z As Zelle)
        Dim i, n As Integer

        Try
            ' Shift and Ctrl together do nothing, and so does Shift without an anchor from an
            ' earlier plain click.
            If FlagShft And FlagCtrl Then Exit Sub ' keine kombinierten Tastenaktionen
            If FlagShft And iFirst = -1 Then Exit Sub ' alten
            ' Empty cells beyond the last file carry an empty Tag and cannot be marked.
            If Z.Tag.ToString = "" Then Exit Sub 'leere Bildzelle

            ' —————————————
            ' alle markierten Bilder zurücksetzen, aber noch keine neue Markierungen speichern
            If FlagShft = False And FlagCtrl = False Then
                ' Plain click: all marks and all cell colours are cleared, then only the clicked
                ' file is marked and becomes the anchor iFirst.
                For i = 0 To ANZ - 1
                    IMGMark(i) = False
                Next

                For n = 1 To Zellen
                    CType(Ex.Controls(N4(n)), Zelle).BackColor = ColorExp
                Next

                Z.BackColor = ColorMark 'die geklickte Bildzelle markieren
                AnzMark = 1 'nun ist 1 Bild markiert

                'unter der Bildnummer ablegen
                i = ImagevonZelle(Z)
                IMGMark(i) = True
                iFirst = i

                iLast = -1
            End If

            ' —————————————
            ' alle markierte Bilder in aufsteigender Reihenfolge bis
            ' zum geklickten Bild werden markiert, Rückmarkierung nicht möglich
            If FlagShft = True And FlagCtrl = False Then
                ' Shift click marks every file between anchor and clicked file and unmarks all
                ' others. Anchor 5 with a click on 2 marks 2 to 5, and the range's low end 2
                ' becomes the new iFirst; a later Shift click on 8 then marks 2 to 8.
                i = ImagevonZelle(Z)
                If FlagShft = True And iFirst > -1 Then
                    ' A click on the anchor itself lands in the Else branch and gives a one-file
                    ' range.
                    If i > iFirst Then
                        iLast = i
                    Else
                        iLast = iFirst : iFirst = i
                    End If
                    AnzMark = iLast - iFirst + 1

                    ' Only files currently shown in a cell are recoloured; the others keep their
                    ' state in IMGMark until FillCell shows them.
                    For n = 0 To ANZ - 1
                        If n >= iFirst And n <= iLast Then
                            IMGMark(n) = True
                            If ZellevonImage(n) IsNot Nothing Then
                                Z = ZellevonImage(n)
                                Z.BackColor = ColorMark
                            End If
                        Else
                            IMGMark(n) = False
                            If ZellevonImage(n) IsNot Nothing Then
                                Z = ZellevonImage(n)
                                Z.BackColor = ColorExp
                            End If
                        End If
                    Next
                End If
            End If

            ' —————————————.
            ' jedes Bild einzeln hinein- oder herausklicken
            If FlagShft = False And FlagCtrl = True Then
                ' Ctrl click toggles one file and drops the anchor, so a following Shift click is
                ' ignored until a plain click sets a new one.
                iFirst = -1 : iLast = -1
                i = ImagevonZelle(Z)
                ' The toggle follows the cell colour, and AnzMark is counted up or down with it.
                If Z.BackColor = ColorMark Then
                    Z.BackColor = ColorExp
                    IMGMark(i) = False
                    AnzMark -= 1
                Else
                    Z.BackColor = ColorMark
                    IMGMark(i) = True
                    AnzMark += 1
                End If
            End If

            ' —————————————.
            'jetzt sehen, ob noch kopiert werden kann
            If AnzMark > 0 Then Importieren_B.Enabled = True Else Importieren_B.Enabled = False
        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei Markierung, Bild " & Z.Tag.ToString & vbNewLine & ex.Message _
            Else Kom = "Error by Markierung, Bild " & Z.Tag.ToString & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' Bildnummer aus Zelleninhalt holen
    Private Function ImagevonZelle(ByVal Z As Zelle) As Integer
        Dim i As Integer

        ' Linear search by file name; -1 when no file matches, which the callers use as an array
        ' index.
        ImagevonZelle = -1
        fname = Z.Tag.ToString
        For i = 0 To ANZ - 1
            ' Names are unique within one folder, so at most one file matches.
            If IMGFls(i).Name = fname Then ImagevonZelle = i
        Next
    End Function


    ' Zelleninhalt aus Bildnummer der Datei holen
    Private Function ZellevonImage(ByVal i As Integer) As Zelle
        Dim n As Integer
        Dim Z As Zelle = Nothing

        ' Returns Nothing when the file is not shown in any current cell.
        ZellevonImage = Nothing
        fname = IMGFls(i).Name

        ' Searches only the Zellen cells built by GenerateCells, by their N4 names.
        For n = 1 To Zellen
            Z = CType(Ex.Controls(N4(n)), Zelle)
            If Z.Tag.ToString = fname Then ZellevonImage = Z
        Next
    End Function


    ' Bildimort starten
    Private Sub Importieren_B_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Importieren_B.Click
        Dim i As Integer

        Try
            ' The list is rebuilt from the marks in ascending file order, which is the order in
            ' which the files are copied.
            Me.Dateien.Items.Clear()
            For i = 0 To ANZ - 1
                If IMGMark(i) Then
                    fname = IMGFls(i).Name
                    Me.Dateien.Items.Add(fname)
                End If
            Next

            ' Nothing happens when no file is marked.
            If Me.Dateien.Items.Count > 0 Then
                Label2.Text = ""
                Cursor = Cursors.WaitCursor
                Importieren_B.Enabled = False
                ' Each option is tested on its own, so the copy routine of every checked option
                ' runs.
                If Anfügen_OB.Checked Then Anfügen()
                If Einfügen_OB.Checked Then Einfügen()
                If Ersetzen_OB.Checked Then Ersetzen()

                Importieren_B.Enabled = True
                Label2.Text = ""
                Cursor = Cursors.Default
                Rahmen.Focus()
            End If
        Catch ex As Exception
            If deutsch Then Kom = "Fehler bei Import " & vbNewLine & ex.Message _
            Else Kom = "Error by Import " & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' kopiert die neuen an die letzte Bildposition
    Private Sub Anfügen()
        Dim index As Integer
        Dim ziel As Integer
        Dim AZ, I, ANZ As Integer
        Dim fname As String

        Try
            ' AZ is the number of files to copy; zero stops with a message.
            AZ = Me.Dateien.Items.Count
            If AZ = 0 Then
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

            ' This local ANZ shadows the field: here it is the number of pictures already in
            ' Rahmen.Dateien, not the number of source files.
            ANZ = Rahmen.Dateien.Items.Count
            ' The whole append is refused if the new total would exceed maxbildanzahl, so nothing
            ' is copied partially.
            If ANZ + AZ > CDbl(Rahmen.maxbildanzahl.Text) Then
                If deutsch Then
                    PP("Das Anfügen der Bilder wurde nicht ausgeführt", 0, "")
                    Kom = "Es dürfen nicht mehr als " & Rahmen.maxbildanzahl.Text & " Bilder einbezogen werden"
                Else
                    PP("Adding of the pictures was not explained", 0, "")
                    Kom = "Any more then " & Rahmen.maxbildanzahl.Text & " pictures may not be included"
                End If
                MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            I = 0
            ' Targets continue after the last picture: with 30 pictures and 3 files, they become
            ' numbers 31, 32 and 33.
            ziel = ANZ
            For index = 0 To Me.Dateien.Items.Count - 1    ' Enumerate zurzeit markierte Objekte.
                I += 1 : ziel += 1
                fname = Me.Dateien.Items(index).ToString
                altname = VB.treepath & fname
                ' The target keeps the source extension in lower case; this also changes the
                ' endung field used by Einfügen and Ersetzen.
                endung = LCase(IO.Path.GetExtension(fname))

                ' SaveSkalJPEG writes the copy, limited to MPLimit megapixels when Begrenzen is
                ' checked and saved with the chosen compression.
                neuname = BildVerzeichnis & Tools.Bildname(ziel) & endung
                SaveSkalJPEG(Begrenzen.Checked, PB, MPLimit.Text, Kompression.Value, altname, neuname)
                Label2.Text = CStr(I) & "/" & CStr(AZ) & "     " & fname
                Label2.Refresh()
                ' The picture's row in BA is emptied and only its name column set.
                Rahmen.ClearZeileBA(ziel) 'leert die Bildzeile
                BA(ziel, 0) = Tools.Bildname(ziel)
            Next index

            'Rahmen aktualisieren
            If AZ > 0 Then
                Rahmen.DateienRefresh()
                ' The last picture is selected after the refresh.
                If Rahmen.Dateien.Items.Count > 0 Then Rahmen.Dateien.SelectedIndex = Rahmen.Dateien.Items.Count - 1
            End If
            Rahmen.letztesbild.Text = CStr(Rahmen.Dateien.Items.Count)

            If deutsch Then Kom = CStr(AZ) & " mal ab " & Tools.Bildname(ANZ + 1) & " eingefügt; Gesamtanzahl " & CStr(Rahmen.Dateien.Items.Count) _
            Else Kom = CStr(AZ) & " times from " & Tools.Bildname(ANZ + 1) & " inserted; Total count " & CStr(Rahmen.Dateien.Items.Count)
            PP(Kom, 0, "")
        Catch ex As Exception
            Rahmen.DateienRefresh()
            If deutsch Then Kom = "Fehler beim Kopieren" & vbNewLine & ex.Message _
            Else Kom = "Error by copy function" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' kopiert die neuen ab ausgewählte Bildposition
    Private Sub Einfügen()
        Dim I, AZ, ZL As Integer
        Dim i0, i1, AN, n As Integer
        Dim fname As String

        Try
            ' gesamte Ausgangsanzahl
            AN = Rahmen.Dateien.Items.Count

            ' anzahl der einzufügenden Bilder
            AZ = Me.Dateien.Items.Count

            ' neue Gesamtanzahl
            ZL = AN + AZ

            ' wird auf OK geprüft bei Button-Betätigung
            If AZ = 0 Then
                ' A button click never reaches here with an empty list, but the routine checks
                ' anyway.
                If deutsch Then
                    PP("Es wurden keine Bilder selektiert", 0, "")
                    Kom = "Es wurden keine Bilder selektiert!"
                Else
                    PP("No pictures selected", 0, "")
                    Kom = "No pictures selected!"
                End If
                MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' überfluss testen
            If AN + AZ > CInt(Rahmen.maxbildanzahl.Text) Then
                ' The insert is refused as a whole if the total would exceed maxbildanzahl.
                If deutsch Then
                    PP("Das Einfügen der Bilder wurde nicht ausgeführt", 0, "")
                Else
                    PP("The insertion of the pictures was not explained", 0, "")
                End If
                If deutsch Then
                    Kom = "Es dürfen nicht mehr als " & Rahmen.maxbildanzahl.Text & " Bilder einbezogen werden." & vbNewLine & _
                        "Besorgen Sie eine andere Lizenz und schalten Sie auf dem zweiten Registerblatt die Bildabzahl frei."
                Else
                    Kom = "Only " & Rahmen.maxbildanzahl.Text & " pictures may be included." & vbNewLine & _
                        "Buy another licence and unlock on the second register tab."
                End If
                MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' wie lange soll die Bildfolge sein?
            If CDbl(BildNr1.Text) > AN Then
                ' The target number may be at most the current count; 0 inserts the files before
                ' the first picture.
                If deutsch Then Kom = "Die Zielposition darf nicht nach dem letzten Bild liegen" _
                Else Kom = "The target position may not after the last picture"
                MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' ganze Bildfolge fortlaufend verschieben ab Befehlsausführung
            For n = AN To CShort(BildNr1.Text) + 1 Step -1
                ' Files are renamed from the end downward so that no name is taken before its
                ' owner has moved: with 10 pictures, position 4 and 3 new files, 10 becomes 13, 9
                ' becomes 12 and so on down to 5 becoming 8.
                i0 = n + AZ
                fname = Tools.Bildname(n) & endung
                altname = BildVerzeichnis & fname
                neuname = Tools.Stuff(fname, 1, 4, Tools.Bildname(i0))
                My.Computer.FileSystem.RenameFile(altname, neuname)
                ' Columns 1 to 15 of BA move with each renamed file; column 0 is rewritten for all
                ' rows afterwards.
                For i1 = 1 To 15
                    BA(i0, i1) = BA(n, i1)
                Next
            Next

            ' freien Platz einfügen
            For I = 1 To AZ
                ' The new files fill the gap directly after the target, so position 4 with 3 files
                ' gives numbers 5, 6 and 7.
                fname = Dateien.Items(I - 1).ToString
                i0 = CShort(BildNr1.Text) + I
                Label2.Text = CStr(I) & "/" & CStr(AZ) & "  " & fname : Label2.Refresh()

                altname = VB.treepath & fname
                neuname = BildVerzeichnis & Tools.Bildname(i0) & endung

                SaveSkalJPEG(Begrenzen.Checked, PB, MPLimit.Text, Kompression.Value, altname, neuname)
                Label2.Text = CStr(I) & "/" & CStr(AZ) & "     " & fname : Label2.Refresh()
                Rahmen.ClearZeileBA(i0) 'leert die Bildzeile
            Next

            ' BA[0,x] überschreiben
            For I = 1 To ZL
                ' Column 0 of BA is rewritten for every row from 1 to the new total, so names
                ' match the renumbered files.
                BA(I, 0) = Tools.Bildname(I)
            Next

            With Rahmen
                .DateienRefresh()
                ' The zero-based index equal to the target number selects the first inserted
                ' picture.
                .Dateien.SelectedIndex = CShort(BildNr1.Text)
                .letztesbild.Text = CStr(Rahmen.Dateien.Items.Count)
                .MenuArrayFüllen()
                .SprungListeFromBA()
            End With
            If deutsch Then Kom = CStr(AZ) & " mal ab " & Tools.Bildname(CShort(BildNr1.Text) + 1) & " eingefügt; Gesamtanzahl " & CStr(Rahmen.Dateien.Items.Count) _
            Else Kom = CStr(AZ) & " times from " & Tools.Bildname(CShort(BildNr1.Text) + 1) & " inserted; Total count " & CStr(Rahmen.Dateien.Items.Count)

            PP(Kom, 0, "")
        Catch ex As Exception
            Rahmen.DateienRefresh()
            If deutsch Then Kom = "Fehler beim Einfügen" & vbNewLine & ex.Message _
            Else Kom = "Error by insert function" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' neuen Kopie durch altes oder Bild mit altem Namen ersetzen
    Private Sub Ersetzen()
        Dim bildname As String
        Dim I As Integer
        Dim fname As String


        ' Replacing works only with exactly one marked file.
        If Dateien.Items.Count <> 1 Then
            If deutsch Then Kom = "Es wurde kein Einzelbild selektiert" _
            Else Kom = "It's not selected a single picture"
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            I = 0
            ' BildNr2 is the 1-based number of the picture to overwrite; the copy gets that
            ' picture's name and the current endung.
            Dim index As Integer = CShort(BildNr2.Text)
            fname = Dateien.Items(I).ToString
            altname = VB.treepath & Dateien.Items(I).ToString
            neuname = BildVerzeichnis & Tools.Bildname(index) & endung
            bildname = IO.Path.GetFileNameWithoutExtension(neuname)

            SaveSkalJPEG(Begrenzen.Checked, PB, MPLimit.Text, Kompression.Value, altname, neuname)
            Label2.Text = CStr(1) & "/" & CStr(1) & "     " & fname
            Label2.Refresh()
            Rahmen.DateienRefresh()
            ' SetSelected takes a zero-based index, hence index - 1.
            Rahmen.Dateien.SetSelected(index - 1, True)

            If deutsch Then Kom = "Ersetzen " & bildname & " durch " & altname _
            Else Kom = "Substitution " & bildname & " with " & altname
            PP(Kom, 0, "")
        Catch ex As Exception
            Rahmen.DateienRefresh()
            If deutsch Then Kom = "Fehler beim Kopieren" & vbNewLine & ex.Message _
            Else Kom = "Error by copy function" & vbNewLine & ex.Message
            MessageBox.Show(Kom, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' 4 stellen Format für bildnummer
    Private Function F4(ByVal zahl As Integer) As String
        ' Pads to four digits, so 7 becomes "0007"; numbers above 9999 simply get more digits.
        F4 = Format(zahl, "0000")
    End Function


    ' 4 stellen Format für Zellennummer
    Private Function N4(ByVal zahl As Integer) As String
        ' Name of the cell with this 1-based number, so 12 becomes "Z0012"; every cell lookup by
        ' name uses this format.
        N4 = "Z" & Format(zahl, "0000")
    End Function


    ' noch offeme Bildabfrage wird abgebrochen
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing

        ' The window rectangle is written back to the registry for the next Me_Load.
        Hilfe.Close()
        subkey = rkey.OpenSubKey("Software\LORVORIA", True)
        subkey.SetValue("RectWahlExp", RectWahlExp)
        subkey.Close()

        ' Abbrechen is set before the worker is cancelled so that any running fill or wait loop
        ' stops; Rahmen is enabled again afterwards.
        Abbrechen = True
        Me.Worker.CancelAsync()
        Me.Worker.Dispose()
        Rahmen.Enabled = True
    End Sub


    ' HIlfestart
    Private Sub HS1_Click() Handles HS1.Click
        ' hilfecode is set before the help form opens, as in the F1 handler below.
        hilfecode = curhelp
        Hilfe.Show()
    End Sub


    ' Hilfe-KeyEvent
    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
        ' F1 opens help for the same topic as the help button.
        If e.KeyCode = Keys.F1 Then
            hilfecode = curhelp
            Hilfe.Show()
        End If
    End Sub
End Class
