// Stand-in for Microsoft Excel (EXCEL.EXE), which 信息统计 → 导出Excel → 是否打开？ 是 starts as <InstallRoot Path>EXCEL.EXE
// "<file>": shows each sheet of the workbook (read by NPOI) as a tab of cells, in a window titled with the file's name.
// The file's backslashes are read as /.
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using NPOI.SS.UserModel;
using NPOI.SS.Util;

static class Excel
{
    [STAThread]
    static void Main(string[] args)
    {
        string file = args[0].Replace('\\', '/');
        IWorkbook book;
        using (FileStream s = File.OpenRead(file)) book = WorkbookFactory.Create(s);
        var tabs = new TabControl { Dock = DockStyle.Fill };
        var formatter = new DataFormatter();
        for (int i = 0; i < book.NumberOfSheets; i++)
        {
            ISheet sheet = book.GetSheetAt(i);
            var grid = new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false };
            int columns = Enumerable.Range(0, sheet.LastRowNum + 1).Select(r => sheet.GetRow(r)?.LastCellNum ?? 0).DefaultIfEmpty().Max();
            for (int c = 0; c < columns; c++) grid.Columns.Add(CellReference.ConvertNumToColString(c), CellReference.ConvertNumToColString(c));
            for (int r = 0; r <= sheet.LastRowNum && columns > 0; r++)
            {
                IRow row = sheet.GetRow(r);
                grid.Rows[grid.Rows.Add(Enumerable.Range(0, columns).Select(c => (object)formatter.FormatCellValue(row?.GetCell(c))).ToArray())].HeaderCell.Value = (r + 1).ToString();
            }
            var page = new TabPage(sheet.SheetName);
            page.Controls.Add(grid);
            tabs.TabPages.Add(page);
        }
        var form = new Form { Text = Path.GetFileName(file) + " - Excel", Width = 900, Height = 600 };
        form.Controls.Add(tabs);
        Application.Run(form);
    }
}
