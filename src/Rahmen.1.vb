Partial Friend Class Rahmen

    Private Sub Init()
        ReDim MB(36)
        ReDim MT(36)
        ReDim arrc(124)
        beginn = True
    End Sub

    Public Sub ClearZeileBA(ByVal k As Integer)
        For j As Integer = 0 To 15
            BA(k, j) = ""
        Next
    End Sub

    Public Sub DateienRefresh()
    End Sub

    Public Sub SprungListeToBA()
    End Sub

    Public Sub SprungListeFromBA()
    End Sub

    Public Sub ChangeZeile(ByVal von As Integer, ByVal nach As Integer, ByVal art As String)
    End Sub

    Public Sub ChangeMenu(ByVal altname As String, ByVal neuname As String)
    End Sub

    Public Sub ChangeAuswahl(ByVal von As Integer, ByVal nach As Integer)
    End Sub

    Public Sub CopyZusätze()
    End Sub

    Public Sub Neustart()
    End Sub

    Public Sub Ausgeben()
    End Sub

    Private Sub AutoUpdate()
    End Sub

    Private Sub P_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs)
    End Sub

End Class
