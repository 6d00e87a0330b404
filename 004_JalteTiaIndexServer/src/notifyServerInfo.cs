namespace JalteTia.IndexServer
{
  /// <summary>
  /// Serialized after the ValueClass base data, ocrCount before scanCount.
  /// </summary>
  public class NotifyServerInfo : ValueClass
  {

    /// <summary>remaining number of OCR documents to process.</summary>
    public int ocrCount;

    /// <summary>remaining number of scans to process.</summary>
    public int scanCount;
  }
}
