using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeUserProfile : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return(new UserProfile());
		}

		public override object createArray(int size)
		{
			return(new UserProfile[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			UserProfile _obj = (UserProfile) obj;
			if(strm.longVersion >= 8000010001)
			{
				_obj.defaultOptions = (KeyValue[]) strm.readArrayObject();
			}
			if(strm.longVersion >= 7000040014)
			{
				_obj.excludeDefaultValues = strm.readBoolean();
			}
			if(strm.longVersion >= 7000040014)
			{
				_obj.excludeGroupValues = strm.readBoolean();
			}
			if(strm.longVersion >= 8000010001)
			{
				_obj.groupId = strm.readInt();
			}
			if(strm.longVersion >= 8000010001)
			{
				_obj.groupOptions = (KeyValue[]) strm.readArrayObject();
			}
			_obj.options = (KeyValue[]) strm.readArrayObject();
			_obj.userId = strm.readString();
			if(strm.longVersion >= 8000010001)
			{
				_obj.userOptions = (KeyValue[]) strm.readArrayObject();
			}
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			UserProfile _obj = (UserProfile) obj;
			if(strm.longVersion >= 8000010001)
			{
				strm.writeArrayObject(_obj.defaultOptions);
			}
			if(strm.longVersion >= 7000040014)
			{
				strm.writeBoolean(_obj.excludeDefaultValues);
			}
			if(strm.longVersion >= 7000040014)
			{
				strm.writeBoolean(_obj.excludeGroupValues);
			}
			if(strm.longVersion >= 8000010001)
			{
				strm.writeInt(_obj.groupId);
			}
			if(strm.longVersion >= 8000010001)
			{
				strm.writeArrayObject(_obj.groupOptions);
			}
			strm.writeArrayObject(_obj.options);
			strm.writeString(_obj.userId);
			if(strm.longVersion >= 8000010001)
			{
				strm.writeArrayObject(_obj.userOptions);
			}
		}

	}

}
