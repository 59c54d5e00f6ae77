// Build step: copies a reference System.Windows.Forms.dll with AxHost made non-public, so the
// stand-in System.Windows.Forms.AxHost in stubs/ is the only one the compilers see.
using Mono.Cecil;

using var module = ModuleDefinition.ReadModule(args[0]);
var axHost = module.GetType("System.Windows.Forms.AxHost");
axHost.Attributes = (axHost.Attributes & ~TypeAttributes.VisibilityMask) | TypeAttributes.NotPublic;
System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(args[1])));
module.Write(args[1]);
