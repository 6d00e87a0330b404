// STAND-IN: the marker interface of the outside serialization library "byps" that the classes in
// 004_JalteTiaIndexServer/src/subs implement. No package registry serves that library; this one line
// lets them compile.
namespace byps { public interface BSerializable { } }
