/*
 * Declares the tree list's public option flags, tree line styles, hit-test zones and the delegate
 * types its events use. Each delegate takes the sender and its own EventArgs type. None of the
 * code here holds state or logic.
 */
using System;
using System.Drawing.Drawing2D;
using DevExpress.XtraTreeList.Nodes;
using DevExpress.XtraTreeList.Columns;
using DevExpress.Utils;

namespace DevExpress.XtraTreeList {
	/// <summary>
	/// Each member is a distinct bit, so options combine with |. None is 0, and SmartMouseHover at
	/// bit 18 is the highest.
	/// </summary>
	[Flags()]
	public enum BehaviorOptionsFlags {
		None					  = 0,
		Editable				  = 1 << 0,
		MultiSelect				  = 1 << 1,
		MoveOnEdit				  = 1 << 2,
		PopulateServiceColumns	  = 1 << 3,
		DragNodes				  = 1 << 4,
		ExpandNodeOnDrag          = 1 << 5,
		ShowToolTips			  = 1 << 6,
		ResizeNodes				  = 1 << 7,
		AutoSelectAllInEditor	  = 1 << 8,
		MouseUpEditorActivation   = 1 << 9,
		AutoNodeHeight			  = 1 << 10,
		CanCloneNodesOnDrop		  = 1 << 11,
		AutoChangeParent		  = 1 << 12,
		UseTabKey				  = 1 << 13,
		EnterMovesNextColumn      = 1 << 14,
		AutoMoveRowFocus		  = 1 << 15,
		CloseEditorOnLostFocus	  = 1 << 16,
		KeepSelectedOnClick		  = 1 << 17,
		SmartMouseHover			  = 1 << 18,
	}

	/// <summary>
	/// ResourceInfo.GetTreeLineBrush tests Solid and None first and casts every other value
	/// straight to HatchStyle, so each other member must be a valid HatchStyle number. Solid takes
	/// DashStyle.Solid, which is 0, and None is 1. Both would name hatch patterns if cast, which is
	/// why they are tested before the cast.
	/// </summary>
	public enum LineStyle {
		None = 1, 
		Percent50 = (int)HatchStyle.Percent50, 
		Dark = (int)HatchStyle.DarkDownwardDiagonal, 
		Light = (int)HatchStyle.LightDownwardDiagonal,
		Wide = 23,
		Large =  50,
		Solid = (int)DashStyle.Solid
	};

	/// <summary>
	/// Delegates for node creation, display values, images, heights, summaries, comparison and
	/// invalid-node errors.
	/// </summary>
	public delegate void CreateCustomNodeEventHandler(object sender, CreateCustomNodeEventArgs e);
	public delegate void GetNodeDisplayValueEventHandler(object sender, GetNodeDisplayValueEventArgs e);
	public delegate void GetStateImageEventHandler(object sender, GetStateImageEventArgs e);
	public delegate void GetPreviewTextEventHandler(object sender, GetPreviewTextEventArgs e);
	public delegate void GetSelectImageEventHandler(object sender, GetSelectImageEventArgs e);
	public delegate void CalcNodeHeightEventHandler(object sender, CalcNodeHeightEventArgs e);
	public delegate void CalcNodeDragImageIndexEventHandler(object sender, CalcNodeDragImageIndexEventArgs e);
	public delegate void GetCustomSummaryValueEventHandler(object sender, GetCustomSummaryValueEventArgs e);
	public delegate void CompareNodeValuesEventHandler(object sender, CompareNodeValuesEventArgs e);
	public delegate void InvalidNodeExceptionEventHandler(object sender, InvalidNodeExceptionEventArgs e);

	public delegate void ColumnChangedEventHandler(object sender, ColumnChangedEventArgs e);
	public delegate void FocusedColumnChangedEventHandler(object sender, FocusedColumnChangedEventArgs e);
	public delegate void FocusedNodeChangedEventHandler(object sender, FocusedNodeChangedEventArgs e);

	public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);
	
	/// <summary>
	/// Before-action delegates for dragging, expanding, collapsing and focusing, plus per-cell
	/// editor and style lookups.
	/// </summary>
	public delegate void BeforeDragNodeEventHandler(object sender, BeforeDragNodeEventArgs e);
	public delegate void BeforeExpandEventHandler(object sender, BeforeExpandEventArgs e);
	public delegate void BeforeCollapseEventHandler(object sender, BeforeCollapseEventArgs e);
	public delegate void BeforeFocusNodeEventHandler(object sender, BeforeFocusNodeEventArgs  e);
	public delegate void GetCustomNodeCellEditEventHandler(object sender, GetCustomNodeCellEditEventArgs  e);
	public delegate void GetCustomNodeCellStyleEventHandler(object sender, GetCustomNodeCellStyleEventArgs e);
	
	/// <summary>
	/// None is 0 and the rest number upward from Empty at 1 in declaration order, so inserting a
	/// member shifts the values of all later ones.
	/// </summary>
	public enum HitInfoType {
		None = 0,
		Empty,
		ColumnButton,
		BehindColumn,
		Column, ColumnEdge,
		RowIndicator, RowIndicatorEdge,
		RowIndent, Row,
		RowPreview,
		RowFooter,
		Cell, Button,
		StateImage, SelectImage,
		SummaryFooter,
		CustomizationForm,
		VScrollBar, HScrollBar
	}

	#region Custom Draw Handlers

	/// <summary>
	/// Each custom draw handler receives area-specific arguments, except
	/// CustomDrawFooterEventHandler, which takes the general CustomDrawEventArgs.
	/// </summary>
	public delegate void CustomDrawColumnHeaderEventHandler(object sender, CustomDrawColumnHeaderEventArgs e);
	public delegate void CustomDrawEmptyAreaEventHandler(object sender, CustomDrawEmptyAreaEventArgs e);
	public delegate void CustomDrawFooterCellEventHandler(object sender, CustomDrawFooterCellEventArgs e);
	public delegate void CustomDrawRowFooterEventHandler(object sender, CustomDrawRowFooterEventArgs e);
	public delegate void CustomDrawRowFooterCellEventHandler(object sender, CustomDrawRowFooterCellEventArgs e);
	public delegate void CustomDrawNodeButtonEventHandler(object sender, CustomDrawNodeButtonEventArgs e);
	public delegate void CustomDrawNodeCellEventHandler(object sender, CustomDrawNodeCellEventArgs e);
	public delegate void CustomDrawNodeImagesEventHandler(object sender, CustomDrawNodeImagesEventArgs e);
	public delegate void CustomDrawNodeIndicatorEventHandler(object sender, CustomDrawNodeIndicatorEventArgs e);
	public delegate void CustomDrawNodePreviewEventHandler(object sender, CustomDrawNodePreviewEventArgs e);
	public delegate void CustomDrawFooterEventHandler(object sender, CustomDrawEventArgs e);

	#endregion
}
