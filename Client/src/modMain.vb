Imports Quanevo.SmartClient.BaseModule
Imports System.Windows.Forms
Imports Quanevo.GIS.Utilities

Module modMain
    ''' <summary>
    ''' Program entry point that reads the connection string, installs the Chinese DevExpress
    ''' localizers, and then hands control to the login form.
    ''' </summary>
    Sub Main()
        ' Runs first so gConnString is filled before any form can open a connection.
        gConnString = DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")

        ' The controls' own texts in Chinese, set before the first form.
        DevExpress.XtraEditors.Controls.Localizer.Active = New Quanevo.GIS.DevExpressFormControlsChineseLocalizer.EditorLocalization
        DevExpress.XtraGrid.Localization.GridLocalizer.Active = New Quanevo.GIS.DevExpressFormControlsChineseLocalizer.GridLocalization
        DevExpress.XtraBars.Localization.BarLocalizer.Active = New Quanevo.GIS.DevExpressFormControlsChineseLocalizer.BarLocalization
        DevExpress.XtraPrinting.Localization.PreviewLocalizer.Active = New Quanevo.GIS.DevExpressFormControlsChineseLocalizer.PrintPreviewFormLocalization
        DevExpress.XtraTreeList.Localization.TreeListLocalizer.Active = New Quanevo.GIS.DevExpressFormControlsChineseLocalizer.TreelistLocalization

        Dim f As New frmLogin
        ' Makes frmLogin the main form: Application.Run returns only when it closes, and Main then
        ' ends.
        Application.Run(f)


    End Sub
End Module
