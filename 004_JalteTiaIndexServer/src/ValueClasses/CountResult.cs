/*
 * Holds item counts as ints and byte totals as longs, so a byte total can go past the int range
 * while a count cannot.
 */
namespace JalteTia.IndexServer
{
  public class CountResult
  {
    public long attBytesCount;
    public int docAttachCount;
    public long docBytesCount;
    public int docCount;
    public int docVersionsCount;
    public int otherAttachVersionsCount;
    public long otherAttVersBytesCount;
    public long otherDocVersBytesCount;
    public int structCount;
  }
}
