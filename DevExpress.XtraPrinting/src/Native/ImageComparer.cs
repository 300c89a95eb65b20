/*
 * Compares two images by converting each to a byte array and checking the arrays byte by byte. An
 * exception during conversion yields false, as do null arrays.
 */
using System.Drawing;

namespace DevExpress.XtraPrinting.Native {
	public class ImageComparer {
		public static bool Equals(Image x, Image y) {
			try {
				return Equals(PSConvert.ImageToArray(x), PSConvert.ImageToArray(y));
			} catch {
			}
			return false;
		}
		static bool Equals(byte[] x, byte[] y) {
			if(x != null && y != null && x.Length == y.Length) {
				for(int i = 0; i < x.Length; i++) 
					if(x[i] != y[i]) return false;
				return true;
			}
			return false;
		}
	}

}
