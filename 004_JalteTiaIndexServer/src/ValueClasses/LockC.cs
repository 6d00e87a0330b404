namespace JalteTia.IndexServer
{
  public class LockC
  {
  }
}
