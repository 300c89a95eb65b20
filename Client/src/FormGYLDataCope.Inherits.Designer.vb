Partial Class FormGYLDataCope
    Inherits FormDataEdit

End Class
