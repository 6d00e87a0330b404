using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeNoteFreehand : IxDataStream.Serialize
    {
        public override System.Object createObject()
        {
            return new NoteFreehand();
        }
        public override System.Object createArray(int size)
        {
            return new NoteFreehand[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            NoteFreehand v = (NoteFreehand)obj;
            v.points = (PointInfo[])strm.readArrayObject();
            if (strm.longVersion >= 7000000039L)
            {
                v.strikeoutColor = strm.readInt();
            }
            if (strm.longVersion >= 7000000039L)
            {
                v.strikeoutWidth = strm.readInt();
            }
            v.width = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            NoteFreehand v = (NoteFreehand)obj;
            strm.writeArrayObject(v.points);
            if (strm.longVersion >= 7000000039L)
            {
                strm.writeInt(v.strikeoutColor);
            }
            if (strm.longVersion >= 7000000039L)
            {
                strm.writeInt(v.strikeoutWidth);
            }
            strm.writeInt(v.width);
        }
    }
}
