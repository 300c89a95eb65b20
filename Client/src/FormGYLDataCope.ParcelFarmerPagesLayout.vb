Partial Public Class FormGYLDataCope
    Inherits FormDataEdit

#Region " Windows 窗体设计器生成的代码 "

    '该调用是 Windows 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'TextEdit9
        '
        TextEdit9.Location = New System.Drawing.Point(521, 320)
        TextEdit9.Name = "TextEdit9"
        TextEdit9.Size = New System.Drawing.Size(135, 21)
        TextEdit9.TabIndex = 134
        '
        'TextEdit10
        '
        TextEdit10.EditValue = ""
        TextEdit10.Location = New System.Drawing.Point(304, 320)
        TextEdit10.Name = "TextEdit10"
        TextEdit10.Size = New System.Drawing.Size(135, 21)
        TextEdit10.TabIndex = 133
        '
        'Label76
        '
        Label76.Location = New System.Drawing.Point(240, 322)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(64, 16)
        Label76.TabIndex = 156
        Label76.Text = "平均胸径"
        Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit2
        '
        ComboBoxEdit2.EditValue = ""
        ComboBoxEdit2.Location = New System.Drawing.Point(304, 290)
        ComboBoxEdit2.Name = "ComboBoxEdit2"
        ComboBoxEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit2.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit2.TabIndex = 127
        '
        'ComboBoxEdit3
        '
        ComboBoxEdit3.EditValue = ""
        ComboBoxEdit3.Location = New System.Drawing.Point(521, 258)
        ComboBoxEdit3.Name = "ComboBoxEdit3"
        ComboBoxEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit3.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit3.TabIndex = 125
        '
        'Label77
        '
        Label77.Location = New System.Drawing.Point(457, 295)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(46, 16)
        Label77.TabIndex = 154
        Label77.Text = "龄组"
        Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Label78.Location = New System.Drawing.Point(240, 294)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(64, 16)
        Label78.TabIndex = 153
        Label78.Text = "林层结构"
        Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit4
        '
        ComboBoxEdit4.EditValue = ""
        ComboBoxEdit4.Location = New System.Drawing.Point(90, 289)
        ComboBoxEdit4.Name = "ComboBoxEdit4"
        ComboBoxEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit4.Properties.Items.AddRange(New Object() {"", "杉类", "松类", "阔叶类", "针阔混交类", "经济林树种", "竹类", "灌木林树种"})
        ComboBoxEdit4.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit4.TabIndex = 126
        '
        'Label79
        '
        Label79.Location = New System.Drawing.Point(21, 294)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(64, 16)
        Label79.TabIndex = 152
        Label79.Text = "优势树种"
        Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Label80.Location = New System.Drawing.Point(457, 263)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(64, 16)
        Label80.TabIndex = 151
        Label80.Text = "树种结构"
        Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Label81.Location = New System.Drawing.Point(21, 263)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(64, 16)
        Label81.TabIndex = 150
        Label81.Text = "二级林种"
        Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit5
        '
        ComboBoxEdit5.EditValue = ""
        ComboBoxEdit5.Location = New System.Drawing.Point(304, 258)
        ComboBoxEdit5.Name = "ComboBoxEdit5"
        ComboBoxEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit5.Properties.Items.AddRange(New Object() {"", "人工林(含飞播)", "天然林"})
        ComboBoxEdit5.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit5.TabIndex = 123
        '
        'Label82
        '
        Label82.Location = New System.Drawing.Point(240, 263)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(51, 16)
        Label82.TabIndex = 149
        Label82.Text = "起源"
        Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit11
        '
        TextEdit11.EditValue = ""
        TextEdit11.Location = New System.Drawing.Point(521, 229)
        TextEdit11.Name = "TextEdit11"
        TextEdit11.Size = New System.Drawing.Size(135, 21)
        TextEdit11.TabIndex = 121
        '
        'Label83
        '
        Label83.Location = New System.Drawing.Point(457, 230)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(48, 16)
        Label83.TabIndex = 148
        Label83.Text = "郁闭度"
        Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit12
        '
        TextEdit12.EditValue = ""
        TextEdit12.Location = New System.Drawing.Point(304, 230)
        TextEdit12.Name = "TextEdit12"
        TextEdit12.Size = New System.Drawing.Size(135, 21)
        TextEdit12.TabIndex = 120
        '
        'Label84
        '
        Label84.Location = New System.Drawing.Point(240, 230)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(64, 16)
        Label84.TabIndex = 147
        Label84.Text = "植被盖度"
        Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit6
        '
        ComboBoxEdit6.EditValue = ""
        ComboBoxEdit6.Location = New System.Drawing.Point(521, 200)
        ComboBoxEdit6.Name = "ComboBoxEdit6"
        ComboBoxEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit6.Properties.Items.AddRange(New Object() {"", "脊", "上", "中", "下", "谷地", "全坡", "平地"})
        ComboBoxEdit6.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit6.TabIndex = 118
        '
        'Label85
        '
        Label85.Location = New System.Drawing.Point(457, 200)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(48, 16)
        Label85.TabIndex = 146
        Label85.Text = "坡位"
        Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit7
        '
        ComboBoxEdit7.EditValue = ""
        ComboBoxEdit7.Location = New System.Drawing.Point(304, 200)
        ComboBoxEdit7.Name = "ComboBoxEdit7"
        ComboBoxEdit7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit7.Properties.Items.AddRange(New Object() {"", "东", "东南", "南", "西南", "西", "西北", "北", "东北"})
        ComboBoxEdit7.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit7.TabIndex = 117
        '
        'Label86
        '
        Label86.Location = New System.Drawing.Point(240, 200)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(48, 16)
        Label86.TabIndex = 145
        Label86.Text = "坡向"
        Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit13
        '
        TextEdit13.EditValue = ""
        TextEdit13.Location = New System.Drawing.Point(90, 230)
        TextEdit13.Name = "TextEdit13"
        TextEdit13.Size = New System.Drawing.Size(135, 21)
        TextEdit13.TabIndex = 119
        '
        'ComboBoxEdit8
        '
        ComboBoxEdit8.EditValue = ""
        ComboBoxEdit8.Location = New System.Drawing.Point(304, 138)
        ComboBoxEdit8.Name = "ComboBoxEdit8"
        ComboBoxEdit8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit8.Properties.Items.AddRange(New Object() {"", "统一管护", "分户管护", "未落实管护"})
        ComboBoxEdit8.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit8.TabIndex = 113
        '
        'Label87
        '
        Label87.Location = New System.Drawing.Point(240, 142)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(64, 16)
        Label87.TabIndex = 144
        Label87.Text = "管护形式"
        Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit14
        '
        TextEdit14.EditValue = ""
        TextEdit14.Location = New System.Drawing.Point(304, 80)
        TextEdit14.Name = "TextEdit14"
        TextEdit14.Size = New System.Drawing.Size(135, 21)
        TextEdit14.TabIndex = 104
        '
        'Label88
        '
        Label88.Location = New System.Drawing.Point(240, 82)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(64, 16)
        Label88.TabIndex = 142
        Label88.Text = "林权证号"
        Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit9
        '
        ComboBoxEdit9.EditValue = ""
        ComboBoxEdit9.Location = New System.Drawing.Point(521, 108)
        ComboBoxEdit9.Name = "ComboBoxEdit9"
        ComboBoxEdit9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit9.Properties.Items.AddRange(New Object() {"", "国有", "集体", "个人", "其他"})
        ComboBoxEdit9.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit9.TabIndex = 111
        '
        'Label89
        '
        Label89.Location = New System.Drawing.Point(457, 112)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(64, 16)
        Label89.TabIndex = 141
        Label89.Text = "林木权属"
        Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit15
        '
        TextEdit15.EditValue = ""
        TextEdit15.Location = New System.Drawing.Point(304, 50)
        TextEdit15.Name = "TextEdit15"
        TextEdit15.Size = New System.Drawing.Size(135, 21)
        TextEdit15.TabIndex = 99
        '
        'Label90
        '
        Label90.Location = New System.Drawing.Point(240, 52)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(64, 16)
        Label90.TabIndex = 138
        Label90.Text = "界定书号"
        Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Label91.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Label91.Location = New System.Drawing.Point(240, 349)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(72, 16)
        Label91.TabIndex = 136
        Label91.Text = "竹林株数"
        Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit10
        '
        ComboBoxEdit10.EditValue = ""
        ComboBoxEdit10.Location = New System.Drawing.Point(90, 138)
        ComboBoxEdit10.Name = "ComboBoxEdit10"
        ComboBoxEdit10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit10.Properties.Items.AddRange(New Object() {"", "国有林场", "乡村林场", "村组经营", "承包经营", "联户经营", "分户经营"})
        ComboBoxEdit10.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit10.TabIndex = 112
        '
        'Label92
        '
        Label92.Location = New System.Drawing.Point(21, 142)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(64, 16)
        Label92.TabIndex = 132
        Label92.Text = "经营形式"
        Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit16
        '
        TextEdit16.EditValue = ""
        TextEdit16.Location = New System.Drawing.Point(90, 349)
        TextEdit16.Name = "TextEdit16"
        TextEdit16.Size = New System.Drawing.Size(135, 21)
        TextEdit16.TabIndex = 135
        '
        'Label93
        '
        Label93.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Label93.Location = New System.Drawing.Point(21, 349)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(64, 16)
        Label93.TabIndex = 131
        Label93.Text = "每亩蓄积"
        Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Label94.Location = New System.Drawing.Point(457, 52)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(72, 16)
        Label94.TabIndex = 128
        Label94.Text = "小班类型"
        Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit17
        '
        TextEdit17.EditValue = ""
        TextEdit17.Location = New System.Drawing.Point(90, 80)
        TextEdit17.Name = "TextEdit17"
        TextEdit17.Size = New System.Drawing.Size(134, 21)
        TextEdit17.TabIndex = 102
        '
        'Label95
        '
        Label95.Location = New System.Drawing.Point(21, 82)
        Label95.Name = "Label95"
        Label95.Size = New System.Drawing.Size(62, 16)
        Label95.TabIndex = 124
        Label95.Text = "小班面积"
        Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Label96.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Label96.Location = New System.Drawing.Point(457, 322)
        Label96.Name = "Label96"
        Label96.Size = New System.Drawing.Size(72, 16)
        Label96.TabIndex = 116
        Label96.Text = "每亩株数"
        Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit11
        '
        ComboBoxEdit11.EditValue = ""
        ComboBoxEdit11.Location = New System.Drawing.Point(521, 138)
        ComboBoxEdit11.Name = "ComboBoxEdit11"
        ComboBoxEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit11.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit11.TabIndex = 114
        '
        'ComboBoxEdit12
        '
        ComboBoxEdit12.EditValue = ""
        ComboBoxEdit12.Location = New System.Drawing.Point(90, 198)
        ComboBoxEdit12.Name = "ComboBoxEdit12"
        ComboBoxEdit12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit12.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit12.TabIndex = 115
        '
        'ComboBoxEdit13
        '
        ComboBoxEdit13.EditValue = ""
        ComboBoxEdit13.Location = New System.Drawing.Point(304, 108)
        ComboBoxEdit13.Name = "ComboBoxEdit13"
        ComboBoxEdit13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit13.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit13.TabIndex = 110
        '
        'ComboBoxEdit14
        '
        ComboBoxEdit14.EditValue = ""
        ComboBoxEdit14.Location = New System.Drawing.Point(90, 108)
        ComboBoxEdit14.Name = "ComboBoxEdit14"
        ComboBoxEdit14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit14.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit14.TabIndex = 108
        '
        'ComboBoxEdit15
        '
        ComboBoxEdit15.EditValue = ""
        ComboBoxEdit15.Location = New System.Drawing.Point(521, 78)
        ComboBoxEdit15.Name = "ComboBoxEdit15"
        ComboBoxEdit15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit15.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit15.TabIndex = 106
        '
        'Label97
        '
        Label97.Location = New System.Drawing.Point(457, 142)
        Label97.Name = "Label97"
        Label97.Size = New System.Drawing.Size(64, 16)
        Label97.TabIndex = 109
        Label97.Text = "生态区位"
        Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Label98.Location = New System.Drawing.Point(21, 201)
        Label98.Name = "Label98"
        Label98.Size = New System.Drawing.Size(64, 16)
        Label98.TabIndex = 107
        Label98.Text = "所属分区"
        Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Label99.Location = New System.Drawing.Point(21, 231)
        Label99.Name = "Label99"
        Label99.Size = New System.Drawing.Size(48, 16)
        Label99.TabIndex = 105
        Label99.Text = "坡度"
        Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Label100.Location = New System.Drawing.Point(240, 112)
        Label100.Name = "Label100"
        Label100.Size = New System.Drawing.Size(64, 16)
        Label100.TabIndex = 103
        Label100.Text = "林地权属"
        Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Label101.Location = New System.Drawing.Point(21, 112)
        Label101.Name = "Label101"
        Label101.Size = New System.Drawing.Size(56, 16)
        Label101.TabIndex = 100
        Label101.Text = "地类"
        Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Label102.Location = New System.Drawing.Point(457, 82)
        Label102.Name = "Label102"
        Label102.Size = New System.Drawing.Size(48, 16)
        Label102.TabIndex = 98
        Label102.Text = "林种"
        Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit18
        '
        TextEdit18.EditValue = ""
        TextEdit18.Location = New System.Drawing.Point(90, 50)
        TextEdit18.Name = "TextEdit18"
        TextEdit18.Size = New System.Drawing.Size(134, 21)
        TextEdit18.TabIndex = 97
        '
        'TextEdit19
        '
        TextEdit19.EditValue = ""
        TextEdit19.Location = New System.Drawing.Point(521, 20)
        TextEdit19.Name = "TextEdit19"
        TextEdit19.Size = New System.Drawing.Size(135, 21)
        TextEdit19.TabIndex = 96
        '
        'TextEdit20
        '
        TextEdit20.EditValue = ""
        TextEdit20.Location = New System.Drawing.Point(304, 20)
        TextEdit20.Name = "TextEdit20"
        TextEdit20.Size = New System.Drawing.Size(134, 21)
        TextEdit20.TabIndex = 95
        '
        'Label103
        '
        Label103.Location = New System.Drawing.Point(21, 52)
        Label103.Name = "Label103"
        Label103.Size = New System.Drawing.Size(47, 16)
        Label103.TabIndex = 94
        Label103.Text = "小班号"
        Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Label104.Location = New System.Drawing.Point(457, 22)
        Label104.Name = "Label104"
        Label104.Size = New System.Drawing.Size(48, 16)
        Label104.TabIndex = 93
        Label104.Text = "小地名"
        Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Label105.Location = New System.Drawing.Point(240, 22)
        Label105.Name = "Label105"
        Label105.Size = New System.Drawing.Size(48, 16)
        Label105.TabIndex = 92
        Label105.Text = "村民组"
        Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit21
        '
        TextEdit21.EditValue = ""
        TextEdit21.Location = New System.Drawing.Point(89, 320)
        TextEdit21.Name = "TextEdit21"
        TextEdit21.Size = New System.Drawing.Size(135, 21)
        TextEdit21.TabIndex = 130
        '
        'ComboBoxEdit16
        '
        ComboBoxEdit16.EditValue = ""
        ComboBoxEdit16.Location = New System.Drawing.Point(521, 290)
        ComboBoxEdit16.Name = "ComboBoxEdit16"
        ComboBoxEdit16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit16.Properties.Items.AddRange(New Object() {"", "幼龄林", "中龄林", "近成过熟林"})
        ComboBoxEdit16.Size = New System.Drawing.Size(135, 21)
        ComboBoxEdit16.TabIndex = 129
        '
        'Label106
        '
        Label106.Location = New System.Drawing.Point(21, 322)
        Label106.Name = "Label106"
        Label106.Size = New System.Drawing.Size(64, 16)
        Label106.TabIndex = 155
        Label106.Text = "平均树高"
        Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XtraTabPage2
        '
        XtraTabPage2.Controls.Add(Me.btnlist_nh)
        XtraTabPage2.Controls.Add(Me.btnsave_nh)
        XtraTabPage2.Controls.Add(Me.TextEdit29)
        XtraTabPage2.Controls.Add(Me.Label114)
        XtraTabPage2.Controls.Add(Me.TextEdit30)
        XtraTabPage2.Controls.Add(Me.Label115)
        XtraTabPage2.Controls.Add(Me.TextEdit22)
        XtraTabPage2.Controls.Add(Me.Label107)
        XtraTabPage2.Controls.Add(Me.TextEdit23)
        XtraTabPage2.Controls.Add(Me.Label108)
        XtraTabPage2.Controls.Add(Me.TextEdit24)
        XtraTabPage2.Controls.Add(Me.Label109)
        XtraTabPage2.Controls.Add(Me.TextEdit25)
        XtraTabPage2.Controls.Add(Me.Label110)
        XtraTabPage2.Controls.Add(Me.TextEdit26)
        XtraTabPage2.Controls.Add(Me.Label111)
        XtraTabPage2.Controls.Add(Me.TextEdit27)
        XtraTabPage2.Controls.Add(Me.Label112)
        XtraTabPage2.Controls.Add(Me.TextEdit28)
        XtraTabPage2.Controls.Add(Me.Label113)
        XtraTabPage2.Name = "XtraTabPage2"
        XtraTabPage2.Size = New System.Drawing.Size(710, 469)
        XtraTabPage2.Text = "农户补偿资金录入"
        '
        'btnlist_nh
        '
        btnlist_nh.Location = New System.Drawing.Point(104, 320)
        Me.btnlist_nh.Name = "btnlist_nh"
        btnlist_nh.Size = New System.Drawing.Size(75, 24)
        btnlist_nh.TabIndex = 144
        btnlist_nh.Text = "列表"
        '
        'btnsave_nh
        '
        btnsave_nh.Location = New System.Drawing.Point(184, 320)
        Me.btnsave_nh.Name = "btnsave_nh"
        btnsave_nh.Size = New System.Drawing.Size(75, 24)
        btnsave_nh.TabIndex = 143
        btnsave_nh.Text = "保存"
        '
        'TextEdit29
        '
        TextEdit29.EditValue = ""
        TextEdit29.Location = New System.Drawing.Point(112, 56)
        Me.TextEdit29.Name = "TextEdit29"
        TextEdit29.Size = New System.Drawing.Size(135, 21)
        TextEdit29.TabIndex = 11
        '
        'Label114
        '
        Label114.Location = New System.Drawing.Point(32, 58)
        Me.Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(64, 16)
        Label114.TabIndex = 142
        Label114.Text = "界定书号"
        Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit30
        '
        TextEdit30.EditValue = ""
        TextEdit30.Location = New System.Drawing.Point(112, 24)
        Me.TextEdit30.Name = "TextEdit30"
        TextEdit30.Size = New System.Drawing.Size(134, 21)
        TextEdit30.TabIndex = 10
        '
        'Label115
        '
        Label115.Location = New System.Drawing.Point(32, 26)
        Me.Label115.Name = "Label115"
        Label115.Size = New System.Drawing.Size(48, 16)
        Label115.TabIndex = 139
        Label115.Text = "村民组"
        Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit22
        '
        TextEdit22.EditValue = ""
        TextEdit22.Location = New System.Drawing.Point(112, 280)
        Me.TextEdit22.Name = "TextEdit22"
        TextEdit22.Size = New System.Drawing.Size(136, 21)
        TextEdit22.TabIndex = 27
        '
        'Label107
        '
        Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label107.Location = New System.Drawing.Point(32, 282)
        Me.Label107.Name = "Label107"
        Label107.Size = New System.Drawing.Size(80, 17)
        Label107.TabIndex = 26
        Label107.Text = "实发金额"
        Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit23
        '
        TextEdit23.EditValue = ""
        TextEdit23.Location = New System.Drawing.Point(112, 248)
        Me.TextEdit23.Name = "TextEdit23"
        TextEdit23.Size = New System.Drawing.Size(136, 21)
        TextEdit23.TabIndex = 25
        '
        'Label108
        '
        Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label108.Location = New System.Drawing.Point(32, 250)
        Me.Label108.Name = "Label108"
        Label108.Size = New System.Drawing.Size(80, 17)
        Label108.TabIndex = 24
        Label108.Text = "拨付金额"
        Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit24
        '
        TextEdit24.EditValue = ""
        TextEdit24.Location = New System.Drawing.Point(112, 216)
        Me.TextEdit24.Name = "TextEdit24"
        TextEdit24.Size = New System.Drawing.Size(136, 21)
        TextEdit24.TabIndex = 23
        '
        'Label109
        '
        Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label109.Location = New System.Drawing.Point(32, 218)
        Me.Label109.Name = "Label109"
        Label109.Size = New System.Drawing.Size(64, 17)
        Label109.TabIndex = 22
        Label109.Text = "预算金额"
        Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit25
        '
        TextEdit25.EditValue = ""
        TextEdit25.Location = New System.Drawing.Point(112, 184)
        Me.TextEdit25.Name = "TextEdit25"
        TextEdit25.Size = New System.Drawing.Size(136, 21)
        TextEdit25.TabIndex = 21
        '
        'Label110
        '
        Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label110.Location = New System.Drawing.Point(32, 186)
        Me.Label110.Name = "Label110"
        Label110.Size = New System.Drawing.Size(64, 17)
        Label110.TabIndex = 20
        Label110.Text = "分户面积"
        Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit26
        '
        TextEdit26.EditValue = ""
        TextEdit26.Location = New System.Drawing.Point(112, 152)
        Me.TextEdit26.Name = "TextEdit26"
        TextEdit26.Size = New System.Drawing.Size(136, 21)
        TextEdit26.TabIndex = 19
        '
        'Label111
        '
        Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label111.Location = New System.Drawing.Point(32, 154)
        Me.Label111.Name = "Label111"
        Label111.Size = New System.Drawing.Size(80, 17)
        Label111.TabIndex = 18
        Label111.Text = "所在小班号"
        Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit27
        '
        TextEdit27.EditValue = ""
        TextEdit27.Location = New System.Drawing.Point(112, 120)
        Me.TextEdit27.Name = "TextEdit27"
        TextEdit27.Size = New System.Drawing.Size(136, 21)
        TextEdit27.TabIndex = 17
        '
        'Label112
        '
        Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label112.Location = New System.Drawing.Point(32, 121)
        Me.Label112.Name = "Label112"
        Label112.Size = New System.Drawing.Size(80, 18)
        Label112.TabIndex = 16
        Label112.Text = "小班个数"
        Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit28
        '
        TextEdit28.EditValue = ""
        TextEdit28.Location = New System.Drawing.Point(112, 88)
        Me.TextEdit28.Name = "TextEdit28"
        TextEdit28.Size = New System.Drawing.Size(135, 21)
        TextEdit28.TabIndex = 15
        '
        'Label113
        '
        Label113.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label113.Location = New System.Drawing.Point(32, 90)
        Me.Label113.Name = "Label113"
        Label113.Size = New System.Drawing.Size(80, 17)
        Label113.TabIndex = 14
        Label113.Text = "农户姓名"
        Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XtraTabPage3
        '
        XtraTabPage3.Controls.Add(Me.btnlist_hly)
        XtraTabPage3.Controls.Add(Me.btnsave_hly)
        XtraTabPage3.Controls.Add(Me.TextEdit31)
        XtraTabPage3.Controls.Add(Me.TextEdit32)
        XtraTabPage3.Controls.Add(Me.TextEdit33)
        XtraTabPage3.Controls.Add(Me.TextEdit34)
        XtraTabPage3.Controls.Add(Me.TextEdit35)
        XtraTabPage3.Controls.Add(Me.TextEdit36)
        XtraTabPage3.Controls.Add(Me.TextEdit37)
        XtraTabPage3.Controls.Add(Me.TextEdit38)
        XtraTabPage3.Controls.Add(Me.Label116)
        XtraTabPage3.Controls.Add(Me.Label117)
        XtraTabPage3.Controls.Add(Me.Label118)
        XtraTabPage3.Controls.Add(Me.Label119)
        XtraTabPage3.Controls.Add(Me.Label120)
        XtraTabPage3.Controls.Add(Me.Label121)
        XtraTabPage3.Controls.Add(Me.Label122)
        XtraTabPage3.Controls.Add(Me.Label123)
        XtraTabPage3.Controls.Add(Me.TextEdit39)
        XtraTabPage3.Controls.Add(Me.Label124)
        XtraTabPage3.Name = "XtraTabPage3"
        XtraTabPage3.Size = New System.Drawing.Size(710, 469)
        XtraTabPage3.Text = "护林员经费录入"
        '
        'btnlist_hly
        '
        btnlist_hly.Location = New System.Drawing.Point(304, 200)
        Me.btnlist_hly.Name = "btnlist_hly"
        btnlist_hly.Size = New System.Drawing.Size(75, 24)
        btnlist_hly.TabIndex = 63
        btnlist_hly.Text = "列表"
        '
        'btnsave_hly
        '
        btnsave_hly.Location = New System.Drawing.Point(384, 200)
        Me.btnsave_hly.Name = "btnsave_hly"
        btnsave_hly.Size = New System.Drawing.Size(75, 24)
    End Sub

#End Region

End Class
