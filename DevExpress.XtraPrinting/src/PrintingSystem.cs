/*
 * Adds a static About method that opens the product's About form.
 */
namespace DevExpress.XtraPrinting {
  using DevExpress.Utils.About;

  public partial class PrintingSystem {
    public static void About() {
      AboutForm.Show(typeof(PrintingSystem), ProductKind.XtraPrinting, new int[] { 66, 67 });
    }
  }
}
