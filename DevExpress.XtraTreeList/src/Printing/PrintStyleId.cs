/*
 * Gives each print style a fixed integer index, 0 to 7, matching the nested PrintStyle enum's
 * order.
 */
using System;

namespace DevExpress.XtraTreeList.Printing {
  public class PrintStyleId {
    public static int HeaderPanel { get { return 0; } }
    public static int Row { get { return 1; } }
    public static int Lines { get { return 2; } }
    public static int Preview { get { return 3; } }
    public static int FooterPanel { get { return 4; } }
    public static int GroupFooter { get { return 5; } }
    public static int EvenRow { get { return 6; } }
    public static int OddRow{ get { return 7; } }
    /// <summary>
    /// Names come in enum value order, so entry i names the style whose property returns i.
    /// </summary>
    public static string[] GetStyleNames() { return Enum.GetNames(typeof(PrintStyle)); }
    public enum PrintStyle { HeaderPanel, Row, Lines, Preview, FooterPanel, GroupFooter, EvenRow, OddRow }
  }
}
