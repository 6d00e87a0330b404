/*
 * A ValueClass subtype with no fields of its own; only base fields are streamed.
 */
namespace JalteTia.IndexServer
{
  public class NotifyMessageResult : ValueClass
  {
  }
}
