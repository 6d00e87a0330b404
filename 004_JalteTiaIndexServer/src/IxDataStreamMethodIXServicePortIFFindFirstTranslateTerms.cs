using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms : IxDataStream.Method
    {
        internal JalteTia.IndexServer.ClientInfo ci;
        internal JalteTia.IndexServer.FindTranslateTermInfo findInfo;
        internal int max;
        internal FindResult ixdatastreamMethodReturn;
        internal String ixdatastreamMethodException;
    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms();
    }
    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms)obj;
      ixdatastreamMethod.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
      ixdatastreamMethod.findInfo = (JalteTia.IndexServer.FindTranslateTermInfo)strm.readObject();
      ixdatastreamMethod.max = strm.readInt();
      ixdatastreamMethod.ixdatastreamMethodReturn = (FindResult)strm.readObject();
      ixdatastreamMethod.ixdatastreamMethodException = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms)obj;
      strm.writeObject(ixdatastreamMethod.ci);
      strm.writeObject(ixdatastreamMethod.findInfo);
      strm.writeInt(ixdatastreamMethod.max);
      strm.writeObject(ixdatastreamMethod.ixdatastreamMethodReturn);
      strm.writeString(ixdatastreamMethod.ixdatastreamMethodException);
    }
    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }
    public override void execute(Object targetInterface)
    {
      try {
      try {
      IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
      // On success the result replaces whatever this field held; if the call throws, the field
      // keeps its old value, null on a fresh object, and the exception text records why.
      ixdatastreamMethodReturn = servicePortIF.findFirstTranslateTerms(ci, findInfo, max);
      } catch (Exception ixDataStreamException) {
        ixdatastreamMethodException = ixDataStreamException.ToString();
      }    } finally {
        // The two object arguments are cleared after the call; max is an int and keeps its value.
        ci = null;
        findInfo = null;
      }
    }
  }
}
