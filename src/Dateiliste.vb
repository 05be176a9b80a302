Public Class Dateiliste
    Inherits UserControl
    Public Event TV_MouseClick()
    Public Event Dateien_SelIndChanged()
    Public Dateien As New ListBox
    Public Property deutsch As Boolean = True
    Public Property filename As String = ""
    Public Property gefunden As Boolean = True
    Public Property muster As String = "*.*"
    Public Property treepath As String = "C:\"
    Public Property treeuser As Boolean
    Public Sub Splitten()
    End Sub
End Class
