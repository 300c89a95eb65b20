// Stand-in for DevExpress.XtraEditors.Mask (MaskType, AutoCompleteType, MaskProperties): settings read by TextEdit's input filter.
namespace DevExpress.XtraEditors.Mask
{
    public enum MaskType { DateTimeAdvancingCaret, Numeric, RegEx, Regular }
    public enum AutoCompleteType { }

    public class MaskProperties
    {
        public MaskType MaskType { get; set; }
        public string EditMask { get; set; } = "";
        public AutoCompleteType AutoComplete { get; set; }
        public bool BeepOnError { get; set; }
        public bool IgnoreMaskBlank { get; set; } = true;
        public char PlaceHolder { get; set; } = '_';
        public bool SaveLiteral { get; set; } = true;
        public bool ShowPlaceHolders { get; set; } = true;
    }
}
