// Stand-in for the grid's localizer base (DevExpress.XtraGrid.Localization.GridLocalizer) and its GridStringId.
using System.ComponentModel;
using DevExpress.Utils.Localization;

namespace DevExpress.XtraGrid.Localization {
	// The ids 002's GridLocalization answers; [Description] holds the default text of those the grid shows.
	public enum GridStringId {
		AddNewCard, BandsCustomization, ColumnViewGroupPanelText, ColumnViewOrderByCaption, CriteriaInvalidValue_Message,
		CriteriaOperator_BinaryOperator_Cancel, CriteriaOperator_BinaryOperator_Column, CriteriaOperator_BinaryOperator_Label,
		CriteriaOperator_BinaryOperator_Like, CriteriaOperator_BinaryOperator_NotLike, CriteriaOperator_BinaryOperator_OperatorEqualTo,
		CriteriaOperator_BinaryOperator_OperatorGreater, CriteriaOperator_BinaryOperator_OperatorGreaterOrEqual,
		CriteriaOperator_BinaryOperator_OperatorIsNotNull, CriteriaOperator_BinaryOperator_OperatorLess,
		CriteriaOperator_BinaryOperator_OperatorLessOrEqual, CriteriaOperator_BinaryOperator_OperatorNotEqualTo,
		CriteriaOperator_BinaryOperator_OperatorNull, CriteriaOperator_BinaryOperator_Title, CriteriaOperator_BinaryOperator_Value,
		CriteriaOperator_TypeClauseAnd, CriteriaOperator_TypeClauseOr, FilterDialogBandsPage, FilterDialogCustom,
		FilterDialogTableCaption, FindControlNotFoundText, FindNullPrompt,
		[Description("Drag a column header here to group by it")] GridGroupPanelText,
		GridGroupsFormatString,
		[Description("Click here to add a new row")] GridNewRowPromptText,
		MenuColumnBestFit, MenuColumnBestFitAllColumns, MenuColumnClearFilter, MenuColumnCustomSort, MenuColumnFilter, MenuColumnGroup,
		MenuColumnGroupBox,
		[Description("Sort Ascending")] MenuColumnSortAscending,
		[Description("Sort Descending")] MenuColumnSortDescending,
		MenuColumnUnGroup,
		[Description("Average")] MenuFooterAverage,
		[Description("AVG={0}")] MenuFooterAverageFormat,
		[Description("Count")] MenuFooterCount,
		[Description("{0}")] MenuFooterCountFormat,
		[Description("Max")] MenuFooterMax,
		[Description("MAX={0}")] MenuFooterMaxFormat,
		[Description("Min")] MenuFooterMin,
		[Description("MIN={0}")] MenuFooterMinFormat,
		[Description("None")] MenuFooterNone,
		[Description("Sum")] MenuFooterSum,
		[Description("SUM={0}")] MenuFooterSumFormat,
		MenuGroupClear, MenuGroupFullCollapse, MenuGroupFullExpand, PivotGridFieldGroupCustom, PivotGridFieldGroupHideSelected,
		PivotGridGroupAll, PivotGridGroupValueNull, PrintDesignerBandHeader, PrintDesignerBandedTitle, PrintDesignerCardTitle,
		PrintDesignerDescription, PrintDesignerGridTitle
	}

	public abstract class GridLocalizer : XtraLocalizer<GridStringId> { }
}
