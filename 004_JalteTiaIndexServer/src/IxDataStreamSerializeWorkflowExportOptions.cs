using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeWorkflowExportOptions : IxDataStream.Serialize
    {
        public override object createObject() { return new WorkflowExportOptions(); }
        public override object createArray(int size) { return new WorkflowExportOptions[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            WorkflowExportOptions val = (WorkflowExportOptions)obj;
            val.characterSet = strm.readString();
            val.flowId = strm.readString();
            val.flowVersId = strm.readString();
            val.wordWrap = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            WorkflowExportOptions val = (WorkflowExportOptions)obj;
            strm.writeString(val.characterSet);
            strm.writeString(val.flowId);
            strm.writeString(val.flowVersId);
            strm.writeString(val.wordWrap);
        }
    }
}
