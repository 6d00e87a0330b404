using System.Collections.Generic;

namespace JalteTia.IndexServer
{
  /// <summary>
  /// Turns session options given as properties into the SessionOptions object the server takes.
  /// </summary>
  public class IXSessionOptions
  {
    public static SessionOptions makeSessOptsObj(IXProperties sessOpts)
    {
      List<KeyValue> options = new List<KeyValue>();
      foreach (KeyValuePair<string, string> e in sessOpts)
      {
        KeyValue kv = new KeyValue();
        kv.key = e.Key;
        kv.value = e.Value;
        options.Add(kv);
      }
      SessionOptions so = new SessionOptions();
      so.options = options.ToArray();
      return so;
    }
  }
}
