Public Class AlleTips
    Inherits Form
End Class
