/*
 * Pairs a counter name with an int value.
 */
namespace JalteTia.IndexServer
{
  public class CounterInfo : ValueClass
  {
    public string name;
    public int value;
  }
}
