using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeServerInfoDM : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return(new ServerInfoDM());
		}

		public override object createArray(int size)
		{
			return(new ServerInfoDM[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			ServerInfoDM _obj = (ServerInfoDM) obj;
			_obj.backupStoreIds = strm.readArrayInt();
			_obj.basisStoreIds = strm.readArrayInt();
			_obj.blackeningEnabled = strm.readBoolean();
			_obj.proxyMode = strm.readInt();
			_obj.restoreStoreId = strm.readInt();
			_obj.storeMode = strm.readInt();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			ServerInfoDM _obj = (ServerInfoDM) obj;
			strm.writeArrayInt(_obj.backupStoreIds);
			strm.writeArrayInt(_obj.basisStoreIds);
			strm.writeBoolean(_obj.blackeningEnabled);
			strm.writeInt(_obj.proxyMode);
			strm.writeInt(_obj.restoreStoreId);
			strm.writeInt(_obj.storeMode);
		}

	}

}
