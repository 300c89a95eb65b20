/*
 * Breaks a string into the lines it wraps into inside a rectangle, and stores each line as a
 * string element of this list. Split finds the first and last characters that are neither control
 * nor whitespace, and handles the trivial cases directly. Otherwise it measures character ranges
 * in batches of 32 using a clone of the StringFormat. FillLineSplitter then walks the returned
 * regions in order and groups characters into lines by their vertical bounds. Split stores rect
 * and pageUnit for the measurement helpers, so it must run before the indexer is read.
 */
namespace DevExpress.XtraPrinting.Export.Pdf {
	using System;
	using System.Collections;
	using System.Drawing;
    using DevExpress.XtraPrinting.Native;
	using CharacterRange = System.Drawing.CharacterRange;

	public partial class GdiTextLineSplitterOld : ArrayList {
		/// <summary>
		/// Copies count ranges into the start of to, reading from from at startIndexFrom onward.
		/// </summary>
		static void CopyRanges(CharacterRange[] from, CharacterRange[] to, int startIndexFrom, int count) {
			int iTo = startIndexFrom;
			for(int i = 0; i < count; i++, iTo++)
				to[i] = from[iTo];
		}
		public string this[int index] {
			get { return (string)base[index]; }
		}

		string text;
		Font font;
		StringFormat sf;
		RectangleF rect;
		GraphicsUnit pageUnit;
		int startIndex;
		int finishIndex;

		public GdiTextLineSplitterOld(string text, Font font, StringFormat sf) {
			this.text = text;
			this.font = font;
			this.sf = sf;
		}
		internal void Add(string str) {
			base.Add(str);
		}
		int GetFirstValidSymbol() {
			for(int i = 0; i < text.Length; i++) {
				if(!Char.IsControl(text[i]) && !Char.IsWhiteSpace(text[i]))
					return i;
			}
			return -1;
		}
		int GetLastValidSymbol() {
			for(int i = text.Length - 1; i >= 0; i--) {
				if(!Char.IsControl(text[i]) && !Char.IsWhiteSpace(text[i]))
					return i;
			}
			return -1;
		}
		Region[] MeasureCharacterRangesImpl(StringFormat stringFormat) {
			RectangleF rect1 = rect;
			// The layout rectangle is measured one font height taller than the stored rect.
			float fontHeight = GraphicsUnitConverter.PixelToDoc(font.GetHeight());
			rect1.Height += fontHeight;
			return Measurement.MeasureCharacterRanges(text, font, rect1, stringFormat, pageUnit);
		}
		Region[] CalcRegions(CharacterRange[] ranges) {
			const int MaxBufferSize = 32;
			StringFormat format = (StringFormat)sf.Clone();
			int length = ranges.Length;
			// Larger arrays are cut into full 32-range batches plus one partial batch. For 70
			// ranges, the batches start at 0 and 32; the loop then exits with startIndex at 96, so
			// the remainder of 6 is copied from 96 - 32 = 64.
			if(length <= MaxBufferSize) {
				format.SetMeasurableCharacterRanges(ranges);
				return MeasureCharacterRangesImpl(format);
			} else {
				ArrayList list = new ArrayList();
				CharacterRange[] rangesPart = new CharacterRange[MaxBufferSize];
				int startIndex;
				for(startIndex = 0; startIndex < length; startIndex += MaxBufferSize) {
					if(startIndex + MaxBufferSize <= length) {
						CopyRanges(ranges, rangesPart, startIndex, MaxBufferSize);
						format.SetMeasurableCharacterRanges(rangesPart);
						list.AddRange(MeasureCharacterRangesImpl(format));
					}
				}
				int remainder = length % MaxBufferSize;
				if(remainder != 0) {
					CharacterRange[] rangesPart2 = new CharacterRange[remainder];
					CopyRanges(ranges, rangesPart2, startIndex - MaxBufferSize, remainder);
					format.SetMeasurableCharacterRanges(rangesPart2);
					list.AddRange(MeasureCharacterRangesImpl(format));
				}
				return (Region[])list.ToArray(typeof(Region));
			}
		}
		void FillLineSplitter(Region[] regions) {
			string str = string.Empty;
			float lastLineBottom = -1;
			int count = 0;
			// Region count matches characters from startIndex onward. A character starts a new
			// line when its top is at or below the bottom of the current line's first character.
			// The value -1 marks that no line has started yet.
			for(int i = startIndex; count < regions.Length; i++, count++) {
				RectangleF regionBounds = Measurement.GetRegionBounds(regions[count], pageUnit);
				if (lastLineBottom == -1) 
					lastLineBottom = regionBounds.Bottom;
				else
					if(regionBounds.Top >= lastLineBottom) {
						Add(str);
						str = string.Empty;
						lastLineBottom = regionBounds.Bottom;
					}
				str += text[i];
			}
			if(str != string.Empty)
				Add(str);
		}
		public void Split(RectangleF rect, GraphicsUnit pageUnit) {
			startIndex = GetFirstValidSymbol();
			finishIndex = GetLastValidSymbol();
			// When no visible character exists, the result is a single empty string.
			if(startIndex == -1 || finishIndex == -1 || finishIndex < startIndex) {
				Add(string.Empty);
				return;
			}
			if(startIndex == finishIndex) {
				Add(text);
				return;
			}
			this.rect = rect;
			this.pageUnit = pageUnit;
			RectangleF first = GetCharacterRect(startIndex);
			RectangleF last = GetCharacterRect(finishIndex);
			// When the last visible character's top lies above the first one's bottom, the text is
			// treated as one line and left unsplit.
			if(!first.IsEmpty && !last.IsEmpty && last.Top < first.Bottom) {
				Add(text);
				return;
			}
			CharacterRange[] ranges = GetMeasurableCharacterRanges();
			Region[] regions = CalcRegions(ranges);
			FillLineSplitter(regions);
		}
	}
}
