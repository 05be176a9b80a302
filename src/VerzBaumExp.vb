Imports System.IO

''' <summary>
''' Verzeichnisbaum für Explorer und ImportBildExp: Wurzeln sind die Laufwerke dieses Rechners
''' (hier "/", unter Windows die Laufwerksbuchstaben). Ein Ordner mit mehr als SubNodeSize
''' .jpg-Bildern bekommt virtuelle Bereichsknoten "Bild 0001-0100" (5 Zeichen Vorsatz, erste und
''' letzte Nummer 1-basiert und vierstellig), die die Formulare an festen Stellen lesen.
''' Zwei Betriebsarten, weil die beiden Formulare einen Bereichsknoten verschieden lesen:
''' treegroup nicht leer (Explorer): treetyp "V" und treepath = "&lt;Ordner&gt;\&lt;Bereich&gt;\";
''' treegroup leer (ImportBildExp): NodeTag "F", SubNodeText = Bereich, treepath = "&lt;Ordner&gt;\".
''' </summary>
Public Class VerzBaumExp

    ''' <summary>Die einzige Baumgruppe: die Laufwerke.</summary>
    Friend Const Gruppe As String = "Drive"

    ''' <summary>Gewählt (vom Anwender oder von Splitten); alle Eigenschaften beschreiben dann den Knoten.</summary>
    Public Event AfterSelect()

    ' Die Setter laufen in InitializeComponent und speichern nur.
    Public Property deutsch As Boolean = True
    Public Property gefunden As Boolean = True
    Public Property NodeTag As String = ""
    Public Property pathOk As Boolean = True
    Public Property SubNodeSize As Integer
    Public Property SubNodeStart As Integer
    Public Property SubNodeText As String = ""
    Public Property treefehler As String = ""
    Public Property treegroup As String = ""
    Public Property treepath As String = "C:\"
    Public Property treetyp As String = ""
    Public Property treeuser As Boolean

    ' True, solange der Baum selbst Knoten wählt oder aufklappt: kein AfterSelect des TreeView weiterreichen.
    Private intern As Boolean

    ''' <summary>Was ein Knoten darstellt: ein reales Verzeichnis oder einen Bildbereich darin.</summary>
    Friend Class Knoten
        Public Pfad As String           ' reales Verzeichnis in der Schreibweise dieses Rechners
        Public Bereit As Boolean = True ' False: Laufwerk nicht bereit
        Public Gefüllt As Boolean       ' Unterknoten schon angelegt
        Public Von As Integer           ' Bereich: erste und letzte Bildnummer, 1-basiert; 0 = Verzeichnis
        Public Bis As Integer
        Public ReadOnly Property IstBereich As Boolean
            Get
                Return Von > 0
            End Get
        End Property
    End Class

    Private ReadOnly Property ExplorerModus As Boolean
        Get
            Return treegroup <> ""
        End Get
    End Property

    ''' <summary>
    ''' Öffnet den Baum entlang treepath (Groß-/Kleinschreibung egal), wählt den Knoten und meldet
    ''' AfterSelect einmal. Fehlt ein Teil des Pfades, wird der nächste vorhandene Ordner darüber
    ''' gewählt; nur wenn gar nichts davon existiert, ist gefunden False (ohne AfterSelect).
    ''' </summary>
    Public Sub Splitten()
        Dim k As TreeNode = Nothing
        Dim hinweis As String = ""
        intern = True
        TV.BeginUpdate()
        Try
            WurzelnAnlegen(TV)
            Dim vollständig As Boolean
            k = Öffnen(TV, treepath, SubNodeSize, deutsch, vollständig)
            If k IsNot Nothing Then
                TV.SelectedNode = k
                k.EnsureVisible()
                If Not vollständig Then
                    Dim da As String = TreePfad(CType(k.Tag, Knoten).Pfad)
                    hinweis = If(deutsch, treepath & " wurde nicht gefunden, geöffnet ist " & da, treepath & " not found, opened " & da)
                End If
            End If
        Catch
            k = Nothing                     ' gefunden wird False, treefehler nennt den Pfad
        Finally
            TV.EndUpdate()
            intern = False
        End Try
        gefunden = k IsNot Nothing
        If gefunden Then
            Auswahl(k, hinweis)
        Else
            treefehler = If(deutsch, "Der Pfad " & treepath & " wurde nicht gefunden", "The path " & treepath & " was not found")
        End If
    End Sub

    ''' <summary>Klappt den gewählten Ordner auf (legt die Bereichsknoten an); kein neues AfterSelect.</summary>
    Public Sub ÖffneKnoten()
        Dim k As TreeNode = TV.SelectedNode
        If k Is Nothing Then Exit Sub
        intern = True
        Try
            Füllen(k, SubNodeSize, deutsch)
            k.Expand()
        Finally
            intern = False
        End Try
    End Sub

    Private Sub TV_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TV.AfterSelect
        If intern Then Exit Sub
        Auswahl(e.Node, "")
    End Sub

    Private Sub TV_BeforeExpand(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles TV.BeforeExpand
        Dim vorher As Boolean = intern
        intern = True
        Try
            Füllen(e.Node, SubNodeSize, deutsch)
        Finally
            intern = vorher
        End Try
    End Sub

    ''' <summary>Setzt alle Eigenschaften für den gewählten Knoten und meldet AfterSelect.</summary>
    Private Sub Auswahl(ByVal k As TreeNode, ByVal hinweis As String)
        Dim info As Knoten = TryCast(k?.Tag, Knoten)
        If info Is Nothing Then Exit Sub
        treefehler = hinweis
        Dim real As String = TreePfad(info.Pfad)
        If info.IstBereich Then
            NodeTag = "F"
            SubNodeText = k.Text
            SubNodeStart = info.Von
            pathOk = Directory.Exists(info.Pfad)
            ' Explorer nimmt den Bereich als letzten Pfadteil und das Elternverzeichnis als realen Ordner.
            If ExplorerModus Then treepath = real & k.Text & "\" : treetyp = "V" Else treepath = real
        Else
            NodeTag = ""
            SubNodeText = ""
            SubNodeStart = 0
            treepath = real
            If ExplorerModus Then treetyp = "N"
            Dim fehler As String = ""
            pathOk = Lesbar(info, deutsch, fehler)
            If Not pathOk Then treefehler = fehler
        End If
        If ExplorerModus Then
            treegroup = Gruppe
            RaiseEvent AfterSelect()
        ElseIf pathOk Then
            ' ImportBildExp liest ohne Prüfung von pathOk sofort die Dateien des Ordners.
            RaiseEvent AfterSelect()
        End If
    End Sub

    '------------------------------ gemeinsam mit Dateiliste ------------------------------

    ''' <summary>Realer Ordner mit abschließendem "\" (hier z.B. "/home/x/pics\", unter Windows "C:\pics\").</summary>
    Friend Shared Function TreePfad(ByVal real As String) As String
        If real.EndsWith("\") Then Return real
        Return real & "\"
    End Function

    ''' <summary>Legt die Laufwerke als Wurzeln an; nicht bereite Laufwerke bleiben ohne Unterknoten.</summary>
    Friend Shared Sub WurzelnAnlegen(ByVal tv As TreeView)
        tv.Nodes.Clear()
        For Each name As String In Directory.GetLogicalDrives()
            Dim bereit As Boolean
            Try
                bereit = New DriveInfo(name).IsReady
            Catch
                bereit = Directory.Exists(name)
            End Try
            Dim w As New TreeNode(name) With {.Tag = New Knoten With {.Pfad = name, .Bereit = bereit}}
            If bereit Then w.Nodes.Add(New TreeNode("..."))
            tv.Nodes.Add(w)
        Next
    End Sub

    ''' <summary>
    ''' Öffnet den Baum entlang pfad und gibt den tiefsten vorhandenen Knoten zurück (Nothing, wenn
    ''' keine Wurzel passt). vollständig sagt, ob der ganze Pfad gefunden wurde. Ein Bereich wird am
    ''' Ende über seine beiden Nummern erkannt, also in jeder Sprache.
    ''' </summary>
    Friend Shared Function Öffnen(ByVal tv As TreeView, ByVal pfad As String, ByVal größe As Integer,
                                  ByVal deu As Boolean, ByRef vollständig As Boolean) As TreeNode
        vollständig = False
        If String.IsNullOrWhiteSpace(pfad) Then Return Nothing
        Dim sep As Char = Path.DirectorySeparatorChar
        Dim s As String = BSlash(pfad.Trim)
        Dim k As TreeNode = Nothing
        Dim länge As Integer = 0
        For Each w As TreeNode In tv.Nodes
            Dim r As String = BSlash(CType(w.Tag, Knoten).Pfad)
            If s.StartsWith(r, StringComparison.OrdinalIgnoreCase) AndAlso r.Length > länge Then
                k = w
                länge = r.Length
            End If
        Next
        If k Is Nothing Then Return Nothing
        Dim teile() As String = s.Substring(länge).Split({sep}, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = 0 To teile.Length - 1
            Füllen(k, größe, deu)
            Dim kind As TreeNode = Suchen(k, teile(i), i = teile.Length - 1)
            If kind Is Nothing Then Return k
            k = kind
        Next
        vollständig = True
        Return k
    End Function

    Private Shared Function Suchen(ByVal k As TreeNode, ByVal name As String, ByVal letzter As Boolean) As TreeNode
        Dim ähnlich As TreeNode = Nothing
        For Each kind As TreeNode In k.Nodes
            Dim info As Knoten = TryCast(kind.Tag, Knoten)
            If info Is Nothing OrElse info.IstBereich Then Continue For
            If kind.Text = name Then Return kind
            If ähnlich Is Nothing AndAlso String.Equals(kind.Text, name, StringComparison.OrdinalIgnoreCase) Then ähnlich = kind
        Next
        If ähnlich IsNot Nothing OrElse Not letzter OrElse name.Length < 14 Then Return ähnlich
        For Each kind As TreeNode In k.Nodes
            Dim info As Knoten = TryCast(kind.Tag, Knoten)
            If info IsNot Nothing AndAlso info.IstBereich AndAlso
               name.Substring(5, 4) = info.Von.ToString("0000") AndAlso name.Substring(10, 4) = info.Bis.ToString("0000") Then Return kind
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Legt beim ersten Aufklappen die Unterknoten an: zuerst die Bereiche (nur bei mehr als größe
    ''' Bildern; größe &lt;= 0 heißt keine Bereiche), dann die Unterverzeichnisse ohne versteckte.
    ''' </summary>
    Friend Shared Sub Füllen(ByVal k As TreeNode, ByVal größe As Integer, ByVal deu As Boolean)
        Dim info As Knoten = TryCast(k.Tag, Knoten)
        If info Is Nothing OrElse info.Gefüllt Then Exit Sub
        info.Gefüllt = True
        k.Nodes.Clear()
        If info.IstBereich OrElse Not info.Bereit Then Exit Sub
        Dim neu As New List(Of TreeNode)
        Try
            Dim anzahl As Integer = If(größe > 0, AnzahlJpg(info.Pfad), 0)
            If anzahl > größe Then
                ' Vierstellige Nummern: höchstens 9999 Bilder.
                For von As Integer = 1 To Math.Min(anzahl, 9999) Step größe
                    Dim bis As Integer = Math.Min(Math.Min(von + größe - 1, anzahl), 9999)
                    neu.Add(New TreeNode(Bereichstext(von, bis, deu)) With {
                            .Tag = New Knoten With {.Pfad = info.Pfad, .Von = von, .Bis = bis, .Gefüllt = True}})
                Next
            End If
            Dim verz As New List(Of DirectoryInfo)
            For Each d As DirectoryInfo In New DirectoryInfo(info.Pfad).GetDirectories()
                If (d.Attributes And (FileAttributes.Hidden Or FileAttributes.System)) = 0 Then verz.Add(d)
            Next
            verz.Sort(Function(a, b) String.Compare(a.Name, b.Name, StringComparison.OrdinalIgnoreCase))
            For Each d As DirectoryInfo In verz
                Dim p As String = Path.Combine(info.Pfad, d.Name)
                Dim kind As New TreeNode(d.Name) With {.Tag = New Knoten With {.Pfad = p}}
                If HatInhalt(p, größe) Then kind.Nodes.Add(New TreeNode("..."))
                neu.Add(kind)
            Next
        Catch
            ' Kein Zugriff: der Knoten bleibt leer, Auswahl meldet pathOk = False.
        End Try
        k.Nodes.AddRange(neu.ToArray)
    End Sub

    ''' <summary>Beschriftung eines Bereichs: genau 5 Zeichen Vorsatz, z.B. "Bild 0101-0200".</summary>
    Friend Shared Function Bereichstext(ByVal von As Integer, ByVal bis As Integer, ByVal deu As Boolean) As String
        Return If(deu, "Bild ", "Pics ") & von.ToString("0000") & "-" & bis.ToString("0000")
    End Function

    ''' <summary>Zahl der Dateien mit genau der Endung ".jpg" in jeder Schreibweise, wie Explorer.FiltereDateien.</summary>
    Friend Shared Function AnzahlJpg(ByVal verz As String) As Integer
        Return Directory.EnumerateFiles(verz).Count(Function(f) Path.GetExtension(f).ToLowerInvariant = ".jpg")
    End Function

    ' Ob das Verzeichnis ein Plus-Zeichen bekommt (ein Ordner mit vielen anderen Dateien bekommt es auch; es verschwindet beim Aufklappen).
    Private Shared Function HatInhalt(ByVal verz As String, ByVal größe As Integer) As Boolean
        Try
            Return Directory.EnumerateDirectories(verz).Any() OrElse
                   (größe > 0 AndAlso Directory.EnumerateFiles(verz).Skip(größe).Any())
        Catch
            Return False
        End Try
    End Function

    ''' <summary>True, wenn das Verzeichnis des Knotens gelesen werden kann; sonst der Grund in fehler.</summary>
    Friend Shared Function Lesbar(ByVal info As Knoten, ByVal deu As Boolean, ByRef fehler As String) As Boolean
        If Not info.Bereit Then
            fehler = If(deu, "Das Laufwerk " & info.Pfad & " ist nicht bereit", "The drive " & info.Pfad & " is not ready")
            Return False
        End If
        Try
            Directory.EnumerateFileSystemEntries(info.Pfad).Any()
            Return True
        Catch ex As UnauthorizedAccessException
            fehler = If(deu, "Kein Zugriff auf " & info.Pfad, "No access to " & info.Pfad)
        Catch ex As Exception
            fehler = info.Pfad & ": " & ex.Message
        End Try
        Return False
    End Function

End Class
