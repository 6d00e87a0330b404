// Files of this library say "using IxDataStream;" and use its nested types (Input, Output, Method,
// Registry) by their bare names: IxDataStream is a class, so that name stands as an empty namespace
// and the nested types come in through a global using static.
global using static JalteTia.IndexServer.IxDataStream;

namespace IxDataStream { }
namespace JalteTia.Common { }
