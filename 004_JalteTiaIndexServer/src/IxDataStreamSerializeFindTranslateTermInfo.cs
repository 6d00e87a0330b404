using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeFindTranslateTermInfo : IxDataStream.Serialize
    {
        public override System.Object createObject()
        {
            return new FindTranslateTermInfo();
        }
        public override System.Object createArray(int size)
        {
            return new FindTranslateTermInfo[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            FindTranslateTermInfo v = (FindTranslateTermInfo)obj;
            v.inclDeleted = strm.readBoolean();
            if (strm.longVersion >= 7000000031L)
            {
                v.inclToBeTranslated = strm.readBoolean();
            }
            v.langs = strm.readArrayString();
            v.terms = strm.readArrayString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            FindTranslateTermInfo v = (FindTranslateTermInfo)obj;
            strm.writeBoolean(v.inclDeleted);
            if (strm.longVersion >= 7000000031L)
            {
                strm.writeBoolean(v.inclToBeTranslated);
            }
            strm.writeArrayString(v.langs);
            strm.writeArrayString(v.terms);
        }
    }
}
