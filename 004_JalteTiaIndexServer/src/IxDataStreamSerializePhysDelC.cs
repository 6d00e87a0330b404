/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializePhysDelC : IxDataStreamSerializePhysDelDataC
    {
        public override object createObject()
        {
            return new PhysDelC();
        }

        public override object createArray(int size)
        {
            return new PhysDelC[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            /*EMPTY CLASS*/
            PhysDelC val = (PhysDelC)obj;
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            /*EMPTY CLASS*/
            PhysDelC val = (PhysDelC)obj;
        }
    }
}
