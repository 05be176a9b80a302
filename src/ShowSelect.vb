Public Class ShowSelect
    Inherits Form
End Class
