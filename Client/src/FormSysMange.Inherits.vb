Partial Public Class FormSysMange
    Inherits FormDataEdit
End Class
