/*
 * Declares NamespaceDoc, an empty class in the server events namespace.
 */
namespace JalteTia.IndexServerFW.ServerEvents {
    class NamespaceDoc { }
}
