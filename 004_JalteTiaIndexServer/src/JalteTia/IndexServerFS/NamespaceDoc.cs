/*
 * Empty class that gives the IndexServerFS namespace a type.
 */
namespace JalteTia.IndexServerFS {
	class NamespaceDoc
	{
	}
}
