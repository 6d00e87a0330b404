/*
 * Holds an int exception type with message, details, ticket and callId strings.
 */
namespace JalteTia.IndexServer
{
  public class IXExceptionData : ValueClass
  {
    public string callId;
    public string details;
    public int exceptionType;
    public string message;
    public string ticket;
  }
}
