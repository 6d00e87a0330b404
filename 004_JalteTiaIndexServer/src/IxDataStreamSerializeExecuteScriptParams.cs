using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeExecuteScriptParams : IxDataStream.Serialize
    {
        public override Object createObject()
        {
            return new ExecuteScriptParams();
        }
        public override Object createArray(int size)
        {
            return new ExecuteScriptParams[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            ExecuteScriptParams objCasted = (ExecuteScriptParams)obj;
            objCasted.functionName = strm.readString();
            objCasted.functionParams = strm.readArrayString();
            objCasted.scriptCode = (FileData)strm.readObject();
            objCasted.scriptEngine = strm.readString();
            objCasted.scriptObjId = strm.readString();
            objCasted.scriptString = strm.readString();
        }
        public override void write(IxDataStream.Output strm, Object obj)
        {
            ExecuteScriptParams objCasted = (ExecuteScriptParams)obj;
            strm.writeString(objCasted.functionName);
            strm.writeArrayString(objCasted.functionParams);
            strm.writeObject(objCasted.scriptCode);
            strm.writeString(objCasted.scriptEngine);
            strm.writeString(objCasted.scriptObjId);
            strm.writeString(objCasted.scriptString);
        }
    }
}
