namespace JalteTia.IndexServer {
  [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
  internal class IxDataStreamSerializeObleVanStopC
    : IxDataStream.Serialize
  {
    public override object createObject()
    {
      return new ObleVanStopC();
    }

    public override object createArray(int size)
    {
      return new ObleVanStopC[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
      ObleVanStopC o = (ObleVanStopC)obj;
      o.lnStopword = strm.readInt();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      ObleVanStopC o = (ObleVanStopC)obj;
      strm.writeInt(o.lnStopword);
    }
  }
}
