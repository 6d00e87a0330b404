/*
 * Carries a user profile as four KeyValue arrays, default, group, user and combined options, plus
 * user and group ids and two flags to exclude default or group values.
 */
namespace JalteTia.IndexServer
{
  public class UserProfile : ValueClass
  {
    public KeyValue[] defaultOptions;
    public bool excludeDefaultValues;
    public bool excludeGroupValues;
    public int groupId;
    public KeyValue[] groupOptions;
    public KeyValue[] options;
    public string userId;
    public KeyValue[] userOptions;
  }
}
