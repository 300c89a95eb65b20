/*
 * Enumerators over print-document contents that are typed or filtered versions of plain
 * IEnumerator walks. The brick enumerators stop only on items that are Brick, and the reversed
 * variant replaces the array walk with one that runs back to front. The document enumerator chains
 * each page's brick enumerator one after another to produce a single sequence of bricks over all
 * pages.
 */
using System.Collections;
namespace DevExpress.XtraPrinting {
	public class ObjectEnumeratorBase : IEnumerator {
		IList objs;
		IEnumerator en = null;
		public ObjectEnumeratorBase(IList objs) {
			this.objs = objs;
			en = objs.GetEnumerator();
		}
		public object Current { get { return en.Current; } }
		public virtual bool MoveNext() { return en.MoveNext(); }
		public virtual void Reset() { en.Reset(); }
	}
	#region BrickEnumerator
	public class BrickEnumerator : BrickBaseEnumerator{
		internal BrickEnumerator(CompositeBrick brick) : base(brick) {
		}
		new public Brick Current { 
			get { return base.Current as Brick; }
		}
		public override bool MoveNext() {
			// Skips items that are not Brick, so Current is always a Brick after a true return.
			while(base.MoveNext())
				if(base.Current is Brick)
					return true;
			return false;
		}
	}
	#endregion
}
namespace DevExpress.XtraPrinting.Native {
	#region ReversedBrickEnumerator
	public class ReversedBrickEnumerator : BrickEnumerator {
		public ReversedBrickEnumerator(CompositeBrick brick) : base(brick){
		}
		protected override IEnumerator GetEnumerator(global::DevExpress.XtraPrinting.BrickBase[] bricks) {
			return new ReversedEnumerator(bricks);
		}
		class ReversedEnumerator : IEnumerator {
			IList items;
			int index = -1;
			/// <summary>
			/// Reset puts the index at Count, so the first MoveNext lands on the last item.
			/// </summary>
			public ReversedEnumerator(IList items) {
				this.items = items;
				((IEnumerator)this).Reset();
			}
			bool IEnumerator.MoveNext() {
				// The index is decremented before the test. For example, 3 items yield indexes 2,
				// 1 and 0, then false; an empty list yields false at once.
				index--;
				return (index >= 0);
			}
			object System.Collections.IEnumerator.Current {
				get { return items[index]; }
			}
			void IEnumerator.Reset() {
				index = items.Count;
			}
		}
	}
	#endregion
	public class DocumentBrickEnumerator : IEnumerator{
		IEnumerator pageEn;
		BrickEnumerator brickEn;
		public DocumentBrickEnumerator(Document doc) {
			// Opens the first page's brick enumerator. With no pages, brickEn stays null and
			// MoveNext returns false.
			pageEn = doc.Pages.GetEnumerator();
			MoveNextPage();
		}
		object IEnumerator.Current {
			get { return brickEn.Current; }
		}
		public Brick Brick {
			get { return brickEn.Current; }
		}
		public Page Page {
			get { return (Page)pageEn.Current; }
		}
		public bool MoveNext() {
			while(true) {
				// When the current page runs out of bricks, the loop moves to the next page and
				// tries again, so pages without bricks are skipped.
				if((brickEn != null) && (brickEn.MoveNext()))
					return true;
				if(MoveNextPage())
					continue;
				return false;
			}
		}
		public void Reset() {
			// Rewinds the pages and opens the first page's bricks again.
			pageEn.Reset();
			MoveNextPage();
		}
		bool MoveNextPage() {
			if(pageEn.MoveNext()) { 
				brickEn = ((Page)pageEn.Current).GetEnumerator();
				return true;
			}
			return false;
		}
	}
}
