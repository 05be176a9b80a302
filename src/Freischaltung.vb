Public Class Freischaltung
    Inherits Form
End Class
