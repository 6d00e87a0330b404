/*
 * Records one replication run: archive desc, guid and short name, imEx and succ ints, and begin,
 * date and end stamps as strings.
 */
namespace JalteTia.IndexServer
{
  public class RepliHist : ValueClass
  {
    public string arcDesc;
    public string arcGuid;
    public string arcShort;
    public int id;
    public int imEx;
    public int succ;
    public string tSBegin;
    public string tSDate;
    public string tSEnd;
  }
}
