' Provides a menu panel in which each button and its matching picture open one working form: data
' entry, statistics, query, system maintenance or data merging. The entry and merge forms open
' modally and are disposed when they close. The other forms open modelessly, so several can be
' open at once. The exit controls end the whole program.
Imports Quanevo.SmartClient.BaseModule
Imports CBLLayer.Base
Imports CBLLayer.SysManage
Imports TabbedMDI
Imports Utilities
Imports System.Data.SqlClient

Public Class PublicForestModule

#Region "窗体的设计代码什么"

    Public Sub New()
        MyBase.New()

        '该调用是 Windows.Forms 窗体设计器所必需的。
        InitializeComponent()
        ' Runs after the designer setup, so the title is assigned once the controls exist.
        InitializeProperty()

    End Sub

#End Region
#Region "初始化方法"

    '初始化属性
    Private Sub InitializeProperty()
        Me.mModuleTitle = "公益林管理"
    End Sub

#End Region

#Region " 事件处理代码 "
    '公共林录入
    Private Sub Pic_xbsjlr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputButton.Click, InputPicture.Click
        Dim aform As New FormGYLInputMain
        ' ShowDialog blocks until the form closes, and a modal form is only hidden on close, hence
        ' the explicit Dispose.
        aform.ShowDialog()
        aform.Dispose()
    End Sub
    '公益林信息统计
    Private Sub Pic_gylxxtj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatisticsButton.Click, StatisticsPicture.Click
        Dim aform As New FormGYLReport
        ' Show returns at once and a modeless form disposes itself on close, so each click opens
        ' another instance.
        aform.Show()
    End Sub
    '公益林数据查询
    Private Sub Btn_GYlsjcx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueryButton.Click, QueryPicture.Click
        Dim aform As New FormGYLDataQuery
        aform.Show()
    End Sub
    '公益林系统维护
    Private Sub Btn_GYlxtwh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintenanceButton.Click, MaintenancePicture.Click
        Dim aform As New FormSysMange
        aform.Show()
    End Sub
    '公益林数据合并 
    Private Sub Btn_GYlsjhb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MergeButton.Click, MergePicture.Click
        Dim frmcombin As New FormDataCombin
        frmcombin.ShowDialog()
        frmcombin.Dispose()
    End Sub
    '退出
    Private Sub Btn_GYlend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GYlend.Click, Pic_exit.Click
        ' End stops the process immediately without raising further closing events, so this
        ' Dispose is the module's only cleanup.
        Me.Dispose()
        End
    End Sub
    Private Sub Pic_xbsjlr_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputPicture.EditValueChanged

    End Sub
#End Region

End Class
