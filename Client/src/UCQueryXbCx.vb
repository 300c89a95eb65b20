''' <summary>
''' Declares a public class whose body here contains no members or logic.
''' </summary>
Public Class UCQueryXbCx

End Class
