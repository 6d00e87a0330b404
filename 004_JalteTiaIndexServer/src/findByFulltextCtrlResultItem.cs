namespace JalteTia.IndexServer
{
  /// <summary>
  /// The note field is only on the wire from stream version 8000000003 on; older streams leave it
  /// null.
  /// </summary>
  public class FindByFulltextCtrlResultItem
  {

    /// <summary>note with the text found. Can be null if the text is found in any attribute.</summary>
    public Note note;

    /// <summary>sord with the text found if the text is not found in a note. </summary>
    public Sord sord;

    /// <summary>create TStamp string of the Sord or Note</summary>
    public string TStamp;
  }
}
