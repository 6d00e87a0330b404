using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeUserTaskSortOrderC : IxDataStream.Serialize
    {
        public override Object createObject()
        {
          return new UserTaskSortOrderC();
        }
        public override Object createArray(int size)
        {
          return new UserTaskSortOrderC[size];
        }
        public override void read(IxDataStream.Input strm, Object obj)
        {
          UserTaskSortOrderC userTaskSortOrderC = (UserTaskSortOrderC)obj;
        }
        public override void write(IxDataStream.Output strm, Object obj)
        {
          UserTaskSortOrderC userTaskSortOrderC = (UserTaskSortOrderC)obj;
        }
    }
}
