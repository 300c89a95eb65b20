/*
 * Loads named appearance schemes for a TreeList from an XML file and applies them to the control's
 * styles. The constructor collects the name attribute of every StyleName element into a list,
 * headed by "(Default)", and Styles exposes that list for selection. LoadScheme either restores
 * the tree list's default styles or searches the XML for the StyleName with the requested name.
 * For that element, each Style child sets font and colors, and EvenRowEnabled or OddRowEnabled
 * children toggle row styles, all inside one BeginUpdate/EndUpdate batch.
 */
using System;
using System.IO;
using System.Xml;
using System.Windows.Forms;
using System.Collections;
using System.Drawing;
using DevExpress.Utils;
using DevExpress.XtraTreeList;

namespace DevExpress.XtraTreeList.Design
{
	public class XStyles
	{
		#region Private Variables

		private XmlDocument xmlStyles = new XmlDocument();
		private XmlNode nStyles = null;
		private ArrayList styles = new System.Collections.ArrayList();
		private string DefStyle = "(Default)";
		#endregion

		#region Private Methods
		private string FindFileName()
		{
			// Passing "System" to the constructor resolves to this file name in the system folder.
			return System.Environment.GetFolderPath(Environment.SpecialFolder.System) + @"\DevExpress.XtraTreeList.Styles.xml";
		}
		#endregion

		#region Public Properties
		public object[] Styles
		{
			get { return styles.ToArray(); }
		}
		#endregion

		#region Constructors
		public XStyles(string styleFileName)
		{
			if (styleFileName == "System")
			{
				styleFileName = FindFileName();
			}

			// The default entry is added before the file check, so it is listed even when no file
			// loads, and LoadScheme recognizes it by name.
			this.styles.Add(this.DefStyle);

			if (File.Exists(styleFileName))
			{
				this.xmlStyles.Load(styleFileName);
				this.nStyles = this.xmlStyles.DocumentElement;
				this.CreateStyleNames(this.nStyles, styles);
			}
			else
			{
				// When the file is missing, nStyles stays null, so a later LoadScheme with a null
				// node returns without changing anything.
				MessageBox.Show("File " + styleFileName + " is not found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}
		#endregion

		#region Private Methods
		private void CreateStyleNames(XmlNode node, ArrayList styles)
		{
			// Recursion continues below a matched element, so nested StyleName elements are listed
			// as well.
			if (node.Name == "StyleName") styles.Add(node.Attributes["name"].Value);

			node = node.FirstChild;
			while (node != null)
			{
				this.CreateStyleNames(node, styles);
				node = node.NextSibling;
			}
		}

		private void SetStyleEnabled(ViewStyle vs, bool b)
		{
			if (vs == null) return;
			if (b) vs.Options |= StyleOptions.StyleEnabled;
			else vs.Options &= ~StyleOptions.StyleEnabled;
		}

		private void LoadSchemeRow(XmlNode node, TreeList treeList)
		{
			if (node.Name == "Style")
			{
				XmlNode nname = node.FirstChild;
				// The element's first child, its text, is the style name looked up in
				// treeList.Styles, and unknown names are skipped.
				ViewStyle vs = treeList.Styles[nname.Value];
				if (vs == null) return;

				FontStyle fs = FontStyle.Regular;
				if (Convert.ToBoolean(node.Attributes["b"].Value)) fs |= FontStyle.Bold;
				if (Convert.ToBoolean(node.Attributes["i"].Value)) fs |= FontStyle.Italic;
				if (Convert.ToBoolean(node.Attributes["u"].Value)) fs |= FontStyle.Underline;
				if (Convert.ToBoolean(node.Attributes["s"].Value)) fs |= FontStyle.Strikeout;

				string fname = node.Attributes["fontname"].Value;
				int fsize = Convert.ToInt32(node.Attributes["fontsize"].Value);

				// Colors are hex ARGB strings, for example "FF0000FF" parses to 4278190335, which
				// truncates to int -16776961, opaque blue.
				vs.BackColor = Color.FromArgb((int)(Convert.ToInt64(@"0x" + node.Attributes["backcolor"].Value, 16)));
				vs.ForeColor = Color.FromArgb((int)(Convert.ToInt64(@"0x" + node.Attributes["forecolor"].Value, 16)));
				try
				{
					vs.Font = new Font(fname, (float)fsize, fs);
				}
				catch
				{
					// If the named font cannot be created, Arial is used with the same size and
					// style.
					vs.Font = new Font("Arial", (float)fsize, fs);
				}
			}
			if (node.Name == "EvenRowEnabled") SetStyleEnabled(treeList.Styles["EvenRow"], Convert.ToBoolean(node.FirstChild.Value));
			if (node.Name == "OddRowEnabled") SetStyleEnabled(treeList.Styles["OddRow"], Convert.ToBoolean(node.FirstChild.Value));
		}

		private void LoadSchemeMain(XmlNode node, string stylename, TreeList treeList)
		{
			// After a match its subtree is not searched again, but the parent's loop still visits
			// later siblings, so a repeated name is applied again.
			if (node.Name == "StyleName" && node.Attributes["name"].Value == stylename)
			{
				node = node.FirstChild;
				while (node != null)
				{
					this.LoadSchemeRow(node, treeList);
					node = node.NextSibling;
				}
				return;
			}


			node = node.FirstChild;
			while (node != null)
			{
				this.LoadSchemeMain(node, stylename, treeList);
				node = node.NextSibling;
			}
		}
		#endregion

		#region Public Methods
		public void LoadScheme(XmlNode node, string stylename, TreeList treeList)
		{
			// The default scheme never touches the XML.
			if (stylename == this.DefStyle)
			{
				treeList.RestoreDefaultStyles();
				return;
			}

			// A null node falls back to the loaded document root.
			if (node == null) 
				node = this.nStyles;
			if (node == null) 
				return;
			
			// The finally block makes EndUpdate run even if a malformed attribute throws during
			// parsing.
			treeList.BeginUpdate();
			try
			{
				this.LoadSchemeMain(node, stylename, treeList);
			}
			finally
			{
				treeList.EndUpdate();
			}
		}
		#endregion
	}
}
