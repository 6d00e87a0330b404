/*
 * Stores a term with nine fixed language string slots, lang1 to lang9, plus guid, an int status
 * and a stamp; unused slots stay null.
 */
namespace JalteTia.IndexServer
{
  public class TranslateTermData : ValueClass
  {
    public string guid;
    public string lang1;
    public string lang2;
    public string lang3;
    public string lang4;
    public string lang5;
    public string lang6;
    public string lang7;
    public string lang8;
    public string lang9;
    public int status;
    public string TStamp;
  }
}
