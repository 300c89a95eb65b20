Imports Quanevo.SmartClient.BaseModule
Imports System.Windows.Forms
Imports Quanevo.GIS.Utilities

Module modMain
    Sub Main()
        gConnString = DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")

        Dim f As New frmLogin
        Application.Run(f)


    End Sub
End Module
