// Stand-in for DevExpress.XtraEditors.PictureEdit: a PictureBox whose EditValue is an Image or image bytes.
using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class PictureEdit : PictureBox
    {
        object editValue;

        /// <summary>
        /// The picture is always zoomed to fit here, unlike the suite's editor, which takes its
        /// size mode from its Properties.
        /// </summary>
        public PictureEdit() { SizeMode = PictureBoxSizeMode.Zoom; }

        public RepositoryItemPictureEdit Properties { get; } = new RepositoryItemPictureEdit();
        public event EventHandler EditValueChanged;

        public object EditValue
        {
            get => editValue;
            set
            {
                editValue = value;
                Image = value is Image img ? img : value is byte[] bytes && bytes.Length > 0 ? Image.FromStream(new MemoryStream(bytes)) : null;
                EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }
    }
}
