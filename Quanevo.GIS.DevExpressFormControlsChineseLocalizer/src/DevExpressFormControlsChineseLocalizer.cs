/*
 * Supplies simplified Chinese text for DevExpress bar, editor, grid, print preview and tree list
 * controls, and defines a bar customization control subclass. Each localizer class overrides its
 * DevExpress base, reports the language name "Chinese", and answers GetLocalizedString with a
 * switch from the library's string id enum to a fixed literal. The classes hold no state and do
 * not call one another, so they can be created in any order; DevExpress reads text from whichever
 * localizer instance is set as active for that control family. Ids without a case get an empty
 * string, or null in the print preview localizer.
 */
using DevExpress.XtraTreeList.Localization;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Localization;
using DevExpress.XtraBars.Customization;
using DevExpress.XtraBars.Localization;
using DevExpress.XtraPrinting.Localization;

namespace Quanevo.GIS.DevExpressFormControlsChineseLocalizer {
    /// <summary>
    /// BarCustomization 的中文简体本地化文件。
    /// </summary>
    public class BarCustomization : DevExpress.XtraBars.Customization.CustomizationControl {

        /// <summary>
        /// The constructor's only work is the InitializeComponent call; any further setup added
        /// here should come after it, so that it acts on an initialized control.
        /// </summary>
        public BarCustomization() {
            InitializeComponent();
        }

        /// <summary>
        /// Standard dispose pattern: the component container is released only when disposing is
        /// true, meaning the call came from Dispose and not from a finalizer, where referenced
        /// objects may already have been collected.
        /// </summary>
        protected override void Dispose(bool disposing) {
            if ( disposing ) {
                // The null check covers an instance that never created a component container, so
                // disposing it does not throw.
                if ( components != null ) components.Dispose();
            }
            // Base disposal runs whether or not disposing is true, so the inherited
            // CustomizationControl always releases its own resources.
            base.Dispose(disposing);
        }
    }

    /// <summary>
    /// BarLocalizer 的中文简体本地化文件。
    /// </summary>
    public class BarLocalization : BarLocalizer {

        /// <summary>
        /// No setup is needed; every string comes from the switch in GetLocalizedString.
        /// </summary>
        public BarLocalization() {
        }


        /// <summary>
        /// Reports the language this localizer provides; every localizer class in this file returns
        /// the same name.
        /// </summary>
        public override string Language {
            get { return "Chinese"; }
        }

        /// <summary>
        /// Maps each BarString id to its Chinese caption. In these captions an '&amp;' before a
        /// letter marks that letter as the keyboard access key and is not drawn, so
        /// "添加删除工具(&amp;A)" shows as 添加删除工具(A) with the A underlined.
        /// </summary>
        public override string GetLocalizedString( BarString id ) {
            switch ( id ) {
                case BarString.AddOrRemoveButtonsMenuCaption:
                    return "添加删除工具(&A)";
                case BarString.BarCustomizationFormCaption:
                    return "自定义(&C)...";
                case BarString.BarManagerFormCaption:
                    return "自定义";
                // The docking style captions from here to DockingStyleWindows name the panel
                // animation modes shown to the user.
                case BarString.DockingStyleFade:
                    return "淡出";
                // The same BarString enum as the other cases, written with its full namespace; the
                // match is identical.
                case DevExpress.XtraBars.Localization.BarString.DockingStyleNone:
                    return "无";
                case BarString.DockingStyleSide:
                    return "任意";
                case BarString.DockingStyleSlide:
                    return "滑动";
                case BarString.MenuWithCaptionCaption:
                    return "(系统默认)";
                case BarString.DockingStyleWindows:
                    return "展开";
                case BarString.NewBarPopupMenuCaption:
                    return "新建工具栏";
                // The None id maps to an empty string, the same result as the default branch.
                case BarString.None:
                    return "";
                case BarString.RenameBarPopupMenuCaption:
                    return "重命名";
                // '{0}' is a composite format slot filled with one argument, so formatting with
                // the bar name "Main" gives 是否保存对工具栏'Main'的改变？ followed by the trailing space.
                case BarString.SaveChangesQuery:
                    return "是否保存对工具栏'{0}'的改变？ ";
                case BarString.Title_Customization:
                    return "自定义";
                // Carries the R access key, the same letter as the first entry of the popup item
                // list below.
                case BarString.ResetBarUserLayout:
                    return "重新设置(&R)";
                case BarString.Title_RenameBar:
                    return "工具栏名称(&T)：";
                // One string holds every item of the bar popup menu, separated by '$': ten
                // segments here, each with its own access key. Some segments begin with '!', which
                // is kept as part of the string; adding or removing a '$' changes the number of
                // items.
                case BarString.BarPopupMenu_Item_List:
                    return "重新设置(&R)$删除(&D)$!命名(&N)$!默认风格(&L)$总是只有文本(&T)$ 在菜单中只有文本(&O)$图像和文本(&A)$!建立组(&G)$可见(&V)$最近用到的(&M)";
                // Any id without a case returns an empty string rather than throwing, so that
                // element shows no text.
                default:
                    return "";
            }
        }
    }

    /// <summary>
    /// EditorLocalizer 的中文简体本地化文件。
    /// </summary>
    public class EditorLocalization : Localizer {

        /// <summary>
        /// Nothing to initialize; the editor text lives entirely in the switch.
        /// </summary>
        public EditorLocalization() {
        }

        public override string Language {
            get { return "Chinese"; }
        }

        /// <summary>
        /// Maps each StringId used by the XtraEditors controls: calculator keys, check states,
        /// image and picture editors, navigator buttons, clipboard commands, context menu and
        /// message box buttons. The calculator key labels and CalcError keep English text.
        /// </summary>
        public override string GetLocalizedString( StringId id ) {
            switch ( id ) {
                // The calculator labels from here to CalcButtonSqrt stay as short Latin symbols
                // such as "C", "CE" and "MC".
                case StringId.CalcButtonBackSpace:
                    return "Back";
                case StringId.CalcButtonClearAll:
                    return "C";
                case StringId.CalcButtonClearEntry:
                    return "CE";
                case StringId.CalcButtonMC:
                    return "MC";
                case StringId.CalcButtonMR:
                    return "MR";
                case StringId.CalcButtonMS:
                    return "MS";
                case StringId.CalcButtonMultiplyMemory:
                    return "Mx";
                case StringId.CalcButtonSqrt:
                    return "sqrt";
                case StringId.CalcError:
                    return "Calculation Error ";
                case StringId.CancelButton:
                    return "取消(&C)";
                case StringId.Error:
                    return "错误";
                // The three check states cover checked, indeterminate and unchecked values of a
                // check editor.
                case StringId.HasValueChecked:
                    return "选中";
                case StringId.HasValueIndeterminate:
                    return "不确定";
                case StringId.HasValueUnchecked:
                    return "未选中";
                case StringId.ImageColorTransparentCustom:
                    return "自定义";
                case StringId.ImageColorTransparentNone:
                    return "系统";
                case StringId.ImageColorTransparentTransparent:
                    return "网络";
                case StringId.ImageHasNoImage:
                    return "无图像数据";
                case StringId.ImagePopupClear:
                    return "清除";
                case StringId.ImagePopupToday:
                    return "今天";
                // Text shown for a null value, wrapped in full parentheses like other placeholder
                // text here.
                case StringId.Null:
                    return "(空)";
                case StringId.OpenImageFilterText:
                    return "(图片)";
                case StringId.OperationValueError:
                    return "无效值";
                case StringId.ObjectMemberEditor_ValueIsNull:
                    return "[编辑的值为空]";
                case StringId.TextEditor_NewTextValueException_ObjectValueTypeRequired:
                    return "无效的查找编辑器值类型";
                case StringId.TextEditor_NewTextValueException_NotValidText:
                    return "输入值不完整。你是否要改正？\\r\\n\\r\\n是 - 返回编辑器修改输入值。\\r\\n否 - 不修改。\\r\\n取消 - 重新设定为先前值.\\r\\n ";
                // The navigator button captions through Button_Remove have no access keys; they
                // are plain labels.
                case StringId.Button_Add:
                    return "添加";
                case StringId.Button_CancelEdit:
                    return "取消编辑";
                case StringId.Button_Edit:
                    return "编辑";
                case StringId.Button_EndEdit:
                    return "结束编辑";
                case StringId.Button_First:
                    return "第一个";
                case StringId.Button_Last:
                    return "最后一个";
                case StringId.Button_Next:
                    return "下一个";
                case StringId.Button_NextPage:
                    return "下一页";
                case StringId.Button_Prev:
                    return "上一个";
                case StringId.Button_PrevPage:
                    return "上一页";
                case StringId.Button_Remove:
                    return "删除";
                // Takes two format arguments, so current record 3 of 10 gives 记录(3 /10).
                case StringId.Label_Position:
                    return "记录({0} /{1})";
                case StringId.None:
                    return "";
                case StringId.OutOfMemoryException_MemoryBrickInvalidArrayLength:
                    return "无效数组长度";
                case StringId.OKButton:
                    return "确定(&O)";
                // The command captions through SaveCommand carry no access keys, unlike the
                // ContextButton captions further down.
                case StringId.CopyCommand:
                    return "复制";
                case StringId.CutCommand:
                    return "剪切";
                case StringId.DeleteCommand:
                    return "删除";
                case StringId.LoadCommand:
                    return "加载";
                case StringId.PasteCommand:
                    return "粘贴";
                case StringId.SaveCommand:
                    return "保存";
                case StringId.Picture_UnsupportedPictureFormat:
                    return "错误的图片格式";
                case StringId.Picture_UnsupportedPictureFormatMessageBoxMessage:
                    return "打开错误";
                // Uses the Windows file dialog filter format: display text and pattern alternate,
                // separated by '|', so "Bitmap Files (*.bmp)|*.bmp" is one entry and a pattern
                // such as *.jpg;*.jpeg matches either extension.
                case StringId.Picture_UnsupportedPictureFormats:
                    return "Bitmap Files (*.bmp)|*.bmp|Graphics Interchange Format (*.gif)|*.gif|JPEG File Interchange Format (*.jpg;*.jpeg)|*.jpg;*.jpeg|Icon Files (*.ico)|*.ico|All Picture Files |*.bmp;*.gif;*.jpg;*.jpeg;*.ico;*.png;*.tif|All Files |*.* ";
                case StringId.Picture_LoadFromFileDialog:
                    return "打开";
                // Same filter format with three entries, for bitmap, GIF and JPEG files; it stays
                // in English.
                case StringId.Picture_LoadFromFileFilter:
                    return "bitmap Files (*.bmp)|*.bmp|Graphics Interchange Format (*.gif)|*.gif|JPEG File Interchange Format (*.jpg)|*.jpg ";
                case StringId.Picture_SaveToFileDialog:
                    return "另存为";
                // Close, next and previous captions for the XtraMessageBox, without access keys.
                case StringId.XtraMessageBoxCloseString:
                    return "关闭";
                case StringId.XtraMessageBoxNextString:
                    return "下一个";
                case StringId.XtraMessageBoxPrevString:
                    return "上一个";
                // The context menu captions use the usual Windows access letters C, X, D, P, A and
                // U.
                case StringId.ContextButtonCopy:
                    return "复制(&C)";
                case StringId.ContextButtonCut:
                    return "剪切(&X)";
                case StringId.ContextButtonDelete:
                    return "删除(&D)";
                case StringId.ContextButtonPaste:
                    return "粘贴(&P)";
                case StringId.ContextButtonSelectAll:
                    return "全选(&A)";
                case StringId.ContextButtonUndo:
                    return "撤销(&U)";
                case StringId.Picture_UnknownPictureFormat:
                    return "未知图片格式";
                // Message box button captions; each pair of parentheses carries the access key
                // letter of the button.
                case StringId.XtraMessageBoxAbortButtonText:
                    return "中断(&A)";
                case StringId.XtraMessageBoxCancelButtonText:
                    return "取消(&C)";
                case StringId.XtraMessageBoxIgnoreButtonText:
                    return "忽略(&I)";
                case StringId.XtraMessageBoxNoButtonText:
                    return "否(&N)";
                case StringId.XtraMessageBoxOkButtonText:
                    return "确定(&O)";
                case StringId.XtraMessageBoxRetryButtonText:
                    return "重试(&R)";
                case StringId.XtraMessageBoxYesButtonText:
                    return "是(&Y)";
                // Ids without a case show no text.
                default:
                    return "";
            }
        }
    }

    /// <summary>
    /// GridLocalizer 的中文简体本地化文件。
    /// </summary>
    public class GridLocalization : GridLocalizer {

        /// <summary>
        /// Nothing to initialize; the grid text lives entirely in the switch.
        /// </summary>
        public GridLocalization() {
        }

        public override string Language {
            get { return "Chinese"; }
        }

        /// <summary>
        /// Maps GridStringId values for the grid's group panel, filter and custom filter dialogs,
        /// column and footer menus, pivot group values and print designer titles. A few entries
        /// stay in English.
        /// </summary>
        public override string GetLocalizedString( GridStringId id ) {
            switch ( id ) {
                case GridStringId.AddNewCard:
                    return "新建卡片";
                case GridStringId.BandsCustomization:
                    return "自定义";
                case GridStringId.ColumnViewGroupPanelText:
                    return "过滤器";
                case GridStringId.ColumnViewOrderByCaption:
                    return "排序：";
                // The same question text is used by the tree list localizer for its
                // CriteriaInvalidValue_Message id.
                case GridStringId.CriteriaInvalidValue_Message:
                    return "是否要修改这个无效值";
                // The criteria captions through CriteriaOperator_TypeClauseOr fill the custom
                // filter dialog: field label, comparison operator names and the And/Or clause
                // choices.
                case GridStringId.CriteriaOperator_BinaryOperator_Column:
                    return "字段";
                case GridStringId.CriteriaOperator_BinaryOperator_Cancel:
                    return "取消(&C)";
                case GridStringId.CriteriaOperator_BinaryOperator_Label:
                    return "显示满足以下条件的行：";
                case GridStringId.CriteriaOperator_BinaryOperator_OperatorNull:
                    return "为空";
                case GridStringId.CriteriaOperator_BinaryOperator_OperatorEqualTo:
                    return "等于";
                case GridStringId.CriteriaOperator_BinaryOperator_OperatorGreater:
                    return "大于";
                case GridStringId.CriteriaOperator_BinaryOperator_OperatorGreaterOrEqual:
                    return "大于等于";
                case GridStringId.CriteriaOperator_BinaryOperator_Like:
                    return "相同";
                case GridStringId.CriteriaOperator_BinaryOperator_OperatorLess:
                    return "小于";
                case GridStringId.CriteriaOperator_BinaryOperator_OperatorLessOrEqual:
                    return "小于等于";
                case GridStringId.CriteriaOperator_BinaryOperator_OperatorNotEqualTo:
                    return "不等于";
                case GridStringId.CriteriaOperator_BinaryOperator_OperatorIsNotNull:
                    return "不为空";
                case GridStringId.CriteriaOperator_BinaryOperator_NotLike:
                    return "不相同";
                case GridStringId.CriteriaOperator_BinaryOperator_Title:
                    return "自定义过滤器";
                case GridStringId.CriteriaOperator_BinaryOperator_Value:
                    return "确定(&O)";
                // The And and Or clause captions carry the access keys A and O.
                case GridStringId.CriteriaOperator_TypeClauseAnd:
                    return "并且(&A)";
                case GridStringId.CriteriaOperator_TypeClauseOr:
                    return "或者(&O)";
                case GridStringId.FilterDialogBandsPage:
                    return "Bands";
                case GridStringId.FilterDialogCustom:
                    return "自定义";
                case GridStringId.FilterDialogTableCaption:
                    return "列";
                // '{0}' is a single format slot, filled with one argument when the text is shown.
                case GridStringId.FindControlNotFoundText:
                    return "没有发现{0}文件";
                case GridStringId.FindNullPrompt:
                    return "";
                case GridStringId.GridNewRowPromptText:
                    return "点击添加新行";
                // One ';'-separated string holds the date group labels in order from furthest past
                // through yesterday, today and tomorrow to furthest future; the empty segments,
                // and the one holding two spaces, keep the later labels at their positions, so
                // segments must not be added or removed.
                case GridStringId.GridGroupsFormatString:
                    return "更早之前;上个月;三个星期之前;两个星期之前;上个星期;;;;;;;;昨天;今天;明天;  ;;;;;;;下个星期;两个星期之后;三个星期之后;下个月;更久之后";
                // Column menu captions for best fit, filtering, custom sort, grouping and sort
                // order.
                case GridStringId.MenuColumnBestFit:
                    return "最佳尺寸";
                case GridStringId.MenuColumnBestFitAllColumns:
                    return "最佳尺寸(所有列)";
                case GridStringId.MenuColumnClearFilter:
                    return "清除过滤";
                case GridStringId.MenuColumnCustomSort:
                    return "使用自定义排序";
                case GridStringId.MenuColumnFilter:
                    return "进行过滤";
                case GridStringId.MenuColumnGroup:
                    return "根据这个字段进行分组";
                case GridStringId.MenuColumnGroupBox:
                    return "Group by Box";
                case GridStringId.MenuColumnSortAscending:
                    return "升序排列";
                case GridStringId.MenuColumnSortDescending:
                    return "降序排列";
                case GridStringId.MenuColumnUnGroup:
                    return "取消分组";
                // Each footer summary has a menu caption and a format string; the format strings
                // use a full-width equals sign.
                case GridStringId.MenuFooterAverage:
                    return "均值";
                // The custom format #.## keeps at most two decimals, so an average of 3.14159
                // shows as 均值＝3.14.
                case GridStringId.MenuFooterAverageFormat:
                    return "均值＝{0:#.##}";
                case GridStringId.MenuFooterCount:
                    return "总计";
                // Only the bare value is shown, so a count of 42 shows as 42.
                case GridStringId.MenuFooterCountFormat:
                    return "{0}";
                case GridStringId.MenuFooterMax:
                    return "最大值";
                // No format specifier, so the value is shown with its default ToString text, e.g.
                // 最大值＝250.
                case GridStringId.MenuFooterMaxFormat:
                    return "最大值＝{0}";
                case GridStringId.MenuFooterMin:
                    return "最小值";
                case GridStringId.MenuFooterMinFormat:
                    return "最小值＝{0}";
                case GridStringId.MenuFooterNone:
                    return "空";
                case GridStringId.MenuFooterSum:
                    return "求和";
                // Same #.## rounding as the average, so a sum of 7.5 shows as 和＝7.5.
                case GridStringId.MenuFooterSumFormat:
                    return "和＝{0:#.##}";
                case GridStringId.MenuGroupClear:
                    return "清除分组";
                // The two collapse and expand captions stay in English.
                case GridStringId.MenuGroupFullCollapse:
                    return "Full Collapse";
                case GridStringId.MenuGroupFullExpand:
                    return "Full Expand";
                // Pivot group value captions: the all-values item and the null-value item.
                case GridStringId.PivotGridGroupAll:
                    return "(所有)";
                case GridStringId.PivotGridGroupValueNull:
                    return "(为空)";
                case GridStringId.PivotGridFieldGroupCustom:
                    return "自定义";
                case GridStringId.PivotGridFieldGroupHideSelected:
                    return "不为空";
                // The print designer titles stay in English; only the description is translated.
                case GridStringId.PrintDesignerBandedTitle:
                    return "Print Settings (Banded View)";
                case GridStringId.PrintDesignerBandHeader:
                    return "BandHeader";
                case GridStringId.PrintDesignerCardTitle:
                    return "Print Setting (Card View)";
                case GridStringId.PrintDesignerDescription:
                    return "为当前视图建立不同的打印设置";
                case GridStringId.PrintDesignerGridTitle:
                    return "Print Settings (Grid View)";
                // Listed explicitly, but returns the same empty text as the default branch.
                case GridStringId.GridGroupPanelText:
                    return "";
                default:
                    return "";
            }
        }
    }

    /// <summary>
    /// PrintPreviewFormLocalizer 的中文简体本地化文件。
    /// </summary>
    public class PrintPreviewFormLocalization : PreviewLocalizer {

        public PrintPreviewFormLocalization() {
        }

        public override string Language {
            get { return "Chinese"; }
        }

        /// <summary>
        /// Unlike the other localizers, each case assigns res and breaks, and a single return
        /// follows the switch.
        /// </summary>
        public override string GetLocalizedString( PreviewStringId id ) {
            // Starts as null and the switch has no default branch, so any id not listed below
            // returns null.
            string res = null;
            switch ( id ) {
                // File menu captions; a trailing ellipsis marks items that open a further dialog.
                case PreviewStringId.MenuCaptionFile:
                    res = "文件" ;
                    break;
                case PreviewStringId.MenuCaptionPageSetup:
                    res = "页面设置...";
                    break;
                case PreviewStringId.MenuCaptionPrint:
                    res = "打印" ;
                    break;
                case PreviewStringId.MenuCaptionPrintDirect:
                    res = "打印..." ;
                    break;
                case PreviewStringId.MenuCaptionPrintExport:
                    res = "输出" ;
                    break;
                // Export menu captions name the format; several add the file extension in
                // parentheses, such as (xls).
                case PreviewStringId.MenuCaptionExportToGraphic:
                    res = "Graphic 文档" ;
                    break;
                case PreviewStringId.MenuCaptionExportToPdf:
                    res = "PDF 文档" ;
                    break;
                case PreviewStringId.MenuCaptionExportToText:
                    res = "纯文本（txt）";
                    break;
                case PreviewStringId.MenuCaptionExportToRichText:
                    res = "RichText 文档" ;
                    break;
                case PreviewStringId.MenuCaptionExportToHtm:
                    res = "网页（html）";
                    break;
                case PreviewStringId.MenuCaptionExportToMht:
                    res = "单个文件网页（mhtml）";
                    break;
                case PreviewStringId.MenuCaptionExportToRtf:
                    res = "RTF 格式（rtf）";
                    break;
                case PreviewStringId.MenuCaptionExportToXls:
                    res = "Excel 工作薄（xls）";
                    break;
                // Menu captions for sending mail, closing the preview and toggling the view items
                // status bar and toolbar.
                case PreviewStringId.MenuCaptionSendMail:
                    res = "发送邮件" ;
                    break;
                case PreviewStringId.MenuCaptionClose:
                    res = "退出" ;
                    break;
                case PreviewStringId.MenuCaptionView:
                    res = "视图" ;
                    break;
                case PreviewStringId.MenuCaptionStatusBar:
                    res = "状态栏" ;
                    break;
                case PreviewStringId.MenuCaptionToolBar:
                    res = "工具条" ;
                    break;
                case PreviewStringId.MenuCaptionBackground:
                    res = "背景" ;
                    break;
                case PreviewStringId.MenuCaptionColor:
                    res = "颜色...";
                    break;
                case PreviewStringId.MenuCaptionWatermarks:
                    res = "水印..." ;
                    break;
                // The tooltip captions through ToolBar_TooltipZoom_Actions_ZoomOut describe the
                // preview toolbar buttons.
                case PreviewStringId.StatusBar_TooltipBackground:
                    res = "背景色" ;
                    break;
                case PreviewStringId.ToolBar_TooltipCancel:
                    res = "关闭预览" ;
                    break;
                case PreviewStringId.ToolBar_TooltipCustomize:
                    res = "定制" ;
                    break;
                case PreviewStringId.ToolBar_TooltipEditHeaderAndFooter:
                    res = "页眉和页脚" ;
                    break;
                case PreviewStringId.ToolBar_TooltipExport:
                    res = "输出文档..." ;
                    break;
                case PreviewStringId.ToolBar_TooltipFirstPage:
                    res = "首页" ;
                    break;
                case PreviewStringId.ToolBar_TooltipHand:
                    res = "平移工具" ;
                    break;
                case PreviewStringId.ToolBar_TooltipLastPage:
                    res = "尾页" ;
                    break;
                case PreviewStringId.ToolBar_TooltipMagnifier:
                    res = "放大镜" ;
                    break;
                // This tooltip is set to empty text.
                case PreviewStringId.ToolBar_TooltipMap:
                    res = "" ;
                    break;
                case PreviewStringId.ToolBar_TooltipMultiplePages:
                    res = "多页" ;
                    break;
                case PreviewStringId.ToolBar_TooltipNextPage:
                    res = "下一页" ;
                    break;
                case PreviewStringId.ToolBar_TooltipPageSetup:
                    res = "页面设置" ;
                    break;
                case PreviewStringId.ToolBar_TooltipPreviousPage:
                    res = "上一页" ;
                    break;
                case PreviewStringId.ToolBar_TooltipPrint:
                    res = "打印..." ;
                    break;
                case PreviewStringId.ToolBar_TooltipPrintDirect:
                    res = "打印" ;
                    break;
                case PreviewStringId.ToolBar_TooltipSearch:
                    res = "查找" ;
                    break;
                case PreviewStringId.ToolBar_TooltipSendMail:
                    res = "发送邮件..." ;
                    break;
                case PreviewStringId.ToolBar_TooltipWatermarks:
                    res = "水印" ;
                    break;
                case PreviewStringId.ToolBar_TooltipZoom:
                    res = "缩放" ;
                    break;
                case PreviewStringId.ToolBar_TooltipZoom_Actions_ZoomIn:
                    res = "放大" ;
                    break;
                case PreviewStringId.ToolBar_TooltipZoom_Actions_ZoomOut:
                    res = "缩小" ;
                    break;
                // Context menu captions for a selected brick: ordering and stretching.
                case PreviewStringId.MenuBrick_BringToBack:
                    res = "置后";
                    break;
                case PreviewStringId.MenuBrick_BringToFront:
                    res = "置前" ;
                    break;
                case PreviewStringId.MenuBrick_StrecthHorizontally:
                    res = "水平" ;
                    break;
                case PreviewStringId.MenuBrick_StrecthVertically:
                    res = "垂直" ;
                    break;
                // Image alignment and size mode captions for the image brick menu.
                case PreviewStringId.MenuImageAlignment_Center:
                    res = "居中对齐" ;
                    break;
                case PreviewStringId.MenuImageAlignment_Left:
                    res = "居左对齐" ;
                    break;
                case PreviewStringId.MenuImageAlignment_Right:
                    res = "居右对齐" ;
                    break;
                case PreviewStringId.MenuImageSizeMode_Clip:
                    res = "图片剪裁" ;
                    break;
                case PreviewStringId.MenuImageSizeMode_Stretch:
                    res = "图片拉伸" ;
                    break;
                case PreviewStringId.MenuImageSizeMode_Zoom:
                    res = "图片缩放" ;
                    break;
                // Radio button captions of the print dialog: all pages or a given page range.
                case PreviewStringId.PrintDiaForm_RB_All:
                    res = "所有页面" ;
                    break;
                case PreviewStringId.PrintDiaForm_RB_PageNumbers:
                    res = "指定页：" ;
                    break;
                case PreviewStringId.MenuAddWatermark_Picture:
                    res = "图片" ;
                    break;
                // Page alignment captions for a picture watermark: bottom, vertical center and
                // top.
                case PreviewStringId.MenuPageAlignment_AlignToBottom:
                    res = "底端对齐" ;
                    break;
                case PreviewStringId.MenuPageAlignment_AlignToCenterVertically:
                    res = "居中对齐" ;
                    break;
                case PreviewStringId.MenuPageAlignment_AlignToTop:
                    res = "顶端对齐" ;
                    break;
                // The predefined watermark texts through MenuWatermark_Item_Urgent stay in
                // English.
                case PreviewStringId.MenuWatermark_Item_Asap:
                    res = "Asap" ;
                    break;
                case PreviewStringId.MenuWatermark_Item_Confidential:
                    res = "Confidential" ;
                    break;
                case PreviewStringId.MenuWatermark_Item_Copy:
                    res = "Copy" ;
                    break;
                case PreviewStringId.MenuWatermark_Item_DoNotCopy:
                    res = "DoNotCopy" ;
                    break;
                case PreviewStringId.MenuWatermark_Item_Draft:
                    res = "Draft" ;
                    break;
                case PreviewStringId.MenuWatermark_Item_Evaluation:
                    res = "Evaluation" ;
                    break;
                case PreviewStringId.MenuWatermark_Item_Original:
                    res = "Original" ;
                    break;
                case PreviewStringId.MenuWatermark_Item_Personal:
                    res = "Personal" ;
                    break;
                case PreviewStringId.MenuWatermark_Item_Sample:
                    res = "Sample" ;
                    break;
                case PreviewStringId.MenuWatermark_Item_TopSecret:
                    res = "TopSecret" ;
                    break;
                case PreviewStringId.MenuWatermark_Item_Urgent:
                    res = "Urgent" ;
                    break;
                // Watermark stacking captions, with the same wording as the brick ordering
                // captions.
                case PreviewStringId.MenuWatermark_SendBackward:
                    res = "置后";
                    break;
                case PreviewStringId.MenuWatermark_BringToFront:
                    res = "置前" ;
                    break;
                // Ribbon button captions: apply, cancel, help and OK.
                case PreviewStringId.Ribbon_Modify:
                    res = "应用" ;
                    break;
                case PreviewStringId.Ribbon_Cancel:
                    res = "取消" ;
                    break;
                case PreviewStringId.Ribbon_Help:
                    res = "帮助" ;
                    break;
                case PreviewStringId.Ribbon_Ok:
                    res = "确定" ;
                    break;
                // Page setup dialog captions: margin sides and the inch and millimetre units.
                case PreviewStringId.Msg_CustomDialogCaption:
                    res = "自定义";
                    break;
                case PreviewStringId.Msg_DialogBottom:
                    res = "下";
                    break;
                case PreviewStringId.Msg_DialogInch:
                    res = "英寸";
                    break;
                case PreviewStringId.Msg_DialogLeft:
                    res = "左";
                    break;
                case PreviewStringId.Msg_DialogMm:
                    res = "毫米";
                    break;
                case PreviewStringId.Msg_DialogRight:
                    res = "右";
                    break;
                case PreviewStringId.Msg_DialogTop:
                    res = "上";
                    break;
                // Labels of the page information display; each ends with a colon.
                case PreviewStringId.Msg_DocCurrentPage:
                    res = "当前页:" ;
                    break;
                case PreviewStringId.Msg_DocInfoCaption:
                    res = "页信息:" ;
                    break;
                case PreviewStringId.Msg_DocInfoCurPage:
                    res = "当前页:" ;
                    break;
                case PreviewStringId.Msg_DocInfoPageCount:
                    res = "总页:" ;
                    break;
                case PreviewStringId.Msg_DocInfoZoom:
                    res = "显示比例:" ;
                    break;
                case PreviewStringId.Msg_DocNoPage:
                    res = "页码:" ;
                    break;
                case PreviewStringId.Msg_FrmCaption:
                    res = "打印预览";
                    break;
                // Captions for the header and footer fields: date, page, page of pages, time and
                // user name.
                case PreviewStringId.Msg_LeftBottomDZRegionDateTime:
                    res = "日期" ;
                    break;
                case PreviewStringId.Msg_LeftBottomDZRegionPage:
                    res = "页";
                    break;
                case PreviewStringId.Msg_LeftBottomDZRegionPageofPages:
                    res = "总页" ;
                    break;
                case PreviewStringId.Msg_LeftBottomDZRegionTime:
                    res = "时间" ;
                    break;
                case PreviewStringId.Msg_LeftBottomDZRegionUser:
                    res = "用户名" ;
                    break;
                // Image and document format names used when saving or exporting.
                case PreviewStringId.Msg_Print_Image_Bmp:
                    res = "位图" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Rtf:
                    res = "RichText" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Emf:
                    res = "Windows 增强图元文件" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Gif:
                    res = "GIF 格式" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Html:
                    res = "网页" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Jpeg:
                    res = "JPEG 格式" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Mht:
                    res = "单个文件网页" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Pdf:
                    res = "PDF" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Png:
                    res = "可移动图像 PNG";
                    break;
                case PreviewStringId.Msg_Print_Image_Rft:
                    res = "RTF 格式" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Tiff:
                    res = "位图" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Txt:
                    res = "纯文本" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Wmf:
                    res = "Windows 图元文件" ;
                    break;
                case PreviewStringId.Msg_Print_Image_Xls:
                    res = "Excel 工作薄" ;
                    break;
                case PreviewStringId.Msg_Save:
                    res = "保存" ;
                    break;
                case PreviewStringId.StatusBar_MagnificationFormat:
                    res = "MPForm_Lbl_Pages";
                    break;
            }
            // Returns the text chosen above, or null when no case matched.
            return res;
        }
    }

    /// <summary>
    /// TreelistLocalizer 的中文简体本地化文件。
    /// </summary>
	public class TreelistLocalization :     TreeListLocalizer {

        /// <summary>
        /// Nothing to initialize; the tree list text lives entirely in the switch.
        /// </summary>
        public TreelistLocalization() {
        }

        public override string  Language {
            get { return "Chinese"; }
        }

        /// <summary>
        /// Uses the same mapping scheme as the other localizers, one return per case. Most captions
        /// repeat the grid column and footer wording, and the footer formats match, so an average
        /// of 3.14159 shows as 均值＝3.14.
        /// </summary>
        public override string GetLocalizedString(TreeListStringId id) {
            switch(id) {
                case TreeListStringId.CustomizationFormText: return "自定义";
                case TreeListStringId.CustomizationFormColumnsPageText: return "列";
                case TreeListStringId.CriteriaInvalidValue_Message: return "是否要修改这个无效值";
                case TreeListStringId.MenuColumnBestFit: return "最佳尺寸";
                // Unlike the grid version of this caption, this one uses full-width parentheses.
                case TreeListStringId.MenuColumnBestFitAllColumns: return "最佳尺寸（所有列）";
                case TreeListStringId.MenuColumnCustomSort: return "使用自定义排序";
                case TreeListStringId.MenuColumnSortAscending: return "升序排列";
                case TreeListStringId.MenuColumnSortDescending: return "降序排列";
                // Footer caption for the summary that covers all nodes.
                case TreeListStringId.MenuFooterAllNodes: return "所有记录";
                case TreeListStringId.MenuFooterAverage: return "均值";
                case TreeListStringId.MenuFooterAverageFormat: return "均值＝{0:#.##}";
                case TreeListStringId.MenuFooterCount: return "总计";
                case TreeListStringId.MenuFooterCountFormat: return "{0}";
                case TreeListStringId.MenuFooterMax: return "最大值";
                case TreeListStringId.MenuFooterMaxFormat: return "最大值＝{0}";
                case TreeListStringId.MenuFooterMin: return "最小值";
                case TreeListStringId.MenuFooterMinFormat: return "最小值＝{0}";
                case TreeListStringId.MenuFooterNone: return "空";
                case TreeListStringId.MenuFooterSum: return "求和";
                case TreeListStringId.MenuFooterSumFormat: return "和＝{0:#.##}";
                case TreeListStringId.InvalidMultiSelectItemValue: return "无效的多项选择";
                // The description ends with a full stop, unlike the grid print designer
                // description.
                case TreeListStringId.PrintDesignerDescription: return "为当前树列表建立不同的打印设置。";
                case TreeListStringId.PrintDesignerTitle: return "打印设置";
                // Ids without a case show no text.
                default: return "";
            }
        }
    }
}
