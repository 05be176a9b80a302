Namespace PBBild
    Public Class MyPBBild
        Inherits PictureBox
        Public Property drawrect1 As Rectangle
        Public Property drawrect2 As Rectangle
        Public Property drawrect3 As Rectangle
        Public Property drawrect4 As Rectangle
        Public Property drawrect5 As Rectangle
        Public Property drawrect6 As Rectangle
        Public Property drawrect7 As Rectangle
        Public Property drawrect8 As Rectangle
        Public Property drawrect9 As Rectangle
        Public Property zeigrect1 As Boolean
        Public Property zeigrect2 As Boolean
        Public Property zeigrect3 As Boolean
        Public Property zeigrect4 As Boolean
        Public Property zeigrect5 As Boolean
        Public Property zeigrect6 As Boolean
        Public Property zeigrect7 As Boolean
        Public Property zeigrect8 As Boolean
        Public Property zeigrect9 As Boolean
        Public Property vertpos As Integer
        Public Property winkelZT As Integer
        Public Property zeigcut As Boolean
    End Class
End Namespace
