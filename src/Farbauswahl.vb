Public Class Farbauswahl
    Inherits Form
End Class
