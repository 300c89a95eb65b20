Imports Infragistics.Win.UltraWinStatusBar
Imports Quanevo.MIS.DataOperator

Module modConst
    '-- 全局常量和变量
    Public gConnString As String
    Public gSkinString As String
    Public gLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    Public gLocal As Boolean
    ''' <summary>
    ''' The lookup functions in modBase all query through this object, so it must be assigned before
    ''' any of them runs.
    ''' </summary>
    Public gDataOperator As IDataOperator

    '******年份文本******************************
    Public TextOfNf As Integer
    '********************************************
    Public ControlNameXian As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' These lookup controls and the year text box are shared references, so code reading them
    ''' depends on whichever form last assigned them.
    ''' </summary>
    Public ControlNameXiang As DevExpress.XtraEditors.LookUpEdit
    Public ControlNameCun As DevExpress.XtraEditors.LookUpEdit
    Public ControlNameNf As DevExpress.XtraEditors.TextEdit

    Public MyCun As String

    Public iLB As String
    Public iXB As String    '标识林班小数据库是否是修编信息，Yes表示是修编信息，No表示不是修编信息
    Public iNF As String
    Public iCUN As String
    Public iID As Integer
    Public iLX As String '类型

    Public iQSZ As String   '前缀
    Public iProUlBar As UltraStatusBar ''状态量

    Public HLYID As Integer
    Public gstrBHDJ4Stat As String
    Public gstrGLJB4Stat As String
    Public gstrYear4Stat As String
    ''' <summary>
    ''' Starts as True, unlike the other Boolean flags here, which start as False.
    ''' </summary>
    Public MyBJ As Boolean = True

    '********************登陆的时候设置**********************
    Public UserName As String '用户名
    Public gDistName As String
    Public gDistCode As String
    '*******************************************************

    Public FormOpenNumber As Short = 0              '设置窗体打开时要用到的
    Public qwFormOpenNumber As Short = 0  '全为用于生态区位的界面
    ''' <summary>
    ''' A Const is fixed when the client is compiled, while gDBVersion is an ordinary variable that
    ''' can be set while the program runs.
    ''' </summary>
    Public Const gVersion As String = "1.0.0.18"
    Public gDBVersion As String
    Public IfQueryOrNo As Boolean = False
    Public HLYghXBHIsSee As Boolean = False  '是否设置不可见，用于护林员
    ''' <summary>
    ''' Long allows counts beyond the Integer range used by iID and HLYID.
    ''' </summary>
    Public gXBCount As Long
    Public IfGetFouce As Boolean = False         '是否获得焦点
    Public IFQueryUpdata As Boolean = False       '判断是否发生过查询更新
End Module
