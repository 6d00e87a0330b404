namespace JalteTia.IndexServer {
  [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
  internal class IxDataStreamSerializeEvent
    : IxDataStreamSerializeValueClass
  {
    public override object createObject()
    {
      return new Event();
    }

    public override object createArray(int size)
    {
      return new Event[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
      base.read(strm, obj);
      Event o = (Event)obj;
      if (strm.longVersion >= 8000010005L) {
      o.acl = strm.readString();
      }
      o.any = (Any)strm.readObject();
      o.busId = strm.readLong();
      o.data = strm.readArrayByte();
      o.id = strm.readLong();
      o.param1 = strm.readLong();
      o.param2 = strm.readString();
      o.senderId = strm.readLong();
      o.type = strm.readLong();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      base.write(strm, obj);
      Event o = (Event)obj;
      if (strm.longVersion >= 8000010005L) {
      strm.writeString(o.acl);
      }
      strm.writeObject(o.any);
      strm.writeLong(o.busId);
      strm.writeArrayByte(o.data);
      strm.writeLong(o.id);
      strm.writeLong(o.param1);
      strm.writeString(o.param2);
      strm.writeLong(o.senderId);
      strm.writeLong(o.type);
    }
  }
}
