/*
 * Groups licence switches: a long run of bool flags that start false, two int licence counts that
 * start at zero, a serno string and a features int array that stays null until set.
 */
namespace JalteTia.IndexServer
{
  public class License : ValueClass
  {
    public bool backup;
    public bool cold;
    public bool demoVersion;
    public bool dispatchFolder;
    public bool domea;
    public bool emailOnly;
    public int[] features;
    public bool fultext;
    public bool httpServer;
    public bool indexServer;
    public bool limitedIg;
    public bool limitedVersion;
    public int nbOfIgLicenses;
    public int nbOfServerLicenses;
    public bool professional;
    public bool replication;
    public bool sapALink;
    public string serno;
    public bool signature;
    public bool stack;
    public bool tobid;
    public bool xmlImport;
  }
}
