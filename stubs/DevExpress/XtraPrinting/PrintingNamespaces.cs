// Stand-in for small printing-suite types 003 names: CharSetConverter, CompositeLink, and namespaces its usings name (compiled into 003).
using System.ComponentModel;

namespace DevExpress.XtraPrinting.Design {
	public class CharSetConverter : StringConverter { }
}
namespace DevExpress.XtraPrintingLinks {
	public class CompositeLink : DevExpress.XtraPrinting.Link { }
}
namespace DevExpress.XtraPrinting.Context { }
namespace DevExpress.XtraPrinting.Drawing { }
namespace DevExpress.XtraPrinting.Native.LinkSerializers { }
