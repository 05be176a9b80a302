''' <summary>
''' Lets the user pick a screen position as two percentages from 1 to 100, set either in the udx/udy
''' up-down boxes or by dragging a red crosshair picture (Pic_) inside the panel Pic. Changing a box
''' calls FadenkreuzIni, which moves the crosshair so that its centre sits at that percentage of the
''' panel's client area. Dragging goes through MouseDown, MouseMove and MouseUp, which share
''' DragFlag, MemX and MemY. While the mouse moves, FadenkreuzDyn moves the picture and writes the
''' percentages back. On release, FadenkreuzPos keeps the picture inside the panel and sets the
''' final values. Every paint of the form redraws the crosshair bitmap through Fadenkreuz.
''' </summary>
Public Class Position

    Dim deu As Boolean = True
    Dim formload As Boolean = True
    Public Property deutsch() As String
        Get
            Return deu
        End Get
        Set(ByVal Value As String)
            deu = Value
            If deu Then
                Label1.Text = "Bildschirmposition"
            Else
                Label1.Text = "Screen position"
            End If
        End Set
    End Property

    Private Sub Position_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If deu Then
            Label1.Text = "Bildschirmpos."
        Else
            Label1.Text = "Screen position"
        End If
        Me.BackColor = Color.FromArgb(0, 224, 224, 224)
        formload = False
    End Sub

    Private Sub Me_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Fadenkreuz(Pic_)
    End Sub

    Private Sub PosXYChanged() Handles udx.ValueChanged, udy.ValueChanged
        FadenkreuzIni(udx.Value, udy.Value, Pic, Pic_)
    End Sub

    '------------- Fadenkreuz ---------------------
    Private Sub Pic__MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_.MouseDown
        DragFlag = True
        MemX = e.X
        MemY = e.Y
    End Sub

    Private Sub Pic__MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_.MouseMove
        If DragFlag = False Then Exit Sub
        FadenkreuzDyn(e.X, e.Y, udx, udy, Pic, Pic_)
    End Sub

    Private Sub Pic__MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_.MouseUp
        DragFlag = False
        FadenkreuzPos(udx, udy, Pic, Pic_)
    End Sub
    '---------------------------------------------------------------------------------------------

    Sub FadenkreuzInit()
        FadenkreuzIni(udx.Text, udy.Text, Pic, Pic_)
    End Sub

    Private Sub FadenkreuzIni(ByRef x As Integer, ByRef y As Integer, ByRef cp As Panel, ByRef cq As PictureBox)
        Dim xb As Integer = cp.ClientRectangle.Width
        Dim yb As Integer = cp.ClientRectangle.Height
        Dim ixbp As Integer = cq.Width
        Dim iybp As Integer = cq.Height
        Dim xf As Double = 100 / xb
        Dim yf As Double = 100 / yb
        Dim x0 As Double = 0.5 * (cp.Width - xb)
        cq.Left = x * xb / 100 - 0.5 * ixbp - 1
        cq.Top = y * yb / 100 - 0.5 * iybp - 1
        If cq.Left < -0.5 * ixbp + x0 + 1 Then cq.Left = -0.5 * ixbp + 1
        If cq.Top < -0.5 * iybp + x0 + 1 Then cq.Top = -0.5 * iybp + 1
        If cq.Left > cp.Left + xb - 0.5 * ixbp - 1 Then cq.Left = cp.Left + xb - 0.5 * ixbp - 1
        If cq.Top > cp.Top + yb - 0.5 * iybp - 1 Then cq.Top = cp.Top + yb - 0.5 * iybp - 1
    End Sub

    Public Sub Fadenkreuz(ByRef mypb As PictureBox)
        Dim redPen As New Pen(Color.Red, 3)
        Dim ImageBmp As New Bitmap(mypb.Width, mypb.Height)
        Dim DrawArea As Graphics = Graphics.FromImage(ImageBmp)
        Dim xa As Integer = 0.5 * (mypb.ClientRectangle.Width - 1)
        Dim ya As Integer = mypb.ClientRectangle.Height - 1
        Dim xb As Integer = mypb.ClientRectangle.Width - 1
        Dim yb As Integer = 0.5 * (mypb.ClientRectangle.Height - 1)
        DrawArea.DrawLine(redPen, xa, 0, xa, ya)
        DrawArea.DrawLine(redPen, 0, yb, xb, yb)
        DrawArea.Dispose()
        redPen.Dispose()
        Dim altesBild As Image = mypb.Image
        mypb.Image = ImageBmp
        If altesBild IsNot Nothing Then altesBild.Dispose()
    End Sub

    Sub FadenkreuzDyn(ByVal x As Short, ByVal y As Short, ByRef tx As NumericUpDown, ByRef ty As NumericUpDown, ByRef cp As Panel, ByRef cq As PictureBox)
        Dim xb As Integer = cp.ClientRectangle.Width
        Dim yb As Integer = cp.ClientRectangle.Height
        Dim ixbp As Integer = cq.Width
        Dim iybp As Integer = cq.Height
        Dim xf As Double = 100 / xb
        Dim yf As Double = 100 / yb
        Dim x0 As Double = 0.5 * (cp.Width - xb)

        Dim xn% = cq.Left + x - MemX
        Dim yn% = cq.Top + y - MemY
        Dim xp% = Math.Floor(xf * (xn + 0.5 * ixbp + 1))
        Dim yp% = Math.Floor(yf * (yn + 0.5 * iybp + 1))
        If xp >= 1 And yp >= 1 And xp <= 100 And yp <= 100 Then
            tx.Text = xp
            ty.Text = yp
        End If
        cq.Left = xn
        cq.Top = yn
    End Sub

    Sub FadenkreuzPos(ByRef tx As NumericUpDown, ByRef ty As NumericUpDown, ByRef cp As Panel, ByRef cq As PictureBox)
        Dim xb As Integer = cp.ClientRectangle.Width
        Dim yb As Integer = cp.ClientRectangle.Height
        Dim ixbp As Integer = cq.Width
        Dim iybp As Integer = cq.Height
        Dim xf As Double = 100 / xb
        Dim yf As Double = 100 / yb
        Dim x0 As Double = 0.5 * (cp.Width - xb)

        If cq.Left < -0.5 * ixbp + 1 Then cq.Left = -0.5 * ixbp + 1
        If cq.Top < -0.5 * iybp + 1 Then cq.Top = -0.5 * iybp + 1
        If cq.Left > xb - 0.5 * ixbp - 1 Then cq.Left = xb - 0.5 * ixbp - 1
        If cq.Top > yb - 0.5 * iybp - 1 Then cq.Top = yb - 0.5 * iybp - 1
        tx.Text = Math.Floor(xf * (cq.Left + 0.5 * ixbp + 1))
        ty.Text = Math.Floor(yf * (cq.Top + 0.5 * iybp + 1))
    End Sub
End Class
