Imports System.Drawing.Drawing2D

Namespace PBBild

    ''' <summary>
    ''' Vorschaubild "Bild" auf Rahmen. Über das Bild (StretchImage) werden die Umrisse der
    ''' Zusatzflächen gezeichnet, die ZeichneAllRectsBild (Rahmen.Zeichnen.vb) in drawrect1..9 ablegt und
    ''' mit zeigrect1..9 einschaltet. Die Rechtecke beziehen sich auf die obere linke Ecke des
    ''' Bildrahmens: in XGA der ganze 4:3-Client, in HDTV (zeigcut) das 16:9-Band in voller Breite,
    ''' das um vertpos (in Zeilen von 768) verschoben ist.
    ''' </summary>
    Public Class MyPBBild
        Inherits PictureBox

        ' Index 1..9 wie drawrect1..9; Index 0 bleibt ungenutzt.
        Private ReadOnly rects(9) As Rectangle
        Private ReadOnly zeig(9) As Boolean
        Private _vertpos As Integer
        Private _winkelZT As Integer
        Private _zeigcut As Boolean

        ''' <summary>
        ''' Umrissfarben der Flächen 1..9: Teilbild 1/2, Zwischentitel/Spruch, Massentext/Video,
        ''' Titel, Menü, Untertitel, Panorama/Dokument, Endanimation.
        ''' </summary>
        Friend Shared ReadOnly RectFarbe() As Color = {Color.Empty, Color.Orange, Color.Gold, Color.Magenta,
            Color.Cyan, Color.Red, Color.Lime, Color.Yellow, Color.DodgerBlue, Color.White}
        ''' <summary>Farbe der Linien, die das 16:9-Band begrenzen.</summary>
        Friend Shared ReadOnly CutFarbe As Color = Color.Black

        '------------------------------ Eigenschaften ------------------------------

        Private Sub Setzen(ByVal i As Integer, ByVal r As Rectangle)
            rects(i) = r
            Invalidate()
        End Sub

        Private Sub Zeigen(ByVal i As Integer, ByVal z As Boolean)
            zeig(i) = z
            Invalidate()
        End Sub

        Public Property drawrect1 As Rectangle
            Get
                Return rects(1)
            End Get
            Set(ByVal value As Rectangle)
                Setzen(1, value)
            End Set
        End Property

        Public Property drawrect2 As Rectangle
            Get
                Return rects(2)
            End Get
            Set(ByVal value As Rectangle)
                Setzen(2, value)
            End Set
        End Property

        Public Property drawrect3 As Rectangle
            Get
                Return rects(3)
            End Get
            Set(ByVal value As Rectangle)
                Setzen(3, value)
            End Set
        End Property

        Public Property drawrect4 As Rectangle
            Get
                Return rects(4)
            End Get
            Set(ByVal value As Rectangle)
                Setzen(4, value)
            End Set
        End Property

        Public Property drawrect5 As Rectangle
            Get
                Return rects(5)
            End Get
            Set(ByVal value As Rectangle)
                Setzen(5, value)
            End Set
        End Property

        Public Property drawrect6 As Rectangle
            Get
                Return rects(6)
            End Get
            Set(ByVal value As Rectangle)
                Setzen(6, value)
            End Set
        End Property

        Public Property drawrect7 As Rectangle
            Get
                Return rects(7)
            End Get
            Set(ByVal value As Rectangle)
                Setzen(7, value)
            End Set
        End Property

        Public Property drawrect8 As Rectangle
            Get
                Return rects(8)
            End Get
            Set(ByVal value As Rectangle)
                Setzen(8, value)
            End Set
        End Property

        Public Property drawrect9 As Rectangle
            Get
                Return rects(9)
            End Get
            Set(ByVal value As Rectangle)
                Setzen(9, value)
            End Set
        End Property

        Public Property zeigrect1 As Boolean
            Get
                Return zeig(1)
            End Get
            Set(ByVal value As Boolean)
                Zeigen(1, value)
            End Set
        End Property

        Public Property zeigrect2 As Boolean
            Get
                Return zeig(2)
            End Get
            Set(ByVal value As Boolean)
                Zeigen(2, value)
            End Set
        End Property

        Public Property zeigrect3 As Boolean
            Get
                Return zeig(3)
            End Get
            Set(ByVal value As Boolean)
                Zeigen(3, value)
            End Set
        End Property

        Public Property zeigrect4 As Boolean
            Get
                Return zeig(4)
            End Get
            Set(ByVal value As Boolean)
                Zeigen(4, value)
            End Set
        End Property

        Public Property zeigrect5 As Boolean
            Get
                Return zeig(5)
            End Get
            Set(ByVal value As Boolean)
                Zeigen(5, value)
            End Set
        End Property

        Public Property zeigrect6 As Boolean
            Get
                Return zeig(6)
            End Get
            Set(ByVal value As Boolean)
                Zeigen(6, value)
            End Set
        End Property

        Public Property zeigrect7 As Boolean
            Get
                Return zeig(7)
            End Get
            Set(ByVal value As Boolean)
                Zeigen(7, value)
            End Set
        End Property

        Public Property zeigrect8 As Boolean
            Get
                Return zeig(8)
            End Get
            Set(ByVal value As Boolean)
                Zeigen(8, value)
            End Set
        End Property

        Public Property zeigrect9 As Boolean
            Get
                Return zeig(9)
            End Get
            Set(ByVal value As Boolean)
                Zeigen(9, value)
            End Set
        End Property

        ''' <summary>Verschiebung des 16:9-Bandes in Zeilen von 768 (P_Vpos, -128..128), positiv nach unten.</summary>
        Public Property vertpos As Integer
            Get
                Return _vertpos
            End Get
            Set(ByVal value As Integer)
                _vertpos = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Drehwinkel von drawrect3 (Zwischentitel) in Grad um seine Mitte.</summary>
        Public Property winkelZT As Integer
            Get
                Return _winkelZT
            End Get
            Set(ByVal value As Integer)
                _winkelZT = value
                Invalidate()
            End Set
        End Property

        ''' <summary>True in HDTV: das sichtbare 16:9-Band wird gezeigt und ist der Bezug der Rechtecke.</summary>
        Public Property zeigcut As Boolean
            Get
                Return _zeigcut
            End Get
            Set(ByVal value As Boolean)
                _zeigcut = value
                Invalidate()
            End Set
        End Property

        '------------------------------ Zeichnen ------------------------------

        ''' <summary>
        ''' Oberkante und Höhe des Bildrahmens im Client. XGA: (0, ClientHeight). HDTV: das Band
        ''' 9*ClientWidth/16 hoch, mittig, um vertpos*Band/768 verschoben; z. B. 320x240 mit
        ''' vertpos 128 gibt Band 180 und Oberkante 30 + 30 = 60.
        ''' </summary>
        Friend Function Rahmenband() As Rectangle
            Dim cw As Integer = ClientSize.Width
            Dim ch As Integer = ClientSize.Height
            If Not _zeigcut Then Return New Rectangle(0, 0, cw, ch)
            ' Gerundet wie w in ZeichneAllRectsBild, damit Band und Rechtecke zusammenpassen.
            Dim fh As Integer = CInt(9 * cw / 16)
            Dim y0 As Integer = CInt((ch - fh) / 2 + _vertpos * fh / 768)
            Return New Rectangle(0, y0, cw, fh)
        End Function

        Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)
            MyBase.OnPaint(pe)
            Dim g As Graphics = pe.Graphics
            Dim band As Rectangle = Rahmenband()
            If _zeigcut Then
                ' Außerhalb des Bandes abdunkeln, das Band selbst mit zwei Linien begrenzen.
                Using dunkel As New SolidBrush(Color.FromArgb(96, Color.Black))
                    g.FillRectangle(dunkel, 0, 0, band.Width, band.Top)
                    g.FillRectangle(dunkel, 0, band.Bottom, band.Width, ClientSize.Height - band.Bottom)
                End Using
                Using p As New Pen(CutFarbe)
                    g.DrawLine(p, 0, band.Top, band.Width, band.Top)
                    g.DrawLine(p, 0, band.Bottom - 1, band.Width, band.Bottom - 1)
                End Using
            End If
            For i As Integer = 1 To 9
                If zeig(i) AndAlso rects(i).Width > 0 AndAlso rects(i).Height > 0 Then
                    Dim r As Rectangle = rects(i)
                    r.Offset(0, band.Top)
                    Using p As New Pen(RectFarbe(i), 2)
                        Umriss(g, p, r, If(i = 3, _winkelZT, 0))
                    End Using
                End If
            Next
        End Sub

        ''' <summary>Zeichnet den Umriss von r, um winkel Grad um seine Mitte gedreht.</summary>
        Friend Shared Sub Umriss(ByVal g As Graphics, ByVal p As Pen, ByVal r As Rectangle, ByVal winkel As Integer)
            If winkel Mod 360 = 0 Then
                g.DrawRectangle(p, r)
                Exit Sub
            End If
            Dim zustand As GraphicsState = g.Save()
            g.TranslateTransform(r.X + r.Width / 2.0F, r.Y + r.Height / 2.0F)
            g.RotateTransform(winkel)
            g.DrawRectangle(p, -r.Width / 2.0F, -r.Height / 2.0F, r.Width, r.Height)
            g.Restore(zustand)
        End Sub

    End Class

End Namespace
