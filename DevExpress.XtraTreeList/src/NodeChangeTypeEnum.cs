/*
 * Lists eleven change kinds with implicit values, so User1, User2 and User3 are 8, 9 and 10.
 */
namespace DevExpress.XtraTreeList { 
	public enum NodeChangeTypeEnum {
    Expanded,
    HasChildren,
    ImageIndex,
    SelectImageIndex,
    StateImageIndex,
    Tag,
    Add,
    Remove,
    User1,
    User2,
    User3
	}
}
