namespace JalteTia.IndexServer
{
  public class EditInfoC
  {
  }
}
