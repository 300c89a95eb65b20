' Base user control for report controls: subclasses override FillData and SortData, and
' CreateDataTable copies the first table of a supplied DataSet into a named database table.
' CreateDataTable opens the shared connection and clears the target table through dbClass when it
' has rows. It then reloads the table with an OleDbDataAdapter, adds the copied rows and saves
' them through a command builder, closing the connection in Finally.
Imports System.Data.OleDb
Imports Quanevo.GIS.Utilities
Public Class UCGYLReportBase
    Inherits System.Windows.Forms.UserControl
    Dim oConnOld As New OleDbConnection

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    '要被继承
    Public Overridable Function FillData(ByVal yearText As String) As DataSet

    End Function

    Public Overridable Function SortData()

    End Function

    Public Overridable Function CreateDataTable(ByVal TableName As String, ByVal oDS As DataSet)
        oConnOld.ConnectionString = DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")
        oConnOld.Open()
        Try

        Dim sqlstr As String = "Select * From " & TableName

        Dim dbsqlobj1 As dbClass
        dbsqlobj1 = New dbClass
        Dim oDS1 As DataSet = dbsqlobj1.getds(sqlstr)
        ' Existing rows are deleted first so the copy replaces the table's contents; if the delete
        ' fails, a message box is shown and no rows are copied.
        If oDS1.Tables(0).Rows.Count <> 0 Then

            Dim sqlstr1 As String = "delete * from " & TableName
            Dim dbsqlobj4 As dbClass
            dbsqlobj4 = New dbClass
            If Not dbsqlobj4.exeole(sqlstr1) Then
                MsgBox("生成统计表出错！", MsgBoxStyle.Information, "提示")
                oConnOld.Close()
                Exit Function
            End If

        End If

        '填充数据集
        Dim rowIndex As Integer

        '利用ADO保存数据
        Dim oCommand As New OleDbDataAdapter
        '定义ADO的选择命令属性
        oCommand.SelectCommand = New OleDbCommand(sqlstr, oConnOld)
        '定义ADO的Update方法的方法
        Dim oCb As New OleDbCommandBuilder(oCommand)
        '定义数据集
        Dim oDS2 As New DataSet

        '填充数据集
        oCommand.Fill(oDS2, TableName)
        '得到数据表
        Dim oDT As DataTable
        oDT = oDS2.Tables(TableName)

        Dim oDR As DataRow
        Dim nNewRowIndex As Integer
        nNewRowIndex = 0
        ' Rows are copied only when the reloaded table is empty.
        If oDS2.Tables(0).Rows.Count = 0 Then
            For Each oDR In oDS.Tables(0).Rows
                Dim oNewRow As DataRow
                oNewRow = oDT.NewRow()
                For rowIndex = 0 To oDT.Columns.Count - 1
                    ' Values are matched by the target table's column names, so each target column
                    ' must exist in the source table; nNewRowIndex follows oDR, e.g. 2 for the
                    ' third source row.
                    oNewRow(oDT.Columns(rowIndex).ColumnName) = (oDS.Tables(0).Rows(nNewRowIndex).Item(oDT.Columns(rowIndex).ColumnName))
                Next
                oDT.Rows.Add(oNewRow)
                nNewRowIndex = nNewRowIndex + 1
            Next
        End If

        ' Update inserts the added rows using commands the command builder generates from the
        ' Select * query.
        oCommand.Update(oDS2, TableName)
        Finally
            oConnOld.Close()
        End Try
    End Function


End Class
