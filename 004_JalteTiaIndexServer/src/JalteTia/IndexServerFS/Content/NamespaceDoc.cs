/*
 * Empty class in the content namespace, with no members or behaviour.
 */
using JalteTia.IndexServer;


namespace JalteTia.IndexServerFS.Content
{
	class NamespaceDoc
	{
	}
}
