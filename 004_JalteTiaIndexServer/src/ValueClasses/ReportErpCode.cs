/*
 * Describes one report code by id and name, with limited and verbose flags.
 */
namespace JalteTia.IndexServer
{
  public class ReportErpCode : ValueClass
  {
    public int id;
    public bool limited;
    public string name;
    public bool verbose;
  }
}
