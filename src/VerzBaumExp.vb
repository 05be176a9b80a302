Public Class VerzBaumExp
    Inherits UserControl
    Public Event AfterSelect()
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
    Public Sub Splitten()
    End Sub
    Public Sub ÖffneKnoten()
    End Sub
End Class
