Partial Public Class ClaimItemEditForm
    Inherits FormDataEdit

End Class
