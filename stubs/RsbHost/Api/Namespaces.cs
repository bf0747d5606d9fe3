// Stands in for the integration engine: namespaces that 003_MelmeTro's files import (with `using`) but take
// no type from. A namespace only exists in C# when it holds a type, so each holds one empty internal class.

namespace System.Data.RSBusUtils { internal static class NamespaceHolder { } }
namespace System.Data.RSSBus.RSBWebProxy.RSB { internal static class NamespaceHolder { } }
namespace rsbplugins { internal static class NamespaceHolder { } }
namespace MelmeTro.Core { internal static class NamespaceHolder { } }
namespace MelmeTro.QbOps.QbOpsBase.RSB { internal static class NamespaceHolder { } }
