namespace JalteTia.IndexServer
{
  /// <summary>
  /// Base of the value classes. changedMembers holds one bit per member changed since the object was
  /// made; the stream carries it from version 7.0.0.30 on and reads -1 (all members) before that.
  /// </summary>
  public class ValueClass
  {
    public long changedMembers;

    public ValueClass()
    {
    }

    public ValueClass(ValueClass rhs)
    {
      changedMembers = rhs.changedMembers;
    }

    public void setChangedMember(long member)
    {
      changedMembers |= member;
    }
  }
}
