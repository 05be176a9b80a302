''' <summary>
''' Declares the empty public class ImportLimit, which has no members or behavior.
''' </summary>
Public Class ImportLimit
End Class
