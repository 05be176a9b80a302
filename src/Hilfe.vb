Public Class Hilfe
    Inherits Form
End Class
