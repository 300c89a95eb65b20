/*
 * Internal enum of three field-name kinds, numbered 0 to 2 in order.
 */
namespace DevExpress.XtraTreeList { 
	internal enum ServiceColumnEnum {
		KeyFieldName,
		ParentFieldName,
		ImageIndexFieldName,
	}
}
