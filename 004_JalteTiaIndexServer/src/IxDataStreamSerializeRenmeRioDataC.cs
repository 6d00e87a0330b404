namespace JalteTia.IndexServer {
  [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
  internal class IxDataStreamSerializeRenmeRioDataC
    : IxDataStream.Serialize
  {
    public override object createObject()
    {
      return new RenmeRioDataC();
    }

    public override object createArray(int size)
    {
      return new RenmeRioDataC[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
      RenmeRioDataC o = (RenmeRioDataC)obj;
      o.lnIxId = strm.readInt();
      o.lnName = strm.readInt();
      o.lnValue = strm.readInt();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      RenmeRioDataC o = (RenmeRioDataC)obj;
      strm.writeInt(o.lnIxId);
      strm.writeInt(o.lnName);
      strm.writeInt(o.lnValue);
    }
  }
}
