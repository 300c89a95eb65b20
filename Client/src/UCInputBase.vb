''' <summary>
''' Base user control that routes list selection, button clicks and its own load to overridable
''' hooks, all empty here, so a derived control supplies the actual listing, loading, saving,
''' deleting, adding and image opening.
''' </summary>
Public Class UCInputBase
    Implements IinputBase

    Public Overridable Sub FillEditControl(ByVal sID As String) Implements IinputBase.FillEditControl
    End Sub

    Private Sub ListBoxID_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListBoxID.SelectedIndexChanged
        ' Passes the selected item's value, converted to a string, as the ID the derived control
        ' uses to fill its edit fields.
        Me.FillEditControl(CStr(Me.ListBoxID.SelectedValue))
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.SaveData()
    End Sub

    Public Overridable Sub FillSelectList() Implements IinputBase.FillSelectList
    End Sub

    Public Overridable Sub SaveData() Implements IinputBase.SaveData
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Me.DelData()
    End Sub
    Public Overridable Sub DelData() Implements IinputBase.DelData
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.AddData()
    End Sub
    Public Overridable Sub AddData() Implements IinputBase.AddData
    End Sub
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.OpenImage()
    End Sub
    Public Overridable Sub OpenImage() Implements IinputBase.OpenImage

    End Sub

    Private Sub UCInputBase_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Filling the selection list on load means a derived control's list is populated before
        ' the user can select anything.
        Me.FillSelectList()
    End Sub
End Class
