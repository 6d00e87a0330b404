using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeConfigFileC : IxDataStream.Serialize
    {
        public override object createObject() { return new ConfigFileC(); }
        public override object createArray(int size) { return new ConfigFileC[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            ConfigFileC val = (ConfigFileC)obj;
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            ConfigFileC val = (ConfigFileC)obj;
        }
    }
}
