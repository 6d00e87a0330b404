// Files of this library use the nested types of the IxDataStream class (Input, Output, Method,
// Registry) by their bare names; a global using static brings them into every file.
global using static JalteTia.IndexServer.IxDataStream;

namespace JalteTia.Common { }
