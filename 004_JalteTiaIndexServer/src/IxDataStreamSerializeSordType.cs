using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeSordType : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return(new SordType());
		}

		public override object createArray(int size)
		{
			return(new SordType[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			SordType _obj = (SordType) obj;
			_obj.disabledIcon = (FileData) strm.readObject();
			_obj.extensions = strm.readArrayString();
			_obj.icon = (FileData) strm.readObject();
			_obj.id = strm.readInt();
			_obj.name = strm.readString();
			_obj.workflowIcon = (FileData) strm.readObject();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			SordType _obj = (SordType) obj;
			strm.writeObject(_obj.disabledIcon);
			strm.writeArrayString(_obj.extensions);
			strm.writeObject(_obj.icon);
			strm.writeInt(_obj.id);
			strm.writeString(_obj.name);
			strm.writeObject(_obj.workflowIcon);
		}

	}

}
