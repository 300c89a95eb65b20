/*
 * Pairs a brick with the page it sits on, and keeps such pairs in a list without duplicates. Two
 * pairs are equal when their bricks and pages are equal, not when they are the same object. The
 * collection can be sorted by page index and then by each brick's top edge on its page. It can
 * also return all bricks of one page, or the first pair that holds a given brick.
 */
using System;
using System.Collections;

using DevExpress.XtraPrinting;

namespace DevExpress.XtraPrinting.Native {
	public class BrickPagePair {
		Brick brick;
		Page page;
		public static BrickPagePair Empty { get { return new BrickPagePair(null, null); } }
		public Brick Brick { get { return brick; } }
		public Page Page { get { return page; } }
		public BrickPagePair(Brick brick, Page page) {
			this.brick = brick;
			this.page = page;
		}
		public override bool Equals(object obj) {
			BrickPagePair p = obj as BrickPagePair;
			if(p == null) return false;
			// Two pairs are equal when each member is equal or both are null, so Empty equals any
			// other pair of nulls.
			return object.Equals(brick, p.Brick) && object.Equals(page, p.Page);
		}
		public override int GetHashCode() {
			return base.GetHashCode ();
		}
	}

	public class BrickPagePairCollection : CollectionBase {
		#region Brick comparer
		class BrickPositionComparer : IComparer {
			public int Compare(object x, object y) {
				BrickPagePair xp = x as BrickPagePair;
				BrickPagePair yp = y as BrickPagePair;
				int pageDiff = Comparer.Default.Compare(xp.Page.Index, yp.Page.Index);
				if(pageDiff == 0) {
					// Top edges are rounded to whole numbers before comparing, so tops of 10.2 and
					// 9.8 both become 10 and sort as equal.
					int xValue = Convert.ToInt32(xp.Page.GetBrickBounds(xp.Brick).Y);
					int yValue = Convert.ToInt32(yp.Page.GetBrickBounds(yp.Brick).Y);
					return Comparer.Default.Compare(xValue, yValue);
				}
				return pageDiff;
			}
		}
		#endregion
		static IComparer brickComparer = new BrickPositionComparer();
		public static IComparer BrickComparer { get { return brickComparer; } }
		public BrickPagePair this[int index] { 
			get { return (BrickPagePair)InnerList[index]; }
		}
		public bool Contains(BrickPagePair pair) {
			return List.Contains(pair);
		}
		public int Add(BrickPagePair pair) {
			// Adding a pair equal to one already stored adds nothing and returns the existing
			// index.
			if(!InnerList.Contains(pair))
				return InnerList.Add(pair);
			else 
				return InnerList.IndexOf(pair);
		}
		public void Remove(BrickPagePair pair) {
			if(InnerList.Contains(pair))
				InnerList.Remove(pair);
		}
		public void Sort(IComparer sortComparer) {
			if(sortComparer != null)
				InnerList.Sort(sortComparer);
		}
		public Brick[] GetBricks(int pageIndex) {
			ArrayList list = new ArrayList();
			for(int i = 0; i < Count; i++) {
				if(this[i].Page.Index == pageIndex) {
					list.Add(this[i].Brick);
				}
			}
			return (Brick[])list.ToArray(typeof(Brick));
		}
		public BrickPagePair FindFirst(Brick brick) {
			for(int i = 0; i < Count; i++) 
				if(this[i].Brick.Equals(brick)) return this[i];
			return null;
		}
	}
}
