Namespace PBZusätze
    Public Class MyPBZusätze
        Inherits PictureBox
        Public Event zusrectChanged()
        Public Property zusrect As Rectangle
        Public Property zeigrect As Boolean = True
        Public Property winkel As Integer
        Public Property zeigpkt As Boolean
    End Class
End Namespace
