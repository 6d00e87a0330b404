using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeValuesOfObjKey : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return(new ValuesOfObjKey());
		}

		public override object createArray(int size)
		{
			return(new ValuesOfObjKey[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			ValuesOfObjKey _obj = (ValuesOfObjKey) obj;
			_obj.totalCount = strm.readInt();
			_obj.usageCounts = strm.readArrayInt();
			_obj.values = strm.readArrayString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			ValuesOfObjKey _obj = (ValuesOfObjKey) obj;
			strm.writeInt(_obj.totalCount);
			strm.writeArrayInt(_obj.usageCounts);
			strm.writeArrayString(_obj.values);
		}

	}

}
