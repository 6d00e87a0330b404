namespace JalteTia.IndexServer {
  [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
  internal class IxDataStreamSerializeFindByVersion
    : IxDataStreamSerializeValueClass
  {
    public override object createObject()
    {
      return new FindByVersion();
    }

    public override object createArray(int size)
    {
      return new FindByVersion[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
      base.read(strm, obj);
      FindByVersion o = (FindByVersion)obj;
      o.versionComment = strm.readString();
      o.versionMD5 = strm.readString();
      o.versionNumber = strm.readString();
      o.workVersionOnly = strm.readBoolean();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      base.write(strm, obj);
      FindByVersion o = (FindByVersion)obj;
      strm.writeString(o.versionComment);
      strm.writeString(o.versionMD5);
      strm.writeString(o.versionNumber);
      strm.writeBoolean(o.workVersionOnly);
    }
  }
}
