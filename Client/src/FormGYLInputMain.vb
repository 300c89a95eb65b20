' Keeps one shared instance of a data-entry window. The window shows one UCInputBase module at a
' time in PanelList, picked by the toolbar buttons, above a year field and a chain of district,
' township and village lookups. Load fixes the year, fills the district list and selects its first
' row, which fires the district handler that fills townships; a township change then fills
' villages. Every module switch runs in the same order: create, dock, clear the panel, add, so the
' ControlRemoved handler attached in Load disposes the module being replaced. Some handlers
' rebuild the current module, found by its Name, when a village changes or, while IFQueryUpdata is
' set, when the window is activated.
Option Strict Off

Imports Quanevo.MIS.StringOperator
Imports System.ComponentModel

Public Class FormGYLInputMain
    Inherits FormDataEdit

    ''' <summary>
    ''' Cached instance returned by openfrm; it is replaced only once it is Nothing or disposed.
    ''' </summary>
    Private Shared frm As FormGYLInputMain
    ''' <summary>
    ''' Module now shown in PanelList; each button handler replaces it, and btnFillList_Click calls
    ''' into it, so it is Nothing until a module has been chosen.
    ''' </summary>
    Public oUCModule As UCInputBase

#Region "单体窗体实现"
    ''' <summary>
    ''' Shows the township and village lookups with their labels; the district-level module handlers
    ''' hide these same four controls instead.
    ''' </summary>
    Private Sub ControlVisible()
        TownshipLookUp.Visible = True
        VillageLookUp.Visible = True
        Label2.Visible = True
        Label3.Visible = True
    End Sub
    ''' <summary>
    ''' Callers get the existing window while it is alive; once it is closed and disposed, a fresh
    ''' one is built, so no state carries over.
    ''' </summary>
    Public Shared Function openfrm() As FormGYLInputMain
        If frm Is Nothing OrElse frm.IsDisposed Then
            frm = New FormGYLInputMain
        End If
        Return frm
    End Function
#End Region

#Region "窗体加载事件"

    Private Sub FormGYLInputMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '窗口数加1个
        FormOpenNumber = FormOpenNumber + 1
        ' Both counters are decremented again in FormGYLInputMain_Closed, so each Load is paired
        ' with a Close.
        qwFormOpenNumber += 1
        ' Attached here rather than with Handles; from now on every control removed from
        ' PanelList, including those removed by Controls.Clear in the module switches, is
        ' disposed.
        AddHandler PanelList.ControlRemoved, AddressOf PanelList_ControlRemoved

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim ds As DataSet

        '年份 从调查年份和系统年份中选取
        With (YearTextEdit)

            ' Year comes from GetConfigYear and is locked so the user cannot edit it.
            .EditValue = GetConfigYear()
            .Enabled = False
            ControlVisible()
            ' Single-entry table-name array for GetCodeDict; the returned code dictionary feeds
            ' InitPageDropdownList.
            Dim Table(0) As String
            Table(0) = "GYLXBMX"
            ds = New DataSet
            '填充年份界面以及属性list
            ds = gDataOperator.GetCodeDict(Table)
            InitPageDropdownList(ds)
        End With
        '绑定地区控件
        Dim sql As String
        ' In SQL LIKE each underscore matches exactly one character, so six underscores select
        ' only district codes exactly six characters long: a six-character code matches, an
        ' eight-character one does not.
        sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '" & "______" & "'"
        ds = gDataOperator.GetDS(sql)
        With Me.UnitNameLookUp
            .Properties.DataSource = ds.Tables(0)
            .Properties.DisplayMember = "DISTNAME"
            .Properties.ValueMember = "DISTCODE"
            With .Properties.Columns
                .Clear()
                ' A DISTCODE column width of 0 keeps the code as the value member while only the
                ' name shows in the dropdown.
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
            End With
            ' Selecting the first row raises UnitNameLookUp.EditValueChanged, which loads the
            ' township list; an empty result makes Rows(0) throw here.
            .EditValue = ds.Tables(0).Rows(0).Item("DISTCODE")
            ' Read-only, so the district stays at the first row and the user can only narrow by
            ' township and village.
            .Properties.ReadOnly = True

        End With

        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' Cleared so that activation after Load does not rebuild a module.
        IFQueryUpdata = False

    End Sub

    '绑定乡控件
    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitNameLookUp.EditValueChanged
        Dim ds As New DataSet
        Dim DistrictList As New Collection
        DistrictList.Add(UnitNameLookUp.EditValue)
        ' The selected district code is wrapped in a Collection for GetDistAndNextWhereClause, and
        ' the clause it returns is appended as is to the query.
        Dim sql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(DistrictList)
        ds = gDataOperator.GetDS(sql)
        With Me.TownshipLookUp
            .Properties.DataSource = ds.Tables(0)
            .Properties.DisplayMember = "DISTNAME"
            .Properties.ValueMember = "DISTCODE"
            With .Properties.Columns
                .Clear()
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
            End With
        End With
    End Sub

    '绑定村控件
    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TownshipLookUp.EditValueChanged
        Dim ds As New DataSet
        Dim DistrictList As New Collection
        DistrictList.Add(TownshipLookUp.EditValue)
        ' Same query shape as the district handler, keyed on the chosen township code.
        Dim sql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(DistrictList)
        ds = gDataOperator.GetDS(sql)
        With Me.VillageLookUp
            .Properties.DataSource = ds.Tables(0)
            .Properties.DisplayMember = "DISTNAME"
            .Properties.ValueMember = "DISTCODE"
            With .Properties.Columns
                .Clear()
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
            End With
        End With

        ' Only the module whose Name is UCInoputFYBZjf is rebuilt when the township changes; an
        ' empty panel or any other module is left as is.
        Select Case PanelList.Controls.Count
            Case 0

            Case Else

                If PanelList.Controls.Item(0).Name = "UCInoputFYBZjf" Then

                    ControlVisible()

                    oUCModule = New UCInoputFYBZjf

                    oUCModule.Dock = DockStyle.Fill
                    oUCModule.Visible = True
                    ' Clear removes the old module, which the ControlRemoved handler disposes,
                    ' before the fresh instance is added.
                    PanelList.Controls.Clear()
                    PanelList.Controls.Add(oUCModule)
                End If
        End Select

    End Sub


    Public Sub btnXiaoban_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXiaoban.Click

        ControlVisible()

        oUCModule = New LandDetailInputControl

        oUCModule.Dock = DockStyle.Fill
        oUCModule.Visible = True
        PanelList.Controls.Clear()
        PanelList.Controls.Add(oUCModule)

        ' Only the Name property changes; the Handles clauses are tied to the fields, so the
        ' EditValueChanged handlers still fire after the rename.
        Me.UnitNameLookUp.Name = "GYLXBMX_DWMC"
        Me.TownshipLookUp.Name = "GYLXBMX_XIANG"
        Me.VillageLookUp.Name = "GYLXBMX_CUN"
        Me.YearTextEdit.Name = "GYLXBMX_NF"

        Me.Text = "小班数据录入"

    End Sub


    ''' <summary>
    ''' No Handles clause; it forwards to the current module's FillSelectList, so oUCModule must be
    ''' set first.
    ''' </summary>
    Private Sub btnFillList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        oUCModule.FillSelectList()

    End Sub

#Region "单体模块3"
    Sub btnnhbc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HouseholdCompensationButton.Click

        ControlVisible()

        oUCModule = New CompensationEntryControl
        oUCModule.Dock = DockStyle.Fill
        oUCModule.Visible = True
        PanelList.Controls.Clear()
        PanelList.Controls.Add(oUCModule)
        Me.Text = "补偿资金录入"


    End Sub
#End Region


#Region "单体模块4"
    Sub btnhlyjf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForestGuardFundButton.Click

        ControlVisible()

        oUCModule = New UCInputHLYjf
        oUCModule.Dock = DockStyle.Fill
        oUCModule.Visible = True
        PanelList.Controls.Clear()
        PanelList.Controls.Add(oUCModule)
        Me.Text = "护林员经费录入"


    End Sub
#End Region

#Region "单体模块5"
    Sub btnfybz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TendingReplantFundButton.Click

        ControlVisible()

        oUCModule = New UCInoputFYBZjf
        oUCModule.Dock = DockStyle.Fill
        oUCModule.Visible = True
        PanelList.Controls.Clear()
        PanelList.Controls.Add(oUCModule)
        Me.Text = "抚育补植基金录入"


    End Sub
#End Region

#Region "单体模块6"
    ''' <summary>
    ''' District-level module: the township and village lookups and their labels are hidden after
    ''' the module is added, unlike the modules that call ControlVisible.
    ''' </summary>
    Sub Btnggglzc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PublicAdminExpenseButton.Click

        oUCModule = New UCInputGGGLzcxm
        oUCModule.Dock = DockStyle.Fill
        oUCModule.Visible = True
        PanelList.Controls.Clear()
        PanelList.Controls.Add(oUCModule)
        TownshipLookUp.Visible = False
        VillageLookUp.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Me.Text = "公共管理支出项目录入"

    End Sub
#End Region

#Region "单体模块7"
    Sub BTNDingDianLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDingDianLR.Click

        ControlVisible()

        oUCModule = New UCInputDDJCsj
        oUCModule.Dock = DockStyle.Fill
        oUCModule.Visible = True
        PanelList.Controls.Clear()
        PanelList.Controls.Add(oUCModule)
        Me.Text = "定点监测数据录入"


    End Sub
#End Region


    ''' <summary>
    ''' Undoes the two increments made in Load.
    ''' </summary>
    Private Sub FormGYLInputMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        qwFormOpenNumber = qwFormOpenNumber - 1
        FormOpenNumber = FormOpenNumber - 1
    End Sub

    ''' <summary>
    ''' Disposes each control taken out of PanelList, so a replaced module releases its resources.
    ''' </summary>
    Private Sub PanelList_ControlRemoved(ByVal sender As Object, ByVal e As ControlEventArgs)
        e.Control.Dispose()
    End Sub

    Private Sub GYLXBMX_CUN_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VillageLookUp.EditValueChanged

        ' MyBJ gates the whole handler; while it is False, village changes rebuild nothing.
        If MyBJ = False Then

            Exit Sub

        End If
        If PanelList.Controls.Count < 1 Then
            Return
        Else
            ' Matching uses the Name each module control carries, so these strings must stay in
            ' step with the names the module classes give themselves.
            If PanelList.Controls.Item(0).Name = "UCInputxiaobanmx" Then

                ControlVisible()
                ' MyCun receives the selected village code before the new LandDetailInputControl
                ' is created.
                MyCun = VillageLookUp.EditValue

                oUCModule = New LandDetailInputControl

                oUCModule.Dock = DockStyle.Fill
                oUCModule.Visible = True
                PanelList.Controls.Clear()
                PanelList.Controls.Add(oUCModule)

                Dim xiaoban As New LandDetailInputControl

            ElseIf PanelList.Controls.Item(0).Name = "UCInputNhbczj" Then

                ControlVisible()
                oUCModule = New CompensationEntryControl

                oUCModule.Dock = DockStyle.Fill
                oUCModule.Visible = True
                PanelList.Controls.Clear()
                PanelList.Controls.Add(oUCModule)

                Me.Text = "补偿资金录入"

            ElseIf PanelList.Controls.Item(0).Name = "UCInputHLYjf" Then
                ControlVisible()
                oUCModule = New UCInputHLYjf

                oUCModule.Dock = DockStyle.Fill
                oUCModule.Visible = True
                PanelList.Controls.Clear()
                PanelList.Controls.Add(oUCModule)
            End If

        End If

    End Sub


#Region "单体模块8"
    Sub BTNBHGLQK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProtectionManagementButton.Click

        oUCModule = New UCInputBHGL
        oUCModule.Dock = DockStyle.Fill
        oUCModule.Visible = True
        PanelList.Controls.Clear()
        PanelList.Controls.Add(oUCModule)
        TownshipLookUp.Visible = False
        VillageLookUp.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Me.Text = "保护管理情况录入"

    End Sub
#End Region
    Private Sub FormGYLInputMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Try
            ' Nothing happens unless IFQueryUpdata has been set elsewhere; Load clears it.
            If IFQueryUpdata = False Then
                Exit Sub
            End If

            ' Each check re-runs the matching button handler to rebuild the module, and each later
            ' check reads PanelList again after any earlier rebuild.
            If Me.PanelList.Controls.Item(0).Name = "UCInputxiaobanmx" Then
                btnXiaoban_Click(sender, e)
            End If
            If Me.PanelList.Controls.Item(0).Name = "UCInputNhbczj" Then
                btnnhbc_Click(sender, e)
            End If
            If Me.PanelList.Controls.Item(0).Name = "UCInputHLYjf" Then
                btnhlyjf_Click(sender, e)
            End If
        Catch ex As Exception
            ' An empty PanelList makes Item(0) throw; the catch returns without clearing
            ' IFQueryUpdata, so the next activation tries again.
            Exit Sub
        End Try

        ' Reached only when no exception occurred, so the rebuild happens once each time the flag
        ' is set.
        IFQueryUpdata = False

    End Sub

    ''' <summary>
    ''' Same steps and lookup renames as btnXiaoban_Click, but this hosts the code-entry module
    ''' instead.
    ''' </summary>
    Public Sub SimpleButtonXBdaimaluru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonXBdaimaluru.Click

        ControlVisible()

        oUCModule = New UCInputXiaoBanDaiMa

        oUCModule.Dock = DockStyle.Fill
        oUCModule.Visible = True
        PanelList.Controls.Clear()
        PanelList.Controls.Add(oUCModule)

        Me.UnitNameLookUp.Name = "GYLXBMX_DWMC"
        Me.TownshipLookUp.Name = "GYLXBMX_XIANG"
        Me.VillageLookUp.Name = "GYLXBMX_CUN"
        Me.YearTextEdit.Name = "GYLXBMX_NF"

        Me.Text = "小班数据代码录入"

    End Sub

    ''' <summary>
    ''' Like the public-administration and protection modules, this one works without township and
    ''' village, so those controls are hidden.
    ''' </summary>
    Public Sub btnjgrjf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupervisorFundButton.Click
        oUCModule = New UCInputJGRJF
        oUCModule.Dock = DockStyle.Fill
        oUCModule.Visible = True
        PanelList.Controls.Clear()
        PanelList.Controls.Add(oUCModule)
        TownshipLookUp.Visible = False
        VillageLookUp.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Me.Text = "监管人经费录入"
    End Sub
#End Region


End Class
