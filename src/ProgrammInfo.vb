Public Class ProgrammInfo
    Inherits Form
End Class
