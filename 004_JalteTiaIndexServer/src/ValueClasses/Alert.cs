/*
 * Holds one alert. Source, destination and time each appear twice, once as an int and once as a
 * string.
 */
namespace JalteTia.IndexServer
{
  public class Alert : ValueClass
  {
    public int dest;
    public string destName;
    public int extra1;
    public int extra2;
    public string memo;
    public int objId;
    public int source;
    public string sourceName;
    public int time;
    public string timeIso;
    public int type;
  }
}
