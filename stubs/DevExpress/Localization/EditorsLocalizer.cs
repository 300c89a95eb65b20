// Stand-in for the editors' localizer base (DevExpress.XtraEditors.Controls.Localizer) and its StringId.
using DevExpress.Utils.Localization;

namespace DevExpress.XtraEditors.Controls {
	// The ids 002's EditorLocalization answers; their default text is the id's name.
	public enum StringId {
		/// <summary>
		/// Only some ids, in name order; the library's enum has many more, so numeric values may
		/// differ from its own.
		/// </summary>
		None, Button_Add, Button_CancelEdit, Button_Edit, Button_EndEdit, Button_First, Button_Last, Button_Next, Button_NextPage,
		Button_Prev, Button_PrevPage, Button_Remove, CalcButtonBackSpace, CalcButtonClearAll, CalcButtonClearEntry, CalcButtonMC,
		CalcButtonMR, CalcButtonMS, CalcButtonMultiplyMemory, CalcButtonSqrt, CalcError, CancelButton, ContextButtonCopy,
		ContextButtonCut, ContextButtonDelete, ContextButtonPaste, ContextButtonSelectAll, ContextButtonUndo, CopyCommand, CutCommand,
		DeleteCommand, Error, HasValueChecked, HasValueIndeterminate, HasValueUnchecked, ImageColorTransparentCustom,
		ImageColorTransparentNone, ImageColorTransparentTransparent, ImageHasNoImage, ImagePopupClear, ImagePopupToday, Label_Position,
		LoadCommand, Null, OKButton, ObjectMemberEditor_ValueIsNull, OpenImageFilterText, OperationValueError,
		OutOfMemoryException_MemoryBrickInvalidArrayLength, PasteCommand, Picture_LoadFromFileDialog, Picture_LoadFromFileFilter,
		Picture_SaveToFileDialog, Picture_UnknownPictureFormat, Picture_UnsupportedPictureFormat,
		Picture_UnsupportedPictureFormatMessageBoxMessage, Picture_UnsupportedPictureFormats, SaveCommand,
		TextEditor_NewTextValueException_NotValidText, TextEditor_NewTextValueException_ObjectValueTypeRequired,
		XtraMessageBoxAbortButtonText, XtraMessageBoxCancelButtonText, XtraMessageBoxCloseString, XtraMessageBoxIgnoreButtonText,
		XtraMessageBoxNextString, XtraMessageBoxNoButtonText, XtraMessageBoxOkButtonText, XtraMessageBoxPrevString,
		XtraMessageBoxRetryButtonText, XtraMessageBoxYesButtonText
	}

	/// <summary>
	/// Empty in this stub, unlike the library's Localizer, which offers a static Active instance.
	/// </summary>
	public abstract class Localizer : XtraLocalizer<StringId> { }
}
