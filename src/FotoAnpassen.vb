' Lets the user fit the photo chosen in Rahmen onto a 16:9 canvas and writes the result back over
' the original file. Load reads the image into B1 and fills the controls with the settings last
' saved in Haupt. Each change of scale, position or colour repaints the preview, which scales B1
' to the preview height and draws it over a filled background. Ausführen repeats the same drawing
' at 2731×1536, saves it as a JPEG, stores the settings in Haupt and closes the form.
Imports System.Drawing.Drawing2D


Public Class FotoAnpassen

#Region "Deklarationen"

    Private file As String = ""
    Private B1 As Bitmap = Nothing
    Private B2 As Bitmap = Nothing
    ''' <summary>
    ''' HV and WV hold the preview size; HA and WA give the output size, whose ratio 2731/1536 ≈
    ''' 1.778 matches 16:9.
    ''' </summary>
    Private HV, WV As Integer
    Private HA As Integer = 1536
    Private WA As Integer = 2731
    Private MyBrush As Brush = Nothing
    ''' <summary>
    ''' Shared by the preview and the export and recomputed by each before use, so both follow the
    ''' current Skalierung value.
    ''' </summary>
    Private skal As Single
    Private formload As Boolean = False

#End Region

#Region "Fotoanpassung"

    '----------------------------------------------------------------------------------------------------------------------------
    ' Fotoanpassung 
    '----------------------------------------------------------------------------------------------------------------------------

    Private Sub FotoAnpassen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Places the form at the bottom-right corner of Rahmen, inset by RANDABSTAND.
        Me.Left = Rahmen.Right - Me.Width - Haupt.RANDABSTAND
        Me.Top = Rahmen.Bottom - Me.Height - Haupt.RANDABSTAND

        PositionX.Value = Haupt.FAPosX
        PositionY.Value = Haupt.FAPosY
        Skalierung.Value = Haupt.FASkal
        BackFarbe.BackColor = Haupt.FAFarbe

        HV = Bild.ClientSize.Height
        WV = Bild.ClientSize.Width

        ' The same path is overwritten by Ausführen, so the adjusted photo replaces the original.
        file = BSlash(bildverzeichnis) + Rahmen.Dateien.SelectedItem.ToString
        B1 = New Bitmap(file)
        MyBrush = New SolidBrush(BackFarbe.BackColor)

        SpracheAnpassen()

        formload = True

    End Sub

    Private Sub SpracheAnpassen()
        If deutsch Then
            Me.Text = "Foto an 16 : 9 anpassen"
            Label1.Text = "Horizontale Position"
            Label2.Text = "Vertikale Position"
            Label3.Text = "Skalierung"
            BackFarbe_B.Text = "Hintergrundfarbe"
            Ausführen_B.Text = "Ausführen"
        Else
            Me.Text = "Picture adapt to 16 : 9"
            Label1.Text = "Horizontal position"
            Label2.Text = "Vertikal position"
            Label3.Text = "Scaling"
            BackFarbe_B.Text = "Background color"
            Ausführen_B.Text = "Execute"
        End If
    End Sub

    Private Sub Skalierung_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Skalierung.ValueChanged
        Bild.Invalidate()
    End Sub

    Private Sub PositionX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PositionX.ValueChanged
        Bild.Invalidate()
    End Sub

    Private Sub PositionY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PositionY.ValueChanged
        Bild.Invalidate()
    End Sub

    Private Sub BackFarbe_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackFarbe_B.Click

        ' commoncolor carries the colour into and out of the modal Farbauswahl dialog, and this
        ' form stays disabled while it is open.
        commoncolor = BackFarbe.BackColor
        Me.Enabled = False
        Farbauswahl.ShowDialog()
        Me.Enabled = True
        BackFarbe.BackColor = commoncolor
        ' The old brush is disposed before it is replaced, so its handle is released.
        MyBrush.Dispose()
        MyBrush = New SolidBrush(commoncolor)
        Bild.Invalidate()

    End Sub

    Private Sub Bild_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Bild.Paint

        Dim g As Graphics = e.Graphics
        Dim rect1 As Rectangle
        Dim K1, K2 As Integer

        ' At Skalierung 100 the picture fills the preview height exactly, because skal = HV /
        ' B1.Height.
        skal = CSng(0.01 * Convert.ToSingle(Skalierung.Value) * HV / B1.Height)
        ' Every repaint makes a new scaled copy, so the previous copy is freed first.
        If B2 IsNot Nothing Then B2.Dispose()
        B2 = SkalBmp(B1, skal, skal)

        rect1 = New Rectangle(0, 0, WV, HV)
        g.FillRectangle(MyBrush, rect1)

        ' The position values are percentages that place the picture's centre. With PositionX 50
        ' the centre sits at WV/2.
        K1 = CInt(0.01 * Convert.ToInt32(PositionX.Value) * WV - 0.5 * B2.Width)
        K2 = CInt(0.01 * Convert.ToInt32(PositionY.Value) * HV - 0.5 * B2.Height)

        g.DrawImage(B2, K1, K2, B2.Width, B2.Height)

    End Sub

    Private Sub Ausführen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ausführen_B.Click

        Dim B As Bitmap
        Dim g As Graphics
        Dim rect1 As Rectangle
        Dim K1, K2 As Integer

        Rahmen.P_Vpos.Value = 0

        B = New Bitmap(WA, HA)
        g = Graphics.FromImage(B)

        ' Uses the same formula as the preview, but scaled to HA, so the export matches the
        ' preview in proportion. Example: Skalierung 100 and B1.Height 3000 give skal = 1536/3000
        ' = 0.512.
        skal = CSng(0.01 * Convert.ToSingle(Skalierung.Value) * HA / B1.Height)
        B2 = SkalBmp(B1, skal, skal)

        rect1 = New Rectangle(0, 0, WA, HA)
        g.FillRectangle(MyBrush, rect1)

        ' Example: PositionX 50 and a scaled width of 2048 give 1365.5 − 1024 = 341.5, and CInt
        ' rounds that to 342.
        K1 = CInt(0.01 * Convert.ToInt32(PositionX.Value) * WA - 0.5 * B2.Width)
        K2 = CInt(0.01 * Convert.ToInt32(PositionY.Value) * HA - 0.5 * B2.Height)

        g.DrawImage(B2, K1, K2, B2.Width, B2.Height)

        ' B1 is released before saving, because a Bitmap opened from a file keeps that file
        ' locked.
        B1.Dispose()
        B2.Dispose()

        SaveCompJPEG(file, B, 95)

        g.Dispose()
        B.Dispose()

        ' Saved in Haupt so the next Load starts from these settings.
        Haupt.FAPosX = Convert.ToInt32(PositionX.Value)
        Haupt.FAPosY = Convert.ToInt32(PositionY.Value)
        Haupt.FASkal = Convert.ToInt32(Skalierung.Value)
        Haupt.FAFarbe = BackFarbe.BackColor

        If deutsch Then
            Kom = "Das Foto " + file + " wurde angepasst"
        Else
            Kom = "The picture " + file + " has been adjusted"
        End If
        Tools.PP(Kom, 0, "B")

        Me.Close()


    End Sub

    Private Sub FotoAnpassen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        B1.Dispose()
        B2.Dispose()
        MyBrush.Dispose()

    End Sub

#End Region

End Class
