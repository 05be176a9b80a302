''' <summary>
''' Sizes the cell to WZelle by HZelle, insets picture box PB by PADPAN, places label LB under it at
''' the same width, and hides LN.
''' </summary>
Public Class Zelle
    Public Sub New()
        InitializeComponent()
        Me.Width = WZelle
        Me.Height = HZelle
        PB.Width = WPic
        PB.Height = HPic
        PB.Left = PADPAN
        PB.Top = PADPAN
        LB.Left = PADPAN
        LB.Top = HPic + 8
        LB.Height = HLab
        LB.Width = PB.Width
        LB.Font = New Font(LB.Font.Name, FSize)
        ' LN is centred horizontally and sits at 35 percent of the free height, e.g. (100 - 40) *
        ' 0.35 = 21.
        LN.Left = CInt(0.5 * (WZelle - LN.Width))
        LN.Top = CInt(0.35 * (HZelle - LN.Height))
        LN.BackColor = Color.Ivory
        LN.Visible = False
    End Sub

End Class
