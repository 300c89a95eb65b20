/*
 * Pools disposable objects so that equal ones are shared. GetObject returns a stored equal object
 * and disposes the argument; if none is found, it stores and returns the argument. Disposing the
 * container disposes every stored object.
 */
namespace DevExpress.XtraPrinting.Native {
	using System;
	using System.Collections;

	public class ObjectContainer : IDisposable {
		protected virtual bool AreEqual(object obj1, object obj2) {
			return obj1.Equals(obj2);
		}
		protected object GetObject(IDisposable obj) {
			for(int n = 0; n < objects.Count; n++) {
				if(AreEqual(objects[n], obj)) {
					obj.Dispose();
					return objects[n];
				}
			}
			objects.Add(obj);
			return obj;
		}
		#region IDisposable implementation
		public void Dispose() {
			foreach(IDisposable obj in objects) {
				obj.Dispose();
			}
			objects.Clear();
		}
		#endregion
		ArrayList objects = new ArrayList();
	}

	internal class StylesContainer : ObjectContainer {
		public InnerBrickStyle GetStyle(BrickStyle style) {
			// A style of exactly BrickStyle type is wrapped in InnerBrickStyle before pooling;
			// subclasses are pooled as they are.
			if(style.GetType().Equals(typeof(BrickStyle)))
				style = new InnerBrickStyle(style);
			return GetObject(style) as InnerBrickStyle;
		}
	}
}
