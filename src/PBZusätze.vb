Namespace PBZusätze

    ''' <summary>
    ''' Positionsvorschau PB1 (Titel) und PB2 (Menü) auf Rahmen. Zeigt den Umriss von zusrect
    ''' (Client-Koordinaten) und lässt ihn mit der Maus verschieben. Nach jeder Verschiebung meldet
    ''' zusrectChanged die neue Lage, aus deren Mitte Rahmen PosX/PosY in Prozent berechnet.
    ''' </summary>
    Public Class MyPBZusätze
        Inherits PictureBox

        ''' <summary>
        ''' Wird nach jeder Mausbewegung ausgelöst, die zusrect verschoben hat; zusrect enthält
        ''' dann schon die neue Lage.
        ''' </summary>
        Public Event zusrectChanged()

        Friend Shared ReadOnly RectFarbe As Color = Color.Red
        Friend Shared ReadOnly PunktFarbe As Color = Color.Yellow

        Private _zusrect As Rectangle
        Private _zeigrect As Boolean = True
        Private _winkel As Integer
        Private _zeigpkt As Boolean
        ' Während des Ziehens: Abstand des Mauspunktes von der linken oberen Ecke von zusrect.
        Private ziehen As Boolean
        Private griff As Size

        Public Sub New()
            MyBase.New()
            ' Eine PictureBox nimmt sonst keinen Fokus an; Rahmen braucht LostFocus von PB1/PB2.
            SetStyle(ControlStyles.Selectable, True)
        End Sub

        Public Property zusrect As Rectangle
            Get
                Return _zusrect
            End Get
            Set(ByVal value As Rectangle)
                _zusrect = value
                Invalidate()
            End Set
        End Property

        Public Property zeigrect As Boolean
            Get
                Return _zeigrect
            End Get
            Set(ByVal value As Boolean)
                _zeigrect = value
                If Not value Then ziehen = False
                Invalidate()
            End Set
        End Property

        ''' <summary>Drehwinkel des Umrisses in Grad um die Mitte von zusrect.</summary>
        Public Property winkel As Integer
            Get
                Return _winkel
            End Get
            Set(ByVal value As Integer)
                _winkel = value
                Invalidate()
            End Set
        End Property

        ''' <summary>True: die Mitte von zusrect wird mit einem Kreuz markiert.</summary>
        Public Property zeigpkt As Boolean
            Get
                Return _zeigpkt
            End Get
            Set(ByVal value As Boolean)
                _zeigpkt = value
                Invalidate()
            End Set
        End Property

        '------------------------------ Zeichnen ------------------------------

        Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)
            MyBase.OnPaint(pe)
            If _zusrect.Width <= 0 OrElse _zusrect.Height <= 0 Then Exit Sub
            Dim g As Graphics = pe.Graphics
            If _zeigrect Then
                Using p As New Pen(RectFarbe, 2)
                    PBBild.MyPBBild.Umriss(g, p, _zusrect, _winkel)
                End Using
            End If
            If _zeigpkt Then
                Dim mx As Integer = _zusrect.X + _zusrect.Width \ 2
                Dim my As Integer = _zusrect.Y + _zusrect.Height \ 2
                Using p As New Pen(PunktFarbe)
                    g.DrawLine(p, mx - 4, my, mx + 4, my)
                    g.DrawLine(p, mx, my - 4, mx, my + 4)
                End Using
            End If
        End Sub

        '------------------------------ Ziehen mit der Maus ------------------------------

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            ' Nur ein Druck der linken Taste in den gezeigten Umriss beginnt das Ziehen.
            If e.Button = MouseButtons.Left AndAlso _zeigrect AndAlso _zusrect.Contains(e.Location) Then
                ziehen = True
                griff = New Size(e.X - _zusrect.X, e.Y - _zusrect.Y)
                ' Mit der Maus bleiben die Bewegungen auch außerhalb des Clients hier.
                Capture = True
                Me.Focus()
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If ziehen Then
                ' Ohne gedrückte linke Taste (z. B. Loslassen in einem anderen Fenster) endet das Ziehen.
                If (e.Button And MouseButtons.Left) = MouseButtons.Left Then Verschieben(e.Location) Else ziehen = False
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If ziehen Then
                Verschieben(e.Location)
                ziehen = False
                Capture = False
            End If
            MyBase.OnMouseUp(e)
        End Sub

        ''' <summary>
        ''' Legt zusrect so, dass der Griffpunkt unter der Maus liegt. Die Mitte bleibt im Client,
        ''' so wie Rahmen sie auf 0..100 % begrenzt; das Rechteck darf halb hinausragen. Meldet
        ''' zusrectChanged nur, wenn sich die Lage geändert hat.
        ''' </summary>
        Private Sub Verschieben(ByVal maus As Point)
            Dim r As Rectangle = _zusrect
            r.Location = maus - griff
            Dim mx As Integer = Math.Max(0, Math.Min(ClientSize.Width, r.X + r.Width \ 2))
            Dim my As Integer = Math.Max(0, Math.Min(ClientSize.Height, r.Y + r.Height \ 2))
            r.Location = New Point(mx - r.Width \ 2, my - r.Height \ 2)
            If r = _zusrect Then Exit Sub
            _zusrect = r
            Invalidate()
            RaiseEvent zusrectChanged()
        End Sub

    End Class

End Namespace
