// Stand-in for the editors' localizer base (DevExpress.XtraEditors.Controls.Localizer) and its StringId.
using System.ComponentModel;
using DevExpress.Utils.Localization;

namespace DevExpress.XtraEditors.Controls {
	// The ids 002's EditorLocalization answers; [Description] holds the default text of those the editors show.
	public enum StringId {
		[Description("")] None,
		[Description("Append")] Button_Add,
		[Description("Cancel Edit")] Button_CancelEdit,
		[Description("Edit")] Button_Edit,
		[Description("End Edit")] Button_EndEdit,
		[Description("First")] Button_First,
		[Description("Last")] Button_Last,
		[Description("Next")] Button_Next,
		[Description("Next Page")] Button_NextPage,
		[Description("Previous")] Button_Prev,
		[Description("Previous Page")] Button_PrevPage,
		[Description("Delete")] Button_Remove,
		CalcButtonBackSpace, CalcButtonClearAll, CalcButtonClearEntry, CalcButtonMC, CalcButtonMR, CalcButtonMS,
		CalcButtonMultiplyMemory, CalcButtonSqrt, CalcError,
		[Description("&Cancel")] CancelButton,
		[Description("&Copy")] ContextButtonCopy,
		[Description("Cu&t")] ContextButtonCut,
		[Description("&Delete")] ContextButtonDelete,
		[Description("&Paste")] ContextButtonPaste,
		[Description("Select &All")] ContextButtonSelectAll,
		[Description("&Undo")] ContextButtonUndo,
		CopyCommand, CutCommand, DeleteCommand, Error, HasValueChecked, HasValueIndeterminate, HasValueUnchecked,
		ImageColorTransparentCustom, ImageColorTransparentNone, ImageColorTransparentTransparent, ImageHasNoImage, ImagePopupClear,
		ImagePopupToday,
		[Description("Record {0} of {1}")] Label_Position,
		LoadCommand, Null,
		[Description("&OK")] OKButton,
		ObjectMemberEditor_ValueIsNull, OpenImageFilterText, OperationValueError, OutOfMemoryException_MemoryBrickInvalidArrayLength,
		PasteCommand, Picture_LoadFromFileDialog, Picture_LoadFromFileFilter, Picture_SaveToFileDialog, Picture_UnknownPictureFormat,
		Picture_UnsupportedPictureFormat, Picture_UnsupportedPictureFormatMessageBoxMessage, Picture_UnsupportedPictureFormats,
		SaveCommand, TextEditor_NewTextValueException_NotValidText, TextEditor_NewTextValueException_ObjectValueTypeRequired,
		[Description("&Abort")] XtraMessageBoxAbortButtonText,
		[Description("&Cancel")] XtraMessageBoxCancelButtonText,
		XtraMessageBoxCloseString,
		[Description("&Ignore")] XtraMessageBoxIgnoreButtonText,
		XtraMessageBoxNextString,
		[Description("&No")] XtraMessageBoxNoButtonText,
		[Description("&OK")] XtraMessageBoxOkButtonText,
		XtraMessageBoxPrevString,
		[Description("&Retry")] XtraMessageBoxRetryButtonText,
		[Description("&Yes")] XtraMessageBoxYesButtonText
	}

	public abstract class Localizer : XtraLocalizer<StringId> { }
}
