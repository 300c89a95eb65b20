<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClaimEntryForm
    Inherits FormDataEdit

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNCLOSE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNSAVE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NHBCZJ_NF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NHBCZJ_CUN As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NHBCZJ_XIANG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NHBCZJ_DWMC As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NHBCZJ_sfje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents NHBCZJ_bfje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents NHBCZJ_ysje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents NHBCZJ_fhmj As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents NHBCZJ_NHID As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NHBCZJ_NHXM As DevExpress.XtraEditors.ComboBoxEdit
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ClaimEntryForm))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.NHBCZJ_NHID = New System.Windows.Forms.Label
        Me.BTNCLOSE = New DevExpress.XtraEditors.SimpleButton
        Me.BTNSAVE = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label4 = New System.Windows.Forms.Label
        Me.NHBCZJ_NF = New DevExpress.XtraEditors.TextEdit
        Me.NHBCZJ_CUN = New DevExpress.XtraEditors.LookUpEdit
        Me.NHBCZJ_XIANG = New DevExpress.XtraEditors.LookUpEdit
        Me.NHBCZJ_DWMC = New DevExpress.XtraEditors.LookUpEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.NHBCZJ_sfje = New DevExpress.XtraEditors.TextEdit
        Me.Label107 = New System.Windows.Forms.Label
        Me.NHBCZJ_bfje = New DevExpress.XtraEditors.TextEdit
        Me.Label108 = New System.Windows.Forms.Label
        Me.NHBCZJ_ysje = New DevExpress.XtraEditors.TextEdit
        Me.Label109 = New System.Windows.Forms.Label
        Me.NHBCZJ_fhmj = New DevExpress.XtraEditors.TextEdit
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.NHBCZJ_NHXM = New DevExpress.XtraEditors.ComboBoxEdit
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.NHBCZJ_NF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_CUN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_XIANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_DWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_sfje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_bfje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_ysje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_fhmj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_NHXM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.AccessibleDescription = resources.GetString("PanelControl2.AccessibleDescription")
        Me.PanelControl2.AccessibleName = resources.GetString("PanelControl2.AccessibleName")
        Me.PanelControl2.Anchor = CType(resources.GetObject("PanelControl2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.AutoScroll = CType(resources.GetObject("PanelControl2.AutoScroll"), Boolean)
        Me.PanelControl2.AutoScrollMargin = CType(resources.GetObject("PanelControl2.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelControl2.AutoScrollMinSize = CType(resources.GetObject("PanelControl2.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelControl2.BackgroundImage = CType(resources.GetObject("PanelControl2.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl2.Controls.Add(Me.NHBCZJ_NHID)
        Me.PanelControl2.Controls.Add(Me.BTNCLOSE)
        Me.PanelControl2.Controls.Add(Me.BTNSAVE)
        Me.PanelControl2.Dock = CType(resources.GetObject("PanelControl2.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelControl2.Enabled = CType(resources.GetObject("PanelControl2.Enabled"), Boolean)
        Me.PanelControl2.ImeMode = CType(resources.GetObject("PanelControl2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelControl2.Location = CType(resources.GetObject("PanelControl2.Location"), System.Drawing.Point)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.RightToLeft = CType(resources.GetObject("PanelControl2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelControl2.Size = CType(resources.GetObject("PanelControl2.Size"), System.Drawing.Size)
        Me.PanelControl2.TabIndex = CType(resources.GetObject("PanelControl2.TabIndex"), Integer)
        Me.PanelControl2.Text = resources.GetString("PanelControl2.Text")
        Me.PanelControl2.Visible = CType(resources.GetObject("PanelControl2.Visible"), Boolean)
        '
        'NHBCZJ_NHID
        '
        Me.NHBCZJ_NHID.AccessibleDescription = resources.GetString("NHBCZJ_NHID.AccessibleDescription")
        Me.NHBCZJ_NHID.AccessibleName = resources.GetString("NHBCZJ_NHID.AccessibleName")
        Me.NHBCZJ_NHID.Anchor = CType(resources.GetObject("NHBCZJ_NHID.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NHBCZJ_NHID.AutoSize = CType(resources.GetObject("NHBCZJ_NHID.AutoSize"), Boolean)
        Me.NHBCZJ_NHID.Dock = CType(resources.GetObject("NHBCZJ_NHID.Dock"), System.Windows.Forms.DockStyle)
        Me.NHBCZJ_NHID.Enabled = CType(resources.GetObject("NHBCZJ_NHID.Enabled"), Boolean)
        Me.NHBCZJ_NHID.Font = CType(resources.GetObject("NHBCZJ_NHID.Font"), System.Drawing.Font)
        Me.NHBCZJ_NHID.Image = CType(resources.GetObject("NHBCZJ_NHID.Image"), System.Drawing.Image)
        Me.NHBCZJ_NHID.ImageAlign = CType(resources.GetObject("NHBCZJ_NHID.ImageAlign"), System.Drawing.ContentAlignment)
        Me.NHBCZJ_NHID.ImageIndex = CType(resources.GetObject("NHBCZJ_NHID.ImageIndex"), Integer)
        Me.NHBCZJ_NHID.ImeMode = CType(resources.GetObject("NHBCZJ_NHID.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NHBCZJ_NHID.Location = CType(resources.GetObject("NHBCZJ_NHID.Location"), System.Drawing.Point)
        Me.NHBCZJ_NHID.Name = "NHBCZJ_NHID"
        Me.NHBCZJ_NHID.RightToLeft = CType(resources.GetObject("NHBCZJ_NHID.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NHBCZJ_NHID.Size = CType(resources.GetObject("NHBCZJ_NHID.Size"), System.Drawing.Size)
        Me.NHBCZJ_NHID.TabIndex = CType(resources.GetObject("NHBCZJ_NHID.TabIndex"), Integer)
        Me.NHBCZJ_NHID.Text = resources.GetString("NHBCZJ_NHID.Text")
        Me.NHBCZJ_NHID.TextAlign = CType(resources.GetObject("NHBCZJ_NHID.TextAlign"), System.Drawing.ContentAlignment)
        Me.NHBCZJ_NHID.Visible = CType(resources.GetObject("NHBCZJ_NHID.Visible"), Boolean)
        '
        'BTNCLOSE
        '
        Me.BTNCLOSE.AccessibleDescription = resources.GetString("BTNCLOSE.AccessibleDescription")
        Me.BTNCLOSE.AccessibleName = resources.GetString("BTNCLOSE.AccessibleName")
        Me.BTNCLOSE.Anchor = CType(resources.GetObject("BTNCLOSE.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BTNCLOSE.BackgroundImage = CType(resources.GetObject("BTNCLOSE.BackgroundImage"), System.Drawing.Image)
        Me.BTNCLOSE.Dock = CType(resources.GetObject("BTNCLOSE.Dock"), System.Windows.Forms.DockStyle)
        Me.BTNCLOSE.Enabled = CType(resources.GetObject("BTNCLOSE.Enabled"), Boolean)
        Me.BTNCLOSE.ImeMode = CType(resources.GetObject("BTNCLOSE.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BTNCLOSE.Location = CType(resources.GetObject("BTNCLOSE.Location"), System.Drawing.Point)
        Me.BTNCLOSE.Name = "BTNCLOSE"
        Me.BTNCLOSE.RightToLeft = CType(resources.GetObject("BTNCLOSE.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BTNCLOSE.Size = CType(resources.GetObject("BTNCLOSE.Size"), System.Drawing.Size)
        Me.BTNCLOSE.TabIndex = CType(resources.GetObject("BTNCLOSE.TabIndex"), Integer)
        Me.BTNCLOSE.Text = resources.GetString("BTNCLOSE.Text")
        Me.BTNCLOSE.ToolTip = resources.GetString("BTNCLOSE.ToolTip")
        Me.BTNCLOSE.ToolTipIconType = CType(resources.GetObject("BTNCLOSE.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.BTNCLOSE.Visible = CType(resources.GetObject("BTNCLOSE.Visible"), Boolean)
        '
        'BTNSAVE
        '
        Me.BTNSAVE.AccessibleDescription = resources.GetString("BTNSAVE.AccessibleDescription")
        Me.BTNSAVE.AccessibleName = resources.GetString("BTNSAVE.AccessibleName")
        Me.BTNSAVE.Anchor = CType(resources.GetObject("BTNSAVE.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BTNSAVE.BackgroundImage = CType(resources.GetObject("BTNSAVE.BackgroundImage"), System.Drawing.Image)
        Me.BTNSAVE.Dock = CType(resources.GetObject("BTNSAVE.Dock"), System.Windows.Forms.DockStyle)
        Me.BTNSAVE.Enabled = CType(resources.GetObject("BTNSAVE.Enabled"), Boolean)
        Me.BTNSAVE.ImeMode = CType(resources.GetObject("BTNSAVE.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BTNSAVE.Location = CType(resources.GetObject("BTNSAVE.Location"), System.Drawing.Point)
        Me.BTNSAVE.Name = "BTNSAVE"
        Me.BTNSAVE.RightToLeft = CType(resources.GetObject("BTNSAVE.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BTNSAVE.Size = CType(resources.GetObject("BTNSAVE.Size"), System.Drawing.Size)
        Me.BTNSAVE.TabIndex = CType(resources.GetObject("BTNSAVE.TabIndex"), Integer)
        Me.BTNSAVE.Text = resources.GetString("BTNSAVE.Text")
        Me.BTNSAVE.ToolTip = resources.GetString("BTNSAVE.ToolTip")
        Me.BTNSAVE.ToolTipIconType = CType(resources.GetObject("BTNSAVE.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.BTNSAVE.Visible = CType(resources.GetObject("BTNSAVE.Visible"), Boolean)
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleDescription = resources.GetString("PanelControl1.AccessibleDescription")
        Me.PanelControl1.AccessibleName = resources.GetString("PanelControl1.AccessibleName")
        Me.PanelControl1.Anchor = CType(resources.GetObject("PanelControl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.AutoScroll = CType(resources.GetObject("PanelControl1.AutoScroll"), Boolean)
        Me.PanelControl1.AutoScrollMargin = CType(resources.GetObject("PanelControl1.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelControl1.AutoScrollMinSize = CType(resources.GetObject("PanelControl1.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelControl1.BackgroundImage = CType(resources.GetObject("PanelControl1.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.NHBCZJ_NF)
        Me.PanelControl1.Controls.Add(Me.NHBCZJ_CUN)
        Me.PanelControl1.Controls.Add(Me.NHBCZJ_XIANG)
        Me.PanelControl1.Controls.Add(Me.NHBCZJ_DWMC)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label143)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Dock = CType(resources.GetObject("PanelControl1.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelControl1.Enabled = CType(resources.GetObject("PanelControl1.Enabled"), Boolean)
        Me.PanelControl1.ImeMode = CType(resources.GetObject("PanelControl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelControl1.Location = CType(resources.GetObject("PanelControl1.Location"), System.Drawing.Point)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.RightToLeft = CType(resources.GetObject("PanelControl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelControl1.Size = CType(resources.GetObject("PanelControl1.Size"), System.Drawing.Size)
        Me.PanelControl1.TabIndex = CType(resources.GetObject("PanelControl1.TabIndex"), Integer)
        Me.PanelControl1.Text = resources.GetString("PanelControl1.Text")
        Me.PanelControl1.Visible = CType(resources.GetObject("PanelControl1.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'NHBCZJ_NF
        '
        Me.NHBCZJ_NF.AccessibleDescription = resources.GetString("NHBCZJ_NF.AccessibleDescription")
        Me.NHBCZJ_NF.AccessibleName = resources.GetString("NHBCZJ_NF.AccessibleName")
        Me.NHBCZJ_NF.Anchor = CType(resources.GetObject("NHBCZJ_NF.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NHBCZJ_NF.BackgroundImage = CType(resources.GetObject("NHBCZJ_NF.BackgroundImage"), System.Drawing.Image)
        Me.NHBCZJ_NF.Dock = CType(resources.GetObject("NHBCZJ_NF.Dock"), System.Windows.Forms.DockStyle)
        Me.NHBCZJ_NF.EditValue = resources.GetString("NHBCZJ_NF.EditValue")
        Me.NHBCZJ_NF.ImeMode = CType(resources.GetObject("NHBCZJ_NF.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NHBCZJ_NF.Location = CType(resources.GetObject("NHBCZJ_NF.Location"), System.Drawing.Point)
        Me.NHBCZJ_NF.Name = "NHBCZJ_NF"
        Me.NHBCZJ_NF.Properties.Mask.AutoComplete = CType(resources.GetObject("NHBCZJ_NF.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.NHBCZJ_NF.Properties.Mask.BeepOnError = CType(resources.GetObject("NHBCZJ_NF.Properties.Mask.BeepOnError"), Boolean)
        Me.NHBCZJ_NF.Properties.Mask.EditMask = resources.GetString("NHBCZJ_NF.Properties.Mask.EditMask")
        Me.NHBCZJ_NF.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("NHBCZJ_NF.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.NHBCZJ_NF.Properties.Mask.MaskType = CType(resources.GetObject("NHBCZJ_NF.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.NHBCZJ_NF.Properties.Mask.PlaceHolder = CType(resources.GetObject("NHBCZJ_NF.Properties.Mask.PlaceHolder"), Char)
        Me.NHBCZJ_NF.Properties.Mask.SaveLiteral = CType(resources.GetObject("NHBCZJ_NF.Properties.Mask.SaveLiteral"), Boolean)
        Me.NHBCZJ_NF.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("NHBCZJ_NF.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.NHBCZJ_NF.Properties.NullText = resources.GetString("NHBCZJ_NF.Properties.NullText")
        Me.NHBCZJ_NF.RightToLeft = CType(resources.GetObject("NHBCZJ_NF.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NHBCZJ_NF.Size = CType(resources.GetObject("NHBCZJ_NF.Size"), System.Drawing.Size)
        Me.NHBCZJ_NF.TabIndex = CType(resources.GetObject("NHBCZJ_NF.TabIndex"), Integer)
        Me.NHBCZJ_NF.ToolTip = resources.GetString("NHBCZJ_NF.ToolTip")
        Me.NHBCZJ_NF.ToolTipIconType = CType(resources.GetObject("NHBCZJ_NF.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.NHBCZJ_NF.Visible = CType(resources.GetObject("NHBCZJ_NF.Visible"), Boolean)
        '
        'NHBCZJ_CUN
        '
        Me.NHBCZJ_CUN.AccessibleDescription = resources.GetString("NHBCZJ_CUN.AccessibleDescription")
        Me.NHBCZJ_CUN.AccessibleName = resources.GetString("NHBCZJ_CUN.AccessibleName")
        Me.NHBCZJ_CUN.Anchor = CType(resources.GetObject("NHBCZJ_CUN.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NHBCZJ_CUN.BackgroundImage = CType(resources.GetObject("NHBCZJ_CUN.BackgroundImage"), System.Drawing.Image)
        Me.NHBCZJ_CUN.Dock = CType(resources.GetObject("NHBCZJ_CUN.Dock"), System.Windows.Forms.DockStyle)
        Me.NHBCZJ_CUN.EditValue = resources.GetObject("NHBCZJ_CUN.EditValue")
        Me.NHBCZJ_CUN.ImeMode = CType(resources.GetObject("NHBCZJ_CUN.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NHBCZJ_CUN.Location = CType(resources.GetObject("NHBCZJ_CUN.Location"), System.Drawing.Point)
        Me.NHBCZJ_CUN.Name = "NHBCZJ_CUN"
        Me.NHBCZJ_CUN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NHBCZJ_CUN.Properties.Mask.AutoComplete = CType(resources.GetObject("NHBCZJ_CUN.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.NHBCZJ_CUN.Properties.Mask.BeepOnError = CType(resources.GetObject("NHBCZJ_CUN.Properties.Mask.BeepOnError"), Boolean)
        Me.NHBCZJ_CUN.Properties.Mask.EditMask = resources.GetString("NHBCZJ_CUN.Properties.Mask.EditMask")
        Me.NHBCZJ_CUN.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("NHBCZJ_CUN.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.NHBCZJ_CUN.Properties.Mask.MaskType = CType(resources.GetObject("NHBCZJ_CUN.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.NHBCZJ_CUN.Properties.Mask.PlaceHolder = CType(resources.GetObject("NHBCZJ_CUN.Properties.Mask.PlaceHolder"), Char)
        Me.NHBCZJ_CUN.Properties.Mask.SaveLiteral = CType(resources.GetObject("NHBCZJ_CUN.Properties.Mask.SaveLiteral"), Boolean)
        Me.NHBCZJ_CUN.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("NHBCZJ_CUN.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.NHBCZJ_CUN.Properties.NullText = resources.GetString("NHBCZJ_CUN.Properties.NullText")
        Me.NHBCZJ_CUN.RightToLeft = CType(resources.GetObject("NHBCZJ_CUN.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NHBCZJ_CUN.Size = CType(resources.GetObject("NHBCZJ_CUN.Size"), System.Drawing.Size)
        Me.NHBCZJ_CUN.TabIndex = CType(resources.GetObject("NHBCZJ_CUN.TabIndex"), Integer)
        Me.NHBCZJ_CUN.ToolTip = resources.GetString("NHBCZJ_CUN.ToolTip")
        Me.NHBCZJ_CUN.ToolTipIconType = CType(resources.GetObject("NHBCZJ_CUN.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.NHBCZJ_CUN.Visible = CType(resources.GetObject("NHBCZJ_CUN.Visible"), Boolean)
        '
        'NHBCZJ_XIANG
        '
        Me.NHBCZJ_XIANG.AccessibleDescription = resources.GetString("NHBCZJ_XIANG.AccessibleDescription")
        Me.NHBCZJ_XIANG.AccessibleName = resources.GetString("NHBCZJ_XIANG.AccessibleName")
        Me.NHBCZJ_XIANG.Anchor = CType(resources.GetObject("NHBCZJ_XIANG.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NHBCZJ_XIANG.BackgroundImage = CType(resources.GetObject("NHBCZJ_XIANG.BackgroundImage"), System.Drawing.Image)
        Me.NHBCZJ_XIANG.Dock = CType(resources.GetObject("NHBCZJ_XIANG.Dock"), System.Windows.Forms.DockStyle)
        Me.NHBCZJ_XIANG.EditValue = resources.GetObject("NHBCZJ_XIANG.EditValue")
        Me.NHBCZJ_XIANG.ImeMode = CType(resources.GetObject("NHBCZJ_XIANG.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NHBCZJ_XIANG.Location = CType(resources.GetObject("NHBCZJ_XIANG.Location"), System.Drawing.Point)
        Me.NHBCZJ_XIANG.Name = "NHBCZJ_XIANG"
        Me.NHBCZJ_XIANG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NHBCZJ_XIANG.Properties.Mask.AutoComplete = CType(resources.GetObject("NHBCZJ_XIANG.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.NHBCZJ_XIANG.Properties.Mask.BeepOnError = CType(resources.GetObject("NHBCZJ_XIANG.Properties.Mask.BeepOnError"), Boolean)
        Me.NHBCZJ_XIANG.Properties.Mask.EditMask = resources.GetString("NHBCZJ_XIANG.Properties.Mask.EditMask")
        Me.NHBCZJ_XIANG.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("NHBCZJ_XIANG.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.NHBCZJ_XIANG.Properties.Mask.MaskType = CType(resources.GetObject("NHBCZJ_XIANG.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.NHBCZJ_XIANG.Properties.Mask.PlaceHolder = CType(resources.GetObject("NHBCZJ_XIANG.Properties.Mask.PlaceHolder"), Char)
        Me.NHBCZJ_XIANG.Properties.Mask.SaveLiteral = CType(resources.GetObject("NHBCZJ_XIANG.Properties.Mask.SaveLiteral"), Boolean)
        Me.NHBCZJ_XIANG.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("NHBCZJ_XIANG.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.NHBCZJ_XIANG.Properties.NullText = resources.GetString("NHBCZJ_XIANG.Properties.NullText")
        Me.NHBCZJ_XIANG.RightToLeft = CType(resources.GetObject("NHBCZJ_XIANG.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NHBCZJ_XIANG.Size = CType(resources.GetObject("NHBCZJ_XIANG.Size"), System.Drawing.Size)
        Me.NHBCZJ_XIANG.TabIndex = CType(resources.GetObject("NHBCZJ_XIANG.TabIndex"), Integer)
        Me.NHBCZJ_XIANG.ToolTip = resources.GetString("NHBCZJ_XIANG.ToolTip")
        Me.NHBCZJ_XIANG.ToolTipIconType = CType(resources.GetObject("NHBCZJ_XIANG.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.NHBCZJ_XIANG.Visible = CType(resources.GetObject("NHBCZJ_XIANG.Visible"), Boolean)
        '
        'NHBCZJ_DWMC
        '
        Me.NHBCZJ_DWMC.AccessibleDescription = resources.GetString("NHBCZJ_DWMC.AccessibleDescription")
        Me.NHBCZJ_DWMC.AccessibleName = resources.GetString("NHBCZJ_DWMC.AccessibleName")
        Me.NHBCZJ_DWMC.Anchor = CType(resources.GetObject("NHBCZJ_DWMC.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NHBCZJ_DWMC.BackgroundImage = CType(resources.GetObject("NHBCZJ_DWMC.BackgroundImage"), System.Drawing.Image)
        Me.NHBCZJ_DWMC.Dock = CType(resources.GetObject("NHBCZJ_DWMC.Dock"), System.Windows.Forms.DockStyle)
        Me.NHBCZJ_DWMC.EditValue = resources.GetObject("NHBCZJ_DWMC.EditValue")
        Me.NHBCZJ_DWMC.ImeMode = CType(resources.GetObject("NHBCZJ_DWMC.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NHBCZJ_DWMC.Location = CType(resources.GetObject("NHBCZJ_DWMC.Location"), System.Drawing.Point)
        Me.NHBCZJ_DWMC.Name = "NHBCZJ_DWMC"
        Me.NHBCZJ_DWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NHBCZJ_DWMC.Properties.Mask.AutoComplete = CType(resources.GetObject("NHBCZJ_DWMC.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.NHBCZJ_DWMC.Properties.Mask.BeepOnError = CType(resources.GetObject("NHBCZJ_DWMC.Properties.Mask.BeepOnError"), Boolean)
        Me.NHBCZJ_DWMC.Properties.Mask.EditMask = resources.GetString("NHBCZJ_DWMC.Properties.Mask.EditMask")
        Me.NHBCZJ_DWMC.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("NHBCZJ_DWMC.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.NHBCZJ_DWMC.Properties.Mask.MaskType = CType(resources.GetObject("NHBCZJ_DWMC.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.NHBCZJ_DWMC.Properties.Mask.PlaceHolder = CType(resources.GetObject("NHBCZJ_DWMC.Properties.Mask.PlaceHolder"), Char)
        Me.NHBCZJ_DWMC.Properties.Mask.SaveLiteral = CType(resources.GetObject("NHBCZJ_DWMC.Properties.Mask.SaveLiteral"), Boolean)
        Me.NHBCZJ_DWMC.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("NHBCZJ_DWMC.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.NHBCZJ_DWMC.Properties.NullText = resources.GetString("NHBCZJ_DWMC.Properties.NullText")
        Me.NHBCZJ_DWMC.RightToLeft = CType(resources.GetObject("NHBCZJ_DWMC.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NHBCZJ_DWMC.Size = CType(resources.GetObject("NHBCZJ_DWMC.Size"), System.Drawing.Size)
        Me.NHBCZJ_DWMC.TabIndex = CType(resources.GetObject("NHBCZJ_DWMC.TabIndex"), Integer)
        Me.NHBCZJ_DWMC.ToolTip = resources.GetString("NHBCZJ_DWMC.ToolTip")
        Me.NHBCZJ_DWMC.ToolTipIconType = CType(resources.GetObject("NHBCZJ_DWMC.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.NHBCZJ_DWMC.Visible = CType(resources.GetObject("NHBCZJ_DWMC.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'Label143
        '
        Me.Label143.AccessibleDescription = resources.GetString("Label143.AccessibleDescription")
        Me.Label143.AccessibleName = resources.GetString("Label143.AccessibleName")
        Me.Label143.Anchor = CType(resources.GetObject("Label143.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label143.AutoSize = CType(resources.GetObject("Label143.AutoSize"), Boolean)
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Dock = CType(resources.GetObject("Label143.Dock"), System.Windows.Forms.DockStyle)
        Me.Label143.Enabled = CType(resources.GetObject("Label143.Enabled"), Boolean)
        Me.Label143.Font = CType(resources.GetObject("Label143.Font"), System.Drawing.Font)
        Me.Label143.Image = CType(resources.GetObject("Label143.Image"), System.Drawing.Image)
        Me.Label143.ImageAlign = CType(resources.GetObject("Label143.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label143.ImageIndex = CType(resources.GetObject("Label143.ImageIndex"), Integer)
        Me.Label143.ImeMode = CType(resources.GetObject("Label143.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label143.Location = CType(resources.GetObject("Label143.Location"), System.Drawing.Point)
        Me.Label143.Name = "Label143"
        Me.Label143.RightToLeft = CType(resources.GetObject("Label143.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label143.Size = CType(resources.GetObject("Label143.Size"), System.Drawing.Size)
        Me.Label143.TabIndex = CType(resources.GetObject("Label143.TabIndex"), Integer)
        Me.Label143.Text = resources.GetString("Label143.Text")
        Me.Label143.TextAlign = CType(resources.GetObject("Label143.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label143.Visible = CType(resources.GetObject("Label143.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'NHBCZJ_sfje
        '
        Me.NHBCZJ_sfje.AccessibleDescription = resources.GetString("NHBCZJ_sfje.AccessibleDescription")
        Me.NHBCZJ_sfje.AccessibleName = resources.GetString("NHBCZJ_sfje.AccessibleName")
        Me.NHBCZJ_sfje.Anchor = CType(resources.GetObject("NHBCZJ_sfje.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NHBCZJ_sfje.BackgroundImage = CType(resources.GetObject("NHBCZJ_sfje.BackgroundImage"), System.Drawing.Image)
        Me.NHBCZJ_sfje.Dock = CType(resources.GetObject("NHBCZJ_sfje.Dock"), System.Windows.Forms.DockStyle)
        Me.NHBCZJ_sfje.EditValue = resources.GetString("NHBCZJ_sfje.EditValue")
        Me.NHBCZJ_sfje.ImeMode = CType(resources.GetObject("NHBCZJ_sfje.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NHBCZJ_sfje.Location = CType(resources.GetObject("NHBCZJ_sfje.Location"), System.Drawing.Point)
        Me.NHBCZJ_sfje.Name = "NHBCZJ_sfje"
        Me.NHBCZJ_sfje.Properties.Mask.AutoComplete = CType(resources.GetObject("NHBCZJ_sfje.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.NHBCZJ_sfje.Properties.Mask.BeepOnError = CType(resources.GetObject("NHBCZJ_sfje.Properties.Mask.BeepOnError"), Boolean)
        Me.NHBCZJ_sfje.Properties.Mask.EditMask = resources.GetString("NHBCZJ_sfje.Properties.Mask.EditMask")
        Me.NHBCZJ_sfje.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("NHBCZJ_sfje.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.NHBCZJ_sfje.Properties.Mask.MaskType = CType(resources.GetObject("NHBCZJ_sfje.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.NHBCZJ_sfje.Properties.Mask.PlaceHolder = CType(resources.GetObject("NHBCZJ_sfje.Properties.Mask.PlaceHolder"), Char)
        Me.NHBCZJ_sfje.Properties.Mask.SaveLiteral = CType(resources.GetObject("NHBCZJ_sfje.Properties.Mask.SaveLiteral"), Boolean)
        Me.NHBCZJ_sfje.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("NHBCZJ_sfje.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.NHBCZJ_sfje.Properties.NullText = resources.GetString("NHBCZJ_sfje.Properties.NullText")
        Me.NHBCZJ_sfje.RightToLeft = CType(resources.GetObject("NHBCZJ_sfje.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NHBCZJ_sfje.Size = CType(resources.GetObject("NHBCZJ_sfje.Size"), System.Drawing.Size)
        Me.NHBCZJ_sfje.TabIndex = CType(resources.GetObject("NHBCZJ_sfje.TabIndex"), Integer)
        Me.NHBCZJ_sfje.ToolTip = resources.GetString("NHBCZJ_sfje.ToolTip")
        Me.NHBCZJ_sfje.ToolTipIconType = CType(resources.GetObject("NHBCZJ_sfje.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.NHBCZJ_sfje.Visible = CType(resources.GetObject("NHBCZJ_sfje.Visible"), Boolean)
        '
        'Label107
        '
        Me.Label107.AccessibleDescription = resources.GetString("Label107.AccessibleDescription")
        Me.Label107.AccessibleName = resources.GetString("Label107.AccessibleName")
        Me.Label107.Anchor = CType(resources.GetObject("Label107.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label107.AutoSize = CType(resources.GetObject("Label107.AutoSize"), Boolean)
        Me.Label107.Dock = CType(resources.GetObject("Label107.Dock"), System.Windows.Forms.DockStyle)
        Me.Label107.Enabled = CType(resources.GetObject("Label107.Enabled"), Boolean)
        Me.Label107.Font = CType(resources.GetObject("Label107.Font"), System.Drawing.Font)
        Me.Label107.Image = CType(resources.GetObject("Label107.Image"), System.Drawing.Image)
        Me.Label107.ImageAlign = CType(resources.GetObject("Label107.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label107.ImageIndex = CType(resources.GetObject("Label107.ImageIndex"), Integer)
        Me.Label107.ImeMode = CType(resources.GetObject("Label107.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label107.Location = CType(resources.GetObject("Label107.Location"), System.Drawing.Point)
        Me.Label107.Name = "Label107"
        Me.Label107.RightToLeft = CType(resources.GetObject("Label107.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label107.Size = CType(resources.GetObject("Label107.Size"), System.Drawing.Size)
        Me.Label107.TabIndex = CType(resources.GetObject("Label107.TabIndex"), Integer)
        Me.Label107.Text = resources.GetString("Label107.Text")
        Me.Label107.TextAlign = CType(resources.GetObject("Label107.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label107.Visible = CType(resources.GetObject("Label107.Visible"), Boolean)
        '
        'NHBCZJ_bfje
        '
        Me.NHBCZJ_bfje.AccessibleDescription = resources.GetString("NHBCZJ_bfje.AccessibleDescription")
        Me.NHBCZJ_bfje.AccessibleName = resources.GetString("NHBCZJ_bfje.AccessibleName")
        Me.NHBCZJ_bfje.Anchor = CType(resources.GetObject("NHBCZJ_bfje.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NHBCZJ_bfje.BackgroundImage = CType(resources.GetObject("NHBCZJ_bfje.BackgroundImage"), System.Drawing.Image)
        Me.NHBCZJ_bfje.Dock = CType(resources.GetObject("NHBCZJ_bfje.Dock"), System.Windows.Forms.DockStyle)
        Me.NHBCZJ_bfje.EditValue = resources.GetString("NHBCZJ_bfje.EditValue")
        Me.NHBCZJ_bfje.ImeMode = CType(resources.GetObject("NHBCZJ_bfje.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NHBCZJ_bfje.Location = CType(resources.GetObject("NHBCZJ_bfje.Location"), System.Drawing.Point)
        Me.NHBCZJ_bfje.Name = "NHBCZJ_bfje"
        Me.NHBCZJ_bfje.Properties.Mask.AutoComplete = CType(resources.GetObject("NHBCZJ_bfje.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.NHBCZJ_bfje.Properties.Mask.BeepOnError = CType(resources.GetObject("NHBCZJ_bfje.Properties.Mask.BeepOnError"), Boolean)
        Me.NHBCZJ_bfje.Properties.Mask.EditMask = resources.GetString("NHBCZJ_bfje.Properties.Mask.EditMask")
        Me.NHBCZJ_bfje.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("NHBCZJ_bfje.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.NHBCZJ_bfje.Properties.Mask.MaskType = CType(resources.GetObject("NHBCZJ_bfje.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.NHBCZJ_bfje.Properties.Mask.PlaceHolder = CType(resources.GetObject("NHBCZJ_bfje.Properties.Mask.PlaceHolder"), Char)
        Me.NHBCZJ_bfje.Properties.Mask.SaveLiteral = CType(resources.GetObject("NHBCZJ_bfje.Properties.Mask.SaveLiteral"), Boolean)
        Me.NHBCZJ_bfje.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("NHBCZJ_bfje.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.NHBCZJ_bfje.Properties.NullText = resources.GetString("NHBCZJ_bfje.Properties.NullText")
        Me.NHBCZJ_bfje.RightToLeft = CType(resources.GetObject("NHBCZJ_bfje.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NHBCZJ_bfje.Size = CType(resources.GetObject("NHBCZJ_bfje.Size"), System.Drawing.Size)
        Me.NHBCZJ_bfje.TabIndex = CType(resources.GetObject("NHBCZJ_bfje.TabIndex"), Integer)
        Me.NHBCZJ_bfje.ToolTip = resources.GetString("NHBCZJ_bfje.ToolTip")
        Me.NHBCZJ_bfje.ToolTipIconType = CType(resources.GetObject("NHBCZJ_bfje.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.NHBCZJ_bfje.Visible = CType(resources.GetObject("NHBCZJ_bfje.Visible"), Boolean)
        '
        'Label108
        '
        Me.Label108.AccessibleDescription = resources.GetString("Label108.AccessibleDescription")
        Me.Label108.AccessibleName = resources.GetString("Label108.AccessibleName")
        Me.Label108.Anchor = CType(resources.GetObject("Label108.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label108.AutoSize = CType(resources.GetObject("Label108.AutoSize"), Boolean)
        Me.Label108.Dock = CType(resources.GetObject("Label108.Dock"), System.Windows.Forms.DockStyle)
        Me.Label108.Enabled = CType(resources.GetObject("Label108.Enabled"), Boolean)
        Me.Label108.Font = CType(resources.GetObject("Label108.Font"), System.Drawing.Font)
        Me.Label108.Image = CType(resources.GetObject("Label108.Image"), System.Drawing.Image)
        Me.Label108.ImageAlign = CType(resources.GetObject("Label108.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label108.ImageIndex = CType(resources.GetObject("Label108.ImageIndex"), Integer)
        Me.Label108.ImeMode = CType(resources.GetObject("Label108.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label108.Location = CType(resources.GetObject("Label108.Location"), System.Drawing.Point)
        Me.Label108.Name = "Label108"
        Me.Label108.RightToLeft = CType(resources.GetObject("Label108.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label108.Size = CType(resources.GetObject("Label108.Size"), System.Drawing.Size)
        Me.Label108.TabIndex = CType(resources.GetObject("Label108.TabIndex"), Integer)
        Me.Label108.Text = resources.GetString("Label108.Text")
        Me.Label108.TextAlign = CType(resources.GetObject("Label108.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label108.Visible = CType(resources.GetObject("Label108.Visible"), Boolean)
        '
        'NHBCZJ_ysje
        '
        Me.NHBCZJ_ysje.AccessibleDescription = resources.GetString("NHBCZJ_ysje.AccessibleDescription")
        Me.NHBCZJ_ysje.AccessibleName = resources.GetString("NHBCZJ_ysje.AccessibleName")
        Me.NHBCZJ_ysje.Anchor = CType(resources.GetObject("NHBCZJ_ysje.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NHBCZJ_ysje.BackgroundImage = CType(resources.GetObject("NHBCZJ_ysje.BackgroundImage"), System.Drawing.Image)
        Me.NHBCZJ_ysje.Dock = CType(resources.GetObject("NHBCZJ_ysje.Dock"), System.Windows.Forms.DockStyle)
        Me.NHBCZJ_ysje.EditValue = resources.GetString("NHBCZJ_ysje.EditValue")
        Me.NHBCZJ_ysje.ImeMode = CType(resources.GetObject("NHBCZJ_ysje.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NHBCZJ_ysje.Location = CType(resources.GetObject("NHBCZJ_ysje.Location"), System.Drawing.Point)
        Me.NHBCZJ_ysje.Name = "NHBCZJ_ysje"
        Me.NHBCZJ_ysje.Properties.Mask.AutoComplete = CType(resources.GetObject("NHBCZJ_ysje.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.NHBCZJ_ysje.Properties.Mask.BeepOnError = CType(resources.GetObject("NHBCZJ_ysje.Properties.Mask.BeepOnError"), Boolean)
        Me.NHBCZJ_ysje.Properties.Mask.EditMask = resources.GetString("NHBCZJ_ysje.Properties.Mask.EditMask")
        Me.NHBCZJ_ysje.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("NHBCZJ_ysje.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.NHBCZJ_ysje.Properties.Mask.MaskType = CType(resources.GetObject("NHBCZJ_ysje.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.NHBCZJ_ysje.Properties.Mask.PlaceHolder = CType(resources.GetObject("NHBCZJ_ysje.Properties.Mask.PlaceHolder"), Char)
        Me.NHBCZJ_ysje.Properties.Mask.SaveLiteral = CType(resources.GetObject("NHBCZJ_ysje.Properties.Mask.SaveLiteral"), Boolean)
        Me.NHBCZJ_ysje.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("NHBCZJ_ysje.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.NHBCZJ_ysje.Properties.NullText = resources.GetString("NHBCZJ_ysje.Properties.NullText")
        Me.NHBCZJ_ysje.RightToLeft = CType(resources.GetObject("NHBCZJ_ysje.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NHBCZJ_ysje.Size = CType(resources.GetObject("NHBCZJ_ysje.Size"), System.Drawing.Size)
        Me.NHBCZJ_ysje.TabIndex = CType(resources.GetObject("NHBCZJ_ysje.TabIndex"), Integer)
        Me.NHBCZJ_ysje.ToolTip = resources.GetString("NHBCZJ_ysje.ToolTip")
        Me.NHBCZJ_ysje.ToolTipIconType = CType(resources.GetObject("NHBCZJ_ysje.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.NHBCZJ_ysje.Visible = CType(resources.GetObject("NHBCZJ_ysje.Visible"), Boolean)
        '
        'Label109
        '
        Me.Label109.AccessibleDescription = resources.GetString("Label109.AccessibleDescription")
        Me.Label109.AccessibleName = resources.GetString("Label109.AccessibleName")
        Me.Label109.Anchor = CType(resources.GetObject("Label109.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label109.AutoSize = CType(resources.GetObject("Label109.AutoSize"), Boolean)
        Me.Label109.Dock = CType(resources.GetObject("Label109.Dock"), System.Windows.Forms.DockStyle)
        Me.Label109.Enabled = CType(resources.GetObject("Label109.Enabled"), Boolean)
        Me.Label109.Font = CType(resources.GetObject("Label109.Font"), System.Drawing.Font)
        Me.Label109.Image = CType(resources.GetObject("Label109.Image"), System.Drawing.Image)
        Me.Label109.ImageAlign = CType(resources.GetObject("Label109.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label109.ImageIndex = CType(resources.GetObject("Label109.ImageIndex"), Integer)
        Me.Label109.ImeMode = CType(resources.GetObject("Label109.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label109.Location = CType(resources.GetObject("Label109.Location"), System.Drawing.Point)
        Me.Label109.Name = "Label109"
        Me.Label109.RightToLeft = CType(resources.GetObject("Label109.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label109.Size = CType(resources.GetObject("Label109.Size"), System.Drawing.Size)
        Me.Label109.TabIndex = CType(resources.GetObject("Label109.TabIndex"), Integer)
        Me.Label109.Text = resources.GetString("Label109.Text")
        Me.Label109.TextAlign = CType(resources.GetObject("Label109.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label109.Visible = CType(resources.GetObject("Label109.Visible"), Boolean)
        '
        'NHBCZJ_fhmj
        '
        Me.NHBCZJ_fhmj.AccessibleDescription = resources.GetString("NHBCZJ_fhmj.AccessibleDescription")
        Me.NHBCZJ_fhmj.AccessibleName = resources.GetString("NHBCZJ_fhmj.AccessibleName")
        Me.NHBCZJ_fhmj.Anchor = CType(resources.GetObject("NHBCZJ_fhmj.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NHBCZJ_fhmj.BackgroundImage = CType(resources.GetObject("NHBCZJ_fhmj.BackgroundImage"), System.Drawing.Image)
        Me.NHBCZJ_fhmj.Dock = CType(resources.GetObject("NHBCZJ_fhmj.Dock"), System.Windows.Forms.DockStyle)
        Me.NHBCZJ_fhmj.EditValue = resources.GetString("NHBCZJ_fhmj.EditValue")
        Me.NHBCZJ_fhmj.ImeMode = CType(resources.GetObject("NHBCZJ_fhmj.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NHBCZJ_fhmj.Location = CType(resources.GetObject("NHBCZJ_fhmj.Location"), System.Drawing.Point)
        Me.NHBCZJ_fhmj.Name = "NHBCZJ_fhmj"
        Me.NHBCZJ_fhmj.Properties.Mask.AutoComplete = CType(resources.GetObject("NHBCZJ_fhmj.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.NHBCZJ_fhmj.Properties.Mask.BeepOnError = CType(resources.GetObject("NHBCZJ_fhmj.Properties.Mask.BeepOnError"), Boolean)
        Me.NHBCZJ_fhmj.Properties.Mask.EditMask = resources.GetString("NHBCZJ_fhmj.Properties.Mask.EditMask")
        Me.NHBCZJ_fhmj.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("NHBCZJ_fhmj.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.NHBCZJ_fhmj.Properties.Mask.MaskType = CType(resources.GetObject("NHBCZJ_fhmj.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.NHBCZJ_fhmj.Properties.Mask.PlaceHolder = CType(resources.GetObject("NHBCZJ_fhmj.Properties.Mask.PlaceHolder"), Char)
        Me.NHBCZJ_fhmj.Properties.Mask.SaveLiteral = CType(resources.GetObject("NHBCZJ_fhmj.Properties.Mask.SaveLiteral"), Boolean)
        Me.NHBCZJ_fhmj.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("NHBCZJ_fhmj.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.NHBCZJ_fhmj.Properties.NullText = resources.GetString("NHBCZJ_fhmj.Properties.NullText")
        Me.NHBCZJ_fhmj.RightToLeft = CType(resources.GetObject("NHBCZJ_fhmj.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NHBCZJ_fhmj.Size = CType(resources.GetObject("NHBCZJ_fhmj.Size"), System.Drawing.Size)
        Me.NHBCZJ_fhmj.TabIndex = CType(resources.GetObject("NHBCZJ_fhmj.TabIndex"), Integer)
        Me.NHBCZJ_fhmj.ToolTip = resources.GetString("NHBCZJ_fhmj.ToolTip")
        Me.NHBCZJ_fhmj.ToolTipIconType = CType(resources.GetObject("NHBCZJ_fhmj.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.NHBCZJ_fhmj.Visible = CType(resources.GetObject("NHBCZJ_fhmj.Visible"), Boolean)
        '
        'Label110
        '
        Me.Label110.AccessibleDescription = resources.GetString("Label110.AccessibleDescription")
        Me.Label110.AccessibleName = resources.GetString("Label110.AccessibleName")
        Me.Label110.Anchor = CType(resources.GetObject("Label110.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label110.AutoSize = CType(resources.GetObject("Label110.AutoSize"), Boolean)
        Me.Label110.Dock = CType(resources.GetObject("Label110.Dock"), System.Windows.Forms.DockStyle)
        Me.Label110.Enabled = CType(resources.GetObject("Label110.Enabled"), Boolean)
        Me.Label110.Font = CType(resources.GetObject("Label110.Font"), System.Drawing.Font)
        Me.Label110.Image = CType(resources.GetObject("Label110.Image"), System.Drawing.Image)
        Me.Label110.ImageAlign = CType(resources.GetObject("Label110.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label110.ImageIndex = CType(resources.GetObject("Label110.ImageIndex"), Integer)
        Me.Label110.ImeMode = CType(resources.GetObject("Label110.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label110.Location = CType(resources.GetObject("Label110.Location"), System.Drawing.Point)
        Me.Label110.Name = "Label110"
        Me.Label110.RightToLeft = CType(resources.GetObject("Label110.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label110.Size = CType(resources.GetObject("Label110.Size"), System.Drawing.Size)
        Me.Label110.TabIndex = CType(resources.GetObject("Label110.TabIndex"), Integer)
        Me.Label110.Text = resources.GetString("Label110.Text")
        Me.Label110.TextAlign = CType(resources.GetObject("Label110.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label110.Visible = CType(resources.GetObject("Label110.Visible"), Boolean)
        '
        'Label113
        '
        Me.Label113.AccessibleDescription = resources.GetString("Label113.AccessibleDescription")
        Me.Label113.AccessibleName = resources.GetString("Label113.AccessibleName")
        Me.Label113.Anchor = CType(resources.GetObject("Label113.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label113.AutoSize = CType(resources.GetObject("Label113.AutoSize"), Boolean)
        Me.Label113.Dock = CType(resources.GetObject("Label113.Dock"), System.Windows.Forms.DockStyle)
        Me.Label113.Enabled = CType(resources.GetObject("Label113.Enabled"), Boolean)
        Me.Label113.Font = CType(resources.GetObject("Label113.Font"), System.Drawing.Font)
        Me.Label113.Image = CType(resources.GetObject("Label113.Image"), System.Drawing.Image)
        Me.Label113.ImageAlign = CType(resources.GetObject("Label113.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label113.ImageIndex = CType(resources.GetObject("Label113.ImageIndex"), Integer)
        Me.Label113.ImeMode = CType(resources.GetObject("Label113.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label113.Location = CType(resources.GetObject("Label113.Location"), System.Drawing.Point)
        Me.Label113.Name = "Label113"
        Me.Label113.RightToLeft = CType(resources.GetObject("Label113.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label113.Size = CType(resources.GetObject("Label113.Size"), System.Drawing.Size)
        Me.Label113.TabIndex = CType(resources.GetObject("Label113.TabIndex"), Integer)
        Me.Label113.Text = resources.GetString("Label113.Text")
        Me.Label113.TextAlign = CType(resources.GetObject("Label113.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label113.Visible = CType(resources.GetObject("Label113.Visible"), Boolean)
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
        Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
        Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
        Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
        Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'NHBCZJ_NHXM
        '
        Me.NHBCZJ_NHXM.AccessibleDescription = resources.GetString("NHBCZJ_NHXM.AccessibleDescription")
        Me.NHBCZJ_NHXM.AccessibleName = resources.GetString("NHBCZJ_NHXM.AccessibleName")
        Me.NHBCZJ_NHXM.Anchor = CType(resources.GetObject("NHBCZJ_NHXM.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.NHBCZJ_NHXM.BackgroundImage = CType(resources.GetObject("NHBCZJ_NHXM.BackgroundImage"), System.Drawing.Image)
        Me.NHBCZJ_NHXM.Dock = CType(resources.GetObject("NHBCZJ_NHXM.Dock"), System.Windows.Forms.DockStyle)
        Me.NHBCZJ_NHXM.EditValue = resources.GetString("NHBCZJ_NHXM.EditValue")
        Me.NHBCZJ_NHXM.ImeMode = CType(resources.GetObject("NHBCZJ_NHXM.ImeMode"), System.Windows.Forms.ImeMode)
        Me.NHBCZJ_NHXM.Location = CType(resources.GetObject("NHBCZJ_NHXM.Location"), System.Drawing.Point)
        Me.NHBCZJ_NHXM.Name = "NHBCZJ_NHXM"
        Me.NHBCZJ_NHXM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NHBCZJ_NHXM.Properties.Mask.AutoComplete = CType(resources.GetObject("NHBCZJ_NHXM.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.NHBCZJ_NHXM.Properties.Mask.BeepOnError = CType(resources.GetObject("NHBCZJ_NHXM.Properties.Mask.BeepOnError"), Boolean)
        Me.NHBCZJ_NHXM.Properties.Mask.EditMask = resources.GetString("NHBCZJ_NHXM.Properties.Mask.EditMask")
        Me.NHBCZJ_NHXM.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("NHBCZJ_NHXM.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.NHBCZJ_NHXM.Properties.Mask.MaskType = CType(resources.GetObject("NHBCZJ_NHXM.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.NHBCZJ_NHXM.Properties.Mask.PlaceHolder = CType(resources.GetObject("NHBCZJ_NHXM.Properties.Mask.PlaceHolder"), Char)
        Me.NHBCZJ_NHXM.Properties.Mask.SaveLiteral = CType(resources.GetObject("NHBCZJ_NHXM.Properties.Mask.SaveLiteral"), Boolean)
        Me.NHBCZJ_NHXM.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("NHBCZJ_NHXM.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.NHBCZJ_NHXM.Properties.NullText = resources.GetString("NHBCZJ_NHXM.Properties.NullText")
        Me.NHBCZJ_NHXM.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.NHBCZJ_NHXM.RightToLeft = CType(resources.GetObject("NHBCZJ_NHXM.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.NHBCZJ_NHXM.Size = CType(resources.GetObject("NHBCZJ_NHXM.Size"), System.Drawing.Size)
        Me.NHBCZJ_NHXM.TabIndex = CType(resources.GetObject("NHBCZJ_NHXM.TabIndex"), Integer)
        Me.NHBCZJ_NHXM.ToolTip = resources.GetString("NHBCZJ_NHXM.ToolTip")
        Me.NHBCZJ_NHXM.ToolTipIconType = CType(resources.GetObject("NHBCZJ_NHXM.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.NHBCZJ_NHXM.Visible = CType(resources.GetObject("NHBCZJ_NHXM.Visible"), Boolean)
        '
        'ClaimEntryForm
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.NHBCZJ_NHXM)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NHBCZJ_sfje)
        Me.Controls.Add(Me.Label107)
        Me.Controls.Add(Me.NHBCZJ_bfje)
        Me.Controls.Add(Me.Label108)
        Me.Controls.Add(Me.NHBCZJ_ysje)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.NHBCZJ_fhmj)
        Me.Controls.Add(Me.Label110)
        Me.Controls.Add(Me.Label113)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "ClaimEntryForm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.NHBCZJ_NF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_CUN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_XIANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_DWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_sfje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_bfje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_ysje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_fhmj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_NHXM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
