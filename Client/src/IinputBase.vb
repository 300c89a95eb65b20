'数据操作要实现的方法
Friend Interface IinputBase
    '加载增改删时需要的控件中的值
    Sub FillEditControl(ByVal sID As String)
    '填充增改删所需要的其他字段的选择列表
    Sub FillSelectList()
    '保存数据
    Sub SaveData()
    '删除
    Sub DelData()
    '初始化新增数据时的一些设置
    Sub AddData()
    '打开附加
    Sub OpenImage()
End Interface
