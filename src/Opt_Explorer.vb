Public Class Opt_Explorer
    Inherits Form
End Class
