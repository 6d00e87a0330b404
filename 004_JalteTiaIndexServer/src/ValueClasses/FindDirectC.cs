/*
 * Holds twenty-two FIELD_ strings, all null until assigned, since the class sets none of them.
 * IDATE, XDATE and DELDATE each come in plain, _MONTH and _YEAR forms, and OBJ_KEY has a
 * _TOKENIZED form.
 */
namespace JalteTia.IndexServer
{
  public class FindDirectC
  {
    public string FIELD_DELDATE;
    public string FIELD_DELDATE_MONTH;
    public string FIELD_DELDATE_YEAR;
    public string FIELD_DESC;
    public string FIELD_EXT;
    public string FIELD_GUID;
    public string FIELD_ID;
    public string FIELD_IDATE;
    public string FIELD_IDATE_MONTH;
    public string FIELD_IDATE_YEAR;
    public string FIELD_MASK_ID;
    public string FIELD_MASK_NAME;
    public string FIELD_NAME;
    public string FIELD_OBJ_KEY;
    public string FIELD_OBJ_KEY_TOKENIZED;
    public string FIELD_OWNER;
    public string FIELD_OWNER_ID;
    public string FIELD_TSTAMP;
    public string FIELD_TYPE;
    public string FIELD_XDATE;
    public string FIELD_XDATE_MONTH;
    public string FIELD_XDATE_YEAR;
  }
}
