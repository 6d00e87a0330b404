/*
 * Declares an empty class with no members or base type.
 */
namespace JalteTia.IndexServer
{
  public class UserTaskSortOrderC
  {
  }
}
