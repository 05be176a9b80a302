Imports System.IO

''' <summary>
''' Listenmodul für ImportBild: links der Verzeichnisbaum (ohne Bereichsknoten), rechts in Dateien
''' die Dateinamen des gewählten Ordners, die zu muster passen, nach Namen sortiert und mehrfach
''' wählbar. treepath ist der gewählte Ordner mit "\" am Ende, filename die zuletzt gewählte Datei.
''' </summary>
Public Class Dateiliste

    ''' <summary>Klick in den Baum; treepath und Dateien beschreiben dann schon den Ordner.</summary>
    Public Event TV_MouseClick()
    ''' <summary>Auswahl in Dateien geändert; filename ist dann schon gesetzt.</summary>
    Public Event Dateien_SelIndChanged()

    ' Die Setter laufen in InitializeComponent und speichern nur.
    Public Property deutsch As Boolean = True
    Public Property filename As String = ""
    Public Property gefunden As Boolean = True
    Public Property muster As String = "*.*"
    Public Property treepath As String = "C:\"
    Public Property treeuser As Boolean

    Private intern As Boolean               ' Baum wählt selbst: AfterSelect nicht auswerten
    Private listeIntern As Boolean          ' Liste wird gefüllt: SelectedIndexChanged nicht weiterreichen
    Private aktuell As TreeNode             ' Knoten, den treepath und Dateien beschreiben
    Private vorher As New List(Of Integer)  ' vorige Auswahl in Dateien

    ''' <summary>
    ''' Öffnet den Baum entlang treepath wie VerzBaumExp.Splitten (nächster vorhandener Ordner, wenn
    ''' ein Teil fehlt), wählt ihn und füllt Dateien. gefunden ist False, wenn nichts davon existiert.
    ''' </summary>
    Public Sub Splitten()
        Dim k As TreeNode = Nothing
        intern = True
        TV.BeginUpdate()
        Try
            VerzBaumExp.WurzelnAnlegen(TV)
            k = VerzBaumExp.Öffnen(TV, treepath, 0, deutsch, Nothing)
            If k IsNot Nothing Then
                TV.SelectedNode = k
                k.EnsureVisible()
            End If
        Catch
            k = Nothing
        Finally
            TV.EndUpdate()
            intern = False
        End Try
        gefunden = k IsNot Nothing
        aktuell = Nothing
        If gefunden Then Auswahl(k) Else ListeFüllen("")
    End Sub

    Private Sub TV_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TV.AfterSelect
        If Not intern Then Auswahl(e.Node)
    End Sub

    Private Sub TV_BeforeExpand(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles TV.BeforeExpand
        Dim alt As Boolean = intern
        intern = True
        Try
            VerzBaumExp.Füllen(e.Node, 0, deutsch)
        Finally
            intern = alt
        End Try
    End Sub

    ' Der Klick kommt je nach Plattform vor oder nach dem Wechsel der Auswahl: der geklickte Knoten wird hier sicher übernommen.
    Private Sub TV_NodeMouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles TV.NodeMouseClick
        If TV.HitTest(e.Location).Location = TreeViewHitTestLocations.PlusMinus Then Exit Sub
        If TV.SelectedNode IsNot e.Node Then TV.SelectedNode = e.Node
        If aktuell IsNot e.Node Then Auswahl(e.Node)
        RaiseEvent TV_MouseClick()
    End Sub

    Private Sub Auswahl(ByVal k As TreeNode)
        Dim info As VerzBaumExp.Knoten = TryCast(k?.Tag, VerzBaumExp.Knoten)
        If info Is Nothing Then Exit Sub
        aktuell = k
        treepath = VerzBaumExp.TreePfad(info.Pfad)
        ListeFüllen(info.Pfad)
    End Sub

    ''' <summary>Füllt Dateien neu; war vorher etwas gewählt, wird die leere Auswahl gemeldet.</summary>
    Private Sub ListeFüllen(ByVal verz As String)
        Dim warGewählt As Boolean = Dateien.SelectedIndices.Count > 0
        listeIntern = True
        Dateien.BeginUpdate()
        Try
            Dateien.Items.Clear()
            If verz <> "" Then DateienAuflisten(Dateien, verz, muster)
        Catch
            ' Kein Zugriff auf den Ordner: die Liste bleibt leer.
        Finally
            Dateien.EndUpdate()
            listeIntern = False
        End Try
        filename = ""
        vorher.Clear()
        If warGewählt Then RaiseEvent Dateien_SelIndChanged()
    End Sub

    Private Sub Dateien_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Dateien.SelectedIndexChanged
        If listeIntern Then Exit Sub
        Dim jetzt As List(Of Integer) = Dateien.SelectedIndices.Cast(Of Integer).ToList
        Dim neu As List(Of Integer) = jetzt.Except(vorher).ToList
        Dim i As Integer
        If jetzt.Count = 0 Then
            i = -1
        ElseIf neu.Count = 0 Then
            i = Dateien.SelectedIndex
        ElseIf vorher.Count > 0 AndAlso neu.Min < vorher.Min Then
            i = neu.Min                     ' mit Umschalt nach oben erweitert: das geklickte ist das oberste
        Else
            i = neu.Max
        End If
        filename = If(i >= 0, Dateien.Items(i).ToString, "")
        vorher = jetzt
        RaiseEvent Dateien_SelIndChanged()
    End Sub

End Class
