/*
 * Links two nodes by int ids nodeFrom and nodeTo, with a type and a done flag.
 */
namespace JalteTia.IndexServer
{
  public class WFNodeAssoc : ValueClass
  {
    public bool done;
    public int nodeFrom;
    public int nodeTo;
    public int type;
  }
}
