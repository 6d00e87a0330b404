/*
 * Holds one mask line: key, name, grid positions for the label and the edit field, min and max,
 * tab order, an ACL as a string and as an AclItem array, and bool flags. maskId links the line to
 * its mask only by id, not by reference.
 */
namespace JalteTia.IndexServer
{
  public class DocMaskLine : ValueClass
  {
    public int access;
    public string acl;
    public AclItem[] aclItems;
    public bool canEdit;
    public string comment;
    public string defaultValue;
    public bool disableWordWheel;
    public int editCol;
    public int editRow;
    public int editWidth;
    public string externalData;
    public bool hidden;
    public int id;
    public bool important;
    public string key;
    public int labelCol;
    public int labelRow;
    public int maskId;
    public int max;
    public int min;
    public string name;
    public bool nextTab;
    public bool onlyBuzzwords;
    public bool postfixAsterix;
    public bool prefixAsterix;
    public bool readOnly;
    public int tabOrder;
    public bool translate;
    public int type;
    public bool version;
  }
}
