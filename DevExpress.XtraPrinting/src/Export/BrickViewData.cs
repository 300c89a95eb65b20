/*
 * Holds what an exporter needs to render one brick: an optional style, a bounding rectangle and a
 * table of extra values keyed by view data kind, such as text.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
namespace DevExpress.XtraPrinting.Export {
	#region BrickViewData
	public class BrickViewData {
		BrickStyle style = null;
		Rectangle bounds = Rectangle.Empty;
		Hashtable brickViewDataKinds = new Hashtable();
		public BrickViewData(Rectangle bounds) {
			this.bounds = bounds;
		}
		public BrickViewData(BrickStyle style, Rectangle bounds) : this(bounds) {
			this.style = style;
		}
		/// <summary>
		/// Stores the text under the Text kind, so the indexer returns it for that kind.
		/// </summary>
		public BrickViewData(BrickStyle style, Rectangle bounds, string text) : this(style, bounds) {
			brickViewDataKinds[BrickViewDataKind.Text] = text;
		}
		[Description("An indexer that returns the Object object representing the view data item of the specified kind. ")]
		public object this[BrickViewDataKind kind] {
			// A kind that was never set reads as null, not as a thrown error. Storing null also
			// reads back as null.
			get { return brickViewDataKinds.ContainsKey(kind) ? brickViewDataKinds[kind] : null; }
			set { brickViewDataKinds[kind] = value; }
		}
		[Description("Gets or sets the BrickStyle instance used to render a brick to an appropriate format.")]
		public BrickStyle Style { get { return style; } set { style = value; } }
		[Description("Gets or sets a rectangle object specifying the height, width and location of the brick.")]
		public Rectangle Bounds { get { return bounds; } set { bounds = value; } }
	}
	#endregion
}
