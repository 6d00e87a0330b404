/*
 * Empty class that gives the IndexServer namespace a type.
 */
namespace JalteTia.IndexServer {
	class NamespaceDoc
	{
	}
}
