/*
 * Extends ObjDataC with one more int field, lnDesc, a block of GUID_ string fields, and a shared
 * SordZ instance whose bset has every bit set.
 */
namespace JalteTia.IndexServer
{
  public class SordC : ObjDataC
  {
    /// <summary>
    /// bset of -1 as a signed 64-bit long is all 64 bits set; this one object is shared by every
    /// reader of mbAll.
    /// </summary>
    public static readonly SordZ mbAll = new SordZ(-1);

    /// <summary>
    /// These GUID_ fields are per-instance strings with no initializer, so each is null on a new
    /// SordC.
    /// </summary>
    public string GUID_ADMINISTRATION_BASE;
    public string GUID_COLD_BACKGROUND_IMAGES;
    public string GUID_IX_SCRIPTING_BASE;
    public string GUID_REPLICATION_BASE;
    public string GUID_SCRIPTING_BASE;
    public string GUID_WFNODE_ICON_BEGINNODE;
    public string GUID_WFNODE_ICON_COLLECTNODE;
    public string GUID_WFNODE_ICON_CYCLE_BEGIN;
    public string GUID_WFNODE_ICON_CYCLE_END;
    public string GUID_WFNODE_ICON_IFNODE;
    public string GUID_WFNODE_ICON_PERSONNODE;
    public string GUID_WFNODE_ICON_SET_SERVER_ID;
    public string GUID_WFNODE_ICON_SPLITNODE;
    public string GUID_WFNODE_ICON_TERMINATE;
    public string GUID_WIN_SCRIPTING_BASE;
    public string GUID_WORKFLOW_ICONS_BASE;
    public int lnDesc;
  }
}
