/*
 * Checks IxDataStream serialization on its own, with no server: a value object graph written and
 * read back, fields dropped when writing for an older stream version, and refusal of unknown types
 * and newer versions. RoundTrip writes with a chosen version but reads with MAX_STREAM_VERSION, so
 * the writer's version decides which fields travel and the reader only caps it.
 */
using System.IO;
using JalteTia.IndexServer;
using Xunit;

public class ProtocolTests
{
  static Sord RoundTrip(Sord sord, string version)
  {
    MemoryStream buf = new MemoryStream();
    IxDataStream.Output output = new IxDataStream.Output(buf, IxDataStreamRegistry.getRegistry(), version);
    output.writeObject(sord);
    output.writeObject(sord); // the second write is a back reference
    buf.Position = 0;
    IxDataStream.Input input = new IxDataStream.Input(buf, IxDataStreamRegistry.getRegistry(), IxDataStream.MAX_STREAM_VERSION);
    Sord back = (Sord)input.readObject();
    // Reading the back reference yields the very object read first, so shared references survive a
    // round trip.
    Assert.Same(back, input.readObject());
    return back;
  }

  static Sord MakeSord()
  {
    // key appears twice in objKeys with a null between, and version fills both attVersion and
    // docVersion, to check shared and null references; the empty string in data must stay empty.
    ObjKey key = new ObjKey { name = "INVOICE", data = new[] { "4711", "" } };
    DocVersion version = new DocVersion { id = 3, url = "http://x/doc?id=3" };
    return new Sord
    {
      id = 12, name = new string('n', 20000) + "\u00e4\u20ac", maskName = "Invoice",
      objKeys = new[] { key, null, key }, attVersion = version, docVersion = version,
      parentIds = new[] { "1", "2" }, aclItems = new AclItem[0], changedMembers = 5,
    };
  }

  [Fact]
  public void ValueClassWithNestedObjectsArraysAndLongStringsRoundTrips()
  {
    Sord back = RoundTrip(MakeSord(), IXServicePortC.STREAM_VERSION);
    Assert.Equal(12, back.id);
    Assert.Equal(MakeSord().name, back.name);
    Assert.Equal(3, back.objKeys.Length);
    Assert.Null(back.objKeys[1]);
    Assert.Same(back.objKeys[0], back.objKeys[2]);
    Assert.Equal(new[] { "4711", "" }, back.objKeys[0].data);
    Assert.Same(back.attVersion, back.docVersion);
    Assert.Equal("http://x/doc?id=3", back.docVersion.url);
    Assert.Equal(new[] { "1", "2" }, back.parentIds);
    Assert.Empty(back.aclItems);
    Assert.Equal(5, back.changedMembers);
  }

  [Fact]
  public void FieldsOfNewerVersionsAreDroppedAtAnOlderOne()
  {
    Sord back = RoundTrip(MakeSord(), "7.0.0.20");
    Assert.Null(back.maskName);      // from 7.0.0.28
    Assert.Null(back.attVersion);    // from 7.0.40.7
    Assert.Equal(-1, back.changedMembers); // from 7.0.0.30
    Assert.Equal(12, back.id);
    Assert.Equal("http://x/doc?id=3", back.docVersion.url);
  }

  [Fact]
  public void UnknownTypeNameIsRefused()
  {
    MemoryStream buf = new MemoryStream();
    IxDataStream.Output output = new IxDataStream.Output(buf, IxDataStreamRegistry.getRegistry(), IXServicePortC.STREAM_VERSION);
    // Writes an int and a type name that no class is registered for, where a serialized object
    // would begin.
    output.writeInt(1);
    output.writeUTF("no.such.Type");
    buf.Position = 0;
    IxDataStream.Input input = new IxDataStream.Input(buf, IxDataStreamRegistry.getRegistry(), IxDataStream.MAX_STREAM_VERSION);
    IOException e = Assert.Throws<IOException>(() => input.readObject());
    Assert.Contains("Unknown class name no.such.Type", e.Message);
    // Writing a type absent from the registry, such as StringBuilder, fails too.
    Assert.Throws<IOException>(() => output.writeObject(new System.Text.StringBuilder()));
  }

  [Fact]
  public void NewerStreamVersionIsRefused()
  {
    MemoryStream buf = new MemoryStream();
    new IxDataStream.Output(buf, IxDataStreamRegistry.getRegistry(), "9.0.0.0");
    buf.Position = 0;
    Assert.Throws<IOException>(() => new IxDataStream.Input(buf, IxDataStreamRegistry.getRegistry(), IXServicePortC.STREAM_VERSION));
  }
}
