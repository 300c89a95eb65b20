/*
 * Turns a document's bricks into lines of separator-delimited text. WriteTo collects the bricks of
 * every band, wraps each one that has text into a TextLayoutControl with its bounds, and sorts
 * them top to bottom. It then starts a new line whenever IsVerticalLayout finds the next control
 * below the previous one. Within a line, controls run left to right: single-cell controls write
 * one field, and multi-cell ones write their first text row inline and their later rows on
 * following lines, padded so the cells stay under their first-row columns.
 */
using System;
using System.Collections;
using System.Diagnostics;
using System.Drawing;
using System.IO;

using DevExpress.XtraPrinting.Native;

namespace DevExpress.XtraPrinting.Export.Text {
	public class TextDocument {
		Document document;
		/// <summary>
		/// The separator is a tab unless the constructor receives a non-null one.
		/// </summary>
		string separator = "\t";
		bool quoteStringsWithSeparators;

		ArrayList pageHeadLayoutGrid = new ArrayList();
		ArrayList pageHeadLayoutGridH = new ArrayList();

		ArrayList layoutGrid = new ArrayList();
		ArrayList layoutGridH = new ArrayList();

		ArrayList pageFootLayoutGrid = new ArrayList();
		ArrayList pageFootLayoutGridH = new ArrayList();

		public TextDocument(Document document, string separator) {
			this.document = document;
			if(separator != null) {
				this.separator = separator;
			}
		}

		public TextDocument(Document document, string separator, bool quoteStringsWithSeparators) :
			this(document, separator) {
			this.quoteStringsWithSeparators = quoteStringsWithSeparators;
		}

		#region Main algorithm

		float GetYCenter(ref RectangleF rect) {
			return rect.Y + rect.Height / 2;
		}

		/// <summary>
		/// Decides whether the second control starts a new line. The answer is yes when both
		/// distances are non-negative. When one distance is positive and the other negative, it is
		/// yes only if the positive one is at least as large in magnitude. Otherwise the answer is
		/// no.
		/// </summary>
		bool Process(float dc, float db) {
			if(dc > 0)
				return ProcessPositiveDc(dc, db);
			if(dc < 0)
				return ProcessNegativeDc(dc, db);
			return ProcessZeroDc(dc, db);
		}

		bool Process2(float a1, float a2) {
			return Math.Abs(a1) >= Math.Abs(a2);
		}

		bool ProcessPositiveDc(float dc, float db) {
			if(db > 0)
				return true;
			if(db < 0)
				return Process2(dc, db);
			return true;
		}

		bool ProcessNegativeDc(float dc, float db) {
			if(db > 0)
				return Process2(db, dc);
			if(db < 0)
				return false;
			return false;
		}

		bool ProcessZeroDc(float dc, float db) {
			if(db > 0)
				return true;
			if(db < 0)
				return false;
			return true;
		}

		/// <summary>
		/// dc is how far the top of bounds2 lies below the middle of bounds1, and db is how far the
		/// middle of bounds2 lies below the bottom of bounds1. With bounds1 at Y 0 and height 20, a
		/// bounds2 at Y 15 and height 20 gives dc 5 and db 5, so a new line starts. A bounds2 at Y
		/// 12 and height 4 gives dc 2 and db -6, so it stays on the same line.
		/// </summary>
		bool IsVerticalLayout(RectangleF bounds1, RectangleF bounds2) {
			if(bounds2.Top < bounds1.Top) {
				throw new TextException("Export error");
			}
			float dc = bounds2.Top - GetYCenter(ref bounds1);
			float db = GetYCenter(ref bounds2) - bounds1.Bottom;
			return Process(dc, db);
		}

		void ProcessText(ref string text) {
			// A string is only wrapped in quotes; with an empty separator every string matches and
			// gets quoted.
			if(text.IndexOf(separator) >= 0) {
				text = "\"" + text + "\"";
			}
		}

		/// <summary>
		/// The strings are changed in place inside the table obtained from the brick.
		/// </summary>
		void ProcessTexts(TextLayoutTable texts) {
			for(int i = 0; i < texts.Count; i++) {
				for(int j = 0; j < texts[i].Length; j++) {
					ProcessText(ref texts[i][j]);
				}
			}
		}

		TextLayoutTable GetTexts(Brick brick) {
			if(brick == null) {
				return null;
			}
			return brick.GetTextView();
		}
		ArrayList CreateLayoutControls(ICollection bricks) {
			ArrayList controls = new ArrayList(2000);
			foreach(Brick brick in bricks) {
				TextLayoutTable texts = GetTexts(brick);
				// A brick with no text table or an empty one produces no field.
				if(texts == null || texts.Count == 0) {
					continue;
				}
				if(quoteStringsWithSeparators) {
					ProcessTexts(texts);
				}
				controls.Add(new TextLayoutControl(texts, brick.Rect));
			}
			// ArrayList.Sort is not stable, so controls with equal Y may come out in any order.
			controls.Sort(new TextLayoutControl.YComparer());
			return controls;
		}
		int CalcMaxColumns(TextLayoutControl control) {
			int maxColumns = 0;
			for(int i = 0; i < control.Texts.Count; i++) {
				if(control.Texts[i].Length > maxColumns) {
					maxColumns = control.Texts[i].Length;
				}
			}
			return maxColumns;
		}
		int FindFirstLayoutControl(ArrayList layoutControls) {
			for(int i = 0; i < layoutControls.Count; i++) {
				TextLayoutControl item = (TextLayoutControl)layoutControls[i];
				if(item != null && item.IsSignificantControl) {
					return i;
				}
			}
			return -1;
		}
		void WriteSeparators(StreamWriter writer, int count) {
			for(int j = 0; j < count; j++) {
				writer.Write(separator);
			}
		}
		/// <summary>
		/// Each cell is followed by a separator, and the remainder is padded up to maxColumns:
		/// cells "a" and "b" with maxColumns 4 give a, tab, b and then three tabs.
		/// </summary>
		void WriteCompoundControlRow(StreamWriter writer, TextLayoutControl control, int row, int maxColumns) {
			for(int j = 0; j < control.Texts[row].Length; j++) {
				writer.Write(control.Texts[row][j] + separator);
			}
			WriteSeparators(writer, maxColumns - control.Texts[row].Length);
		}
		void WriteCompoundControls(StreamWriter writer, ArrayList compoundList, ArrayList compoundListPos, ArrayList compoundListMaxColumns) {
			if(compoundList.Count == 0) {
				return;
			}
			int[] maxRows = new int[compoundList.Count];
			int mrows = 0;
			for(int i = 0; i < maxRows.Length; i++) {
				TextLayoutControl control = (TextLayoutControl)compoundList[i];
				maxRows[i] = control.Texts.Count;
				if(maxRows[i] > mrows) {
					mrows = maxRows[i];
				}
			}
			// WriteRow has already written row 0. A later row is padded first by one separator per
			// control before the compound, since controls between two compounds are single fields
			// one separator wide. A compound with fewer rows fills its place with maxColumns
			// separators.
			for(int row = 1; row < mrows; row++) {
				int prev_pos = -1;
				writer.WriteLine();
				for(int i = 0; i < compoundList.Count; i++) {
					TextLayoutControl control = (TextLayoutControl)compoundList[i];
					int pos = (int)compoundListPos[i];
					if(prev_pos >= 0)
						WriteSeparators(writer, pos - prev_pos - 1);
					else
						WriteSeparators(writer, pos);
					prev_pos = pos;
					int maxColumns = (int)compoundListMaxColumns[i];
					if(row < maxRows[i]) {
						WriteCompoundControlRow(writer, control, row, maxColumns);
					} else {
						WriteSeparators(writer, maxColumns);
					}
				}
			}
		}
		void WriteRow(StreamWriter writer, ArrayList row) {
			if(row.Count == 0) {
				return;
			}
			ArrayList compoundList = new ArrayList();
			ArrayList compoundListPos = new ArrayList();
			ArrayList compoundListMaxColumns = new ArrayList();
			// The recorded positions are indices in this X-sorted row, not column counts. With A
			// (single), B (2x2) and C (single), line one is A, b00, b01, C, each followed by a
			// separator, and line two is one separator, then b10 and b11.
			row.Sort(new TextLayoutControl.XComparer());
			for(int i = 0; i < row.Count; i++) {
				TextLayoutControl control = row[i] as TextLayoutControl;
				if(control != null) {
					if(control.IsCompoundControl) {
						int maxColumns = CalcMaxColumns(control);
						compoundList.Add(control);
						compoundListPos.Add(i);
						compoundListMaxColumns.Add(maxColumns);
						WriteCompoundControlRow(writer, control, 0, maxColumns);
					} else {
						writer.Write(control.Texts[0][0] + separator);
					}
				}
			}
			// Clearing lets the caller keep filling the same list for the next line.
			row.Clear();
			WriteCompoundControls(writer, compoundList, compoundListPos, compoundListMaxColumns);
			writer.WriteLine();
		}
		public void WriteTo(StreamWriter writer) {
			RootDocumentBand root = ((PSDocument)document).Root;
			try {
				ProgressReflector.Initialize(root.RootInfo.BrickCount);

				BrickList brickList = new BrickList();
				// The bricks of all bands are collected into one list before any layout is done.
				using(DocumentBandEnumeratorWithMajorOffset enumerator = new DocumentBandEnumeratorWithMajorOffset((PSDocument)document)) {
					while(enumerator.MoveNext())
						brickList.AddRange(enumerator.Current.Bricks);

					if(brickList.Count > 0) {
						WriteTo(writer, brickList);
					}
				}
			} finally {
				ProgressReflector.MaximizeValue();
			}
		}
		void WriteTo(StreamWriter writer, ICollection bricks) {
			ArrayList layoutControls = CreateLayoutControls(bricks);
			int firstControlIndex = FindFirstLayoutControl(layoutControls);
			if(firstControlIndex < 0) {
				return;
			}
			ArrayList row = new ArrayList();
			TextLayoutControl control = (TextLayoutControl)layoutControls[firstControlIndex];
			row.Add(control);
			// Each control is compared with the previous one, not with the first control of the
			// line. Progress is advanced for each significant control after the first.
			for(int i = firstControlIndex + 1; i < layoutControls.Count; i++) {
				TextLayoutControl item = (TextLayoutControl)layoutControls[i];
				if(item == null || !item.IsSignificantControl) {
					continue;
				}
				if(IsVerticalLayout(control.Bounds, item.Bounds)) {
					WriteRow(writer, row);
				}
				control = item;
				row.Add(control);
				ProgressReflector.Value++;
			}
			WriteRow(writer, row);
		}

		#endregion
	}
	class TextLayoutControl {
		TextLayoutTable texts;
		RectangleF bounds;

		public TextLayoutControl(TextLayoutTable texts, RectangleF bounds) {
			this.bounds = bounds;
			this.texts = texts;
		}

		public RectangleF Bounds { get { return bounds; } }

		public TextLayoutTable Texts { get { return texts; } }
		public bool IsCompoundControl {
			get {
				return Texts != null && (Texts.Count > 1 || Texts.Count == 1 && Texts[0].Length > 1);
			}
		}
		/// <summary>
		/// A significant control is either compound or has a single non-empty cell, so WriteRow
		/// never writes a null or empty field for a single control.
		/// </summary>
		public bool IsSignificantControl {
			get {
				if(Texts != null) {
					if(Texts.Count > 1 || Texts.Count == 1 && Texts[0].Length > 1 ||
						Texts.Count == 1 && Texts[0].Length == 1 && Texts[0][0] != null && Texts[0][0] != string.Empty) {
						return true;
					}
				}
				return false;
			}
		}

		#region XComparer
		public class XComparer : IComparer {
			#region IComparer Members

			public int Compare(object x, object y) {
				TextLayoutControl texLayout1 = (TextLayoutControl)x;
				TextLayoutControl texLayout2 = (TextLayoutControl)y;
				if(texLayout1.Bounds.X < texLayout2.Bounds.X) {
					return -1;
				}
				if(texLayout1.Bounds.X > texLayout2.Bounds.X) {
					return 1;
				}
				return 0;
			}

			#endregion
		}
		#endregion

		#region YComparer
		public class YComparer : IComparer {
			#region IComparer Members
			public int Compare(object x, object y) {
				TextLayoutControl texLayout1 = (TextLayoutControl)x;
				TextLayoutControl texLayout2 = (TextLayoutControl)y;
				if(texLayout1.Bounds.Y < texLayout2.Bounds.Y) {
					return -1;
				}
				if(texLayout1.Bounds.Y > texLayout2.Bounds.Y) {
					return 1;
				}
				return 0;
			}
			#endregion
		}
		#endregion
	}
	public class TextException : Exception {
		public TextException() {
		}
		public TextException(string message) : base(message) {
		}
		public TextException(string message, Exception innerEx) : base(message, innerEx) {
		}
	}
}
