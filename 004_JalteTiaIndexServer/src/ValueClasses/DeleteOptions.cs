/*
 * Holds five bool delete flags and two string limits, maxIDate and maxTStamp. Every flag starts
 * false.
 */
namespace JalteTia.IndexServer
{
  public class DeleteOptions : ValueClass
  {
    public bool deleteDocumentVersionsOnly;
    public bool deleteExpiredOnly;
    public bool deleteFinally;
    public bool deleteResidueFree;
    public bool folderMustBeEmpty;
    public string maxIDate;
    public string maxTStamp;
  }
}
