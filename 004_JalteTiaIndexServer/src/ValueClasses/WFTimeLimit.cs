/*
 * Holds one escalation step: a time limit as int and Iso string, a user, and an overTimeLimit
 * flag.
 */
namespace JalteTia.IndexServer
{
  public class WFTimeLimit : ValueClass
  {
    public bool overTimeLimit;
    public int timeLimit;
    public string timeLimitIso;
    public int userId;
    public string userName;
  }
}
