Public Class ShowNew
    Inherits Form
    Friend WithEvents Format0 As New RadioButton
End Class
