/*
 * Holds one point as int x and y coordinates, both zero by default.
 */
namespace JalteTia.IndexServer
{
  public class PointInfo
  {
    public int x;
    public int y;
  }
}
