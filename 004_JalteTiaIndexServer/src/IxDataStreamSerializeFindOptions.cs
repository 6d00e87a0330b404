using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeFindOptions : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return(new FindOptions());
		}

		public override object createArray(int size)
		{
			return(new FindOptions[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			FindOptions _obj = (FindOptions) obj;
			_obj.escapeChar = strm.readString();
			_obj.evalCount = strm.readBoolean();
			_obj.inclDeleted = strm.readBoolean();
			if(strm.longVersion >= 7000022004)
			{
				_obj.lockZ = (LockZ) strm.readObject();
			}
			_obj.objIds = strm.readArrayString();
			if(strm.longVersion >= 7000000022)
			{
				_obj.onlyDeleted = strm.readBoolean();
			}
			_obj.orderBy = strm.readString();
			_obj.rangeDelimiter = strm.readString();
			_obj.replSet = (ReplSet) strm.readObject();
			_obj.reserved = strm.readLong();
			_obj.searchId = strm.readString();
			_obj.searchMode = (SearchModeZ) strm.readObject();
			_obj.sortOrder = strm.readInt();
			_obj.timeoutSeconds = strm.readInt();
			_obj.totalCount = strm.readInt();
			if(strm.longVersion >= 7000006001)
			{
				_obj.TStamp = strm.readString();
			}
			if(strm.longVersion >= 7000022002)
			{
				_obj.wildcards = strm.readString();
			}
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			FindOptions _obj = (FindOptions) obj;
			strm.writeString(_obj.escapeChar);
			strm.writeBoolean(_obj.evalCount);
			strm.writeBoolean(_obj.inclDeleted);
			if(strm.longVersion >= 7000022004)
			{
				strm.writeObject(_obj.lockZ);
			}
			strm.writeArrayString(_obj.objIds);
			if(strm.longVersion >= 7000000022)
			{
				strm.writeBoolean(_obj.onlyDeleted);
			}
			strm.writeString(_obj.orderBy);
			strm.writeString(_obj.rangeDelimiter);
			strm.writeObject(_obj.replSet);
			strm.writeLong(_obj.reserved);
			strm.writeString(_obj.searchId);
			strm.writeObject(_obj.searchMode);
			strm.writeInt(_obj.sortOrder);
			strm.writeInt(_obj.timeoutSeconds);
			strm.writeInt(_obj.totalCount);
			if(strm.longVersion >= 7000006001)
			{
				strm.writeString(_obj.TStamp);
			}
			if(strm.longVersion >= 7000022002)
			{
				strm.writeString(_obj.wildcards);
			}
		}

	}

}
