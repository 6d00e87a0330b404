namespace JalteTia.IndexServer {
  [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
  internal class IxDataStreamSerializeFulltextConfig
    : IxDataStreamSerializeValueClass
  {
    public override object createObject()
    {
      return new FulltextConfig();
    }

    public override object createArray(int size)
    {
      return new FulltextConfig[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
      base.read(strm, obj);
      FulltextConfig o = (FulltextConfig)obj;
      o.flags = strm.readInt();
      o.knowlegeMapUrl = strm.readString();
      o.source = strm.readInt();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      base.write(strm, obj);
      FulltextConfig o = (FulltextConfig)obj;
      strm.writeInt(o.flags);
      strm.writeString(o.knowlegeMapUrl);
      strm.writeInt(o.source);
    }
  }
}
