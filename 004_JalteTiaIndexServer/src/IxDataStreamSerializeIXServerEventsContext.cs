namespace JalteTia.IndexServer {
  [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
  internal class IxDataStreamSerializeIXServerEventsContext
    : IxDataStreamSerializeValueClass
  {
    public override object createObject()
    {
      return new IXServerEventsContext();
    }

    public override object createArray(int size)
    {
      return new IXServerEventsContext[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
      base.read(strm, obj);
      IXServerEventsContext o = (IXServerEventsContext)obj;
      o.ci = (ClientInfo)strm.readObject();
      o.url = strm.readString();
      o.user = (UserInfo)strm.readObject();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      base.write(strm, obj);
      IXServerEventsContext o = (IXServerEventsContext)obj;
      strm.writeObject(o.ci);
      strm.writeString(o.url);
      strm.writeObject(o.user);
    }
  }
}
