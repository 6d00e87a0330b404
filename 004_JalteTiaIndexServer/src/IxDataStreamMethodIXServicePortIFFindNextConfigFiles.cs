/*
 * Moves one findNextConfigFiles call of IXServicePortIF across an IxDataStream. read and write
 * carry the search id, two int bounds, a ConfigFileZ, the returned FindResult and an exception
 * text in one order, and execute runs the call on a target. After execute, the reference arguments
 * are cleared, leaving the result or the exception for the reply.
 */
namespace JalteTia.IndexServer {
  using System;


  internal class IxDataStreamMethodIXServicePortIFFindNextConfigFiles
    : IxDataStream.Method
  {
    internal ClientInfo ci;
    internal string searchId;
    /// <summary>
    /// idx and max are passed straight to findNextConfigFiles and written as plain ints; no range
    /// check happens in this class.
    /// </summary>
    internal int idx;
    internal int max;
    internal ConfigFileZ configFileZ;
    internal FindResult ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override object createObject() {
      return new IxDataStreamMethodIXServicePortIFFindNextConfigFiles();
    }

    public override object createArray(int size) {
      return new IxDataStreamMethodIXServicePortIFFindNextConfigFiles[size];
    }

    public override void read(IxDataStream.Input strm, object obj) {
      IxDataStreamMethodIXServicePortIFFindNextConfigFiles o = (IxDataStreamMethodIXServicePortIFFindNextConfigFiles)obj;
      o.ci = (ClientInfo)strm.readObject();
      o.searchId = strm.readString();
      o.idx = strm.readInt();
      o.max = strm.readInt();
      o.configFileZ = (ConfigFileZ)strm.readObject();
      o.ixdatastreamMethodReturn = (FindResult)strm.readObject();
      o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj) {
      IxDataStreamMethodIXServicePortIFFindNextConfigFiles o = (IxDataStreamMethodIXServicePortIFFindNextConfigFiles)obj;
      strm.writeObject(o.ci);
      strm.writeString(o.searchId);
      strm.writeInt(o.idx);
      strm.writeInt(o.max);
      strm.writeObject(o.configFileZ);
      strm.writeObject(o.ixdatastreamMethodReturn);
      strm.writeString(o.ixdatastreamMethodException);
    }

    public override string getInterfaceName() {
      return "IXServicePortIF";
    }

    public override void execute(object targetInterface) {
      try {
        IXServicePortIF port = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = port.findNextConfigFiles(ci, searchId, idx, max, configFileZ);
        }
      catch(Exception ixdatastreamMethodException) {
        this.ixdatastreamMethodException = ixdatastreamMethodException.ToString();
      }
      finally {
        // Only the reference fields are nulled. idx and max are value types and keep the request's
        // numbers, so an idx of 0 and a max of 50 would still read 0 and 50 after execute and be
        // written again.
        ci = null;
        searchId = null;
        configFileZ = null;
      }
    }
  }
}
