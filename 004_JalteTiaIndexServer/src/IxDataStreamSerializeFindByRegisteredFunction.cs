namespace JalteTia.IndexServer {
  [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
  internal class IxDataStreamSerializeFindByRegisteredFunction
    : IxDataStreamSerializeValueClass
  {
    public override object createObject()
    {
      return new FindByRegisteredFunction();
    }

    public override object createArray(int size)
    {
      return new FindByRegisteredFunction[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
      base.read(strm, obj);
      FindByRegisteredFunction o = (FindByRegisteredFunction)obj;
      o.args = (Any)strm.readObject();
      o.functionName = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      base.write(strm, obj);
      FindByRegisteredFunction o = (FindByRegisteredFunction)obj;
      strm.writeObject(o.args);
      strm.writeString(o.functionName);
    }
  }
}
