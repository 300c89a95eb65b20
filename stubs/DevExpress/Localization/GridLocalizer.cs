// Stand-in for the grid's localizer base (DevExpress.XtraGrid.Localization.GridLocalizer) and its GridStringId.
using DevExpress.Utils.Localization;

namespace DevExpress.XtraGrid.Localization {
	// The ids 002's GridLocalization answers; their default text is the id's name.
	public enum GridStringId {
		/// <summary>
		/// Only some ids, in name order; the library's GridStringId has many more, so numeric
		/// values may differ.
		/// </summary>
		AddNewCard, BandsCustomization, ColumnViewGroupPanelText, ColumnViewOrderByCaption, CriteriaInvalidValue_Message,
		CriteriaOperator_BinaryOperator_Cancel, CriteriaOperator_BinaryOperator_Column, CriteriaOperator_BinaryOperator_Label,
		CriteriaOperator_BinaryOperator_Like, CriteriaOperator_BinaryOperator_NotLike, CriteriaOperator_BinaryOperator_OperatorEqualTo,
		CriteriaOperator_BinaryOperator_OperatorGreater, CriteriaOperator_BinaryOperator_OperatorGreaterOrEqual,
		CriteriaOperator_BinaryOperator_OperatorIsNotNull, CriteriaOperator_BinaryOperator_OperatorLess,
		CriteriaOperator_BinaryOperator_OperatorLessOrEqual, CriteriaOperator_BinaryOperator_OperatorNotEqualTo,
		CriteriaOperator_BinaryOperator_OperatorNull, CriteriaOperator_BinaryOperator_Title, CriteriaOperator_BinaryOperator_Value,
		CriteriaOperator_TypeClauseAnd, CriteriaOperator_TypeClauseOr, FilterDialogBandsPage, FilterDialogCustom,
		FilterDialogTableCaption, FindControlNotFoundText, FindNullPrompt, GridGroupPanelText, GridGroupsFormatString,
		GridNewRowPromptText, MenuColumnBestFit, MenuColumnBestFitAllColumns, MenuColumnClearFilter, MenuColumnCustomSort,
		MenuColumnFilter, MenuColumnGroup, MenuColumnGroupBox, MenuColumnSortAscending, MenuColumnSortDescending, MenuColumnUnGroup,
		MenuFooterAverage, MenuFooterAverageFormat, MenuFooterCount, MenuFooterCountFormat, MenuFooterMax, MenuFooterMaxFormat,
		MenuFooterMin, MenuFooterMinFormat, MenuFooterNone, MenuFooterSum, MenuFooterSumFormat, MenuGroupClear, MenuGroupFullCollapse,
		MenuGroupFullExpand, PivotGridFieldGroupCustom, PivotGridFieldGroupHideSelected, PivotGridGroupAll, PivotGridGroupValueNull,
		PrintDesignerBandHeader, PrintDesignerBandedTitle, PrintDesignerCardTitle, PrintDesignerDescription, PrintDesignerGridTitle
	}

	/// <summary>
	/// Empty in this stub, unlike the library's GridLocalizer, which offers a static Active
	/// instance.
	/// </summary>
	public abstract class GridLocalizer : XtraLocalizer<GridStringId> { }
}
