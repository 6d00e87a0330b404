using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeEditInfoZ : IxDataStreamSerializeValueClass
    {
        public override System.Object createObject()
        {
            return new EditInfoZ();
        }
        public override System.Object createArray(int size)
        {
            return new EditInfoZ[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            base.read(strm, obj);
            EditInfoZ v = (EditInfoZ)obj;
            v.bset = strm.readLong();
            v.sordZ = (SordZ)strm.readObject();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            base.write(strm, obj);
            EditInfoZ v = (EditInfoZ)obj;
            strm.writeLong(v.bset);
            strm.writeObject(v.sordZ);
        }
    }
}
