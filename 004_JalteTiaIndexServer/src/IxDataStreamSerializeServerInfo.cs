using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeServerInfo : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return(new ServerInfo());
		}

		public override object createArray(int size)
		{
			return(new ServerInfo[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			ServerInfo _obj = (ServerInfo) obj;
			if(strm.longVersion >= 8000000002)
			{
				_obj.databaseEngine = strm.readString();
			}
			_obj.indexServers = (IndexServerForArchive[]) strm.readArrayObject();
			_obj.license = (License) strm.readObject();
			if(strm.longVersion >= 7000000015)
			{
				_obj.replProcessOnServerId = strm.readString();
			}
			_obj.version = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			ServerInfo _obj = (ServerInfo) obj;
			if(strm.longVersion >= 8000000002)
			{
				strm.writeString(_obj.databaseEngine);
			}
			strm.writeArrayObject(_obj.indexServers);
			strm.writeObject(_obj.license);
			if(strm.longVersion >= 7000000015)
			{
				strm.writeString(_obj.replProcessOnServerId);
			}
			strm.writeString(_obj.version);
		}

	}

}
