/*
 * Enumerates string keys named for footer and column menu items, the customization form, the print
 * designer and error texts; no member has an explicit value, so each number is its position,
 * starting at zero.
 */
using System.Resources;

namespace DevExpress.XtraTreeList.Localization {
	public enum TreeListStringId {
		MenuFooterSum,
		MenuFooterMin,
		MenuFooterMax,
		MenuFooterCount,
		MenuFooterAverage,
		MenuFooterNone,
		MenuFooterAllNodes,
		/// <summary>
		/// The Format keys follow the seven plain footer keys, so MenuFooterSumFormat is 7.
		/// </summary>
		MenuFooterSumFormat,
		MenuFooterMinFormat,
		MenuFooterMaxFormat,
		MenuFooterCountFormat,
		MenuFooterAverageFormat,
		MenuColumnSortAscending,
		MenuColumnSortDescending,
		MenuColumnColumnCustomization,
		MenuColumnBestFit,
		MenuColumnBestFitAllColumns,
		ColumnCustomizationText,
		ColumnNamePrefix,
		PrintDesignerHeader,
		PrintDesignerDescription,
		InvalidNodeExceptionText,
		MultiSelectMethodNotSupported,
		CustomizationFormText,
		CustomizationFormColumnsPageText,
		CriteriaInvalidValue_Message,
		MenuColumnCustomSort,
		InvalidMultiSelectItemValue,
		/// <summary>
		/// The trailing comma adds no member; append new keys here, since inserting one earlier
		/// shifts every later value.
		/// </summary>
		PrintDesignerTitle,
	}
}
