/*
 * Describes a freehand stroke as a PointInfo array with widths and a strikeout colour.
 */
namespace JalteTia.IndexServer
{
  public class NoteFreehand
  {
    public PointInfo[] points;
    public int strikeoutColor;
    public int strikeoutWidth;
    public int width;
  }
}
