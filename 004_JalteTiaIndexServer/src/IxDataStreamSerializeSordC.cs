using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeSordC : IxDataStreamSerializeObjDataC
	{
		public override object createObject()
		{
			return(new SordC());
		}

		public override object createArray(int size)
		{
			return(new SordC[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			SordC _obj = (SordC) obj;
			_obj.GUID_ADMINISTRATION_BASE = strm.readString();
			if(strm.longVersion >= 7000022001)
			{
				_obj.GUID_COLD_BACKGROUND_IMAGES = strm.readString();
			}
			if(strm.longVersion >= 7000000029)
			{
				_obj.GUID_IX_SCRIPTING_BASE = strm.readString();
			}
			_obj.GUID_REPLICATION_BASE = strm.readString();
			_obj.GUID_SCRIPTING_BASE = strm.readString();
			if(strm.longVersion >= 7000040012)
			{
				_obj.GUID_WFNODE_ICON_BEGINNODE = strm.readString();
			}
			if(strm.longVersion >= 7000040012)
			{
				_obj.GUID_WFNODE_ICON_COLLECTNODE = strm.readString();
			}
			if(strm.longVersion >= 7000040012)
			{
				_obj.GUID_WFNODE_ICON_CYCLE_BEGIN = strm.readString();
			}
			if(strm.longVersion >= 7000040012)
			{
				_obj.GUID_WFNODE_ICON_CYCLE_END = strm.readString();
			}
			if(strm.longVersion >= 7000040012)
			{
				_obj.GUID_WFNODE_ICON_IFNODE = strm.readString();
			}
			if(strm.longVersion >= 7000040012)
			{
				_obj.GUID_WFNODE_ICON_PERSONNODE = strm.readString();
			}
			if(strm.longVersion >= 7000040012)
			{
				_obj.GUID_WFNODE_ICON_SET_SERVER_ID = strm.readString();
			}
			if(strm.longVersion >= 7000040012)
			{
				_obj.GUID_WFNODE_ICON_SPLITNODE = strm.readString();
			}
			if(strm.longVersion >= 7000040012)
			{
				_obj.GUID_WFNODE_ICON_TERMINATE = strm.readString();
			}
			if(strm.longVersion >= 7000022003)
			{
				_obj.GUID_WIN_SCRIPTING_BASE = strm.readString();
			}
			if(strm.longVersion >= 7000040012)
			{
				_obj.GUID_WORKFLOW_ICONS_BASE = strm.readString();
			}
			_obj.lnDesc = strm.readInt();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			SordC _obj = (SordC) obj;
			strm.writeString(_obj.GUID_ADMINISTRATION_BASE);
			if(strm.longVersion >= 7000022001)
			{
				strm.writeString(_obj.GUID_COLD_BACKGROUND_IMAGES);
			}
			if(strm.longVersion >= 7000000029)
			{
				strm.writeString(_obj.GUID_IX_SCRIPTING_BASE);
			}
			strm.writeString(_obj.GUID_REPLICATION_BASE);
			strm.writeString(_obj.GUID_SCRIPTING_BASE);
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.GUID_WFNODE_ICON_BEGINNODE);
			}
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.GUID_WFNODE_ICON_COLLECTNODE);
			}
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.GUID_WFNODE_ICON_CYCLE_BEGIN);
			}
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.GUID_WFNODE_ICON_CYCLE_END);
			}
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.GUID_WFNODE_ICON_IFNODE);
			}
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.GUID_WFNODE_ICON_PERSONNODE);
			}
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.GUID_WFNODE_ICON_SET_SERVER_ID);
			}
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.GUID_WFNODE_ICON_SPLITNODE);
			}
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.GUID_WFNODE_ICON_TERMINATE);
			}
			if(strm.longVersion >= 7000022003)
			{
				strm.writeString(_obj.GUID_WIN_SCRIPTING_BASE);
			}
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.GUID_WORKFLOW_ICONS_BASE);
			}
			strm.writeInt(_obj.lnDesc);
		}

	}

}
