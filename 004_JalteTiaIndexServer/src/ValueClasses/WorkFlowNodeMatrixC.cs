/*
 * Declares an empty class with no fields, methods or base type.
 */
namespace JalteTia.IndexServer
{
  public class WorkFlowNodeMatrixC
  {
  }
}
