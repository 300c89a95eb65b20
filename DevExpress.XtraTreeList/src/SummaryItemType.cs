/*
 * Seven summary kinds from None (0) to Custom (6), with None as the default.
 */
namespace DevExpress.XtraTreeList { 
	public enum SummaryItemType {
		None,
		Sum,
		Min,
		Max,
		Count,
		Average,
		Custom
	}
}
