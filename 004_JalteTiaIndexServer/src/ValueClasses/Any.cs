/*
 * Carries a value in separate typed fields, including nested Any arrays and any ValueClass object,
 * with an int type field beside them.
 */
namespace JalteTia.IndexServer
{
  public class Any : ValueClass
  {
    public Any[] anyArray;
    public bool booleanValue;
    public byte[] byteArray;
    public double doubleValue;
    public int intValue;
    public long longValue;
    public ValueClass objectValue;
    public string stringValue;
    public int type;
  }
}
