Partial Class FormGYLDataCope
    Inherits Quanevo.SmartClient.BaseModule.FormDataEdit

End Class
