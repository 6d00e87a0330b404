/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeFindInfo : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new FindInfo();
        }

        public override object createArray(int size)
        {
            return new FindInfo[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            FindInfo val = (FindInfo)obj;
            if (strm.longVersion >= 7000000011L)
            {
                val.findByAcl = (FindByAcl)strm.readObject();
            }
            val.findByFulltext = (FindByFulltext)strm.readObject();
            if (strm.longVersion >= 7000040006L)
            {
                val.findByFulltextCtrl = (FindByFulltextCtrl)strm.readObject();
            }
            val.findByIndex = (FindByIndex)strm.readObject();
            val.findByNotes = (FindByNotes)strm.readObject();
            if (strm.longVersion >= 7000026001L)
            {
                val.findByPreviewCtrl = (FindByPreviewCtrl)strm.readObject();
            }
            if (strm.longVersion >= 7000040020L)
            {
                val.findByRegisteredFunction = (FindByRegisteredFunction)strm.readObject();
            }
            val.findBySordHist = (FindBySordHist)strm.readObject();
            val.findByType = (FindByType)strm.readObject();
            val.findByVersion = (FindByVersion)strm.readObject();
            val.findChildren = (FindChildren)strm.readObject();
            if (strm.longVersion >= 6000092L)
            {
                val.findDirect = (FindDirect)strm.readObject();
            }
            val.findOptions = (FindOptions)strm.readObject();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            FindInfo val = (FindInfo)obj;
            if (strm.longVersion >= 7000000011L)
            {
                strm.writeObject(val.findByAcl);
            }
            strm.writeObject(val.findByFulltext);
            if (strm.longVersion >= 7000040006L)
            {
                strm.writeObject(val.findByFulltextCtrl);
            }
            strm.writeObject(val.findByIndex);
            strm.writeObject(val.findByNotes);
            if (strm.longVersion >= 7000026001L)
            {
                strm.writeObject(val.findByPreviewCtrl);
            }
            if (strm.longVersion >= 7000040020L)
            {
                strm.writeObject(val.findByRegisteredFunction);
            }
            strm.writeObject(val.findBySordHist);
            strm.writeObject(val.findByType);
            strm.writeObject(val.findByVersion);
            strm.writeObject(val.findChildren);
            if (strm.longVersion >= 6000092L)
            {
                strm.writeObject(val.findDirect);
            }
            strm.writeObject(val.findOptions);
        }
    }
}
