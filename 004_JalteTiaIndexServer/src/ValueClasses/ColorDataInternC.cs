/*
 * Holds an int for each string field of ColorData, named ln plus that field.
 */
namespace JalteTia.IndexServer
{
  public class ColorDataInternC
  {
    public int lnGuid;
    public int lnName;
    public int lnTStamp;
  }
}
