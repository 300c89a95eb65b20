Partial Class UCInputBHGL
    Inherits UCInputBase

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BHGLQK_BGYY As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BHGLQK_ZH As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BHGLQK_AJCS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BHGLQK_ZHMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BHGLQK_BGMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BHGLQK_ID As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.BHGLQK_BGYY = New DevExpress.XtraEditors.LookUpEdit
        Me.BHGLQK_ZH = New DevExpress.XtraEditors.LookUpEdit
        Me.BHGLQK_AJCS = New DevExpress.XtraEditors.TextEdit
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.BHGLQK_ZHMJ = New DevExpress.XtraEditors.TextEdit
        Me.BHGLQK_BGMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.BHGLQK_ID = New System.Windows.Forms.Label
        CType(Me.BHGLQK_BGYY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BHGLQK_ZH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BHGLQK_AJCS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BHGLQK_ZHMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BHGLQK_BGMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(176, 77)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 16)
        Me.Label17.TabIndex = 399
        Me.Label17.Text = "次"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(378, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 398
        Me.Label11.Text = "亩"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(378, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 16)
        Me.Label10.TabIndex = 397
        Me.Label10.Text = "亩"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(214, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 396
        Me.Label6.Text = "灾害面积"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BHGLQK_BGYY
        '
        Me.BHGLQK_BGYY.EnterMoveNextControl = True
        Me.BHGLQK_BGYY.Location = New System.Drawing.Point(69, 42)
        Me.BHGLQK_BGYY.Name = "BHGLQK_BGYY"
        Me.BHGLQK_BGYY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BHGLQK_BGYY.Properties.NullText = ""
        Me.BHGLQK_BGYY.Size = New System.Drawing.Size(120, 23)
        Me.BHGLQK_BGYY.TabIndex = 404
        '
        'BHGLQK_ZH
        '
        Me.BHGLQK_ZH.EnterMoveNextControl = True
        Me.BHGLQK_ZH.Location = New System.Drawing.Point(70, 9)
        Me.BHGLQK_ZH.Name = "BHGLQK_ZH"
        Me.BHGLQK_ZH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BHGLQK_ZH.Properties.NullText = ""
        Me.BHGLQK_ZH.Size = New System.Drawing.Size(120, 23)
        Me.BHGLQK_ZH.TabIndex = 402
        '
        'BHGLQK_AJCS
        '
        Me.BHGLQK_AJCS.EditValue = ""
        Me.BHGLQK_AJCS.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BHGLQK_AJCS.Location = New System.Drawing.Point(123, 74)
        Me.BHGLQK_AJCS.Name = "BHGLQK_AJCS"
        Me.BHGLQK_AJCS.Properties.Mask.EditMask = "\d{0,4}"
        Me.BHGLQK_AJCS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.BHGLQK_AJCS.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.BHGLQK_AJCS.Size = New System.Drawing.Size(53, 23)
        Me.BHGLQK_AJCS.TabIndex = 406
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label73.Location = New System.Drawing.Point(11, 77)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(125, 16)
        Me.Label73.TabIndex = 395
        Me.Label73.Text = "发生林政案件次数"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label74.Location = New System.Drawing.Point(11, 44)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(64, 16)
        Me.Label74.TabIndex = 393
        Me.Label74.Text = "变更原因"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label75.Location = New System.Drawing.Point(11, 11)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(48, 16)
        Me.Label75.TabIndex = 392
        Me.Label75.Text = "灾害"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BHGLQK_ZHMJ
        '
        Me.BHGLQK_ZHMJ.EditValue = ""
        Me.BHGLQK_ZHMJ.EnterMoveNextControl = True
        Me.BHGLQK_ZHMJ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BHGLQK_ZHMJ.Location = New System.Drawing.Point(280, 9)
        Me.BHGLQK_ZHMJ.Name = "BHGLQK_ZHMJ"
        Me.BHGLQK_ZHMJ.Properties.Mask.EditMask = "###,###.00"
        Me.BHGLQK_ZHMJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BHGLQK_ZHMJ.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.BHGLQK_ZHMJ.Size = New System.Drawing.Size(91, 23)
        Me.BHGLQK_ZHMJ.TabIndex = 403
        '
        'BHGLQK_BGMJ
        '
        Me.BHGLQK_BGMJ.EditValue = ""
        Me.BHGLQK_BGMJ.EnterMoveNextControl = True
        Me.BHGLQK_BGMJ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BHGLQK_BGMJ.Location = New System.Drawing.Point(280, 42)
        Me.BHGLQK_BGMJ.Name = "BHGLQK_BGMJ"
        Me.BHGLQK_BGMJ.Properties.Mask.EditMask = "###,###.00"
        Me.BHGLQK_BGMJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BHGLQK_BGMJ.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.BHGLQK_BGMJ.Size = New System.Drawing.Size(91, 23)
        Me.BHGLQK_BGMJ.TabIndex = 405
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(214, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 392
        Me.Label2.Text = "变更面积"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BHGLQK_ID
        '
        Me.BHGLQK_ID.Location = New System.Drawing.Point(329, 194)
        Me.BHGLQK_ID.Name = "BHGLQK_ID"
        Me.BHGLQK_ID.TabIndex = 403
        Me.BHGLQK_ID.Visible = False
        '
        'UCInputBHGL
        '
        Me.Controls.Add(Me.BHGLQK_ID)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BHGLQK_BGYY)
        Me.Controls.Add(Me.BHGLQK_ZH)
        Me.Controls.Add(Me.BHGLQK_AJCS)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.BHGLQK_ZHMJ)
        Me.Controls.Add(Me.BHGLQK_BGMJ)
        Me.Controls.Add(Me.Label2)
        Me.Name = "UCInputBHGL"
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.BHGLQK_BGMJ, 0)
        Me.Controls.SetChildIndex(Me.BHGLQK_ZHMJ, 0)
        Me.Controls.SetChildIndex(Me.Label75, 0)
        Me.Controls.SetChildIndex(Me.Label74, 0)
        Me.Controls.SetChildIndex(Me.Label73, 0)
        Me.Controls.SetChildIndex(Me.BHGLQK_AJCS, 0)
        Me.Controls.SetChildIndex(Me.BHGLQK_ZH, 0)
        Me.Controls.SetChildIndex(Me.BHGLQK_BGYY, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.Label17, 0)
        Me.Controls.SetChildIndex(Me.BHGLQK_ID, 0)
        CType(Me.BHGLQK_BGYY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BHGLQK_ZH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BHGLQK_AJCS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BHGLQK_ZHMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BHGLQK_BGMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
